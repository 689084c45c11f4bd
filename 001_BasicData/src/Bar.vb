Imports System.Drawing.Drawing2D

''' <summary>
''' Paints a grid cell as a bar: Value out of Max of the cell's width is filled with a gradient
''' from Color1 to Color2 (white when none is given), and the cell's text is drawn over it.
''' </summary>
Module Bar
    Public Sub PintaDegradado(ByVal Color1 As Color, ByVal e As DataGridViewCellPaintingEventArgs, ByVal Value As Integer, Optional ByVal Max As Integer = 100, Optional ByVal Color2 As Color = Nothing)
        If Color2.IsEmpty Then Color2 = Color.White
        e.PaintBackground(e.ClipBounds, False)
        Dim r As Rectangle = e.CellBounds
        r.Inflate(-2, -2)
        Dim w As Integer = 0
        If Max > 0 Then w = CInt(r.Width * Math.Min(Math.Max(Value, 0), Max) / Max)
        If w > 0 AndAlso r.Height > 0 Then
            Using b As New LinearGradientBrush(New Rectangle(r.X, r.Y, w, r.Height), Color1, Color2, LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(b, r.X, r.Y, w, r.Height)
            End Using
        End If
        e.PaintContent(e.ClipBounds)
    End Sub
End Module
