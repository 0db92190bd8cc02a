''' <summary>
''' Runs a find dialog over the rich text box reached through npu. Next and Previous step through
''' matches one at a time, and Highlight All marks every match at once. Each step counts the matches
''' for the status text, clears all bold and yellow formatting, then searches between StartBounds
''' and EndBounds and highlights the hit. Those two fields carry the last match's position from one
''' click to the next. FindOptions, built from the two checkboxes, is shared with the count so both
''' use the same settings, and npu must be set before any handler runs.
''' </summary>
Public Class Find
    ' One before the text, so the first forward search starts at its first character.
    Dim StartBounds As Integer = -1
    ''' <summary>
    ''' After a hit this holds the match's end index; it is zero only before the first search.
    ''' </summary>
    Dim EndBounds As Integer
    ''' <summary>
    ''' Set in FindStuff before CountFindMeAppearances reads it, so the whole-word counts get the
    ''' current direction and settings.
    ''' </summary>
    Dim FindOptions As RichTextBoxFinds
    Public Property npu As NPUWindow
    Private Sub FindStuff(sender As Object, e As EventArgs) Handles NextButton.Click, PreviousButton.Click

        ' Zero here means no search has run yet. One past the end, so a reverse search, which takes one
        ' off, still reaches the last character.
        If EndBounds = 0 Then EndBounds = npu.TextFileHolder.TextLength + 1

        ' The direction is picked by the clicking button's name, read late-bound from sender.
        If sender.name = "PreviousButton" Then
            FindOptions = RichTextBoxFinds.Reverse Or GetFindSettings()
            StartBounds = 0
            ' Reverse example: in "abab" searching "ab", EndBounds goes from 5 to 4, so [0,4]
            ' finds index 2; the next click searches [0,3] and finds 0.
            EndBounds -= 1
        Else
            FindOptions = RichTextBoxFinds.None Or GetFindSettings()
            EndBounds = npu.TextFileHolder.TextLength
            ' Starting one past the last match's start moves on to the next match, and the initial
            ' -1 becomes 0.
            StartBounds += 1
        End If

        FindStatus.Text = ("Found " & CountFindMeAppearances() & " results").Replace("Found 1 results", "Found 1 result")

        ResetFormatting()

        ' The zero case is detected by matching this exact status string, so its wording must stay
        ' in step with the line above.
        If FindStatus.Text = "Found 0 results" Then
            Beep()
        Else

            ' A miss means the search ran off the end of its range, so the bounds widen to the
            ' whole text and the match is found again from the other end.
            If (npu.TextFileHolder.Find(FindMe.Text, StartBounds, EndBounds, FindOptions) = -1) Then
                FindStatus.Text = "Reached last instance, looping"
                StartBounds = 0
                EndBounds = npu.TextFileHolder.TextLength
            End If

            npu.TextFileHolder.Select(npu.TextFileHolder.Find(FindMe.Text, StartBounds, EndBounds, FindOptions), FindMe.Text.Length)
            npu.TextFileHolder.SelectionFont = New Font(npu.TextFileHolder.Font, FontStyle.Bold)
            npu.TextFileHolder.SelectionBackColor = Color.Yellow


            If (StartBounds < 0) Then
                StartBounds = 0
            End If

            If (EndBounds < 0) Then
                EndBounds = npu.TextFileHolder.TextLength
            End If

            ' These two lines store the match's start and end for the next click's range.
            StartBounds = npu.TextFileHolder.Find(FindMe.Text, StartBounds, EndBounds, FindOptions)
            EndBounds = npu.TextFileHolder.Find(FindMe.Text, StartBounds, EndBounds, FindOptions) + FindMe.Text.Length

            npu.TextFileHolder.SelectionStart = StartBounds

            If sender.name = "PreviousButton" Then
                ' Reverse puts the caret at the match's end, forward at its start.
                npu.TextFileHolder.SelectionStart = EndBounds
            End If

            npu.TextFileHolder.ScrollToCaret()
        End If


    End Sub


    ''' <summary>
    ''' Also called on each step, so only the newest match stays highlighted; the final Select(0, 0)
    ''' clears the selection.
    ''' </summary>
    Sub ResetFormatting() Handles Me.Closed
        npu.TextFileHolder.Select(0, npu.TextFileHolder.TextLength)
        npu.TextFileHolder.SelectionFont = New Font(npu.TextFileHolder.Font, FontStyle.Regular)
        npu.TextFileHolder.SelectionBackColor = npu.TextFileHolder.BackColor
        npu.TextFileHolder.Select(0, 0)
    End Sub
    Private Sub HighlightAllButton_Click(sender As Object, e As EventArgs) Handles HighlightAllButton.Click

        ' Resets the step state so the next Next click searches from the start of the text.
        StartBounds = -1
        EndBounds = npu.TextFileHolder.TextLength

        Dim CurrentIndex As Integer = 0

        Try
            ' The loop has no exit test; it ends when a call throws once no further match is
            ' found.
            While True
                npu.TextFileHolder.Select(npu.TextFileHolder.Find(FindMe.Text, CurrentIndex, npu.TextFileHolder.TextLength, RichTextBoxFinds.None), FindMe.Text.Length)
                npu.TextFileHolder.SelectionFont = New Font(npu.TextFileHolder.Font, FontStyle.Bold)
                npu.TextFileHolder.SelectionBackColor = Color.Yellow
                ' Moving on by one character rather than the match length also highlights
                ' overlapping matches.
                CurrentIndex = (npu.TextFileHolder.Find(FindMe.Text, CurrentIndex, npu.TextFileHolder.TextLength, RichTextBoxFinds.None)) + 1
            End While
        Catch ex As Exception
            Dim lowerCaseFindMe As String() = {FindMe.Text.ToLower}
            ' The count is made by case-insensitive splitting, not from the highlighted matches.
            FindStatus.Text = ("Found " & (npu.TextFileHolder.Text.ToLower.Split(lowerCaseFindMe, StringSplitOptions.None).Length) - 1 & " results").Replace("Found 1 results", "Found 1 result")
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub FindMe_TextChanged(sender As Object, e As EventArgs) Handles FindMe.TextChanged
        ' The search buttons are enabled only while the box holds text.
        HighlightAllButton.Enabled = FindMe.Text <> ""
        PreviousButton.Enabled = FindMe.Text <> ""
        NextButton.Enabled = FindMe.Text <> ""
    End Sub

    Private Function GetFindSettings()
        ' CInt(True) is -1 in VB, so Math.Abs turns each box into 0 or 1, which keeps or drops its
        ' flag.
        Return RichTextBoxFinds.MatchCase * Math.Abs(CInt(MatchCaseCheckbox.Checked)) + RichTextBoxFinds.WholeWord * Math.Abs(CInt(WholeWordCheckbox.Checked))
    End Function

    Public Function CountFindMeAppearances()
        Dim lowerCaseFindMe As String() = {FindMe.Text.ToLower}

        ' Splitting counts non-overlapping matches: "aaaa" split on "aa" gives three pieces, so
        ' two results.
        Select Case GetFindSettings()
            Case RichTextBoxFinds.None 'Ignore case, partial word
                Return (npu.TextFileHolder.Text.ToLower.Split(lowerCaseFindMe, StringSplitOptions.None).Length) - 1
            Case RichTextBoxFinds.WholeWord 'Ignore case, whole word
                Return FindCommon.CountWholeWordFindMeAppearances(FindMe.Text, FindOptions, False)
            Case RichTextBoxFinds.MatchCase 'Match case, partial word
                Dim exactFindMe As String() = {FindMe.Text}
                Return (npu.TextFileHolder.Text.Split(exactFindMe, StringSplitOptions.None).Length) - 1
            Case RichTextBoxFinds.MatchCase Or RichTextBoxFinds.WholeWord 'Match case, whole word
                Return FindCommon.CountWholeWordFindMeAppearances(FindMe.Text, FindOptions, True)
            Case Else
                Return (npu.TextFileHolder.Text.ToLower.Split(lowerCaseFindMe, StringSplitOptions.None).Length) - 1
        End Select

    End Function
End Class
