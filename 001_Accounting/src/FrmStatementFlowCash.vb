Imports Classes.ClsClasses
Imports System.Data.SqlClient
Imports BasicData.FrmSearchData
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Classes
Imports Reports.FrmMainReport
Imports Reports.ClsReport
Public Class FrmStatementFlowCash
    ''' <summary>
    ''' Shared helper used for settings, lookups, messages, cost-center expansion and balance
    ''' visibility throughout the form.
    ''' </summary>
    Private Clsmain As New ClsClasses
    ''' <summary>
    ''' Holds the single table "ViewReivewBalance" that one Show run builds up section by section;
    ''' the grid binds to it and the print routine hands it to the report, so printing shows
    ''' whatever the last Show produced.
    ''' </summary>
    Private Tb As New DataSet
    ''' <summary>
    ''' Reassigned for every query in FillProfit and FillGridSearch; each Fill appends rows into Tb
    ''' rather than replacing them.
    ''' </summary>
    Private Ad As SqlDataAdapter
    Private cmd As SqlCommandBuilder
#Region "LoadForm"
    ''' <summary>
    ''' DTFrom's starting value comes from the stored "D" setting. The grid is not filled here; the
    ''' first fill waits for the Shown handler, after the permission strings are loaded.
    ''' </summary>
    Private Sub FrmStatementFlowCash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DTFrom.Text = Clsmain.GetSetting("D")

        FillComboBoxes()
        FillCostCenter()
        DUOrder.SelectedIndex = 0
    End Sub
    Sub FillComboBoxes()
        Dim Tb As New DataSet
        Dim Sql As String
        ' The same column is selected three times so the result has three columns, the same shape
        ' the cost-center query hands to filldataset; level 0 is left out.
        Sql = "SELECT Distinct LevelAccount,LevelAccount,LevelAccount FROM TreeAccount where LevelAccount<>0"
        Clsmain.filldataset(CmbLevel, Tb, Sql, "11")
        CmbLevel.SelectedIndex = 0
    End Sub
    Sub FillCostCenter()
        Dim Tb As New DataSet
        Dim Sql As String
        ' Cost centers are limited to MFrmValue=5 and to the branches that BranchIDList derives
        ' from the branch box, so the list has to be reloaded when the branch changes (see
        ' CmbBranch_Leave).
        Sql = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID in (" & BranchIDList(CmbBranch.Text) & ")"
        Clsmain.filldataset(CmbCostCenter, Tb, Sql, "2")
        ' A value of 0 is what FillProfit and GetBalance treat as no cost-center filter.
        CmbCostCenter.SelectedValue = 0
        ' When CostCenterPosID is set, the box is locked to that center and the period balance
        ' queries then use it.
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If
    End Sub
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick

        ' Account rows all come from a query restricted to MainOrSub=1, so they open the
        ' statement; the net-income, total and separator rows built in code never set MainOrSub,
        ' so double-clicking them does nothing.
        If DGVINVOICE.CurrentRow.Cells("MainOrSub").Value.ToString = "1" Then
            Dim Frm As New FrmReportOfStatmentAccount
            ' The statement form receives the account, the branch text and the cost center so it
            ' can apply the same filters.
            Frm.AccNID = DGVINVOICE.CurrentRow.Cells("AccID").Value.ToString
            Frm.BrID = CmbBranch.Text
            Frm.CoID = CmbCostCenter.SelectedValue
            Frm.MdiParent = MdiParent
            Frm.Show()
        End If
    End Sub

    Private Sub DGVINVOICE_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting

        Try

            ' Rows are tinted by account level; the code-built total rows use level 0 (pink) and
            ' the net-income row level 1. Any exception here is swallowed so formatting never
            ' interrupts drawing.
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
            ElseIf Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 0 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Pink
            End If
            ' The Sr counter column gets the same dark colouring on every row, whatever its level.
            DGVINVOICE(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(11, 67, 123)
            DGVINVOICE(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.ForeColor = Color.White

        Catch ex As Exception


        End Try
    End Sub
    ''' <summary>
    ''' The Show and Print flags set here also gate the F7 and F4 shortcuts and the automatic first
    ''' fill, so this must run after PermissionString is loaded in the Shown handler.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim Permission As New ClsPermissions

        CmbBranch.Enabled = (Permission.HasPermission(PermissionString, 374))
        BtnShow.Enabled = (Permission.HasPermission(PermissionString, 531))
        BtnPrint.Enabled = (Permission.HasPermission(PermissionString, 532))
    End Sub

    ''' <summary>
    ''' Builds the net-income row that becomes the first row of the table. It empties Tb first, so
    ''' it has to run before any section rows are filled.
    ''' </summary>
    Sub FillProfit()
        Dim Filter As String = "0"
        Dim DR As DataRow
        Try


            Dim StrCost As String
            StrCost = ""
            Dim CC As String
            Dim objAccMaxX As String = ""
            Dim CostCenter As String
            CC = ""
            ' "0" means all cost centers; otherwise LoadTreeCostCenter expands the chosen center
            ' into the comma list used in the IN clause.
            If CmbCostCenter.SelectedValue = "0" Then
            Else
                CostCenter = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, CC)
                StrCost = " And ViewTrialBalance.CostCenterID  in (" & CostCenter & ") "
            End If
            ' Period net income is credit minus debit over level-1 accounts whose MainFinalAccount
            ' is not 2, within the branch list, financial year and date range; isnull turns an
            ' empty result into 0.
            objAccMaxX = Clsmain.MaxAccount("Select isnull(sum(credit-Debit),0) from ViewTrialBalance where MainFinalAccount <>2 and LevelAccount  = 1 and BranchID in (" & BranchIDList(CmbBranch.Text) & ") and FinancialID=" & FinancialID & "  and DateGr Between '" & DTFrom.Text & "' and '" & DTTo.Text & "' " & StrCost & "")
            If ChKStartBalance.Checked Then

                ' With opening balances requested, the level-1 opening credit minus debit is
                ' added, without date or cost-center limits.
                objAccMaxX = Val(objAccMaxX) + Val(Clsmain.MaxAccount("Select isnull(sum(StartCredit-StartDebit),0) from ViewChartOfAccount where MainFinalAccount <>2 and LevelAccount  = 1 and BranchID in (" & BranchIDList(CmbBranch.Text) & ") and FinancialID=" & FinancialID & ""))
            End If
            ' Filter stays "0", so this adds nothing.
            objAccMaxX = Val(objAccMaxX) + Val(Filter)

            ' Fills the table with the same column list as the section queries, so the net-income
            ' row fits the layout the grid and report use.
            Ad = New SqlDataAdapter("Select AccID , AccName, MaxBalance as SDebit,MaxBalance as SCredit,0.00 as DebitCurr,MainFinalAccount,LevelAccount,MainOrSub,MainAccountNo,TypeCash  from dbo.TreeAccount where  ID=0 ", SqlConstring)
            cmd = New SqlCommandBuilder(Ad)
            Tb.Clear()
            Ad.Fill(Tb, "ViewReivewBalance")
            DR = Tb.Tables("ViewReivewBalance").NewRow()

            ' Example: a period figure of 1500.456 plus an opening 200 gives 1700.46 after
            ' rounding.
            DR("DebitCurr") = Math.Round(Val(objAccMaxX), 2)
            ' An empty AccID keeps this row out of the zero-balance removal in FillGridSearch.
            DR("AccID") = ""

            If currentLanguage = "ar-Sa" Then
                DR("AccName") = "## إجمــالي صافي الدخـل ##"
            ElseIf currentLanguage = "en-Us" Then
                DR("AccName") = "## Total Net Income ##"
            End If

            DR("LevelAccount") = 1
            ' SDebit equals the figure and SCredit is 0 so that BalanceAccount, which rewrites
            ' DebitCurr as SDebit minus SCredit on each section pass, leaves the amount unchanged.
            DR("SDebit") = DR("DebitCurr")
            ' TypeCash 1 places net income in section 1, so the first ADDTotal counts it.
            DR("TypeCash") = 1

            DR("SCredit") = 0
            Tb.Tables("ViewReivewBalance").Rows.Add(DR)

        Catch ex As Exception
            MsgBox(ex.Message)


        End Try
    End Sub
    ''' <summary>
    ''' Runs the whole report: optional net-income row, then four passes for TypeCash sections 1 to
    ''' 4, each followed by its total and separator, then the closing summary rows. DoEvents lets
    ''' the wait form paint before the queries block the UI thread.
    ''' </summary>
    Private Sub FillGridSearch()
        Dim FG As New FrmPleaseWait
        FG.Show()
        Application.DoEvents()

        Try

            ' When ChAddProfit is unchecked the net-income row is added; when it is checked the
            ' table is only emptied, so no net-income line appears.
            If not ChAddProfit.Checked Then
                FillProfit()
            Else
                Tb.Clear()
                End If
            Dim Filter, FldN As String
            For N As Integer = 1 To 4



                Filter = ""
                FldN = ""

                If currentLanguage = "ar-Sa" Then
                    FldN = " AccName"
                ElseIf currentLanguage = "en-Us" Then
                    FldN = " AccNameEng"
                End If

                ' A level value of "0" shows all levels; otherwise accounts from level 0 down to
                ' the chosen level are included.
                If CmbLevel.SelectedValue = "0" Then
                Else
                    Filter = Filter & "  And LevelAccount Between  0 and " & CmbLevel.Text & ""
                End If
                Filter = Filter & " And TypeCash=" & N & ""
                ' Order 0 sorts by account number, order 1 by the name column of the current
                ' language.
                If DUOrder.SelectedIndex = 0 Then

                    Filter = Filter & " Order By AccID   "
                ElseIf DUOrder.SelectedIndex = 1 Then

                    Filter = Filter & " ORDER BY " & FldN
                End If
                ' For each account, SDebit is the balance before DTFrom (opening plus earlier
                ' movements) and SCredit the balance at DTTo (that plus period movements);
                ' DebitCurr is a placeholder. Example: opening 1000, earlier 200, period 300 gives
                ' SDebit 1200 and SCredit 1500.
                Ad = New SqlDataAdapter("Select AccID," & FldN & " as AccName," & GetBalance("S=") & "+" & GetBalance("P<") & "  AS SDebit   , " & GetBalance("S=") & "+" & GetBalance("P<") & "+" & GetBalance("P=") & "   as SCredit,  0.00 as DebitCurr,MainFinalAccount,LevelAccount,MainOrSub,MainAccountNo,TypeCash from dbo.TreeAccount where  AccID <>'0' and  MainOrSub=1" & Filter & " ", SqlConstring)
                cmd = New SqlCommandBuilder(Ad)
                Ad.Fill(Tb, "ViewReivewBalance")
                ' Sets DebitCurr to SDebit minus SCredit, so the example row gets -300, the
                ' period's debit minus credit with its sign reversed. It runs over every row in
                ' Tb, earlier sections included.
                BalanceAccount()

                If ChKStartBalance.Checked Then

                    ' Zero-movement accounts are dropped only when opening balances are requested.
                    ' Database rows stay in the collection as Deleted until AcceptChanges, so
                    ' indexes do not shift; code-built rows are never removed because their AccID
                    ' is empty or their DebitCurr is null.
                    For I As Integer = 0 To Tb.Tables("ViewReivewBalance").Rows.Count - 1
                        If IsDBNull(Tb.Tables("ViewReivewBalance").Rows(I).Item("DebitCurr")) Then Continue For
                        If Val(Tb.Tables("ViewReivewBalance").Rows(I).Item("DebitCurr")) = 0 And Tb.Tables("ViewReivewBalance").Rows(I).Item("AccID") <> "" Then
                            Tb.Tables("ViewReivewBalance").Rows(I).BeginEdit()
                            Tb.Tables("ViewReivewBalance").Rows(I).Delete()
                        End If

                    Next
                    Tb.Tables("ViewReivewBalance").AcceptChanges()
                End If

                For Z As Integer = 0 To Tb.Tables("ViewReivewBalance").Rows.Count - 1
                    ' Accounts for which GetBalanceAcc returns true against PermissionStringAcc
                    ' keep their row but lose their amounts; the nulls also keep them out of later
                    ' BalanceAccount passes and SUMTotal totals.
                    If Clsmain.GetBalanceAcc(Tb.Tables("ViewReivewBalance").Rows(Z).Item("AccID"), PermissionStringAcc) Then
                        Tb.Tables("ViewReivewBalance").Rows(Z).Item("SDebit") = DBNull.Value
                        Tb.Tables("ViewReivewBalance").Rows(Z).Item("SCredit") = DBNull.Value
                        Tb.Tables("ViewReivewBalance").Rows(Z).Item("DebitCurr") = DBNull.Value
                    End If
                Next

                ' Binding has to happen before ADDTotal because SUMTotal reads the grid rows, not
                ' the table.
                DGVINVOICE.DataSource = Tb
                DGVINVOICE.DataMember = "ViewReivewBalance"

                ADDTotal(N)
            Next
            ' The summary rows need every section total already in place.
            ADDTotalNet()
            ' Selects the last row, bringing the final check line into view.
            MoveRow()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Clsmain.DBOperation()
        FG.Close()
    End Sub


    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                DGVINVOICE.CurrentCell = DGVINVOICE("AccID", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            ' Renumbers every row from 1 on each addition, so Sr is a running position that also
            ' counts total and separator rows.
            Dim Rn As Integer = 1
            Dim ROW As DataGridViewRow
            For Each ROW In DGVINVOICE.Rows
                ROW.Cells("Sr").Value = Rn
                Rn = Rn + 1
            Next

        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "BalanceForms"
    ''' <summary>
    ''' Returns SQL text, not a value: a subquery correlated on TreeAccount.AccID for the select
    ''' list. "S=" gives the opening debit minus credit from AccountBalance, "P=" movements between
    ''' DTFrom and DTTo, "P&lt;" movements before DTFrom; any other code returns Nothing.
    ''' </summary>
    Public Function GetBalance(ByVal T As String)
        Dim objAccMaxX As Object
        Dim StrCost As String
        StrCost = ""
        Dim CC As String
        Dim CostCenter As String
        CC = ""
        ' Only the TrialBal subqueries use the cost-center filter; the opening balance from
        ' AccountBalance ignores it.
        If CmbCostCenter.SelectedValue = "0" Then
        Else
            CostCenter = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, CC)
            StrCost = " And TrialBal.CostCenterID  in (" & CostCenter & ") "
        End If
        If T = "S=" Then
            objAccMaxX = "isnull((select Sum(isnull(StartDebit-StartCredit,0)) from AccountBalance where FinancialID=" & FinancialID & " and AccountBalance.AccID=TreeAccount.AccID and AccountBalance.BranchID in (" & BranchIDList(CmbBranch.Text) & ")),0)"
        ElseIf T = "P=" Then

            objAccMaxX = "isnull((Select Sum(isnull(Debit-Credit,0)) from TrialBal where FinancialID=" & FinancialID & " and TrialBal.AccID=TreeAccount.AccID and TrialBal.DateGr Between '" & DTFrom.Text & "' and '" & DTTo.Text & "'  and TrialBal.BranchID in (" & BranchIDList(CmbBranch.Text) & ") " & StrCost & " ),0)"
        ElseIf T = "P<" Then


            objAccMaxX = "isnull((Select Sum(isnull(Debit-Credit,0)) from TrialBal where FinancialID=" & FinancialID & " and TrialBal.AccID=TreeAccount.AccID and TrialBal.DateGr < '" & DTFrom.Text & "'  and TrialBal.BranchID in (" & BranchIDList(CmbBranch.Text) & ") " & StrCost & "),0)"
        End If
        Return objAccMaxX
    End Function
    Public Sub BalanceAccount()
        ' Rows with a null SDebit or SCredit (hidden accounts, separators) are skipped, and rows
        ' whose AccID is "==========" are never rewritten.
        For i As Integer = 0 To Tb.Tables("ViewReivewBalance").Rows.Count - 1
            If IsDBNull(Tb.Tables("ViewReivewBalance").Rows(i).Item("SDebit")) OrElse IsDBNull(Tb.Tables("ViewReivewBalance").Rows(i).Item("SCredit")) Then Continue For
            If Tb.Tables("ViewReivewBalance").Rows(i).Item("AccID") <> "==========" Then Tb.Tables("ViewReivewBalance").Rows(i).Item("DebitCurr") = (Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("SDebit")) - Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("SCredit")))
        Next
    End Sub
    ''' <summary>
    ''' Adds column Filed over the grid rows whose TypeCash equals Filed1, starting from TN (callers
    ''' pass 0). Rows with a null TypeCash or a null amount are skipped, which leaves out separators
    ''' and hidden accounts. The result is rounded to 2 places.
    ''' </summary>
    Public Function SUMTotal(ByVal TN As String, ByVal Filed As String, ByVal Filed1 As Integer)
        For Each ROW As DataGridViewRow In DGVINVOICE.Rows
            If IsDBNull(ROW.Cells("TypeCash").Value) Then Continue For
            If IsDBNull(ROW.Cells("" & Filed & "").Value) Then Continue For
            If Val(ROW.Cells("TypeCash").Value) = Filed1 Then

                TN = Val(ROW.Cells("" & Filed & "").Value) + Val(TN)
            End If
        Next

        Return Math.Round(Val(TN), 2)
    End Function
#End Region
    ''' <summary>
    ''' Appends the total for section T and a separator. Totals of sections 1 to 3 get TypeCash 11
    ''' and section 4 gets 12, which is how ADDTotalNet tells them apart. Exceptions are swallowed.
    ''' </summary>
    Private Sub ADDTotal(ByVal T As String)
        Try
            Dim DR As DataRow
            DR = Tb.Tables("ViewReivewBalance").NewRow()
            If T = "1" Then
                DR("AccName") = Clsmain.GetMsg("NetCash") & " " & Clsmain.GetMsg("FlowCash1")
                DR("TypeCash") = 11

            ElseIf T = "2" Then

                DR("AccName") = Clsmain.GetMsg("NetCash") & " " & Clsmain.GetMsg("FlowCash2")
                DR("TypeCash") = 11

            ElseIf T = "3" Then

                DR("AccName") = Clsmain.GetMsg("NetCash") & " " & Clsmain.GetMsg("FlowCash3")
                DR("TypeCash") = 11

            ElseIf T = "4" Then

                DR("AccName") = Clsmain.GetMsg("NetCash") & " " & Clsmain.GetMsg("FlowCash4")
                DR("TypeCash") = 12

            End If


            DR("AccID") = ""

            DR("LevelAccount") = 0


            ' Each sum covers only rows of section T, including the net-income row in section 1.
            ' Example: accounts summing to -300 plus net income 1700.46 give a section-1 DebitCurr
            ' of 1400.46.
            DR("SDebit") = SUMTotal(0, "SDebit", T)
            DR("SCredit") = SUMTotal(0, "SCredit", T)
            DR("DebitCurr") = SUMTotal(0, "DebitCurr", T)

            Tb.Tables("ViewReivewBalance").Rows.Add(DR)

            ' The separator has no TypeCash and null amounts, so SUMTotal and BalanceAccount pass
            ' over it.
            DR = Tb.Tables("ViewReivewBalance").NewRow()
            DR("AccName") = "==============="
            DR("AccID") = "=========="

            DR("SDebit") = DBNull.Value

            DR("SCredit") = DBNull.Value

            DR("DebitCurr") = DBNull.Value
            Tb.Tables("ViewReivewBalance").Rows.Add(DR)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the closing summary from the section totals. Each SUMTotal reads the grid, so a row
    ''' must already be added to Tb, and so shown through the binding, before a later sum relies on
    ''' it.
    ''' </summary>
    Private Sub ADDTotalNet()
        Try
            Dim DR As DataRow
            DR = Tb.Tables("ViewReivewBalance").NewRow()
            DR("AccName") = Clsmain.GetMsg("NetCash") & " " & Clsmain.GetMsg("FlowCash")
            DR("TypeCash") = 13

            DR("AccID") = ""
            DR("LevelAccount") = 0

            DR("SDebit") = 0
            DR("SCredit") = 0
                ' Net change in cash: the sum of the section 1 to 3 totals, which carry TypeCash
                ' 11.
                DR("DebitCurr") = Math.Round(Val(SUMTotal(0, "DebitCurr", 11)), 2)
                Tb.Tables("ViewReivewBalance").Rows.Add(DR)

            DR = Tb.Tables("ViewReivewBalance").NewRow()
            DR("AccName") = Clsmain.GetMsg("FlowCashFirst")
            DR("AccID") = ""
            DR("LevelAccount") = 0
            DR("SDebit") = 0
            DR("SCredit") = 0

            ' Opening cash: the balance before DTFrom of the section-4 account rows, summed by
            ' TypeCash 4 so the section-4 total (TypeCash 12) is not counted twice.
            DR("DebitCurr") = Math.Round(Val(SUMTotal(0, "SDebit", 4)), 2)

            DR("TypeCash") = 13
            DR("LevelAccount") = 0
            Tb.Tables("ViewReivewBalance").Rows.Add(DR)
            DR = Tb.Tables("ViewReivewBalance").NewRow()
            DR("AccName") = Clsmain.GetMsg("FlowCashEnd")
            DR("AccID") = ""
            DR("LevelAccount") = 0
            DR("SDebit") = 0
            DR("SCredit") = 0
                ' Calculated closing cash: both TypeCash 13 rows above, net change plus opening.
                ' Example: 450 + 1000 = 1450.
                DR("DebitCurr") = Math.Round(Val(SUMTotal(0, "DebitCurr", 13)), 2)
                DR("TypeCash") = 14
                DR("LevelAccount") = 0
                Tb.Tables("ViewReivewBalance").Rows.Add(DR)

                DR = Tb.Tables("ViewReivewBalance").NewRow()
                DR("AccName") = "==============="
                DR("AccID") = "=========="

                DR("SDebit") = DBNull.Value

                DR("SCredit") = DBNull.Value

                DR("DebitCurr") = DBNull.Value
                Tb.Tables("ViewReivewBalance").Rows.Add(DR)

                DR = Tb.Tables("ViewReivewBalance").NewRow()
                DR("AccID") = ""
                DR("LevelAccount") = 1
                DR("SDebit") = 0
                DR("SCredit") = 0

                ' Check row: calculated closing cash minus the section-4 total's SCredit, the
                ' summed balance at DTTo of the section-4 accounts. Example: 1450 - 1450 = 0 gives
                ' the FlowCashOk message; any other difference gives FlowCashNo.
                DR("DebitCurr") = Math.Round(Val(SUMTotal(0, "DebitCurr", 14) - SUMTotal(0, "SCredit", 12)), 2)
                If Val(DR("DebitCurr")) = 0 Then
                    DR("AccName") = Clsmain.GetMsg("FlowCashOk")

                Else
                    DR("AccName") = Clsmain.GetMsg("FlowCashNo")

                End If
                ' The level ends as 0, overriding the 1 set above, so the row is coloured like the
                ' other totals.
                DR("LevelAccount") = 0
                Tb.Tables("ViewReivewBalance").Rows.Add(DR)

        Catch ex As Exception

        End Try
    End Sub
#Region "exit and Search Key press F7"
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' F7 and F4 run Show and Print only while their buttons are enabled; Escape closes. The key is
    ''' still passed to the base handler in every case.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F7 Then
            If BtnShow.Enabled Then
                FillGridSearch()

            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled Then
                BTNPRINTED()
            End If
        End If

        If (keyData = Keys.Escape) Then
            Me.Close()

        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

    ''' <summary>
    ''' Having a handler at all keeps the grid from showing its default data-error dialog.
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
    ''' Picks the Arabic or English report file and subtitle by currentLanguage, then passes the
    ''' current Tb and its table name to ClsReport. Errors are swallowed.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim RptFile As String = ""
            Dim Report As New FrmMainReport
            Dim FRptSub As String = ""
            If currentLanguage = "ar-Sa" Then
                RptFile = Application.StartupPath & "\StatmentFlowCash.rpt"
                FRptSub = "تقرير قائمة التدفقات النقدية من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
            ElseIf currentLanguage = "en-Us" Then
                RptFile = Application.StartupPath & "\StatmentFlowCashEng.rpt"
                FRptSub = "Report Of Cash Flow From Date : " & DTFrom.Text & " To Date : " & DTTo.Text & ""
            End If
            Dim objrep As New ClsReport
            objrep.SetvaluesForReport("", Tb, RptFile, "ViewReivewBalance")
            Report.GetValue(2, FRptSub)
            Report.Show()

        Catch ex As Exception

        End Try
    End Function
    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub FrmStatementFlowCash_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Loads both permission strings for the logged-in user and branch before
        ' SetThisFormPermissions and the hidden-balance check in FillGridSearch use them.
        PermissionString = (Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID))
        PermissionStringAcc = (Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID))
        SetThisFormPermissions()
        ' The first fill happens here, and only if the user may use Show.
        If BtnShow.Enabled Then
            FillGridSearch()
        End If
    End Sub

    ''' <summary>
    ''' Ctrl opens the search dialog; a result of "0" leaves the selection unchanged. Errors are
    ''' ignored.
    ''' </summary>
    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim frm As New FrmSearchData
                frm.Frm = "1"
                frm.ShowDialog()

                If frm.NOR <> "0" Then
                    CmbCostCenter.SelectedValue = frm.NOR
                End If
                CmbCostCenter.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Reloads cost centers for the branch, which resets the choice to 0 unless the box is locked.
    ''' </summary>
    Private Sub CmbBranch_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranch.Leave
        FillCostCenter()
    End Sub
End Class
