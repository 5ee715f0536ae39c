' Builds a VAT return for a date range, branch, cost center and tax rate, and shows it as a grid
' of labelled rows that can also be printed. Load fills the filter combos and reads the adjustment
' account IDs. FillDataGrid runs on Shown, on the Show button and on F7, and calls FillGridSearch.
' FillGridSearch calls SumNet many times, each call being one aggregate SQL query shaped by the
' current filters, and combines the results into rows of the shared DataSet Tb. The grid is bound
' to Tb, and RowsAdded numbering plus CellFormatting colour it by the GaneralType and Sr columns.
' BTNPRINTED hands that same Tb to the report, so it prints whatever the last fill produced.
Imports Classes
Imports System.Data.SqlClient
Public Class FrmReportTaxBook
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Holds the single table "CashBook" that FillGridSearch rebuilds, the grid displays and
    ''' BTNPRINTED sends to the report. The DataSet is reused across refreshes, so each rebuild
    ''' clears it first.
    ''' </summary>
    Dim Tb As New DataSet
    ''' <summary>
    ''' Used only to load the MoveGaidDetails column layout (plus any rows matching ID=0) into Tb
    ''' before the report rows are added by hand.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Quoted, comma-separated account values built in Load and spliced into the IN list of
    ''' SumNet's "B" query. They stay empty until Load has run.
    ''' </summary>
    Dim AccNoTax As String = ""
    ''' <summary>
    ''' Quoted account value spliced into the IN list of SumNet's "Ed" query.
    ''' </summary>
    Dim AccNoTaxAdjest As String = ""
    Private Sub FrmReportTaxBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DTFrom.Text = Clsmain.GetSetting("D")
        ' Each GetEnter4 call returns the AccountValue stored for AccountID 32, 33 or 34. Wrapping
        ' the values in quotes makes an SQL list, so values a and b give 'a','b'.
        AccNoTax = "'" & Clsmain.GetEnter4("MainAccCompany", "AccountID", "AccountValue", 32) & "','" & Clsmain.GetEnter4("MainAccCompany", "AccountID", "AccountValue", 33) & "'"
        AccNoTaxAdjest = "'" & Clsmain.GetEnter4("MainAccCompany", "AccountID", "AccountValue", 34) & "'"
        ' FillBranch must come first because FillCostCenter reads the branch combo's selected
        ' value.
        FillBranch()
        FillCostCenter()
    End Sub
    ''' <summary>
    ''' Loads the branch combo (BWType=0 rows) and preselects the global BranchID, then loads the
    ''' distinct non-zero TaxPerItem rates. The rates are cast to FLOAT for sorting so they order
    ''' numerically rather than as text.
    ''' </summary>
    Sub FillBranch()
        Dim dt As New DataSet
        Dim str As String = "SELECT BWCode,BWBrWaName,BWBrWaNameEng FROM BranchsAndWarehouse where BWType=0"
        Clsmain.filldataset(CmbBranchName, dt, str, "1")
        CmbBranchName.SelectedValue = BranchID
        str = "SELECT TaxPerItem,TaxPerItem,TaxPerItem FROM AllInvoicesDetails Where TaxPerItem<>0 GROUP BY TaxPerItem ORDER BY CAST(TaxPerItem AS FLOAT)"
        Clsmain.filldataset(CmbVAT, dt, str, "1")
        ' Index 0 is treated everywhere as "no rate filter": PerTax stays empty and SumNet adds no
        ' rate condition. Whatever entry sits at index 0 is therefore never used as a filter
        ' value.
        CmbVAT.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Branch "0" lists every MainData row with MFrmValue=5, while any other branch lists only that
    ''' branch's rows. It is re-run after every branch change so the list always matches the branch.
    ''' </summary>
    Sub FillCostCenter()
        Dim Ta As New DataSet
        Dim sqlGroup As String
        If CmbBranchName.SelectedValue = "0" Then
            sqlGroup = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5"
        Else
            sqlGroup = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & CmbBranchName.SelectedValue & ""
        End If
        Clsmain.filldataset(CmbCostCenter, Ta, sqlGroup, "1")
        CmbCostCenter.SelectedValue = 0
        ' A non-"0" global CostCenterPosID forces the selection to that cost center and locks the
        ' combo, so SumNet always filters by it.
        If CostCenterPosID <> "0" Then CmbCostCenter.Enabled = False : CmbCostCenter.SelectedValue = CostCenterPosID
    End Sub

    ''' <summary>
    ''' Renumbers Sr from 1 over all non-new rows each time rows are added, so the numbers always
    ''' run 1..n in grid order. CellFormatting colours rows by these numbers. Errors such as a
    ''' missing Sr column are ignored.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim i As Integer = 1
            For Each ROW As DataGridViewRow In DGVINVOICE.Rows
                If Not ROW.IsNewRow Then
                    ROW.Cells("Sr").Value = i
                    i = i + 1
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Computes every report figure through SumNet and writes a fixed sequence of rows into Tb.
    ''' Sales figures subtract FrmValue 10 totals from FrmValue 9 totals, and purchase figures
    ''' subtract 13 from 12. Each value is rounded to 2 places and kept as a String, which Val
    ''' converts back for further arithmetic.
    ''' </summary>
    Private Sub FillGridSearch()
        Try
            Dim Bone As String
            Dim DiscOfItemC, DiscOfItemP, TaxOfItem, LastTaxOfItemP, BalnSales, BalnTotalSales As String
            Dim ToatlPurchsesP, TaxTotalP, TaxTotalS, PurchseGal, PurchsesImor, SalesGal, ExportSales As String
            Dim BalanSalesP, BalanSalesPTax As String
            Dim BalanSalesC, BalanSalesCTax, TotalSalesC, TotalSalesCTax As String

            Dim BalanSalesContinueP As String
            Dim ExportPurchses, BalanPurchsesP, BalanPurchsesPTax, TotalPurchsesP, TotalPurchsesPTax, LastTaxPurchsesP, LastTaxPurchsesP0, ValueAddedTaxP As String
            Dim ExportPurchsesTax, BalanPurchsesContinueP, BalanPurchsesPTaxContinue As String

            Dim ExportSalesTax As String
            Dim Bandfst, BandSnd As String
            Dim ExportPurchsesTax0, TmpValueAddedTaxP As String
            Dim PerTax As String = ""
            ' The selected rate is appended to several row labels. For example, a rate of 15 gives
            ' " 15%".
            If CmbVAT.SelectedIndex <> 0 Then PerTax = " " & CmbVAT.Text & "%"


            ' A SUM over no rows returns NULL, which SumNet turns into 0, so an empty period
            ' produces zeros. Example: NT totals of 1000 for FrmValue 9 and 150 for FrmValue 10
            ' give SalesGal 850.
            SalesGal = Math.Round(Val(SumNet("NT", 9, "0S")) - Val(SumNet("NT", 10, "0S")), 2)
            BalanSalesContinueP = Math.Round(Val(SumNet("TT", 9, "0S") - SumNet("TT", 10, "0S")), 2)
            ExportSales = Math.Round(Val(SumNet("InVAm", "", "00P")), 2)
            ExportSalesTax = Math.Round(Val(SumNet("InVAmTax", "", "00P")), 2)
            DiscOfItemC = Math.Round(Val(SumNet("DisC", "", "00P")), 2)
            TaxOfItem = Math.Round(Val(SumNet("DisTaxC", "", "00P")), 2)

            BalanSalesC = Math.Round(Val(SumNet("NT0", 9, "00S")) - Val(SumNet("NT0", 10, "00S")), 2)
            BalanSalesCTax = Math.Round(Val(SumNet("TT0", 9, "00S") - SumNet("TT0", 10, "00S")), 2)

            BalanSalesP = Math.Round(Val(SumNet("NE", 9, "1S")) - Val(SumNet("NE", 10, "1S")), 2)
            BalanSalesPTax = Math.Round(Val(SumNet("TT", 9, "1S") - SumNet("TT", 10, "1S")), 2)

            BalnTotalSales = Math.Round(Val(SumNet("NW", 9, "000")) - Val(SumNet("NW", 10, "000")), 2)
            BalnSales = Math.Round(Val(SumNet("TW", 9, "000") - SumNet("TW", 10, "000")), 2)

            ' Total sales base is the sum of five base figures. Example: 850 + 100 + 50 + 200 + 40
            ' = 1240.
            TaxTotalS = Math.Round(Val(SalesGal) + Val(BalanSalesC) + Val(BalnTotalSales) + Val(BalanSalesP) + Val(ExportSales), 2)
            TotalSalesC = Math.Round(Val(DiscOfItemC), 2)
            ' Sales tax is the 0S tax total plus the InVAmTax voucher tax, minus the DisTaxC
            ' voucher tax. Example: 150 + 20 − 5 = 165.
            TotalSalesCTax = Math.Round(Val(BalanSalesContinueP) + Val(ExportSalesTax) - Val(TaxOfItem), 2)

            PurchseGal = Math.Round(Val(SumNet("NT", 12, "0P")) - Val(SumNet("NT", 13, "0P")), 2)
            BalanPurchsesContinueP = Math.Round(Val(SumNet("TT", 12, "0P") - SumNet("TT", 13, "0P")), 2)


            ValueAddedTaxP = Math.Round(Val(SumNet("ExAm", "", "00P")), 2)
            ExportPurchsesTax = Math.Round(Val(SumNet("ExAmTax", "", "00P")), 2)
            TmpValueAddedTaxP = Math.Round(Val(SumNet("ExVAm", "", "00P")), 2)
            ExportPurchsesTax0 = Math.Round(Val(SumNet("ExVAmTax", "", "00P")), 2)
            DiscOfItemP = Math.Round(Val(SumNet("DisP", "", "00P")), 2)
            LastTaxOfItemP = Math.Round(Val(SumNet("DisTaxP", "", "00P")), 2)

            ' TyIt splits PCType=1 purchase lines by item type: "0" keeps TypeItems<>-1 and "1"
            ' keeps TypeItems=-1.
            LastTaxPurchsesP = Math.Round(Val(SumNet("NT", 12, "1P", "0")) - Val(SumNet("NT", 13, "1P", "0")), 2)
            BalanPurchsesPTaxContinue = Math.Round(Val(SumNet("TT", 12, "1P", "0") - SumNet("TT", 13, "1P", "0")), 2)
            LastTaxPurchsesP0 = Math.Round(Val(SumNet("NT", 12, "1P", "1")) - Val(SumNet("NT", 13, "1P", "1")), 2)
            ' The sign is flipped, so a positive tax total for TypeItems=-1 items lowers
            ' TotalPurchsesP and shows as negative in its own row.
            TotalPurchsesPTax = -1 * Math.Round(Val(SumNet("TT", 12, "1P", "1") - SumNet("TT", 13, "1P", "1")), 2)

            BalanPurchsesP = Math.Round(Val(SumNet("NT0", 12, "00P")) - Val(SumNet("NT0", 13, "00P")), 2)
            BalanPurchsesPTax = Math.Round(Val(SumNet("TT0", 12, "00P") - SumNet("TT0", 13, "00P")), 2)
            ' An empty CT adds no PCType condition, but the rate filter still applies.
            ExportPurchses = Math.Round(Val(SumNet("NW", 12, "", "")) - Val(SumNet("NW", 13, "", "")), 2)
            PurchsesImor = Math.Round(Val(SumNet("TW", 12, "", "") - SumNet("TW", 13, "", "")), 2)

            ' Total purchase base adds seven figures, three of them (ValueAddedTaxP,
            ' TmpValueAddedTaxP, LastTaxPurchsesP0) coming from the expense view, vouchers and
            ' TypeItems=-1 lines.
            TaxTotalP = Math.Round(Val(PurchseGal) + Val(BalanPurchsesP) + Val(ExportPurchses) + Val(LastTaxPurchsesP) + Val(LastTaxPurchsesP0) + Val(ValueAddedTaxP) + Val(TmpValueAddedTaxP), 2)
            ToatlPurchsesP = Math.Round(Val(DiscOfItemP), 2)
            TotalPurchsesP = Math.Round(Val(BalanPurchsesContinueP) + Val(BalanPurchsesPTaxContinue) + Val(TotalPurchsesPTax) + Val(ExportPurchsesTax) + Val(ExportPurchsesTax0) - Val(LastTaxOfItemP), 2)

            ' Bone is the opening balance (credit minus debit) of the AccNoTax accounts for the
            ' financial year, with no date filter. Bandfst is the credit minus debit movement in
            ' the period on the AccNoTaxAdjest account.
            Bone = Math.Round(Val(SumNet("B", 0, "", "")), 2)
            Bandfst = Math.Round(Val(SumNet("Ed", 0, "", "")), 2)
            ' Period tax is sales tax minus purchase tax, and the remaining amount adds Bone and
            ' Bandfst. Example: 165 − 40 = 125, then 125 + 30 + (−10) = 145.
            Dim BandLast As String = Math.Round(Val(TotalSalesCTax) - Val(TotalPurchsesP), 2)
            BandSnd = Math.Round(Val(BandLast) + Val(Bone) + Val(Bandfst), 2)

            ' DebitLocal is selected twice under the alias DocNo so the table gets a numeric
            ' column for tax amounts. Details holds labels and GaneralType holds the row kind.
            Ad = New SqlDataAdapter("Select Details,DebitLocal,CreditLocal,DebitLocal as DocNo,GaneralType from MoveGaidDetails where ID =0", SqlConstring)
            cmd = New SqlCommandBuilder(Ad)
            ' Clearing before Fill stops a refresh from appending to the previous report's rows.
            Tb.Clear()
            Ad.Fill(Tb, "CashBook")

            ' Row layout: DebitLocal holds the base amount, CreditLocal the voucher deductions and
            ' DocNo the tax. GaneralType is 1 or 2 for detail rows, 0 for totals, -1 for
            ' separators and 4 for balance lines. The resulting Sr numbers are 1–7 for the sales
            ' block, 8 for the long rule, 9–15 for the purchase block, and 16 onward for the rule
            ' and balance lines. CellFormatting depends on these ranges, so adding or removing a
            ' row shifts the colouring.
            Dim TB22 As DataRow = Tb.Tables("CashBook").NewRow
            TB22("Details") = (Clsmain.GetMsg("TaxSalesReport") & PerTax)
            TB22("DebitLocal") = Math.Round(Val(SalesGal) + Val(ExportSales), 2)
            TB22("CreditLocal") = Math.Round(Val(DiscOfItemC), 2)
            ' This row's tax equals TotalSalesCTax, so the sales total row repeats it plus the
            ' zero-rated, export and non-taxable tax rows.
            TB22("DocNo") = Math.Round(Val(BalanSalesContinueP) + Val(ExportSalesTax) - Val(TaxOfItem), 2)
            TB22("GaneralType") = 1
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            ' A fixed all-zero row that keeps the sales block at seven rows.
            TB22("Details") = Clsmain.GetMsg("NotTaxSalesReportGalif")
            TB22("DebitLocal") = 0
            TB22("CreditLocal") = 0
            TB22("DocNo") = 0
            TB22("GaneralType") = 1
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            TB22("Details") = Clsmain.GetMsg("NotTaxSalesReportZero")
            TB22("DebitLocal") = Math.Round(Val(BalanSalesC), 2)
            TB22("CreditLocal") = 0
            TB22("DocNo") = Math.Round(Val(BalanSalesCTax), 2)
            TB22("GaneralType") = 1
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            TB22("Details") = Clsmain.GetMsg("TaxExports")
            TB22("DebitLocal") = Math.Round(Val(BalanSalesP), 2)
            TB22("CreditLocal") = 0
            TB22("DocNo") = Math.Round(Val(BalanSalesPTax), 2)
            TB22("GaneralType") = 1
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            TB22("Details") = Clsmain.GetMsg("NotTaxSalesReport")
            TB22("DebitLocal") = Math.Round(Val(BalnTotalSales), 2)
            TB22("CreditLocal") = 0
            TB22("DocNo") = Math.Round(Val(BalnSales), 2)
            TB22("GaneralType") = 1
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            TB22("Details") = ("------------")
            TB22("GaneralType") = -1
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            TB22("Details") = (Clsmain.GetMsg("SalesTotal") & PerTax)
            TB22("DebitLocal") = Math.Round(Val(TaxTotalS), 2)
            TB22("CreditLocal") = Math.Round(Val(TotalSalesC), 2)
            TB22("DocNo") = Math.Round(Val(TotalSalesCTax), 2)
            TB22("GaneralType") = 0
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            TB22("Details") = "ــــــــــــــــــــــــــــــــــــــــــــــــــ"
            TB22("GaneralType") = -1
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            TB22("Details") = (Clsmain.GetMsg("TaxPurchsesReport") & PerTax)
            ' The first purchase row's tax excludes the two TypeItems-split amounts, which get
            ' their own rows below. The sum of the rows still matches TotalPurchsesP.
            TB22("DebitLocal") = Math.Round(Val(PurchseGal) + Val(ValueAddedTaxP) + Val(TmpValueAddedTaxP), 2)
            TB22("CreditLocal") = Math.Round(Val(DiscOfItemP), 2)
            TB22("DocNo") = Math.Round(Val(BalanPurchsesContinueP) + Val(ExportPurchsesTax) + Val(ExportPurchsesTax0) - Val(LastTaxOfItemP), 2)
            TB22("GaneralType") = 2
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            TB22("Details") = (Clsmain.GetMsg("NotTaxPurchasReportGalif") & PerTax)
            TB22("DebitLocal") = Math.Round(Val(LastTaxPurchsesP), 2)
            TB22("CreditLocal") = 0
            TB22("DocNo") = Math.Round(Val(BalanPurchsesPTaxContinue), 2)
            TB22("GaneralType") = 1
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            TB22("Details") = (Clsmain.GetMsg("TaxImport") & PerTax)
            TB22("DebitLocal") = Math.Round(Val(LastTaxPurchsesP0), 2)
            TB22("CreditLocal") = 0
            TB22("DocNo") = Math.Round(Val(TotalPurchsesPTax), 2)
            TB22("GaneralType") = 1
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            TB22("Details") = Clsmain.GetMsg("NotTaxPurchsesReportZero")
            TB22("DebitLocal") = Math.Round(Val(BalanPurchsesP), 2)
            TB22("CreditLocal") = 0
            TB22("DocNo") = Math.Round(Val(BalanPurchsesPTax), 2)
            TB22("GaneralType") = 2
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            TB22("Details") = (Clsmain.GetMsg("NotTaxPurchsesReport") & PerTax)
            TB22("DebitLocal") = Math.Round(Val(ExportPurchses), 2)
            TB22("CreditLocal") = 0
            TB22("DocNo") = Math.Round(Val(PurchsesImor), 2)
            TB22("GaneralType") = 2
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            TB22("Details") = ("------------")
            TB22("GaneralType") = -1
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            TB22("Details") = (Clsmain.GetMsg("PurchaseTotal") & PerTax)
            TB22("DebitLocal") = Math.Round(Val(TaxTotalP), 2)
            TB22("CreditLocal") = Math.Round(Val(ToatlPurchsesP), 2)
            TB22("DocNo") = Math.Round(Val(TotalPurchsesP), 2)
            TB22("GaneralType") = 0
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            TB22("Details") = ("============")
            TB22("GaneralType") = -1
            Tb.Tables("CashBook").Rows.Add(TB22)


            TB22 = Tb.Tables("CashBook").NewRow
            ' Any language value other than "ar-Sa" gets the English label.
            If currentLanguage = "ar-Sa" Then TB22("Details") = "ــــ إجمالي قيمة الضريبة المسـتحقـة للفترة السابقة ــــ" Else TB22("Details") = "ــــ Total Tax Amount Due For The Previous Period ــــ"

            TB22("DocNo") = Math.Round(Val(Bone), 2)
            TB22("GaneralType") = 4
            Tb.Tables("CashBook").Rows.Add(TB22)
            ' Binding after the first balance row shows the table so far. Rows added later to the
            ' same DataTable appear through the binding, and reassigning the same table keeps it
            ' bound.
            DGVINVOICE.DataSource = Tb.Tables("CashBook")


            TB22 = Tb.Tables("CashBook").NewRow
            If currentLanguage = "ar-Sa" Then TB22("Details") = "ــــ إجمالي قيمة الضريبة المسـتحقـة للفترة الحـالية ــــ" Else TB22("Details") = "ــــ Total Tax Amount Due For The Current Period ــــ"
            TB22("DocNo") = Math.Round(Val(BandLast), 2)
            TB22("GaneralType") = 4
            Tb.Tables("CashBook").Rows.Add(TB22)
            DGVINVOICE.DataSource = Tb.Tables("CashBook")

            TB22 = Tb.Tables("CashBook").NewRow
            If currentLanguage = "ar-Sa" Then TB22("Details") = "ــــ إجمالي قيمة الضريبة التصحيحية للفترة السابقة ــــ" Else TB22("Details") = "ــــ Total Tax Amount Adjustments For The Previous Period ــــ"
            TB22("DocNo") = Math.Round(Val(Bandfst), 2)
            TB22("GaneralType") = 4
            Tb.Tables("CashBook").Rows.Add(TB22)
            DGVINVOICE.DataSource = Tb.Tables("CashBook")

            TB22 = Tb.Tables("CashBook").NewRow
            TB22("Details") = ("------------")
            TB22("GaneralType") = -1
            Tb.Tables("CashBook").Rows.Add(TB22)

            TB22 = Tb.Tables("CashBook").NewRow
            If currentLanguage = "ar-Sa" Then TB22("Details") = "ــــ إجمالي قيمة الضريبة المستحقة ( المتبقية ) ــــ" Else TB22("Details") = "ــــ Total Tax Payable ( Remaining ) ـــــ"
            TB22("DocNo") = Math.Round(Val(BandSnd), 2)
            TB22("GaneralType") = 0
            Tb.Tables("CashBook").Rows.Add(TB22)
            DGVINVOICE.DataSource = Tb.Tables("CashBook")

        Catch ex As Exception
            ' Any failure empties the whole table, so neither the grid nor the printout shows a
            ' partial report. FillDataGrid then disables Print because the row count is 0.
            Tb.Clear()
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' On total rows (GaneralType 0), a positive tax cell turns pink, a negative one yellow, and
    ''' zero keeps the default colour. The Details cell is then shaded by Sr: 1–7 pink for the sales
    ''' block and 9–15 green for the purchases block. Comparisons that fail on empty cells are
    ''' swallowed.
    ''' </summary>
    Private Sub DGVINVOICE_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try
            If DGVINVOICE.Rows(e.RowIndex).Cells("GaneralType").Value = 0 Then
                If Val(DGVINVOICE.Rows(e.RowIndex).Cells("DocNo").Value) > 0 Then
                    Me.DGVINVOICE(Me.DGVINVOICE.Columns("DocNo").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style().BackColor = Color.LightPink
                ElseIf Val(DGVINVOICE.Rows(e.RowIndex).Cells("DocNo").Value) < 0 Then
                    Me.DGVINVOICE(Me.DGVINVOICE.Columns("DocNo").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style().BackColor = Color.Yellow
                End If
            End If
            If DGVINVOICE.Rows(e.RowIndex).Cells("Sr").Value >= 1 And DGVINVOICE.Rows(e.RowIndex).Cells("Sr").Value <= 7 Then
                Me.DGVINVOICE(Me.DGVINVOICE.Columns("Details").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style().BackColor = Color.FromArgb(255, 192, 192)
            ElseIf DGVINVOICE.Rows(e.RowIndex).Cells("Sr").Value >= 9 And DGVINVOICE.Rows(e.RowIndex).Cells("Sr").Value <= 15 Then
                Me.DGVINVOICE(Me.DGVINVOICE.Columns("Details").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style().BackColor = Color.FromArgb(192, 255, 192)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds and runs one aggregate query chosen by Type, narrowed by Frm (the FrmValue), CT
    ''' (party and rate filters) and TyIt. It returns the Val of column N as a number. The result is
    ''' Nothing when no row is read, when Type matches no branch (the command text stays empty and
    ''' execution fails), or on any error, because the Catch swallows it. A new connection is opened
    ''' and closed on each call.
    ''' </summary>
    Public Function SumNet(ByVal Type As String, ByVal Frm As String, ByVal CT As String, Optional ByVal TyIt As String = "") As Object
        Dim cmd As SqlCommand = Nothing
        Dim Cn As SqlConnection = Nothing
        Try
            Dim FROM1 As String = DTFrom.Text
            Dim To1 As String = DTTo.Text
            Dim Ww As String = ""
            Dim DD As String = ""
            Dim Inco As String = ""
            Dim ItmCode As String = ""

            ' The branch condition is appended to every query, including "B", and for "Ed" it sits
            ' inside the MoveGaid subquery.
            If CmbBranchName.SelectedValue <> 0 Then Ww = " And BranchID=" & CmbBranchName.SelectedValue & ""

            Cn = New SqlConnection
            Cn.ConnectionString = SqlConstring
            cmd = New SqlCommand
            cmd.Connection = Cn
            If Cn.State = ConnectionState.Closed Then Cn.Open()


            ' The cost center filter uses the ID list returned by LoadTreeCostCenter and travels
            ' in ItmCode. It is applied to every query type except "B".
            If CmbCostCenter.SelectedValue = "0" Then
            Else
                Dim GetCostV As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                Dim CostCenterIN As String = " And CostCenterID  in (" & GetCostV & ") "
                ItmCode = ItmCode & CostCenterIN
            End If

            ' "0S", "00S" and "0P" keep PCType=0 or PrCuID=0 rows, while "1S" and "1P" keep
            ' PCType=1. "1P" also splits by TypeItems through TyIt. "00P", "000" and "" add no
            ' party condition.
            If CT = "0S" Or CT = "00S" Then
                Ww = Ww & " and (PCType=0 OR PrCuID=0)"
            ElseIf CT = "1S" Then
                Ww = Ww & " and PCType=1"
            ElseIf CT = "0P" Then
                Ww = Ww & " and (PCType=0 OR PrCuID=0)"
            ElseIf CT = "1P" Then
                If TyIt = "1" Then
                    Inco = " and TypeItems=-1"
                ElseIf TyIt = "0" Then
                    Inco = " and TypeItems<>-1"
                End If
                Ww = Ww & " and PCType=1"
            ElseIf CT = "00P" Then
                Ww = Ww
            End If

            ' The TaxPerItem rate filter applies only for these CT values, so "00S" and "00P"
            ' invoice queries ignore the chosen rate. The voucher and expense types below add
            ' their own PerTaxExp condition regardless of CT.
            If CT = "0S" Or CT = "000" Or CT = "0P" Or CT = "1P" Or CT = "" Then
                If CmbVAT.SelectedIndex <> 0 Then DD = DD & " And TaxPerItem=" & CmbVAT.Text & ""
            End If
            ' NT and TT cover the same lines (non-zero tax, StatsTax=1 items, invoices of the
            ' given FrmValue and date range): NT sums the net amount without tax, and TT sums the
            ' tax.
            If Type = "NT" Then
                cmd.CommandText = "Select Sum(NetDetails-TaxDetails) as N From AllInvoicesDetails " & _
                "where TaxDetails<>0 and  ItemID in (Select ItemID from Items where StatsTax=1 " & Inco & ") " & _
                "and InvoiceCode in (Select InvoiceCode from ViewAllInvoice " & _
                "where FinancialID=" & FinancialID & "  and FrmValue=" & Frm & " And DateGr BETWEEN @FromDate AND @ToDate" & Ww & ItmCode & ") " & DD & ""

            ElseIf Type = "TT" Then
                cmd.CommandText = "Select Sum(TaxDetails) as N            From AllInvoicesDetails " & _
                "where TaxDetails<>0 and  ItemID in (Select ItemID from Items where StatsTax=1 " & Inco & ") " & _
                "and InvoiceCode in (Select InvoiceCode from ViewAllInvoice " & _
                "where FinancialID=" & FinancialID & "  and FrmValue=" & Frm & " And DateGr BETWEEN @FromDate AND @ToDate" & Ww & ItmCode & ") " & DD & ""

            ElseIf Type = "NT0" Then
                ' NT0 and TT0 use zero-tax lines of StatsTax=1 items, while NW and TW below use
                ' StatsTax=0 items.
                cmd.CommandText = "Select Sum(NetDetails-TaxDetails) as N From AllInvoicesDetails " & _
                "where TaxDetails=0 and  ItemID in (Select ItemID from Items where StatsTax=1) " & _
                "and InvoiceCode in (Select InvoiceCode from ViewAllInvoice " & _
                "where FinancialID=" & FinancialID & "  and FrmValue=" & Frm & " And DateGr BETWEEN @FromDate AND @ToDate" & Ww & ItmCode & ") " & DD & ""

            ElseIf Type = "TT0" Then
                cmd.CommandText = "Select Sum(TaxDetails) as N From AllInvoicesDetails " & _
                "where TaxDetails=0 and  ItemID in (Select ItemID from Items where StatsTax=1) " & _
                "and InvoiceCode in (Select InvoiceCode from ViewAllInvoice " & _
                "where FinancialID=" & FinancialID & "  and FrmValue=" & Frm & " And DateGr BETWEEN @FromDate AND @ToDate" & Ww & ItmCode & ")" & DD & ""

            ElseIf Type = "NW" Then
                cmd.CommandText = "Select Sum(NetDetails-TaxDetails) as N From AllInvoicesDetails " & _
                "where TaxDetails=0 and  ItemID in (Select ItemID from Items where StatsTax=0) " & _
                "and InvoiceCode in (Select InvoiceCode from ViewAllInvoice " & _
                "where FinancialID=" & FinancialID & "  and FrmValue=" & Frm & " And DateGr BETWEEN @FromDate AND @ToDate" & Ww & ItmCode & ")" & DD & ""

            ElseIf Type = "TW" Then
                cmd.CommandText = "Select Sum(TaxDetails) as N From AllInvoicesDetails " & _
                "where TaxDetails=0 and ItemID in (Select ItemID from Items where StatsTax=0) " & _
                "and InvoiceCode in (Select InvoiceCode from ViewAllInvoice " & _
                "where FinancialID=" & FinancialID & "  and FrmValue=" & Frm & " And DateGr BETWEEN @FromDate AND @ToDate" & Ww & ItmCode & ") " & DD & ""

            ElseIf Type = "NE" Then
                ' NE has no item or tax condition, so it totals every line of the matching
                ' invoices.
                cmd.CommandText = "Select Sum(NetDetails-TaxDetails) as N From AllInvoicesDetails " & _
                "where InvoiceCode in (Select InvoiceCode from ViewAllInvoice " & _
                "where FinancialID=" & FinancialID & "  and FrmValue=" & Frm & " And DateGr BETWEEN @FromDate AND @ToDate" & Ww & ItmCode & ") " & DD & ""

            ElseIf Type = "B" Then
                ' Only this type ignores the date range, reading year-start balances of the
                ' configured accounts.
                cmd.CommandText = "Select sum(StartCredit-StartDebit) as N From AccountBalance " & _
                    "where FinancialID=" & FinancialID & "  and AccID in (" & AccNoTax & ") " & Ww & ""
            ElseIf Type = "Ed" Then
                cmd.CommandText = "Select Sum(CreditLocal-DebitLocal) as N From MoveGaidDetails " & _
                    "where MovementID in (select MoveID from MoveGaid where FinancialID=" & FinancialID & " " & Ww & ") And DateGr BETWEEN @FromDate AND @ToDate and AccID in (" & AccNoTaxAdjest & ") " & ItmCode & ""

            ElseIf Type = "ExAm" Then 'Tax VAT expense

                If CmbVAT.SelectedIndex <> 0 Then DD = DD & " And PerTaxExp=" & CmbVAT.Text & ""
                ' The expense and voucher types all require TaxAmountExp>0. ExAm and ExAmTax read
                ' View_ExpenssInvoice. ExVAm uses FrmValueVoucher 0 and InVAm uses 1. DisP/DisC
                ' use 2 with TypeDoc 2 or 1. Each "…Tax" variant sums only TaxAmountExp.
                cmd.CommandText = "Select Sum(Amount) as N From View_ExpenssInvoice " & _
                "where FinancialID=" & FinancialID & " and TaxAmountExp>0 and DateGr BETWEEN @FromDate AND @ToDate " & Ww & ItmCode & " " & DD & ""

            ElseIf Type = "ExAmTax" Then 'Tax VAT expense

                If CmbVAT.SelectedIndex <> 0 Then DD = DD & " And PerTaxExp=" & CmbVAT.Text & ""
                cmd.CommandText = "Select Sum(TaxAmountExp) as N From View_ExpenssInvoice " & _
                "where FinancialID=" & FinancialID & " and TaxAmountExp>0 and DateGr BETWEEN @FromDate AND @ToDate " & Ww & ItmCode & " " & DD & ""

            ElseIf Type = "ExVAm" Then 'deposit Expense

                If CmbVAT.SelectedIndex <> 0 Then DD = DD & " And PerTaxExp=" & CmbVAT.Text & ""
                cmd.CommandText = "Select Sum(VoucherAmount-TaxAmountExp) as N From ViewAllVouchers_VouchersDetails " & _
                "where FinancialID=" & FinancialID & " and DateGr BETWEEN @FromDate AND @ToDate " & _
                "and TaxAmountExp>0 and FrmValueVoucher =0  " & Ww & ItmCode & " " & DD & ""

            ElseIf Type = "ExVAmTax" Then 'deposit Expense

                If CmbVAT.SelectedIndex <> 0 Then DD = DD & " And PerTaxExp=" & CmbVAT.Text & ""
                cmd.CommandText = "Select Sum(TaxAmountExp) as N From ViewAllVouchers_VouchersDetails " & _
                "where FinancialID=" & FinancialID & " and DateGr BETWEEN @FromDate AND @ToDate " & _
                "and TaxAmountExp>0 and FrmValueVoucher =0" & Ww & ItmCode & " " & DD & ""

            ElseIf Type = "InVAm" Then 'deposit 

                If CmbVAT.SelectedIndex <> 0 Then DD = DD & " And PerTaxExp=" & CmbVAT.Text & ""
                cmd.CommandText = "Select Sum(VoucherAmount-TaxAmountExp) as N From ViewAllVouchers_VouchersDetails " & _
                "where FinancialID=" & FinancialID & " and DateGr BETWEEN @FromDate AND @ToDate " & _
                "and TaxAmountExp>0 and FrmValueVoucher =1 " & Ww & ItmCode & " " & DD & ""

            ElseIf Type = "InVAmTax" Then 'deposit 

                If CmbVAT.SelectedIndex <> 0 Then DD = DD & " And PerTaxExp=" & CmbVAT.Text & ""
                cmd.CommandText = "Select Sum(TaxAmountExp) as N From ViewAllVouchers_VouchersDetails " & _
                "where FinancialID=" & FinancialID & " and DateGr BETWEEN @FromDate AND @ToDate " & _
                "and TaxAmountExp>0 and FrmValueVoucher =1" & Ww & ItmCode & " " & DD & ""

            ElseIf Type = "DisP" Then 'deposit 

                If CmbVAT.SelectedIndex <> 0 Then DD = DD & " And PerTaxExp=" & CmbVAT.Text & ""
                cmd.CommandText = "Select Sum(VoucherAmount-TaxAmountExp) as N From ViewAllVouchers_VouchersDetails " & _
                "where FinancialID=" & FinancialID & " and DateGr BETWEEN @FromDate AND @ToDate " & _
                "and TaxAmountExp>0 and FrmValueVoucher=2 and TypeDoc=2 " & Ww & ItmCode & "" & DD & ""

            ElseIf Type = "DisTaxP" Then 'deposit 

                If CmbVAT.SelectedIndex <> 0 Then DD = DD & " And PerTaxExp=" & CmbVAT.Text & ""
                cmd.CommandText = "Select Sum(TaxAmountExp) as N From ViewAllVouchers_VouchersDetails " & _
                "where FinancialID=" & FinancialID & " and DateGr BETWEEN @FromDate AND @ToDate " & _
                "and TaxAmountExp>0 and FrmValueVoucher=2 and TypeDoc=2 " & Ww & ItmCode & "" & DD & ""

            ElseIf Type = "DisC" Then 'deposit 

                If CmbVAT.SelectedIndex <> 0 Then DD = DD & " And PerTaxExp=" & CmbVAT.Text & ""
                cmd.CommandText = "Select Sum(VoucherAmount-TaxAmountExp) as N From ViewAllVouchers_VouchersDetails " & _
                "where FinancialID=" & FinancialID & " and DateGr BETWEEN @FromDate AND @ToDate " & _
                "and TaxAmountExp>0 and FrmValueVoucher=2 and TypeDoc=1 " & Ww & ItmCode & "" & DD & ""

            ElseIf Type = "DisTaxC" Then 'deposit 

                If CmbVAT.SelectedIndex <> 0 Then DD = DD & " And PerTaxExp=" & CmbVAT.Text & ""
                cmd.CommandText = "Select Sum(TaxAmountExp) as N From ViewAllVouchers_VouchersDetails " & _
                "where FinancialID=" & FinancialID & " and DateGr BETWEEN @FromDate AND @ToDate " & _
                "and TaxAmountExp>0 and FrmValueVoucher=2 and TypeDoc=1 " & Ww & ItmCode & " " & DD & ""

            End If
            ' The dates are passed as parameters from the pickers' text. They are added for every
            ' type even though "B" does not reference them.
            cmd.Parameters.AddWithValue("@FromDate", FROM1)
            cmd.Parameters.AddWithValue("@ToDate", To1)

            Dim Dr As SqlDataReader
            Dim Ret As Object
            Dr = cmd.ExecuteReader()
            ' A NULL sum reads as DBNull, whose ToString is empty, and Val of that gives 0.
            If Dr.Read Then Ret = Val(Dr("N").ToString)
            Dr.Close()
            cmd.Dispose()
            Cn.Close()
            Return Ret
        Catch ex As Exception
        Finally
            If cmd IsNot Nothing Then cmd.Dispose()
            If Cn IsNot Nothing Then Cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' The wait form is shown and DoEvents lets it paint before the queries block the UI thread.
    ''' Print is enabled only when the grid was filled.
    ''' </summary>
    Public Sub FillDataGrid()
        Dim dd As New FrmPleaseWait
        dd.Show()
        Application.DoEvents()
        FillGridSearch()
        ' Print is enabled only when the fill produced rows, which a failed fill prevents by
        ' clearing Tb.
        BtnPrint.Enabled = Tb.Tables.Contains("CashBook") AndAlso Tb.Tables("CashBook").Rows.Count > 0
        ' Puts the current cell on the last row, the remaining-tax line.
        MoveRow()
        Clsmain.DBOperation()
        dd.Close()
    End Sub
    Private Sub MoveRow()
        Try
            ' Guarded by the row count because an empty grid has no last row to select.
            If DGVINVOICE.Rows.Count > 0 Then DGVINVOICE.CurrentCell = DGVINVOICE("Details", DGVINVOICE.Rows.Count - 1)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds column G across all grid rows onto the starting value TN, skipping DBNull cells, and
    ''' rounds to 2 places. Example: TN "0" with cells 10.5, null and 4.25 gives 14.75.
    ''' </summary>
    Public Function SUMTotal(ByVal TN As String, ByVal G As String)
        For Each ROW As DataGridViewRow In DGVINVOICE.Rows
            If IsDBNull(ROW.Cells("" & G & "").Value) Then Continue For
            TN = Val(ROW.Cells("" & G & "").Value) + Val(TN)
        Next
        Return Math.Round(Val(TN), 2)
    End Function

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F7 acts as Show and F4 as Print, each only while its button is enabled. Escape closes the
    ''' form. Every key then goes on to the base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F7 Then
            If BtnShow.Enabled Then FillDataGrid()
        End If
        If keyData = Keys.F4 Then
            ' When Print is disabled, F4 returns False at once without the base call.
            If BtnPrint.Enabled Then Call BTNPRINTED() Else Exit Function
        End If
        If keyData = Keys.Escape Then Me.Close()
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Having a handler stops the grid from showing its default data-error dialog. The handler
    ''' itself does nothing.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try
        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub
    Private Sub BtnShow_Click(sender As System.Object, e As System.EventArgs) Handles BtnShow.Click
        FillDataGrid()
    End Sub
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Print is disabled first so repeated presses cannot open extra reports. It stays disabled
    ''' until the next FillDataGrid, even when an error is swallowed here.
    ''' </summary>
    Public Function BTNPRINTED()
        Try

            BtnPrint.Enabled = False
            Dim FROM1 As String = DTFrom.Text
            Dim To1 As String = DTTo.Text
            Dim Report As String = ""
            Dim TitleReport As String = ""
            ' Only "ar-Sa" and "en-Us" pick a report file, and any other language leaves Report
            ' and the title empty.
            If currentLanguage = "ar-Sa" Then
                Report = Application.StartupPath & "\TaxBookDay.rpt"
                TitleReport = " نموذج إقرار ضريبة القيمة المضافة  من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
            ElseIf currentLanguage = "en-Us" Then
                Report = Application.StartupPath & "\TaxBookDayEng.rpt"
                TitleReport = " Report Approval Of VAT  From Date : " & DTFrom.Text & " To Date : " & DTTo.Text & ""
            End If
            Dim ClsRp As New Reports.ClsReport
            ' The report reads the current Tb, so it reflects the last fill, not the current
            ' filter settings.
            ClsRp.SetvaluesForReport("", Tb, Report, "CashBook")
            Dim Frm As New Reports.FrmMainReport
            Dim VchNumber As String = ""
            ' The header shows the name of the global BranchID branch, not the branch chosen in
            ' the combo.
            VchNumber = Clsmain.GetEnter4("BranchsAndWarehouse", "BWBrWaName", "BWCode", BranchID)
            Frm.GetValue5("9", TitleReport, "", VchNumber, "")
            Frm.Show()
        Catch ex As Exception
        End Try
    End Function
    Private Sub FrmReportTaxBook_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        FillDataGrid()
        ' The grid is filled before permissions load, using the combo's initial branch. The
        ' permission string is then looked up for the logged-in user and the selected branch.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", CmbBranchName.SelectedValue)
        SetThisFormPermissions()

    End Sub
    Private Sub SetThisFormPermissions()
        Dim ClsPermissions As New Classes.ClsPermissions
        ' The branch combo stays editable only when permission 373 is present.
        CmbBranchName.Enabled = ClsPermissions.HasPermission(PermissionString, 373)

    End Sub
    ''' <summary>
    ''' Pressing Ctrl opens the search form in mode "16". A result of "0" means nothing was chosen.
    ''' Otherwise the branch is set and the cost centers reloaded. On Error Resume Next carries on
    ''' past any failing step.
    ''' </summary>
    Private Sub CmbBranchName_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CmbBranchName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FrmSearch As New BasicData.FrmSearchData
                FrmSearch.Frm = "16"
                FrmSearch.ShowDialog()
                If FrmSearch.NOR = "0" Then Exit Sub
                Me.CmbBranchName.SelectedValue = FrmSearch.NOR
                FillCostCenter()
        End Select
    End Sub
    ''' <summary>
    ''' The same Ctrl search is used for cost centers in mode "1", and focus returns to the combo
    ''' afterwards.
    ''' </summary>
    Private Sub CmbCostCenter_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FrmSearch As New BasicData.FrmSearchData
                FrmSearch.Frm = "1"
                FrmSearch.ShowDialog()
                If FrmSearch.NOR = "0" Then Exit Sub
                Me.CmbCostCenter.SelectedValue = FrmSearch.NOR
                CmbCostCenter.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Only the cost center list follows a branch change, and the figures refresh on the next Show
    ''' or F7.
    ''' </summary>
    Private Sub CmbBranchName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranchName.SelectionChangeCommitted
        FillCostCenter()
    End Sub
End Class
