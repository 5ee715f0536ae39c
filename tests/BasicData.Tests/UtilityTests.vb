Imports BasicData
Imports Xunit

''' <summary>
''' The utilities of 002 list what the other forms wrote: the audit rows of a saved cash box, the
''' counts of records and the users logged in.
''' </summary>
Public Class UtilityTests

    ''' <summary>
    ''' Adds one cash box of branch 1 through the banks and funds form, which writes the box and
    ''' its audit row ("إضافة صندوق - بنك", form 8, button 0, branch 1).
    ''' </summary>
    Private Sub AddCashBox()
        Dim F As New FrmBanksCash : F.Show() : Application.DoEvents()
        F.BtnNew.PerformClick()
        F.TxtCashArb.Text = "صندوق المعرض" : F.TxtCashEng.Text = "Showroom cash"
        F.BtnSave.PerformClick() : Application.DoEvents()
        F.Close()
    End Sub

    ''' <summary>
    ''' The grid row of a table whose first text column reads Name.
    ''' </summary>
    Private Function RowOf(Grid As DataGridView, Column As String, Name As String) As DataGridViewRow
        Return Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) Convert.ToString(r.Cells(Column).Value) = Name)
    End Function

    <Fact>
    Public Sub CountAllData()
        Dim Con = TestSession.Login()
        AddCashBox()
        Dim F As New FrmCountAllData : F.Show() : Application.DoEvents()
        Dim Row = RowOf(F.D2, "Frm", "BA")
        Assert.Equal({"1", "0", "0", "3"}, {"AddRow1", "EditRow1", "DeleteRow1", "CountRow1"}.Select(Function(c) Row.Cells(c).Value.ToString))
        F.Close()
    End Sub

    <Fact>
    Public Sub TransferAllData()
        Dim Con = TestSession.Login()
        AddCashBox()
        Dim F As New FrmTransferAllData : F.Show() : Application.DoEvents()
        F.BtnFind.PerformClick() : Application.DoEvents()
        Dim Row = RowOf(F.D2, "TypeName1", New Classes.ClsClasses().GetMsg("CashierRecord"))
        Assert.Equal({"1", "0", "0"}, {"AddRow1", "EditRow1", "DeleteRow1"}.Select(Function(c) Row.Cells(c).Value.ToString))
        Assert.Equal("To send", F.D2.Parent.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub TransferAllDataListsLastThreeDaysOfSynchronization()
        Dim Con = TestSession.Login()
        For Each Day In {1, 10}
            Scalar(Con, "insert into SynchronizationUpdate (BranchID,DateSyn,TimeSyn,ComputerName) values (1,'" & Today.AddDays(-Day).ToString("yyyy/MM/dd") & "','10:00','PC" & Day & "')")
        Next
        Dim F As New FrmTransferAllData : F.Show() : Application.DoEvents()
        F.BtnFind.PerformClick() : Application.DoEvents()
        Assert.Equal({"PC1"}, F.D3.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells("ComputerName").Value)))
        F.Close()
    End Sub

    <Fact>
    Public Sub ReportOfAllTransUser()
        Dim Con = TestSession.Login()
        AddCashBox()
        Dim F As New FrmReportOfAllTransUser : F.Show() : Application.DoEvents()
        F.DTFrom.Text = Today.ToString("yyyy/MM/dd") : F.DTTo.Text = Today.ToString("yyyy/MM/dd")
        F.BtnDetails.PerformClick() : Application.DoEvents()
        Assert.Contains(F.DGVINVOICE.Rows.Cast(Of DataGridViewRow), Function(r) Convert.ToString(r.Cells("DisForm").Value) = "إضافة صندوق - بنك" AndAlso Convert.ToString(r.Cells("UserName").Value) = "admin")
        F.Close()
    End Sub

    <Fact>
    Public Sub CurrentUsers()
        Dim Con = TestSession.Login()
        ' The main window records the login this way when it opens.
        Call New Classes.ClsClasses().SaveAllTransfer("تسجيل دخول", -1, 0, "1000", "1")
        Dim F As New FrmCurrentUsers : F.Show() : Application.DoEvents()
        Dim Row = RowOf(F.D2, "UserName", "admin")
        Assert.Equal("1", Row.Cells("StatsUser1").Value.ToString)
        Assert.Equal(Today.ToString("yyyy/MM/dd"), Row.Cells("DateLogin").Value.ToString)
        F.Close()
    End Sub
End Class
