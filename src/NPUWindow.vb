' A text editor's main window. A sidebar lists the supported files and subfolders of a working
' folder (basedir). Picking a file loads it into a rich text box, using an encoding reported by a
' bundled file-type tool, and Save writes it back in that encoding and then runs a line-ending
' converter on it. The fields basedir, currentFile, NewFile, unsaved and encType are shared by the
' load, save, delete and navigation handlers. A watcher on basedir rebuilds the list, and saving
' turns the watcher off until a one-shot timer turns it back on. Messages pass through a queue
' that a timer shows one at a time.
Imports System.ComponentModel
Imports System.Threading
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Text
Imports RichTextBoxPrintCtrl
Imports Notepad_Ultra.Extensions
Imports Notepad_Ultra.FindCommon

Public Class NPUWindow
    ''' <summary>
    ''' The folder the program started from. Save builds the converter's path from it.
    ''' </summary>
    Dim npuLocation As String = Application.StartupPath
    ''' <summary>
    ''' An empty string means there is no current file, and New sets the display name "New file". It
    ''' is joined straight onto basedir, which updateFilePicker makes end in "\": "C:\docs\" &amp;
    ''' "a.txt".
    ''' </summary>
    Dim currentFile As String = "" ' always relative to base directory
    ''' <summary>
    ''' Set on each right mouse-down in the list. It is "" when the click hit no entry, and
    ''' FilePickerMenu_Opening disables the menu then. Folder entries keep their leading space and
    ''' trailing "\".
    ''' </summary>
    Dim rightClickedFile As String = ""
    ''' <summary>
    ''' The setter also points BaseDirWatch at the new folder, so the watcher follows every basedir
    ''' change. A "/" (folder pickers give them under Mono) becomes "\", the separator that the path
    ''' code splits on; the watcher is given the full path, which Mono's watcher needs in its own form.
    ''' </summary>
    Public Property basedir As String
        Get
            Return basedirectory
        End Get
        Private Set(ByVal value As String)
            basedirectory = value.Replace("/", "\")
            BaseDirWatch.Path = IO.Path.GetFullPath(value)
        End Set
    End Property

    ''' <summary>
    ''' Delete, File Info and Duplicate need a file on disk, so they are off while there is no saved
    ''' file.
    ''' </summary>
    Public Property NewFile As Boolean
        Get
            Return newFileValue
        End Get
        Set(ByVal logicValue As Boolean)
            newFileValue = logicValue

            FileInfoToolStripMenuItem.Enabled = (Not logicValue)
            DuplicateToolStripMenuItem.Enabled = (Not logicValue)
            DeleteToolStripMenuItem2.Enabled = (Not logicValue)
        End Set
    End Property

    ''' <summary>
    ''' Read from a Graphics made while the form is constructed.
    ''' </summary>
    Dim trueDpiX As Single = Me.CreateGraphics.DpiX
    Dim trueDpiY As Single = Me.CreateGraphics.DpiY
    ''' <summary>
    ''' The DPI scaled down by 100: 96 DPI gives 0.96.
    ''' </summary>
    Dim dpiX = trueDpiX / 100
    Dim dpiY = trueDpiY / 100
    ''' <summary>
    ''' Mirrors the sidebar menu item. redraw picks its layout from it and saveSettings stores it.
    ''' </summary>
    Dim showSidebar As Boolean
    ''' <summary>
    ''' Set by the first key press. It drives the " (Unsaved)" title suffix and the save prompts
    ''' shown on switching files or closing.
    ''' </summary>
    Dim unsaved As Boolean
    ''' <summary>
    ''' With the sidebar shown, the text box's left edge becomes 10 + 25 = 35 until redraw moves it.
    ''' </summary>
    Dim MenuBarWidth = 10
    ''' <summary>
    ''' The encoding detected at load, or UTF-8 after Save As. It is used for writing and for the
    ''' byte count, and stays Nothing until one of these sets it, so the status bar skips the byte
    ''' count until then.
    ''' </summary>
    Dim encType As Encoding
    ''' <summary>
    ''' True after the tool's output matched no known encoding. Save then writes UTF-8 in place of
    ''' encType.
    ''' </summary>
    Dim unableToDetermineEncType As Boolean = False
    ''' <summary>
    ''' First-in, first-out list of pending messages. Notify adds to it and each tick of
    ''' ShowNotificationTimer takes one out.
    ''' </summary>
    Dim notifyQueue As New Queue(Of Extensions.Notification)
    Dim basedirectory As String
    Dim newFileValue As Boolean = False
    Dim ShowRightClick As Boolean
    ''' <summary>
    ''' Character index where the next printed page starts. BeginPrint resets it for every print
    ''' run.
    ''' </summary>
    Dim checkPrint As Integer

    ''' <summary>
    ''' Everything in Try may fail, for example when the stored working folder is gone. The Finally
    ''' block still applies the stored settings, hands over from the splash screen and opens a
    ''' passed file, so the window comes up either way.
    ''' </summary>
    Private Sub NPUWindow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set first so the menu items that need a saved file start off disabled.
        NewFile = True
        SetDefaultThemes()
        Try
            basedir = My.Settings.WorkingDirectory
            ' The sidebar spans from the left edge to 15 pixels past the View menu's right edge.
            FilePicker.Width = ViewToolStripMenuItem.Width + ViewToolStripMenuItem.Bounds.X + 15
            ' The find dialogs and the shared npu reference all point at this window before any of
            ' them can be opened.
            Find.npu = Me
            FindReplace.npu = Me
            npu = Me
            ' Its first tick sets full opacity and stops it.
            MoveTransparencyTimer.Start()
            SaveDialogue.InitialDirectory = basedir
            FontPicker.Font = TextFileHolder.Font
            redraw()
            updateFilePicker()
            updateStatusBar()
            RedrawStatusBar()
            Notify("Welcome!", 3)
        Catch ex As Exception
            MsgBox("Whoops!" + vbNewLine + "We've run into a bit of a fuckup." + vbNewLine + ex.Message + vbNewLine + "Press F to pay respects, then click OK.", vbOKOnly, "You've gone and busted, my good man")
        Finally
            BaseDirWatch.Path = IO.Path.GetFullPath(basedir)
            TextFileHolder.Font = My.Settings.Font
            TextFileHolder.WordWrap = My.Settings.WordWrap
            WordWrapToolStripMenuItem.Checked = My.Settings.WordWrap
            ' Checked is set to the opposite of the stored value, and the click handler then flips
            ' it back. For example, ShowSidebar True gives Checked False, and the click makes it
            ' True and shows the sidebar.
            SidebarToolStripMenuItem.Checked = Not My.Settings.ShowSidebar
            SidebarToolStripMenuItem_Click(sender, e)
            ' Applies the stored theme index without a notification.
            reloadCurrentTheme()
            ' Lists the folder again and shows the welcome text with no file loaded.
            cleanOutTextFileHolder()
            ' Under Mono, ShowInTaskbar recreates the window: done after Hide, a message for it
            ' arrives after SplashKillTimer has closed the splash, and the exception ends the program.
            Splash_Screen.ShowInTaskbar = False
            Splash_Screen.Hide()
            Splash_Screen.TopMost = False
            ' This window becomes the program's main form here. Under Mono the splash, whose window
            ' ShowInTaskbar recreates while its own Load is still running, keeps its first, destroyed
            ' window, so its Close raises no HandleDestroyed and the runtime never hands the main form on.
            My.Application.ApplicationContext.MainForm = Me
            Me.Activate()
            ' The splash is closed on this timer's first tick, not here.
            SplashKillTimer.Start()

            ' A file passed at startup is matched by name against the list entries. Selecting its
            ' entry raises SelectedIndexChanged, which loads it. Only a file that exists in the
            ' current basedir is selected.
            If FileToOpen <> "" And FileToOpen IsNot Nothing Then
                Dim fileName As String = GetFile(FileToOpen)
                For i = 0 To FilePicker.Items.Count - 1
                    If FilePicker.Items(i).ToString = fileName Then
                        If My.Computer.FileSystem.FileExists(basedir & fileName) Then
                            FilePicker.SelectedIndex = i
                        End If
                        Exit For
                    End If
                Next
                ' The form that passed the file is hidden now and closed by OPFKillTimer's first
                ' tick.
                Open_Passed_File.ShowInTaskbar = False
                Open_Passed_File.Hide()
                OPFKillTimer.Start()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list in a fixed order: the files of each extension in SupportedExtensions (top
    ''' level only, grouped by extension), then " ..\", then every subfolder. The leading space
    ''' marks entries that are not files, and the loader strips it with Substring(1). With basedir
    ''' "C:\docs\", "C:\docs\a.txt" becomes "a.txt" and "C:\docs\sub" becomes " sub\".
    ''' </summary>
    Private Sub updateFilePicker()
        FilePicker.Items.Clear()
        ' Goes through the setter, so the watcher is pointed at the folder again too.
        If basedir.EndsWith("\") <> True Then basedir = basedir & "\"
        Dim filesFound As Boolean = False
        For i = 0 To My.Settings.SupportedExtensions.Count - 1
            Dim currentExtension = My.Settings.SupportedExtensions(i)
            Dim files = My.Computer.FileSystem.GetFiles(basedir, FileIO.SearchOption.SearchTopLevelOnly, "*." + currentExtension)
            For Each foundFile In files
                FilePicker.Items.Add(foundFile.Remove(0, Len(basedir)))
                filesFound = True
            Next
        Next
        ' Added even at a root. The go-up handler reports "Already at root!" then.
        FilePicker.Items.Add(" ..\")
        If filesFound <> True Then
            Notify("Directory contains no compatible files", 2)
            StatStatus.Text = "No compatible files"
        End If
        ' Listed even when no files were found, so the user can still move into a subfolder.
        Dim directories = My.Computer.FileSystem.GetDirectories(basedir, FileIO.SearchOption.SearchTopLevelOnly)
        For Each foundDirectory In directories
            FilePicker.Items.Add(" " + foundDirectory.Remove(0, Len(basedir)) + "\")
        Next
    End Sub

    ''' <summary>
    ''' Two layouts. With the sidebar, the list sits under the menu bar and the text box starts at
    ''' the top, overlapping the list by 2 pixels on its right. Without it, the text box moves below
    ''' the menu bar and takes the full width less 15 pixels.
    ''' </summary>
    Private Sub redraw() Handles Me.Resize, Me.ResizeEnd
        If showSidebar = True Then
            FilePicker.Height = Me.Height - MenuBar.Height - StatusBar.Height - 45
            FilePicker.Top = MenuBar.Height
            TextFileHolder.Height = Me.Height - 45 - StatusBar.Height
            TextFileHolder.Width = Me.Width - FilePicker.Width - 15
            TextFileHolder.Left = FilePicker.Width - 2
            TextFileHolder.Top = 0
        Else
            TextFileHolder.Height = Me.Height - 45 - StatusBar.Height - MenuBar.Height
            TextFileHolder.Width = Me.Width - 15
            TextFileHolder.Left = 0
            TextFileHolder.Top = MenuBar.Height
        End If
    End Sub

    ''' <summary>
    ''' Flips the check mark and WordWrap together. saveSettings stores the state.
    ''' </summary>
    Private Sub WordWrapToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WordWrapToolStripMenuItem.Click
        Dim value = WordWrapToolStripMenuItem.Checked
        Select Case value
            Case True
                WordWrapToolStripMenuItem.Checked = False
                TextFileHolder.WordWrap = False
            Case False
                WordWrapToolStripMenuItem.Checked = True
                TextFileHolder.WordWrap = True
        End Select
    End Sub

    ''' <summary>
    ''' Only a file saved in basedir can be deleted. The window is disabled during the deletion, and
    ''' the recycle-bin setting picks between removing the file and sending it to the bin.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem2.Click
        If currentFile = "" Or NewFile = True Then
            MsgBox("You can't delete the current file when there isn't a current file, you dunce!")
            Exit Sub
        End If
        If MsgBox("Are you sure you want to delete " & currentFile & "?", vbYesNo) = vbYes Then
            Dim delMethod = FileIO.RecycleOption.DeletePermanently
            If My.Settings.UseRecycleBin = True Then
                delMethod = FileIO.RecycleOption.SendToRecycleBin
            End If
            Me.Enabled = False
            FileIO.FileSystem.DeleteFile(basedir & currentFile, FileIO.UIOption.OnlyErrorDialogs, delMethod)
            ' Rebuilds the list and shows the welcome text, so the deleted file's text is not left
            ' in the box.
            cleanOutTextFileHolder()
            Me.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' NewFile True sends the next Save to Save As. The name "New file" appears only in prompts.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click
        currentFile = "New file"
        NewFile = True
        TextFileHolder.Clear()
        redraw()
        updateFilePicker()
    End Sub

    ''' <summary>
    ''' For a saved file, the sequence is: disable the window, stop the watcher, write in encType,
    ''' run the converter and wait for it, wait for the file to show up, then re-enable. The watcher
    ''' stays off because the window's own writes would otherwise make it rebuild the list and
    ''' reselect the file in mid-save. A file with no place yet goes to Save As.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        Me.Enabled = False
        If NewFile = True Then
            Me.Enabled = True
            SaveAsToolStripMenuItem_Click(sender, e)
            BaseDirWatchReenabler.Start()
        Else
            StatStatus.Text = "Saving..."

            ' prevent BaseDirWatch becoming retarded
            BaseDirWatch.EnableRaisingEvents = False

            ' Matches the warning given at load: an encoding that was not identified is saved as
            ' UTF-8.
            If unableToDetermineEncType = True Then
                encType = System.Text.Encoding.UTF8
            End If
            Try
                My.Computer.FileSystem.WriteAllText(basedir & currentFile, TextFileHolder.Text, False, encType)
                ' The file's path is wrapped in quotes so spaces survive as a single argument.
                ' WaitForExit makes sure the conversion has finished before "Saved!" is shown.
                Dim fullCommand = npuLocation + "/dependencies/unix2dos.exe"
                Dim args = """" + basedir + currentFile + """"
                Dim info As New ProcessStartInfo(fullCommand, args)
                info.WindowStyle = ProcessWindowStyle.Hidden
                Dim convertProcess As Process = Process.Start(info)
                convertProcess.WaitForExit()
            Catch ex As Exception
                ' A read-only file or a missing converter: the window and the watcher come back, and
                ' the text stays unsaved.
                Notify("Failed to save file!", 1)
                Me.Enabled = True
                BaseDirWatchReenabler.Start()
                Exit Sub
            End Try
            ' Checks again every 25 ms until the written file can be seen.
            While Not My.Computer.FileSystem.FileExists(basedir & currentFile)
                Thread.Sleep(25)
            End While
            Me.Enabled = True
            Notify("Saved!", 3)
            unsaved = False
            ' 10 is the length of " (Unsaved)".
            If Text.EndsWith(" (Unsaved)") Then
                Text = Extensions.RemoveEnding(Text, 10)
            End If
            ' The watcher comes back on at this timer's tick, after the save.
            BaseDirWatchReenabler.Start()
        End If
    End Sub

    ''' <summary>
    ''' Writes the text to the chosen path. A new document, or one with no encoding yet, is written
    ''' in UTF-8; otherwise the loaded file's encoding is kept.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveDialogue.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        SaveDialogue.FilterIndex = 1
        SaveDialogue.RestoreDirectory = True

        If NewFile = True Then
            encType = Encoding.UTF8
        End If

        If IsNothing(encType) = True Then
            encType = Encoding.UTF8
        End If

        ' A cancelled dialog leaves the file, its name and the unsaved mark as they were.
        If SaveDialogue.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' The write happens before currentFile changes, so it goes to the dialog's full path, even
        ' outside basedir.
        My.Computer.FileSystem.WriteAllText(SaveDialogue.FileName, TextFileHolder.Text, False, encType)
        StatStatus.Text = "Saving..."
        ' Only the last path segment is kept. For example "C:\x\notes.txt" becomes "notes.txt". Under
        ' Mono the dialog gives "/" paths once it has been used, so they count as "\" too.
        Dim savedPath = SaveDialogue.FileName.Replace("/", "\")
        currentFile = GetFile(savedPath)
        ' A file saved in another folder is none of basedir's: there is no current file then, and the
        ' next Save asks for a place again.
        If savedPath <> basedir & currentFile Then currentFile = ""
        ' A file saved into basedir stops being new, which enables File Info, Duplicate and
        ' Delete.
        NewFile = (currentFile = "")
        unsaved = False

        If Text.EndsWith(" (Unsaved)") Then
            Text = Extensions.RemoveEnding(Text, 10)
        End If
    End Sub

    ''' <summary>
    ''' Switches basedir to a fixed folder and lists it.
    ''' </summary>
    Private Sub OneDriveTextFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OneDriveTextFilesToolStripMenuItem.Click
        basedir = "F:\OneDrive\Documents\Other\Text files"
        updateFilePicker()
    End Sub

    ''' <summary>
    ''' Shared by the three theme items. The sender's Name gives the settings prefix: "NightTheme"
    ''' loses "Theme" and becomes "Nite", so colours come from NiteTextBG, NiteSidebarFG and so on.
    ''' CallByName reads each setting by its name at run time. All three items are unchecked before
    ''' the sender is checked, so exactly one stays checked.
    ''' </summary>
    Private Sub ChangeTheme(sender As Object, e As EventArgs, Optional silent As Boolean = False) Handles StandardTheme.Click, NightTheme.Click, TertiaryTheme.Click
        StandardTheme.Checked = False
        NightTheme.Checked = False
        TertiaryTheme.Checked = False
        sender.checked = True
        Dim themeName As String = sender.Name.ToString
        themeName = themeName.Replace("Theme", "")
        themeName = themeName.Replace("Night", "Nite")
        TextFileHolder.BackColor = CallByName(My.Settings, themeName & "TextBG", CallType.Get)
        TextFileHolder.ForeColor = CallByName(My.Settings, themeName & "TextFG", CallType.Get)
        FilePicker.BackColor = CallByName(My.Settings, themeName & "SidebarBG", CallType.Get)
        FilePicker.ForeColor = CallByName(My.Settings, themeName & "SidebarFG", CallType.Get)
        StatusBar.BackColor = CallByName(My.Settings, themeName & "StatBG", CallType.Get)
        StatusBar.ForeColor = CallByName(My.Settings, themeName & "StatFG", CallType.Get)
        ' reloadCurrentTheme passes silent = True, so restoring a theme at startup shows no
        ' message.
        If silent = False Then
            ' "NightTheme" is shown as "Applied Night Theme!".
            Notify("Applied " & sender.Name.ToString.Replace("Theme", " Theme") & "!", 3)
        End If
        Dim index = 0

        ' Set current theme index
        Select Case sender.name
            Case "StandardTheme"
                index = 0
            Case "NightTheme"
                index = 1
            Case "TertiaryTheme"
                index = 2
            Case Else
                index = 0
        End Select
        ' The index is stored for reloadCurrentTheme and the notification colours, and is written
        ' out with the next My.Settings.Save.
        My.Settings.CurrentTheme = index
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' Settings are written first because End stops the program at once.
        saveSettings()
        End
    End Sub

    ''' <summary>
    ''' Reads the check mark before flipping it by hand. Load relies on this by setting the opposite
    ''' state first. The Left values set here are replaced by redraw.
    ''' </summary>
    Private Sub SidebarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SidebarToolStripMenuItem.Click
        Dim value = SidebarToolStripMenuItem.Checked
        Select Case value
            Case True
                SidebarToolStripMenuItem.Checked = False
                showSidebar = False
                FilePicker.Visible = False
                TextFileHolder.Left = 0
            Case False
                SidebarToolStripMenuItem.Checked = True
                showSidebar = True
                FilePicker.Visible = True
                TextFileHolder.Left = MenuBarWidth + 25
        End Select
        redraw()
    End Sub

    ''' <summary>
    ''' Runs on every text change. The byte count uses the current encoding and leaves out any byte
    ''' order mark: "héllo" is 5 characters and 6 bytes in UTF-8.
    ''' </summary>
    Private Sub updateStatusBar() Handles TextFileHolder.TextChanged
        StatChars.Text = "Characters: " & TextFileHolder.Text.Length
        If IsNothing(encType) = False Then
            StatBytes.Text = encType.GetByteCount(TextFileHolder.Text) & " Bytes"
        End If
    End Sub

    ''' <summary>
    ''' The first key press adds the title suffix. Later presses see unsaved already True and add
    ''' nothing, so the suffix appears only once.
    ''' </summary>
    Public Sub unsavedCheck() Handles TextFileHolder.KeyPress
        If unsaved = False Then
            Text = Text & " (Unsaved)"
        End If
        unsaved = True
    End Sub

    ''' <summary>
    ''' Every Move restarts the timer, so full opacity returns one interval after the last move. If
    ''' the timer doesn't exist yet, opacity is set straight back to 1.
    ''' </summary>
    Private Sub opacify() Handles Me.Move
        If My.Settings.MoveTransparency = True Then
            Opacity = 0.5
        End If
        If IsNothing(MoveTransparencyTimer) = False Then
            MoveTransparencyTimer.Stop()
            MoveTransparencyTimer.Start()
        Else
            Opacity = 1
        End If
    End Sub

    Private Sub MoveTransparencyTimer_Tick(sender As Object, e As EventArgs) Handles MoveTransparencyTimer.Tick
        Opacity = 1
        MoveTransparencyTimer.Stop()
    End Sub

    ''' <summary>
    ''' The shell opens basedir as a folder.
    ''' </summary>
    Private Sub StatDirectory_ButtonClick(sender As Object, e As EventArgs) Handles StatDirectory.ButtonClick
        Process.Start(basedir)
    End Sub

    Private Sub toggleSidebar(sender As Object, e As EventArgs)
        SidebarToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Settings are written first so the restarted program starts from them.
    ''' </summary>
    Private Sub RestartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RestartToolStripMenuItem.Click
        saveSettings()
        Application.Restart()
    End Sub

    ''' <summary>
    ''' Font, wrap, sidebar and folder are stored here. The theme index already set by ChangeTheme
    ''' is written by this Save as well.
    ''' </summary>
    Private Sub saveSettings()
        My.Settings.Font = TextFileHolder.Font
        My.Settings.WordWrap = TextFileHolder.WordWrap
        My.Settings.ShowSidebar = showSidebar
        My.Settings.WorkingDirectory = basedir
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Runs on every close. Answering Yes runs the normal Save, which goes to Save As for a new
    ''' document. The close goes ahead whatever the answer.
    ''' </summary>
    Private Sub emergencySave() Handles Me.FormClosing
        saveSettings()
        If (unsaved = True) Then
            If (MsgBox("Save changes made to """ & currentFile & """?", vbYesNo) = vbYes) Then
                SaveToolStripMenuItem_Click(SaveToolStripMenuItem, EventArgs.Empty)
            End If
        End If
    End Sub

    Private Sub OtherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OtherToolStripMenuItem.Click
        ' A cancelled picker leaves the folder and the file as they were. Otherwise the text is no
        ' longer one of basedir's files, so Save asks where to put it.
        If FolderPicker.ShowDialog() <> DialogResult.OK Then Exit Sub
        currentFile = ""
        NewFile = True
        ' The picker's path has no trailing "\". updateFilePicker adds one.
        basedir = FolderPicker.SelectedPath
        updateFilePicker()
    End Sub

    Private Sub ChangeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeToolStripMenuItem.Click
        OtherToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem.Click
        MsgBox("Not yet supported")
    End Sub

    ''' <summary>
    ''' Shown as an owned window, so it stays above this one.
    ''' </summary>
    Private Sub FindToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FindToolStripMenuItem.Click
        Find.Show(Me)
        Find.npu = Me
    End Sub

    Private Sub CustomToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CustomToolStripMenuItem.Click
        FontPicker.ShowDialog()
        ' Mono's FontDialog disposes its own Font when it is used again, so the text box gets a copy.
        TextFileHolder.Font = New Font(FontPicker.Font, FontPicker.Font.Style)
        My.Settings.Font = TextFileHolder.Font
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub

    ''' <summary>
    ''' Keeps the stored size and style and swaps only the family.
    ''' </summary>
    Private Sub ArialToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArialToolStripMenuItem.Click
        My.Settings.Font = New Font("Arial", My.Settings.Font.SizeInPoints, My.Settings.Font.Style)
        TextFileHolder.Font = My.Settings.Font
    End Sub

    ''' <summary>
    ''' A length of 3 is a drive root such as "C:\", and "\" is a root too. The regex matches a share
    ''' root of the form "\\server\share\". In these cases there is no parent to go to.
    ''' </summary>
    Private Sub GoUpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoUpToolStripMenuItem.Click
        If basedir.Length <> 3 And basedir <> "\" And Regex.IsMatch(basedir, "^\\\\[^?:+\\<>]+\\[^?:\\<>*""|/]+\\$") = False Then
            ' Drops the last folder name. The string is reversed, the first match of the reversed
            ' last segment is removed, the first "\\" left behind becomes "\", and the result is
            ' reversed back. "C:\docs\sub\" splits into "C:", "docs", "sub", "", so the segment is
            ' "sub": "\bus\scod\:C" becomes "\\scod\:C", then "\scod\:C", then "C:\docs\".
            basedir = StrReverse(Replace(Replace(StrReverse(basedir), StrReverse(basedir.Split("\")(basedir.Split("\").Length - 2)), "", 1, 1), "\\", "\", 1, 1))
            ' The text is no longer one of basedir's files, so Save asks where to put it.
            currentFile = ""
            NewFile = True
        Else
            Notify("Already at root!", 2)
        End If
        ' The title goes back to the plain name whether or not the move happened.
        Text = "Notepad Ultra"
        ' A new path that doesn't exist is reported and the list is left unchanged.
        If My.Computer.FileSystem.DirectoryExists(basedir) Then
            Notify("Directory changed", 3)
            updateFilePicker()
        Else
            Notify("Failed to change directory!", 1)
        End If
    End Sub

    Private Sub GoUpToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles GoUpToolStripMenuItem1.Click
        GoUpToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Runs the bundled file-type tool twice, first for a short type description, then for the
    ''' encoding name. Each output is read to the end before WaitForExit, so a full output pipe
    ''' can't stop the tool before it exits. The tool ends each line with a line break, which is why
    ''' the two outputs are joined straight into the message.
    ''' </summary>
    Private Sub FileInfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileInfoToolStripMenuItem.Click
        Dim typeProcess As New Process
        typeProcess.StartInfo.UseShellExecute = False
        typeProcess.StartInfo.RedirectStandardOutput = True
        typeProcess.StartInfo.FileName = "dependencies/file/bin/file.exe"
        typeProcess.StartInfo.CreateNoWindow = True
        typeProcess.StartInfo.Arguments = "-b """ + basedir + currentFile + """"
        typeProcess.Start()
        Dim output As String = typeProcess.StandardOutput.ReadToEnd()
        typeProcess.WaitForExit()

        Dim encodingProcess As New Process
        encodingProcess.StartInfo.UseShellExecute = False
        encodingProcess.StartInfo.RedirectStandardOutput = True
        encodingProcess.StartInfo.FileName = "dependencies/file/bin/file.exe"
        encodingProcess.StartInfo.CreateNoWindow = True
        encodingProcess.StartInfo.Arguments = "-b --mime-encoding """ + basedir + currentFile + """"
        encodingProcess.Start()
        Dim encodingOutput As String = encodingProcess.StandardOutput.ReadToEnd()
        encodingProcess.WaitForExit()

        ' The size is what encType would give for the current text.
        Try
            MsgBox("Detected type: " & output & "Detected encoding: " & encodingOutput & "Approximate file size (upon save): " & encType.GetByteCount(TextFileHolder.Text) & " Bytes" & ControlChars.NewLine & "Creation date: " & My.Computer.FileSystem.GetFileInfo(basedir & currentFile).CreationTime)
        Catch ex As Exception
            ' The message is compared with the English wording of a NullReferenceException, raised
            ' for example when encType is Nothing.
            If ex.Message = "Object reference not set to an instance of an object." Then
                MsgBox("Failed to get file info: " & ex.Message & ControlChars.NewLine & "This almost certainly means that the file does not exist.")
            Else
                MsgBox("Failed to get file info: " & ex.Message)
            End If
        End Try
    End Sub

    Private Sub SoftwareUsedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SoftwareUsedToolStripMenuItem.Click
        MsgBox("Notepad Ultra makes use of the following open-source software:" & ControlChars.NewLine & ControlChars.NewLine & "dos2unix" & ControlChars.NewLine & "http://dos2unix.sourceforge.net/" & ControlChars.NewLine & ControlChars.NewLine & "GNU file" & ControlChars.NewLine & "http://www.darwinsys.com/file/" & ControlChars.NewLine & "http://gnuwin32.sourceforge.net/packages/file.htm")
    End Sub

    Private Sub EDocumentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EDocumentsToolStripMenuItem.Click
        basedir = "E:\Documents"
        updateFilePicker()
    End Sub

    ''' <summary>
    ''' Runs when a file is added, deleted or renamed in basedir. The list is rebuilt and the open
    ''' file's entry selected again.
    ''' </summary>
    Private Sub autoFPUpdate() Handles BaseDirWatch.Deleted, BaseDirWatch.Created, BaseDirWatch.Renamed
        updateFilePicker()
        reselectCurrentFile()
    End Sub

    Private Sub MakeFontLarger_Click(sender As Object, e As EventArgs) Handles MakeFontLarger.Click
        ' One point per click, up to 500 points: 10 becomes 11.
        If My.Settings.Font.SizeInPoints < 500 Then
            My.Settings.Font = New Font(My.Settings.Font.FontFamily, My.Settings.Font.SizeInPoints + 1, My.Settings.Font.Style)
            TextFileHolder.Font = My.Settings.Font
        Else
            Notify("Maximum font size!", 2)
        End If
    End Sub

    Private Sub MakeFontSmaller_Click(sender As Object, e As EventArgs) Handles MakeFontSmaller.Click
        ' One point per click, down to 4 points.
        If My.Settings.Font.SizeInPoints > 4 Then
            My.Settings.Font = New Font(My.Settings.Font.FontFamily, My.Settings.Font.SizeInPoints - 1, My.Settings.Font.Style)
            TextFileHolder.Font = My.Settings.Font
        Else
            Notify("Minimum font size!", 2)
        End If
    End Sub

    Private Sub RefreshFileList_Click(sender As Object, e As EventArgs) Handles RefreshFileList.Click
        updateFilePicker()
        reselectCurrentFile()
    End Sub

    Private Sub SegoeUIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SegoeUIToolStripMenuItem.Click
        My.Settings.Font = New Font("Segoe UI", My.Settings.Font.SizeInPoints, My.Settings.Font.Style)
        TextFileHolder.Font = My.Settings.Font
    End Sub

    Private Sub ConsolasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsolasToolStripMenuItem.Click
        My.Settings.Font = New Font("Consolas", My.Settings.Font.SizeInPoints, My.Settings.Font.Style)
        TextFileHolder.Font = My.Settings.Font
    End Sub

    Private Sub LucidaConsoleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LucidaConsoleToolStripMenuItem.Click
        My.Settings.Font = New Font("Lucida Console", My.Settings.Font.SizeInPoints, My.Settings.Font.Style)
        TextFileHolder.Font = My.Settings.Font
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        Settings.Show(Me)
    End Sub

    ''' <summary>
    ''' Returns to the "no file" state: the list is rebuilt and NewFile disables the file-only
    ''' items. Setting Text runs updateStatusBar, and since this is not a key press, the welcome
    ''' text is not marked unsaved.
    ''' </summary>
    Private Sub cleanOutTextFileHolder()
        updateFilePicker()
        NewFile = True
        unsaved = False
        Text = "Notepad Ultra"
        StatStatus.Text = "No file loaded"
        TextFileHolder.Text = "Welcome to Notepad Ultra! Select a file from the left."
    End Sub

    Private Sub TimeDateToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles TimeDateToolStripMenuItem1.Click
        ' Length 0 makes the stamp go in at the caret rather than replace the selection. It is the
        ' short time, a space and the short date in the current culture.
        TextFileHolder.SelectionLength = 0
        TextFileHolder.SelectedText = My.Computer.Clock.LocalTime.ToShortTimeString + " " + My.Computer.Clock.LocalTime.ToShortDateString
    End Sub

    Private Sub Notification_Click(sender As Object, e As EventArgs) Handles Notification.MouseDown
        ' Hides the current message. The next one still comes at the timer's next tick.
        Notification.Visible = False
    End Sub

    ''' <summary>
    ''' Category 1 is critical, 2 is a warning and 3 is information, as chosen in the tick handler.
    ''' </summary>
    Private Sub Notify(notifyText As String, category As Integer)
        Dim newNotice = New Extensions.Notification With {
            .Text = notifyText,
            .Category = category
        }
        notifyQueue.Enqueue(newNotice)
        ShowNotificationTimer.Start()
    End Sub

    ''' <summary>
    ''' Each tick shows the next message and sets how long it stays: 3000 ms, or 1500 ms for
    ''' category 3. When the queue is empty, the tick hides the message, stops, and sets 1 ms so the
    ''' next Notify shows almost at once. For example, "Saved!" on an empty queue appears about 1 ms
    ''' later and is hidden 1.5 s after that.
    ''' </summary>
    Private Sub ShowNotificationTimer_Tick(sender As Object, e As EventArgs) Handles ShowNotificationTimer.Tick
        If notifyQueue.Count = 0 Then
            ShowNotificationTimer.Stop()
            Notification.Visible = False
            ShowNotificationTimer.Interval = 1
        Else
            Dim notice As Extensions.Notification = notifyQueue.Dequeue()
            Notification.Text = notice.Text
            ShowNotificationTimer.Interval = 3000

            Select Case notice.Category
                Case 1
                    Notification.BackColor = ReturnThemeSettingsAsThemeObject(My.Settings.CurrentTheme).NotificationCriticalBG
                    Notification.ForeColor = ReturnThemeSettingsAsThemeObject(My.Settings.CurrentTheme).NotificationCriticalFG
                Case 2
                    Notification.BackColor = ReturnThemeSettingsAsThemeObject(My.Settings.CurrentTheme).NotificationWarningBG
                    Notification.ForeColor = ReturnThemeSettingsAsThemeObject(My.Settings.CurrentTheme).NotificationWarningFG
                Case 3
                    Notification.BackColor = ReturnThemeSettingsAsThemeObject(My.Settings.CurrentTheme).NotificationInfoBG
                    Notification.ForeColor = ReturnThemeSettingsAsThemeObject(My.Settings.CurrentTheme).NotificationInfoFG
                    ShowNotificationTimer.Interval = 1500
                ' Any other category uses warning colours and 3000 ms.
                Case Else
                    Notification.BackColor = ReturnThemeSettingsAsThemeObject(My.Settings.CurrentTheme).NotificationWarningBG
                    Notification.ForeColor = ReturnThemeSettingsAsThemeObject(My.Settings.CurrentTheme).NotificationWarningFG
            End Select

            Notification.Visible = True
        End If
    End Sub

    Private Sub BaseDirWatchPathToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BaseDirWatchPathToolStripMenuItem.Click
        ' Shows the folder the watcher is pointed at.
        MsgBox(BaseDirWatch.Path)
    End Sub

    ''' <summary>
    ''' Selects currentFile's entry again, and the loader reloads the file from disk. Edits that
    ''' were not saved are held, and unsaved is cleared first so the loader doesn't ask to save
    ''' them. Once the reload ends, the held text replaces the loaded text and is marked unsaved
    ''' again.
    ''' </summary>
    Private Sub reselectCurrentFile()
        Dim resumeEdit = False
        Dim holder = "An error occurred while switching files. Any unsaved changes made to this document have been lost. We apologise for the inconvenience."
        If currentFile IsNot "" And currentFile IsNot Nothing Then
            resumeEdit = unsaved
            If resumeEdit = True Then
                holder = TextFileHolder.Text
                unsaved = False
            End If
            For i = 0 To FilePicker.Items.Count - 1
                If FilePicker.Items(i).ToString = currentFile Then
                    ' An entry whose file no longer exists is not selected.
                    If My.Computer.FileSystem.FileExists(basedir & currentFile) Then
                        FilePicker.SelectedIndex = i
                    End If
                    Exit For
                End If
            Next
            If resumeEdit = True Then
                ' The reload that the selection starts ends after an await: the edits go back once it
                ' has.
                While Not Enabled
                    Application.DoEvents()
                End While
                TextFileHolder.Text = holder
                unsaved = True
                Text = Text & " (Unsaved)"
            End If
        End If
    End Sub

    ''' <summary>
    ''' One-shot: turns the watcher back on and stops.
    ''' </summary>
    Private Sub BaseDirWatchReenabler_Tick(sender As Object, e As EventArgs) Handles BaseDirWatchReenabler.Tick
        BaseDirWatch.EnableRaisingEvents = True
        BaseDirWatchReenabler.Stop()
    End Sub

    ''' <summary>
    ''' Copies the current saved file within basedir. A cancelled InputBox returns "" and ends the
    ''' handler. A name without a supported extension gets ".txt": "notes" becomes "notes.txt".
    ''' </summary>
    Private Sub DuplicateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DuplicateToolStripMenuItem.Click
        Dim duplicateFilename As String = InputBox("Duplicate """ + currentFile + """ with name:", "Duplicate", "Copy of " + currentFile)
        If duplicateFilename Is "" Or NewFile = True Then
            Exit Sub
        End If
        Dim extensionSupported As Boolean = False
        For i = 0 To My.Settings.SupportedExtensions.Count - 1
            If duplicateFilename.EndsWith("." + My.Settings.SupportedExtensions(i)) Then
                extensionSupported = True
            End If
            If extensionSupported Then
                Exit For
            End If
        Next
        If Not extensionSupported Then
            duplicateFilename = duplicateFilename + ".txt"
        End If
        ' A name that is taken asks again: OK reopens this prompt through PerformClick, and Cancel
        ' gives up.
        If My.Computer.FileSystem.FileExists(basedir + duplicateFilename) Then
            Dim result As MsgBoxResult = MsgBox("A file with the name """ + duplicateFilename + """ already exists. Please choose a different name.", vbOKCancel)
            If result = vbOK Then
                DuplicateToolStripMenuItem.PerformClick()
            End If
            Exit Sub
        End If
        Dim originalFilename = currentFile
        ' currentFile moves to the copy, so the next Save writes the text box's contents to the
        ' copy.
        currentFile = duplicateFilename
        My.Computer.FileSystem.CopyFile(basedir + originalFilename, basedir + duplicateFilename)
        Notify("Duplicated!", 3)
    End Sub

    ''' <summary>
    ''' Maps the stored index back to its menu item. An index other than 0 to 2 leaves the colours
    ''' as they are.
    ''' </summary>
    Public Sub reloadCurrentTheme()
        Select Case My.Settings.CurrentTheme
            Case 0
                ChangeTheme(StandardTheme, EventArgs.Empty, True)
            Case 1
                ChangeTheme(NightTheme, EventArgs.Empty, True)
            Case 2
                ChangeTheme(TertiaryTheme, EventArgs.Empty, True)
        End Select
    End Sub

    ''' <summary>
    ''' The suffixes follow GetStatBarObject's order from 0 to 6. For example, index 3 is
    ''' StatFontSize, shown when StatBarFontSize is set. A new panel needs an entry in both lists.
    ''' </summary>
    Public Sub RedrawStatusBar()
        Dim settingSuffixes As String() = {"Chars", "Date", "Dir", "FontSize", "Size", "Status", "Mode"}
        For i = 0 To 6
            GetStatBarObject(i).visible = CallByName(My.Settings, "StatBar" & settingSuffixes(i), CallType.Get)
        Next
    End Sub

    Private Sub ReplaceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReplaceToolStripMenuItem.Click
        ' Shown as an owned window, as Find is.
        FindReplace.Show(Me)
        FindReplace.npu = Me
    End Sub

    Private Sub StatMode_Click(sender As Object, e As EventArgs) Handles StatMode.Click
        MsgBox("Not yet supported")
    End Sub

    Private Sub GoToToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoToToolStripMenuItem.Click
        MsgBox("Not yet supported")
    End Sub

    Private Sub GoUpValidatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoUpValidatorToolStripMenuItem.Click
        ' Runs the share-root pattern and length test from the go-up handler on typed text.
        Dim checkme As String = InputBox("String to check:", "", "")
        If checkme IsNot Nothing And checkme <> "" Then
            If checkme.Length <> 3 And Regex.IsMatch(checkme, "^\\\\[^?:+\\<>]+\\[^?:\\<>*""|/]+\\$") = False Then
                MsgBox("Valid!")
            Else
                MsgBox("Invalid!")
            End If
        End If
    End Sub

    Private Sub ShowInExplorer_Click(sender As Object, e As EventArgs) Handles ShowInExplorer.Click
        ' A folder entry such as " sub\" is passed as "sub": a "\" before the closing quote would escape it.
        Process.Start("explorer.exe", "/select, """ & basedir & rightClickedFile.Trim(" "c, "\"c) & """")
    End Sub

    ''' <summary>
    ''' Right-clicking does not change the selection, so the menu acts on this entry, not on the
    ''' open file. IndexFromPoint returns -1 below the last entry, and Items(-1) throws the
    ''' exception caught here.
    ''' </summary>
    Public Sub GetFileToShowMenuFor(sender As Object, e As MouseEventArgs) Handles FilePicker.MouseDown
        If e.Button = MouseButtons.Right Then
            Try
                rightClickedFile = FilePicker.Items(FilePicker.IndexFromPoint(e.X, e.Y)).ToString
            Catch ex As ArgumentOutOfRangeException
                Notify("Invalid selection!", 2)
                rightClickedFile = ""
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Deletes the right-clicked entry after asking, using the same recycle-bin setting as the
    ''' other delete. The watcher then rebuilds the list.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim delMethod = FileIO.RecycleOption.DeletePermanently
        If My.Settings.UseRecycleBin = True Then
            delMethod = FileIO.RecycleOption.SendToRecycleBin
        End If
        Dim result = MsgBox("Delete """ & rightClickedFile & """?", vbYesNo)
        If result = vbYes Then
            FileIO.FileSystem.DeleteFile(basedir & rightClickedFile, FileIO.UIOption.OnlyErrorDialogs, delMethod)
        End If
    End Sub

    Private Sub PrintDocumentThingy_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocumentThingy.BeginPrint
        checkPrint = 0
    End Sub

    Private Sub PrintDocumentThingy_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentThingy.PrintPage
        ' The value returned is kept as the start of the next page. With 5000 characters and a
        ' first page returning 2100, HasMorePages is True and page two starts at 2100.
        checkPrint = TextFileHolder.Print(checkPrint, TextFileHolder.TextLength, e)

        ' Check for more pages
        If checkPrint < TextFileHolder.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the preview, then the print dialog. Every DialogResult value is 0 or more, so the
    ''' print dialog follows the preview however it was closed.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        PrintDocumentThingy.DocumentName = currentFile
        ' Mono's preview leaves its own controller on the document, so the printer's is put back
        ' however the print dialog is answered.
        Dim printController = PrintDocumentThingy.PrintController
        If PrintPreviewDialog1.ShowDialog > -1 Then
            Dim answer = PrintDialogue.ShowDialog
            PrintDocumentThingy.PrintController = printController
            If answer = DialogResult.OK Then
                PrintDocumentThingy.Print()
            End If
        End If
        ' Mono's preview only hides its "Printing" status form. Left open, that form would keep the
        ' program running after the main window has closed.
        For Each statusForm In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.DeclaringType Is GetType(PrintControllerWithStatusDialog)).ToList
            statusForm.Close()
        Next
    End Sub

    ''' <summary>
    ''' Takes index as Object and returns Object, so callers set Visible late-bound. Any index
    ''' outside 0 to 6 throws.
    ''' </summary>
    Public Function GetStatBarObject(index As Object)
        Select Case index
            Case 0
                Return StatChars
            Case 1
                Return StatDate
            Case 2
                Return StatDirectory
            Case 3
                Return StatFontSize
            Case 4
                Return StatBytes
            Case 5
                Return StatStatus
            Case 6
                Return StatMode
            Case Else
                Throw New Exception("GetStatBarObject: Invalid index!")
        End Select
    End Function

    ''' <summary>
    ''' Started just before the asynchronous read and stopped after it. If the read lasts past the
    ''' interval, the warning form shows once.
    ''' </summary>
    Private Sub LoadTimeWarningTimer_Tick(sender As Object, e As EventArgs) Handles LoadTimeWarningTimer.Tick
        LoadTimeWarning.Show()
        LoadTimeWarningTimer.Stop()
    End Sub

    Private Sub ViewLicenceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewLicenceToolStripMenuItem.Click
        MsgBox("")
    End Sub

    ''' <summary>
    ''' One-shot: closes the hidden splash and stops.
    ''' </summary>
    Private Sub SplashKillTimer_Tick(sender As Object, e As EventArgs) Handles SplashKillTimer.Tick
        Splash_Screen.Close()
        SplashKillTimer.Stop()
    End Sub

    ''' <summary>
    ''' One-shot: closes the hidden form that passed the file and stops.
    ''' </summary>
    Private Sub OPFKillTimer_Tick(sender As Object, e As EventArgs) Handles OPFKillTimer.Tick
        Open_Passed_File.Close()
        OPFKillTimer.Stop()
    End Sub

    ''' <summary>
    ''' The splash and Open_Passed_File wait hidden for the two timers above. Closed first, this window
    ''' takes the timers with it, and the hidden forms would keep the program running.
    ''' </summary>
    Private Sub closeStartupForms(sender As Object, e As EventArgs) Handles Me.FormClosed
        If SplashKillTimer.Enabled Then SplashKillTimer_Tick(sender, e)
        If OPFKillTimer.Enabled Then OPFKillTimer_Tick(sender, e)
    End Sub

    Private Sub FilePickerMenu_Opening(sender As Object, e As CancelEventArgs) Handles FilePickerMenu.Opening
        ' With no entry under the click, the whole menu is disabled and its first item reads
        ' "Invalid selection". Otherwise the first item shows the entry's name.
        If rightClickedFile = "" Then
            FilePickerMenu.Enabled = False
            FilenametxtToolStripMenuItem.Text = "Invalid selection"
        Else
            FilePickerMenu.Enabled = True
            FilenametxtToolStripMenuItem.Text = rightClickedFile
        End If
    End Sub

    Private Sub PageSetup_Click(sender As Object, e As EventArgs) Handles PageSetup.Click
        PageSetupDialog1.ShowDialog()
    End Sub

    Public Sub ThrobberToggler() Handles Me.EnabledChanged
        ' Shown while the window is disabled, which covers saving, loading and deleting.
        Throbber.Visible = Not Me.Enabled
    End Sub

    ''' <summary>
    ''' Loads what the list selects. Unsaved edits are offered for saving first, with the watcher
    ''' off during the prompt. An empty selection puts back the open file, " ..\" goes up one
    ''' folder, a folder entry moves into it, and anything else is loaded as a file. The handler is
    ''' Async so the read can be awaited while the window stays disabled.
    ''' </summary>
    Private Async Sub FilePicker_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FilePicker.SelectedIndexChanged
        If unsaved = True Then
            ' Yes goes through Save, which brings the watcher back by its timer. No starts that
            ' timer here.
            BaseDirWatch.EnableRaisingEvents = False
            If MsgBox("Save changes made to """ & currentFile & """?", vbYesNo) = vbYes Then
                SaveToolStripMenuItem_Click(sender, EventArgs.Empty)
            Else
                BaseDirWatchReenabler.Start()
            End If
        End If
        ' The selection is empty after updateFilePicker clears the list, so the open file's entry
        ' is selected again.
        If IsNothing(FilePicker.SelectedItem) Or FilePicker.SelectedItem = "" Or FilePicker.SelectedItem Is Nothing Then
            Notify("Please select a file or directory.", 2)
            reselectCurrentFile()
        Else
            Me.Cursor = Cursors.WaitCursor
            Me.Enabled = False
            StatStatus.Text = "Loading..."
            If FilePicker.SelectedItem.ToString = " ..\" Then
                ' Re-enabled first because the go-up handler reports through the window and lists
                ' the parent folder.
                Me.Enabled = True
                Me.Cursor = Cursors.Default
                StatStatus.Text = "No file loaded"
                GoUpToolStripMenuItem.PerformClick()
            ElseIf My.Computer.FileSystem.DirectoryExists(basedir + FilePicker.SelectedItem.ToString.Substring(1)) Then
                basedir = basedir + FilePicker.SelectedItem.ToString.Substring(1)
                BaseDirWatch.Path = IO.Path.GetFullPath(basedir)
                cleanOutTextFileHolder()
                Notify("Directory changed", 3)
                Me.Enabled = True
                Me.Cursor = Cursors.Default
            Else
                ' The tool's encoding name picks encType. Cases are tried from top to bottom, so
                ' "us-ascii" ends at ASCII and "iso-8859-1" at Latin-1. Output such as "binary"
                ' matches no case: it is shown as a critical message, Encoding.Default is used,
                ' and the file is marked for saving as UTF-8.
                currentFile = FilePicker.SelectedItem
                Dim filePath = basedir + currentFile
                Dim encodingProcess As New Process
                encodingProcess.StartInfo.UseShellExecute = False
                encodingProcess.StartInfo.RedirectStandardOutput = True
                encodingProcess.StartInfo.FileName = "dependencies/file/bin/file.exe"
                encodingProcess.StartInfo.CreateNoWindow = True
                encodingProcess.StartInfo.Arguments = "-b --mime-encoding """ + basedir + currentFile + """"
                encodingProcess.Start()
                Dim encodingOutput As String = encodingProcess.StandardOutput.ReadToEnd()
                encodingProcess.WaitForExit()
                unableToDetermineEncType = False
                encodingOutput = encodingOutput.ToLower
                Select Case True
                    Case encodingOutput.Contains("utf-8")
                        encType = Encoding.UTF8
                    Case encodingOutput.Contains("utf-32")
                        encType = Encoding.UTF32
                    Case encodingOutput.Contains("utf-7")
                        encType = Encoding.UTF7
                    Case encodingOutput.Contains("unicode") Or encodingOutput.Contains("utf-16")
                        encType = Encoding.Unicode
                    Case encodingOutput.Contains("ansi") Or encodingOutput.Contains("iso-8859")
                        encType = Encoding.GetEncoding("iso-8859-1")
                    Case encodingOutput.Contains("ascii")
                        encType = Encoding.ASCII
                    ' When the tool can't read the file, UTF-8 is chosen. The StreamReader below
                    ' then fails, and the Catch reports the failure.
                    Case encodingOutput.Contains("no read permission") Or encodingOutput.Contains("no such file")
                        encType = Encoding.UTF8
                    Case Else
                        Notify(encodingOutput, 1)
                        encType = Encoding.Default
                        unableToDetermineEncType = True
                End Select
                If unableToDetermineEncType = True Then
                    Notify("Couldn't determine file encoding! Saving will convert to UTF-8.", 2)
                End If
                ' Starts as Nothing so the Catch closes the reader only if it was opened.
                Dim reader As StreamReader = Nothing
                Try
                    ' This constructor also checks for a byte order mark, and a mark found there
                    ' decides the encoding used for reading.
                    reader = New StreamReader(filePath, encType)
                    LoadTimeWarningTimer.Start()
                    ' The UI thread is free during the read. The window is disabled, so only
                    ' message pumping such as the DoEvents loop in reselectCurrentFile runs in the
                    ' meantime.
                    TextFileHolder.Text = Await reader.ReadToEndAsync()
                    LoadTimeWarningTimer.Stop()
                    Text = "Notepad Ultra: " + currentFile
                    ' This re-enables File Info, Delete and Duplicate through the NewFile setter.
                    NewFile = False
                    reader.Close()
                    TextFileHolder.Font = New Font("FUCK", 10)
                    TextFileHolder.Font = My.Settings.Font
                    updateStatusBar()
                    StatStatus.Text = "Loaded"
                    Me.Cursor = Cursors.Default
                    Me.Enabled = True
                Catch ex As Exception
                    ' The window and cursor come back even when the file can't be read.
                    reader?.Close()
                    Notify("Failed to load file!", 1)
                    Me.Cursor = Cursors.Default
                    Me.Enabled = True
                End Try
                ' Cleared after either outcome. reselectCurrentFile marks restored edits unsaved
                ' again once it sees the window enabled.
                unsaved = False
            End If
        End If
    End Sub
End Class
