''' <summary>
''' Moves the main window between folders through sidebar folder entries, Go Up and Change, and
''' checks the listed entries, basedir and the notifications. Folder entries are listed with a
''' leading space and a trailing "\", " ..\" comes first, then folders, then files. Tests that need
''' the working directory set before the window loads call NewDocs, set
''' MySettings.Default.WorkingDirectory and then ShowWindow. The other tests check that the list
''' follows files changed outside and that Show in Explorer runs an explorer.exe found on PATH.
''' </summary>
Public Class FolderTests
    <TearDown>
    Public Sub CloseForms()
        CloseAll()
    End Sub

    <Test>
    Public Sub EnteringASubfolderAndGoingUpComesBack()
        NewDocs("a.txt")
        Directory.CreateDirectory(Path.Combine(Docs, "sub"))
        File.WriteAllText(Path.Combine(Docs, "sub", "inner.txt"), "")
        ShowWindow()
        SelectEntry(" sub\")
        ' Inside sub only " ..\" and its one file are listed; going back lists " ..\", " sub\",
        ' "a.txt" in that order.
        Assert.That(Entries(), [Is].EqualTo({" ..\", "inner.txt"}))
        SelectEntry(" ..\")
        Assert.That(Entries(), [Is].EqualTo({" ..\", " sub\", "a.txt"}))
    End Sub

    <Test>
    Public Sub GoingUpRemovesOnlyTheLastFolderOfARepeatedName()
        NewDocs()
        Dim deepest = Path.Combine(Docs, "a", "b", "a")
        Directory.CreateDirectory(deepest)
        MySettings.Default.WorkingDirectory = deepest
        ShowWindow()
        Window.GoUpToolStripMenuItem1.PerformClick()
        ' From Docs/a/b/a, Go Up must drop only the last "a", giving Docs/a/b; basedir uses "\"
        ' separators and ends in one, hence the Replace and the added "\".
        Assert.That(Window.basedir, [Is].EqualTo(Path.Combine(Docs, "a", "b").Replace("/", "\") & "\"))
    End Sub

    <Test>
    Public Sub SavingAfterGoingUpAsksWhereToSave()
        NewDocs()
        Dim inner = Path.Combine(Docs, "sub")
        Directory.CreateDirectory(inner)
        File.WriteAllText(Path.Combine(inner, "inner.txt"), "")
        MySettings.Default.WorkingDirectory = inner
        ShowWindow()
        SelectEntry("inner.txt")
        Window.GoUpToolStripMenuItem1.PerformClick()
        ' After going up, inner.txt is no longer in the listed folder, so Save asks where to save
        ' (one dialog, cancelled) instead of writing Docs/inner.txt.
        Dim asked = Answer("Cancel")
        Window.SaveToolStripMenuItem.PerformClick()
        Assert.That(asked.Count, [Is].EqualTo(1))
        Assert.That(File.Exists(Path.Combine(Docs, "inner.txt")), [Is].False)
    End Sub

    <Test>
    Public Sub GoingUpStopsAtTheRoot()
        OpenWindow()
        ' One Go Up for each part of Docs's "/" path reaches the root, whose basedir is "\" and
        ' whose listing holds " tmp\".
        For Each level In Docs.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            Window.GoUpToolStripMenuItem1.PerformClick()
        Next
        Assert.That(Window.basedir, [Is].EqualTo("\"))
        Assert.That(Entries(), Does.Contain(" tmp\"))
        Window.GoUpToolStripMenuItem1.PerformClick()
        ' One more Go Up at the root leaves basedir as it is and only notifies.
        Assert.That(WaitFor(Function() Window.Notification.Text = "Already at root!", 30))
    End Sub

    <Test>
    Public Sub GoingUpFromADriveRootSaysItIsAtTheRoot()
        ' Under MONO_IOMAP "C:\" is a folder named "C:" in the current folder.
        NewDocs()
        Directory.CreateDirectory("C:")
        MySettings.Default.WorkingDirectory = "C:\"
        ShowWindow()
        Window.GoUpToolStripMenuItem1.PerformClick()
        ' "C:\" counts as a root, so basedir stays the same and the notification follows.
        Assert.That(Window.basedir, [Is].EqualTo("C:\"))
        Assert.That(WaitFor(Function() Window.Notification.Text = "Already at root!"))
    End Sub

    <Test>
    Public Sub TheListFollowsFilesMadeRenamedAndDeletedOutside()
        OpenWindow("a.txt")
        File.WriteAllText(Path.Combine(Docs, "made.txt"), "")
        ' WaitFor polls, as the folder watcher updates the list after the file change.
        Assert.That(WaitFor(Function() Entries().Contains("made.txt")), "made")
        File.Move(Path.Combine(Docs, "made.txt"), Path.Combine(Docs, "renamed.txt"))
        Assert.That(WaitFor(Function() Entries().Contains("renamed.txt") And Not Entries().Contains("made.txt")), "renamed")
        File.Delete(Path.Combine(Docs, "a.txt"))
        Assert.That(WaitFor(Function() Not Entries().Contains("a.txt")), "deleted")
    End Sub

    <Test>
    Public Sub ChangingTheWorkingDirectoryListsTheChosenFolder()
        OpenWindow("a.txt")
        Dim other = Path.Combine(Docs, "other")
        Directory.CreateDirectory(other)
        File.WriteAllText(Path.Combine(other, "b.txt"), "")
        Window.FolderPicker.SelectedPath = other
        ' Cancel on the folder dialog keeps the old listing; OK then lists only the chosen folder.
        Answer("Cancel")
        Window.ChangeToolStripMenuItem.PerformClick()
        Assert.That(Entries(), [Is].EqualTo({" ..\", " other\", "a.txt"}))
        Answer("OK")
        Window.ChangeToolStripMenuItem.PerformClick()
        Assert.That(Entries(), [Is].EqualTo({" ..\", "b.txt"}))
    End Sub

    <Test>
    Public Sub ShowInExplorerHandsTheRightClickedFileToExplorer()
        NewDocs("a.txt")
        Directory.CreateDirectory(Path.Combine(Docs, "sub"))
        ShowWindow()
        ' An explorer.exe of the test's own, first on PATH, writes down what it was given.
        Dim fake = Path.Combine(Docs, "bin")
        Directory.CreateDirectory(fake)
        File.WriteAllText(Path.Combine(fake, "explorer.exe"), "#!/bin/sh" & vbLf & "printf '%s' ""$*"" > """ & Path.Combine(Docs, "shown") & """" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(fake, "explorer.exe")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", fake & ":" & Environment.GetEnvironmentVariable("PATH"))
        RightClick("a.txt")
        Window.ShowInExplorer.PerformClick()
        Assert.That(WaitFor(Function() File.Exists(Path.Combine(Docs, "shown"))))
        ' The argument is "/select, " followed by basedir and the entry's name.
        Assert.That(WaitFor(Function() File.ReadAllText(Path.Combine(Docs, "shown")) = "/select, " & Window.basedir & "a.txt"))
        ' A folder entry is shown by its name, without the list's space and "\".
        RightClick(" sub\")
        Window.ShowInExplorer.PerformClick()
        Assert.That(WaitFor(Function() File.ReadAllText(Path.Combine(Docs, "shown")) = "/select, " & Window.basedir & "sub"))
    End Sub
End Class
