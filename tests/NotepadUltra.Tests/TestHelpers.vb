Imports System.Threading

<Assembly: Apartment(ApartmentState.STA)>

''' <summary>
''' Runs the program's forms in the test process: a working folder of its own, the main window as
''' the program's default instance, and the message boxes answered as a user would.
''' </summary>
Public Module TestHelpers
    Public Docs As String

    Public ReadOnly Property Window As NPUWindow
        Get
            Return MyProject.Forms.NPUWindow
        End Get
    End Property

    ''' <summary>
    ''' A fresh working folder holding the given files, and settings at their defaults.
    ''' </summary>
    Public Sub NewDocs(ParamArray files As String())
        Docs = Path.Combine(Path.GetTempPath(), "npu-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Docs)
        For Each name In files
            File.WriteAllText(Path.Combine(Docs, name), "text of " & name & vbLf)
        Next
        MySettings.Default.Reset()
        MySettings.Default.WorkingDirectory = Docs
    End Sub

    Public Function OpenWindow(ParamArray files As String()) As NPUWindow
        NewDocs(files)
        Window.Show()
        Pump(100)
        Return Window
    End Function

    ''' <summary>
    ''' Closes every form of the program without the save prompt, so the next test starts anew.
    ''' </summary>
    Public Sub CloseAll()
        For Each form In Application.OpenForms.Cast(Of Form).ToList()
            form.Dispose()
        Next
        Pump(50)
    End Sub

    Public Sub Pump(milliseconds As Integer)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While DateTime.Now < until
    End Sub

    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim until = DateTime.Now.AddSeconds(seconds)
        While Not condition()
            If DateTime.Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Return True
    End Function

    ''' <summary>
    ''' Answers the next dialog (a message box or an input box) that opens: types the text, if any,
    ''' into its text box and clicks the button with the given caption. Returns the dialog's text.
    ''' </summary>
    Public Function Answer(button As String, Optional typed As String = Nothing) As Func(Of String)
        Dim seen As String = Nothing
        Dim known = Application.OpenForms.Cast(Of Form).ToList()
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) Not known.Contains(f) AndAlso f.Visible AndAlso AllControls(f).OfType(Of Button).Any(Function(b) b.Text.Replace("&", "") = button))
                If dialog Is Nothing Then Exit Sub
                timer.Stop()
                seen = String.Join(" ", AllControls(dialog).Select(Function(c) c.Text)) & " " & dialog.Text
                If typed IsNot Nothing Then AllControls(dialog).OfType(Of TextBox).First().Text = typed
                AllControls(dialog).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
            End Sub
        timer.Start()
        Return Function() seen
    End Function

    Private Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>
    ''' Selects a sidebar entry as a click would and waits for the load to finish.
    ''' </summary>
    Public Sub SelectEntry(entry As String)
        Window.FilePicker.SelectedIndex = Window.FilePicker.Items.IndexOf(entry)
        Assert.That(WaitFor(Function() Window.Enabled), "the load did not finish")
    End Sub

    Public Function Entries() As String()
        Return Window.FilePicker.Items.Cast(Of Object).Select(Function(i) i.ToString).ToArray
    End Function
End Module
