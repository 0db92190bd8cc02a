''' <summary>
''' Drives the Find and FindReplace windows, and the Time/Date item of the main window, by clicking
''' their buttons, then checks the text box's text and selection and the status messages. All tests
''' but the Time/Date one load the fixed Sample text through OpenFind or OpenReplace, which open the
''' main window and then the dialog through its menu item. The tests share no state of their own:
''' TearDown closes the forms after each test, so the next one starts from a fresh window.
''' </summary>
Public Class EditingTests
    ''' <summary>
    ''' Ignoring case, "cat" starts at 0, 9, 17, 21 and 25 (the line feed is at 20), and "sat" only
    ''' at 4; every count below comes from these positions.
    ''' </summary>
    Const Sample = "Cat sat, cat! bobcat" & vbLf & "cat cats"

    <TearDown>
    Public Sub CloseForms()
        CloseAll()
    End Sub

    Private Function OpenFind() As Find
        OpenWindow()
        Window.TextFileHolder.Text = Sample
        Window.FindToolStripMenuItem.PerformClick()
        Return MyProject.Forms.Find
    End Function

    Private Function OpenReplace(replaceWith As String) As FindReplace
        OpenWindow()
        Window.TextFileHolder.Text = Sample
        Window.ReplaceToolStripMenuItem.PerformClick()
        Dim replace = MyProject.Forms.FindReplace
        replace.FindMe.Text = "cat"
        replace.ReplaceWithMe.Text = replaceWith
        Return replace
    End Function

    <Test>
    Public Sub FindCountsFollowMatchCaseAndWholeWord()
        ' Worked counts: all five match with no options; Match Case drops "Cat" at 0 (four); Whole
        ' Word drops "bobcat" at 17 and "cats" at 25 (three); both together leave 9 and 21 (two).
        Dim find = OpenFind()
        find.FindMe.Text = "cat"
        ' Whole Word needs a delimiter or the text's edge on both sides: "bobcat" and "cats" do not count.
        For Each setting In {(False, False, 5), (True, False, 4), (False, True, 3), (True, True, 2)}
            find.MatchCaseCheckbox.Checked = setting.Item1
            find.WholeWordCheckbox.Checked = setting.Item2
            find.NextButton.PerformClick()
            Assert.That(find.CountFindMeAppearances(), [Is].EqualTo(setting.Item3), setting.ToString)
        Next
        ' Closing and reopening through the menu gives a new default Find form, which must report
        ' the singular "result" for the one "sat".
        find.Close()
        Window.FindToolStripMenuItem.PerformClick()
        find = MyProject.Forms.Find
        find.FindMe.Text = "sat"
        find.NextButton.PerformClick()
        Assert.That(find.FindStatus.Text, [Is].EqualTo("Found 1 result"))
    End Sub

    <Test>
    Public Sub WholeWordNeedsAWordEndAfterTheTerm()
        Dim find = OpenFind()
        find.WholeWordCheckbox.Checked = True
        ' Every "ca" in Sample is followed by "t", a letter, so no match has a word end after it.
        find.FindMe.Text = "ca"
        find.NextButton.PerformClick()
        Assert.That(find.FindStatus.Text, [Is].EqualTo("Found 0 results"))
        ' A line end is a word end.
        find.FindMe.Text = "bobcat"
        find.NextButton.PerformClick()
        Assert.That(find.FindStatus.Text, [Is].EqualTo("Found 1 result"))
        ' A Windows line end too: the text box keeps its carriage return.
        Window.TextFileHolder.Text = Sample.Replace(vbLf, vbCrLf)
        ' FindMe still holds "bobcat", so the count is taken again over the CRLF text without
        ' clicking Next.
        Assert.That(find.CountFindMeAppearances(), [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub FindNextSelectsTheNextMatchAndLoopsAfterTheLast()
        Dim find = OpenFind()
        find.FindMe.Text = "sat"
        find.NextButton.PerformClick()
        Assert.That(Window.TextFileHolder.SelectionStart, [Is].EqualTo(4))
        find.NextButton.PerformClick()
        ' With one "sat" only, the second Next wraps around and selects the same match at 4.
        Assert.That(find.FindStatus.Text, [Is].EqualTo("Reached last instance, looping"))
        Assert.That(Window.TextFileHolder.SelectionStart, [Is].EqualTo(4))
    End Sub

    <Test>
    Public Sub ShowAllCountsEveryMatch()
        Dim find = OpenFind()
        find.FindMe.Text = "cat"
        find.HighlightAllButton.PerformClick()
        Assert.That(find.FindStatus.Text, [Is].EqualTo("Found 5 results"))
    End Sub

    <Test>
    Public Sub ReplaceOnceReplacesTheNextMatch()
        ' Match Case is off, so the first match replaced is "Cat" at 0.
        Dim replace = OpenReplace("bobcat")
        replace.ReplaceOnceButton.PerformClick()
        Assert.That(Window.TextFileHolder.Text, [Is].EqualTo("bobcat sat, cat! bobcat" & vbLf & "cat cats"))
        ' The next match is found after the replacement, not inside it.
        replace.ReplaceOnceButton.PerformClick()
        Assert.That(Window.TextFileHolder.Text, [Is].EqualTo("bobcat sat, bobcat! bobcat" & vbLf & "cat cats"))
    End Sub

    <Test>
    Public Sub ReplaceAllReplacesEveryMatch()
        ' The replacement holds the search text, and each match is still replaced once.
        Dim replace = OpenReplace("wildcat")
        replace.MatchCaseCheckBox.Checked = True
        replace.ReplaceAllButton.PerformClick()
        ' With Match Case on, "Cat" at 0 stays, and Whole Word is off, so the "cat" inside
        ' "bobcat" and "cats" is replaced as well.
        Assert.That(Window.TextFileHolder.Text, [Is].EqualTo("Cat sat, wildcat! bobwildcat" & vbLf & "wildcat wildcats"))
    End Sub

    <Test>
    Public Sub ViewNextBackwardsFindsTheEarlierMatch()
        Dim replace = OpenReplace("")
        ' Two forward views select the matches at 0 and then 9; a backward view from 9 goes back
        ' to 0.
        replace.ViewNextButton.PerformClick()
        replace.ViewNextButton.PerformClick()
        replace.BackwardsRadio.Checked = True
        replace.ViewNextButton.PerformClick()
        Assert.That(Window.TextFileHolder.SelectionStart, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub HighlightAllReportsTheCount()
        Dim replace = OpenReplace("")
        replace.HighlightAllButton.PerformClick()
        Assert.That(replace.FindStatus.Text, [Is].EqualTo("Found 5 results"))
    End Sub

    <Test>
    Public Sub InsertTimeDateTypesTheClock()
        OpenWindow()
        Window.TextFileHolder.Text = ""
        Window.TimeDateToolStripMenuItem1.PerformClick()
        ' Only the end of the text is checked, so whatever the item writes before the short date
        ' does not matter.
        Assert.That(Window.TextFileHolder.Text, Does.EndWith(Date.Now.ToShortDateString))
    End Sub
End Class
