''' <summary>
''' Tests that the Settings dialog and the editors it opens (colour themes, status bar items, file
''' extensions, preset directories) change MySettings only when saved, and that the main window
''' shows what was saved. OpenSettings opens the main window on a fresh working folder holding a.txt
''' and c.md, with settings at their defaults, clicks the Settings menu item and returns that form's
''' default instance. Every Answer is set up before the click that opens the dialog it answers,
''' because that dialog blocks until answered. The last test reads settings through new MySettings
''' objects to check they outlast the program's exit and a later partial save.
''' </summary>
Public Class SettingsTests
    <TearDown>
    Public Sub CloseForms()
        CloseAll()
    End Sub

    Private Function OpenSettings() As Settings
        OpenWindow("a.txt", "c.md")
        Window.SettingsToolStripMenuItem.PerformClick()
        Return MyProject.Forms.Settings
    End Function

    <Test>
    Public Sub SettingsSaveStoresAndCancelDrops()
        Dim dialog = OpenSettings()
        dialog.TransparencyCheckbox.Checked = False
        ' Button2 drops the change: MoveTransparency is still at its default, True, afterwards.
        dialog.Button2.PerformClick()
        Assert.That(MySettings.Default.MoveTransparency)
        dialog = OpenSettings()
        dialog.TransparencyCheckbox.Checked = False
        dialog.RecycleBinCheckbox.Checked = False
        dialog.Button4.PerformClick()
        dialog.Button3.PerformClick()
        Assert.That(MySettings.Default.MoveTransparency, [Is].False)
        Assert.That(MySettings.Default.UseRecycleBin, [Is].False)
        ' The saved working directory is expected to be the user's Documents folder, not the Docs
        ' folder that NewDocs set.
        Assert.That(MySettings.Default.WorkingDirectory, [Is].EqualTo(My.Computer.FileSystem.SpecialDirectories.MyDocuments))
    End Sub

    <Test>
    Public Sub EditThemesSaveShowsTheColourInTheMainWindow()
        OpenSettings().setCustomColours.PerformClick()
        Dim themes = MyProject.Forms.Customise_Colours
        ' The swatch starts at the stored Standard text background, white by default.
        Assert.That(themes.Swatch.BackColor, [Is].EqualTo(Color.White), "the stored Standard TextBG")
        themes.Swatch.BackColor = Color.Purple
        ' The OK is set up first: the change click opens a dialog, and purple, already in the
        ' swatch, is what ends up stored.
        Answer("OK")
        themes.ChangeButton.PerformClick()
        themes.SaveButton.PerformClick()
        ' Colours are compared by ToArgb because Color equality also compares names, so a stored
        ' purple need not equal Color.Purple.
        Assert.That(MySettings.Default.StandardTextBG.ToArgb, [Is].EqualTo(Color.Purple.ToArgb))
        Assert.That(Window.TextFileHolder.BackColor.ToArgb, [Is].EqualTo(Color.Purple.ToArgb))
    End Sub

    <Test>
    Public Sub EditThemesCancelDropsTheEdits()
        OpenSettings().setCustomColours.PerformClick()
        Dim themes = MyProject.Forms.Customise_Colours
        ' Index 1 selects the theme whose text background is NiteTextBG, which must still be black
        ' after the discard.
        themes.ThemePicker.SelectedIndex = 1
        themes.Swatch.BackColor = Color.Purple
        Answer("OK")
        themes.ChangeButton.PerformClick()
        themes.DiscardButton.PerformClick()
        Assert.That(MySettings.Default.NiteTextBG, [Is].EqualTo(Color.Black))
    End Sub

    <Test>
    Public Sub StatusBarOptionsSaveShowsTheItems()
        OpenSettings().Button5.PerformClick()
        Dim options = MyProject.Forms.Status_Bar_Options
        ' Defaults: character count hidden, size shown; the size item appears in the main window
        ' as StatBytes.
        Assert.That(options.StatBarChars.Checked, [Is].False)
        Assert.That(options.StatBarSize.Checked)
        options.StatBarChars.Checked = True
        options.StatBarSize.Checked = False
        options.SaveButton.PerformClick()
        Assert.That(Window.StatChars.Visible)
        Assert.That(Window.StatBytes.Visible, [Is].False)
        Assert.That(MySettings.Default.StatBarChars)
    End Sub

    <Test>
    Public Sub FileExtensionsAfterTheWarningAddAnExtensionToTheSidebar()
        Dim dialog = OpenSettings()
        ' Button6 first shows a warning, answered "Yes", before the extensions editor opens.
        Dim shown = Answer("Yes")
        dialog.Button6.PerformClick()
        Assert.That(shown.Single, Does.StartWith("Editing the supported file extensions"))
        Dim extensions = MyProject.Forms.Supported_File_Extensions
        ' The default list; "md" is not in it, so c.md is not listed at first.
        Assert.That(extensions.ExtBox.Items, [Is].EqualTo({"txt", "cfg", "ini", "bat"}))
        ' "OK|md" types md into the input box Button1 opens; Button2 then removes the selected
        ' "bat" and Button6 saves.
        Answer("OK|md")
        extensions.Button1.PerformClick()
        extensions.ExtBox.SelectedItem = "bat"
        extensions.Button2.PerformClick()
        extensions.Button6.PerformClick()
        Assert.That(MySettings.Default.SupportedExtensions, [Is].EqualTo({"txt", "cfg", "ini", "md"}))
        Window.RefreshFileList.PerformClick()
        ' After the refresh, c.md shows up in the sidebar now that md is supported.
        Assert.That(Entries(), Does.Contain("c.md"))
    End Sub

    <Test>
    Public Sub PresetDirectoriesAddRemoveAndSave()
        OpenSettings().Button7.PerformClick()
        Dim presets = MyProject.Forms.Preset_Directory_Manager
        Assert.That(presets.ExtBox.Items, [Is].Empty)
        For Each folder In {Docs, Path.GetTempPath()}
            presets.FolderPicker.SelectedPath = folder
            ' Each Button1 click opens a folder dialog, so a fresh OK is set up for each folder;
            ' it accepts SelectedPath.
            Answer("OK")
            presets.Button1.PerformClick()
        Next
        ' Index 1 is the temp folder, added second, so only Docs is left to save.
        presets.ExtBox.SelectedIndex = 1
        presets.Button2.PerformClick()
        presets.Button6.PerformClick()
        Assert.That(MySettings.Default.PresetDirectories, [Is].EqualTo({Docs}))
    End Sub

    <Test>
    Public Sub SettingsLeftAtExitComeBackAtTheNextStart()
        OpenWindow()
        Window.NightTheme.PerformClick()
        Window.MakeFontLarger.PerformClick()
        Window.WordWrapToolStripMenuItem.PerformClick()
        Window.SidebarToolStripMenuItem.PerformClick()
        Window.Close()
        ' A new settings object reads the settings file again, as the next start does; that run
        ' changes one setting only and saves, and the one after still finds all the others.
        Dim nextRun As New MySettings()
        Assert.That(nextRun.CurrentTheme, [Is].EqualTo(1))
        nextRun.StatBarDate = True
        nextRun.Save()
        Dim stored As New MySettings()
        ' Each click changed a setting away from its default; on reading back, the font is 13
        ' points and wrap and sidebar are off.
        Assert.That(stored.Font.SizeInPoints, [Is].EqualTo(13))
        Assert.That(stored.WordWrap, [Is].False)
        Assert.That(stored.ShowSidebar, [Is].False)
        ' StatBarDir, NiteTextFG and SupportedExtensions were never touched, yet they must come
        ' back with their default values after the partial save.
        Assert.That(stored.StatBarDir)
        Assert.That(stored.NiteTextFG, [Is].EqualTo(Color.FromArgb(224, 224, 224)))
        Assert.That(stored.SupportedExtensions, [Is].EqualTo({"txt", "cfg", "ini", "bat"}))
    End Sub
End Class
