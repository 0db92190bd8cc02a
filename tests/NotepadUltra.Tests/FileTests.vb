Imports System.Text

''' <summary>
''' Writes files into Docs, works the main window's file commands, and checks the title, the status
''' bar, the dialogs' text and the bytes on disk.
''' </summary>
Public Class FileTests
    <TearDown>
    Public Sub CloseForms()
        CloseAll()
    End Sub

    ''' <summary>
    ''' Files written here are listed in the sidebar after RefreshFileList is clicked or the folder
    ''' watcher picks them up.
    ''' </summary>
    Private Function DocPath(name As String) As String
        Return Path.Combine(Docs, name)
    End Function

    <Test>
    Public Sub SelectingFilesLoadsThemInTheirDetectedEncodings()
        OpenWindow()
        ' "é" is two bytes in UTF-8 but one in Latin-1, so the text compares equal for both files
        ' only when each one's encoding is detected on load.
        File.WriteAllBytes(DocPath("utf8.txt"), Encoding.UTF8.GetBytes("café" & vbLf))
        File.WriteAllBytes(DocPath("latin1.txt"), Encoding.GetEncoding("iso-8859-1").GetBytes("café" & vbLf))
        Window.RefreshFileList.PerformClick()
        For Each name In {"utf8.txt", "latin1.txt"}
            SelectEntry(name)
            Assert.That(Window.TextFileHolder.Text, [Is].EqualTo("café" & vbLf), name)
            Assert.That(Window.Text, [Is].EqualTo("Notepad Ultra: " & name))
            Assert.That(Window.StatStatus.Text, [Is].EqualTo("Loaded"))
        Next
    End Sub

    <Test>
    Public Sub SaveKeepsTheEncodingWritesCrlfAndClearsUnsaved()
        OpenWindow()
        File.WriteAllBytes(DocPath("latin1.txt"), Encoding.GetEncoding("iso-8859-1").GetBytes("café" & vbLf))
        Window.RefreshFileList.PerformClick()
        SelectEntry("latin1.txt")
        ' unsavedCheck is called by hand after each edit here, and its result shows in the title
        ' as "(Unsaved)".
        Window.TextFileHolder.AppendText("thé" & vbLf)
        Window.unsavedCheck()
        Assert.That(Window.Text, [Is].EqualTo("Notepad Ultra: latin1.txt (Unsaved)"))
        Window.SaveToolStripMenuItem.PerformClick()
        Assert.That(Window.Text, [Is].EqualTo("Notepad Ultra: latin1.txt"))
        ' The save writes Latin-1 again, one byte for each "é", and turns every line feed into
        ' CRLF.
        Assert.That(File.ReadAllBytes(DocPath("latin1.txt")), [Is].EqualTo(Encoding.GetEncoding("iso-8859-1").GetBytes("café" & vbCrLf & "thé" & vbCrLf)))
    End Sub

    <Test>
    Public Sub ASaveThatFailsLeavesTheWindowUsableAndTheTextUnsaved()
        OpenWindow("a.txt")
        SelectEntry("a.txt")
        Window.TextFileHolder.Text = "edited"
        Window.unsavedCheck()
        ' No converter where the program looks for it.
        GetType(NPUWindow).GetField("npuLocation", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Window, Docs)
        Window.SaveToolStripMenuItem.PerformClick()
        ' After the failure the window must be enabled again, keep "(Unsaved)", and switch its
        ' folder watcher back on; WaitFor polls because the watcher and the notification may
        ' settle after the click returns.
        Assert.That(Window.Enabled)
        Assert.That(Window.Text, [Is].EqualTo("Notepad Ultra: a.txt (Unsaved)"))
        Assert.That(WaitFor(Function() Window.BaseDirWatch.EnableRaisingEvents), "the watcher stayed off")
        Assert.That(WaitFor(Function() Window.Notification.Text = "Failed to save file!"))
    End Sub

    <Test>
    Public Sub EditsStayWhenTheListIsRefreshed()
        OpenWindow("a.txt")
        SelectEntry("a.txt")
        Window.TextFileHolder.Text = "edited"
        Window.unsavedCheck()
        Window.RefreshFileList.PerformClick()
        ' Pump gives queued work time before the checks, so a late reload from the refresh would
        ' show up here.
        Pump(500)
        Assert.That(Window.TextFileHolder.Text, [Is].EqualTo("edited"))
        Assert.That(Window.Text, [Is].EqualTo("Notepad Ultra: a.txt (Unsaved)"))
    End Sub

    <Test>
    Public Sub SwitchingAwayFromAnEditedFileAsksToSaveIt()
        OpenWindow("a.txt", "b.txt")
        SelectEntry("a.txt")
        Window.TextFileHolder.Text = "edited"
        Window.unsavedCheck()
        ' The reply is queued before the switch; prompt then holds the one question asked, and the
        ' answer Yes saves a.txt before b.txt loads.
        Dim prompt = Answer("Yes")
        SelectEntry("b.txt")
        Assert.That(prompt.Single, Does.Contain("Save changes made to ""a.txt""?"))
        Assert.That(File.ReadAllText(DocPath("a.txt")), [Is].EqualTo("edited"))
        Assert.That(Window.TextFileHolder.Text, [Is].EqualTo("text of b.txt" & vbLf))
    End Sub

    <Test>
    Public Sub NewThenSaveAsWritesTheTextToTheChosenFile()
        OpenWindow("a.txt")
        Window.NewToolStripMenuItem.PerformClick()
        Window.TextFileHolder.Text = "fresh"
        Window.unsavedCheck()
        ' Under Mono the dialog gives "/" paths.
        Window.SaveDialogue.FileName = DocPath("fresh.txt")
        Answer("Save")
        Window.SaveToolStripMenuItem.PerformClick()
        Assert.That(File.ReadAllText(DocPath("fresh.txt")), [Is].EqualTo("fresh"))
        ' The list picks up the new file and opens it, so the next Save writes to it in place.
        Assert.That(WaitFor(Function() Window.Text = "Notepad Ultra: fresh.txt"))
        Window.TextFileHolder.Text = "saved again"
        Window.SaveToolStripMenuItem.PerformClick()
        Assert.That(File.ReadAllText(DocPath("fresh.txt")), [Is].EqualTo("saved again"))
    End Sub

    <Test>
    Public Sub SaveAsCancelledOrIntoAnotherFolderKeepsSaveToTheRightPlace()
        OpenWindow("a.txt")
        SelectEntry("a.txt")
        Window.TextFileHolder.Text = "edited"
        Window.unsavedCheck()
        ' A cancelled Save As must leave the text unsaved and keep Save writing to a.txt in place.
        Answer("Cancel")
        Window.SaveAsToolStripMenuItem.PerformClick()
        Assert.That(Window.Text, [Is].EqualTo("Notepad Ultra: a.txt (Unsaved)"))
        Window.SaveToolStripMenuItem.PerformClick()
        Assert.That(File.ReadAllText(DocPath("a.txt")), [Is].EqualTo("edited"))
        ' Saved in another folder, the text has no file of the working folder: Save asks again.
        Directory.CreateDirectory(DocPath("other"))
        Window.SaveDialogue.FileName = Path.Combine(Docs, "other", "b.txt")
        Answer("Save")
        Window.SaveAsToolStripMenuItem.PerformClick()
        ' After a Save As into other, Save shows exactly one dialog, which is cancelled, so no
        ' b.txt appears in Docs.
        Dim asked = Answer("Cancel")
        Window.SaveToolStripMenuItem.PerformClick()
        Assert.That(asked.Count, [Is].EqualTo(1))
        Assert.That(File.Exists(DocPath("b.txt")), [Is].False)
    End Sub

    <Test>
    Public Sub DeletingTheCurrentFileNeedsYes()
        OpenWindow("a.txt", "b.txt")
        SelectEntry("a.txt")
        ' No must leave the file in place; only the later Yes deletes it.
        Answer("No")
        Window.DeleteToolStripMenuItem2.PerformClick()
        Assert.That(File.Exists(DocPath("a.txt")))
        Answer("Yes")
        Window.DeleteToolStripMenuItem2.PerformClick()
        Assert.That(File.Exists(DocPath("a.txt")), [Is].False)
        Assert.That(WaitFor(Function() Not Entries().Contains("a.txt")), "the list was not refreshed")
    End Sub

    <Test>
    Public Sub DeletingFromTheSidebarMenuRemovesTheRightClickedFile()
        OpenWindow("a.txt", "b.txt")
        ' b.txt is right-clicked but never selected, so the delete must act on the right-clicked
        ' entry, not on a selection.
        RightClick("b.txt")
        Answer("Yes")
        Window.DeleteToolStripMenuItem.PerformClick()
        Assert.That(File.Exists(DocPath("b.txt")), [Is].False)
        Assert.That(File.Exists(DocPath("a.txt")))
        Assert.That(WaitFor(Function() Not Entries().Contains("b.txt")), "the list was not refreshed")
    End Sub

    <Test>
    Public Sub DuplicateAddsTxtToAnUnsupportedNameAndAsksAgainOnAClash()
        OpenWindow("a.txt", "b.txt")
        SelectEntry("a.txt")
        ' Replies in order: name "b.txt", OK the clash message, name "b", OK the clash again, then
        ' "copy.md", which is written as "copy.md.txt".
        Dim shown = Answer("OK|b.txt", "OK", "OK|b", "OK", "OK|copy.md")
        Window.DuplicateToolStripMenuItem.PerformClick()
        Assert.That(shown(1), Does.Contain("""b.txt"" already exists"))
        ' "b" clashes once ".txt" is added.
        Assert.That(shown(3), Does.Contain("""b.txt"" already exists"))
        Assert.That(File.ReadAllText(DocPath("copy.md.txt")), [Is].EqualTo("text of a.txt" & vbLf))
    End Sub

    <Test>
    Public Sub AReadLastingOverTenSecondsShowsTheLoadTimeWarning()
        OpenWindow()
        ' A named pipe whose writer holds it open for eleven seconds makes a slow read.
        Process.Start("mkfifo", DocPath("slow.txt")).WaitForExit()
        Process.Start("sh", "-c ""exec 3>'" & DocPath("slow.txt") & "'; sleep 11""")
        Window.RefreshFileList.PerformClick()
        Window.FilePicker.SelectedItem = "slow.txt"
        ' Both waits allow fifteen seconds, past the writer's eleven, so the warning must appear
        ' while the read is still pending.
        Assert.That(WaitFor(Function() MyProject.Forms.LoadTimeWarning.Visible, 15), "no warning")
        Assert.That(WaitFor(Function() Window.StatStatus.Text = "Loaded", 15), "the read did not finish")
    End Sub

    <Test>
    Public Sub FileInfoShowsTypeEncodingSizeAndCreationDate()
        OpenWindow("a.txt")
        SelectEntry("a.txt")
        Dim info = Answer("OK")
        Window.FileInfoToolStripMenuItem.PerformClick()
        ' a.txt holds "text of a.txt" and a line feed, 13 + 1 = 14 bytes, all ASCII.
        Assert.That(info.Single, Does.Contain("Detected type: ASCII text").And.Contain("Detected encoding: us-ascii").And.Contain("14 Bytes").And.Contain("Creation date: "))
    End Sub
End Class
