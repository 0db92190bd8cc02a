Public Class StartTests
    <TearDown>
    Public Sub CloseForms()
        CloseAll()
    End Sub

    <Test>
    Public Sub SplashOpensTheMainWindowAndClosesWhileTheProgramGoesOn()
        NewDocs("a.txt")
        Dim splash = MyProject.Forms.Splash_Screen
        splash.Show()
        Assert.That(WaitFor(Function() splash.IsDisposed), "the splash did not close")
        Pump(500)
        Assert.That(Application.OpenForms.Cast(Of Form).Contains(Window))
        Assert.That(Window.Visible)
    End Sub

    <Test>
    Public Sub TheSplashsCloseButtonEndsTheProgram()
        ' The program itself, with a settings folder of its own and a passed file: the splash hides while
        ' the file waits for its action, but under Mono (which ignores its Opacity of 0) the pointer where
        ' it stands makes its window again, lost as it was in its own Load.
        XDoTool("mousemove 640 512")
        Using program = StartProgram(NewHome(), """elsewhere\\note.txt""")
            Dim splash = WaitForWindow("Notepad Ultra is now loading!")
            Assert.That(splash, [Is].Not.Empty, "no splash")
            Dim width = CInt(XDoTool("getwindowgeometry --shell " & splash).Split({vbLf}, StringSplitOptions.None).First(Function(l) l.StartsWith("WIDTH=")).Substring(6))
            XDoTool("mousemove --window " & splash & " " & (width - 20) & " 8 click 1")
            Assert.That(program.WaitForExit(10000), "the program did not end")
        End Using
    End Sub

    <Test>
    Public Sub MenusWorkAfterTheSplashHasClosed()
        Dim home = NewHome()
        ' The first start asks for the working directory (a message, then the folder picker) and saves it.
        Using first = StartProgram(home)
            For Each dialog In {"OK", "Make New Folder"}
                Assert.That(WaitForWindow("^" & dialog & "$"), [Is].Not.Empty, "no " & dialog)
                XDoTool("search --onlyvisible --name ""^OK$"" mousemove --window %1 5 5 click 1")
            Next
            Assert.That(WaitForWindow("^Notepad Ultra$"), [Is].Not.Empty)
            first.Kill()
        End Using
        ' The second start, as on a desktop: another window on the screen, the pointer away from the splash.
        Using other As New Form With {.StartPosition = FormStartPosition.Manual, .Bounds = New Rectangle(1235, 855, 40, 40)}, program = StartProgram(home)
            other.Show()
            XDoTool("mousemove 1200 800")
            Dim main = WaitForWindow("^Notepad Ultra$")
            Assert.That(main, [Is].Not.Empty, "no main window")
            Pump(1500)
            XDoTool("mousemove --window " & main & " 29 15 click 1")
            Pump(1000)
            ' File > Refresh File List: the drop-down is owned by the program's main form.
            XDoTool("mousemove --window " & main & " 108 225 click 1 mousemove 1200 800")
            Pump(2000)
            Assert.That(XDoTool("search --onlyvisible --name ""^Notepad Ultra$""").Trim(), [Is].EqualTo(main), "the main window went")
            program.Kill()
        End Using
    End Sub

    ''' <summary>
    ''' Starts the program itself with a home, and so a settings file, of its own.
    ''' </summary>
    Private Function StartProgram(home As String, Optional arguments As String = "") As Process
        Dim start As New ProcessStartInfo("mono", "NotepadUltra.exe " & arguments) With {.UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        start.EnvironmentVariables("HOME") = home
        Return Process.Start(start)
    End Function

    Private Function NewHome() As String
        Dim home = Path.Combine(Path.GetTempPath(), "npu-home-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(home)
        Return home
    End Function

    ''' <summary>
    ''' Waits up to 30 s for a visible window whose name matches the pattern; returns its id, or "" if none came.
    ''' </summary>
    Private Function WaitForWindow(name As String) As String
        Dim id = ""
        WaitFor(Function()
                    id = XDoTool("search --onlyvisible --name """ & name & """").Trim()
                    Return id <> ""
                End Function, 30)
        Return id
    End Function

    Private Function XDoTool(arguments As String) As String
        Dim run = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output = run.StandardOutput.ReadToEnd()
        run.WaitForExit()
        Return output
    End Function

    <Test>
    Public Sub SidebarListsSupportedFilesThenUpThenSubfolders()
        NewDocs("b.ini", "a.txt", "c.md", "d.bat", "e.cfg")
        Directory.CreateDirectory(Path.Combine(Docs, "sub"))
        ShowWindow()
        Assert.That(Entries(), [Is].EqualTo({" ..\", " sub\", "a.txt", "b.ini", "d.bat", "e.cfg"}))
    End Sub

    <Test>
    Public Sub EmptyFolderSaysItHasNoCompatibleFiles()
        OpenWindow("notes.md")
        Assert.That(Entries(), [Is].EqualTo({" ..\"}))
        Assert.That(WaitFor(Function() Window.Notification.Text = "Directory contains no compatible files"))
    End Sub
End Class
