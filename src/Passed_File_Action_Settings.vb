Public Class Passed_File_Action_Settings

    Private Sub Passed_File_Action_Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = ProgramIcon()
        ' The list starts at the stored action, so OK without a new pick keeps it.
        ComboBox1.SelectedIndex = My.Settings.DefaultFileAction
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Index order matters: 0 ask, 1 set directory, 2 copy, 3 move.
        My.Settings.DefaultFileAction = ComboBox1.SelectedIndex
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
