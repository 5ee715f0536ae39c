Imports System.Drawing.Drawing2D

''' <summary>
''' Paints a horizontal gradient bar in a grid cell from a CellPainting handler; the caller sets
''' e.Handled so the grid does not paint the cell over it.
''' </summary>
Public Class Bar
    ''' <summary>
    ''' A bar of Value out of 100, shading from BarColor to white.
    ''' </summary>
    Public Shared Sub PintaDegradado(ByVal BarColor As Color, ByVal e As DataGridViewCellPaintingEventArgs, ByVal Value As Integer)
        PintaDegradado(BarColor, e, Value, 100, Color.White)
    End Sub
    ''' <summary>
    ''' A bar of Value out of MaxValue (clamped to 0..MaxValue), shading from BarColor to EndColor,
    ''' with the cell's text drawn over it.
    ''' </summary>
    Public Shared Sub PintaDegradado(ByVal BarColor As Color, ByVal e As DataGridViewCellPaintingEventArgs, ByVal Value As Integer, ByVal MaxValue As Integer, ByVal EndColor As Color)
        e.PaintBackground(e.CellBounds, True)
        Dim Inner As New Rectangle(e.CellBounds.X + 2, e.CellBounds.Y + 2, e.CellBounds.Width - 5, e.CellBounds.Height - 5)
        If MaxValue > 0 AndAlso Inner.Width > 0 AndAlso Inner.Height > 0 Then
            Dim Width As Integer = CInt(Inner.Width * Math.Min(Math.Max(Value, 0), MaxValue) / MaxValue)
            If Width > 0 Then
                Dim BarRect As New Rectangle(Inner.X, Inner.Y, Width, Inner.Height)
                Using Brush As New LinearGradientBrush(BarRect, BarColor, EndColor, LinearGradientMode.Horizontal)
                    e.Graphics.FillRectangle(Brush, BarRect)
                End Using
            End If
        End If
        e.PaintContent(e.CellBounds)
    End Sub
End Class
