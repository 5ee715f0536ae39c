Imports System.Data.SqlClient
Imports BarChart
Imports Xunit

''' <summary>
''' 004's monthly chart of a branch's figures (FrmReportReservations) and its print.
''' </summary>
Public Class ReportReservationsTests

    ''' <summary>
    ''' Searches nested controls too; Single throws on no match or on several, so a renamed control
    ''' fails the test at once.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal Owner As Control, ByVal Name As String) As T
        Return CType(Owner.Controls.Find(Name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Opens a fresh connection for each statement.
    ''' </summary>
    Private Shared Sub Execute(ByVal Con As String, ByVal Sql As String)
        Using Cn As New SqlConnection(Con)
            Cn.Open()
            Call New SqlCommand(Sql, Cn).ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub MonthlySalesOfABranchInTableChartAndPrint()
        ' Gives a new database with every part's session already set for the admin.
        Dim Con = TestSession.Login()
        ' Sales of branch 1 in January (two) and March; a return in January, a sale before the period and a
        ' sale of another branch stay out.
        Execute(Con, "INSERT INTO AllInvoices (InvoiceCode, BranchID, FinancialID, DateGr, NetInv, TaxAmount, FrmValue) VALUES " &
                "(1, 1, 1, '2024/01/15', 100, 15, 9), (2, 1, 1, '2024/01/20', 50, 7.5, 9), (3, 1, 1, '2024/03/05', 200, 30, 9), " &
                "(4, 1, 1, '2024/01/25', 40, 6, 10), (5, 1, 1, '2023/03/10', 999, 0, 9), (6, 3, 1, '2024/03/06', 777, 0, 9)")
        ' Adds branch 3, the branch of invoice 6.
        Execute(Con, "INSERT INTO BranchsAndWarehouse (BWCode, BwCodeID, BWBrWaName, BWBrWaNameEng, BWType, BWAddress, BWVatNo) VALUES (3, '3', N'فرع', N'North branch', 0, '', '')")

        Dim F As New ValviLia.FrmReportReservations
        F.Show()
        ' Lets the form finish loading its combos before they are set.
        Application.DoEvents()
        F.DTFrom.Text = "2024/01/01"
        F.DTTo.Text = "2024/12/31"
        F.CmbBranchName.SelectedValue = 1
        ' Index 1 is the sales total figure, as the "Sales (total)" title checked below shows.
        F.CmbTypeReport.SelectedIndex = 1
        Find(Of Button)(F, "BtnRun").PerformClick()
        Application.DoEvents()

        Dim Grid = Find(Of DataGridView)(F, "dataGridView1")
        Assert.Equal(12, Grid.Columns.Count)
        Assert.Equal("January", Grid.Columns(0).HeaderText)
        ' January is 100 + 50 = 150 from NetInv; tax is left out, and the FrmValue 10 invoice of
        ' 2024/01/25 and the 2023 sale are excluded.
        Assert.Equal(150.0, CDbl(Grid.Rows(0).Cells(0).Value))
        Assert.Equal(0.0, CDbl(Grid.Rows(0).Cells(1).Value))
        ' March is 200 alone; invoice 6 of branch 3 is excluded.
        Assert.Equal(200.0, CDbl(Grid.Rows(0).Cells(2).Value))
        Dim Chart = Find(Of Control)(F, "panel3").Controls.OfType(Of HBarChart).Single()
        Dim Bars = Chart.Bars()
        Assert.Equal(12, Bars.Count)
        Assert.Equal(New KeyValuePair(Of String, Double)("March", 200), Bars(2))
        ' The year totals 150 + 200 = 350.
        Assert.Equal(350.0, Bars.Sum(Function(b) b.Value))
        Assert.Contains("Sales (total)", Chart.Description.Text)

        ' The count of sales invoices, the first report type: the whole chart redraws, with its title.
        Dim Painted As String = ""
        ' Records the title only on a paint of the whole client area, which proves a full redraw
        ' rather than a partial one.
        AddHandler Chart.Paint, Sub(s, e) If e.ClipRectangle = Chart.ClientRectangle Then Painted = Chart.Description.Text
        F.CmbTypeReport.SelectedIndex = 0
        Find(Of Button)(F, "BtnRun").PerformClick()
        Application.DoEvents()
        Assert.Equal(Chart.Description.Text, Painted)
        ' Counts instead of sums: two January sales, none in February, one in March.
        Assert.Equal({2.0, 0, 1}, Chart.Bars().Take(3).Select(Function(b) b.Value).ToArray())

        ' The print hands FrmMainReport the twelve months of the chosen figure, and asks whether to print.
        F.CmbTypeReport.SelectedIndex = 1
        ' Answering No to the print question leaves the report open and unprinted.
        Using Boxes As New MessageBoxes(DialogResult.No)
            F.BtnPrint.PerformClick()
            Application.DoEvents()
            Assert.Single(Boxes.Texts)
        End Using
        Dim Rep = Application.OpenForms.OfType(Of Reports.FrmMainReport).Where(Function(v) Not v.IsDisposed).Single()
        ' Reads the private Report field by reflection.
        Dim Doc = CType(GetType(Reports.FrmMainReport).GetField("Report", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Rep), CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Assert.EndsWith("MovementMainChart.rpt", Doc.FileName)
        Dim Months = CType(Doc.DataSource, DataSet).Tables("ViewMovementsItems")
        Assert.Equal(12, Months.Rows.Count)
        Assert.Equal("January", Months.Rows(0)("ToDate"))
        ' The months table holds Single values, hence the F suffix.
        Assert.Equal(150.0F, Months.Rows(0)("NCACIN"))
        Assert.Equal(200.0F, Months.Rows(2)("NCACIN"))
        ' The Per1 parameter carries the title with the chosen date range.
        Dim Title = Doc.DataDefinition.ParameterFields("Per1").CurrentValues.Cast(Of CrystalDecisions.Shared.ParameterDiscreteValue).Single().Value
        Assert.Contains("From Date : 2024/01/01 To Date : 2024/12/31", CStr(Title))
        ' No copies are printed because the box was answered No.
        Assert.Equal(0, Doc.PrintedCopies)
        Rep.Close()
        F.Close()
    End Sub
End Class
