''' <summary>
''' Dialog listing the supported file extensions with Add, Remove, Save and Cancel buttons.
''' </summary>
Public Class Supported_File_Extensions

    Private Sub Supported_File_Extensions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ExtBox.Items.Clear()
        For Each extension In My.Settings.SupportedExtensions
            ExtBox.Items.Add(extension)
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim extension As String = InputBox("Extension to add (without the dot):", "Add extension")
        If extension <> "" Then ExtBox.Items.Add(extension)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ExtBox.Items.Remove(ExtBox.SelectedItem)
    End Sub

    ''' <summary>
    ''' The sidebar lists the new extensions from its next refresh (F5).
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        My.Settings.SupportedExtensions = New Collections.Specialized.StringCollection
        My.Settings.SupportedExtensions.AddRange(ExtBox.Items.Cast(Of String).ToArray)
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
