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
        ' The program itself, with a settings folder of its own and a passed file: the splash stays up
        ' while the file waits for its action (Mono's X11 windows ignore its Opacity of 0).
        Dim home = Path.Combine(Path.GetTempPath(), "npu-home-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(home)
        Dim start As New ProcessStartInfo("mono", "NotepadUltra.exe ""elsewhere\\note.txt""") With {.UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        start.EnvironmentVariables("HOME") = home
        Using program = Process.Start(start)
            Dim splash = ""
            Assert.That(WaitFor(Function()
                                    splash = XDoTool("search --onlyvisible --name ""Notepad Ultra is now loading!""").Trim()
                                    Return splash <> ""
                                End Function, 30), "no splash")
            Dim width = CInt(XDoTool("getwindowgeometry --shell " & splash).Split({vbLf}, StringSplitOptions.None).First(Function(l) l.StartsWith("WIDTH=")).Substring(6))
            XDoTool("mousemove --window " & splash & " " & (width - 20) & " 8 click 1")
            Assert.That(program.WaitForExit(10000), "the program did not end")
        End Using
    End Sub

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
