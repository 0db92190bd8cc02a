''' <summary>
''' Once loaded, the form polls the process's private memory on a timer, beeps and shows Gigalert
''' when usage passes a gigabyte, and offers to restart or end the application.
''' </summary>
Public Class LoadTimeWarning
    Private Sub LoadTimeWarning_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RamCheckTimer.Start()
    End Sub
    ''' <summary>
    ''' End stops the process at once, without raising form closing events.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        End
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Application.Restart()
    End Sub

    Private Sub RamCheckTimer_Tick(sender As Object, e As EventArgs) Handles RamCheckTimer.Tick
        Dim proc As Process = Process.GetCurrentProcess()
        ' 1073741824 bytes is 1024 * 1024 * 1024, one gigabyte of private memory.
        If proc.PrivateMemorySize64 > 1073741824 Then
            Beep()
            Gigalert.Visible = True
            ' Stopping here beeps once instead of every second.
            RamCheckTimer.Stop()
        End If
    End Sub
End Class
