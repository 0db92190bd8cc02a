''' <summary>
''' Tests what the main window does with a file passed to the program from a folder other than the
''' working directory, as chosen by DefaultFileAction: in these tests 0 shows the ask form, 1 keeps
''' the file's own folder, 2 copies it and 3 moves it into the working directory. Before each test,
''' SetUp makes a fresh working folder with an "elsewhere" subfolder holding note.txt and puts its
''' path in FileToOpen. OpenPassedFile sets the action, shows the Open_Passed_File form and waits
''' until the main window holds the text and the form is gone. TearDown disposes every form, so each
''' test gets new default instances.
''' </summary>
Public Class PassedFileTests
    Dim other As String
    Dim passed As String

    <SetUp>
    Public Sub PassAFileFromAnotherFolder()
        NewDocs("a.txt")
        other = Path.Combine(Docs, "elsewhere")
        Directory.CreateDirectory(other)
        File.WriteAllText(Path.Combine(other, "note.txt"), "passed text")
        ' The program takes an argument holding "\" as the file to open.
        passed = other & "\note.txt"
        FileToOpen = passed
    End Sub

    <TearDown>
    Public Sub CloseForms()
        CloseAll()
    End Sub

    Private Sub OpenPassedFile(action As Integer)
        MySettings.Default.DefaultFileAction = action
        MyProject.Forms.Open_Passed_File.Show()
        ' Enabled is awaited as well as the text, as SelectEntry does, because the window counts
        ' as loaded only once it is enabled again.
        Assert.That(WaitFor(Function() Window.Visible AndAlso Window.Enabled AndAlso Window.TextFileHolder.Text = "passed text"), "the passed file was not loaded")
        ' The form passes whether it was disposed or only hidden.
        Assert.That(WaitFor(Function() MyProject.Forms.Open_Passed_File.IsDisposed Or Not MyProject.Forms.Open_Passed_File.Visible))
    End Sub

    <Test>
    Public Sub SetDirectoryOpensTheFileInItsOwnFolder()
        OpenPassedFile(1)
        ' other comes from Path.Combine, so with a "/" separator, /tmp/npu-1/elsewhere is expected
        ' as \tmp\npu-1\elsewhere\, with the trailing backslash basedir carries.
        Assert.That(Window.basedir, [Is].EqualTo(other.Replace("/", "\") & "\"))
        Assert.That(Window.Text, [Is].EqualTo("Notepad Ultra: note.txt"))
    End Sub

    <Test>
    Public Sub CopyPutsACopyInTheWorkingDirectory()
        OpenPassedFile(2)
        Assert.That(File.ReadAllText(Path.Combine(Docs, "note.txt")), [Is].EqualTo("passed text"))
        Assert.That(File.Exists(Path.Combine(other, "note.txt")))
    End Sub

    <Test>
    Public Sub MoveTakesTheFileIntoTheWorkingDirectory()
        OpenPassedFile(3)
        Assert.That(File.Exists(Path.Combine(Docs, "note.txt")))
        Assert.That(File.Exists(Path.Combine(other, "note.txt")), [Is].False)
    End Sub

    <Test>
    Public Sub CopyOrMoveOntoAFileOfThatNameOpensTheOneThere()
        File.WriteAllText(Path.Combine(Docs, "note.txt"), "already here")
        ' Move is chosen so that finding the source still in place shows the refused move left it
        ' alone; the "OK" answers the already-exists message.
        MySettings.Default.DefaultFileAction = 3
        Dim shown = Answer("OK")
        MyProject.Forms.Open_Passed_File.Show()
        Assert.That(WaitFor(Function() Window.Visible AndAlso Window.TextFileHolder.Text = "already here"))
        Assert.That(shown.Single, Does.Contain("""note.txt"" already exists"))
        Assert.That(File.ReadAllText(Path.Combine(other, "note.txt")), [Is].EqualTo("passed text"))
    End Sub

    <Test>
    Public Sub ClosingTheMainWindowFirstClosesTheHiddenStartupForms()
        MySettings.Default.DefaultFileAction = 2
        Dim splash = MyProject.Forms.Splash_Screen
        Dim ask = MyProject.Forms.Open_Passed_File
        ' The main window is closed before its timers would close the splash and the ask window.
        Window.SplashKillTimer.Interval = 60000
        Window.OPFKillTimer.Interval = 60000
        ' Only the splash is shown; the ask form comes up by way of it, since the action is copy.
        splash.Show()
        Assert.That(WaitFor(Function() Window.Visible AndAlso Window.Enabled))
        Window.Close()
        Assert.That(splash.IsDisposed And ask.IsDisposed)
    End Sub

    <Test>
    Public Sub AskingShowsTheNameAndActsOnTheChosenButton()
        MySettings.Default.DefaultFileAction = 0
        Dim ask = MyProject.Forms.Open_Passed_File
        ask.Show()
        Assert.That(ask.FileNameLabel.Text, Does.Contain("note.txt"))
        ' While the ask form waits for a choice, the main window stays hidden.
        Assert.That(Window.Visible, [Is].False)
        ask.CopyButton.PerformClick()
        Assert.That(WaitFor(Function() Window.TextFileHolder.Text = "passed text"))
        Assert.That(File.Exists(Path.Combine(Docs, "note.txt")))
    End Sub
End Class
