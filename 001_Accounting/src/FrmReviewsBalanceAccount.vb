' Builds a trial balance by movement for the selected branches, date range and filters, and shows
' it in a grid. FillGridSearch turns the combo box choices into a WHERE fragment and asks
' GetBalance for correlated SQL subqueries that total each account on the server. It fills the
' shared dataset Tb, can drop all-zero rows, blanks balances for flagged accounts, binds the grid,
' and appends a separator row and a total row through ADDTotal. The grid, SumTotal and BTNPRINTED
' all read the same table "ViewReivewBalance", so a printout shows the last search. Shown loads
' the permission strings before the first search, because the button states and the per-account
' blanking depend on them.
Imports System.Data.SqlClient
Imports Classes.ClsMain.ClsConnection
Public Class FrmReviewsBalanceAccount

    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Holds only the "ViewReivewBalance" table, which the grid, SumTotal and the report share;
    ''' each search clears and refills it.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Private Sub FrmReviewsBalanceAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the start date comes from setting "D"; the end date keeps whatever value the
        ' control already has.
        DTFrom.Text = Clsmain.GetSetting("D")
        Call FillComboBoxes()
        Call FillCostCenter()
        ' Index 0 adds no MainOrSub filter in FillGridSearch; index 1 keeps MainOrSub=0 rows and
        ' index 2 keeps MainOrSub=1 rows.
        CmbTypeRport.SelectedIndex = 0
    End Sub
    Sub FillComboBoxes()
        Dim ds As New DataSet
        Dim db As New DataSet
        ' The level column is selected three times to match the three-column shape (value, name,
        ' English name) of the other lookup queries passed to filldataset.
        Dim sql As String = "SELECT Distinct LevelAccount,LevelAccount,LevelAccount FROM TreeAccount where LevelAccount<>0"
        Clsmain.filldataset(CmbLevel, db, sql, "11")
        ' FillGridSearch uses the text of this combo as the upper bound of "LevelAccount Between 0
        ' and ...".
        CmbLevel.SelectedIndex = 1

        sql = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=2"
        Clsmain.filldataset(CmbFininName, ds, sql, "10")
        ' A value of -1 means FillGridSearch adds no MainFinalAccount filter.
        CmbFininName.SelectedValue = -1
    End Sub

    Sub FillCostCenter()
        Dim ds As New DataSet
        ' The branch ID list goes inside IN (...) clauses; GetBalance builds the same list, so the
        ' lists and the balances cover the same branches.
        Dim BranchIDs As String = BranchIDList(CmbBranch.Text)
        Dim sql As String = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID in (" & BranchIDs & ")"
        Clsmain.filldataset(CmbCostCenter, ds, sql, "2")
        CmbCostCenter.SelectedValue = 0
        ' When a fixed cost center is set, the combo is locked to it, so every movement total is
        ' limited to that cost center through GetBalance.
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If

        ' Offers only accounts that have an AccountBalance row in one of the selected branches.
        sql = "SELECT AccID,AccName,AccNameEng FROM TreeAccount where AccID<>'0' And AccID in (select AccID from AccountBalance  where BranchID in (" & BranchIDs & "))"
        Clsmain.filldataset(CmbAccountName, ds, sql, "1")
        CmbAccountName.SelectedValue = 0

    End Sub

    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        ' Only rows whose MainOrSub is "1" open a statement; the separator and total rows never
        ' set MainOrSub, so double-clicking them does nothing.
        If DGVINVOICE.CurrentRow.Cells("MainOrSub").Value.ToString = "1" Then
            Dim frm As New FrmReportOfStatmentAccount
            frm.AccNID = DGVINVOICE.CurrentRow.Cells("AccID").Value.ToString
            frm.BrID = CmbBranch.Text
            ' The statement receives the same branch text and cost center as this report, so its
            ' figures use the same scope.
            frm.CoID = CmbCostCenter.SelectedValue
            frm.MdiParent = Me.MdiParent
            frm.Show()
        End If

    End Sub

    ''' <summary>
    ''' Renumbers rows each time rows are added and stops at the separator row ("=========="), so
    ''' the separator and total rows stay unnumbered; any error is ignored.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim I As Integer = 1
            For Each row As DataGridViewRow In DGVINVOICE.Rows
                If Not row.IsNewRow Then
                    If row.Cells("AccID").Value = "==========" Then Exit For
                    row.Cells("Sr").Value = I
                    I += 1
                End If
            Next
        Catch ex As Exception
        End Try

    End Sub

    Private Sub DGVINVOICE_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try
            ' Colors a row by its account level (1 to 5); other levels, including the separator's
            ' 0, keep the default style.
            If Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 1 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Brown
            ElseIf Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 2 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightCyan
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Navy
            ElseIf Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 3 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.MistyRose
            ElseIf Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 4 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.MintCream
            ElseIf Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 5 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Lavender
            End If

            ' The serial column is dark blue with white text on every row, whatever the level.
            DGVINVOICE.Item(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(11, 67, 123)
            DGVINVOICE.Item(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.ForeColor = Color.White

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads PermissionString, which the Shown handler loads before calling this.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim mClsPermissions As New Classes.ClsPermissions

        'Branches
        CmbBranch.Enabled = mClsPermissions.HasPermission(PermissionString, EnumPermissions.VisibleBranchfilter)
        'btnPrint
        BtnPrint.Enabled = mClsPermissions.HasPermission(PermissionString, EnumPermissions.PrintFromStatmentOfAccount)
    End Sub
    ''' <summary>
    ''' The steps run in this order: build filters, query, optionally drop zero rows, blank
    ''' protected rows, bind, number, append totals, move to the end. The wait form stays open until
    ''' the end, whether the search succeeds or fails.
    ''' </summary>
    Private Sub FillGridSearch()
        Dim frmPleaseWait As New Classes.FrmPleaseWait
        frmPleaseWait.Show()
        Application.DoEvents()
        Try
            Dim whereSTR As String = ""
            Dim AccountName As String = ""
            ' The name column matching the UI language is aliased as AccName, so the grid and
            ' report always read one column name.
            If currentLanguage = "ar-Sa" Then
                AccountName = " AccName"
            ElseIf currentLanguage = "en-Us" Then
                AccountName = " AccNameEng"
            End If
            ' The tree ID list returned for the chosen level and account is placed inside IN
            ' (...), so the report covers that account's part of the tree.
            If CmbAccountName.SelectedValue <> "0" Then
                Dim AccID As String = Clsmain.LoadTreeDate(CmbLevel.Text, CmbAccountName.SelectedValue, "")
                whereSTR &= " And AccID  in (" & AccID & ")"
            End If

            If CmbLevel.SelectedValue = "0" Then

            Else
                whereSTR &= "  And LevelAccount Between  0 and " & CmbLevel.Text & ""
            End If

            ' Value 3 selects MainFinalAccount 0 or 1; any other value except -1 must match
            ' exactly.
            If CmbFininName.SelectedValue = -1 Then

            Else
                If CmbFininName.SelectedValue = 3 Then
                    whereSTR &= "  And MainFinalAccount in (0,1)"
                Else
                    whereSTR &= "  And MainFinalAccount=" & CmbFininName.SelectedValue & ""
                End If
            End If
            If CmbTypeRport.SelectedIndex = 1 Then
                whereSTR &= "  And MainOrSub=0 "
            ElseIf CmbTypeRport.SelectedIndex = 2 Then
                whereSTR &= "  And MainOrSub=1 "
            End If

            ' Each account's totals come from subqueries. SDebit = opening debit + movements
            ' before the start date, and SCredit likewise. DebitCurr = SDebit - SCredit + Debit -
            ' Credit. For example, 100+50 opening, 30+20 credit, and 200 debit and 80 credit in
            ' the period give 150, 50 and 150-50+200-80 = 220.
            Ad = New SqlDataAdapter("Select AccID," & AccountName & " as AccName," & GetBalance("SDB") & "+" & GetBalance("DPB") & " AS SDebit," & GetBalance("SCB") & "+" & GetBalance("CPB") & " AS SCredit," & GetBalance("DB") & " as Debit, " & GetBalance("CB") & " as Credit," & _
            "          " & GetBalance("SDB") & "+" & GetBalance("DPB") & "-" & GetBalance("SCB") & "-" & GetBalance("CPB") & "+" & GetBalance("DB") & "-" & GetBalance("CB") & "  as DebitCurr,MainFinalAccount,LevelAccount,MainOrSub,MainAccountNo from dbo.TreeAccount where  AccID <>'0' " & whereSTR & " Order By AccID", SqlConstring)
            ' Both dates go in as text and are used by the DB/CB subqueries (Between) and the
            ' DPB/CPB subqueries (< @DateFrom).
            Ad.SelectCommand.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DateTo", DTTo.Text)
            cmd = New SqlCommandBuilder(Ad)
            ' Fill adds rows to an existing table, so without Clear each search would pile onto
            ' the previous results.
            Tb.Clear()
            Ad.Fill(Tb, "ViewReivewBalance")

            If ChKStartBalance.Checked Then
                For r As Integer = 0 To Tb.Tables("ViewReivewBalance").Rows.Count - 1
                    ' Removes accounts whose five figures are all zero. After Fill the rows are
                    ' unchanged, so Delete only marks them and the indexes stay valid until
                    ' AcceptChanges removes them.
                    If Val(Tb.Tables("ViewReivewBalance").Rows(r)("SDebit")) = 0 And Val(Tb.Tables("ViewReivewBalance").Rows(r)("SCredit")) = 0 And Val(Tb.Tables("ViewReivewBalance").Rows(r)("Debit")) = 0 And Val(Tb.Tables("ViewReivewBalance").Rows(r)("Credit")) = 0 And Val(Tb.Tables("ViewReivewBalance").Rows(r)("DebitCurr")) = 0 Then
                        Tb.Tables("ViewReivewBalance").Rows(r).BeginEdit()
                        Tb.Tables("ViewReivewBalance").Rows(r).Delete()
                    End If
                Next
                Tb.Tables("ViewReivewBalance").AcceptChanges()
            End If
            For r As Integer = 0 To Tb.Tables("ViewReivewBalance").Rows.Count - 1
                ' For accounts flagged against PermissionStringAcc, the figures become DBNull.
                ' Compute's Sum skips nulls, so these rows add nothing to the totals.
                If Clsmain.GetBalanceAcc(Tb.Tables("ViewReivewBalance").Rows(r)("AccID"), PermissionStringAcc) = True Then
                    Tb.Tables("ViewReivewBalance").Rows(r)("SDebit") = DBNull.Value
                    Tb.Tables("ViewReivewBalance").Rows(r)("SCredit") = DBNull.Value
                    Tb.Tables("ViewReivewBalance").Rows(r)("Debit") = DBNull.Value
                    Tb.Tables("ViewReivewBalance").Rows(r)("Credit") = DBNull.Value
                    Tb.Tables("ViewReivewBalance").Rows(r)("DebitCurr") = DBNull.Value
                End If
            Next
            DGVINVOICE.DataSource = Tb
            DGVINVOICE.DataMember = "ViewReivewBalance"
            ' SerialNo must run before ADDTotal. The rows that ADDTotal adds fire RowsAdded, which
            ' renumbers and stops at the separator.
            SerialNo()
            ADDTotal()
            MoveRow()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Runs after both success and failure, before the wait form closes.
        Clsmain.DBOperation()
        frmPleaseWait.Close()
    End Sub
    Private Sub MoveRow()
        Try
            ' Moves the current cell to the last grid row, which brings the end of the list and
            ' its totals into view.
            If DGVINVOICE.Rows.Count > 0 Then DGVINVOICE.CurrentCell = DGVINVOICE("AccID", DGVINVOICE.Rows.Count - 1)
        Catch ex As Exception

        End Try
    End Sub
    Sub SerialNo()
        For Each row As DataGridViewRow In DGVINVOICE.Rows
            ' Numbers by grid position, so it covers every row present at that moment.
            row.Cells("Sr").Value = row.Index + 1
        Next
    End Sub
    ''' <summary>
    ''' Returns an SQL scalar expression, not a value. SDB/SCB read opening balances from
    ''' AccountBalance with no date or cost-center filter. DB/CB read TrialBal movements within the
    ''' dates, and DPB/CPB read movements before the start date. Each expression is wrapped in
    ''' isnull(...,0), so an account with no rows gives 0. Any other code returns Nothing.
    ''' </summary>
    Function GetBalance(ByVal T As String)
        Dim CostCenterSTR As String = ""
        ' "0" means every cost center; otherwise the chosen center is expanded through its tree
        ' into an IN list.
        If CmbCostCenter.SelectedValue = "0" Then
        Else
            Dim CostCenterID As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
            CostCenterSTR = " And TrialBal.CostCenterID  in (" & CostCenterID & ") "
        End If

        Dim BranchIDs As String = BranchIDList(CmbBranch.Text)
        If T = "SDB" Then
            Return "isnull((select Sum(isnull(StartDebit,0)) from AccountBalance where FinancialID=" & FinancialID & " and AccountBalance.AccID=TreeAccount.AccID and AccountBalance.BranchID in (" & BranchIDs & ")),0)"
        ElseIf T = "SCB" Then
            Return "isnull((select Sum(isnull(StartCredit,0)) from AccountBalance where FinancialID=" & FinancialID & " and AccountBalance.AccID=TreeAccount.AccID and AccountBalance.BranchID in (" & BranchIDs & ")),0)"
        ElseIf T = "DB" Then
            Return "isnull((Select Sum(isnull(Debit,0)) from TrialBal where FinancialID=" & FinancialID & " and TrialBal.AccID=TreeAccount.AccID and TrialBal.DateGr Between @DateFrom and @DateTo  and TrialBal.BranchID in (" & BranchIDs & ") " & CostCenterSTR & "),0)"
        ElseIf T = "CB" Then
            Return "isnull((Select Sum(isnull(Credit,0)) from TrialBal where FinancialID=" & FinancialID & " and TrialBal.AccID=TreeAccount.AccID and TrialBal.DateGr Between @DateFrom and @DateTo   and TrialBal.BranchID in (" & BranchIDs & ") " & CostCenterSTR & "),0)"
        ElseIf T = "DPB" Then
            Return "isnull((Select Sum(isnull(Debit,0)) from TrialBal where FinancialID=" & FinancialID & " and TrialBal.AccID=TreeAccount.AccID and TrialBal.DateGr < @DateFrom  and TrialBal.BranchID in (" & BranchIDs & ") " & CostCenterSTR & "),0)"
        ElseIf T = "CPB" Then
            Return "isnull((Select Sum(isnull(Credit,0)) from TrialBal where FinancialID=" & FinancialID & " and TrialBal.AccID=TreeAccount.AccID and TrialBal.DateGr < @DateFrom  and TrialBal.BranchID in (" & BranchIDs & ") " & CostCenterSTR & "),0)"
        End If
    End Function
    ''' <summary>
    ''' Chooses which rows to total. With report type 2 it sums the MainOrSub=1 rows; with no
    ''' account chosen it sums only the level 1 rows; otherwise it sums the chosen account's own
    ''' row. A sum over no rows gives DBNull, which becomes "" and then 0 through Val; any error
    ''' also returns 0.
    ''' </summary>
    Function SumTotal(ByVal T As String)
        Try
            If CmbTypeRport.SelectedIndex = 2 Then
                Return Math.Round(Val(Tb.Tables("ViewReivewBalance").Compute("Sum(" & T & ")", "MainOrSub=1").ToString), 2)
            ElseIf CmbAccountName.SelectedValue = "0" Then
                Return Math.Round(Val(Tb.Tables("ViewReivewBalance").Compute("Sum(" & T & ")", "LevelAccount=1").ToString), 2)
            Else
                Return Math.Round(Val(Tb.Tables("ViewReivewBalance").Compute("Sum(" & T & ")", "AccID='" & CmbAccountName.SelectedValue & "'").ToString), 2)
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' The separator row has LevelAccount 0 and null figures, so it matches none of SumTotal's
    ''' filters and gets no level color. The totals row is added after it.
    ''' </summary>
    Private Sub ADDTotal()
        Try
            Dim DR As DataRow
            DR = Tb.Tables("ViewReivewBalance").NewRow
            DR("AccName") = "==============="
            DR("AccID") = "=========="
            DR("LevelAccount") = 0
            DR("SDebit") = DBNull.Value
            DR("SCredit") = DBNull.Value
            DR("Debit") = DBNull.Value
            DR("Credit") = DBNull.Value
            DR("DebitCurr") = DBNull.Value

            Tb.Tables("ViewReivewBalance").Rows.Add(DR)

            DR = Tb.Tables("ViewReivewBalance").NewRow
            DR("AccName") = Clsmain.GetMsg("TotalN")
            DR("AccID") = ""
            DR("SDebit") = SumTotal("SDebit")
            DR("SCredit") = SumTotal("SCredit")
            DR("Debit") = SumTotal("Debit")
            DR("Credit") = SumTotal("Credit")
            DR("DebitCurr") = SumTotal("DebitCurr")
            Tb.Tables("ViewReivewBalance").Rows.Add(DR)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' F7 and F4 follow the enabled state of the Show and Print buttons, so permissions apply to
    ''' the shortcuts too; the key is still passed on to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        If keyData = Keys.F7 Then
            If BtnShow.Enabled = True Then
                FillGridSearch()
            Else

            End If

        ElseIf keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else

            End If
        ElseIf keyData = Keys.Escape Then
            Me.Close()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError

        Try

        Catch ex As Exception

            ex.ToString()

        End Try
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        FillGridSearch()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' The report file is picked by UI language and gets the current Tb, including the separator
    ''' and total rows; the date range goes into the header.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim ReportName As String = ""
            Dim Header As String = ""

            If currentLanguage = "ar-Sa" Then
                ReportName = Application.StartupPath & "\ReivewBalance.rpt"
                Header = "تقرير ميزان المراجعه بالحركة من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
            ElseIf currentLanguage = "en-Us" Then
                ReportName = Application.StartupPath & "\ReivewBalanceEng.rpt"
                Header = "Report Of Trial Balance By Movement From Date : " & DTFrom.Text & " To Date : " & DTTo.Text & ""
            End If
            Dim Rpt As New Reports.ClsReport
            Rpt.SetvaluesForReport("", Tb, ReportName, "ViewReivewBalance")
            Dim FrmMain As New Reports.FrmMainReport
            FrmMain.GetValue(2, Header)
            FrmMain.Show()
        Catch ex As Exception

        End Try


    End Function

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub FrmReviewsBalanceAccount_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Both permission strings must be loaded before SetThisFormPermissions and the first
        ' FillGridSearch, which read them.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        FillGridSearch()
    End Sub

    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp

        ' Any error while opening the search form or assigning its result is ignored.
        On Error Resume Next

        Select Case e.KeyCode

            Case Keys.ControlKey

                Dim frm As New BasicData.FrmSearchData

                ' The search form's result NOR is applied only when it is not "0", so closing
                ' without a choice keeps the current account.
                frm.Frm = "3"

                frm.ShowDialog()

                If frm.NOR <> "0" Then

                    CmbAccountName.SelectedValue = frm.NOR

                End If

        End Select

    End Sub

    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp

        On Error Resume Next

        Select Case e.KeyCode

            Case Keys.ControlKey

                Dim frm As New BasicData.FrmSearchData

                frm.Frm = "1"

                frm.ShowDialog()

                If frm.NOR <> "0" Then

                    CmbCostCenter.SelectedValue = frm.NOR

                End If

                ' Focus goes back to the combo after the modal search closes.
                CmbCostCenter.Focus()

        End Select

    End Sub
    ''' <summary>
    ''' Refills the cost center and account lists for the new branch list; the grid keeps its old
    ''' results until the next search.
    ''' </summary>
    Private Sub CmbBranch_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranch.Leave
        FillCostCenter()
    End Sub
End Class
