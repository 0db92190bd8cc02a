''' <summary>
''' Counts whole-word occurrences of a term in the text box of the shared npu window, which must be
''' set before the function is called.
''' </summary>
Module FindCommon
    Public Property npu As NPUWindow
    Public Function CountWholeWordFindMeAppearances(FindMeText, FindOptions, CaseSensitive)
        ' Find returns -1 when the term is absent under the given options, so the scan is skipped
        ' and 0 is returned.
        If Not npu.TextFileHolder.Find(CType(FindMeText, String), 0, npu.TextFileHolder.TextLength, CType(FindOptions, RichTextBoxFinds)) = -1 Then
            Dim FindMeCount As Integer = 0
            Dim Delimiters() = {" ", ",", "?", "!", ".", "…", ControlChars.Lf, ControlChars.Cr}
            ' The trailing space lets a term at the very end meet a delimiter.
            Dim FindMeInText As String = npu.TextFileHolder.Text & " "
            Dim FindMeToFindIn As String = CType(FindMeText, String)
            If Not CaseSensitive Then
                FindMeInText = FindMeInText.ToLower
                FindMeToFindIn = FindMeToFindIn.ToLower
            End If
            ' The last i leaves room for the term plus one delimiter: for "hi " and term "hi", i
            ' runs 0 to 0 and one hit is counted.
            For i As Integer = 0 To FindMeInText.Length - FindMeText.Length - 1
                For j = 0 To Delimiters.Length - 1
                    ' A hit needs a delimiter right after the term, and the start of the text or a
                    ' delimiter right before it.
                    If FindMeInText.Substring(i, FindMeToFindIn.Length + 1) = FindMeToFindIn & Delimiters(j) And (i = 0 OrElse Delimiters.Contains(FindMeInText.Substring(i - 1, 1))) Then FindMeCount = FindMeCount + 1
                Next
            Next
            Return FindMeCount
        Else : Return 0
        End If
    End Function
End Module
