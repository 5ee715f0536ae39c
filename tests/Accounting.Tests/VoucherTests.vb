Imports Xunit

''' <summary>
''' The voucher forms: a voucher of each kind saved, found again, edited, deleted, and its journal entry posted;
''' an empty account or amount refused.
''' </summary>
Public Class VoucherTests

    ''' <summary>Logs in with automatic posting on for every kind of document (the option FrmOptionsSystem sets).</summary>
    Friend Shared Function LoginPosting() As String
        Dim Con = TestSession.Login()
        TestSession.Scalar(Con, "update MainDataDefault set PostAuto='True' where MDDFrmValue=4")
        Return Con
    End Function

    ''' <summary>A customer (FrmValueCust 0) of the branch whose account is 1103.</summary>
    Friend Shared Sub AddCustomer(ByVal Con As String)
        TestSession.Scalar(Con, "insert into ProviderCustomers (ProviderCustomerID, ProviderCustomerCode, BranchID, PCName, PCNameEng, AccID, FrmValueCust) values (1, 1, 1, N'Customer', N'Customer', N'1103', 0)")
    End Sub

    ''' <summary>The journal lines of a document: "account:debit:credit" in account order.</summary>
    Friend Shared Function Journal(ByVal Con As String, ByVal GaneralType As Integer, Optional ByVal DocNo As String = "1") As String
        ' Reads the posted lines of one document from MoveGaidDetails, filtered by GaneralType and
        ' DocNo. Ordering by AccID and then DebitLocal makes the string the same on every run, so
        ' a test can compare the whole journal at once. DocNo defaults to "1" because each test
        ' works on the first voucher of its kind.
        Dim Tb As New DataTable
        Dim Ad As New SqlClient.SqlDataAdapter("select AccID, DebitLocal, CreditLocal from MoveGaidDetails where GaneralType=" & GaneralType & " and DocNo='" & DocNo & "' order by AccID, DebitLocal", Con)
        Ad.Fill(Tb)
        ' "0.##" drops trailing zeros, so 150.00 prints as 150 and 333.333 as 333.33. A receipt of
        ' 150 gives "1101:150:0 1103:0:150". With no rows, String.Join returns "", which is what
        ' the tests expect after a delete.
        Return String.Join(" ", Tb.Rows.Cast(Of DataRow).Select(Function(R) R(0) & ":" & CDec(R(1)).ToString("0.##") & ":" & CDec(R(2)).ToString("0.##")))
    End Function

    ''' <summary>
    ''' Picks the "None" entry (first) of lists filled by ClsClasses.filldataset. The forms select their entries with
    ''' SelectedValue = 0 or = "0"; .NET converts the value to the column's type, Mono's ListControl (Equals) does not.
    ''' </summary>
    Friend Shared Sub SelectNone(ByVal ParamArray Lists() As ComboBox)
        For Each L In Lists
            ' Choosing by index gives the same entry on both runtimes, whatever type the list's
            ' value column has.
            L.SelectedIndex = 0
        Next
    End Sub

    Friend Shared Function Msg(ByVal Key As String) As String
        ' The assertions compare message boxes to the program's own text for a key, not to fixed
        ' wording, so they follow whatever text GetMsg returns.
        Return New Classes.ClsClasses().GetMsg(Key)
    End Function

    <Fact>
    Public Sub ReceiptVoucher()
        Dim Con = LoginPosting()
        ' Every message box shown inside this block is answered Yes, including delete
        ' confirmations, and its text is added to Boxes.Texts. The tests read the latest one with
        ' Last().
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmReceiptVouchers
            F.Show()
            ' DoEvents lets the form's load handlers fill its lists before the first click depends
            ' on them.
            Application.DoEvents()
            F.BtnNew.PerformClick()
            ' "3" is the cost-center number the tree dialog test also reads. The saved detail is
            ' found again below by CostCenterID=3.
            F.CmbCostCenter.SelectedValue = "3"
            F.TxtNet.Text = "150"
            ' The first save has an amount but no account. It must be refused with the account
            ' message and must write no voucher row.
            F.BtnSave.PerformClick()
            Assert.Equal(Msg("TxtAccountNameN"), Boxes.Texts.Last())
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from AllVouchers"))
            F.TxtAccountNo.Text = "1103"
            F.TxtNote.Text = "first"
            F.BtnSave.PerformClick()
            ' The test never types 1101; the form supplies it as the voucher's FromAccID. The
            ' journal debits 1101 and credits the customer's 1103 for the same 150.
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from AllVouchers where FrmValueVoucher=1 and VoucherCode=1 and FromAccID='1101' and VoucherTotal=150"))
            Assert.Equal("1101:150:0 1103:0:150", Journal(Con, 15))
            F.Close()

            F = New Accounting.FrmReceiptVouchers
            ' GetTypeAddj runs before Show, so the fields checked after DoEvents come from the
            ' saved voucher, reloaded from the database on a new form, and not from the closed
            ' one.
            F.GetTypeAddj("0", "1")
            F.Show()
            Application.DoEvents()
            Assert.Equal("1103", F.TxtAccountNo.Text)
            Assert.Equal("150", F.TxtNet.Text)
            F.BtnEdit.PerformClick()
            F.TxtNet.Text = "200"
            F.BtnSave.PerformClick()
            Assert.Equal(200D, CDec(TestSession.Scalar(Con, "select VoucherAmount from AllVouchersDetails where TypeDoc=1 and CostCenterID=3")))
            ' After editing to 200, the journal holds exactly two lines at 200. This shows the
            ' edit replaces the posted entry instead of adding one for the 50 difference.
            Assert.Equal("1101:200:0 1103:0:200", Journal(Con, 15))
            F.BtnDelete.PerformClick()
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from AllVouchers"))
            ' After the Yes-answered delete, no journal lines are left for the document, so
            ' Journal returns an empty string.
            Assert.Equal("", Journal(Con, 15))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ReceiptVoucherComposite()
        Dim Con = LoginPosting()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmReceiptVouchersComposite
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            ' The "None" entries store 0 as the cost center; the count below filters on
            ' CostCenterID=0.
            SelectNone(F.CmbCostCenter, F.CmbTypeCard)
            F.TxtAmount.Text = "100"
            F.BtnAddItem.PerformClick()
            ' On a composite form an empty account is refused at the add button, before anything
            ' reaches the grid.
            Assert.Equal(Msg("TxtAccountNameN"), Boxes.Texts.Last())
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "1103", "100")
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "4101", "50")
            F.BtnSave.PerformClick()
            Assert.Equal(150D, CDec(TestSession.Scalar(Con, "select VoucherTotal from AllVouchers where FrmValueVoucher=1 and FromAccID='1101'")))
            ' Lines of 100 and 50 make a 150 total. The cash side is debited once with the sum,
            ' and each line's account is credited its own amount.
            Assert.Equal("1101:150:0 1103:0:100 4101:0:50", Journal(Con, 15))
            F.Close()

            F = New Accounting.FrmReceiptVouchersComposite
            F.GetTypeAddj("0", "1")
            F.Show()
            Application.DoEvents()
            ' The count skips the grid's blank new-row placeholder; only the two saved lines were
            ' reloaded.
            Assert.Equal(2, F.DGVINVOICE.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
            F.BtnEdit.PerformClick()
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "5101", "25")
            F.BtnSave.PerformClick()
            Assert.Equal(3L, TestSession.Scalar(Con, "select count(*) from AllVouchersDetails where TypeDoc=1 and CostCenterID=0"))
            ' A third line of 25 raises the total to 175. The reloaded lines are kept, so three
            ' details are stored.
            Assert.Equal("1101:175:0 1103:0:100 4101:0:50 5101:0:25", Journal(Con, 15))
            F.BtnDelete.PerformClick()
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from AllVouchers"))
            Assert.Equal("", Journal(Con, 15))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ReceiptVoucherCompositeLineKeptWhenNotDeleted()
        Dim Con = LoginPosting()
        ' Every box is answered No here, including the confirmation raised by the delete cell.
        Using Boxes As New MessageBoxes(DialogResult.No)
            Dim F As New Accounting.FrmReceiptVouchersComposite
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            SelectNone(F.CmbCostCenter, F.CmbTypeCard)
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "1103", "100")
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "4101", "50")
            ' The user clicks the delete cell of the first line, answers No, then adds a third line.
            F.DGVINVOICE.CurrentCell = F.DGVINVOICE.Rows(0).Cells("Delete")
            ' Setting CurrentCell does not raise CellClick, so the protected OnCellClick is
            ' invoked by reflection, as a mouse click would raise it.
            GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.DGVINVOICE, {New DataGridViewCellEventArgs(F.DGVINVOICE.CurrentCell.ColumnIndex, 0)})
            Assert.Equal(Msg("DeleteAccN"), Boxes.Texts.Last())
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "5101", "25")
            F.BtnSave.PerformClick()
            ' 1103:0:100 is still in the journal. After the No answer the first line stayed, and
            ' the total is 100+50+25.
            Assert.Equal("1101:175:0 1103:0:100 4101:0:50 5101:0:25", Journal(Con, 15))
            F.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Adds a line as a user does: picks the account, types the amount, clicks the add button. The forms clear the
    ''' account list with Text = "", which leaves Mono's selection in place (.NET: none), so it is cleared first.
    ''' </summary>
    Private Shared Sub AddLine(ByVal Account As ComboBox, ByVal Amount As TextBox, ByVal Add As Button, ByVal AccID As String, ByVal Value As String)
        ' Order matters: the account is picked and the amount typed before the click, because the
        ' add button reads both.
        Account.SelectedIndex = -1
        Account.SelectedValue = AccID
        Amount.Text = Value
        Add.PerformClick()
    End Sub

    ''' <summary>Clicks a line of the document's grid, which loads it into the entry fields; the add button then rewrites it.</summary>
    Private Shared Sub ClickLine(ByVal Grid As DataGridView, ByVal Row As Integer)
        Grid.CurrentCell = Grid.Rows(Row).Cells("ToAccID")
        ' The click goes through OnCellClick for the same reason as in the delete-cell test;
        ' setting CurrentCell alone does not load the line.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Grid.CurrentCell.ColumnIndex, Row)})
    End Sub

    <Fact>
    Public Sub PaymentVoucherWithTax()
        Dim Con = LoginPosting()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmPaymentVouchers
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            SelectNone(F.CmbCostCenter)
            F.TxtAccountNo.Text = "5101"
            F.BtnSave.PerformClick()
            ' An account without an amount is refused with the amount message, and again nothing
            ' is saved.
            Assert.Equal(Msg("AddAmounDocN"), Boxes.Texts.Last())
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from AllVouchers"))
            F.TxtNet.Text = "115"
            F.ChAddTax.Checked = True
            F.TxtPerTax.Text = "15"
            F.BtnSave.PerformClick()
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from AllVouchers where FrmValueVoucher=0 and VoucherCode=1 and FromAccID='1101' and VoucherTotal=115"))
            ' The net of 115 includes 15% tax: 115 / 1.15 = 100 goes to expense 5101 and the
            ' remaining 15 to 2102, while 1101 is credited the full 115. Payments run opposite to
            ' receipts, so cash is on the credit side.
            Assert.Equal("1101:0:115 2102:15:0 5101:100:0", Journal(Con, 14))
            F.Close()

            F = New Accounting.FrmPaymentVouchers
            F.GetTypeAddj("0", "1")
            F.Show()
            Application.DoEvents()
            Assert.Equal("5101", F.TxtAccountNo.Text)
            ' The tax checkbox is restored from the saved voucher, so the edit below recomputes
            ' with tax.
            Assert.True(F.ChAddTax.Checked)
            F.BtnEdit.PerformClick()
            F.TxtNet.Text = "230"
            F.BtnSave.PerformClick()
            ' 230 splits the same way: 230 / 1.15 = 200 and 30 tax.
            Assert.Equal("1101:0:230 2102:30:0 5101:200:0", Journal(Con, 14))
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from AllVouchersDetails where TypeDoc=1 and CostCenterID=0"))
            F.BtnDelete.PerformClick()
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from AllVouchers"))
            Assert.Equal("", Journal(Con, 14))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PaymentVoucherComposite()
        Dim Con = LoginPosting()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmPaymentVouchersComposite
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            SelectNone(F.CmbCostCenter)
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "5101", "")
            ' An empty amount is refused at the add button with the same message the single
            ' payment form shows on save.
            Assert.Equal(Msg("AddAmounDocN"), Boxes.Texts.Last())
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "5101", "70")
            ' The type and cheque number apply to lines added after them. The later query finds
            ' the 2101 line with TypeDoc=2 and cheque 5501, while the 5101 line added before stays
            ' TypeDoc=1.
            F.CmbType.SelectedValue = 2
            F.TxtCheckNo.Text = "5501"
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "2101", "30")
            F.BtnSave.PerformClick()
            ' The voucher total is the sum of the lines: 70 + 30 = 100.
            Assert.Equal(100D, CDec(TestSession.Scalar(Con, "select VoucherTotal from AllVouchers where FrmValueVoucher=0 and FromAccID='1101'")))
            Assert.Equal("1101:0:100 2101:30:0 5101:70:0", Journal(Con, 14))
            ' The viewer prints when asked and closes itself; the copy is counted after it.
            TestSession.Scalar(Con, "update SettingSystem set PrintOptionDoc=0")
            F.BtnPrint.PerformClick()
            Application.DoEvents()
            Assert.Equal(1, CInt(TestSession.Scalar(Con, "select PrintCopyNo from AllVouchers where FrmValueVoucher=0")))
            F.Close()

            F = New Accounting.FrmPaymentVouchersComposite
            F.GetTypeAddj("0", "1")
            F.Show()
            Application.DoEvents()
            Assert.Equal(2, F.DGVINVOICE.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
            F.BtnEdit.PerformClick()
            ClickLine(F.DGVINVOICE, 0)
            F.BtnAddItem.PerformClick()
            ' The cheque line, edited for its amount only, keeps its cheque number.
            ClickLine(F.DGVINVOICE, 1)
            ' Only the amount is retyped; the type and cheque fields come from the clicked line.
            F.TxtAmount.Text = "40"
            F.BtnAddItem.PerformClick()
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "1103", "20")
            F.BtnSave.PerformClick()
            ' The new total is 70 + 40 + 20 = 130. There are two TypeDoc=1 lines (5101 and 1103)
            ' next to the one cheque line.
            Assert.Equal("1101:0:130 1103:20:0 2101:40:0 5101:70:0", Journal(Con, 14))
            Assert.Equal(2L, TestSession.Scalar(Con, "select count(*) from AllVouchersDetails where TypeDoc=1 and CostCenterID=0"))
            Assert.Equal(5501D, CDec(TestSession.Scalar(Con, "select CheckNo from AllVouchersDetails where TypeDoc=2 and ToAccID='2101'")))
            F.BtnDelete.PerformClick()
            ' A delete removes the voucher's details as well as its header.
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from AllVouchersDetails"))
            Assert.Equal("", Journal(Con, 14))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DiscountVoucherNeedsTheDiscountAccount()
        Dim Con = LoginPosting()
        ' The customer row is added before the form opens, so the form's lists include it.
        AddCustomer(Con)
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmDiscountVouchers
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            SelectNone(F.CmbCostCenter)
            F.TxtNet.Text = "40"
            F.BtnSave.PerformClick()
            Assert.Equal(Msg("TxtAccountNameN"), Boxes.Texts.Last())
            F.TxtAccountNo.Text = "1103"
            F.BtnSave.PerformClick()
            ' With the account typed but no company discount account configured yet, the save
            ' stops at a different message and still writes nothing.
            Assert.Equal(Msg("DiscoutCuN"), Boxes.Texts.Last())
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from AllVouchers"))
            ' The same form instance saves successfully right after this update, so the discount
            ' account is read at save time and not when the form loads.
            TestSession.Scalar(Con, "update MainAccCompany set AccountID='5101' where AccountValue=17")
            F.BtnSave.PerformClick()
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from AllVouchers v inner join AllVouchersDetails d on d.VoucherID=v.VoucherID where v.FrmValueVoucher=2 and d.TypeDoc=1 and d.VoucherAmount=40"))
            ' The discount credits the customer 1103 and debits the configured 5101 with the same
            ' 40.
            Assert.Equal("1103:0:40 5101:40:0", Journal(Con, 17))
            F.Close()

            F = New Accounting.FrmDiscountVouchers
            F.GetTypeAddj("0", "1")
            F.Show()
            Application.DoEvents()
            Assert.Equal("1103", F.TxtAccountNo.Text)
            F.BtnEdit.PerformClick()
            F.TxtNet.Text = "45"
            F.BtnSave.PerformClick()
            Assert.Equal("1103:0:45 5101:45:0", Journal(Con, 17))
            F.BtnDelete.PerformClick()
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from AllVouchers"))
            Assert.Equal("", Journal(Con, 17))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub BankDeposit()
        Dim Con = LoginPosting()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmBankDeposits
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            ' The bank side is chosen directly on the "to" list. Each added line is a "from"
            ' account, and an add without one is refused.
            F.CmbAccountNameTo.SelectedValue = "1102"
            F.TxtAmount.Text = "100"
            F.BtnAddItem.PerformClick()
            Assert.Equal(Msg("TxtAccountNameN"), Boxes.Texts.Last())
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "1101", "100")
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "1103", "50")
            F.BtnSave.PerformClick()
            Assert.Equal(150D, CDec(TestSession.Scalar(Con, "select VoucherTotal from AllVouchers where FrmValueVoucher=4 and FromAccID='1102'")))
            ' The bank 1102 is debited with the 150 total, and each source account is credited its
            ' own line.
            Assert.Equal("1101:0:100 1102:150:0 1103:0:50", Journal(Con, 37))
            F.Close()

            F = New Accounting.FrmBankDeposits
            F.GetTypeAddj("0", "1")
            F.Show()
            Application.DoEvents()
            Assert.Equal(2, F.DGVINVOICE.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
            F.BtnEdit.PerformClick()
            ClickLine(F.DGVINVOICE, 0)
            F.BtnAddItem.PerformClick()
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "4101", "10")
            F.BtnSave.PerformClick()
            Assert.Equal("1101:0:100 1102:160:0 1103:0:50 4101:0:10", Journal(Con, 37))
            ' All three stored lines carry StatsPay=1, the two reloaded ones as well as the new
            ' one.
            Assert.Equal(3L, TestSession.Scalar(Con, "select count(*) from AllVouchersDetails where StatsPay=1"))
            F.BtnDelete.PerformClick()
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from AllVouchersDetails"))
            Assert.Equal("", Journal(Con, 37))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PromissoryNoteInstalmentsAndTheirReceipt()
        Dim Con = LoginPosting()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmPromissoryVouchers
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            F.TxtNet.Text = "300"
            F.BtnSave.PerformClick()
            Assert.Equal(Msg("TxtAccountNameN"), Boxes.Texts.Last())
            F.TxtAccountNo.Text = "1103"
            F.TxtInstallNo.Text = "2"
            F.BtnSave.PerformClick()
            ' 300 over 2 instalments gives two lines of 150 each.
            Assert.Equal("150 150", Amounts(Con, 3))
            F.Close()

            F = New Accounting.FrmPromissoryVouchers
            F.GetTypeAddj("0", "1")
            F.Show()
            Application.DoEvents()
            Assert.Equal("1103", F.TxtAccountNo.Text)
            F.BtnEdit.PerformClick()
            F.TxtInstallNo.Text = "3"
            F.BtnSave.PerformClick()
            ' Changing the count to 3 rebuilds the schedule. The three lines of 100 replace the
            ' old two; they are not added to them.
            Assert.Equal("100 100 100", Amounts(Con, 3))

            ' A receipt taken from the first instalment marks it paid; a paid note can be neither edited nor deleted.
            Dim R As New Accounting.FrmReceiptVouchers
            ' Both ids are set before Show, so the receipt form loads the instalment itself. The
            ' test types no account and no amount, yet the journal gets 1103 and 100.
            R.PromID = "1"
            R.DocPromID = "1"
            R.Show()
            Application.DoEvents()
            SelectNone(R.CmbCostCenter, R.CmbTypeCard)
            R.BtnSave.PerformClick()
            Assert.Equal("1101:100:0 1103:0:100", Journal(Con, 15))
            ' The receipt marks the instalment line it took with PromissoryStats=1.
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from AllVouchersDetails where PromissoryStats=1 and DocPromissoryID=1"))
            F.BtnDelete.PerformClick()
            Assert.Equal(Msg("DeletePromissTransfer"), Boxes.Texts.Last())
            ' While an instalment is marked paid, the note's delete shows the refusal message and
            ' all three of its lines remain.
            Assert.Equal(3L, TestSession.Scalar(Con, "select count(*) from AllVouchersDetails where VoucherID=1"))

            R.BtnDelete.PerformClick()
            R.Close()
            ' Once the receipt is deleted, the same note form can delete the note.
            F.BtnDelete.PerformClick()
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from AllVouchers"))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PromissoryNotesSplitAnUnevenNet()
        Dim Con = LoginPosting()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmPromissoryVouchers
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            F.TxtAccountNo.Text = "1103"
            F.TxtNet.Text = "1000"
            F.TxtInstallNo.Text = "3"
            F.BtnSave.PerformClick()
            ' 1000 / 3 is rounded to 333.33 for the first two notes. The last takes the remainder:
            ' 1000 - 666.66 = 333.34.
            Assert.Equal("333.33 333.33 333.34", Amounts(Con, 3))

            ' The user sets the first of 4 notes of the 1000 net to 300; the rest is spread over the others.
            F.BtnEdit.PerformClick()
            F.TxtInstallNo.Text = "4"
            F.DGVINVOICE.CurrentCell = F.DGVINVOICE.Rows(0).Cells("VoucherAmount")
            F.DGVINVOICE.BeginEdit(True)
            F.DGVINVOICE.EditingControl.Text = "300"
            ' BeginEdit, a typed EditingControl.Text and EndEdit commit the cell value the way
            ' typing into the grid does.
            F.DGVINVOICE.EndEdit()
            ' Leaving the cell validates it (Mono's grid does not raise CellValidated when the current cell is set in code).
            GetType(DataGridView).GetMethod("OnCellValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.DGVINVOICE, {New DataGridViewCellEventArgs(F.DGVINVOICE.CurrentCell.ColumnIndex, 0)})
            F.BtnSave.PerformClick()
            ' The other three notes share 1000 - 300 = 700: 233.33, 233.33, and 233.34 for the
            ' remainder.
            Assert.Equal("300 233.33 233.33 233.34", Amounts(Con, 3))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PromissoryNoteRefusedByTheDatabaseIsShown()
        Dim Con = LoginPosting()
        ' The trigger makes every detail insert fail with severity 16, so the database error
        ' reaches the form's save.
        TestSession.Scalar(Con, "create trigger NoLine on AllVouchersDetails after insert as raiserror('Line refused', 16, 1)")
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmPromissoryVouchers
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            F.TxtAccountNo.Text = "1103"
            F.TxtNet.Text = "300"
            F.TxtInstallNo.Text = "2"
            F.BtnSave.PerformClick()
            Assert.Contains("Line refused", String.Join(" ", Boxes.Texts))
            ' The error text is shown, and no voucher header is left behind even though only
            ' detail inserts fail.
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from AllVouchers"))
            F.Close()
        End Using
    End Sub

    ''' <summary>The line amounts of the vouchers of one kind, in line order.</summary>
    Private Shared Function Amounts(ByVal Con As String, ByVal Kind As Integer) As String
        Dim Tb As New DataTable
        ' Joining to AllVouchers filters by voucher kind. Ordering by the detail ID gives the
        ' lines in the order they were inserted.
        Dim Ad As New SqlClient.SqlDataAdapter("select d.VoucherAmount from AllVouchersDetails d inner join AllVouchers v on v.VoucherID=d.VoucherID where v.FrmValueVoucher=" & Kind & " order by d.ID", Con)
        Ad.Fill(Tb)
        Return String.Join(" ", Tb.Rows.Cast(Of DataRow).Select(Function(Row) CDec(Row(0)).ToString("0.##")))
    End Function
End Class
