' Reports, for each cost center, an opening balance before a start date, the debits and credits
' inside a date range, and the resulting balance, all drawn from journal detail lines whose header
' has Done='True'. Load fills the final-account, branch and cost-center combo boxes. Showing the
' form, the Show button or F5 runs FillGridSearch, which builds one SQL query with correlated
' subqueries, fills the form-level DataSet Tb, then appends a separator row and a totals row. Tb
' is then read by the grid's numbering handler, by the totals code and by printing.
' Double-clicking a data row opens the movement report for that cost center with the same dates.
Imports System.Data.SqlClient
Imports Classes
Imports Reports
Public Class FrmReportOfBalanceCostCenter
    Dim Clsmain As New ClsClasses()
    ''' <summary>
    ''' Holds the table "ViewBalanceCostCenter", which the grid, ADDLine, ADDTotal and BTNPRINTED
    ''' all read, so its table name must stay identical in each of them.
    ''' </summary>
    Dim Tb As New DataSet()
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Private Sub FrmReportOfBalanceCostCenter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DTFrom.Text = Clsmain.GetSetting("D")
        CmbOrder.SelectedIndex = 0
        ' FillComboBoxes must run before FillCostCenter, because FillCostCenter reads the branch
        ' combo's selected value to decide which cost centers to list.
        Call FillComboBoxes()
        Call FillCostCenter()
    End Sub
    Sub FillComboBoxes()
        Dim dat As New DataSet
        Dim str As String
        str = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=2"
        Clsmain.filldataset(CmbFininName, dat, str, "10")
        ' -1 is the "no final account" state, which FillGridSearch treats as no final-account
        ' filter.
        CmbFininName.SelectedValue = -1
        str = "SELECT BWCode,BWBrWaName,BWBrWaNameEng FROM BranchsAndWarehouse where BWType=0"
        Clsmain.filldataset(CmbBranchName, dat, str, "1")
        CmbBranchName.SelectedValue = BranchID
    End Sub
    Private Sub FillGridSearch()
        Dim frm As New FrmPleaseWait : frm.Show() : Application.DoEvents()
        Try
            Dim Criteria As String
            Dim OpenB As String
            Dim Deb1 As String
            Dim Cred1 As String
            Dim Cred As String
            Dim CostCenterString As String
            Dim sear As String
            Criteria = "" : Cred = ""
            If currentLanguage = "ar-Sa" Then Cred = " MName"
            If currentLanguage = "en-Us" Then Cred = " MNameEng"

            ' -1 adds no filter, 3 selects accounts whose MainFinalAccount is 0 or 1, and any
            ' other value is matched through @FinalAccount.
            If CmbFininName.SelectedValue = -1 Then
            ElseIf CmbFininName.SelectedValue = 3 Then
                Criteria = Criteria & "  And AccID In (Select AccID from TreeAccount  Where MainFinalAccount in (0,1))"
            Else
                Criteria = Criteria & "  And AccID In (Select AccID from TreeAccount  Where MainFinalAccount=@FinalAccount)"
            End If
            ' Criteria is spliced into all three subqueries here, so the final-account filter
            ' limits the opening, debit and credit sums alike. The opening balance is credit minus
            ' debit for lines dated strictly before @DateFrom.
            OpenB = "(Select isnull(SUM(CreditLocal-DebitLocal),0)  from MoveGaidDetails where CostCenterID=MainData.MDCode and MovementID in (Select MoveID from MoveGaid where FinancialID=@FinancialID and BranchID=MainData.MBranchID and Done='True') and DateGr<@DateFrom" & Criteria & ")"
            Deb1 = "(Select isnull(SUM(DebitLocal),0)  from MoveGaidDetails where CostCenterID=MainData.MDCode and MovementID in (Select MoveID from MoveGaid where FinancialID=@FinancialID and  BranchID=MainData.MBranchID and Done='True') and DateGr >= @DateFrom and DateGr <= @DateTo" & Criteria & ")"
            Cred1 = "(Select isnull(SUM(CreditLocal),0)  from MoveGaidDetails where CostCenterID=MainData.MDCode and MovementID in (Select MoveID from MoveGaid where FinancialID=@FinancialID and BranchID=MainData.MBranchID and Done='True') and DateGr >= @DateFrom and DateGr <= @DateTo" & Criteria & ")"

            ' Criteria is cleared so it can be rebuilt as the filter and ordering on MainData
            ' rows, separate from the subquery filter above.
            Criteria = ""
            If CmbCostCenter.SelectedValue = "0" Then
            Else
                ' The returned string is placed verbatim inside IN (...), so it must be a
                ' comma-separated list of codes.
                CostCenterString = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                sear = " and  MDCode  in (" & CostCenterString & ") "
                Criteria = Criteria & sear
            End If
            If CmbBranchName.SelectedValue <> "0" Then
                Criteria = Criteria & " and MBranchID=@BranchID "
            End If

            If CmbOrder.SelectedIndex = 0 Then
                Criteria = Criteria & " Order By MDCodeID"
            ElseIf CmbOrder.SelectedIndex = 1 Then
                Criteria = Criteria & " Order By " & Cred & ""
            End If

            ' Bal is Credit − Debit + OpenB per cost center. For example, OpenB 100, Debit 30 and
            ' Credit 50 give 50 − 30 + 100 = 120. The debit and credit subqueries are written out
            ' again inside the Bal expression rather than reused.
            Ad = New SqlDataAdapter("Select MDCode,MDCodeID as AccNo," & Cred & " as AccName," & OpenB & " as OpenB," & Deb1 & " as Debit," & Cred1 & " as Credit," & Cred1 & "-" & Deb1 & "+" & OpenB & " as Bal  from MainData where  MFrmValue=5 " & Criteria & " ", SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@FinancialID", FinancialID)
            Ad.SelectCommand.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DateTo", DTTo.Text)
            ' Both parameters are added even when the query text does not use them. The
            ' two-argument If substitutes DBNull when SelectedValue is Nothing.
            Ad.SelectCommand.Parameters.AddWithValue("@FinalAccount", If(CmbFininName.SelectedValue, DBNull.Value))
            Ad.SelectCommand.Parameters.AddWithValue("@BranchID", If(CmbBranchName.SelectedValue, DBNull.Value))

            cmd = New SqlCommandBuilder(Ad)
            ' Clearing first stops a second run from appending to the previous results, since Fill
            ' adds rows to the existing table.
            Tb.Clear()
            Ad.Fill(Tb, "ViewBalanceCostCenter")
            DGVINVOICE.DataSource = Tb.Tables("ViewBalanceCostCenter")
            ' The separator row carries zeros, so adding it before ADDTotal leaves the sums
            ' unchanged. ADDTotal then sums over the grid rows bound to Tb.
            ADDLine()
            Call ADDTotal()
            MoveRow()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Runs after the Try block whether or not the query failed, and the wait form is closed in
        ' either case.
        Clsmain.DBOperation()
        frm.Close()
    End Sub
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                ' Moves the current cell to the last row, which after a fill is the totals row.
                DGVINVOICE.CurrentCell = DGVINVOICE("AccNo", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ADDLine()
        Try
            Dim drow As DataRow
            drow = Tb.Tables("ViewBalanceCostCenter").NewRow()
            drow("AccName") = "----------"
            drow("OpenB") = 0
            drow("Debit") = 0
            drow("Credit") = 0
            drow("Bal") = 0

            Tb.Tables("ViewBalanceCostCenter").Rows.Add(drow)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sums one column across every grid row, skipping DBNull cells and converting each value with
    ''' Val, then rounds to 2 decimals. For example, 10.456 and 2 give 12.456, which is returned as
    ''' 12.46.
    ''' </summary>
    Public Function SUMTotal(ByVal Filed As String)
        Dim Total As Object = 0
        For Each DGRow As DataGridViewRow In DGVINVOICE.Rows
            If IsDBNull(DGRow.Cells("" & Filed & "").Value) = True Then
            Else
                Total = Val(DGRow.Cells("" & Filed & "").Value) + Val(Total)
            End If
        Next
        Total = Math.Round(Total, 2)
        Return Total
    End Function
    Private Sub ADDTotal()
        Try
            Dim drow As DataRow
            drow = Tb.Tables("ViewBalanceCostCenter").NewRow()
            drow("AccName") = Clsmain.GetMsg("TotalN")
            drow("OpenB") = SUMTotal("OpenB")
            drow("Debit") = SUMTotal("Debit")
            drow("Credit") = SUMTotal("Credit")
            drow("Bal") = SUMTotal("Bal")
            Tb.Tables("ViewBalanceCostCenter").Rows.Add(drow)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Renumbers column S from 1 on every row addition and stops at the "----------" separator, so
    ''' the separator and the totals row after it get no number.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim i As Integer = 1
            For Each DGRow As DataGridViewRow In DGVINVOICE.Rows
                If Not DGRow.IsNewRow Then
                    If DGRow.Cells("AccName").Value <> "----------" Then
                        DGRow.Cells("S").Value = i
                        i = i + 1
                    Else
                        Exit Sub
                    End If
                End If
            Next
        Catch ex As Exception
        End Try

    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter is turned into Tab to move between fields. F5 and F4 run the search and print only
        ' while their buttons are enabled.
        If keyData = Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        ElseIf keyData = Keys.F5 Then
            If BtnShow.Enabled = True Then
                Call FillGridSearch()
            End If
        ElseIf keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                Call BTNPRINTED()
            Else
            End If

        ElseIf keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function

    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try
            ' The separator and totals rows have no MDCode, so it reads as an empty string and a
            ' double-click on them opens nothing.
            If Not DGVINVOICE.CurrentRow.Cells("MDCode").Value.ToString = "" Then
                Dim FrmRepMov As New FrmReportOfMovementCostCenter
                FrmRepMov.DTFrom.Text = DTFrom.Text
                FrmRepMov.DTTo.Text = DTTo.Text
                FrmRepMov.CostID = DGVINVOICE.CurrentRow.Cells("MDCode").Value.ToString
                FrmRepMov.MdiParent = Me.MdiParent
                FrmRepMov.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DGVINVOICE_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try
        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub
    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        FillGridSearch()
    End Sub
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Call BTNPRINTED()
    End Sub
    Public Function BTNPRINTED()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                Dim FrmRep As FrmMainReport
                Dim EngTit As String = ""
                Dim ArbName As String = ""
                Dim ReportTitle As String = ""
                Dim ArbTit As String = ""
                If currentLanguage = "ar-Sa" Then
                    ReportTitle = Application.StartupPath & "\ReportBalanceCostCenterAll.rpt"
                    ArbTit = "كشف أرصدة مراكز التكلفة من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
                ElseIf currentLanguage = "en-Us" Then
                    ReportTitle = Application.StartupPath & "\ReportBalanceCostCenterAllEng.rpt"
                    ArbTit = "Report Of Cost Center Balance From Date : " & DTFrom.Text & " To Date : " & DTTo.Text & ""
                End If
                Dim clsRep As New ClsReport
                ' The whole DataSet is passed, including the separator and totals rows appended
                ' after the query.
                clsRep.SetvaluesForReport(ArbName, Tb, ReportTitle, "ViewBalanceCostCenter")

                FrmRep = New FrmMainReport
                FrmRep.GetValue3(3, ArbTit, CmbCostCenter.Text)
                FrmRep.Show()
            End If
        Catch ex As Exception

        End Try
    End Function

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub
    Private Sub SetThisFormPermissions()
        Dim Clspermissions As New Classes.ClsPermissions
        ' Permission 404 decides whether the user may change the branch.
        CmbBranchName.Enabled = Clspermissions.HasPermission(PermissionString, 404)
    End Sub
    Private Sub FrmReportOfBalanceCostCenter_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The grid is filled with the default branch first. The permission string is then loaded
        ' for the branch selected at that moment, and only then is the branch combo enabled or
        ' disabled.
        Call FillGridSearch()
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", CmbBranchName.SelectedValue)
        Call SetThisFormPermissions()
    End Sub

    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            ' Key code 17 is the Ctrl key. It opens the search dialog, and a returned NOR of "0"
            ' means no choice was made, so the selection is kept.
            Case 17
                Dim frm As New BasicData.FrmSearchData
                frm.Frm = "1"
                frm.ShowDialog()
                If Not frm.NOR = "0" Then
                    CmbCostCenter.SelectedValue = frm.NOR
                End If
                CmbCostCenter.Focus()
        End Select
    End Sub

    Private Sub CmbBranchName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBranchName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case 17
                Dim frm As New BasicData.FrmSearchData
                frm.Frm = "16"
                frm.ShowDialog()
                If Not frm.NOR = "0" Then
                    CmbBranchName.SelectedValue = frm.NOR
                End If
        End Select
    End Sub
    Private Sub CmbBranchName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranchName.SelectionChangeCommitted
        FillCostCenter()
    End Sub
    Sub FillCostCenter()
        Dim st As String
        Dim dat As New DataSet
        ' A branch value of "0" lists cost centers of all branches. Any other value is
        ' concatenated straight into the filter.
        If CmbBranchName.SelectedValue = "0" Then
            st = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5"
        Else
            st = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & CmbBranchName.SelectedValue & ""
        End If
        Clsmain.filldataset(CmbCostCenter, dat, st, "1")
        ' 0 is the "all cost centers" choice, which FillGridSearch checks as "0" to skip the
        ' cost-center filter.
        CmbCostCenter.SelectedValue = 0

        ' A non-"0" CostCenterPosID forces the selection to that cost center and locks the combo,
        ' so every report is limited to it.
        If Not CostCenterPosID = "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If
    End Sub
    Private Sub CmbCostCenter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCostCenter.SelectedIndexChanged
    End Sub
End Class
