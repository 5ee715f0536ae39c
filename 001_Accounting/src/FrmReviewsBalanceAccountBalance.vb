Imports Classes
Imports System.Data.SqlClient
Imports Reports
Imports BasicData
''' <summary>
''' Form that builds a trial balance grid from TreeAccount and prints it. Its one DataSet, Tb, is
''' filled by FillGridSearch and then reshaped in place by BalanceAccount and ADDTotal. SumTotal and
''' BTNPRINTED read that same table, so the printout shows exactly what the grid shows, including
''' the separator and total rows.
''' </summary>
Public Class FrmReviewsBalanceAccountBalance
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Shared result set: FillGridSearch refills its "ViewReivewBalance" table, and every helper
    ''' below reads or edits that table rather than its own copy.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Load runs before Shown, so the combo boxes are filled before the first automatic search in
    ''' the Shown handler reads their selected values.
    ''' </summary>
    Private Sub FrmReviewsBalanceAccountBalance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DTFrom.Text = Clsmain.GetSetting("D")
        FillComboBoxes()
        FillCostCenter()
        ' Index 0 leaves MainOrSub unfiltered in FillGridSearch, so the first report lists both
        ' kinds of account.
        CmbTypeRport.SelectedIndex = 0
    End Sub
    Sub FillComboBoxes()
        Dim TbCmbBox As New DataSet
        Dim StrComboBox As String
        ' Only non-zero levels are offered; FillGridSearch turns the chosen level into an upper
        ' bound, "LevelAccount Between 0 and @Level".
        StrComboBox = "SELECT Distinct LevelAccount,LevelAccount,LevelAccount FROM TreeAccount where LevelAccount<>0"
        Clsmain.filldataset(CmbLevel, TbCmbBox, StrComboBox, "11")
        CmbLevel.SelectedIndex = 1

        TbCmbBox = New DataSet
        StrComboBox = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=2"
        Clsmain.filldataset(CmbFininName, TbCmbBox, StrComboBox, "10")
        ' FillGridSearch treats -1 as "no final-account filter", so the report starts unfiltered
        ' on this column.
        CmbFininName.SelectedValue = -1
    End Sub
    ''' <summary>
    ''' Rebuilds the cost-center and account lists for the branch list derived from CmbBranch.Text.
    ''' The account list holds only accounts that have AccountBalance rows in those branches. It
    ''' runs again whenever the branch box loses focus.
    ''' </summary>
    Sub FillCostCenter()
        Dim TbCmbBox As New DataSet
        Dim StrComboBox As String
        StrComboBox = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID in (" & BranchIDList(CmbBranch.Text) & ")"

        Clsmain.filldataset(CmbCostCenter, TbCmbBox, StrComboBox, "2")
        ' A selected value of "0" is what GetBalance and FillGridSearch read as "no cost center"
        ' and "all accounts".
        CmbCostCenter.SelectedValue = 0
        ' When CostCenterPosID is set, the box is locked to that cost center, so every balance is
        ' limited to its tree.
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If

        StrComboBox = "SELECT AccID,AccName,AccNameEng FROM TreeAccount where AccID<>'0' And AccID in (select AccID from AccountBalance  where BranchID in (" & BranchIDList(CmbBranch.Text) & "))"

        Clsmain.filldataset(CmbAccountName, TbCmbBox, StrComboBox, "1")
        CmbAccountName.SelectedValue = 0
    End Sub

    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        ' Only rows with MainOrSub "1" open a statement of account. The separator and total rows
        ' added by ADDTotal leave MainOrSub empty, so double-clicking them does nothing.
        If DGVINVOICE.CurrentRow.Cells("MainOrSub").Value.ToString = "1" Then
            Dim FrmReportOfStatmentAccount As New FrmReportOfStatmentAccount
            FrmReportOfStatmentAccount.AccNID = DGVINVOICE.CurrentRow.Cells("AccID").Value.ToString
            FrmReportOfStatmentAccount.BrID = CmbBranch.Text
            FrmReportOfStatmentAccount.CoID = CmbCostCenter.SelectedValue
            FrmReportOfStatmentAccount.MdiParent = Me.MdiParent
            FrmReportOfStatmentAccount.Show()
        End If
    End Sub

    ''' <summary>
    ''' Renumbers Sr each time rows are bound. It stops at the "==========" separator row, so the
    ''' separator and the total row after it are never counted. Any exception is swallowed.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim i As Integer = 1
            For Each row As DataGridViewRow In DGVINVOICE.Rows
                If Not row.IsNewRow Then
                    If (row.Cells("AccID").Value = "==========") Then

                        Exit For
                    End If

                    row.Cells("Sr").Value = i
                    i = i + 1
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DGVINVOICE_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try
            ' Row colours follow LevelAccount 1 to 5; level 1 changes only the text colour, and
            ' other levels, such as the separator's 0, keep the default style.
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
            ' The Sr column is painted dark blue with white text on every row, whatever the level.
            DGVINVOICE(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(11, 67, 123)
            DGVINVOICE(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.ForeColor = Color.White
        Catch ex As Exception
        End Try
    End Sub
    Private Sub SetThisFormPermissions()
        Dim ClsPermissions As New ClsPermissions

        ' PermissionString must already be loaded by the Shown handler before this runs.
        CmbBranch.Enabled = ClsPermissions.HasPermission(PermissionString, EnumPermissions.VisibleBranchfilter)
        BtnPrint.Enabled = ClsPermissions.HasPermission(PermissionString, EnumPermissions.PrintFromStatmentOfAccount)
    End Sub

    Private Sub FillGridSearch()
        ' The wait form is shown and DoEvents pumps messages so it paints before the long query
        ' blocks the UI thread.
        Dim Frm As New FrmPleaseWait
        Frm.Show()
        Application.DoEvents()
        Try
            Dim StrSearch As String = ""
            Dim StrLang As String = ""
            ' Picks which name column is returned as AccName; for a language other than these two,
            ' StrLang stays empty.
            If currentLanguage = "ar-Sa" Then
                StrLang = " AccName"
            ElseIf currentLanguage = "en-Us" Then
                StrLang = " AccNameEng"
            End If
            ' When an account is chosen, the report is limited to the AccID list that
            ' Clsmain.LoadTreeDate returns for that account at the chosen level.
            If CmbAccountName.SelectedValue <> "0" Then
                Dim TreeAStr As String = Clsmain.LoadTreeDate(CmbLevel.Text, CmbAccountName.SelectedValue, "")
                StrSearch = StrSearch & " And AccID  in (" & TreeAStr & ")"
            End If

            If CmbLevel.SelectedValue = "0" Then
            Else
                StrSearch = StrSearch & "  And LevelAccount Between  0 and @Level"
            End If

            If CmbFininName.SelectedValue = -1 Then
            Else
                ' Value 3 widens the filter to MainFinalAccount 0 and 1 together; any other value
                ' filters on that exact number.
                If CmbFininName.SelectedValue = 3 Then
                    StrSearch += "  And MainFinalAccount in (0,1)"
                Else
                    StrSearch = StrSearch & "  And MainFinalAccount=" & CmbFininName.SelectedValue & ""
                End If
            End If
            ' Index 1 keeps MainOrSub=0 rows, index 2 keeps MainOrSub=1 rows, and index 0 adds no
            ' filter.
            If CmbTypeRport.SelectedIndex = 1 Then
                StrSearch &= "  And MainOrSub=0 "
            ElseIf CmbTypeRport.SelectedIndex = 2 Then
                StrSearch &= "  And MainOrSub=1 "
            End If
            ' Each GetBalance call is a correlated subquery on TreeAccount.AccID. SDebit is the
            ' opening debit plus debits before @DateFrom, and SCredit is the opening credit plus
            ' credits before @DateFrom. DebitCurr is the net of all six. Example: 1000 opening
            ' debit, 200 earlier debit, 300 opening credit, 100 earlier credit, 50 debit and 400
            ' credit in range give SDebit 1200, SCredit 400 and DebitCurr 450.
            Ad = New SqlDataAdapter("Select AccID," & StrLang & " as AccName," & GetBalance("SDB") & "+" & GetBalance("DPB") & " AS SDebit," & GetBalance("SCB") & "+" & GetBalance("CPB") & " AS SCredit," & GetBalance("DB") & " as Debit, " & GetBalance("CB") & " as Credit,          " & GetBalance("SDB") & "+" & GetBalance("DPB") & "-" & GetBalance("SCB") & "-" & GetBalance("CPB") & "+" & GetBalance("DB") & "-" & GetBalance("CB") & "  as DebitCurr,MainFinalAccount,LevelAccount,MainOrSub,MainAccountNo from dbo.TreeAccount where  AccID <>'0' " & StrSearch & " Order By AccID ", SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DateTo", DTTo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@Level", CmbLevel.Text)
            cmd = New SqlCommandBuilder(Ad)
            ' Clear empties the rows but keeps the table schema, so a repeated search refills the
            ' same table instead of appending to it.
            Tb.Clear()
            Ad.Fill(Tb, "ViewReivewBalance")

            ' Netting runs before the zero-row filter, so an account whose debits and credits
            ' cancel still shows zero in both columns of each pair.
            BalanceAccount()
            If ChKStartBalance.Checked = True Then
                For i As Integer = 0 To Tb.Tables("ViewReivewBalance").Rows.Count - 1
                    If Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("SDebit")) = 0 And Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("SCredit")) = 0 And Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("Debit")) = 0 And Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("Credit")) = 0 And Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("DebitCurr")) = 0 Then
                        Tb.Tables("ViewReivewBalance").Rows(i).BeginEdit()
                        ' Delete only marks a filled row as Deleted and leaves it in the
                        ' collection, so the index loop stays valid; AcceptChanges then removes
                        ' the marked rows.
                        Tb.Tables("ViewReivewBalance").Rows(i).Delete()
                    End If

                Next
                Tb.Tables("ViewReivewBalance").AcceptChanges()
            End If
            For i As Integer = 0 To Tb.Tables("ViewReivewBalance").Rows.Count - 1
                ' When Clsmain.GetBalanceAcc returns True for this account and the user's account
                ' permission string, every amount cell is blanked, and the account stays listed
                ' without figures.
                If Clsmain.GetBalanceAcc(Tb.Tables("ViewReivewBalance").Rows(i).Item("AccID"), PermissionStringAcc) = True Then
                    Tb.Tables("ViewReivewBalance").Rows(i).Item("SDebit") = System.DBNull.Value
                    Tb.Tables("ViewReivewBalance").Rows(i).Item("SCredit") = System.DBNull.Value
                    Tb.Tables("ViewReivewBalance").Rows(i).Item("Debit") = System.DBNull.Value
                    Tb.Tables("ViewReivewBalance").Rows(i).Item("Credit") = System.DBNull.Value
                    Tb.Tables("ViewReivewBalance").Rows(i).Item("DebitCurr") = System.DBNull.Value
                End If
            Next

            DGVINVOICE.DataSource = Tb
            DGVINVOICE.DataMember = "ViewReivewBalance"
            ' SerialNo numbers the data rows before ADDTotal appends the separator and total rows.
            SerialNo()
            ADDTotal()

            ' Moves the current cell to the last row, which after ADDTotal is the total row.
            MoveRow()

        Catch ex As Exception
        End Try
        ' This call and closing the wait form run after the Try block, so they happen even when
        ' the search throws.
        Clsmain.DBOperation()

        Frm.Close()

    End Sub

    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                DGVINVOICE.CurrentCell = DGVINVOICE.Item("AccID", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Numbers each grid row from its index, 1 for the first row.
    ''' </summary>
    Sub SerialNo()
        For Each row As DataGridViewRow In DGVINVOICE.Rows
            row.Cells("Sr").Value = row.Index + 1
        Next
    End Sub

    Function GetBalance(ByVal T As String)
        Dim StrSearch As String = ""
        ' The cost-center filter applies only to the TrialBal subqueries, because only those
        ' append StrSearch; the opening balances ignore it.
        If CmbCostCenter.SelectedValue = "0" Then
        Else

            Dim CONAStr As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
            StrSearch = " And TrialBal.CostCenterID  in (" & CONAStr & ") "
        End If
        If T = "SDB" Then
            Return "isnull((select Sum(isnull(StartDebit,0)) from AccountBalance where FinancialID=" & FinancialID & " and AccountBalance.AccID=TreeAccount.AccID and AccountBalance.BranchID in (" & BranchIDList(CmbBranch.Text) & ")),0)"
            'StartCredit
        ElseIf T = "SCB" Then
            Return "isnull((select Sum(isnull(StartCredit,0)) from AccountBalance where FinancialID=" & FinancialID & " and AccountBalance.AccID=TreeAccount.AccID  and AccountBalance.BranchID in (" & BranchIDList(CmbBranch.Text) & ")),0)"
            'TrialBal
        ElseIf T = "DB" Then
            Return "isnull((Select Sum(isnull(Debit,0)) from TrialBal where FinancialID=" & FinancialID & " and TrialBal.AccID=TreeAccount.AccID and TrialBal.DateGr Between @DateFrom and @DateTo  and TrialBal.BranchID in (" & BranchIDList(CmbBranch.Text) & ") " & StrSearch & "),0)"
        ElseIf T = "CB" Then
            Return "isnull((Select Sum(isnull(Credit,0)) from TrialBal where FinancialID=" & FinancialID & " and TrialBal.AccID=TreeAccount.AccID and TrialBal.DateGr Between @DateFrom and @DateTo   and TrialBal.BranchID in (" & BranchIDList(CmbBranch.Text) & ") " & StrSearch & "),0)"
            'MovementsBefore
        ElseIf T = "DPB" Then
            Return "isnull((Select Sum(isnull(Debit,0)) from TrialBal where FinancialID=" & FinancialID & " and TrialBal.AccID=TreeAccount.AccID and TrialBal.DateGr < @DateFrom  and TrialBal.BranchID in (" & BranchIDList(CmbBranch.Text) & ") " & StrSearch & "),0)"
        ElseIf T = "CPB" Then
            Return "isnull((Select Sum(isnull(Credit,0)) from TrialBal where FinancialID=" & FinancialID & " and TrialBal.AccID=TreeAccount.AccID and TrialBal.DateGr < @DateFrom  and TrialBal.BranchID in (" & BranchIDList(CmbBranch.Text) & ") " & StrSearch & "),0)"
        End If
    End Function

    ''' <summary>
    ''' Nets each pair so only one side stays non-zero. Example: SDebit 500 and SCredit 200 become
    ''' 300 and 0; Debit 100 and Credit 250 become 0 and 150. DebitCurr is left as computed by the
    ''' query.
    ''' </summary>
    Sub BalanceAccount()
        For i As Integer = 0 To Tb.Tables("ViewReivewBalance").Rows.Count - 1
            If Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("SDebit")) >= Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("SCredit")) Then
                Tb.Tables("ViewReivewBalance").Rows(i).Item("SDebit") = Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("SDebit")) - Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("SCredit"))
                Tb.Tables("ViewReivewBalance").Rows(i).Item("SCredit") = 0
            Else
                Tb.Tables("ViewReivewBalance").Rows(i).Item("SCredit") = Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("SCredit")) - Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("SDebit"))
                Tb.Tables("ViewReivewBalance").Rows(i).Item("SDebit") = 0
            End If


            If Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("Debit")) >= Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("Credit")) Then
                Tb.Tables("ViewReivewBalance").Rows(i).Item("Debit") = Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("Debit")) - Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("Credit"))
                Tb.Tables("ViewReivewBalance").Rows(i).Item("Credit") = 0
            Else
                Tb.Tables("ViewReivewBalance").Rows(i).Item("Credit") = Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("Credit")) - Val(Tb.Tables("ViewReivewBalance").Rows(i).Item("Debit"))
                Tb.Tables("ViewReivewBalance").Rows(i).Item("Debit") = 0
            End If


        Next
    End Sub
    ''' <summary>
    ''' Sums column T over a subset of rows. With report type 2, it sums MainOrSub=1 rows. With no
    ''' account selected, it sums level-1 rows only, so child levels are not counted twice.
    ''' Otherwise it sums the selected account's own row. The separator row matches none of these
    ''' filters, and any exception returns 0.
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

    Private Sub ADDTotal()
        Try
            ' The separator row is both a visual divider and the stop marker for the RowsAdded
            ' numbering.
            Dim dr As DataRow = Tb.Tables("ViewReivewBalance").NewRow()
            dr("AccName") = "==============="
            dr("AccID") = "=========="
            dr("LevelAccount") = 0
            dr("SDebit") = System.DBNull.Value
            dr("SCredit") = System.DBNull.Value
            dr("Debit") = System.DBNull.Value
            dr("Credit") = System.DBNull.Value
            dr("DebitCurr") = System.DBNull.Value
            Tb.Tables("ViewReivewBalance").Rows.Add(dr)
            dr = Tb.Tables("ViewReivewBalance").NewRow()
            dr("AccName") = Clsmain.GetMsg("TotalN")
            dr("AccID") = ""
            ' Totals are taken after the separator is added but before this row is added, so the
            ' total row never sums itself.
            dr("SDebit") = SumTotal("SDebit")
            dr("SCredit") = SumTotal("SCredit")
            dr("Debit") = SumTotal("Debit")
            dr("Credit") = SumTotal("Credit")
            dr("DebitCurr") = SumTotal("DebitCurr")

            Tb.Tables("ViewReivewBalance").Rows.Add(dr)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' F7 runs the search and F4 prints, each only while its button is enabled; Escape closes the
    ''' form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F7 Then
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
        If keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function

    ''' <summary>
    ''' Handling this event keeps the grid from showing its default data-error dialog.
    ''' </summary>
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
        BTNPRINTED()

    End Sub

    ''' <summary>
    ''' Chooses the report file and a header with the date range by language, then hands Tb and its
    ''' table name to ClsReport. The printout therefore includes the separator and total rows added
    ''' by ADDTotal.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim ReportName As String = ""
            Dim Xp As New Reports.FrmMainReport
            Dim StrFilter As String = ""
            If currentLanguage = "ar-Sa" Then
                ReportName = Application.StartupPath & "\ReivewBalance.rpt"
                StrFilter = "تقرير ميزان المراجعه بالأرصدة من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
            ElseIf currentLanguage = "en-Us" Then
                ReportName = Application.StartupPath & "\ReivewBalanceEng.rpt"
                StrFilter = "Report Of Trial Balance From Date : " & DTFrom.Text & " To Date : " & DTTo.Text & ""
            End If
            Dim ClsR As New ClsReport
            ClsR.SetvaluesForReport("", Tb, ReportName, "ViewReivewBalance")
            Xp.GetValue(2, StrFilter)
            Xp.Show()
        Catch ex As Exception
        End Try
    End Function

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub FrmReviewsBalanceAccountBalance_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Both permission strings are read per user and branch here, before SetThisFormPermissions
        ' and FillGridSearch use them.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        FillGridSearch()
    End Sub

    ''' <summary>
    ''' Ctrl opens the search dialog, and a returned NOR other than "0" becomes the selected
    ''' account; errors are ignored.
    ''' </summary>
    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Windows.Forms.Keys.ControlKey
                Dim FrmSerch As New FrmSearchData
                FrmSerch.Frm = "3"

                FrmSerch.ShowDialog()
                If FrmSerch.NOR <> "0" Then
                    CmbAccountName.SelectedValue = FrmSerch.NOR
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same search shortcut for cost centers; focus returns to the box after the dialog closes.
    ''' </summary>
    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Windows.Forms.Keys.ControlKey
                Dim FrmSerch As New FrmSearchData
                FrmSerch.Frm = "1"

                FrmSerch.ShowDialog()
                If FrmSerch.NOR <> "0" Then
                    CmbCostCenter.SelectedValue = FrmSerch.NOR
                End If
                CmbCostCenter.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Leaving the branch box reloads the cost-center and account lists for the new branch list.
    ''' </summary>
    Private Sub CmbBranch_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranch.Leave
        FillCostCenter()
    End Sub
End Class
