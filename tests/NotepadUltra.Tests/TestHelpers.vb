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
        ' The test run's own settings file goes, so every setting is back at its default.
        Dim appData = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        For Each folder In Directory.GetDirectories(appData).SelectMany(Function(d) Directory.GetDirectories(d, "*NotepadUltra.Tests*"))
            Directory.Delete(folder, True)
        Next
        MySettings.Default.Reload()
        MySettings.Default.WorkingDirectory = Docs
        FileToOpen = Nothing
    End Sub

    Public Function OpenWindow(ParamArray files As String()) As NPUWindow
        NewDocs(files)
        ShowWindow()
        Return Window
    End Function

    ''' <summary>
    ''' Shows the main window. The program looks for its helpers in its own folder, which in the
    ''' test run is the test output folder rather than the test host's.
    ''' </summary>
    Public Sub ShowWindow()
        GetType(NPUWindow).GetField("npuLocation", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Window, AppDomain.CurrentDomain.BaseDirectory)
        Window.Show()
        Pump(100)
    End Sub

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
    ''' Answers the next dialogs (message boxes, input boxes, file dialogs) as they open, one step
    ''' each: "Yes" clicks that button, "OK|name" first types name into the dialog's text box, "Close"
    ''' closes the dialog (a print preview has no buttons of its own).
    ''' Returns the texts the dialogs showed, in order.
    ''' </summary>
    Public Function Answer(ParamArray steps As String()) As List(Of String)
        Dim seen As New List(Of String)
        Dim answered = Application.OpenForms.Cast(Of Form).ToList()
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim parts = steps(seen.Count).Split("|"c)
                Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) Not answered.Contains(f) AndAlso f.Visible AndAlso (parts(0) = "Close" Or Buttons(f, parts(0)).Any()))
                If dialog Is Nothing Then Exit Sub
                answered.Add(dialog)
                ' A message box draws its text itself rather than in a control.
                Dim message = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                seen.Add(If(message?.GetValue(dialog), String.Join(" ", AllControls(dialog).Select(Function(c) c.Text))))
                If seen.Count = steps.Length Then timer.Stop()
                If parts.Length > 1 Then AllControls(dialog).First(Function(c) TypeOf c Is TextBox Or TypeOf c Is ComboBox).Text = parts(1)
                ' A preview draws its pages when it is painted, so it is painted before it closes.
                If parts(0) = "Close" Then AllControls(dialog).ToList().ForEach(Sub(c) c.Refresh())
                If parts(0) = "Close" Then dialog.Close() Else Buttons(dialog, parts(0)).First().PerformClick()
            End Sub
        timer.Start()
        Return seen
    End Function

    Private Function Buttons(dialog As Form, caption As String) As IEnumerable(Of Button)
        Return AllControls(dialog).OfType(Of Button).Where(Function(b) b.Visible And b.Text.Replace("&", "") = caption)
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

    ''' <summary>
    ''' Presses the right mouse button on a sidebar entry, which picks the file the menu is for.
    ''' </summary>
    Public Sub RightClick(entry As String)
        Dim item = Window.FilePicker.GetItemRectangle(Window.FilePicker.Items.IndexOf(entry))
        Window.GetFileToShowMenuFor(Window.FilePicker, New MouseEventArgs(MouseButtons.Right, 1, item.X + 2, item.Y + 2, 0))
    End Sub

    Public Function Entries() As String()
        Return Window.FilePicker.Items.Cast(Of Object).Select(Function(i) i.ToString).ToArray
    End Function
End Module
