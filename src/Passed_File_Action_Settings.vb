Public Class Passed_File_Action_Settings

    Private Sub Passed_File_Action_Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = ProgramIcon()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Index order matters: 0 ask, 1 set directory, 2 copy, 3 move; -1 if none selected.
        My.Settings.DefaultFileAction = ComboBox1.SelectedIndex
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
