' Stand-in for the Crystal Reports runtime (CrystalDecisions.Windows.Forms): the report viewer. Without the .rpt
' layouts it shows the report's name, its parameter values and each table of its data source in a grid.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None = 0
        GroupTree = 1
        ParameterPanel = 2
    End Enum

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly LblReport As New Label
        Private ReadOnly TxtParameters As New TextBox
        Private ReadOnly TabTables As New TabControl
        Private _reportSource As Object
        Private _zoomLevel As Integer = 100

        Public Sub New()
            TabTables.Dock = DockStyle.Fill
            TxtParameters.Dock = DockStyle.Top
            TxtParameters.Multiline = True
            TxtParameters.ReadOnly = True
            TxtParameters.ScrollBars = ScrollBars.Vertical
            TxtParameters.Height = 90
            LblReport.Dock = DockStyle.Top
            LblReport.Height = 24
            LblReport.Font = New Font(LblReport.Font, FontStyle.Bold)
            ' Docking takes the controls last added first: the name on top, then the parameters, then the tables.
            Controls.Add(TabTables)
            Controls.Add(TxtParameters)
            Controls.Add(LblReport)
        End Sub

        Public Property ActiveViewIndex() As Integer = -1
        ''' <summary>
        ''' Stored only: the grids in ShowReport show every row, unlike the Crystal Reports viewer,
        ''' where the selection formula filters the records shown.
        ''' </summary>
        Public Property SelectionFormula() As String = ""
        Public Property ViewTimeSelectionFormula() As String = ""
        ''' <summary>
        ''' Stored only: no group tree or parameter panel appears, unlike the Crystal Reports
        ''' viewer, which shows the panel chosen here.
        ''' </summary>
        Public Property ToolPanelView() As ToolPanelViewType = ToolPanelViewType.None

        ''' <summary>The report shown; setting it shows its name, parameters and data.</summary>
        Public Property ReportSource() As Object
            Get
                Return _reportSource
            End Get
            Set(ByVal value As Object)
                _reportSource = value
                ShowReport()
            End Set
        End Property

        ''' <summary>Records the zoom level asked for.</summary>
        Public Sub Zoom(ByVal ZoomLevel As Integer)
            ' Only recorded: nothing reads _zoomLevel, so the view keeps its size, unlike the
            ' Crystal Reports viewer, whose Zoom rescales the displayed page.
            _zoomLevel = ZoomLevel
        End Sub

        ''' <summary>
        ''' Fills a name label, a parameter list and one grid per table, where the Crystal Reports
        ''' viewer renders the report's formatted pages from its .rpt layout.
        ''' </summary>
        Private Sub ShowReport()
            TabTables.TabPages.Clear()
            TxtParameters.Text = ""
            LblReport.Text = ""
            Dim report As ReportDocument = TryCast(_reportSource, ReportDocument)
            If report Is Nothing Then
                If _reportSource IsNot Nothing Then LblReport.Text = _reportSource.ToString()
                Return
            End If
            LblReport.Text = System.IO.Path.GetFileName(report.FileName)
            If LblReport.Text = "" AndAlso TypeOf report Is ReportClass Then LblReport.Text = CType(report, ReportClass).ResourceName
            Dim lines As New List(Of String)
            For Each field As ParameterFieldDefinition In report.DataDefinition.ParameterFields
                Dim values As New List(Of String)
                For Each value As CrystalDecisions.Shared.ParameterValue In field.CurrentValues
                    Dim discrete As CrystalDecisions.Shared.ParameterDiscreteValue = TryCast(value, CrystalDecisions.Shared.ParameterDiscreteValue)
                    If discrete IsNot Nothing Then values.Add(Convert.ToString(discrete.Value))
                Next
                lines.Add(field.Name & " = " & String.Join(", ", values))
            Next
            TxtParameters.Text = String.Join(Environment.NewLine, lines)
            Dim tables As New List(Of DataTable)
            If TypeOf report.DataSource Is DataSet Then
                For Each table As DataTable In CType(report.DataSource, DataSet).Tables
                    tables.Add(table)
                Next
            ElseIf TypeOf report.DataSource Is DataTable Then
                tables.Add(CType(report.DataSource, DataTable))
            End If
            For Each table As DataTable In tables
                Dim page As New TabPage(table.TableName & " (" & table.Rows.Count & ")")
                Dim grid As New DataGridView
                grid.Dock = DockStyle.Fill
                grid.ReadOnly = True
                grid.AllowUserToAddRows = False
                grid.DataSource = table
                page.Controls.Add(grid)
                TabTables.TabPages.Add(page)
            Next
        End Sub
    End Class
End Namespace
