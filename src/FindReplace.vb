''' <summary>
''' Runs a find-and-replace dialog over the rich text box of the NPUWindow in npu, which must be set
''' before any button is used. StartBounds and EndBounds keep the search window between clicks. Each
''' match found by the view-next handler narrows them to that match, so the next forward search
''' starts one character later and the next reverse search stops one character earlier. Both replace
''' handlers reuse that handler through PerformClick and read its status text to learn whether
''' anything matched. Matches are shown bold on yellow, and ResetFormatting clears this before each
''' search and when the dialog closes.
''' </summary>
Public Class FindReplace
    ' One before the text, so the first forward search starts at its first character.
    Dim StartBounds As Integer = -1
    ''' <summary>
    ''' Zero means no search has run yet. After a match it holds that match's end.
    ''' </summary>
    Dim EndBounds As Integer
    Dim FindOptions As RichTextBoxFinds
    Public Property npu As NPUWindow
    Public Sub New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The loop has no exit test of its own. Once no match remains from lastAppearance on, Find
    ''' returns -1 and the Select call throws, so the catch is the normal way out and reports the
    ''' count.
    ''' </summary>
    Private Sub HighlightAllButton_Click(sender As Object, e As EventArgs) Handles HighlightAllButton.Click
        Try
            Dim lastAppearance As Integer = 0
            While (True)

                npu.TextFileHolder.Select(npu.TextFileHolder.Find(FindMe.Text, lastAppearance, npu.TextFileHolder.TextLength, RichTextBoxFinds.None), FindMe.Text.Length)
                npu.TextFileHolder.SelectionFont = New Font(npu.TextFileHolder.Font, FontStyle.Bold)
                npu.TextFileHolder.SelectionBackColor = Color.Yellow
                ' Restarting one past the match's start, not its end, lets overlapping matches be
                ' highlighted too.
                lastAppearance = npu.TextFileHolder.Find(FindMe.Text, lastAppearance, npu.TextFileHolder.TextLength, RichTextBoxFinds.None) + 1

            End While
        Catch Exception As Exception

            ' The count comes from a split: "abab" split on "ab" gives three pieces, so 3 - 1 = 2
            ' results. Lowercasing both sides makes the count ignore case, and the Replace fixes
            ' the singular.
            FindStatus.Text = ("Found " & npu.TextFileHolder.Text.ToLower.Split(New String() {FindMe.Text.ToLower}, StringSplitOptions.None).Length - 1 & " results").Replace("Found 1 results", "Found 1 result")


        End Try

    End Sub

    ''' <summary>
    ''' Forward example with text "a-a" and search "a": StartBounds goes from -1 to 0 and the match
    ''' at 0 is found. The window then becomes 0 to 1, so the next click starts at 1 and finds the
    ''' match at 2.
    ''' </summary>
    Private Sub ViewNextButton_Click(sender As Object, e As EventArgs) Handles ViewNextButton.Click
        ' One past the end, so a first reverse search, which takes one off, still reaches the last
        ' character.
        If (EndBounds = 0) Then EndBounds = npu.TextFileHolder.TextLength + 1
        Dim firstAppearance As Integer


        If ForwardsRadio.Checked = True Then
            FindOptions = RichTextBoxFinds.None Or GetFindSettings()
            StartBounds += 1
            EndBounds = npu.TextFileHolder.TextLength
        Else
            FindOptions = RichTextBoxFinds.Reverse Or GetFindSettings()
            StartBounds = 0
            EndBounds -= 1
        End If
        ' Counting first means a zero result beeps and skips the search. The other handlers
        ' compare this exact status string.
        FindStatus.Text = ("Found " & CountFindMeAppearances() & " results").Replace("Found 1 results", "Found 1 result")

        ResetFormatting()
        If (FindStatus.Text = "Found 0 results") Then
            Beep()
        Else
            firstAppearance = npu.TextFileHolder.Find(FindMe.Text, StartBounds, EndBounds, FindOptions)
            ' No match in the window means the last one was passed. The window widens to the whole
            ' text, so the search wraps to the opposite end.
            If firstAppearance = -1 Then
                FindStatus.Text = "Reached last instance, looping"
                StartBounds = 0
                EndBounds = npu.TextFileHolder.TextLength
            End If
            npu.TextFileHolder.Select(npu.TextFileHolder.Find(FindMe.Text, StartBounds, EndBounds, FindOptions), FindMe.Text.Length)
            npu.TextFileHolder.SelectionFont = New Font(npu.TextFileHolder.Font, FontStyle.Bold)
            npu.TextFileHolder.SelectionBackColor = Color.Yellow
            If (StartBounds < 0) Then StartBounds = 0
            If (EndBounds < 0) Then EndBounds = npu.TextFileHolder.TextLength
            ' These two lines narrow the window to the selected match: its start and its end,
            ' which the next click steps past by one.
            StartBounds = npu.TextFileHolder.Find(FindMe.Text, StartBounds, EndBounds, FindOptions)
            EndBounds = npu.TextFileHolder.Find(FindMe.Text, StartBounds, EndBounds, FindOptions) + FindMe.Text.Length
            npu.TextFileHolder.SelectionStart = StartBounds
            ' When the click came from a control named PreviousButton, the caret goes to the
            ' match's end instead of its start.
            If sender.name = "PreviousButton" Then
                npu.TextFileHolder.SelectionStart = EndBounds
            End If

            npu.TextFileHolder.ScrollToCaret()
        End If
    End Sub

    Public Sub ResetFormatting() Handles Me.Closed
        npu.TextFileHolder.Select(0, npu.TextFileHolder.TextLength)
        npu.TextFileHolder.SelectionFont = New Font(npu.TextFileHolder.Font, FontStyle.Regular)
        npu.TextFileHolder.SelectionBackColor = npu.TextFileHolder.BackColor
        npu.TextFileHolder.Select(0, 0)
    End Sub

    ''' <summary>
    ''' Both boxes checked gives 4 + 2 = 6, which is MatchCase Or WholeWord. Neither checked gives
    ''' 0, which is None.
    ''' </summary>
    Private Function GetFindSettings()
        ' CInt(True) is -1 in Visual Basic, so Math.Abs turns each box into 0 or 1, which keeps or
        ' drops its flag.
        Return RichTextBoxFinds.MatchCase * Math.Abs(CInt(MatchCaseCheckBox.Checked)) + RichTextBoxFinds.WholeWord * Math.Abs(CInt(WholeWordCheckBox.Checked))
    End Function

    Private Sub ReplaceOnceButton_Click(sender As Object, e As EventArgs) Handles ReplaceOnceButton.Click
        ' A search runs only when the selection is not already the search text, so a match shown
        ' by the view-next button is replaced where it is.
        If (npu.TextFileHolder.SelectedText <> FindMe.Text) Then ViewNextButton.PerformClick()
        If FindStatus.Text <> "Found 0 results" Then npu.TextFileHolder.SelectedText = ReplaceWithMe.Text
        ' The next search starts after the replacement, so the search text inside it is not found
        ' again.
        StartBounds = npu.TextFileHolder.SelectionStart - 1
    End Sub

    Private Sub ReplaceAllButton_Click(sender As Object, e As EventArgs) Handles ReplaceAllButton.Click
        ' Each match there is now is replaced once: a replacement holding the search text would
        ' otherwise keep the count above zero for ever.
        Dim remaining As Integer = CountFindMeAppearances()
        While (FindStatus.Text <> "Found 0 results")
            If (npu.TextFileHolder.SelectedText <> FindMe.Text) Then ViewNextButton.PerformClick()
            If (FindStatus.Text <> "Found 0 results") Then npu.TextFileHolder.SelectedText = ReplaceWithMe.Text
            StartBounds = npu.TextFileHolder.SelectionStart - 1
            remaining -= 1
            If remaining <= 0 Then Exit While
        End While
        ResetFormatting()
    End Sub

    ''' <summary>
    ''' The count method follows the check boxes: plain splits, lowercased when case is ignored, or
    ''' FindCommon for whole words, whose last argument says whether case matters.
    ''' </summary>
    Public Function CountFindMeAppearances()
        Select Case GetFindSettings()
            Case RichTextBoxFinds.None
                Return (npu.TextFileHolder.Text.ToLower.Split(New String() {FindMe.Text.ToLower}, StringSplitOptions.None).Length - 1)
            Case RichTextBoxFinds.WholeWord
                Return FindCommon.CountWholeWordFindMeAppearances(FindMe.Text, FindOptions, False)
            Case RichTextBoxFinds.MatchCase
                Return npu.TextFileHolder.Text.Split(New String() {FindMe.Text}, StringSplitOptions.None).Length - 1
            Case RichTextBoxFinds.MatchCase Or RichTextBoxFinds.WholeWord
                Return FindCommon.CountWholeWordFindMeAppearances(FindMe.Text, FindOptions, True)
            Case Else
                Return npu.TextFileHolder.Text.ToLower.Split(New String() {FindMe.Text.ToLower}, StringSplitOptions.None).Length - 1
        End Select

    End Function

End Class
