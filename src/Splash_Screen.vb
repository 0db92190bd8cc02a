''' <summary>
''' Runs at startup and decides which window the program opens. Load scans the command-line
''' arguments for a path. If it finds one, it opens Open_Passed_File and hides the splash. Otherwise
''' it checks that the working directory exists and shows NPUWindow, or asks the user for a new
''' directory, saves it and runs Load again. The Loaded flag is shared with the timer, so the splash
''' is made fully opaque only if loading has not finished by the first tick.
''' </summary>
Public Class Splash_Screen

    ''' <summary>
    ''' Set once NPUWindow is shown; the timer tick reads it.
    ''' </summary>
    Dim Loaded As Boolean = False

    Private Sub Reddify(sender As Object, e As EventArgs) Handles CloseButton.MouseEnter
        CloseButton.BackColor = Color.Red
        CloseButton.ForeColor = Color.White
    End Sub

    Private Sub Dereddify(sender As Object, e As EventArgs) Handles CloseButton.MouseLeave
        CloseButton.BackColor = ControlColour
        CloseButton.ForeColor = Color.Black
    End Sub

    Public Sub Splash_Screen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = ProgramIcon()
        ShowSplashTimer.Start()

        'Handle passed arguments (assuming only one argument is given...)

        If System.Environment.GetCommandLineArgs.Length <> 1 Then
            Dim Argument As Integer
            ' Starts at index 1 because index 0 is the program's own path. If several arguments
            ' contain a backslash, the last one wins: with arguments {exe, "-x", "C:\a.txt"},
            ' FileToOpen becomes "C:\a.txt".
            For Argument = 1 To System.Environment.GetCommandLineArgs.Count - 1
                If System.Environment.GetCommandLineArgs(Argument).Contains("\") Then
                    FileToOpen = System.Environment.GetCommandLineArgs(Argument)
                End If
            Next
        End If

        'Bypass normal loading behaviour
        If FileToOpen IsNot Nothing And FileToOpen <> "" Then
            Open_Passed_File.Show()
            ShowSplashTimer.Stop()
            ' As in NPUWindow's Load: ShowInTaskbar recreates the window under Mono, so it goes first.
            ShowInTaskbar = False
            Me.Hide()
            Exit Sub
        End If

        If My.Computer.FileSystem.DirectoryExists(My.Settings.WorkingDirectory) Then
            LoadStatus.Text = "Reading file list..."
            Loaded = True
            NPUWindow.Show()
        Else
            MsgBox("Your working directory is unavailable! Press OK to select a new working directory. For reference, your working directory is currently set as" & vbCrLf & My.Settings.WorkingDirectory & ".")
            FolderPicker.SelectedPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            FolderPicker.ShowDialog()
            My.Settings.WorkingDirectory = FolderPicker.SelectedPath
            If My.Settings.WorkingDirectory = "" Then
                MsgBox("Don't play me like this")
            End If
            My.Settings.Save()
            LoadStatus.Text = "Loading..."
            ' Running Load again checks the newly chosen directory and restarts the timer.
            Splash_Screen_Load(sender, e)
        End If
    End Sub

    Private Sub ShowSplashTimer_Tick(sender As Object, e As EventArgs) Handles ShowSplashTimer.Tick
        If Loaded = False Then
            Me.Opacity = 1
        End If
        ' The timer stops after one tick.
        ShowSplashTimer.Stop()
    End Sub

    ''' <summary>
    ''' End stops the whole process, not just this form.
    ''' </summary>
    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        End
    End Sub
End Class
