''' <summary>
''' Settings dialog that copies the stored application settings into its controls when it loads, and
''' writes them back and saves them only when Button3 is clicked. Closing it any other way discards
''' edits. Every close re-enables NPUWindow. Other buttons fill the folder box or open further
''' option forms.
''' </summary>
Public Class Settings
    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = ProgramIcon()
        BaseDirBox.Text = My.Settings.WorkingDirectory
        ' Theme and encoding are stored as list positions, so the item order of each dropdown
        ' defines what each stored number means.
        DefaultTheme.SelectedIndex = My.Settings.CurrentTheme
        SidebarCheckbox.Checked = My.Settings.ShowSidebar
        TransparencyCheckbox.Checked = My.Settings.MoveTransparency
        EncodingDropdown.SelectedIndex = My.Settings.DefaultEncoding
        GreenNotificationsCheckbox.Checked = My.Settings.GreenNotifications
        RecycleBinCheckbox.Checked = My.Settings.UseRecycleBin
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Nothing is written to My.Settings here, so any edits made in the dialog are dropped.
        Me.Close()
    End Sub

    Private Sub enableMainWindow() Handles Me.FormClosed
        ' FormClosed fires for every way the dialog closes, including after saving, so the main
        ' window is always re-enabled.
        NPUWindow.Enabled = True
    End Sub

    Private Sub SidebarCheckbox_CheckedChanged(sender As Object, e As EventArgs) Handles SidebarCheckbox.CheckedChanged
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Only fills the box. The folder is kept only if Button3 saves it.
        BaseDirBox.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If DirectoryPicker.ShowDialog() = DialogResult.OK Then
            BaseDirBox.Text = DirectoryPicker.SelectedPath
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Writes back the same fields that the Load handler read. Save persists them before the
        ' close re-enables the main window.
        My.Settings.WorkingDirectory = BaseDirBox.Text
        My.Settings.CurrentTheme = DefaultTheme.SelectedIndex
        My.Settings.ShowSidebar = SidebarCheckbox.Checked
        My.Settings.MoveTransparency = TransparencyCheckbox.Checked
        My.Settings.DefaultEncoding = EncodingDropdown.SelectedIndex
        My.Settings.GreenNotifications = GreenNotificationsCheckbox.Checked
        My.Settings.UseRecycleBin = RecycleBinCheckbox.Checked
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub setCustomColours_Click(sender As Object, e As EventArgs) Handles setCustomColours.Click
        Customise_Colours.Show()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' vbDefaultButton2 makes No the default answer, so pressing Enter does not open the
        ' extensions editor.
        If MsgBox("Editing the supported file extensions may lead to critical errors and a less stable Notepad Ultra. It is only recommended if you know what you're doing. Continue?", vbCritical + vbQuestion + vbYesNo + vbDefaultButton2, "Be careful!") = vbYes Then
            Supported_File_Extensions.Show()
        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Preset_Directory_Manager.Show()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Status_Bar_Options.Show()
    End Sub
End Class
