' Stand-in for the third-party horizontal bar chart control (BarChart.HBarChart): a small working
' replacement with the members FrmReportReservations sets. It draws one bar for each column of the
' first row of its DataSource (a DataTable), labelled with the column's name.
Namespace BarChart

    Public Class CValueProperty
        Public Enum ValueMode
            Digit
            Percent
        End Enum
        Public Property Mode As ValueMode = ValueMode.Digit
    End Class

    Public Class CShadowProperty
        Public Enum Modes
            None
            Inner
            Outer
            Both
        End Enum
        Public Property Mode As Modes = Modes.None
        Public Property WidthInner As Integer
        Public Property WidthOuter As Integer
        Public Property ColorOuter As Color = Color.Gray
    End Class

    Public Class CBorderProperty
        Public Property Width As Integer
    End Class

    Public Class CDescriptionProperty
        Public Property Text As String = ""
    End Class

    Public Class HBarItems
        Public Enum DrawingModes
            Glass
            Rubber
            Solid
        End Enum
        Public Property DrawingMode As DrawingModes = DrawingModes.Solid
    End Class

    Public Class HBarChart
        Inherits Control

        Public Enum BarSizingMode
            Normal
            AutoScale
        End Enum

        Public ReadOnly Property Values As New CValueProperty
        Public ReadOnly Property Shadow As New CShadowProperty
        Public ReadOnly Property Border As New CBorderProperty
        Public ReadOnly Property Description As New CDescriptionProperty
        Public ReadOnly Property Items As New HBarItems
        Public Property SizingMode As BarSizingMode = BarSizingMode.Normal
        Private Source As Object
        ''' <summary>Setting it redraws the chart.</summary>
        Public Property DataSource As Object
            Get
                Return Source
            End Get
            Set(value As Object)
                Source = value
                Invalidate()
            End Set
        End Property

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        ''' <summary>The bars: each column of the data source's first row, by name and value.</summary>
        Public Function Bars() As List(Of KeyValuePair(Of String, Double))
            Dim List As New List(Of KeyValuePair(Of String, Double))
            Dim Tb As DataTable = TryCast(DataSource, DataTable)
            If Tb Is Nothing OrElse Tb.Rows.Count = 0 Then Return List
            For Each Col As DataColumn In Tb.Columns
                Dim Value As Double
                Double.TryParse(Tb.Rows(0)(Col).ToString, Value)
                List.Add(New KeyValuePair(Of String, Double)(Col.ColumnName, Value))
            Next
            Return List
        End Function

        Public Sub RedrawChart()
            Invalidate()
        End Sub

        ''' <summary>
        ''' Shadow, Items.DrawingMode and SizingMode are kept but never read here: every bar is a
        ''' flat SteelBlue rectangle. The bar chart control those settings come from draws shadows
        ''' and glass or rubber bars according to them.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim Bars = Me.Bars()
            Dim Top As Integer = Border.Width + 20
            e.Graphics.DrawString(Description.Text, Font, Brushes.Black, Border.Width, Border.Width)
            If Bars.Count = 0 Then Return
            Dim Total As Double = Bars.Sum(Function(b) Math.Abs(b.Value))
            Dim Max As Double = Math.Max(Bars.Max(Function(b) Math.Abs(b.Value)), 1)
            Dim Height As Integer = Math.Max((ClientSize.Height - Top - Border.Width) \ Bars.Count, 4)
            Dim Width As Integer = Math.Max(ClientSize.Width - 2 * Border.Width - 200, 10)
            For Each Bar In Bars
                Dim Length As Integer = CInt(Width * Math.Abs(Bar.Value) / Max)
                Dim Shown As String = If(Values.Mode = CValueProperty.ValueMode.Percent AndAlso Total <> 0, (100 * Bar.Value / Total).ToString("0.#") & "%", Bar.Value.ToString("#,##0.##"))
                e.Graphics.DrawString(Bar.Key, Font, Brushes.Black, Border.Width, Top)
                e.Graphics.FillRectangle(Brushes.SteelBlue, Border.Width + 100, Top, Length, Math.Max(Height - 4, 2))
                e.Graphics.DrawString(Shown, Font, Brushes.Black, Border.Width + 104 + Length, Top)
                Top += Height
            Next
        End Sub
    End Class
End Namespace
