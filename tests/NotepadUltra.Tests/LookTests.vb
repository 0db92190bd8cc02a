''' <summary>
''' Checks how themes, fonts, the sidebar, word wrap, window opacity, the status bar and some View
''' menu items look and behave. Tests that need settings in place before the window loads set
''' MySettings.Default between NewDocs and ShowWindow; the rest open the window, click menu items,
''' and then read both the controls and the saved settings. Colours are compared by ToArgb where a
''' named colour meets one read back from a control, since Color equality also compares names.
''' </summary>
Public Class LookTests
    <TearDown>
    Public Sub CloseForms()
        CloseAll()
    End Sub

    <Test>
    Public Sub NotificationsQueueInTheirThemesColoursAndAClickHidesOne()
        NewDocs()
        ' Theme 1 uses the "Nite" settings; distinct warning and info colours let each
        ' notification be told apart by its look.
        MySettings.Default.CurrentTheme = 1
        MySettings.Default.NiteNotifyColourWarning = Color.Purple
        MySettings.Default.NiteNotifyTextColourWarning = Color.Yellow
        MySettings.Default.NiteNotifyColourInfo = Color.Teal
        ShowWindow()
        ' The empty folder's warning is shown first in the warning colours, then "Welcome!"
        ' follows in the info colours.
        Assert.That(WaitFor(Function() Window.Notification.Visible And Window.Notification.Text = "Directory contains no compatible files"))
        Assert.That(Window.Notification.BackColor, [Is].EqualTo(Color.Purple))
        Assert.That(Window.Notification.ForeColor, [Is].EqualTo(Color.Yellow))
        Assert.That(WaitFor(Function() Window.Notification.Text = "Welcome!"))
        Assert.That(Window.Notification.BackColor, [Is].EqualTo(Color.Teal))
        ' OnMouseDown is protected on ToolStripItem, so a left click is sent through reflection;
        ' one click hides the shown notification.
        GetType(ToolStripItem).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Window.Notification, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Assert.That(Window.Notification.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub ABlankThemeColourGetsItsDefaultBack()
        NewDocs()
        ' A Color.Empty setting is the blank case SetDefaultThemes turns back into its default,
        ' which for StandardTextBG is white.
        MySettings.Default.StandardTextBG = Color.Empty
        ShowWindow()
        Assert.That(MySettings.Default.StandardTextBG, [Is].EqualTo(Color.White))
        Assert.That(Window.TextFileHolder.BackColor.ToArgb, [Is].EqualTo(Color.White.ToArgb))
    End Sub

    <Test>
    Public Sub ThemesApplyTheirColoursAndBecomeCurrent()
        OpenWindow()
        Window.NightTheme.PerformClick()
        ' Night gives a black text box, Tertiary royal blue, and the last theme picked, index 2,
        ' is stored as CurrentTheme.
        Assert.That(Window.TextFileHolder.BackColor.ToArgb, [Is].EqualTo(Color.Black.ToArgb))
        Window.TertiaryTheme.PerformClick()
        Assert.That(Window.TextFileHolder.BackColor.ToArgb, [Is].EqualTo(Color.RoyalBlue.ToArgb))
        Assert.That(MySettings.Default.CurrentTheme, [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub SidebarAndWordWrapToggle()
        NewDocs()
        MySettings.Default.ShowSidebar = False
        ShowWindow()
        Assert.That(Window.FilePicker.Visible, [Is].False)
        Window.SidebarToolStripMenuItem.PerformClick()
        Assert.That(Window.FilePicker.Visible)
        Window.WordWrapToolStripMenuItem.PerformClick()
        Assert.That(Window.TextFileHolder.WordWrap, [Is].False)
    End Sub

    <Test>
    Public Sub FontSizeStaysWithinFourAndFiveHundredPoints()
        NewDocs()
        MySettings.Default.Font = New Font(MySettings.Default.Font.FontFamily, 500)
        ShowWindow()
        ' Sizes change one point a click: at 500 Larger does nothing, Smaller gives 499, and at 4
        ' Smaller does nothing.
        Window.MakeFontLarger.PerformClick()
        Assert.That(MySettings.Default.Font.SizeInPoints, [Is].EqualTo(500))
        Window.MakeFontSmaller.PerformClick()
        Assert.That(Window.TextFileHolder.Font.SizeInPoints, [Is].EqualTo(499))
        MySettings.Default.Font = New Font(MySettings.Default.Font.FontFamily, 4)
        Window.MakeFontSmaller.PerformClick()
        Assert.That(MySettings.Default.Font.SizeInPoints, [Is].EqualTo(4))
    End Sub

    <Test>
    Public Sub FontMenuSetsTheFamilyAndKeepsTheSize()
        OpenWindow()
        Window.ArialToolStripMenuItem.PerformClick()
        Assert.That(MySettings.Default.Font.OriginalFontName, [Is].EqualTo("Arial"))
        ' Picking a family keeps the 12-point size the window starts with.
        Assert.That(Window.TextFileHolder.Font.SizeInPoints, [Is].EqualTo(12))
    End Sub

    <Test>
    Public Sub TheCustomFontIsAppliedAsACopyOfTheDialogsOwn()
        OpenWindow()
        Answer("OK")
        Window.CustomToolStripMenuItem.PerformClick()
        ' The applied font equals the dialog's font in value but is a different object.
        Assert.That(Window.TextFileHolder.Font, [Is].EqualTo(Window.FontPicker.Font))
        ' Mono's FontDialog disposes its own Font when it is next used.
        Assert.That(Window.TextFileHolder.Font, [Is].Not.SameAs(Window.FontPicker.Font))
    End Sub

    <Test>
    Public Sub MovingTheWindowMakesItTransparentUntilItStops()
        OpenWindow()
        Window.Left += 20
        ' Moving sets half opacity at once; WaitFor allows two seconds for it to return to 1 once
        ' moves stop.
        Assert.That(Window.Opacity, [Is].EqualTo(0.5))
        Assert.That(WaitFor(Function() Window.Opacity = 1, 2))
    End Sub

    <Test>
    Public Sub StatusBarObjectsFollowTheSettingsOrderAndStopAtSix()
        OpenWindow()
        ' Index 4 gives StatBytes and 6 StatMode; 7 is past the last object and throws with the
        ' message checked.
        Assert.That(Window.GetStatBarObject(4), [Is].SameAs(Window.StatBytes))
        Assert.That(Window.GetStatBarObject(6), [Is].SameAs(Window.StatMode))
        Assert.That(Sub() Window.GetStatBarObject(7), Throws.Exception.With.Message.EqualTo("GetStatBarObject: Invalid index!"))
    End Sub

    <Test>
    Public Sub ViewMenuShowsTheWatchedPathAndValidatesGoUpPaths()
        OpenWindow()
        Dim shown = Answer("OK")
        Window.BaseDirWatchPathToolStripMenuItem.PerformClick()
        ' The watched path is Docs' full path ending in "/".
        Assert.That(shown.Single, [Is].EqualTo(Path.GetFullPath(Docs) & "/"))
        ' Each validator run shows an input box and then its verdict, so shown(1) answers "C:\"
        ' and shown(3) answers "C:\Docs\".
        shown = Answer("OK|C:\", "OK", "OK|C:\Docs\", "OK")
        Window.GoUpValidatorToolStripMenuItem.PerformClick()
        Window.GoUpValidatorToolStripMenuItem.PerformClick()
        Assert.That(shown(1), [Is].EqualTo("Invalid!"))
        Assert.That(shown(3), [Is].EqualTo("Valid!"))
    End Sub

    <Test>
    Public Sub AboutOpens()
        OpenWindow()
        Window.AboutToolStripMenuItem.PerformClick()
        ' The menu item must show the default About form.
        Assert.That(MyProject.Forms.About.Visible)
    End Sub
End Class
