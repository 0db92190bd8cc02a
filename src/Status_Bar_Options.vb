''' <summary>
''' One check box for each StatBar setting; each box is named after its setting.
''' </summary>
Public Class Status_Bar_Options

    Private Sub Status_Bar_Options_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each box In Controls.OfType(Of CheckBox)
            box.Checked = My.Settings(box.Name)
        Next
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        For Each box In Controls.OfType(Of CheckBox)
            My.Settings(box.Name) = box.Checked
        Next
        My.Settings.Save()
        NPUWindow.RedrawStatusBar()
        Me.Close()
    End Sub

    Private Sub DiscardButton_Click(sender As Object, e As EventArgs) Handles DiscardButton.Click
        Me.Close()
    End Sub
End Class
