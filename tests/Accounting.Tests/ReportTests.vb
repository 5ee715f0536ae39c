Imports System.Data.SqlClient
Imports Xunit

''' <summary>
''' The books the reports read, written as the voucher and journal forms write them (the vouchers' tables and their
''' posted journal lines), the balances rebuilt as FrmReportMentenChartAccount rebuilds them, and what a print hands
''' to FrmMainReport.
''' </summary>
Friend Module Books
    ''' <summary>
    ''' March of 2024 as yyyy/MM/dd text, the same format the seeded rows use. Show types them
    ''' straight into the forms' date boxes.
    ''' </summary>
    Public Const From As String = "2024/03/01", Till As String = "2024/03/31"

    ''' <summary>A statement with its values as @p0, @p1 …</summary>
    Sub Exec(ByVal Con As String, ByVal Sql As String, ByVal ParamArray Values() As Object)
        ' Every statement opens and closes its own connection, so seeding steps leave no
        ' connection open.
        Using Cn As New SqlConnection(Con)
            Cn.Open()
            Dim Cmd As New SqlCommand(Sql, Cn)
            For i = 0 To Values.Length - 1
                ' Names follow position, so Values(0) is @p0. AddWithValue takes the SQL type from
                ' the value's type.
                Cmd.Parameters.AddWithValue("@p" & i, Values(i))
            Next
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>A posted journal entry; each line is account, debit, credit, cost centre.</summary>
    Sub Journal(ByVal Con As String, ByVal MoveID As Integer, ByVal GaneralType As Integer, ByVal DocNo As String, ByVal DateGr As String, ByVal ParamArray Lines()() As Object)
        ' Total is the sum of the debit column and is written as both DebitGaid and CreditGaid.
        ' For Seed's first entry that is 0 + 150 = 150.
        Dim Total = Lines.Sum(Function(L) CDec(L(1)))
        ' @p0 fills both MoveID and MoveCode, so the entry's number equals its ID.
        Exec(Con, "insert into MoveGaid (MoveID,MoveCode,BranchID,TimeGa,DateGr,DateHi,MoveGaidType,Done,UserID,DebitGaid,CreditGaid,FinancialID) values (@p0,@p0,1,'10:00:00',@p1,'',1,1,1000,@p2,@p2,1)", MoveID, DateGr, Total)
        For Each L In Lines
            ' Details is "Entry " followed by the document number, which the statement of account
            ' reads back as "Entry 1".
            Exec(Con, "insert into MoveGaidDetails (MovementID,AccID,DocNo,DateGr,DateHi,Details,DebitLocal,CreditLocal,GaneralType,CostCenterID) values (@p0,@p1,@p2,@p3,'',@p4,@p5,@p6,@p7,@p8)",
                 MoveID, L(0), DocNo, DateGr, "Entry " & DocNo, L(1), L(2), GaneralType, L(3))
        Next
    End Sub

    ''' <summary>A voucher of a kind (FrmValueVoucher: 0 payment, 1 receipt, 2 discount, 3 promissory, 4 bank deposit) with one line.</summary>
    Sub Voucher(ByVal Con As String, ByVal VoucherID As Integer, ByVal Kind As Integer, ByVal Code As Integer, ByVal DateGr As String, ByVal FromAcc As String, ByVal ToAcc As String, ByVal Amount As Decimal,
                Optional ByVal TypeDoc As Integer = 0, Optional ByVal CostCenter As Integer = 0, Optional ByVal BankID As Integer = 0, Optional ByVal CheckNo As String = "", Optional ByVal StatsPay As Integer = 0)
        ' @p3 fills DateGr, DateVoucher and RefDocDate. Every voucher is written posted (Done=1)
        ' for user 1000 and FinancialID 1.
        Exec(Con, "insert into AllVouchers (VoucherID,VoucherCode,BranchID,UserID,FrmValueVoucher,DateGr,DateHi,DateVoucher,FromAccID,VoucherDetails,Done,VoucherTotal,RefDocNo,RefDocDate,FinancialID,SalesManCode) values (@p0,@p1,1,1000,@p2,@p3,'',@p3,@p4,@p5,1,@p6,'',@p3,1,0)",
             VoucherID, Code, Kind, DateGr, FromAcc, "Voucher " & Code, Amount)
        ' The single line carries the whole amount and takes the voucher date as its CheckDate.
        Exec(Con, "insert into AllVouchersDetails (VoucherID,ToAccID,VoucherDescriptions,VoucherAmount,TypeDoc,CostCenterID,BankID,CheckNo,CheckDate,StatsPay) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9)",
             VoucherID, ToAcc, "Line " & Code, Amount, TypeDoc, CostCenter, BankID, CheckNo, DateGr, StatsPay)
    End Sub

    ''' <summary>
    ''' March: a receipt of 150 from the customers into the cash box (cost centre 3), a payment of 40 of general
    ''' expenses (cost centre 3), a journal entry of 500 capital into the bank, a cheque of 300 paid to the suppliers,
    ''' a discount of 10 allowed to the customers, a deposit of 100 from the bank into the cash box (under collection),
    ''' a promissory note of 100 from the customers in two instalments; April: a receipt of 70.
    ''' </summary>
    Sub Seed(ByVal Con As String)
        ' Receipt code 1: 150 from the cash box 1101 to the customers 1103. Its journal below
        ' credits the customers under cost centre 3.
        Voucher(Con, 1, 1, 1, "2024/03/10", "1101", "1103", 150, CostCenter:=3)
        Journal(Con, 1, 15, "1", "2024/03/10", {"1103", 0, 150, 3}, {"1101", 150, 0, 0})
        ' Payment code 1 of 40 to general expenses 5101. Cost centre 3 then holds 150 credit and
        ' 40 debit, 110 in all.
        Voucher(Con, 2, 0, 1, "2024/03/12", "1101", "5101", 40, CostCenter:=3)
        Journal(Con, 2, 14, "1", "2024/03/12", {"5101", 40, 0, 3}, {"1101", 0, 40, 0})
        ' Entry 3 has no voucher. It debits the bank 1102 with 500 and credits equity 3101.
        Journal(Con, 3, 16, "3", "2024/03/15", {"1102", 500, 0, 0}, {"3101", 0, 500, 0})
        ' Voucher ID 8 is payment code 2, a cheque (TypeDoc 2) numbered 555 from the bank. Its
        ' journal entry is number 5.
        Voucher(Con, 8, 0, 2, "2024/03/25", "1102", "2101", 300, TypeDoc:=2, BankID:=2, CheckNo:="555")
        Journal(Con, 5, 14, "2", "2024/03/25", {"2101", 300, 0, 0}, {"1102", 0, 300, 0})
        ' The discount, deposit and promissory vouchers get no journal entry. So the March entries
        ' total 150 + 40 + 500 + 300 = 990, the ledger totals the tests expect.
        Voucher(Con, 5, 2, 1, "2024/03/20", "", "1103", 10, TypeDoc:=1)
        Voucher(Con, 6, 4, 1, "2024/03/22", "1102", "1101", 100, StatsPay:=1)
        Voucher(Con, 7, 3, 1, "2024/03/05", "1103", "1103", 60, CheckNo:="1")
        ' The promissory note's second instalment: a line of 40 dated 2024/05/05, next to the
        ' first line of 60 dated 2024/03/05.
        Exec(Con, "insert into AllVouchersDetails (VoucherID,ToAccID,VoucherAmount,CheckNo,CheckDate,PromissoryStats) values (7,'1103',40,'2','2024/05/05',1)")
        ' The total becomes 60 + 40 = 100, and the due date becomes 2024/06/05.
        Exec(Con, "update AllVouchers set VoucherTotal=100, RefDocDate='2024/06/05' where VoucherID=7")
        ' The April receipt of 70 lies outside From..Till. Reports limited to March leave it out,
        ' and those reaching April or later add it: the cash box goes to 150 − 40 + 70 = 180.
        Voucher(Con, 4, 1, 2, "2024/04/20", "1101", "1103", 70)
        Journal(Con, 4, 15, "2", "2024/04/20", {"1103", 0, 70, 0}, {"1101", 70, 0, 0})
    End Sub

    ''' <summary>
    ''' Two cars as FrmFxiedAsset writes them, each with its depreciation of March; the second sold on 28 March for 500.
    ''' </summary>
    Sub SeedAssets(ByVal Con As String)
        ' Cars and accumulated depreciation are added under 11, and depreciation under 5, so the
        ' asset rows below can point at them.
        Exec(Con, "insert into TreeAccount (AccID,AccName,AccNameEng,MainFinalAccount,MainAccountNo,MainOrSub,LevelAccount) values ('1201',N'سيارات',N'Cars',0,'11',1,3),('1202',N'مجمع الإهلاك',N'Accumulated depreciation',0,'11',1,3),('5102',N'الإهلاك',N'Depreciation',1,'5',1,2)")
        ' Asset 1 costs 1200 and was bought in March. Asset 2 costs 600 and was bought in 2023; it
        ' has AssetStats 1, DateRemove 2024/03/28 and AmountRemove 500.
        Exec(Con, "insert into FxiedAssets (AssetID,AssetCode,BranchID,ProviderName,AssetNo,PurchasePrice,PurchaseDate,DatestrartDep,PerDep,GroupNo,AccID,AccExID,AccDeID,UserID,CostCenterID,AssetStats,DateRemove,AmountRemove,Notes,Location) values " &
             "(1,1,1,N'Dealer',N'A-1',1200,'2024/03/01','2024/03/01',10,0,'1201','5102','1202',1000,0,0,'',0,N'',N''),(2,2,1,N'Dealer',N'A-2',600,'2023/01/01','2023/01/01',10,0,'1201','5102','1202',1000,0,1,'2024/03/28',500,N'',N'')")
        ' March depreciation: 10 for asset 1, and 20 for asset 2 up to its disposal date.
        Exec(Con, "insert into FxiedAssetsDetails (AssetID,AssetNo,BranchID,FinancialID,FromDate,ToDate,AccAmount,SubAmountValue) values (1,1,1,1,'2024/03/01','2024/03/31',10,1),(2,2,1,1,'2024/03/01','2024/03/28',20,1)")
    End Sub

    ''' <summary>A sales invoice of 100 + 15 VAT to a customer and a cash purchase invoice of 200 + 30 VAT, in March.</summary>
    Sub SeedInvoices(ByVal Con As String)
        Exec(Con, "insert into ProviderCustomers (ProviderCustomerID,ProviderCustomerCode,BranchID,PCName,PCNameEng,FrmValueCust,PCType,AccID,TaxNo) values (1,1,1,N'Client',N'Client',0,0,'1103','300000000000003')")
        Exec(Con, "insert into Items (ItemID,ItemName,ItemNameEng,StatsTax,TypeItems) values ('I1',N'Item',N'Item',1,0)")
        ' Both invoices have InvoiceID 1 and differ by FrmValue (9 and 12). The purchase has
        ' PrCuID 0 and so no customer name.
        Exec(Con, "insert into AllInvoices (InvoiceCode,InvoiceID,BranchID,PrCuID,UserID,FinancialID,DateGr,TimeIN,PayType,FrmValue,TotalInv,NetInv,TaxAmount,CostCenterID) values " &
             "(1,1,1,1,1000,1,'2024/03/18','11:00',0,9,100,115,15,0),(2,1,1,0,1000,1,'2024/03/19','12:00',0,12,200,230,30,0)")
        ' Each line's totals equal its invoice's totals: 100 + 15 = 115 and 200 + 30 = 230.
        Exec(Con, "insert into AllInvoicesDetails (InvoiceCode,ItemID,Quantity,TotalDetails,NetDetails,TaxDetails,TaxPerItem) values (1,'I1',2,100,115,15,15),(2,'I1',4,200,230,30,15)")
    End Sub

    ''' <summary>Runs the rebuild of balances (FrmReportMentenChartAccount) and waits for it to close itself.</summary>
    Sub Rebuild()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmReportMentenChartAccount
            F.Show()
            ' A 60-second bound makes a stalled rebuild fail the assertion below instead of
            ' hanging the test run.
            Dim Until = Now.AddSeconds(60)
            While Not F.IsDisposed AndAlso Now < Until
                ' DoEvents runs the form's pending messages on this thread so its work and closing
                ' can go on. Sleep keeps the loop from spinning.
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
            Assert.True(F.IsDisposed, "the rebuild did not finish")
        End Using
    End Sub

    ''' <summary>Logs in with the books of March and April seeded.</summary>
    Function Open() As String
        Dim Con = TestSession.Login()
        ' The user's fixed cost centre and salesman (UserDataPermission, 0: none).
        Accounting.ModAccounting.CostCenterPosID = "0"
        Accounting.ModAccounting.SalesmanPosID = "0"
        Seed(Con)
        Return Con
    End Function

    ''' <summary>Shows a report form with the dates of March.</summary>
    Function Show(Of T As {Form, New})(Optional ByVal Dates As Boolean = True) As T
        ' The New constraint lets the report form be built from its type alone.
        Dim F As New T
        F.Show()
        Application.DoEvents()
        ' Pass False for forms that have no DTFrom or DTTo, or whose dates the test sets itself.
        If Dates Then
            Ctl(F, "DTFrom").Text = From
            Ctl(F, "DTTo").Text = Till
        End If
        Return F
    End Function

    ''' <summary>The rows of a query as "cell,cell ; cell,cell".</summary>
    Function Dump(ByVal Con As String, ByVal Sql As String) As String
        Dim T As New DataTable
        ' Fill opens and closes the connection itself.
        Call New SqlDataAdapter(Sql, Con).Fill(T)
        ' Each value goes through Cell, so numbers read the same on any culture.
        Return String.Join(" ; ", T.Rows.Cast(Of DataRow).Select(Function(R) String.Join(",", R.ItemArray.Select(Function(x) Cell(x)))))
    End Function

    Function Ctl(ByVal F As Form, ByVal Name As String) As Object
        ' Find with True searches nested containers too. First throws if no control has the name,
        ' which fails the test.
        Return F.Controls.Find(Name, True).First()
    End Function

    ''' <summary>The grid's rows as "cell|cell|…" of the named columns, without the separator row ("=====", "-----") above the totals.</summary>
    Function Rows(ByVal Grid As DataGridView, ByVal ParamArray Columns() As String) As String()
        ' A column is matched by DataPropertyName or by Name. A name absent from the grid makes
        ' First throw.
        Dim Index = Columns.Select(Function(C) Grid.Columns.Cast(Of DataGridViewColumn).First(Function(G) G.DataPropertyName = C OrElse G.Name = C).Index).ToArray()
        ' The grid's blank row for adding is dropped along with separator rows.
        Return Grid.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow AndAlso Not Separator(R)).Select(Function(R) String.Join("|", Index.Select(Function(I) Cell(R.Cells(I).Value)))).ToArray()
    End Function

    ''' <summary>A row of "=====" or "-----" marks and numbers only, with no name in it.</summary>
    Function Separator(ByVal R As DataGridViewRow) As Boolean
        Dim Texts = R.Cells.Cast(Of DataGridViewCell).Select(Function(C) Cell(C.Value)).ToList()
        ' A row like "=====", "0", "" is a separator. A row that also holds "Total" is kept,
        ' because its letters rule it out.
        Return Texts.Any(Function(T) T.Length >= 3 AndAlso T.All(Function(Ch) Ch = "="c OrElse Ch = "-"c)) AndAlso Not Texts.Any(Function(T) T.Any(Function(Ch) Char.IsLetter(Ch)))
    End Function

    Function Cell(ByVal V As Object) As String
        If V Is Nothing OrElse IsDBNull(V) Then Return ""
        ' "0.##" with the invariant culture: 150.00 becomes "150", -500 stays "-500" and 12.5
        ' stays "12.5", always with a dot.
        If TypeOf V Is Decimal OrElse TypeOf V Is Double OrElse TypeOf V Is Single Then Return CDec(V).ToString("0.##", Globalization.CultureInfo.InvariantCulture)
        Return V.ToString()
    End Function

    ''' <summary>
    ''' Clicks the print button, answers No to FrmMainReport's "print now?" so it stays open as a preview, and returns
    ''' the report file and the named table (with rows) that it was handed.
    ''' </summary>
    Function Print(ByVal F As Form, ByVal Table As String, Optional ByVal Button As String = "BtnPrint") As Tuple(Of String, DataTable)
        ' No is answered only during the click. The boxes are disposed before the report is read.
        Using Boxes As New MessageBoxes(DialogResult.No)
            CType(Ctl(F, Button), Button).PerformClick()
            Application.DoEvents()
        End Using
        ' The last FrmMainReport open is the one this click created.
        Dim Main = Application.OpenForms.Cast(Of Form).Last(Function(X) TypeOf X Is Reports.FrmMainReport)
        Dim Doc As Object = CType(Main.Controls.Find("CrystalReportViewer1", True).First(), Object).ReportSource
        ' Backslashes become slashes so GetFileName strips a Windows-style folder path also where
        ' "\" is not a path separator.
        Dim Result = Tuple.Create(IO.Path.GetFileName(CStr(Doc.FileName).Replace("\", "/")), CType(Doc.DataSource, DataSet).Tables(Table))
        Main.Close()
        ' An empty table fails here, so each caller gets a print with rows in it.
        Assert.NotEmpty(Result.Item2.Rows)
        Return Result
    End Function
End Module

''' <summary>One test a report: rows and totals between two dates, and the print handed to FrmMainReport.</summary>
Public Class ReportTests

    <Fact>
    Public Sub GeneralLedger()
        Open()
        ' The ledger reads the rebuilt balances, so Rebuild runs after Seed and before the form
        ' opens.
        Rebuild()
        Dim F = Show(Of Accounting.FrmAccountLedger)()
        F.CmbAccountName.SelectedIndex = 0
        F.BtnShow.PerformClick()
        ' Assets: debit 150 cash + 500 bank = 650, credit 40 + 300 + 150 customers = 490, and 650
        ' − 490 = 160. All classes sum to 990 a side, and the April receipt is outside the dates.
        Assert.Equal({"1|Assets|0|650|490|160", "2|Liabilities|0|300|0|300", "3|Equity|0|0|500|-500", "4|Revenues|0|0|0|0", "5|Expenses|0|40|0|40", "|Total|0|990|990|0"},
                     Rows(F.DGVINVOICE, "AccID", "AccName", "StartDebit", "BalanceDebit", "BalanceCredit", "Bal"))
        Dim P = Print(F, "ViewChartOfAccount")
        Assert.Equal("CardAccountLedgerEng.rpt", P.Item1)
        Assert.Equal(7, P.Item2.Rows.Count)
        F.Close()
    End Sub

    <Fact>
    Public Sub ReceiptVouchers()
        Open()
        Dim F = Show(Of Accounting.FrmReportOfVouchersReceipt)()
        F.CmbAccountName.SelectedIndex = 0
        F.BtnShow.PerformClick()
        ' Only receipt code 1 falls in March. The April receipt of 70 is not listed.
        Assert.Equal({"1|2024/03/10|Cash box|1103|Customers|150", "||||Total|150"},
                     Rows(F.DGVINVOICE, "VoucherCode", "DateGr", "FromAccount", "ToAccID", "AccName", "VoucherTotal"))
        Dim P = Print(F, "ViewAllVouchers")
        Assert.Equal("ReportOfPaymentVouchersEng.rpt", P.Item1)
        Assert.Equal(3, P.Item2.Rows.Count)
        F.Close()
    End Sub

    <Fact>
    Public Sub ReceiptVouchersByAccountName()
        Dim Con = Open()
        ' A second March receipt, code 3, of 20 from the bank to the customers.
        Voucher(Con, 9, 1, 3, "2024/03/11", "1102", "1103", 20)
        Using Boxes As New MessageBoxes()
            Dim F = Show(Of Accounting.FrmReportOfVouchersReceipt)()
            F.CmbAccountName.SelectedIndex = 0
            F.DUOrder.SelectedIndex = 0
            F.BtnShow.PerformClick()
            ' With DUOrder at its first entry the bank's receipt comes before the cash box's. Sr
            ' numbers the rows, and 20 + 150 = 170.
            Assert.Equal({"1|3|Bank|20", "2|1|Cash box|150", "|||170"}, Rows(F.DGVINVOICE, "Sr", "VoucherCode", "FromAccount", "VoucherTotal"))
            Assert.Empty(Boxes.Texts)
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ReceiptVouchersByLine()
        Open()
        Dim F = Show(Of Accounting.FrmReportOfVouchersReceiptComposite)()
        F.CmbAccountName.SelectedIndex = 0
        F.BtnShow.PerformClick()
        Assert.Equal({"1|2024/03/10|Cash box|1103|Customers|Line 1|150", "||||Total||150"},
                     Rows(F.DGVINVOICE, "VoucherCode", "DateGr", "FromAccount", "ToAccID", "AccName", "VoucherDetails", "VoucherTotal"))
        Assert.Equal(3, Print(F, "ViewAllVouchers").Item2.Rows.Count)
        F.Close()
    End Sub

    <Fact>
    Public Sub PaymentVouchers()
        Open()
        Dim F = Show(Of Accounting.FrmReportOfVouchersPayment)()
        F.CmbAccountName.SelectedIndex = 0
        F.BtnShow.PerformClick()
        ' Payments 40 (code 1) and the 300 cheque (code 2); 40 + 300 = 340.
        Assert.Equal({"1|2024/03/12|Cash box|5101|General expenses|40", "2|2024/03/25|Bank|2101|Suppliers|300", "||||Total|340"},
                     Rows(F.DGVINVOICE, "VoucherCode", "DateGr", "FromAccount", "ToAccID", "AccName", "VoucherTotal"))
        Assert.Equal(4, Print(F, "ViewAllVouchers").Item2.Rows.Count)
        F.Close()
    End Sub

    <Fact>
    Public Sub PaymentVouchersByLine()
        Open()
        Dim F = Show(Of Accounting.FrmReportOfVouchersPaymentComposite)()
        F.CmbAccountName.SelectedIndex = 0
        F.BtnShow.PerformClick()
        Assert.Equal({"1|2024/03/12|5101|General expenses|40", "2|2024/03/25|2101|Suppliers|300", "|||Total|340"},
                     Rows(F.DGVINVOICE, "VoucherCode", "DateGr", "ToAccID", "AccName", "VoucherTotal"))
        Assert.Equal(4, Print(F, "ViewAllVouchers").Item2.Rows.Count)
        F.Close()
    End Sub

    <Fact>
    Public Sub DiscountVouchers()
        Open()
        Dim F = Show(Of Accounting.FrmReportOfVouchersDiscount)()
        F.BtnShow.PerformClick()
        ' The discount voucher of 10 has no FromAccID, and only the customers' account 1103 is
        ' shown.
        Assert.Equal({"1|2024/03/20|1103|Customers|10", "|||Total|10"}, Rows(F.DGVINVOICE, "VoucherCode", "DateGr", "ToAccID", "AccName", "VoucherTotal"))
        Assert.Equal(3, Print(F, "ViewAllVouchers").Item2.Rows.Count)
        F.Close()
    End Sub

    <Fact>
    Public Sub PromissoryNotes()
        Open()
        Dim F = Show(Of Accounting.FrmReportOfVouchersPromissory)()
        F.BtnShow.PerformClick()
        ' The note shows the total of 100 and the due date that Seed wrote over the first ones.
        Assert.Equal({"1|2024/03/05|2024/06/05|Customers|100", "|||Total|100"}, Rows(F.DGVINVOICE, "VoucherCode", "DateGr", "RefDocDate", "AccName", "VoucherTotal"))
        Assert.Equal("ReportOfPromissoryVouchersEng.rpt", Print(F, "ViewAllVouchers").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub PromissoryInstalments()
        Open()
        Dim F = Show(Of Accounting.FrmReportOfVouchersPromissoryInstall)()
        F.BtnShow.PerformClick()
        ' One row per instalment. The third column shows each line's seeded CheckDate (03/05, then
        ' 05/05), and 60 + 40 = 100.
        Assert.Equal({"1|2024/03/05|2024/03/05|60", "1|2024/03/05|2024/05/05|40", "|||100"}, Rows(F.DGVINVOICE, "VoucherCode", "DateGr", "RefDocDate", "VoucherTotal"))
        Assert.Equal("ReportOfPromissoryVouchersInstallEng.rpt", Print(F, "ViewAllVouchers").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub BankDeposits()
        Open()
        Dim F = Show(Of Accounting.FrmReportOfDopsitBankComposite)()
        F.CmbAccountName.SelectedIndex = 0
        F.BtnShow.PerformClick()
        ' The deposit was seeded with StatsPay 1, shown here as Under collection.
        Assert.Equal({"1|2024/03/22|Bank|Cash box|Under collection|100", "|||Total||100"}, Rows(F.DGVINVOICE, "VoucherCode", "DateGr", "FromAccount", "AccName", "MDDName", "VoucherTotal"))
        Assert.Equal("ReportOfBankDepositsEng.rpt", Print(F, "ViewAllVouchers").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub Cheques()
        Open()
        Dim F = Show(Of Accounting.FrmReportOfChecks)()
        F.BtnShow.PerformClick()
        ' Only the payment of 300 with cheque 555 from the bank is listed.
        Assert.Equal({"2|555|2024/03/25|Bank|Suppliers|300", "||||Total|300"}, Rows(F.DGVINVOICE, "VoucherCode", "CheckNo", "DateGr", "FromAccount", "AccName", "VoucherTotal"))
        Assert.Equal("ReportOfCheckVouchersEng.rpt", Print(F, "ViewAllVouchers").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub DayBook()
        Open()
        Dim F = Show(Of Accounting.FrmReportOfBookDayMovementsGaid)()
        F.CmbAccountName.SelectedIndex = 0
        F.BtnShow.PerformClick()
        Dim Shown = Rows(F.DGVINVOICE, "AccID", "DateGrD", "DebitLocal", "CreditLocal")
        ' Four March entries of two lines each plus the totals row make 9. The April line of 70 is
        ' absent.
        Assert.Equal(9, Shown.Length)
        Assert.Contains("1102|2024/03/15|500|0", Shown)
        Assert.DoesNotContain("1101|2024/04/20|70|0", Shown)
        Assert.Equal("||990|990", Shown.Last())
        Dim P = Print(F, "ViewMovementsEntry")
        Assert.Equal("ReportOfMovementEntryEng.rpt", P.Item1)
        Assert.Equal(10, P.Item2.Rows.Count)
        F.Close()
    End Sub

    <Fact>
    Public Sub JournalEntries()
        Open()
        Dim F = Show(Of Accounting.FrmReportOfMovementsGaid)()
        F.BtnShow.PerformClick()
        ' Entry 4 is dated April, so the March list skips from 3 to 5, and 150 + 40 + 500 + 300 =
        ' 990.
        Assert.Equal({"1|2024/03/10|150|150", "2|2024/03/12|40|40", "3|2024/03/15|500|500", "5|2024/03/25|300|300", "||990|"}, Rows(F.DGVINVOICE, "MoveCode", "DateGr", "DebitGaid", "CreditGaid"))
        Assert.Equal("ReportOfDetialsMovementEntryEng.rpt", Print(F, "ViewGaidEntry").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub ReportsStayEmptyWithoutTheShowRight()
        Dim Con = Open()
        ' The show rights of the day book and journal entries (268), bank deposits (778), employees' accounts (214)
        ' and fund balances (401) taken away: opening the form lists nothing, as its Show button and F7 cannot.
        Dim Rights = CStr(TestSession.Scalar(Con, "select PermssisonString from UserDataPermission where UserID=1000 and BranchID=1")).ToCharArray()
        ' PermssisonString has one character per right, with right N at index N − 1.
        For Each No In {268, 778, 214, 401}
            Rights(No - 1) = "0"c
        Next
        Exec(Con, "update UserDataPermission set PermssisonString=@p0 where UserID=1000 and BranchID=1", New String(Rights))
        For Each F As Form In {New Accounting.FrmReportOfBookDayMovementsGaid, New Accounting.FrmReportOfMovementsGaid, New Accounting.FrmReportOfDopsitBankComposite,
                               New Accounting.FrmReportAccountEmployment, New Accounting.FrmAccountFundBalance}
            F.Show()
            Application.DoEvents()
            ' The form's own controls (a user control on the bank deposits form holds a BtnShow of its own).
            Dim Own = Function(Name As String) F.GetType().GetProperty(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F)
            Assert.False(CType(Own("BtnShow"), Button).Enabled, F.Name)
            Assert.Equal(0, CType(Own("DGVINVOICE"), DataGridView).Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
            F.Close()
        Next
    End Sub

    <Fact>
    Public Sub SearchJournalEntries()
        Open()
        Dim F = Show(Of Accounting.FrmReportOfSearchGaid)()
        F.BtnShow.PerformClick()
        Assert.Equal({"1|2024/03/10|150", "2|2024/03/12|40", "3|2024/03/15|500", "5|2024/03/25|300"}, Rows(F.DGVINVOICE, "MoveCode", "DateGr", "DebitGaid"))
        F.TxtFromNo.Text = "2"
        F.TxtToNo.Text = "3"
        F.BtnShow.PerformClick()
        ' The number range is inclusive at both ends: entries 2 and 3.
        Assert.Equal({"2|2024/03/12|40", "3|2024/03/15|500"}, Rows(F.DGVINVOICE, "MoveCode", "DateGr", "DebitGaid"))
        F.Close()
    End Sub

    <Fact>
    Public Sub CostCentreBalances()
        Open()
        Dim F = Show(Of Accounting.FrmReportOfBalanceCostCenter)()
        F.BtnShow.PerformClick()
        ' Cost centre 3 has 40 debit (expenses) and 150 credit (customers), shown as 150 − 40 =
        ' 110.
        Assert.Equal({"1|General cost center|0|40|150|110", "|Total|0|40|150|110"}, Rows(F.DGVINVOICE, "AccNo", "AccName", "OpenB", "Debit", "Credit", "Bal"))
        Assert.Equal("ReportBalanceCostCenterAllEng.rpt", Print(F, "ViewBalanceCostCenter").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub CostCentreMovements()
        Open()
        Dim F = Show(Of Accounting.FrmReportOfMovementCostCenter)()
        F.CmbAccountName.SelectedIndex = 0
        F.BtnShow.PerformClick()
        ' Per account the balance is credit less debit: customers 150, expenses −40, closing 110.
        Assert.Equal({"1103|Customers|0|0|150|150", "5101|General expenses|0|40|0|-40", "|Closing balance|0|40|150|110"}, Rows(F.DGVINVOICE, "AccNo", "AccName", "OpenB", "Debit", "Credit", "Bal"))
        Assert.Equal("ReportBalanceCostCenterEng.rpt", Print(F, "ViewBalanceCostCenter").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub FixedAssets()
        SeedAssets(Open())
        Dim F = Show(Of Accounting.FrmReportOfFexidAssets)()
        F.CmbAccountName.SelectedIndex = 0
        F.BtnShow.PerformClick()
        ' Take(1) checks only the first row, asset 1.
        Assert.Equal({"1|Cars|A-1|2024/03/01|1200"}, Rows(F.DGVINVOICE, "AssetCode", "AccName", "AssetNo", "PurchaseDate", "PurchasePrice").Take(1))
        Assert.Equal("RptFxiedAssetEng.rpt", Print(F, "View_FexidAsstes").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub AssetDepreciation()
        SeedAssets(Open())
        Dim F = Show(Of Accounting.FrmReportOfDeprationFexidAssets)()
        F.CmbAccountName.SelectedIndex = 0
        F.BtnShow.PerformClick()
        ' Net book value is cost less depreciation: 1200 − 10 = 1190 and 600 − 20 = 580, totals
        ' 1800 − 30 = 1770.
        Assert.Equal({"1|Cars|1200|10|10|1190", "2|Cars|600|20|20|580", "|Total|1800|30|30|1770"}, Rows(F.DGVINVOICE, "AssetCode", "AccName", "PurchasePrice", "DepPeriod", "DepCurrent", "BookingNet"))
        Assert.Equal("RptFxiedAssetDeprationEng.rpt", Print(F, "View_FexidAsstesDep").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub AssetDisposals()
        SeedAssets(Open())
        Dim F = Show(Of Accounting.FrmReportOfDeprationFexidAssetsRemove)()
        F.CmbAccountName.SelectedIndex = 0
        F.BtnShow.PerformClick()
        ' Only the disposed asset 2 is listed, with a result of 500 − 580 = −80.
        Assert.Equal({"2|Cars|600|2024/03/28|20|580|500|-80", "|Total|600||20|580|500|-80"}, Rows(F.DGVINVOICE, "AssetCode", "AccName", "PurchasePrice", "DateRemove", "DepCurrent", "BookingNet", "AmountRemove", "DeProfit"))
        Assert.Equal("RptFxiedAssetRemoveEng.rpt", Print(F, "View_FexidAsstesDep").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub VatMovements()
        SeedInvoices(Open())
        Dim F = Show(Of Accounting.FrmReportOfMovementTax)()
        F.CmbAccountName.SelectedIndex = 0
        F.BtnShow.PerformClick()
        ' Both invoices show InvoiceID 1. The purchase has no customer, so its name is empty.
        Assert.Equal({"1|2024/03/18|Sales invoice|Client|100|15", "1|2024/03/19|Purchase invoice||200|30"}, Rows(F.DGVINVOICE, "InvoiceID", "DateGr", "TypeDoc", "PCName", "TotalInv", "TaxAmount").Take(2))
        Assert.Equal("ReportOfMovementTaxEng.rpt", Print(F, "ViewAllInvoice").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub VatCostCentresOfTheChosenBranch()
        Dim Con = Open()
        ' Branch 3, with a cost centre of its own in MainData below.
        Exec(Con, "insert into BranchsAndWarehouse (BWCode,BwCodeID,BWAccID,BWBrWaName,BWBrWaNameEng,BWType) values (3,N'3',N'0',N'فرع',N'Second branch',0)")
        Exec(Con, "insert into MainData (MDCode,MDCodeID,MBranchID,MName,MNameEng,MFrmValue,MAccID) values (4,1,3,N'مركز',N'Second branch centre',5,N'0')")
        Dim F = Show(Of Accounting.FrmReportOfMovementTax)()
        F.CmbBranchName.SelectedValue = "3"
        ' Setting SelectedValue in code does not raise SelectionChangeCommitted, so its handler is
        ' called by reflection as a user's pick would trigger it.
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.CmbBranchName, {EventArgs.Empty})
        ' GetItemText shows each item through the list's display member, the names a user sees.
        Dim Listed = Enumerable.Range(0, F.CmbCostCenter.Items.Count).Select(Function(i) F.CmbCostCenter.GetItemText(F.CmbCostCenter.Items(i))).ToArray()
        Assert.Contains("Second branch centre", Listed)
        Assert.DoesNotContain("General cost center", Listed)
        F.Close()
    End Sub

    <Fact>
    Public Sub VatReturn()
        SeedInvoices(Open())
        Dim F = Show(Of Accounting.FrmReportTaxBook)()
        F.BtnShow.PerformClick()
        Dim Shown = Rows(F.DGVINVOICE, "DebitLocal", "DocNo")
        Assert.Equal("100|15", Shown(0))
        ' The last DocNo is −15, the sales VAT of 15 less the purchase VAT of 30.
        Assert.Equal("-15", Rows(F.DGVINVOICE, "DocNo").Last())
        Assert.Equal("TaxBookDayEng.rpt", Print(F, "CashBook").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub SalesmanLookupListsSalesmen()
        Dim Con = Open()
        Exec(Con, "insert into SalesManInfo (SalesManCode,BranchID,SalName,SalNameEng) values (5,1,N'علي',N'Ali')")
        Dim F = Show(Of Accounting.FrmReportOfVouchersReceipt)()
        F.CmbAccountName.SelectedIndex = 0
        ' Ctrl on the salesman list opens the lookup (FrmSearchData); the user takes its first entry.
        Dim Listed As String() = Nothing
        Dim Lookup As New Timer With {.Interval = 50}
        ' The lookup opens from inside the key handler below and that call does not return
        ' meanwhile, so a timer finds it, reads it and chooses its first row.
        AddHandler Lookup.Tick, Sub()
                                    Dim S = Application.OpenForms.OfType(Of BasicData.FrmSearchData).FirstOrDefault(Function(X) X.Visible)
                                    If S Is Nothing Then Exit Sub
                                    Lookup.Stop()
                                    Dim Grid = CType(S.Controls.Find("DGVINVOICE", True).First(), DataGridView)
                                    Listed = Rows(Grid, "Na")
                                    Grid.CurrentCell = Grid.Rows(0).Cells(0)
                                    ' Enter on the grid is sent through the protected OnKeyDown,
                                    ' as a key press would be.
                                    GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New KeyEventArgs(Keys.Enter)})
                                End Sub
        Lookup.Start()
        ' The Ctrl key-up is raised through the protected OnKeyUp. The lookup opens and is handled
        ' inside this call.
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.CmbNameSalesman, {New KeyEventArgs(Keys.ControlKey)})
        ' The timer is not in a Using block, so it is disposed here.
        Lookup.Dispose()
        ' Only the one salesman inserted above is listed.
        Assert.Equal({"Ali"}, Listed)
        F.Close()
    End Sub

    <Fact>
    Public Sub TrialBalance()
        Open()
        Rebuild()
        Dim F = Show(Of Accounting.FrmReviewsBalanceAccount)()
        F.CmbAccountName.SelectedIndex = 0
        F.BtnShow.PerformClick()
        Assert.Equal({"1|0|0|650|490|160", "2|0|0|300|0|300", "3|0|0|0|500|-500", "4|0|0|0|0|0", "5|0|0|40|0|40", "|0|0|990|990|0"},
                     Rows(F.DGVINVOICE, "AccID", "SDebit", "SCredit", "Debit", "Credit", "DebitCurr"))
        Assert.Equal("ReivewBalanceEng.rpt", Print(F, "ViewReivewBalance").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub BalancesFollowPostedVouchers()
        Dim Con = VoucherTests.LoginPosting()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim V = Show(Of Accounting.FrmReceiptVouchers)(False)
            ' Two receipts from the customers into the cash box, both dated 2024/03/10: 150 + 70 =
            ' 220.
            For Each Amount In {"150", "70"}
                V.BtnNew.PerformClick()
                VoucherTests.SelectNone(V.CmbCostCenter, V.CmbTypeCard)
                V.DTInvoice.Text = "2024/03/10"
                V.TxtAccountNo.Text = "1103"
                V.TxtNet.Text = Amount
                V.BtnSave.PerformClick()
            Next
            V.Close()
        End Using
        Dim L = Show(Of Accounting.FrmAccountLedger)()
        L.CmbAccountName.SelectedIndex = 0
        L.BtnShow.PerformClick()
        ' Cash debit 220 and customers credit 220 both sit under class 1, so assets show 220 each
        ' side.
        Assert.Equal("1|Assets|220|220", Rows(L.DGVINVOICE, "AccID", "AccName", "BalanceDebit", "BalanceCredit").First())
        Dim T = Show(Of Accounting.FrmReviewsBalanceAccount)()
        T.CmbAccountName.SelectedIndex = 0
        T.BtnShow.PerformClick()
        Assert.Equal("1|220|220", Rows(T.DGVINVOICE, "AccID", "Debit", "Credit").First())
        Dim B = Show(Of Accounting.FrmAccountFundBalance)(False)
        B.DTTo.Text = Till
        B.BtnShow.PerformClick()
        Assert.Equal("1101|220|0|220", Rows(B.DGVINVOICE, "AccID", "BalanceDebit", "BalanceCredit", "CurrentBalance").First())
        ' TrialBal and AccountBalance rows as written by posting the vouchers. Rebuild must
        ' reproduce them exactly.
        Dim Books = Function() Dump(Con, "select AccID,DateGr,Debit,Credit,CostCenterID from TrialBal order by AccID") & " | " & Dump(Con, "select AccID,BalanceDebit,BalanceCredit,MainAccountNo from AccountBalance order by AccID")
        Dim Kept = Books()
        Rebuild()
        Assert.Equal(Kept, Books())
    End Sub

    <Fact>
    Public Sub TrialBalanceOfBalances()
        Open()
        Rebuild()
        Dim F = Show(Of Accounting.FrmReviewsBalanceAccountBalance)()
        F.CmbAccountName.SelectedIndex = 0
        F.BtnShow.PerformClick()
        ' Each class shows its net balance: 160 assets + 300 liabilities + 40 expenses = 500
        ' debit, against equity's 500 credit.
        Assert.Equal({"1|0|0|160|0|160", "2|0|0|300|0|300", "3|0|0|0|500|-500", "4|0|0|0|0|0", "5|0|0|40|0|40", "|0|0|500|500|0"},
                     Rows(F.DGVINVOICE, "AccID", "SDebit", "SCredit", "Debit", "Credit", "DebitCurr"))
        Assert.Equal("ReivewBalanceEng.rpt", Print(F, "ViewReivewBalance").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub GeneralLedgerWithEntries()
        Open()
        Rebuild()
        Dim F = Show(Of Accounting.FrmAccountLedgerDetails)()
        F.CmbAccountName.SelectedIndex = 0
        F.CmbLevel.SelectedIndex = 0
        F.BtnShow.PerformClick()
        Dim Shown = Rows(F.DGVINVOICE, "AccID", "DocNo", "BalanceDebit", "BalanceCredit", "Bal")
        ' Searching by the cash box row lets the check start there, wherever the accounts before
        ' it end.
        Dim At = Array.IndexOf(Shown, "1101||150|40|110")
        ' Cash box 150 − 40 = 110, then its two lines (receipt, payment), then the bank at 500 −
        ' 300 = 200.
        Assert.Equal({"1101||150|40|110", "ــــــــــ|1|150|0|150", "ــــــــــ|1|0|40|-40", "1102||500|300|200"}, Shown.Skip(At).Take(4))
        Assert.Equal("||990|990|0", Shown.Last())
        Assert.Equal("CardAccountLedgerDetailsEng.rpt", Print(F, "ViewChartOfAccount").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub ChartWithBalances()
        Open()
        Rebuild()
        Dim F = Show(Of Accounting.FrmMainChartAccount)(False)
        F.CmbAccountName.SelectedIndex = 0
        F.BtnShow.PerformClick()
        ' The April receipt is included here: assets 650 + 70 = 720 debit and 490 + 70 = 560
        ' credit, still 160 net, so the total is 990 + 70 = 1060.
        Assert.Equal({"1|Assets|720|560|160", "2|Liabilities|300|0|300", "3|Equity|0|500|-500", "4|Revenues|0|0|0", "5|Expenses|40|0|40", "|Total|1060|1060|0"},
                     Rows(F.DGVINVOICE, "AccID", "AccName", "Debit", "Credit", "Balance"))
        Assert.Equal("CardAccountBalanceEng.rpt", Print(F, "ViewChartOfAccount").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub CashAndBankBalances()
        Open()
        Rebuild()
        Dim F = Show(Of Accounting.FrmAccountFundBalance)(False)
        F.DTTo.Text = Till
        F.BtnShow.PerformClick()
        ' Bank 500 − 300 = 200 and cash box 150 − 40 = 110, 310 in all, with the bank listed
        ' first.
        Assert.Equal({"1102|Bank|0|500|300|200", "1101|Cash box|0|150|40|110", "|Total|0|650|340|310"},
                     Rows(F.DGVINVOICE, "AccID", "AccName", "StartBalance", "BalanceDebit", "BalanceCredit", "CurrentBalance"))
        Assert.Equal("CardAccountFundsBankEng.rpt", Print(F, "ViewChartOfAccount").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub CashFlowStatement()
        Dim Con = Open()
        ' An opening balance of 1000 in the cash box, matched by 1000 of equity so the books still
        ' balance.
        Exec(Con, "update AccountBalance set StartDebit=1000 where AccID='1101'; update AccountBalance set StartCredit=1000 where AccID='3101'")
        Rebuild()
        Dim F = Show(Of Accounting.FrmStatementFlowCash)()
        F.BtnShow.PerformClick()
        Dim Shown = Rows(F.DGVINVOICE, "AccID", "AccName", "DebitCurr", "TypeCash")
        Assert.Contains("1103|Customers|150|1", Shown)
        ' Operating: customers 150, expenses −40, suppliers −300, so −190. Adding financing of 500
        ' gives 310 net, and 1000 + 310 = 1310 at the end.
        Assert.Contains("|Net cash flow from operating activities|-190|11", Shown)
        Assert.Contains("|Net cash flow from financing activities|500|11", Shown)
        Assert.Contains("|Net cash flow|310|13", Shown)
        Assert.Contains("|Cash at the end of the period|1310|14", Shown)
        Assert.Contains("|The statement balances|0|", Shown)
        Assert.Equal("StatmentFlowCashEng.rpt", Print(F, "ViewReivewBalance").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub CashFlowStatementWithAHiddenBalance()
        Dim Con = Open()
        Exec(Con, "update AccountBalance set StartDebit=1000 where AccID='1101'; update AccountBalance set StartCredit=1000 where AccID='3101'")
        Rebuild()
        ' The user may not see the customers' balance (PermssisonStringAcc lists the accounts hidden from him).
        Exec(Con, "update UserDataPermission set PermssisonStringAcc='1103' where UserID=1000")
        Using Boxes As New MessageBoxes()
            Dim F = Show(Of Accounting.FrmStatementFlowCash)()
            F.BtnShow.PerformClick()
            Dim Shown = Rows(F.DGVINVOICE, "AccID", "AccName", "DebitCurr", "TypeCash")
            ' The customers' amount is blank. Operating falls to −40 − 300 = −340, and the net to
            ' −340 + 500 = 160, with no message shown.
            Assert.Contains("1103|Customers||1", Shown)
            Assert.Contains("|Net cash flow from operating activities|-340|11", Shown)
            Assert.Contains("|Net cash flow from financing activities|500|11", Shown)
            Assert.Contains("|Net cash flow|160|13", Shown)
            Assert.Empty(Boxes.Texts)
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ReportsSearchAsTheyOpenOnlyWithTheShowRight()
        Dim Con = Open()
        ' The name of each report form, with " searched" when its grid was filled as it opened.
        Dim Opened = Function() New Form() {New Accounting.FrmReportOfVouchersReceipt, New Accounting.FrmReportOfVouchersReceiptComposite,
                                            New Accounting.FrmReportOfVouchersPayment, New Accounting.FrmReportOfVouchersPaymentComposite,
                                            New Accounting.FrmReportOfVouchersDiscount, New Accounting.FrmReportOfVouchersPromissory,
                                            New Accounting.FrmReportOfVouchersPromissoryInstall, New Accounting.FrmStatementFlowCash}.Select(
                                            Function(F)
                                                F.Show()
                                                Application.DoEvents()
                                                ' A grid with a DataSource right after opening means
                                                ' the form searched by itself as it opened.
                                                Dim Searched = CType(Ctl(F, "DGVINVOICE"), DataGridView).DataSource IsNot Nothing
                                                F.Close()
                                                Return F.GetType().Name & If(Searched, " searched", "")
                                            End Function).ToArray()
        Using Boxes As New MessageBoxes()
            Assert.All(Opened(), Sub(R) Assert.EndsWith(" searched", R))
            ' Without the show rights: receipt 264, payment 266, discount 319, cash flow 531, promissory notes 685.
            Dim Rights = CStr(TestSession.Scalar(Con, "select PermssisonString from UserDataPermission where UserID=1000")).ToCharArray()
            For Each No In {264, 266, 319, 531, 685}
                Rights(No - 1) = "0"c
            Next
            Exec(Con, "update UserDataPermission set PermssisonString=@p0 where UserID=1000", New String(Rights))
            Assert.All(Opened(), Sub(R) Assert.DoesNotContain(" searched", R))
            ' Find on a receipt voucher (its own right, 76) still lists the vouchers in the report.
            Dim V = Show(Of Accounting.FrmReceiptVouchers)(False)
            ' Find on the voucher form opens the receipt report, which still lists even though
            ' right 264 is gone.
            V.BtnFind.PerformClick()
            Application.DoEvents()
            Dim Found = Application.OpenForms.OfType(Of Accounting.FrmReportOfVouchersReceipt).Last()
            Assert.NotNull(Found.DGVINVOICE.DataSource)
            Found.Close()
            Assert.Empty(Boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub EmployeeAccounts()
        Dim Con = Open()
        ' The employee's account is the customers' 1103.
        Exec(Con, "insert into EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeenameE,Mobile,BranchID,AccIDDe) values ('7',N'أحمد',N'Ahmed','0500000000',1,'1103')")
        Rebuild()
        Dim F = Show(Of Accounting.FrmReportAccountEmployment)(False)
        F.DTTo.Text = Till
        F.CmbNameEmp.SelectedIndex = 0
        F.BtnShow.PerformClick()
        ' The customers' March credit of 150 gives −150.
        Assert.Equal({"1103|Customers|0500000000|0|0|150|-150", "|Total||0|0|150|-150"}, Rows(F.DGVINVOICE, "AccID", "AccName", "Mobile", "StartBalance", "BalanceDebit", "BalanceCredit", "CurrentBalance"))
        Assert.Equal("CardAccountEmpEng.rpt", Print(F, "ViewChartOfAccountEmp").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub BalancesAtAGlance()
        Dim Con = Open()
        Exec(Con, "insert into ProviderCustomers (ProviderCustomerID,ProviderCustomerCode,BranchID,PCName,PCNameEng,FrmValueCust,AccID) values (1,1,1,N'عميل',N'Client',0,'1103'),(2,2,1,N'مورد',N'Supplier',1,'2101')")
        Rebuild()
        Dim F As New Accounting.FrmAccountFlowChartBalance
        F.Show()
        Application.DoEvents()
        ' The customers include April: −150 − 70 = −220.
        Assert.Equal({"1103|Customers|-220", "|Total|-220"}, Rows(F.DGVINVOICECUS, "AccIDc", "AccNamec", "CurrentBalancec"))
        Assert.Equal({"2101|Suppliers|300", "|Total|300"}, Rows(F.DGVINVOICEPRO, "AccIDp", "AccNamep", "CurrentBalancep"))
        ' Cash box 150 − 40 + 70 = 180 with April, bank 200, so 380 in all.
        Assert.Equal({"1102|Bank|200", "1101|Cash box|180", "|Total|380"}, Rows(F.DGVINVOICFUND, "AccIDf", "AccNamef", "CurrentBalancef"))
        F.Close()
    End Sub

    <Fact>
    Public Sub MonthlyBalances()
        Open()
        Rebuild()
        Dim F = Show(Of Accounting.FrmMovementsBalance)()
        F.DTTo.Text = "2024/04/30"
        ' The account is given as its code typed into the list's text.
        F.CmbAccountName.Text = "1101"
        F.BtnShow.PerformClick()
        ' A zero row for the period before March comes first. Then March moves 150 − 40 = 110 and
        ' April adds 70, so the running balance is 180.
        Assert.Equal({"-|2024/02/29|0|0|0|0", "2024/03/01|2024/03/31|150|40|110|110", "2024/04/01|2024/04/30|70|0|70|180", "|Total|220|40|180|180"},
                     Rows(F.DGVINVOICE, "FromDate", "ToDate", "DeB", "CrB", "MoB", "ToB"))
        Assert.Equal("MovementBalanceEng.rpt", Print(F, "MovementBalance").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub StatementOfAccount()
        Open()
        ' The account and branch are set before Show so the form opens on the cash box of branch
        ' 1.
        Dim F As New Accounting.FrmReportOfStatmentAccount With {.AccNID = "1101", .BrID = "1"}
        F.Show()
        Application.DoEvents()
        F.DTFrom.Value = New Date(2024, 3, 11)
        F.DTTo.Value = New Date(2024, 4, 30)
        F.BtnShow.PerformClick()
        ' The receipt of 03/10 falls before the from-date and becomes an opening balance of 150.
        ' Then 150 − 40 = 110, and 110 + 70 = 180.
        Assert.Equal({"||Opening Balance|150|0|150", "2024/03/12|1|Entry 1|0|40|110", "2024/04/20|2|Entry 2|70|0|180", "||Total|220|40|180"},
                     Rows(F.DGVINVOICE, "DateGrD", "DocNo", "Details", "DebitLocal", "CreditLocal", "Bal"))
        Assert.Equal("StatmentBalanceEng.rpt", Print(F, "ViewStatmentsBalance").Item1)
        F.Close()
    End Sub

    <Fact>
    Public Sub GeneralLedgerOfABranchListEndingInAComma()
        Open()
        Rebuild()
        Using Boxes As New MessageBoxes()
            Dim F = Show(Of Accounting.FrmAccountLedger)()
            F.CmbAccountName.SelectedIndex = 0
            ' The branch typed into the picker's box with a comma after it.
            F.CmbBranch.Text = "1,"
            F.BtnShow.PerformClick()
            Assert.Empty(Boxes.Texts)
            Assert.Contains("|Total|0|990|990|0", Rows(F.DGVINVOICE, "AccID", "AccName", "StartDebit", "BalanceDebit", "BalanceCredit", "Bal"))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub BalancesAndLedgerDetailsOfABranchListEndingInAComma()
        Open()
        Rebuild()
        Using Boxes As New MessageBoxes()
            ' The branch typed into the picker's box with a comma after it, in the three reports that read it as the ledger does.
            Dim Balances = Show(Of Accounting.FrmReviewsBalanceAccountBalance)()
            Balances.CmbBranch.Text = "1,"
            Balances.CmbAccountName.SelectedIndex = 0
            Balances.BtnShow.PerformClick()
            Assert.Equal("|0|0|500|500|0", Rows(Balances.DGVINVOICE, "AccID", "SDebit", "SCredit", "Debit", "Credit", "DebitCurr").Last())
            Balances.Close()
            Dim Details = Show(Of Accounting.FrmAccountLedgerDetails)()
            Details.CmbBranch.Text = "1,"
            Details.CmbAccountName.SelectedIndex = 0
            Details.CmbLevel.SelectedIndex = 0
            Details.BtnShow.PerformClick()
            Assert.Equal("||990|990|0", Rows(Details.DGVINVOICE, "AccID", "DocNo", "BalanceDebit", "BalanceCredit", "Bal").Last())
            Details.Close()
            Dim Chart = Show(Of Accounting.FrmMainChartAccount)(False)
            Chart.CmbBranch.Text = "1,"
            Chart.CmbAccountName.SelectedIndex = 0
            Chart.BtnShow.PerformClick()
            Assert.Equal("|Total|1060|1060|0", Rows(Chart.DGVINVOICE, "AccID", "AccName", "Debit", "Credit", "Balance").Last())
            Chart.Close()
            Assert.Empty(Boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub CashFlowStatementOfABranchListEndingInAComma()
        Open()
        Rebuild()
        Using Boxes As New MessageBoxes()
            Dim F = Show(Of Accounting.FrmStatementFlowCash)()
            F.CmbBranch.Text = "1,"
            F.BtnShow.PerformClick()
            Assert.Empty(Boxes.Texts)
            Assert.Contains("|Net cash flow|310|13", Rows(F.DGVINVOICE, "AccID", "AccName", "DebitCurr", "TypeCash"))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SearchJournalEntriesWithoutTheTransferRight()
        Open()
        ' The rights the start read for the user, without moving a document to another entry (269).
        Dim Rights = Accounting.ModAccounting.PermissionString.ToCharArray()
        Rights(269 - 1) = "0"c
        Accounting.ModAccounting.PermissionString = New String(Rights)
        Dim F = Show(Of Accounting.FrmReportOfSearchGaid)()
        Assert.False(F.BtnTransfer.Enabled)
        F.Close()
    End Sub

    <Fact>
    Public Sub SearchJournalEntriesTellsWhyItFailed()
        Open()
        Dim F = Show(Of Accounting.FrmReportOfSearchGaid)()
        Dim Con = Accounting.ModAccounting.SqlConstring
        Using Boxes As New MessageBoxes()
            ' The database is out of reach for the second search.
            Accounting.ModAccounting.SqlConstring = "Data Source=127.0.0.1,1;Initial Catalog=T;User ID=sa;Password=sa;Connect Timeout=3"
            F.BtnShow.PerformClick()
            ' Put back right after the click, so the form and later steps use the seeded database
            ' again.
            Accounting.ModAccounting.SqlConstring = Con
            ' The failed search is reported through at least one message box.
            Assert.NotEmpty(Boxes.Texts)
        End Using
        F.Close()
    End Sub
End Class
