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
