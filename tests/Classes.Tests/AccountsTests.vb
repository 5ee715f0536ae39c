Imports Xunit

''' <summary>
''' ClsClasses' chart-of-accounts members through the forms of 001 that call them: SaveAcc (FrmChartAccount)
''' and GetBalance (FrmOpeningBalance).
''' </summary>
Public Class AccountsTests

    Private Shared Function Find(Of T As Control)(ByVal Owner As Control, ByVal Name As String) As T
        Return CType(Owner.Controls.Find(Name, True).Single(), T)
    End Function

    <Fact>
    Public Sub NewAccountGoesUnderAMainAccountWithItsLevelAndABalanceRow()
        Dim Con = TestSession.Login()
        Dim F As New Accounting.FrmChartAccount
        F.Show()
        Application.DoEvents()
        Dim Tree = Find(Of TreeView)(F, "TreeViewAccount")

        ' Under a posting account: refused, nothing written.
        Using Boxes As New MessageBoxes(DialogResult.OK)
            Tree.SelectedNode = Tree.Nodes.Find("1101", True).Single()
            Find(Of TextBox)(F, "TxtNameArb").Text = "عهدة"
            Find(Of Button)(F, "BtnSave").PerformClick()
            Assert.Single(Boxes.Texts)
        End Using
        Assert.Equal(14, CInt(TestSession.Scalar(Con, "select count(*) from TreeAccount")))

        ' Under current assets (11): the next number, one level down, a balance row in the branch and year.
        Tree.SelectedNode = Tree.Nodes.Find("11", True).Single()
        Assert.Equal("1104", Find(Of TextBox)(F, "TxtAccountNo").Text)
        Find(Of TextBox)(F, "TxtNameArb").Text = "عهدة"
        Find(Of TextBox)(F, "TxtNameEng").Text = "Petty cash"
        Find(Of Button)(F, "BtnSave").PerformClick()
        Assert.Equal("Petty cash|11|3|1|0", TestSession.Scalar(Con, "select AccNameEng + '|' + MainAccountNo + '|' + cast(LevelAccount as nvarchar(5)) + '|' + cast(MainOrSub as nvarchar(5)) + '|' + cast(MainFinalAccount as nvarchar(5)) from TreeAccount where AccID='1104'"))
        Assert.Equal("11", TestSession.Scalar(Con, "select MainAccountNo from AccountBalance where AccID='1104' and BranchID=1 and FinancialID=1"))
        ' The tree shows it under its main account.
        Assert.Equal("11", Tree.Nodes.Find("1104", True).Single().Parent.Name)
        F.Close()
    End Sub

    <Fact>
    Public Sub OpeningBalanceChangeOfAnAccountRollsUpToItsMainAccounts()
        Dim Con = TestSession.Login()
        Dim F As New Accounting.FrmOpeningBalance
        F.Show()
        Application.DoEvents()
        ' The user picks the branch.
        Dim Branch = Find(Of ComboBox)(F, "CmbBranchName")
        Branch.SelectedIndex = 0
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Branch, {EventArgs.Empty})
        Dim Grid = Find(Of DataGridView)(F, "DGVINVOICE")
        Dim SetDebit = Sub(AccID As String, Amount As Double)
                           Find(Of Button)(F, "BtnEdit").PerformClick()
                           Dim Row = Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("AccID").Value) = AccID)
                           Grid.CurrentCell = Row.Cells("StartDebit")
                           Row.Cells("StartDebit").Value = Amount
                           Find(Of Button)(F, "BtnSave").PerformClick()
                       End Sub
        Dim Debit = Function(AccID As String) CDbl(TestSession.Scalar(Con, "select StartDebit from AccountBalance where BranchID=1 and FinancialID=1 and AccID='" & AccID & "'"))

        SetDebit("1101", 100)
        Assert.Equal({100.0, 100, 100}, {Debit("1101"), Debit("11"), Debit("1")})
        ' A second account of the same main account adds to it; a change adds only its difference.
        SetDebit("1102", 40)
        SetDebit("1101", 150)
        Assert.Equal({150.0, 40, 190, 190}, {Debit("1101"), Debit("1102"), Debit("11"), Debit("1")})
        F.Close()
    End Sub
End Class
