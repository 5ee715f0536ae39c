Imports Classes
Imports FilesManager
Imports Xunit

''' <summary>
''' The forms of 006: each driven as the main window opens it, on a fresh database.
''' </summary>
Public Class FilesManagerTests

    ''' <summary>
    ''' Opens a connection for each call and runs SQL that returns no result. One string may hold
    ''' several statements separated by semicolons.
    ''' </summary>
    Private Shared Sub Execute(ByVal Con As String, ByVal Sql As String)
        Using cn As New SqlClient.SqlConnection(Con)
            cn.Open()
            Call New SqlClient.SqlCommand(Sql, cn).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Each call makes a fresh folder under the temp path, and the caller deletes it.
    ''' </summary>
    Private Shared Function NewFolder() As String
        Dim Folder = IO.Path.Combine(IO.Path.GetTempPath(), "fm" & Guid.NewGuid().ToString("N").Substring(0, 8))
        IO.Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    <Fact>
    Public Sub UserAddedWithPermissionsLogsInWithThem()
        Dim Con = TestSession.Login()
        ' MessageBoxes with no answer collects every message shown, so the Empty check below
        ' proves the save raised none.
        Using Boxes As New MessageBoxes()
            Dim F As New FrmPermissionsUsers
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            F.TxtUserArb.Text = "clerk"
            F.TxtPassword.Text = "pw1"
            F.TxtConfirmPassword.Text = "pw1"
            ' Fund balances (a main menu) and the users form with its four buttons.
            F.TreeView1.Nodes.Find("Node1", True)(0).Checked = True
            F.TreeView1.Nodes.Find("Node29", True)(0).Checked = True
            F.BtnSave.PerformClick()
            Application.DoEvents()
            F.Close()
            Assert.Empty(Boxes.Texts)
        End Using
        ' CheckLogin returns the user's ID as text, and "" when the password does not match.
        Dim UserID = SettingSystem.ModStart.CheckLogin(Con, "clerk", "pw1")
        Assert.Equal(TestSession.Scalar(Con, "select UserID from UsersData where UserName='clerk'").ToString, UserID)
        Assert.Equal("", SettingSystem.ModStart.CheckLogin(Con, "clerk", "wrong"))
        ' SetSession loads the logged-in user's permissions into ModFilesvb.PermissionString,
        ' which the checks below read.
        SettingSystem.ModStart.SetSession(Con, UserID, "1", "1", "en-Us")
        Dim Per As New ClsPermissions
        ' Positions count from 1, so permission 91 is index 90 of the string.
        Assert.True(Per.HasPermission(ModFilesvb.PermissionString, 91))
        Assert.True(Per.HasPermission(ModFilesvb.PermissionString, 94))
        Assert.False(Per.HasPermission(ModFilesvb.PermissionString, 817))
    End Sub

    <Fact>
    Public Sub UserWhosePasswordIsNotConfirmedIsRefused()
        Dim Con = TestSession.Login()
        Using Boxes As New MessageBoxes()
            Dim F As New FrmPermissionsUsers
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            F.TxtUserArb.Text = "clerk"
            F.TxtPassword.Text = "pw1"
            F.TxtConfirmPassword.Text = "pw2"
            F.BtnSave.PerformClick()
            Application.DoEvents()
            ' The save is refused because the confirmation differs: BtnSave stays enabled, one
            ' message is shown and no clerk row is written.
            Assert.True(F.BtnSave.Enabled)
            F.Close()
            Assert.Single(Boxes.Texts)
        End Using
        Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from UsersData where UserName='clerk'")))
    End Sub

    <Fact>
    Public Sub GroupAddedEditedAndDeleted()
        Dim Con = TestSession.Login()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New FrmUsersGroups
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            F.TxtUserGEng.Text = "Cashiers"
            ' Node30 sets characters 817 to 820 (Substring from index 816), while position 91
            ' stays "0".
            F.TreeView1.Nodes.Find("Node30", True)(0).Checked = True
            F.BtnSave.PerformClick()
            Application.DoEvents()
            Dim No = TestSession.Scalar(Con, "select GroupUserNo from UsersGroups where GroupUserNameEng='Cashiers'").ToString
            Dim Per = TestSession.Scalar(Con, "select PermssisonString from UsersGroups where GroupUserNo=" & No).ToString
            Assert.Equal("1111", Per.Substring(816, 4))
            Assert.Equal("0", Per.Substring(90, 1))
            ' The Arabic name box, left empty, ends up holding the English name.
            Assert.Equal("Cashiers", F.TxtUserGArb.Text)
            Assert.Equal(1, F.LisBSearch.Items.Count)

            ' Edit followed by Save updates the same GroupUserNo rather than adding a row.
            F.BtnEdit.PerformClick()
            F.TxtUserGEng.Text = "Tellers"
            F.BtnSave.PerformClick()
            Assert.Equal("Tellers", TestSession.Scalar(Con, "select GroupUserNameEng from UsersGroups where GroupUserNo=" & No))

            ' Delete asks for confirmation, which MessageBoxes answers Yes, and removes the only
            ' group.
            F.BtnDelete.PerformClick()
            Application.DoEvents()
            Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from UsersGroups")))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub BackupRestoredOverAChangedDatabase()
        Dim Con = TestSession.Login()
        Dim Folder = NewFolder()
        Try
            Using Boxes As New MessageBoxes()
                Dim F As New FrmBackupRestor
                F.Show()
                Application.DoEvents()
                F.TxtPathBackup.Text = Folder
                ' The backup file is named after the database followed by an underscore, so the
                ' pattern finds exactly one .bak file.
                F.BtnBackup.PerformClick()
                Dim Bak = IO.Directory.GetFiles(Folder, ModFilesvb.DBName & "_*.bak")
                Assert.Single(Bak)

                ' The database is changed after the backup: a country is added and every user is
                ' deleted.
                Execute(Con, "insert into Country (CountryID, CConNameArb, CConNameEng) values (99, N'x', N'Atlantis')")
                Execute(Con, "delete from UsersData")
                F.TxtPathRestore.Text = Bak(0)
                ' The restore must replace the whole database, so the added country is gone and
                ' admin logs in again with its old password.
                F.BtnRestore.PerformClick()
                F.Close()
                Assert.Empty(Boxes.Texts)
            End Using
            Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from Country where CountryID=99")))
            Assert.Equal("1000", SettingSystem.ModStart.CheckLogin(Con, "admin", "123"))
        Finally
            ' Finally removes the folder and its backup even when a check fails.
            IO.Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub NewFinancialYearOpensWithTheBalancesCarried()
        Dim Con = TestSession.Login()
        ' The year: cash 100 brought forward + 300 moved; capital 100; sales 500 and expenses 200,
        ' a profit of 300 that goes to the capital (the profit account).
        Execute(Con, "update MainAccCompany set AccountID=N'3101' where AccountValue=27; " &
                     "insert into MainAccCompany (AccountValue, AccountID) select 27, N'3101' where not exists (select 1 from MainAccCompany where AccountValue=27)")
        ' Together with the MainAccCompany value 27 pointed at 3101 just before (updated, or
        ' inserted when missing), these rows set up the year. Cash opens at 100 debit and moves
        ' 300 debit, and capital opens at 100 credit. Sales of 500 credit and expenses of 200
        ' debit make a profit of 300. One stock row and one journal entry are also added.
        Execute(Con, "update AccountBalance set StartDebit=100, BalanceDebit=300 where AccID='1101'; " &
                     "update AccountBalance set StartCredit=100 where AccID='3101'; " &
                     "update AccountBalance set BalanceCredit=500 where AccID='4101'; " &
                     "update AccountBalance set BalanceDebit=200 where AccID='5101'; " &
                     "insert into Quantity (WareHouseID, ItemID, BranchID, QuantityAv, QuantityIn) values (2, N'7', 1, 5, 2); " &
                     "insert into MoveGaid (MoveID, MoveCode, BranchID, FinancialID) values (1, 1, 1, 1)")
        Dim NewDB = ModFilesvb.DBName & "y2"
        Using Boxes As New MessageBoxes()
            Dim F As New FrmStartCloseFinancialYearInformation
            F.Show()
            Application.DoEvents()
            ' Carrying the profit is on by default.
            Assert.True(F.ChProfit.Checked)
            F.TxtFinicialName.Text = NewDB
            ' The new year starts on 2025/01/01, so it ends on 2025/12/31, as checked below.
            F.DTFrom.Value = New Date(2025, 1, 1)
            F.BtnOk.PerformClick()
            Application.DoEvents()
            Assert.Empty(Boxes.Texts)
        End Using
        Dim NewCon As New SqlClient.SqlConnectionStringBuilder(Con) With {.InitialCatalog = NewDB}
        ' Net reads an account's opening balance in the new database. The filter also requires the
        ' year's movement columns to be zero.
        Dim Net = Function(Acc As String) CDec(TestSession.Scalar(NewCon.ConnectionString,
            "select StartDebit-StartCredit from AccountBalance where BalanceDebit=0 and BalanceCredit=0 and AccID='" & Acc & "'"))
        ' Cash opens at 100 + 300 = 400 debit. Capital opens at 100 + 300 profit = 400 credit,
        ' shown as -400. Sales and expenses are closed to 0.
        Assert.Equal(400D, Net("1101"))
        Assert.Equal(-400D, Net("3101"))
        Assert.Equal(0D, Net("4101"))
        Assert.Equal(0D, Net("5101"))
        ' The available quantity 5 becomes the new year's incoming quantity, replacing 2.
        Assert.Equal(5.0, CDbl(TestSession.Scalar(NewCon.ConnectionString, "select QuantityIn from Quantity")))
        ' Journal entries are not carried into the new year.
        Assert.Equal(0, CInt(TestSession.Scalar(NewCon.ConnectionString, "select count(*) from MoveGaid")))
        Assert.Equal(ModFilesvb.DFN, TestSession.Scalar(NewCon.ConnectionString, "select BeginingFYGr from FinancialYear where FinancialID=1"))
        Assert.Equal("2025/12/31", TestSession.Scalar(NewCon.ConnectionString, "select EndingFYGr from FinancialYear where FinancialID=1"))
        ' This year's database is left as it was.
        Assert.Equal(1, CInt(TestSession.Scalar(Con, "select count(*) from MoveGaid")))
        ' The current database keeps its journal entry and its movement of 300.
        Assert.Equal(300D, CDec(TestSession.Scalar(Con, "select BalanceDebit from AccountBalance where AccID='1101'")))
    End Sub

    <Fact>
    Public Sub NewFinancialYearUnderAnExistingDatabaseNameIsRefused()
        TestSession.Login()
        Using Boxes As New MessageBoxes()
            Dim F As New FrmStartCloseFinancialYearInformation
            F.Show()
            Application.DoEvents()
            ' The current database's own name is used, so the name is already taken.
            F.TxtFinicialName.Text = ModFilesvb.DBName
            F.BtnOk.PerformClick()
            Application.DoEvents()
            ' The form stays open, and its single message says the database already exists.
            Assert.True(F.Visible)
            Assert.Contains("already exists", Boxes.Texts.Single())
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub BulkUpdates()
        Dim Con = TestSession.Login()
        ' Sets up two items with average prices 10 and 20, a stock row, an opening balance, and
        ' two journal entries whose codes 40 and 30 run opposite to their IDs 5 and 6.
        Execute(Con, "insert into Quantity (WareHouseID, ItemID, BranchID, QuantityAv, QuantityIn) values (2, N'7', 1, 5, 2); " &
                     "insert into UnitsItems (ItemID, UnitID, BranchID, UnitSalesPrice, UnitPriceAverage, UnitPriceCost) values (N'7', 1, 1, 9, 10, 8), (N'8', 1, 1, 9, 20, 8); " &
                     "update AccountBalance set StartDebit=100 where AccID='1101'; " &
                     "insert into MoveGaid (MoveID, MoveCode, BranchID, FinancialID) values (5, 40, 1, 1), (6, 30, 1, 1)")
        ' Every confirmation is answered Yes, and the steps run in order on the same data.
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New FrmUpdateSetting
            F.Show()
            Application.DoEvents()
            F.BtnRunZeroQty.PerformClick()
            Assert.Equal(0.0, CDbl(TestSession.Scalar(Con, "select QuantityIn from Quantity")))
            F.BtnRunZeroBal.PerformClick()
            Assert.Equal(0D, CDec(TestSession.Scalar(Con, "select StartDebit from AccountBalance where AccID='1101'")))
            F.TxtPerProfit.Text = "20"
            ' The price is set at 20% profit over the average price: 20 × 1.2 = 24 for item '8'.
            F.BtnRunProfitPrice.PerformClick()
            Assert.Equal(24D, CDec(TestSession.Scalar(Con, "select UnitSalesPrice from UnitsItems where ItemID='8'")))
            ' With the third price choice, the run zeroes every cost price and leaves each sales
            ' price above zero, including the 24 just set.
            F.CmbPrice.SelectedIndex = 2
            F.BtnRunZeroPrice.PerformClick()
            Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from UnitsItems where UnitPriceCost<>0 or UnitSalesPrice=0")))
            F.TxtBarcodeNo.Text = "5000"
            F.BtnRunBarcodeNo.PerformClick()
            ' From a start of 5000, item '8' gets barcode 5001.
            Assert.Equal("5001", TestSession.Scalar(Con, "select UnitBarcode from UnitsItems where ItemID='8'"))
            F.TxtSearilNo.Text = "1"
            ' Renumbering from 1 follows the old codes, not the IDs: code 30 (ID 6) becomes 1 and
            ' code 40 (ID 5) becomes 2.
            F.BtnRunGaidNo.PerformClick()
            Assert.Equal(1, CInt(TestSession.Scalar(Con, "select MoveCode from MoveGaid where MoveID=6")))
            Assert.Equal(2, CInt(TestSession.Scalar(Con, "select MoveCode from MoveGaid where MoveID=5")))
            F.CmbTypeDoc.SelectedIndex = 0
            ' With the first document type chosen, deleting removes both journal entries.
            F.BtnDelGaid.PerformClick()
            Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from MoveGaid")))
            F.DTFrom.Value = New Date(2026, 3, 1)
            F.BtnDateSave.PerformClick()
            ' The date is stored as text in the form yyyy/MM/dd.
            Assert.Equal("2026/03/01", TestSession.Scalar(Con, "select DateEditSales from FinancialYear"))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AttendancePunchesImportedFromAFile()
        Dim Con = TestSession.Login()
        Execute(Con, "insert into EmployeesDetails (EmployeeCode, EmployeeNameA) values (N'15', N'Ali')")
        ' The punches go to this database unless the settings name another (DBAttandance).
        Dim Cls As New ClsClasses
        ' An empty DBAttandance setting sends the punches to the logged-in database.
        Cls.SetCommCurrentUserVar(Cls.GetApplicationName(), "DBAttandance", "")
        Dim File = IO.Path.GetTempFileName()
        ' Each line holds a code, a date, a time and a last field. Employee 22's punch falls in
        ' April, outside the March range, and that employee has no name row.
        IO.File.WriteAllLines(File, {"15 2024/03/10 08:01:00 1", "15 2024/03/10 16:30:00 1", "22 2024/04/02 08:00:00 1"})
        Try
            Using Boxes As New MessageBoxes()
                Dim F As New FrmAttendanceNotes
                F.Show()
                Application.DoEvents()
                F.DtOrderFrom.Text = "2024/03/01"
                F.DtOrderTo.Text = "2024/03/31"
                F.TxtPath.Text = File
                ' ReadFileSql is called directly. It imports the punches within the range and
                ' binds the grid.
                F.ReadFileSql()
                ' Both March punches of employee 15 are shown with the name from EmployeesDetails,
                ' and one message reports the import.
                Assert.Equal(2, F.DataGridView1.RowCount)
                Assert.Equal("Ali", F.DataGridView1.Item("EmployeeNameA", 0).Value)
                Assert.Single(Boxes.Texts)
                ' The clock stand-in finds no device: nothing is read from it.
                F.BtnReadItem.Enabled = True
                F.TxtIPAddress.Text = "10.0.0.9"
                F.BtnReadItem.PerformClick()
                Application.DoEvents()
                F.Close()
            End Using
            ' The two punches are stored with the date and time split into DateInsert and
            ' TimeInsert text, and nothing else reaches the table.
            Assert.Equal(2, CInt(TestSession.Scalar(Con, "select count(*) from AttendanceEmployessAutomated where EmployeeCode='15' and DateInsert='2024/03/10'")))
            Assert.Equal(2, CInt(TestSession.Scalar(Con, "select count(*) from AttendanceEmployessAutomated")))
            Assert.Equal("16:30:00", TestSession.Scalar(Con, "select max(TimeInsert) from AttendanceEmployessAutomated"))
        Finally
            IO.File.Delete(File)
        End Try
    End Sub

    <Fact>
    Public Sub DocumentsPurged()
        Dim Con = TestSession.Login()
        ' Invoice 11 has form value 9 and invoice 12 has form value 12. Journal entry 7 carries
        ' document 1 of type 9.
        Execute(Con, "insert into AllInvoices (InvoiceCode, InvoiceID, BranchID, FinancialID, FrmValue, NetInv, DateGr) values (11, 1, 1, 1, 9, 115, N'2024/03/10'), (12, 1, 1, 1, 12, 50, N'2024/03/10'); " &
                     "insert into AllInvoicesDetails (InvoiceCode) values (11), (12); " &
                     "insert into MoveGaid (MoveID, MoveCode, BranchID, FinancialID) values (7, 1, 1, 1); " &
                     "insert into MoveGaidDetails (MovementID, AccID, DocNo, GaneralType, DebitLocal) values (7, N'1101', N'1', 9, 115), (7, N'4101', N'1', 9, 0)")
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New FrmReportOfDeleteDoc
            F.Show()
            Application.DoEvents()
            ' Only one document is listed for deletion, and after the delete the grid is empty.
            Assert.Equal(1, F.DGVINVOICE.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
            F.BtnDelete.PerformClick()
            Application.DoEvents()
            Assert.Equal(0, F.DGVINVOICE.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
            F.Close()
        End Using
        ' Invoice 11 and its details are removed together with entry 7 and its detail rows, while
        ' invoice 12 and its details stay.
        Assert.Equal("12", TestSession.Scalar(Con, "select InvoiceCode from AllInvoices").ToString)
        Assert.Equal(1, CInt(TestSession.Scalar(Con, "select count(*) from AllInvoicesDetails")))
        Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from MoveGaid")))
        Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from MoveGaidDetails")))
    End Sub

    <Fact>
    Public Sub AccountPermissionsShownAreThoseOfTheSelectedUser()
        Dim Con = TestSession.Login()
        ' Both users share one stored password, and each user's PermssisonStringAcc lists one
        ' account followed by a comma.
        Execute(Con, "insert into UsersData (UserID, UserName, UserPassword, DiscountCash, DiscountCredit, NoActive, Notes, TypeUser, MinuteWait, UserDocPassword) values " &
                     "(1001, N'ann', N'1cnzWdpZMsa+vIcZ6uGODg==', 0, 0, 0, N'', 1, 0, N''), (1002, N'bea', N'1cnzWdpZMsa+vIcZ6uGODg==', 0, 0, 0, N'', 1, 0, N''); " &
                     "insert into UserDataPermission (UserID, BranchID, PermssisonString, PermssisonStringAcc) values (1001, 1, N'', N'1101,'), (1002, 1, N'', N'1102,')")
        Using Boxes As New MessageBoxes()
            Dim F As New FrmPermissionsUsers
            F.Show()
            Application.DoEvents()
            Dim Acc = Function(ID As String) F.TreeViewAccount.Nodes.Find(ID, True)(0).Checked
            ' Selecting a user re-checks the account tree from that user's list.
            F.LisBSearch.SelectedValue = 1001
            Assert.True(Acc("1101"))
            F.LisBSearch.SelectedValue = 1002
            ' Selecting the second user clears the first user's account, so checks do not pile up
            ' across selections.
            Assert.False(Acc("1101"))
            Assert.True(Acc("1102"))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub UsersPrintedByAnOrdinaryUserAreThoseOfItsList()
        Dim Con = TestSession.Login()
        Execute(Con, "insert into UsersData (UserID, UserName, UserPassword, DiscountCash, DiscountCredit, NoActive, Notes, TypeUser, MinuteWait, UserDocPassword) values " &
                     "(1001, N'ann', N'1cnzWdpZMsa+vIcZ6uGODg==', 0, 0, 0, N'', 1, 0, N''); " &
                     "insert into UserDataPermission (UserID, BranchID, PermssisonString) select 1001, BranchID, PermssisonString from UserDataPermission where UserID=1000")
        ' The session switches to ordinary user 1001 (TypeUser 1), who has copies of the admin's
        ' permission strings.
        SettingSystem.ModStart.SetSession(Con, "1001", "1", "1", "en-Us")
        Dim F As New FrmPermissionsUsers
        F.Show()
        Application.DoEvents()
        ' The list shows only the user's own row.
        Assert.Equal(1, F.LisBSearch.Items.Count)
        ' The print question is answered No.
        Using Boxes As New MessageBoxes(DialogResult.No)
            F.BtnPrint.PerformClick()
            Application.DoEvents()
        End Using
        ' The report window opened last is taken, and its ReportSource is read late-bound through
        ' Object.
        Dim Main = Application.OpenForms.Cast(Of Form).Last(Function(X) TypeOf X Is Reports.FrmMainReport)
        Dim Doc As Object = CType(Main.Controls.Find("CrystalReportViewer1", True).First(), Object).ReportSource
        ' The printed data holds the same single user as the list.
        Assert.Equal(1, CType(Doc.DataSource, DataSet).Tables("UsersData").Rows.Count)
        Main.Close()
        F.Close()
    End Sub

    <Fact>
    Public Sub RestoreFromAMissingFileIsReportedAndTheDatabaseStaysOnline()
        Dim Con = TestSession.Login()
        Using Boxes As New MessageBoxes()
            Dim F As New FrmBackupRestor
            F.Show()
            Application.DoEvents()
            ' The file is named inside a fresh, empty folder, so it does not exist.
            F.TxtPathRestore.Text = IO.Path.Combine(NewFolder(), "missing.bak")
            F.BtnRestore.PerformClick()
            F.Close()
            Assert.Single(Boxes.Texts)
        End Using
        ' After the failed restore the database still answers, and admin can log in.
        Assert.Equal("1000", SettingSystem.ModStart.CheckLogin(Con, "admin", "123"))
    End Sub

    <Fact>
    Public Sub NewFinancialYearNameWithAnUnderscoreIsNotTakenForAnotherDatabase()
        Dim Con = TestSession.Login()
        ' Another catalog named DBName & "x2025" is queried, so it is in use when the name is
        ' checked.
        Dim Other As New SqlClient.SqlConnectionStringBuilder(Con) With {.InitialCatalog = ModFilesvb.DBName & "x2025"}
        TestSession.Scalar(Other.ConnectionString, "select count(*) from UsersData")
        Using Boxes As New MessageBoxes()
            Dim F As New FrmStartCloseFinancialYearInformation
            F.Show()
            Application.DoEvents()
            ' In a SQL LIKE pattern "_" matches any one character, so DBName_2025 would match
            ' DBNamex2025 there. Validations must accept the name and show no message.
            F.TxtFinicialName.Text = ModFilesvb.DBName & "_2025"
            Assert.True(F.Validations())
            F.Close()
            Assert.Empty(Boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub AttendanceFileImportedAfterADeviceReadAttempt()
        Dim Con = TestSession.Login()
        Dim Cls As New ClsClasses
        Cls.SetCommCurrentUserVar(Cls.GetApplicationName(), "DBAttandance", "")
        Dim File = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(File, {"15 2024/03/10 08:01:00 1", "15 2024/03/10 16:30:00 1"})
        Try
            Using Boxes As New MessageBoxes()
                Dim F As New FrmAttendanceNotes
                F.Show()
                Application.DoEvents()
                F.DtOrderFrom.Text = "2024/03/01"
                F.DtOrderTo.Text = "2024/03/31"
                ' The clock stand-in finds no device, and the attempt binds the grid.
                F.TxtIPAddress.Text = "10.0.0.9"
                ' The device read is tried first, with no device at the address.
                F.BtnReadItem.Enabled = True
                F.BtnReadItem.PerformClick()
                Application.DoEvents()
                ' Messages from the device attempt are cleared, so only the import's messages are
                ' counted.
                Boxes.Texts.Clear()
                F.TxtPath.Text = File
                F.ReadFileSql()
                ' The file import still works after the device attempt: two rows and one message.
                Assert.Equal(2, F.DataGridView1.RowCount)
                Assert.Single(Boxes.Texts)
                ' A file with no punch in the range imports nothing and reports no transfer.
                F.DtOrderFrom.Text = "2024/04/01"
                F.DtOrderTo.Text = "2024/04/30"
                ' An April range finds no punch, so nothing is imported and no second message
                ' appears.
                F.ReadFileSql()
                Assert.Single(Boxes.Texts)
                F.Close()
            End Using
            ' Only the two March punches are stored.
            Assert.Equal(2, CInt(TestSession.Scalar(Con, "select count(*) from AttendanceEmployessAutomated")))
        Finally
            IO.File.Delete(File)
        End Try
    End Sub
End Class
