' Builds a per-account report of cost-center movement for the current branch and financial year
' and shows it in DGVINVOICE. FillGridAccount runs the query and adds the totals rows; it is
' triggered by BtnShow, by F5 and once when the form is first shown. The query text comes from
' FillGridAccount plus the SQL fragments from GetBalance, and they share the @DateFrom/@DateTo
' parameters and the combo-box filters. The DataSet Tb holds the result, and the grid, the totals
' and printing all read its "ViewBalanceCostCenter" table.
Imports Classes
Imports Reports
Imports BasicData
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data
Imports System
Public Class FrmReportOfMovementCostCenter
    Dim Clsmain As New ClsClasses
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Cost center to preselect when CostCenterPosID is "0". The value "0" selects entry 0 instead.
    ''' </summary>
    Public CostID As String = "0"
    ''' <summary>
    ''' The combos must be filled before any SelectedValue is set, or the value has no item to
    ''' match. A non-"0" CostCenterPosID locks the combo to that center.
    ''' </summary>
    Private Sub FrmReportOfMovementCostCenter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DTFrom.Text = Clsmain.GetSetting("D")
        FillComboBoxes()
        CmbOrder.SelectedIndex = 0
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        Else
            CmbCostCenter.SelectedValue = If(CostID = "0", 0, CostID)
        End If
    End Sub
    ''' <summary>
    ''' Appends two rows after the query rows: a separator marked with "=====" text, then a row with
    ''' the column sums. Its errors are swallowed, so a table without these columns simply gets no
    ''' totals.
    ''' </summary>
    Private Sub ADDTotal()
        Try
            Dim MyRow As DataRow
            MyRow = Tb.Tables("ViewBalanceCostCenter").NewRow()
            MyRow("AccNo") = "====="
            MyRow("AccName") = "==========="

            ' The separator row's numeric cells stay DBNull, which Sum ignores, so it does not
            ' change the totals computed next.
            Tb.Tables("ViewBalanceCostCenter").Rows.Add(MyRow)
            MyRow = Tb.Tables("ViewBalanceCostCenter").NewRow()
            MyRow("AccName") = Clsmain.GetMsg("CB")
            MyRow("OpenB") = SumTotal("OpenB")
            MyRow("Debit") = SumTotal("Debit")
            MyRow("Credit") = SumTotal("Credit")
            MyRow("Bal") = SumTotal("Bal")
            Tb.Tables("ViewBalanceCostCenter").Rows.Add(MyRow)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sums column T over every row present at the time of the call, rounded to 2 places. If the
    ''' table has no rows, Compute gives DBNull, whose text "" becomes 0 through Val. Any failure
    ''' also gives 0.
    ''' </summary>
    Function SumTotal(ByVal T As String) As Object
        Try
            SumTotal = Math.Round(Val(Tb.Tables("ViewBalanceCostCenter").Compute("Sum(" & T & ")", String.Empty).ToString), 2)
        Catch ex As Exception
            SumTotal = 0
        End Try
    End Function
    ''' <summary>
    ''' All three lookups fill the same DataSet Ds through filldataset. The value 0 for account and
    ''' cost center, and -1 for the final-account combo, mean "no filter" in FillGridAccount and
    ''' GetBalanceDet.
    ''' </summary>
    Sub FillComboBoxes()
        Dim Ds As New DataSet
        Dim Str As String = "SELECT AccID,AccName,AccNameEng FROM TreeAccount where MainOrSub=1"
        Clsmain.filldataset(CmbAccountName, Ds, Str, "1")
        CmbAccountName.SelectedValue = 0
        Str = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & ""
        Clsmain.filldataset(CmbCostCenter, Ds, Str, "1")
        CmbCostCenter.SelectedValue = 0
        Str = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=2"
        Clsmain.filldataset(CmbFininName, Ds, Str, "10")
        CmbFininName.SelectedValue = -1
    End Sub
    ''' <summary>
    ''' Shades the Bal cell of each formatted row, including the separator and totals rows.
    ''' </summary>
    Private Sub DGVINVOICE_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try
            DGVINVOICE(DGVINVOICE.Columns("Bal").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Lavender
        Catch ex As Exception
        End Try
    End Sub
    Private Sub SetThisFormPermissions()
        Dim ThisFormPermissions As New ClsPermissions()
    End Sub
    ''' <summary>
    ''' Shows a wait form, builds and runs the report query, binds the grid, then adds totals and
    ''' moves to the last row. The order matters: ADDTotal must run after Fill, and MoveRow must run
    ''' after ADDTotal so the totals row is selected.
    ''' </summary>
    Private Sub FillGridAccount()
        Dim Pm As New FrmPleaseWait
        Pm.Show()
        Application.DoEvents()
        Try
            Dim SelectCmd As New SqlCommand()
            Dim CostCondition As String = ""
            Dim AccountNameCondition As String = ""
            Dim Lang As String = ""
            Dim OrderBy As String = ""
            ' Lang picks the account-name column used for both the output and the name ordering.
            If currentLanguage = "ar-Sa" Then
                Lang = " AccName"
            ElseIf currentLanguage = "en-Us" Then
                Lang = " AccNameEng"
            End If
            ' "0" keeps every movement that has any cost center. Otherwise the filter uses the ID
            ' list that LoadTreeCostCenter returns for the chosen center, placed inside IN (...).
            If CmbCostCenter.SelectedValue = "0" Then
                CostCondition = CostCondition & "  And CostCenterID <>0 "
            Else
                Dim Costc As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                Dim CostCene As String = " And CostCenterID  in (" & Costc & ") "
                CostCondition = CostCondition & CostCene
            End If
            ' Final-account filter: -1 means none, 3 means MainFinalAccount 0 or 1, and any other
            ' value must match exactly.
            If CmbFininName.SelectedValue = -1 Then
            ElseIf CmbFininName.SelectedValue = 3 Then
                AccountNameCondition = AccountNameCondition & "  And MainFinalAccount in (0,1)"
            Else
                AccountNameCondition = AccountNameCondition & "  And MainFinalAccount=@FinalAccount"
                SelectCmd.Parameters.AddWithValue("@FinalAccount", CmbFininName.SelectedValue)
            End If
            If CmbAccountName.SelectedValue = "0" Then
            Else
                AccountNameCondition = AccountNameCondition & "  And AccID=@AccID"
                SelectCmd.Parameters.AddWithValue("@AccID", Convert.ToString(CmbAccountName.SelectedValue))
            End If
            ' The ORDER BY is appended to the same condition string, so it must stay the last
            ' piece added to it.
            If CmbOrder.SelectedIndex = 0 Then
                AccountNameCondition = AccountNameCondition & " Order By AccID"
            ElseIf CmbOrder.SelectedIndex = 1 Then
                AccountNameCondition = AccountNameCondition & " Order By " & Lang & ""
            End If
            ' An account is listed only if it has a cost-center movement in the date range for
            ' this branch and year. The balance subqueries, in contrast, count only movements
            ' whose MoveGaid has Done='True'. OpenB is the credit minus debit before DateFrom, and
            ' Bal is OpenB plus in-range credit minus in-range debit. Example: C=500, D=200,
            ' CB=100, DB=50 gives OpenB=300, Debit=50, Credit=100, Bal=350.
            SelectCmd.CommandText = "Select AccID as AccNo," & Lang & " as AccName, " & GetBalance("C") & "-" & GetBalance("D") & " AS OpenB," & GetBalance("DB") & " as Debit, " & GetBalance("CB") & " as Credit, " & GetBalance("C") & "-" & GetBalance("D") & "+" & GetBalance("CB") & "-" & GetBalance("DB") & " as Bal from TreeAccount where  AccID <>'0' and AccID in (Select AccID from MoveGaidDetails where CostCenterID<>0 and MovementID in (Select MoveID from MoveGaid where  BranchID=" & BranchID & " and  FinancialID=" & FinancialID & ") and DateGr Between @DateFrom and @DateTo " & CostCondition & ") " & AccountNameCondition & ""
            SelectCmd.Connection = New SqlConnection(SqlConstring)
            ' Every GetBalance fragment refers to @DateFrom/@DateTo, so these parameters must be
            ' on this one command.
            SelectCmd.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            SelectCmd.Parameters.AddWithValue("@DateTo", DTTo.Text)
            Ad = New SqlClient.SqlDataAdapter(SelectCmd)
            cmd = New SqlCommandBuilder(Ad)
            ' Clear empties the table before Fill, so each run replaces the rows instead of adding
            ' to them.
            Tb.Clear()
            Ad.Fill(Tb, "ViewBalanceCostCenter")
            DGVINVOICE.DataSource = Tb.Tables("ViewBalanceCostCenter")
            ADDTotal()
            MoveRow()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Runs and closes the wait form even after a failed query. Errors are shown to the user,
        ' and the grid stays as Clear left it.
        Clsmain.DBOperation()
        Pm.Close()
    End Sub
    ''' <summary>
    ''' Makes the last grid row current; after ADDTotal that is the totals row.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                DGVINVOICE.CurrentCell = DGVINVOICE("AccNo", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns SQL text, not a value. It is a correlated subquery on TreeAccount.AccID that sums
    ''' local debit or credit for finished movements matching the cost-center filter. "DB"/"CB"
    ''' cover the date range and "D"/"C" cover dates before DateFrom. isnull makes accounts with no
    ''' movements give 0. Any other T returns Nothing.
    ''' </summary>
    Function GetBalance(ByVal T As String) As Object
        Dim Str As String = ""
        If CmbCostCenter.SelectedValue = "0" Then
            Str = Str & "  And CostCenterID <>0 "
        Else
            Dim Costc As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
            Dim CostCene As String = " And CostCenterID  in (" & Costc & ") "
            Str = Str & CostCene
        End If
        If T = "DB" Then
            GetBalance = "isnull((Select Sum(isnull(DebitLocal,0)) from MoveGaidDetails where AccID=" & _
            "TreeAccount.AccID and MovementID in (Select MoveID from MoveGaid where FinancialID=" & FinancialID & " And BranchID=" & BranchID & " and Done='True') and " & _
            "DateGr Between @DateFrom and @DateTo " & Str & "),0)"
        ElseIf T = "CB" Then
            GetBalance = "isnull((Select Sum(isnull(CreditLocal,0)) from MoveGaidDetails where AccID=" & _
            "TreeAccount.AccID and MovementID in (Select MoveID from MoveGaid where FinancialID=" & FinancialID & " And BranchID=" & BranchID & " and Done='True') and" & _
            " DateGr Between @DateFrom and @DateTo " & Str & "),0)"
        ElseIf T = "D" Then
            GetBalance = "isnull((Select Sum(isnull(DebitLocal,0)) from MoveGaidDetails where AccID=" & _
            "TreeAccount.AccID and MovementID in (Select MoveID from MoveGaid where FinancialID=" & FinancialID & " And BranchID=" & BranchID & " and Done='True') and " & _
            "DateGr < @DateFrom " & Str & "),0)"
        ElseIf T = "C" Then
            GetBalance = "isnull((Select Sum(isnull(CreditLocal,0)) from MoveGaidDetails where AccID=" & _
            "TreeAccount.AccID and MovementID in (Select MoveID from MoveGaid where FinancialID=" & FinancialID & " And BranchID=" & BranchID & " and Done='True') and" & _
            " DateGr < @DateFrom " & Str & "),0)"
        End If
    End Function
    ''' <summary>
    ''' Runs its own query and returns one total across all matching accounts. "PD" gives debit and
    ''' "PC" gives credit before DateFrom, and "PN" gives credit minus debit. A NULL sum becomes 0
    ''' through Val. An unknown T leaves the command text empty, so the reader throws, the Catch
    ''' swallows it, and the result is Nothing.
    ''' </summary>
    Function GetBalanceDet(ByVal T As String) As Object
        Try
            Dim CmdCreo As SqlCommand = New SqlCommand
            Dim Str As String = ""
            If CmbAccountName.SelectedValue = "0" Then
            Else
                Str = Str & "  And AccID=@AccID"
                CmdCreo.Parameters.AddWithValue("@AccID", Convert.ToString(CmbAccountName.SelectedValue))
            End If
            If CmbCostCenter.SelectedValue = "0" Then
                Str = Str & "  And CostCenterID <>0 "
            Else
                Dim Costc As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                Dim CostCene As String = " And CostCenterID  in (" & Costc & ") "
                Str = Str & CostCene
            End If
            If CmbFininName.SelectedValue = -1 Then
            ElseIf CmbFininName.SelectedValue = 3 Then
                Str = Str & "  And AccID In (Select AccID from TreeAccount  Where MainFinalAccount in (0,1))"
            Else
                Str = Str & "  And AccID In (Select AccID from TreeAccount  Where MainFinalAccount=@FinalAccount)"
                CmdCreo.Parameters.AddWithValue("@FinalAccount", CmbFininName.SelectedValue)
            End If
            ' Only @DateFrom is needed, because all three queries look only before the start date.
            CmdCreo.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            Dim ConCreo As SqlConnection = New SqlConnection
            ConCreo.ConnectionString = SqlConstring
            CmdCreo.Connection = ConCreo
            ConCreo.Open()
            If T = "PD" Then
                CmdCreo.CommandText = "Select Sum(isnull(DebitLocal,0)) from MoveGaidDetails where " & _
                " MovementID in (Select MoveID from MoveGaid where FinancialID=" & FinancialID & " And BranchID=" & BranchID & " and Done='True') and " & _
                "DateGr < @DateFrom " & Str & ""
            ElseIf T = "PC" Then
                CmdCreo.CommandText = "Select Sum(isnull(CreditLocal,0)) from MoveGaidDetails where " & _
                " MovementID in (Select MoveID from MoveGaid where FinancialID=" & FinancialID & " And BranchID=" & BranchID & " and Done='True') and" & _
                " DateGr < @DateFrom " & Str & ""
            ElseIf T = "PN" Then
                CmdCreo.CommandText = "Select Sum(isnull(CreditLocal,0)-isnull(DebitLocal,0)) from MoveGaidDetails where " & _
                " MovementID in (Select MoveID from MoveGaid where FinancialID=" & FinancialID & " And BranchID=" & BranchID & " and Done='True') and" & _
                " DateGr < @DateFrom " & Str & ""
            End If
            Dim R As SqlDataReader = CmdCreo.ExecuteReader
            If R.Read Then
                GetBalanceDet = Val(R.Item(0).ToString)
            End If
            R.Close()
            CmdCreo.Dispose()
            ConCreo.Close()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Renumbers column S from 1 each time rows are added. It stops at the separator row, so
    ''' neither the separator nor the totals row gets a number.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim k As Integer = 1
            For Each r As DataGridViewRow In DGVINVOICE.Rows
                If Not r.IsNewRow Then
                    If Convert.ToString(r.Cells("AccName").Value) <> "===========" Then
                        r.Cells("S").Value = k
                        k = k + 1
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

    ''' <summary>
    ''' Enter moves focus as Tab does. F5 and F4 run show and print only when their buttons are
    ''' enabled, and Escape closes the form. The function returns False, so every key is also passed
    ''' on for normal handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F5 Then
            If BtnShow.Enabled = True Then
                FillGridAccount()
            Else
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
            End If
        End If
        If keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function

    ''' <summary>
    ''' Opens the account statement for the double-clicked row, passing this form's branch and
    ''' selected cost center.
    ''' </summary>
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Dim Frm As New FrmReportOfStatmentAccount
        Frm.AccNID = DGVINVOICE.CurrentRow.Cells("AccNo").Value.ToString
        Frm.BrID = BranchID
        Frm.CoID = CmbCostCenter.SelectedValue
        Frm.MdiParent = Me.MdiParent
        Frm.Show()
    End Sub

    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try

        Catch ex As Exception
            ex.ToString()
        End Try

    End Sub
    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        FillGridAccount()

    End Sub
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Chooses the Arabic or English report file and title from currentLanguage, then hands Tb,
    ''' including the totals rows, to ClsReport. FrmMainReport is shown even when the grid has no
    ''' rows; in that case sub1 is still empty.
    ''' </summary>
    Function BTNPRINTED() As Object
        Try
            Dim RP As String = ""
            Dim Hed As String = ""
            Dim Repot As String = ""
            Dim sub1 As String = ""
            If DGVINVOICE.Rows.Count > 0 Then
                If currentLanguage = "ar-Sa" Then
                    Repot = Application.StartupPath & "\ReportBalanceCostCenter.rpt"
                    sub1 = "كشف حركة مراكز التكلفة من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
                ElseIf currentLanguage = "en-Us" Then
                    Repot = Application.StartupPath & "\ReportBalanceCostCenterEng.rpt"
                    sub1 = "Report Of Movement Cost Center From Date : " & DTFrom.Text & " To Date : " & DTTo.Text & ""
                End If
                Dim Cr As New ClsReport
                Cr.SetvaluesForReport(RP, Tb, Repot, "ViewBalanceCostCenter")
            End If
            Dim Fr As New FrmMainReport
            Fr.GetValue3(3, sub1, CmbCostCenter.Text)
            Fr.Show()
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Loads the user's permission string for this branch before the first automatic run of the
    ''' report.
    ''' </summary>
    Private Sub FrmReportOfMovementCostCenter_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        PermissionString = CStr(Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID))
        SetThisFormPermissions()
        FillGridAccount()
    End Sub

    Private Sub DGVINVOICE1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Pressing the Ctrl key opens the search dialog in mode "1". NOR "0" means nothing was chosen,
    ''' so the current selection is kept. On Error Resume Next ignores any failure in this block.
    ''' </summary>
    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim Fr As New FrmSearchData
                Fr.Frm = "1"
                Fr.ShowDialog()
                If Fr.NOR <> "0" Then
                    CmbCostCenter.SelectedValue = Fr.NOR
                End If
                CmbCostCenter.Focus()
        End Select
    End Sub

    Private Sub CmbCostCenter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCostCenter.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same search shortcut for accounts, in mode "2".
    ''' </summary>
    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim Fr As New FrmSearchData
                Fr.Frm = "2"
                Fr.ShowDialog()
                If Fr.NOR <> "0" Then
                    CmbAccountName.SelectedValue = Fr.NOR
                End If
        End Select
    End Sub

    Private Sub CmbAccountName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAccountName.SelectedIndexChanged

    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    ''' <summary>
    ''' Lets through only Enter (13), the null char (0), Backspace (8) and digit characters; every
    ''' other key is dropped.
    ''' </summary>
    Private Sub TxtFromNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtToNo.KeyPress, TxtFromNo.KeyPress
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtFromNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFromNo.TextChanged

    End Sub
End Class
