Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports BasicData
Imports Classes
Imports Reports

''' <summary>
''' Form that lists chart-of-account rows with opening balance, period debit, period credit and
''' resulting balance, filtered by level, final account, report type, account, branch and cost
''' center, then appends a total row and can pass the same data set to a printed report.
''' </summary>
Public Class FrmAccountLedger
    Private Clsmain As ClsClasses = New ClsClasses
    ''' <summary>
    ''' Shared by the search, the grid, the totals and printing: FillGridSearch refills table
    ''' "ViewChartOfAccount", the grid binds to it, ADDTotal appends to it and BTNPRINTED hands the
    ''' whole set to the report, so printing shows whatever the last search left, separator and
    ''' total rows included.
    ''' </summary>
    Dim Tb As DataSet = New DataSet


    Private Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' The final-account combo is filled only for the two handled language codes; the account and
    ''' cost-center lists are built from whatever CmbBranch.Text holds at this point.
    ''' </summary>
    Private Sub FrmAccountLedger_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DTFrom.Text = Clsmain.GetSetting("D")
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDName", "MDDValueNo", "MDDFrmValue", "2", CmbMainFinalAccount)
        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDNameEng", "MDDValueNo", "MDDFrmValue", "2", CmbMainFinalAccount)
        End If
        CmbTypeRport.SelectedIndex = 0
        FillComboBoxes()
        FillCostCenter()

    End Sub
    ''' <summary>
    ''' The level query repeats LevelAccount three times so it has the same three-column shape
    ''' (value, then two name columns) as the other queries passed to filldataset. Index 1 selects
    ''' the second level row, and -1 on the final-account combo means no final-account filter in
    ''' FillGridSearch.
    ''' </summary>
    Sub FillComboBoxes()
        Dim tb1 As DataSet = New DataSet : Dim sql As String
        sql = "SELECT Distinct LevelAccount,LevelAccount,LevelAccount FROM TreeAccount where LevelAccount<>0"
        Clsmain.filldataset(CmbLevel, tb1, sql, 11)
        CmbLevel.SelectedIndex = 1
        Dim tb2 As DataSet = New DataSet : Dim sql2 As String
        sql2 = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=2"
        Clsmain.filldataset(CmbFininName, tb2, sql2, 10)
        CmbFininName.SelectedValue = -1
    End Sub
    ''' <summary>
    ''' Both lists are limited to the branches returned by BranchIDList(CmbBranch.Text) and are
    ''' rebuilt when CmbBranch loses focus. A selected value of 0 means no filter later; a non-"0"
    ''' CostCenterPosID locks the combo to that center. Accounts appear only if they have an
    ''' AccountBalance row in those branches.
    ''' </summary>
    Sub FillCostCenter()
        Dim tb1 As DataSet = New DataSet
        Dim sql As String
        sql = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID in (" & BranchIDList(CmbBranch.Text) & ")"
        Clsmain.filldataset(CmbCostCenter, tb1, sql, 2)
        CmbCostCenter.SelectedValue = 0
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If
        sql = "SELECT AccID,AccName,AccNameEng FROM TreeAccount where AccID<>'0' And AccID in (select AccID from AccountBalance  where BranchID in (" & BranchIDList(CmbBranch.Text) & "))"
        Clsmain.filldataset(CmbAccountName, tb1, sql, 1)
        CmbAccountName.SelectedValue = 0
    End Sub

    ''' <summary>
    ''' Relies on PermissionString already being loaded, which the Shown handler does just before
    ''' calling this.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim ClsPerm As ClsPermissions = New ClsPermissions
        CmbBranch.Enabled = ClsPerm.HasPermission(PermissionString, 476)
        BtnPrint.Enabled = ClsPerm.HasPermission(PermissionString, 273)
    End Sub

    ''' <summary>
    ''' Builds a WHERE suffix in ser, each clause starting with " And" so it can follow the fixed
    ''' AccID&lt;&gt;'0' condition, then loads, trims, masks, binds and decorates the result.
    ''' </summary>
    Private Sub FillGridSearch()
        Dim FrmW As FrmPleaseWait = New FrmPleaseWait : FrmW.Show()
        Application.DoEvents()
        Try
            Dim ser As String = ""
            Dim StrName As String = "" : Dim AccountNo As String
            If currentLanguage = "ar-Sa" Then
                StrName = " AccName"
            ElseIf currentLanguage = "en-Us" Then
                StrName = " AccNameEng"
            End If
            ' The list returned by LoadTreeDate for the chosen level and account is placed
            ' verbatim inside IN (...).
            If CmbAccountName.SelectedValue <> "0" Then
                AccountNo = Clsmain.LoadTreeDate(CmbLevel.Text, CmbAccountName.SelectedValue, "")
                ser += " And AccID  in (" & AccountNo & ")"
            End If
            ' Keeps every level up to the chosen one: choosing 3 adds "between 0 and 3", so levels
            ' 1, 2 and 3 all appear.
            If CmbLevel.SelectedValue = "0" Then
            Else
                ser += "  And LevelAccount between  0 and " & CmbLevel.Text & ""
            End If
            ' -1 adds no filter, 3 matches final accounts 0 and 1 together, and any other value
            ' must match exactly.
            If CmbFininName.SelectedValue = -1 Then
            Else
                If CmbFininName.SelectedValue = 3 Then
                    ser += "  And MainFinalAccount in (0,1)"
                Else
                    ser += "  And MainFinalAccount=" & CmbFininName.SelectedValue & ""
                End If
            End If

            ' Index 0 applies no MainOrSub filter; index 1 keeps MainOrSub=0 rows and index 2
            ' keeps MainOrSub=1 rows.
            If CmbTypeRport.SelectedIndex = 1 Then
                ser += "  And MainOrSub=0 "
            ElseIf CmbTypeRport.SelectedIndex = 2 Then
                ser += "  And MainOrSub=1 "
            End If
            ' Each amount column is a correlated subquery text from GetBalance; Bal repeats the
            ' three subqueries because a select-list alias cannot be reused in the same SELECT.
            ' Example: start 100, debit 50, credit 30 gives Bal 120.
            Ad = New SqlClient.SqlDataAdapter("Select AccID," & StrName & " as AccName,MainFinalAccount," & GetBalance("S") & " AS StartDebit," & GetBalance("DB") & " as BalanceDebit, " & GetBalance("CB") & "  as BalanceCredit, " & GetBalance("S") & "+" & GetBalance("DB") & "-" & GetBalance("CB") & " as Bal,LevelAccount,MainOrSub from dbo.TreeAccount where  AccID <>'0'  " & ser & "  Order By AccID ", SqlConstring)
            cmd = New SqlClient.SqlCommandBuilder(Ad)

            ' Clearing first stops repeated searches from appending, and also drops the separator
            ' and total rows added last time.
            Tb.Clear()
            Ad.Fill(Tb, "ViewChartOfAccount")

            ' Deleting inside the index loop is safe because filled rows are only marked Deleted
            ' and stay in Rows until AcceptChanges removes them, so indexes do not shift during
            ' the loop.
            If ChKStartBalance.Checked = True Then
                Dim AllZero As Boolean
                For I = 0 To Tb.Tables("ViewChartOfAccount").Rows.Count - 1
                    AllZero = Val(Tb.Tables("ViewChartOfAccount").Rows(I).Item("StartDebit")) = 0 And Val(Tb.Tables("ViewChartOfAccount").Rows(I).Item("BalanceDebit")) = 0 And Val(Tb.Tables("ViewChartOfAccount").Rows(I).Item("BalanceCredit")) = 0 And Val(Tb.Tables("ViewChartOfAccount").Rows(I).Item("Bal")) = 0
                    If (AllZero) Then
                        Tb.Tables("ViewChartOfAccount").Rows(I).BeginEdit()
                        Tb.Tables("ViewChartOfAccount").Rows(I).Delete()

                    End If
                Next
                Tb.Tables("ViewChartOfAccount").AcceptChanges()
            End If
            ' When GetBalanceAcc returns True for an account, its four amounts become null;
            ' DataTable.Compute skips nulls, so hidden accounts add nothing to the totals.
            Dim HideBalance As Boolean
            For I = 0 To Tb.Tables("ViewChartOfAccount").Rows.Count - 1
                HideBalance = Clsmain.GetBalanceAcc(Tb.Tables("ViewChartOfAccount").Rows(I).Item("AccID"), PermissionStringAcc)
                If (HideBalance) Then
                    Tb.Tables("ViewChartOfAccount").Rows(I).Item("StartDebit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(I).Item("BalanceDebit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(I).Item("BalanceCredit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(I).Item("Bal") = DBNull.Value

                End If

            Next
            ' Order matters: numbering and the final-account copy run on the bound rows before
            ' ADDTotal, so the two appended rows get no serial and no final-account value, and
            ' MoveRow then lands on the total row.
            DGVINVOICE.DataSource = Tb.Tables("ViewChartOfAccount")
            SerialNo()
            FillData()
            ADDTotal()
            MoveRow()



        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Runs after both success and a reported error, as does closing the wait form.
        Clsmain.DBOperation()
        FrmW.Close()

    End Sub


    ''' <summary>
    ''' Selects the AccID cell of the last row (the total row after a search); any failure is
    ''' ignored.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                DGVINVOICE.CurrentCell = DGVINVOICE.Item("AccID", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Serial is the 1-based grid row index.
    ''' </summary>
    Sub SerialNo()
        For Each Rw As DataGridViewRow In DGVINVOICE.Rows
            Rw.Cells("Sr").Value = Rw.Index + 1
        Next
    End Sub
    ''' <summary>
    ''' Returns SQL text, not a number: a subquery correlated on TreeAccount.AccID and wrapped in
    ''' isnull so accounts without rows give 0. The cost-center filter applies only to DB and CB
    ''' from TrialBal, not to the opening balance "S". Any other code returns Nothing.
    ''' </summary>
    Function GetBalance(ByVal T As String)
        Dim Tar As String = ""
        If CmbCostCenter.SelectedValue = "0" Then
        Else
            Tar = " And TrialBal.CostCenterID  in (" & Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "") & ") "
        End If
        If T = "S" Then
            Return "isnull((select Sum(isnull(StartDebit,0)-isnull(StartCredit,0)) from AccountBalance where FinancialID=" & FinancialID & " and AccountBalance.AccID=TreeAccount.AccID and AccountBalance.BranchID in (" & BranchIDList(CmbBranch.Text) & ")),0)"
        ElseIf T = "DB" Then
            Return "isnull((Select Sum(isnull(Debit,0)) from TrialBal where FinancialID=" & FinancialID & " and TrialBal.AccID=TreeAccount.AccID and TrialBal.DateGr between '" & DTFrom.Text & "' and '" & DTTo.Text & "' and TrialBal.BranchID in (" & BranchIDList(CmbBranch.Text) & ") " & Tar & "),0)"
        ElseIf T = "CB" Then
            Return "isnull((Select Sum(isnull(Credit,0)) from TrialBal where FinancialID=" & FinancialID & " and TrialBal.AccID=TreeAccount.AccID and TrialBal.DateGr between '" & DTFrom.Text & "' and '" & DTTo.Text & "'  and TrialBal.BranchID in (" & BranchIDList(CmbBranch.Text) & ")  " & Tar & "),0)"
        End If
    End Function
    ''' <summary>
    ''' Picks the rows to sum so that parent and child levels are not counted twice: MainOrSub=1
    ''' rows for report type 2, level-1 rows when no account is chosen, otherwise the chosen
    ''' account's row. Example: level-1 Bal values 500 and 300 give 800; an empty result becomes 0
    ''' through Val, and any error returns 0.
    ''' </summary>
    Function SumTotal(ByVal T As String)
        Try
            If CmbTypeRport.SelectedIndex = 2 Then
                Return Math.Round(Val(Tb.Tables("ViewChartOfAccount").Compute("Sum(" & T & ")", "MainOrSub=1").ToString), 2)
            Else
                If CmbAccountName.SelectedValue = "0" Then
                    Return Math.Round(Val(Tb.Tables("ViewChartOfAccount").Compute("Sum(" & T & ")", "LevelAccount=1").ToString), 2)
                Else
                    Return Math.Round(Val(Tb.Tables("ViewChartOfAccount").Compute("Sum(" & T & ")", "AccID='" & CmbAccountName.SelectedValue & "'").ToString), 2)
                End If
            End If
        Catch ex As Exception
            Return 0

        End Try
    End Function
    ''' <summary>
    ''' The separator row has LevelAccount 0 and no MainOrSub, so none of SumTotal's filters count
    ''' it even though it is added before the sums are taken; the total row leaves LevelAccount
    ''' empty and so gets no level colour.
    ''' </summary>
    Private Sub ADDTotal()
        Try
            Dim Rw As DataRow
            Rw = Tb.Tables("ViewChartOfAccount").NewRow()
            Rw.Item("AccID") = "====="
            Rw.Item("AccName") = "====="
            Rw.Item("LevelAccount") = 0
            Rw.Item("StartDebit") = 0
            Rw.Item("BalanceDebit") = 0
            Rw.Item("BalanceCredit") = 0
            Rw.Item("Bal") = 0
            Tb.Tables("ViewChartOfAccount").Rows.Add(Rw)
            Rw = Tb.Tables("ViewChartOfAccount").NewRow()
            Rw.Item("AccName") = Clsmain.GetMsg("TotalN")
            Rw.Item("StartDebit") = SumTotal("StartDebit")
            Rw.Item("BalanceDebit") = SumTotal("BalanceDebit")
            Rw.Item("BalanceCredit") = SumTotal("BalanceCredit")
            Rw.Item("Bal") = SumTotal("Bal")
            Tb.Tables("ViewChartOfAccount").Rows.Add(Rw)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter sends a Tab but does not return True, so the key still gets normal processing; F7,
        ' F4 and Escape are consumed, and F7 and F4 respect their buttons' Enabled state.
        If keyData = Keys.Return Then SendKeys.Send("{TAB}")
        If keyData = Keys.F7 Then
            If BtnShow.Enabled = True Then FillGridSearch()
            Return True
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then BTNPRINTED()
            Return True
        End If
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Opens the statement form only for rows whose MainOrSub is "1", passing the account, the
    ''' branch text and the cost center.
    ''' </summary>
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        If DGVINVOICE.CurrentRow.Cells("MainOrSub").Value.ToString = "1" Then
            Dim Fs As New FrmReportOfStatmentAccount
            Fs.AccNID = DGVINVOICE.CurrentRow.Cells("AccID").Value.ToString
            Fs.BrID = CmbBranch.Text
            Fs.CoID = CmbCostCenter.SelectedValue
            Fs.MdiParent = Me.MdiParent
            Fs.Show()
        End If
    End Sub

    ''' <summary>
    ''' Handling this event keeps the grid from showing its default data-error dialog.
    ''' </summary>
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
    ''' Chooses the report file and title by language and passes the shared data set under the table
    ''' name the report reads; any failure is ignored without a message.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim RptTitl, rptstr, Repstr As String


            RptTitl = "" : rptstr = ""
            Repstr = ""

            If currentLanguage = "ar-Sa" Then
                rptstr = Application.StartupPath & "\CardAccountLedger.rpt"
                Repstr = " تقرير الاستاذ العام من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
            ElseIf currentLanguage = "en-Us" Then
                rptstr = Application.StartupPath & "\CardAccountLedgerEng.rpt"
                Repstr = " Report Of General Ledger From Date : " & DTFrom.Text & " To Date : " & DTTo.Text & ""

            End If

            Dim clsrpt As New ClsReport()
            clsrpt.SetvaluesForReport("", Tb, rptstr, "ViewChartOfAccount")
            Dim frm As New Reports.FrmMainReport
            frm.GetValue(2, Repstr)
            frm.Show()
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Copies each row's MainFinalAccount into the display combo column, skipping the grid's
    ''' new-row placeholder.
    ''' </summary>
    Private Sub FillData()


        For Each Rw As DataGridViewRow In DGVINVOICE.Rows
            If Not Rw.IsNewRow Then
                Rw.Cells("CmbMainFinalAccount").Value = Rw.Cells("MainFinalAccount").Value
            End If
        Next
    End Sub
    ''' <summary>
    ''' Colours whole rows by LevelAccount 1 to 5, leaving other levels (such as the separator's 0)
    ''' in the default style; the Sr cell always gets a fixed background and white text. Errors,
    ''' such as a header row index, are ignored.
    ''' </summary>
    Private Sub DGVINVOICE_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try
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
            DGVINVOICE.Item(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(CType((CType(11, Byte)), Integer), CType((CType(67, Byte)), Integer), CType((CType(123, Byte)), Integer))
            DGVINVOICE.Item(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.ForeColor = Color.White
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads both permission strings for the user and branch before applying permissions, then runs
    ''' the first search with the default filters.
    ''' </summary>
    Private Sub FrmAccountLedger_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)

        SetThisFormPermissions()
        FillGridSearch()
        FillData()

    End Sub
    ''' <summary>
    ''' Key code 17 (Ctrl) opens the search dialog; an NOR of "0" means nothing was chosen, and On
    ''' Error Resume Next ignores any failure in assigning the chosen value.
    ''' </summary>
    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case 17
                Dim FrmSearchData As New FrmSearchData
                FrmSearchData.Frm = 3
                FrmSearchData.ShowDialog()
                If FrmSearchData.NOR <> "0" Then
                    CmbAccountName.SelectedValue = FrmSearchData.NOR
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the cost-center and account lists for the new branch text, resetting their
    ''' selections unless the cost center is locked.
    ''' </summary>
    Private Sub CmbBranch_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranch.Leave
        FillCostCenter()
    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub
End Class
