' Stand-in for ExtendedRichTextBox.RichTextBoxPrintCtrl, a RichTextBox that prints its own text page by page (the
' original asks Windows to lay the rich text out with EM_FORMATRANGE, which Mono lacks). Here Print lays the plain
' text out in the box's font: lines broken at line ends and between words to fit the page's margins, right-aligned
' when the box reads right to left.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Public Class RichTextBoxPrintCtrl
    Inherits RichTextBox

    ' Prints the characters from charFrom up to charTo on the page, as many as fit; returns the index of the first
    ' character not printed (charTo when all are).
    Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
        Dim content As String = Text
        charTo = Math.Min(charTo, content.Length)
        Dim pos As Integer = Math.Max(0, charFrom)
        Dim bounds As Rectangle = e.MarginBounds
        Dim lineHeight As Single = Font.GetHeight(e.Graphics)
        Dim y As Single = bounds.Top
        Dim emSize As Single = lineHeight * Font.FontFamily.GetEmHeight(Font.Style) / Font.FontFamily.GetLineSpacing(Font.Style)
        Dim rightToLeftText As Boolean = (RightToLeft = RightToLeft.Yes)
        Using brush As New SolidBrush(ForeColor)
            ' At least one line a page, so that a page lower than a line still moves on.
            Do While pos < charTo AndAlso (y = bounds.Top OrElse y + lineHeight <= bounds.Bottom)
                Dim lineEnd As Integer = content.IndexOf(ControlChars.Lf, pos, charTo - pos)
                If lineEnd < 0 Then lineEnd = charTo
                Dim count As Integer = FitCount(e.Graphics, content, pos, lineEnd - pos, bounds.Width)
                Dim line As String = content.Substring(pos, count).TrimEnd(ControlChars.Cr)
                Dim x As Single = bounds.Left
                If rightToLeftText Then x = bounds.Right - e.Graphics.MeasureString(line, Font).Width
                ' Drawn as a filled outline: Mono's printing places and sizes DrawString text wrongly.
                Using outline As New GraphicsPath()
                    outline.AddString(line, Font.FontFamily, CInt(Font.Style), emSize, New PointF(x, y), StringFormat.GenericDefault)
                    e.Graphics.FillPath(brush, outline)
                End Using
                pos += count
                If pos = lineEnd AndAlso pos < charTo Then pos += 1
                y += lineHeight
            Loop
        End Using
        Return pos
    End Function

    ' How many characters of text(start, length) go on one line of the width: all, else up to the last space that
    ' fits, else as many characters as fit (at least one).
    Private Function FitCount(ByVal g As Graphics, ByVal text As String, ByVal start As Integer, ByVal length As Integer, ByVal width As Integer) As Integer
        If length = 0 OrElse g.MeasureString(text.Substring(start, length), Font).Width <= width Then Return length
        Dim low As Integer = 1
        Dim high As Integer = length
        While low < high
            Dim middle As Integer = (low + high + 1) \ 2
            If g.MeasureString(text.Substring(start, middle), Font).Width <= width Then low = middle Else high = middle - 1
        End While
        Dim space As Integer = text.LastIndexOf(" "c, start + low - 1, low)
        If space > start Then Return space - start + 1
        Return low
    End Function

End Class
