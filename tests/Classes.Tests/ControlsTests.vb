Imports System.Data.SqlClient
Imports Classes
Imports Xunit

''' <summary>
''' 003's shared controls inside the forms that hold them, and the database members of ClsClasses those
''' forms call.
''' </summary>
Public Class ControlsTests

    Private Shared Function Find(Of T As Control)(ByVal Owner As Control, ByVal Name As String) As T
        Return CType(Owner.Controls.Find(Name, True).Single(), T)
    End Function

    Private Shared Sub Execute(ByVal Con As String, ByVal Sql As String)
        Using Cn As New SqlConnection(Con)
            Cn.Open()
            Call New SqlCommand(Sql, Cn).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Raises a control's KeyUp or Leave as the user's key or focus change does.</summary>
    Private Shared Sub Raise(ByVal Target As Control, ByVal OnEvent As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(OnEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {e})
    End Sub

    Private Shared Function Listed(ByVal List As ListBox) As String()
        Return List.Items.Cast(Of DataRowView).Select(Function(r) r("AccID").ToString & " " & r("AccName").ToString).ToArray()
    End Function

    <Fact>
    Public Sub AccountPickerListsThePostingAccountsOfTheBranchAndPicksOne()
        Dim Con = TestSession.Login()
        ' A posting account with no balance row in the branch: not listed.
        Execute(Con, "INSERT INTO TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MainAccountNo, MainOrSub, LevelAccount) VALUES ('1104', N'عهدة', N'Petty cash', 0, '11', 1, 3)")
        Dim F As New Accounting.FrmReportOfVouchersReceipt
        F.Show()
        Application.DoEvents()
        Dim Acc = Find(Of UserAccount)(F, "CmbNameCustomers")

        ' "as" is in Assets and Current assets (main accounts), Petty cash (not in the branch) and Cash box.
        Acc.TxtSearchItem.Text = "as"
        Assert.Equal({"1101 Cash box"}, Listed(Acc.LisBSearch))
        Assert.Equal(313, Acc.Height)

        Acc.LisBSearch.SelectedIndex = 0
        Raise(Acc.LisBSearch, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Equal("1101", Acc.TxtValue.Text)
        Assert.Equal("Cash box", Acc.Text)
        Assert.Equal(25, Acc.Height)
        F.Close()
    End Sub

    <Fact>
    Public Sub CustomerPickerListsTheBranchsCustomersAndCashCustomers()
        Dim Con = TestSession.Login()
        Execute(Con, "INSERT INTO ProviderCustomers (ProviderCustomerID, ProviderCustomerCode, BranchID, PCName, AccID) VALUES (5, 5, 1, N'Ahmed Trading', '1103'), (6, 6, 3, N'Ahmed North', '1103')")
        Execute(Con, "INSERT INTO AllInvoices (InvoiceCode, BranchID, FinancialID, DateGr, NetInv, FrmValue, CustomerName, PrCuID) VALUES (1, 1, 1, '2024/01/15', 10, 9, N'Ahmed walk-in', 0), (2, 1, 1, '2024/01/16', 10, 9, N'Ahmed Trading', 5)")
        Dim F As New Accounting.FrmReportOfVouchersDiscount
        F.Show()
        Application.DoEvents()
        Dim Cus = Find(Of UserCusProv)(F, "TxtCusProv")

        ' The branch's customers, then the cash customers named on its invoices (number 0).
        Cus.TxtSearchItem.Text = "ahmed"
        Assert.Equal({"5 Ahmed Trading", "0 Ahmed walk-in"}, Cus.LisBSearch.Items.Cast(Of DataRowView).Select(Function(r) r("PrCuID").ToString & " " & r("CustomerName").ToString).ToArray())
        Cus.LisBSearch.SelectedIndex = 0
        Raise(Cus.LisBSearch, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Equal("5", Cus.TxtValue.Text)
        Assert.Equal("Ahmed Trading", Cus.Text)
        Assert.Equal(25, Cus.Height)
        F.Close()
    End Sub

    <Fact>
    Public Sub PickersKeepTheChosenRowWhenAnotherNameHoldsIt()
        Dim Con = TestSession.Login()
        ' "Cash" is within "Cash box" and "Ahmed" within "Ahmed Trading": taking the shorter name searches it again.
        Execute(Con, "INSERT INTO TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MainAccountNo, MainOrSub, LevelAccount) VALUES ('1104', N'نقد', N'Cash', 0, '11', 1, 3)")
        Execute(Con, "INSERT INTO AccountBalance (AccID, BranchID, FinancialID, MainAccountNo) VALUES ('1104', 1, 1, '11')")
        Execute(Con, "INSERT INTO ProviderCustomers (ProviderCustomerID, ProviderCustomerCode, BranchID, PCName, AccID) VALUES (5, 5, 1, N'Ahmed Trading', '1103'), (6, 6, 1, N'Ahmed', '1103')")
        Dim F As New Accounting.FrmReportOfVouchersReceipt
        F.Show()
        Application.DoEvents()
        Dim Acc = Find(Of UserAccount)(F, "CmbNameCustomers")
        Acc.TxtSearchItem.Text = "cash"
        Assert.Equal({"1101 Cash box", "1104 Cash"}, Listed(Acc.LisBSearch))
        Acc.LisBSearch.SelectedIndex = 1
        Raise(Acc.LisBSearch, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Equal("1104", Acc.TxtValue.Text)
        Assert.Equal("Cash", Acc.Text)
        F.Close()

        Dim R As New Accounting.FrmReportOfVouchersDiscount
        R.Show()
        Application.DoEvents()
        Dim Cus = Find(Of UserCusProv)(R, "TxtCusProv")
        Cus.TxtSearchItem.Text = "ahmed"
        Cus.LisBSearch.SelectedIndex = 1
        Raise(Cus.LisBSearch, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("6", Cus.TxtValue.Text)
        Assert.Equal("Ahmed", Cus.Text)
        R.Close()
    End Sub

    <Fact>
    Public Sub MovementAccountBoxNamesAnyAccountOfTheChart()
        TestSession.Login()
        Dim F As New Accounting.FrmMovementsBalance
        F.Show()
        Application.DoEvents()
        Dim Acc = Find(Of UserControl3)(F, "CmbAccountName")
        ' Unlike a voucher's account box, a main account is taken too; a number not in the chart is not.
        Acc.TxtValue.Text = "11"
        Raise(Acc.TxtValue, "OnLeave", EventArgs.Empty)
        Assert.Equal("Current assets", Acc.TxtSearchItem.Text)
        Assert.Equal("11", Acc.Text)
        Acc.TxtValue.Text = "99"
        Raise(Acc.TxtValue, "OnLeave", EventArgs.Empty)
        Assert.Equal("", Acc.Text)
        ' Its list offers the posting accounts.
        Acc.TxtSearchItem.Text = "as"
        Assert.Equal({"1101 Cash box"}, Listed(Acc.LisBSearch))
        F.Close()
    End Sub

    <Fact>
    Public Sub InstalmentDateIsPickedInTheGridAsText()
        TestSession.Login()
        Dim F As New Accounting.FrmPromissoryVouchers
        F.Show()
        Application.DoEvents()
        Find(Of Button)(F, "BtnNew").PerformClick()
        ' Three notes of a net 300 starting on 2024/05/20: one row each, a month apart.
        Find(Of Control)(F, "DtStartInstall").Text = "2024/05/20"
        Find(Of TextBox)(F, "TxtNet").Text = "300"
        Find(Of TextBox)(F, "TxtInstallNo").Text = "3"
        Dim Grid = Find(Of DataGridView)(F, "DGVINVOICE")
        Assert.IsType(Of GridDateControl)(Grid.Columns("CheckDate"))
        Assert.Equal({"2024/05/20", "2024/06/20", "2024/07/20"}, Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("CheckDate").Value)).ToArray())
        ' Editing a date cell opens the date picker on the cell's date; the picked date goes back as text.
        Dim Cell = Grid.Rows(0).Cells("CheckDate")
        Grid.CurrentCell = Cell
        Assert.True(Grid.BeginEdit(True))
        Dim Picker = Assert.IsType(Of GridDateEditingControl)(Grid.EditingControl)
        Assert.Equal(New Date(2024, 5, 20), Picker.Value.Date)
        Picker.Value = New Date(2024, 6, 30)
        Assert.True(Grid.EndEdit())
        Assert.Equal("2024/06/30", Cell.Value)
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DateBoxKeepsTheFormsTextAndItsValue()
        TestSession.Login()
        Dim F As New Accounting.FrmReportOfVouchersReceipt
        F.Show()
        Application.DoEvents()
        Dim DTTo = Find(Of NullableDateTimePicker1)(F, "DTTo")

        ' Empty: no value, and the text the forms compare with "/  /" to leave the dates out of a search.
        Assert.Null(DTTo.Value)
        Assert.Equal("/  /", DTTo.Text.Trim)
        DTTo.Text = "2024/3/5"
        Assert.Equal("2024/03/05", DTTo.Text)
        Assert.Equal(New Date(2024, 3, 5), DTTo.Value.Value)
        DTTo.Value = New Date(2024, 12, 31)
        Assert.Equal("2024/12/31", DTTo.Text)
        DTTo.Text = "2024/13/40"
        Assert.Null(DTTo.Value)
        Assert.Equal("/  /", DTTo.Text.Trim)
        ' The form's own start date is a whole date too.
        Assert.True(Find(Of NullableDateTimePicker1)(F, "DTFrom").Value.HasValue)
        F.Close()
    End Sub

    <Fact>
    Public Sub BranchPickerStartsOnTheSessionBranchAndTakesSeveral()
        Dim Con = TestSession.Login()
        Execute(Con, "INSERT INTO BranchsAndWarehouse (BWCode, BwCodeID, BWBrWaName, BWBrWaNameEng, BWType, BWAddress, BWVatNo) VALUES (3, '3', N'فرع', N'North branch', 0, '', '')")
        Dim F As New Accounting.FrmAccountLedger
        F.Show()
        Application.DoEvents()
        Dim Br = Find(Of UserBranches)(F, "CmbBranch")

        ' The branches only (the warehouse is left out), the session's one chosen.
        Assert.Equal(2, Br.CKBBranches.Items.Count)
        Assert.Equal("1", Br.Text)
        Assert.Equal("Main branch", Br.TxtSearchItem.Text)
        Assert.Equal({0}, Br.CKBBranches.CheckedIndices.Cast(Of Integer).ToArray())

        Br.BtnSelectAll.PerformClick()
        Assert.Equal("1,3", Br.Text)
        Assert.Equal("Several branches", Br.TxtSearchItem.Text)
        Br.BtnUnSelect.PerformClick()
        Assert.Equal("", Br.Text)
        Assert.Equal("Select a branch", Br.TxtSearchItem.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub BranchPickerTakesTheBranchesLeftCheckedWhenItCloses()
        Dim Con = TestSession.Login()
        Execute(Con, "INSERT INTO BranchsAndWarehouse (BWCode, BwCodeID, BWBrWaName, BWBrWaNameEng, BWType, BWAddress, BWVatNo) VALUES (3, '3', N'فرع', N'North branch', 0, '', '')")
        Dim F As New Accounting.FrmAccountLedger
        F.Show()
        Application.DoEvents()
        Dim Br = Find(Of UserBranches)(F, "CmbBranch")
        ' The list opened, the session's branch swapped for the other one, the list closed.
        Br.BtnShow.PerformClick()
        Br.CKBBranches.SetItemChecked(0, False)
        Br.CKBBranches.SetItemChecked(1, True)
        Br.BtnShow.PerformClick()
        Assert.Equal("3", Br.Text)
        Assert.Equal("North branch", Br.TxtSearchItem.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub PostedReceiptShowsItsAccountAndItsJournalEntry()
        Dim Con = TestSession.Login()
        Execute(Con, "INSERT INTO AllVouchers (VoucherID, VoucherCode, BranchID, UserID, FrmValueVoucher, DateGr, DateVoucher, FromAccID, VoucherDetails, VoucherTotal, FinancialID, RefDocNo, RefDocDate) " &
                "VALUES (1, 1, 1, 1000, 1, '2024/02/10', '10:00', '1101', N'Payment on account', 300, 1, '', '')")
        Execute(Con, "INSERT INTO AllVouchersDetails (VoucherID, ToAccID, VoucherDescriptions, VoucherAmount, TypeDoc) VALUES (1, '1103', N'Payment on account', 300, 1)")
        ' Posted as entry 7 (document type 15, receipt vouchers).
        Execute(Con, "INSERT INTO MoveGaid (MoveID, MoveCode, BranchID, DateGr, MoveGaidType, Done, UserID, DebitGaid, CreditGaid, FinancialID) VALUES (4, 7, 1, '2024/02/10', 1, 0, 1000, 300, 300, 1)")
        Execute(Con, "INSERT INTO MoveGaidDetails (MovementID, AccID, DocNo, DateGr, DebitLocal, CreditLocal, GaneralType) VALUES (4, '1101', '1', '2024/02/10', 300, 0, 15), (4, '1103', '1', '2024/02/10', 0, 300, 15)")

        Dim F As New Accounting.FrmReceiptVouchers
        F.Show()
        Application.DoEvents()
        ' ClsClasses.DocmentPost finds the entry that holds the voucher.
        Assert.Equal("7", Find(Of Label)(F, "LblGaidNo").Text)
        Assert.True(Find(Of Button)(F, "BtnBrowseGaid").Enabled)

        ' The account box (UserControl2) holds the number and shows its name.
        Dim Acc = Find(Of UserControl2)(F, "TxtAccountNo")
        Assert.Equal("1103", Acc.Text)
        Assert.Equal("Customers", Acc.TxtSearchItem.Text)
        ' Typing a name lists the posting accounts that hold it.
        Acc.TxtSearchItem.Text = "cash"
        Assert.Equal({"1101 Cash box"}, Listed(Acc.LisBSearch))
        ' A typed number is named when the box is left; a main account's number is refused.
        Acc.TxtValue.Text = "1101"
        Raise(Acc.TxtValue, "OnLeave", EventArgs.Empty)
        Assert.Equal("Cash box", Acc.TxtSearchItem.Text)
        Acc.TxtValue.Text = "11"
        Raise(Acc.TxtValue, "OnLeave", EventArgs.Empty)
        Assert.Equal("", Acc.TxtValue.Text)
        Assert.Equal("", Acc.TxtSearchItem.Text)
        F.Close()
    End Sub

    ''' <summary>Answers the supervisor PIN dialog with the given entries, one each time it shows ("" closes it).</summary>
    Private Class PinAnswers
        Implements IDisposable
        Private WithEvents Tick As New Timer With {.Interval = 30}
        Private ReadOnly Entries As Queue(Of String)
        Private Busy As Boolean

        Public Sub New(ParamArray Entries() As String)
            Me.Entries = New Queue(Of String)(Entries)
            Tick.Start()
        End Sub

        Private Sub Tick_Tick(sender As Object, e As EventArgs) Handles Tick.Tick
            If Busy OrElse Entries.Count = 0 Then Return
            If Application.OpenForms.Cast(Of Form).Any(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible) Then Return
            Dim Pin = Application.OpenForms.OfType(Of FrmConfimPasswordPIN).FirstOrDefault(Function(f) f.Visible AndAlso Not f.IsDisposed)
            If Pin Is Nothing Then Return
            Busy = True
            Dim Entry = Entries.Dequeue()
            If Entry = "" Then
                Pin.BtnExit.PerformClick()
            Else
                Pin.TxtPIN.Text = Entry
                Pin.BtnOk.PerformClick()
            End If
            Busy = False
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Tick.Stop()
            Tick.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub SupervisorPinLetsAUserWithoutTheRightEdit()
        Dim Con = TestSession.Login()
        ' The user loses permission 581; user 1001 holds it, with the document password 4321.
        Dim Rights = CStr(TestSession.Scalar(Con, "select PermssisonString from UserDataPermission where UserID=1000"))
        Using Cn As New SqlConnection(Con)
            Cn.Open()
            Dim Cmd As New SqlCommand("UPDATE UserDataPermission SET PermssisonString=@Less WHERE UserID=1000; " &
                                      "INSERT INTO UsersData (UserID, UserName, UserPassword, UserDocPassword) VALUES (1001, N'supervisor', @Pin, @Pin); " &
                                      "INSERT INTO UserDataPermission (UserID, BranchID, PermssisonString) VALUES (1001, 1, @All)", Cn)
            Cmd.Parameters.AddWithValue("@Less", Rights.Substring(0, 580) & "0" & Rights.Substring(581))
            Cmd.Parameters.AddWithValue("@All", Rights)
            Cmd.Parameters.AddWithValue("@Pin", Encr_Descr_Class.Encrypt("4321"))
            Cmd.ExecuteNonQuery()
        End Using
        Dim F As New Accounting.FrmOpeningBalance
        F.Show()
        Application.DoEvents()
        Dim Branch = Find(Of ComboBox)(F, "CmbBranchName")
        Branch.SelectedIndex = 0
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Branch, {EventArgs.Empty})

        ' Closed without a PIN: no editing.
        Dim Debit = Find(Of DataGridView)(F, "DGVINVOICE").Columns("StartDebit")
        Using Pins As New PinAnswers("")
            Find(Of Button)(F, "BtnEdit").PerformClick()
        End Using
        Assert.True(Find(Of Button)(F, "BtnEdit").Enabled)
        Assert.True(Debit.ReadOnly)
        ' A wrong PIN is refused with a message; the supervisor's opens the editing.
        Using Boxes As New MessageBoxes(DialogResult.OK), Pins As New PinAnswers("1111", "4321")
            Find(Of Button)(F, "BtnEdit").PerformClick()
            Assert.Equal({"The PIN is not correct."}, Boxes.Texts)
        End Using
        Assert.False(Find(Of Button)(F, "BtnEdit").Enabled)
        Assert.False(Debit.ReadOnly)
        F.Close()
    End Sub
End Class
