''' <summary>
''' Shown instead of the main window when a file is passed on the command line. It acts on
''' My.Settings.DefaultFileAction (0 ask every time, 1 set directory, 2 copy, 3 move), then opens the
''' main window, whose Load selects the file.
''' </summary>
Public Class Open_Passed_File

    Private Sub Open_Passed_File_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FileNameLabel.Text = "Open """ & GetFile(FileToOpen) & """ by:"
    End Sub

    ''' <summary>
    ''' The main window's Load recreates this window (ShowInTaskbar), which under Mono raises Load
    ''' again, so the stored action runs once the window is shown.
    ''' </summary>
    Private Sub Open_Passed_File_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If My.Settings.DefaultFileAction <> 0 Then
            OpenPassedFile(My.Settings.DefaultFileAction)
        End If
    End Sub

    Private Sub OpenPassedFile(action As Integer)
        Dim target = IO.Path.Combine(My.Settings.WorkingDirectory, GetFile(FileToOpen))
        ' On a clash nothing is copied or moved, and the main window selects the file already there.
        If action > 1 AndAlso My.Computer.FileSystem.FileExists(target) Then
            MsgBox("A file with the name """ + GetFile(FileToOpen) + """ already exists in the working directory.")
            action = 0
        End If
        Select Case action
            Case 1
                My.Settings.WorkingDirectory = FileToOpen.Remove(FileToOpen.Length - GetFile(FileToOpen).Length)
            Case 2
                My.Computer.FileSystem.CopyFile(FileToOpen, target)
            Case 3
                My.Computer.FileSystem.MoveFile(FileToOpen, target)
        End Select
        NPUWindow.Show()
    End Sub

    Private Sub SetDirectoryButton_Click(sender As Object, e As EventArgs) Handles SetDirectoryButton.Click
        OpenPassedFile(1)
    End Sub

    Private Sub CopyButton_Click(sender As Object, e As EventArgs) Handles CopyButton.Click
        OpenPassedFile(2)
    End Sub

    Private Sub MoveButton_Click(sender As Object, e As EventArgs) Handles MoveButton.Click
        OpenPassedFile(3)
    End Sub

    Private Sub CancelOpenButton_Click(sender As Object, e As EventArgs) Handles CancelOpenButton.Click
        End
    End Sub
End Class
