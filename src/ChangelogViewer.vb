''' <summary>
''' Shows the changelog file from the program's startup folder in a text box pinned to the top-left
''' corner, which Redraw keeps sized to the form on load and on each resize.
''' </summary>
Public Class ChangelogViewer

    Private Sub ChangelogViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = ProgramIcon()
        RichTextBox1.Top = 0
        RichTextBox1.Left = 0
        Redraw()
        Me.Refresh()
        ' The changelog sits beside the program, wherever it was started from.
        RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(Application.StartupPath, "Changelog.txt"))
    End Sub
    ''' <summary>
    ''' The box's size is the form's outer size less fixed margins, recomputed on every resize event
    ''' so the box grows and shrinks with the window.
    ''' </summary>
    Sub Redraw() Handles Me.ResizeBegin, Me.ResizeEnd, Me.Resize
        RichTextBox1.Width = Me.Width - 20
        RichTextBox1.Height = Me.Height - 47
    End Sub
End Class
