' Stand-in for the outside RichTextBoxPrintCtrl library: a RichTextBox that prints its text page by page.
Namespace RichTextBoxPrintCtrl
    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        ''' <summary>
        ''' Draws the lines of the text from charFrom inside the page's margins in the control's font,
        ''' as many as fit, and returns the index of the first character not drawn (charTo when all were).
        ''' </summary>
        Public Function Print(charFrom As Integer, charTo As Integer, e As PrintPageEventArgs) As Integer
            Dim margins As RectangleF = e.MarginBounds
            ' Mono's printer surfaces (whose resolution is the printer's) take the page's hundredths of an
            ' inch for points, so there the page is drawn in points.
            If e.Graphics.DpiY = e.PageSettings.PrinterResolution.Y Then
                e.Graphics.PageUnit = GraphicsUnit.Point
                margins = New RectangleF(margins.X * 0.72F, margins.Y * 0.72F, margins.Width * 0.72F, margins.Height * 0.72F)
            End If
            Dim top = margins.Top
            Dim position = charFrom
            While position < charTo
                Dim lineEnd = Text.IndexOf(vbLf, position, charTo - position)
                Dim nextLine = If(lineEnd = -1, charTo, lineEnd + 1)
                Dim line = Text.Substring(position, nextLine - position).TrimEnd(vbCr, vbLf)
                Dim height = Math.Max(e.Graphics.MeasureString(line, Font, CInt(margins.Width)).Height, Font.GetHeight(e.Graphics))
                ' A line taller than the page still goes on a page of its own.
                If top + height > margins.Bottom And top > margins.Top Then Exit While
                e.Graphics.DrawString(line, Font, Brushes.Black, New RectangleF(margins.Left, top, margins.Width, margins.Bottom - top))
                top += height
                position = nextLine
            End While
            Return position
        End Function
    End Class
End Namespace
