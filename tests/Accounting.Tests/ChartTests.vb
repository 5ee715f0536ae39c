Imports Xunit

''' <summary>
''' The chart of accounts and the settings forms: opening balances saved and rebuilt, documents posted and found, the
''' company's linked accounts, the tree tools on the seeded chart, and the rebuild of balances.
''' </summary>
Public Class ChartTests

    ''' <summary>Chooses an entry of a list as a user does, which also raises SelectionChangeCommitted.</summary>
    Private Shared Sub Pick(ByVal List As ComboBox, ByVal Index As Integer)
        ' Setting SelectedIndex from code raises SelectedIndexChanged but not
        ' SelectionChangeCommitted, so the protected raiser is invoked by reflection to run the
        ' form's handlers that react only to a user's choice.
        List.SelectedIndex = Index
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(List, {EventArgs.Empty})
    End Sub

    ''' <summary>Leaves a control as a user tabbing away does (its LostFocus and Leave handlers run).</summary>
    Private Shared Sub LeaveControl(ByVal C As Control)
        ' A form shown in a test never has real keyboard focus, so the protected raisers are
        ' called directly by reflection, LostFocus first and then Leave, to run whichever handler
        ' the form hangs its work on.
        For Each Name In {"OnLostFocus", "OnLeave"}
            GetType(Control).GetMethod(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, {EventArgs.Empty})
        Next
    End Sub

    ''' <summary>Types a value into a grid cell as a user does: the cell becomes current, is edited and committed.</summary>
    Private Shared Sub Type(ByVal Grid As DataGridView, ByVal Target As DataGridViewCell, ByVal Text As String)
        ' EditingControl exists only between BeginEdit and EndEdit; on a read-only cell BeginEdit
        ' fails, EditingControl stays Nothing and the next line throws.
        Grid.CurrentCell = Target
        Grid.BeginEdit(True)
        Grid.EditingControl.Text = Text
        ' EndEdit pushes the edited text into the cell's value, so the grid's end-edit and
        ' value-changed handlers run just as after a user's typing.
        Grid.EndEdit()
    End Sub

    ''' <summary>
    ''' Finds the first row whose AccID cell matches the id and types into the named column; First
    ''' throws InvalidOperationException if the grid has no such account row.
    ''' </summary>
    Private Shared Sub Enter(ByVal Grid As DataGridView, ByVal AccID As String, ByVal Column As String, ByVal Text As String)
        Type(Grid, Grid.Rows.Cast(Of DataGridViewRow).First(Function(R) Cell(R.Cells("AccID").Value) = AccID).Cells(Column), Text)
    End Sub

    ''' <summary>
    ''' Reads the account's opening balance for branch 1 and financial year 1 as "debit,credit",
    ''' e.g. "1000,0"; the id is pasted into the SQL, so it suits only the fixed account ids the
    ''' tests use.
    ''' </summary>
    Private Shared Function Balance(ByVal Con As String, ByVal AccID As String) As String
        Return Dump(Con, "select StartDebit,StartCredit from AccountBalance where BranchID=1 and FinancialID=1 and AccID='" & AccID & "'")
    End Function

    <Fact>
    Public Sub OpeningBalancesSavedAndRebuilt()
        Dim Con = TestSession.Login()
        Dim F As New Accounting.FrmOpeningBalance
        F.Show()
        Application.DoEvents()
        ' The branch is picked with Pick so the form's SelectionChangeCommitted handler runs,
        ' while the account list only needs its index set.
        Pick(F.CmbBranchName, 0)
        F.CmbAccountName.SelectedIndex = 0
        F.BtnEdit.PerformClick()
        Enter(F.DGVINVOICE, "1101", "StartDebit", "1000")
        Enter(F.DGVINVOICE, "3101", "StartCredit", "1000")
        F.BtnSave.PerformClick()
        ' 1000 debited to posting account 1101 must also show on its parents 11 and 1, and 1000
        ' credited to 3101 on its parent 3.
        Assert.Equal("1000,0", Balance(Con, "1101"))
        Assert.Equal("1000,0", Balance(Con, "11"))
        Assert.Equal("1000,0", Balance(Con, "1"))
        Assert.Equal("0,1000", Balance(Con, "3"))
        Assert.Contains("|Total|1000|1000", Rows(F.DGVINVOICE, "AccID", "AccName", "StartDebit", "StartCredit"))

        ' The parents' opening balances are rebuilt from the posting accounts.
        Exec(Con, "update AccountBalance set StartDebit=5 where AccID in ('1','11')")
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            ' The Yes answer goes to the maintenance confirmation; the parents' StartDebit,
            ' spoiled to 5 just above, must come back to 1000, summed from 1101.
            F.BtnMantOpen.PerformClick()
        End Using
        Assert.Equal("1000,0", Balance(Con, "11"))
        Assert.Equal("1000,0", Balance(Con, "1"))
        Assert.Equal("1000,0", Balance(Con, "1101"))
        ' Item1 of what Print returns is compared with the report file name the form chose.
        Assert.Equal("CardAccountStartBalanceEng.rpt", Print(F, "ViewChartOfAccount").Item1)
        F.Close()

        ' Reopened, the form is in view mode: it lists the saved balances and saves only after Edit.
        F = New Accounting.FrmOpeningBalance
        F.Show()
        Application.DoEvents()
        Assert.Contains("1|Assets|1000|0", Rows(F.DGVINVOICE, "AccID", "AccName", "StartDebit", "StartCredit"))
        Assert.False(F.BtnSave.Enabled)
        F.Close()
    End Sub

    <Fact>
    Public Sub DocumentPosted()
        Dim Con = TestSession.Login()
        ' Cleared before the voucher is written so the posting runs without a cost center.
        Accounting.ModAccounting.CostCenterPosID = "0"
        Voucher(Con, 1, 1, 1, Now.ToString("yyyy/MM/dd"), "1101", "1103", 150)
        Dim F = Show(Of Accounting.FrmPostDocumnets)(False)
        Assert.Equal({"1|" & Now.ToString("yyyy/MM/dd") & "|150|False"}, Rows(F.DGVINVOICE, "DocNo", "DateGr", "Net", "TypePost"))
        F.BtnSelectAll.PerformClick()
        Using Boxes As New MessageBoxes(DialogResult.OK)
            F.BtnPost.PerformClick()
            ' Posting finishes in the background and re-enables BtnPost; messages are pumped every
            ' 10 ms for at most 30 seconds, after which the asserts below run anyway and fail if
            ' posting has not ended.
            Dim Until = Now.AddSeconds(30)
            While Not F.BtnPost.Enabled AndAlso Now < Until
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
        End Using
        ' The posted entry (GaneralType 15) debits 1101 and credits 1103 with 150, and the posted
        ' document leaves the list.
        Assert.Equal("1101,150,0 ; 1103,0,150", Dump(Con, "select AccID,DebitLocal,CreditLocal from MoveGaidDetails where GaneralType=15 and DocNo='1' order by AccID"))
        Assert.Empty(Rows(F.DGVINVOICE, "DocNo"))
        F.Close()
    End Sub

    <Fact>
    Public Sub DocumentsNotPostedWithoutThePermission()
        Dim Con = TestSession.Login()
        Voucher(Con, 1, 1, 1, Now.ToString("yyyy/MM/dd"), "1101", "1103", 150)
        ' The user may show documents but not post them (permission 220).
        Dim Perm = CStr(TestSession.Scalar(Con, "select PermssisonString from UserDataPermission where BranchID=1"))
        ' Permission 220 is the character at index 219 of the string; it is replaced by "0" and
        ' the characters before and after it are kept.
        Exec(Con, "update UserDataPermission set PermssisonString=@p0 where BranchID=1", Perm.Substring(0, 219) & "0" & Perm.Substring(220))
        Dim F = Show(Of Accounting.FrmPostDocumnets)(False)
        Assert.Single(Rows(F.DGVINVOICE, "DocNo"))
        Assert.False(F.BtnPost.Enabled)
        F.Close()
    End Sub

    <Fact>
    Public Sub DocumentsFound()
        Dim Con = Open()
        Dim F As New Accounting.FrmSearchDocumnets
        F.Show()
        Application.DoEvents()
        ' Search type 2 with text 300 runs the search when the box is left, finding the supplier
        ' document whose net is 300.
        F.CmbTypeSearch.SelectedIndex = 2
        F.TxtSearchBy.Text = "300"
        LeaveControl(F.TxtSearchBy)
        Assert.Equal({"2|2024/03/25|Suppliers|300"}, Rows(F.DGVINVOICE, "DocNo", "DateGr", "AccName", "Net"))
        F.Close()
    End Sub

    <Fact>
    Public Sub CompanyAccountsLinked()
        Dim Con = TestSession.Login()
        Dim F As New Accounting.FrmMainAccount
        F.Show()
        Application.DoEvents()
        Assert.Equal(9, Rows(F.DataGridView1, "AccountValue").Length)
        F.BtnEdit.PerformClick()
        Dim Row = F.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(R) Cell(R.Cells("AccountValue").Value) = "17")
        F.DataGridView1.CurrentCell = Row.Cells("AddAcc")
        ' The account picker (FrmTreeAccount) opens on the row's button; the user double-clicks account 4101 in it.
        Dim Picker As New Timer With {.Interval = 50}
        ' The cell click below does not return until the picker is done with, so this timer,
        ' ticking every 50 ms on the UI thread while the picker is open, does the choosing; the
        ' tick does nothing until a visible FrmTreeAccount exists.
        AddHandler Picker.Tick, Sub()
                                    Dim Tree = Application.OpenForms.OfType(Of BasicData.FrmTreeAccount).FirstOrDefault(Function(X) X.Visible)
                                    If Tree Is Nothing Then Exit Sub
                                    ' Stopped first, so a later tick cannot choose again while
                                    ' this one is still working.
                                    Picker.Stop()
                                    Dim View = CType(Tree.Controls.Find("TreeViewAccount", True).First(), TreeView)
                                    View.SelectedNode = Node(View, "4101")
                                    ' ShowAccount is what the picker's double-click runs; it hands
                                    ' the selected node's account back to the grid row.
                                    Tree.ShowAccount()
                                End Sub
        Picker.Start()
        ' Raises the cell click on the AddAcc button cell of the row for account value 17, which
        ' opens the picker.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.DataGridView1, {New DataGridViewCellEventArgs(Row.Cells("AddAcc").ColumnIndex, Row.Index)})
        Picker.Dispose()
        Assert.Equal("4101", Cell(Row.Cells("AccountID").Value))
        Assert.Equal("4101", Cell(Row.Cells("CmbAccountName").Value))
        F.BtnSave.PerformClick()
        Assert.Equal("4101", TestSession.Scalar(Con, "select AccountID from MainAccCompany where AccountValue=17"))
        ' Account value 32 keeps its seeded account 2102: only the edited row changes.
        Assert.Equal("2102", TestSession.Scalar(Con, "select AccountID from MainAccCompany where AccountValue=32"))
        F.Close()
    End Sub

    ''' <summary>The tree node of an account.</summary>
    Private Shared Function Node(ByVal Tree As TreeView, ByVal AccID As String) As TreeNode
        ' Nodes.Find matches a node's Name key, searching all levels; First throws if the account
        ' has no node.
        Return Tree.Nodes.Find(AccID, True).First()
    End Function

    <Fact>
    Public Sub ChartPicker()
        TestSession.Login()
        Dim F As New Accounting.FrmTreeAccountSelect
        F.Show()
        Application.DoEvents()
        ' The children of 11 carry their account ids in Tag, in the order 1101, 1102, 1103.
        Assert.Equal({"1101", "1102", "1103"}, Node(F.TreeViewAccount, "11").Nodes.Cast(Of TreeNode).Select(Function(N) CStr(N.Tag)))
        Node(F.TreeViewAccount, "11").Checked = True
        LeaveControl(F.TreeViewAccount)
        ' Checking 11 also checks its children; the list is built children first, in reverse
        ' order, then 11 and the root '0', quoted for an SQL in-list.
        Assert.Equal("'1103','1102','1101','11','0'", F.SqlAcc)
        F.BtnCopyAcc.PerformClick()
        Assert.True(F.IsDisposed)
    End Sub

    <Fact>
    Public Sub AccountsDeletedButNotParents()
        Dim Con = TestSession.Login()
        Dim F As New Accounting.FrmTreeAccountDelete
        F.Show()
        Application.DoEvents()
        ' Checking 5 marks 5 and its child 5101; both go from the chart, and 5101 also from
        ' AccountBalance, while 4101 under another parent stays.
        Node(F.TreeViewAccount, "5").Checked = True
        LeaveControl(F.TreeViewAccount)
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            F.BtnCopyAcc.PerformClick()
        End Using
        Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from TreeAccount where AccID='5101'"))
        Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from AccountBalance where AccID='5101'"))
        Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from TreeAccount where AccID='5'"))
        Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from TreeAccount where AccID='4101'"))
    End Sub

    <Fact>
    Public Sub ChartTreesColourEachAccount()
        TestSession.Login()
        ' Each of the three chart trees must colour the root Navy, posting account 1101 Maroon and
        ' 4101 Black.
        For Each F As Form In {New Accounting.FrmTreeAccountSelect, New Accounting.FrmTreeAccountDelete, New Accounting.FrmTreeAccountCopyBranch}
            F.Show()
            Application.DoEvents()
            Dim Tree = CType(F.Controls.Find("TreeViewAccount", True).First(), TreeView)
            Assert.Equal(Color.Navy, Node(Tree, "0").ForeColor)
            Assert.Equal(Color.Maroon, Node(Tree, "1101").ForeColor)
            Assert.Equal(Color.Black, Node(Tree, "4101").ForeColor)
            F.Close()
        Next
    End Sub

    ''' <summary>Runs Act while the database refuses every change of AccountBalance; the refusal ends when Act returns, or after 20 seconds.</summary>
    Private Shared Function WhileBalancesRefused(ByVal Con As String, ByVal Act As Action) As TimeSpan
        ' A one-row flag table drives the trigger, so the refusal can be lifted by deleting that
        ' row and no trigger has to be dropped.
        Exec(Con, "create table BalancesLocked (Locked int); insert into BalancesLocked values (1)")
        Exec(Con, "create trigger BalancesLockedCheck on AccountBalance after update as if exists (select * from BalancesLocked) throw 50000, 'Balances are locked', 1")
        Dim Done As New Threading.ManualResetEvent(False)
        ' Lifts the lock once Act is over or after 20 seconds, whichever comes first, so a form
        ' that waits on the lock is freed rather than hanging the test.
        Dim Lifted As New Threading.Thread(Sub()
                                               Done.WaitOne(20000)
                                               Exec(Con, "delete from BalancesLocked")
                                           End Sub)
        Lifted.Start()
        Dim Started = Now
        Act()
        ' Timed before Done is set, so the result measures Act alone; the tests require under 10
        ' seconds, meaning the form gives up at once instead of waiting for the lock to lift.
        Dim Took = Now - Started
        Done.Set()
        ' Join makes sure the flag row is gone before the caller goes on.
        Lifted.Join()
        Return Took
    End Function

    <Fact>
    Public Sub OpeningBalanceRefusedIsReported()
        Dim Con = TestSession.Login()
        Dim F As New Accounting.FrmOpeningBalance
        F.Show()
        Application.DoEvents()
        Pick(F.CmbBranchName, 0)
        F.CmbAccountName.SelectedIndex = 0
        F.BtnEdit.PerformClick()
        Enter(F.DGVINVOICE, "1101", "StartDebit", "1000")
        Using Boxes As New MessageBoxes(DialogResult.OK)
            Assert.True(WhileBalancesRefused(Con, Sub() F.BtnSave.PerformClick()).TotalSeconds < 10)
            Assert.Contains(Boxes.Texts, Function(T) T.Contains("Balances are locked"))
        End Using
        ' After the refused save the form stays in edit mode, so the user can save again.
        Assert.True(F.BtnSave.Enabled)
        F.Close()
    End Sub

    <Fact>
    Public Sub OpeningBalanceMaintenanceRefusedEnds()
        Dim Con = TestSession.Login()
        ' A leaf opening balance gives the maintenance something to write to the locked parents.
        Exec(Con, "update AccountBalance set StartDebit=1000 where AccID='1101'")
        Dim F As New Accounting.FrmOpeningBalance
        F.Show()
        Application.DoEvents()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Assert.True(WhileBalancesRefused(Con, Sub() F.BtnMantOpen.PerformClick()).TotalSeconds < 10)
        End Using
        F.Close()
    End Sub

    <Fact>
    Public Sub ChartCopiedToBranch()
        Dim Con = TestSession.Login()
        ' Branch 3 is added and the user gets the same permissions there as in branch 1; the
        ' session then moves to branch 3, where the chart is copied to.
        Exec(Con, "insert into BranchsAndWarehouse (BWCode,BwCodeID,BWAccID,BWBrWaName,BWBrWaNameEng,BWType) values (3,'3','0',N'فرع',N'Second branch',0)")
        Exec(Con, "insert into UserDataPermission (UserID,BranchID,PermssisonString,PermssisonStringAcc) select UserID,3,PermssisonString,PermssisonStringAcc from UserDataPermission where BranchID=1")
        SettingSystem.ModStart.SetSession(Con, "1000", "3", "1", "en-Us")
        Dim F As New Accounting.FrmTreeAccountCopyBranch
        F.Show()
        Application.DoEvents()
        Node(F.TreeViewAccount, "4").Checked = True
        LeaveControl(F.TreeViewAccount)
        Using Boxes As New MessageBoxes(DialogResult.OK)
            F.BtnCopyAcc.PerformClick()
        End Using
        ' Copying 4 also copies its child 4101; MainAccountNo holds each account's parent, 0 for 4
        ' and 4 for 4101.
        Assert.Equal("4,0 ; 4101,4", Dump(Con, "select AccID,MainAccountNo from AccountBalance where BranchID=3 and FinancialID=1 order by AccID"))
        F.Close()
    End Sub

    <Fact>
    Public Sub BalancesRebuiltFromPostedEntries()
        Dim Con = Open()
        ' With Done=0 on entry 3 it is left out of the rebuild, and the stale 999 TrialBal row
        ' must be replaced by the posted 40.
        Exec(Con, "update MoveGaid set Done=0 where MoveID=3")
        Exec(Con, "insert into TrialBal (BranchID,FinancialID,AccID,DateGr,Debit,Credit,CostCenterID) values (1,1,'5101','2024/01/01',999,0,0)")
        Rebuild()
        Assert.Equal("2024/03/12,40,0", Dump(Con, "select DateGr,Debit,Credit from TrialBal where AccID='5101'"))
        Assert.Equal("0", Dump(Con, "select count(*) from TrialBal where AccID='3101'"))
        Assert.Equal("220,560", Dump(Con, "select BalanceDebit,BalanceCredit from AccountBalance where AccID='1' and BranchID=1"))
        Assert.Equal("40,0", Dump(Con, "select BalanceDebit,BalanceCredit from AccountBalance where AccID='5' and BranchID=1"))
        Assert.Equal("True,True,False", Dump(Con, "select Done from AllVouchers where VoucherID in (1,2,5) order by VoucherID").Replace(" ; ", ","))
    End Sub

    <Fact>
    Public Sub PrintOptionsChosenOrCancelled()
        TestSession.Login()
        Dim F As New Accounting.FrmOptionsPrint
        F.Show()
        Application.DoEvents()
        ' Choosing index 1 and printing stores that entry's text in TypePrint and closes the form;
        ' Undo leaves TypePrint empty.
        F.CmbType.SelectedIndex = 1
        F.BtnPrint.PerformClick()
        Assert.Equal("( سند نسخة )", F.TypePrint)
        Assert.True(F.IsDisposed)
        F = New Accounting.FrmOptionsPrint
        F.Show()
        Application.DoEvents()
        F.BtnUndo.PerformClick()
        Assert.Equal("", F.TypePrint)
    End Sub
End Class
