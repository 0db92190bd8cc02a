''' <summary>
''' Maintains the list of preset directories kept in the application settings. Load copies the saved
''' list into the list box. The add and remove buttons change only the list box. Button6 writes the
''' list box back to the setting and saves it, while Button4 closes the form and drops any unsaved
''' edits.
''' </summary>
Public Class Preset_Directory_Manager

    Private Sub Preset_Directory_Manager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ExtBox.Items.Clear()
        ' The setting has no default, so it is Nothing until a list has been saved.
        If My.Settings.PresetDirectories IsNot Nothing Then
            For Each directory In My.Settings.PresetDirectories
                ExtBox.Items.Add(directory)
            Next
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If FolderPicker.ShowDialog() = DialogResult.OK Then
            ExtBox.Items.Add(FolderPicker.SelectedPath)
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ExtBox.Items.Remove(ExtBox.SelectedItem)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' A fresh collection makes the saved list replace the old one, so entries removed from the
        ' list box also leave the setting.
        My.Settings.PresetDirectories = New Collections.Specialized.StringCollection
        My.Settings.PresetDirectories.AddRange(ExtBox.Items.Cast(Of String).ToArray)
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
