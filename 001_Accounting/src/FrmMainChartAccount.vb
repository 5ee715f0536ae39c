Imports System.Data.SqlClient
Imports Classes
Imports Reports
Imports BasicData
Public Class FrmMainChartAccount
    ''' <summary>
    ''' Shared helper instance used for combobox filling, messages, tree lookups, permissions and
    ''' the end-of-query database step.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Form-level result set that FillGridSearch fills and that ADDTotal, SumTotal and BTNPRINTED
    ''' read; FillComboBoxes and FillAccountName declare their own local Tb, which hides this field
    ''' inside those methods.
    ''' </summary>
    Dim Tb As New DataSet
    ''' <summary>
    ''' Adapter and command builder are rebuilt on every FillGridSearch run, so they always match
    ''' the latest query text.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder

    ''' <summary>
    ''' Picks the Arabic or English name column for the final-account combobox; any other language
    ''' value leaves it unfilled.
    ''' </summary>
    Private Sub FrmMainChartAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDName", "MDDValueNo", "MDDFrmValue", "2", CmbMainFinalAccount)
        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDNameEng", "MDDValueNo", "MDDFrmValue", "2", CmbMainFinalAccount)
        End If
        ' Index 0 of the report type adds no MainOrSub filter, and index 0 of DUOrder orders by
        ' AccID.
        CmbTypeRport.SelectedIndex = 0
        DUOrder.SelectedIndex = 0
        FillComboBoxes()
    End Sub
    Public Sub FillComboBoxes()
        Dim Tb As New DataSet
        Dim SqlSt As String
        ' Level 0 is excluded, so the level list starts at the first real tree level.
        SqlSt = "SELECT Distinct LevelAccount,LevelAccount,LevelAccount  FROM TreeAccount where LevelAccount<>0"
        Clsmain.filldataset(CmbLevel, Tb, SqlSt, "11")
        ' Index 1 chooses the second listed level by default, which needs at least two distinct
        ' levels in TreeAccount.
        CmbLevel.SelectedIndex = 1
        Dim TbFininName As New DataSet
        SqlSt = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=2"
        Clsmain.filldataset(CmbFininName, TbFininName, SqlSt, "10")
        ' A selected value of -1 is the "no final-account filter" case that FillGridSearch checks
        ' first.
        CmbFininName.SelectedValue = -1
    End Sub


    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        ' Only rows with MainOrSub 1 open a statement; the separator and total rows have no
        ' MainOrSub, which converts to an empty string, so double-clicking them does nothing.
        If DGVINVOICE.CurrentRow.Cells("MainOrSub").Value.ToString = "1" Then
            Dim F As New FrmReportOfStatmentAccount
            F.AccNID = DGVINVOICE.CurrentRow.Cells("AccID").Value.ToString
            F.BrID = CmbBranch.Text
            F.MdiParent = Me.MdiParent
            F.Show()
        End If
    End Sub

    Private Sub DGVINVOICE_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        ' Any failure here, such as a row index outside the grid, is swallowed so painting
        ' continues; rows of level 0, like the separator row, get no level colour.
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
            ' The Sr cell of every row is painted dark blue with white text, whatever the level.
            DGVINVOICE(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(11, 67, 123)
            DGVINVOICE(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.ForeColor = Color.White
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Copies each row's MainFinalAccount code into the CmbMainFinalAccount grid column so that
    ''' column shows the bound value; it must run after the DataSource is set.
    ''' </summary>
    Private Sub FillData()
        Dim I As DataGridViewRow
        For Each I In DGVINVOICE.Rows
            If Not I.IsNewRow Then
                I.Cells("CmbMainFinalAccount").Value = I.Cells("MainFinalAccount").Value
            End If
        Next
    End Sub
    Private Sub FillGridSearch()
        Dim FormPleaas As New FrmPleaseWait
        FormPleaas.Show()
        Application.DoEvents()
        Try
            ' Every filter fragment below starts with " And" because it is appended after the
            ' fixed AccID and BranchID conditions of the query.
            Dim Where As String = ""
            Dim OrderBy As String = ""
            Dim OrderByList As String = ""
            If currentLanguage = "ar-Sa" Then
                OrderByList = " AccName"
            ElseIf currentLanguage = "en-Us" Then
                OrderByList = " AccNameEng"
            End If
            If CmbFininName.SelectedValue = -1 Then

            ElseIf CmbFininName.SelectedValue = 3 Then
                Where = Where & "  And MainFinalAccount in (0,1)"
            Else
                Where = Where & "  And MainFinalAccount=" & CmbFininName.SelectedValue & ""
            End If

            If CmbLevel.SelectedValue = "0" Then
            Else
                ' Uses the level text as the upper bound, e.g. level "3" gives "between 0 and 3",
                ' so levels 1 to 3 are listed.
                Where = Where & "  And LevelAccount between  0 and " & CmbLevel.Text & ""
            End If
            If CmbTypeRport.SelectedIndex = 1 Then
                Where = Where & "  And MainOrSub=0 "
            ElseIf CmbTypeRport.SelectedIndex = 2 Then
                Where = Where & "  And MainOrSub=1 "
            End If
            ' For a chosen account, LoadTreeDate returns the ID list that is placed inside the IN
            ' clause.
            If CmbAccountName.SelectedValue <> "0" Then
                Dim Str As String = Clsmain.LoadTreeDate(CmbLevel.Text, CmbAccountName.SelectedValue, "")
                Where = Where & " And AccID  in (" & Str & ")"
            End If

            ' Keeps only accounts with at least one non-zero opening or movement amount.
            If ChKStartBalance.Checked = True Then
                Where = Where & "  And  (StartDebit<>0 Or BalanceDebit<>0 Or StartCredit <>0 Or BalanceCredit<>0) "
            End If

            ' The same ORDER BY is used inside ROW_NUMBER and at the end of the query, so the Sr
            ' numbers follow the displayed order.
            If DUOrder.SelectedIndex = 0 Then
                OrderBy = " Order By AccID "
            ElseIf DUOrder.SelectedIndex = 1 Then
                OrderBy = " Order By " & OrderByList
            End If
            ' Groups by account and sums opening and movement amounts, then derives Debit, Credit
            ' and Balance = Debit - Credit; e.g. opening debit 100, movement debit 50, movement
            ' credit 30 gives Debit 150, Credit 30, Balance 120. TaxNo shows dashes for rows with
            ' MainOrSub 0.
            Ad = New SqlDataAdapter("Select ROW_NUMBER() OVER(" & OrderBy & ") as Sr,AccID," & OrderByList & " as AccName,MainAccountNo,MainFinalAccount,Case When MainOrSub=0 then '------------------' else  TaxNo End as TaxNo,sum(isnull(StartDebit,0))as StartDebit,sum(isnull(BalanceDebit,0)) AS BalanceDebit ,sum(isnull(StartCredit,0)) as StartCredit,sum(isnull(BalanceCredit,0)) AS BalanceCredit,SUM(StartDebit)+sum(BalanceDebit) AS Debit ,SUM(StartCredit)+SUM(BalanceCredit) AS Credit,SUM(StartDebit)+sum(BalanceDebit)-SUM(StartCredit)-SUM(BalanceCredit) AS Balance,LevelAccount,MainOrSub from dbo.ViewChartOfAccount where  AccID <>'0' and BranchID in (" & BranchIDList(CmbBranch.Text) & ") " & " " & Where & " Group By AccID," & OrderByList & ",MainFinalAccount,LevelAccount,MainAccountNo,MainOrSub,TaxNo " & OrderBy & "", SqlConstring)

            cmd = New SqlCommandBuilder(Ad)
            ' Clearing first keeps rows and total rows from an earlier run from piling up.
            Tb.Clear()
            Ad.Fill(Tb, "ViewChartOfAccount")
            Dim I As Integer = 0
            For I = 0 To Tb.Tables("ViewChartOfAccount").Rows.Count - 1
                ' Where GetBalanceAcc returns True for the account under PermissionStringAcc,
                ' every amount column is set to null, hiding the figures; Compute's Sum then skips
                ' these rows in the totals.
                If Clsmain.GetBalanceAcc(Tb.Tables("ViewChartOfAccount").Rows(I).Item("AccID"), PermissionStringAcc) = True Then
                    Tb.Tables("ViewChartOfAccount").Rows(I).Item("Debit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(I).Item("Credit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(I).Item("Balance") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(I).Item("StartDebit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(I).Item("StartCredit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(I).Item("BalanceDebit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(I).Item("BalanceCredit") = DBNull.Value
                End If
            Next
            ' The total rows are added after binding, straight into the bound table, and MoveRow
            ' then selects the last row, which is the totals row.
            DGVINVOICE.DataSource = Tb.Tables("ViewChartOfAccount")
            FillData()
            ADDTotal()

            MoveRow()


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Runs whether the query succeeded or failed, and the wait form is then closed in both
        ' cases.
        Clsmain.DBOperation()
        FormPleaas.Close()
    End Sub
    Private Sub ADDTotal()
        Try
            ' First appends a separator row marked "=====" with level 0 and zero amounts, then a
            ' totals row.
            Dim New_Row As DataRow = Tb.Tables("ViewChartOfAccount").NewRow

            New_Row.Item("AccID") = "====="
            New_Row.Item("AccName") = "====="
            New_Row.Item("LevelAccount") = 0
            New_Row.Item("Debit") = 0
            New_Row.Item("Credit") = 0
            New_Row.Item("Balance") = 0
            New_Row.Item("StartDebit") = 0
            New_Row.Item("StartCredit") = 0
            New_Row.Item("BalanceDebit") = 0
            New_Row.Item("BalanceCredit") = 0
            Tb.Tables("ViewChartOfAccount").Rows.Add(New_Row)

            New_Row = Tb.Tables("ViewChartOfAccount").NewRow
            New_Row.Item("AccName") = Clsmain.GetMsg("TotalN")
            ' Each total is computed before the totals row is added, so it never counts itself.
            New_Row.Item("Debit") = SumTotal("Debit")
            New_Row.Item("Credit") = SumTotal("Credit")
            New_Row.Item("Balance") = SumTotal("Balance")
            New_Row.Item("StartDebit") = SumTotal("StartDebit")
            New_Row.Item("StartCredit") = SumTotal("StartCredit")
            New_Row.Item("BalanceDebit") = SumTotal("BalanceDebit")
            New_Row.Item("BalanceCredit") = SumTotal("BalanceCredit")
            Tb.Tables("ViewChartOfAccount").Rows.Add(New_Row)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Chooses which rows to sum to get the total of one amount column. With report type 2 only
    ''' MainOrSub 1 rows count; with no account chosen only level 1 rows count; otherwise only the
    ''' chosen account's own row counts. The result is rounded to 2 decimals, and any failure
    ''' returns 0.
    ''' </summary>
    Function SumTotal(ByVal T As String)
        Try
            If CmbTypeRport.SelectedIndex = 2 Then
                SumTotal = Math.Round(Val(Tb.Tables("ViewChartOfAccount").Compute("Sum(" & T & ")", "MainOrSub=1").ToString), 2)
            ElseIf CmbAccountName.SelectedValue = "0" Then
                SumTotal = Math.Round(Val(Tb.Tables("ViewChartOfAccount").Compute("Sum(" & T & ")", "LevelAccount=1").ToString), 2)
            Else
                SumTotal = Math.Round(Val(Tb.Tables("ViewChartOfAccount").Compute("Sum(" & T & ")", "AccID='" & CmbAccountName.SelectedValue & "'").ToString), 2)
            End If
        Catch ex As Exception
            SumTotal = 0
        End Try
    End Function

    ''' <summary>
    ''' Moves the current cell to the AccID cell of the last grid row; errors, such as an empty grid
    ''' during binding, are ignored.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If (DGVINVOICE.Rows.Count > 0) Then
                DGVINVOICE.CurrentCell = DGVINVOICE.Item("AccID", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Enter is turned into Tab so it moves between fields.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        ' F5 and F4 act like the Show and Print buttons, but only while those buttons are enabled.
        If keyData = Keys.F5 Then
            If BtnShow.Enabled = True Then
                FillGridSearch()
            Else

            End If
        End If

        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else

            End If
        End If
        ' The function returns no value, so it yields False and each key still goes through normal
        ' processing after these actions.
        If keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function

    ''' <summary>
    ''' Handling this event stops the grid from showing its default error dialog for bad cell
    ''' values.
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
    ''' Sends the whole current result set, including the separator and total rows, with an empty
    ''' filter to the report for the current language, then opens the report viewer; errors are
    ''' ignored.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim Where As String = ""
            Dim RptName As String = ""
            If currentLanguage = "ar-Sa" Then
                RptName = Application.StartupPath & "\CardAccountBalance.rpt"
            ElseIf currentLanguage = "en-Us" Then
                RptName = Application.StartupPath & "\CardAccountBalanceEng.rpt"
            End If
            Dim CRp As New ClsReport
            CRp.SetvaluesForReport(Where, Tb, RptName, "ViewChartOfAccount")
            Dim F As New FrmMainReport
            F.Show()
        Catch ex As Exception

        End Try
    End Function

    Public Sub FillAccountName()
        Dim Tb As New DataSet
        ' Lists only accounts that have AccountBalance rows in the branches given by the branch
        ' combobox.
        Dim SqlSt As String = "SELECT AccID,AccName,AccNameEng FROM TreeAccount where AccID<>'0' And AccID in (select AccID from AccountBalance  where BranchID in (" & BranchIDList(CmbBranch.Text) & "))"
        Clsmain.filldataset(CmbAccountName, Tb, SqlSt, "1")
        ' Value 0 means "all accounts" and matches the "0" check in FillGridSearch and SumTotal.
        CmbAccountName.SelectedValue = 0
    End Sub
    Private Sub FrmMainChartAccount_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Permissions are read before the first search, because FillGridSearch reads
        ' PermissionStringAcc to decide which balances to hide.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        FillAccountName()
        FillGridSearch()
        FillData()
    End Sub
    Private Sub SetThisFormPermissions()

        Dim clsPermission As New ClsPermissions
        ' The branch selector can be changed only by users holding permission 475.
        CmbBranch.Enabled = clsPermission.HasPermission(PermissionString, 475)


    End Sub


    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        ' Any error while opening the search dialog or setting its result is skipped.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey

                Dim FSerach As New FrmSearchData
                FSerach.Frm = "3"
                FSerach.ShowDialog()
                ' A result of "0" means nothing was chosen, so the current selection is kept.
                If FSerach.NOR <> "0" Then
                    CmbAccountName.SelectedValue = FSerach.NOR

                End If

        End Select
    End Sub

    ''' <summary>
    ''' Reloads the account list whenever the branch control loads, so it matches the branch list.
    ''' </summary>
    Private Sub CmbBranch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbBranch.Load
        FillAccountName()
    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub
End Class
