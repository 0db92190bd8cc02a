' Stand-in for the outside RichTextBoxPrintCtrl library: a RichTextBox that prints its text page by page.
Namespace RichTextBoxPrintCtrl
    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        ''' <summary>
        ''' Draws the text from charFrom inside the page's margins in the control's font and returns
        ''' the index of the first character that did not fit (charTo when all did).
        ''' </summary>
        Public Function Print(charFrom As Integer, charTo As Integer, e As PrintPageEventArgs) As Integer
            Dim rest = Text.Substring(charFrom, charTo - charFrom)
            Dim fitted, lines As Integer
            e.Graphics.MeasureString(rest, Font, e.MarginBounds.Size, StringFormat.GenericDefault, fitted, lines)
            e.Graphics.DrawString(rest.Substring(0, fitted), Font, Brushes.Black, e.MarginBounds, StringFormat.GenericDefault)
            Return charFrom + fitted
        End Function
    End Class
End Namespace
