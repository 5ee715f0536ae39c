Imports System.Data.SqlClient
Imports Classes.ClsMain
Imports Classes
Imports Reports.ClsReport
Imports System.IO, System.Text, Microsoft.VisualBasic.FileIO
''' <summary>
''' Backs an account ledger report: Tb holds one row per account with its balances, and Tb1 is the
''' grid and report source, in which each account row may be followed by its posted movement lines
''' and, at the end, a separator row and a totals row.
''' </summary>
Public Class FrmAccountLedgerDetails
    Dim Clsmain As New ClsClasses
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim Tb1 As New DataSet
    Dim Ad1 As SqlDataAdapter
    Dim cmd1 As SqlCommandBuilder
    ''' <summary>
    ''' Fills the combo boxes here, but the grid is first loaded in the Shown handler, after the
    ''' user's permission strings are read.
    ''' </summary>
    Private Sub FrmAccountLedgerDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        DTFrom.Text = Clsmain.GetSetting("D")
        CmbTypeRport.SelectedIndex = 0
        FillComboBoxes()
        FillCostCenter()
    End Sub
    Sub FillComboBoxes()
        Dim DT AS New DataSet
        ' Lists the distinct non-zero account levels; FillGridSearch uses the selected level's
        ' text as the upper bound of the LevelAccount filter.
        Clsmain.filldataset(CmbLevel, DT, "SELECT Distinct LevelAccount,LevelAccount,LevelAccount FROM TreeAccount where LevelAccount<>0", "11")
        CmbLevel.SelectedIndex = 1
        Dim Dt1 As New DataSet
        Clsmain.filldataset(CmbFininName, Dt1, "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=2", "10")
        ' A value of -1 is what FillGridSearch reads as no final-account filter, so the list
        ' starts unfiltered.
        CmbFininName.SelectedValue = -1
    End Sub
    ''' <summary>
    ''' Both lists are limited to the branches returned by BranchIDList for the current branch text,
    ''' so this runs again whenever CmbBranch loses focus.
    ''' </summary>
    Sub FillCostCenter()
        Dim Dt As New DataSet
        Clsmain.filldataset(CmbCostCenter, Dt, "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID in (" & BranchIDList(CmbBranch.Text) & ")", "2")
        CmbCostCenter.SelectedValue = 0
        ' A non-"0" CostCenterPosID fixes the cost center and disables the combo, so every balance
        ' and movement query is held to that center.
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If
        ' Only accounts that have an AccountBalance row in one of the selected branches are
        ' offered.
        Clsmain.filldataset(CmbAccountName, Dt, "SELECT AccID,AccName,AccNameEng FROM TreeAccount where AccID<>'0' And AccID in (select AccID from AccountBalance  where BranchID in (" & BranchIDList(CmbBranch.Text) & "))", "1")
        CmbAccountName.SelectedValue = 0
    End Sub
    ''' <summary>
    ''' Each control is enabled only when HasPermission returns true for its code; the F7 and F4
    ''' shortcuts in ProcessCmdKey check these same Enabled flags.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim clsPermission As New ClsPermissions
        Me.CmbBranch.Enabled = clsPermission.HasPermission(PermissionString, 375)
        BtnShow.Enabled = clsPermission.HasPermission(PermissionString, 486)
        BtnPrint.Enabled = clsPermission.HasPermission(PermissionString, 487)
    End Sub
    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        ' Errors from the search dialog or from assigning an unknown value are ignored, and the
        ' combo keeps its current value.
        On Error Resume Next

        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FSD As New BasicData.FrmSearchData()
                FSD.Frm = "1"
                FSD.ShowDialog()
                ' A returned NOR of "0" means nothing was picked, so the current selection stays.
                If FSD.NOR <> "0" Then
                    CmbCostCenter.SelectedValue = FSD.NOR
                End If
                CmbCostCenter.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Adds one movement row to Tb1 for each posted entry of AccID in the date range, placed
    ''' directly after that account's own row. Fin and Le are copied from the parent account so the
    ''' lines share its final-account group and are indented one level below it. The function
    ''' returns no value, and any error leaves the rows already added in place.
    ''' </summary>
    Function GetAllGids(ByVal AccID As String, ByVal Fin As Short, ByVal Le As Short)
        Try
            Dim x As String = ""
            Dim Cond As String = ""
            Dim IDList As String = ""
            Dim MainName As String = ""
            Dim TypeName As String = ""

            ' Picks the Arabic or English name columns of the view; the query aliases them so the
            ' reader code does not depend on the language.
            If currentLanguage = "ar-Sa" Then
                MainName = " AccName"
                TypeName = " TypeNameGaid"
            ElseIf currentLanguage = "en-Us" Then
                MainName = " AccNameEng"
                TypeName = " TypeNameGaidEng"
            End If
            ' A cost center of "0" means every cost center. Otherwise the query is limited to the
            ' ID list from LoadTreeCostCenter.
            If CmbCostCenter.SelectedValue = "0" Then

            Else
                IDList = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                x = " And CostCenterID  in (" & IDList & ") "
            End If
            x += " And BranchID in (" & BranchIDList(CmbBranch.Text) & ")"
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            cn.Open()

            ' Only entries with Done='True' for the current FinancialID are read. DocNo comes from
            ' DocNo when GaneralType is 16 and from EntDocNo in all other cases.
            cmd.CommandText = "Select  AccID," & MainName & " as AccName,MoveCode,Details," & TypeName & " as TypeNameGaid," & _
            "Case When GaneralType=16 then DocNo  else  EntDocNo End as DocNo,DateGrD,DebitLocal,CreditLocal,MoveCode,Details,BranchID,BranchCode from ViewMovementsEntry where AccID= @AccID And FinancialID=" & FinancialID & "  and Done='True' and DateGrD Between @DateFrom and @DateTo " & x & ""
            cmd.Parameters.AddWithValue("@AccID", AccID)
            cmd.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            cmd.Parameters.AddWithValue("@DateTo", DTTo.Text)
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
                Dim Record As DataRow = Tb1.Tables("ViewChartOfAccount").NewRow
                ' A fixed filler string stands in for the account number, so movement lines read
                ' as children of the account row above them.
                Record.Item("AccID") = "ــــــــــ"
                Record.Item("AccName") = "رقم القيد : " & dr("MoveCode").ToString & "-" & dr("BranchCode").ToString & " <> " & dr("Details").ToString
                Record.Item("TypeNameGaid") = dr("TypeNameGaid").ToString
                Record.Item("DocNo") = dr("DocNo").ToString
                Record.Item("DateGrD") = dr("DateGrD").ToString
                Record.Item("MainFinalAccount") = Fin
                Record.Item("StartDebit") = 0
                Record.Item("BalanceDebit") = Val(dr("DebitLocal").ToString)
                Record.Item("BalanceCredit") = Val(dr("CreditLocal").ToString)
                ' Net amount of a single line, for example debit 150.40 and credit 50.10 give
                ' 100.30. StartDebit is 0 because a movement line has no opening balance.
                Record.Item("Bal") = Math.Round(Val(dr("DebitLocal").ToString) - Val(dr("CreditLocal").ToString), 2)
                ' Puts the line one level below its account, so the level colouring in
                ' CellFormatting shades it like a child account.
                Record.Item("LevelAccount") = Val(Le) + 1
                ' MainOrSub 2 marks a movement line. CellFormatting turns these rows dark green,
                ' and SumTotal never sees them because they exist only in Tb1.
                Record.Item("MainOrSub") = 2
                ' Stored as BranchCode-MoveCode, the reverse of the order shown in AccName. The
                ' double-click handler passes this exact string to GetInvoiceRef.
                Record.Item("MoveCode") = dr("BranchCode").ToString & "-" & dr("MoveCode").ToString
                ' The double-click handler opens the entry only when this matches the logged-in
                ' BranchID.
                Record.Item("BraID") = dr("BranchID").ToString
                Tb1.Tables("ViewChartOfAccount").Rows.Add(Record)
            End While
            dr.Close()
            cn.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Builds the whole report. It loads filtered account balances into Tb, optionally drops zero
    ''' rows, blanks restricted balances, copies every account into Tb1 and adds movement lines
    ''' under posting accounts. It then binds the grid and adds serial numbers and totals.
    ''' </summary>
    Private Sub FillGridSearch()
        Dim frm As New FrmPleaseWait
        frm.Show()
        ' Lets the wait form paint before the queries block the UI thread.
        Application.DoEvents()
        Try
            Dim x As String = ""
            Dim Cond As String = ""
            Dim IDList As String = ""
            Dim MainName As String = ""

            If currentLanguage = "ar-Sa" Then
                MainName = " AccName"
            ElseIf currentLanguage = "en-Us" Then
                MainName = " AccNameEng"
            End If
            ' When an account is chosen, LoadTreeDate turns it and the level text into an ID list,
            ' and only those accounts are kept.
            If CmbAccountName.SelectedValue <> "0" Then
                IDList = Clsmain.LoadTreeDate(CmbLevel.Text, CmbAccountName.SelectedValue, "")
                x += " And AccID  in (" & IDList & ")"
            End If
            If CmbLevel.SelectedValue = "0" Then

            Else
                x += "" & "  And LevelAccount between  0" & " and " & CmbLevel.Text & ""
            End If

            ' Final-account filter: -1 applies none, 3 means both 0 and 1, and any other value
            ' must match MainFinalAccount exactly.
            If CmbFininName.SelectedValue = -1 Then

            ElseIf CmbFininName.SelectedValue = 3 Then
                x += "  And MainFinalAccount in (0,1)"
            Else
                x += "  And MainFinalAccount=" & CmbFininName.SelectedValue & ""
            End If
            ' Report type index 0 shows every account, 1 only MainOrSub=0 rows and 2 only
            ' MainOrSub=1 rows. Only rows with MainOrSub=1 later receive movement lines.
            If CmbTypeRport.SelectedIndex = 1 Then
                x += "  And MainOrSub=0 "
            ElseIf CmbTypeRport.SelectedIndex = 2 Then
                x += "  And MainOrSub=1 "
            End If
            ' Each balance column is a correlated subquery built by GetBalance. Bal is the opening
            ' balance plus period debits minus period credits, for example 1000 + 300 - 200 =
            ' 1100.
            Ad = New SqlDataAdapter("Select AccID," & MainName & " as AccName,N'ـــــ' as TypeNameGaid,'' as DocNo,'' as DateGrD,MainFinalAccount," & GetBalance("S") & " AS StartDebit," & GetBalance("DB") & " as BalanceDebit, " & GetBalance("CB") & " as BalanceCredit," & GetBalance("S") & "+" & GetBalance("DB") & "-" & GetBalance("CB") & " as Bal,LevelAccount,MainOrSub,'0' as MoveCode,0 as BraID from dbo.TreeAccount where  AccID <>'0' " & x & " Order By AccID", SqlConstring)
            ' The two date parameters are used by the DB and CB subqueries; the opening-balance
            ' subquery has no date condition.
            Ad.SelectCommand.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DateTo", DTTo.Text)

            ' Gives Tb1 the same column layout as Tb, with zero balances, so NewRow in this
            ' method, GetAllGids and ADDTotal can fill every column by name.
            Ad1 = New SqlDataAdapter("Select AccID,AccName,N'ـــــ' as TypeNameGaid,'' as DocNo,'' as DateGrD,MainFinalAccount,0.00 as StartDebit,0.00 as BalanceDebit,0.00 as BalanceCredit,0.00 as Bal,LevelAccount,MainOrSub,'0' as MoveCode,0 as BraID from dbo.ViewChartOfAccount where  BranchID=0", SqlConstring)

            cmd = New SqlCommandBuilder(Ad)
            cmd1 = New SqlCommandBuilder(Ad1)
            ' Fill appends rows, so both tables are emptied first to keep a repeated Show from
            ' duplicating rows.
            Tb.Clear()
            Tb1.Clear()
            Ad.Fill(Tb, "ViewChartOfAccount")
            Ad1.Fill(Tb1, "ViewChartOfAccount")

            If ChKStartBalance.Checked = True Then
                ' Deleting by index inside the loop works because filled rows only become marked
                ' as Deleted and stay in the collection until AcceptChanges removes them.
                For i As Integer = 0 To Tb.Tables("ViewChartOfAccount").Rows.Count - 1
                    If Val(Tb.Tables("ViewChartOfAccount").Rows(i)("StartDebit")) = 0 And _
                    Val(Tb.Tables("ViewChartOfAccount").Rows(i)("BalanceDebit")) = 0 And _
                    Val(Tb.Tables("ViewChartOfAccount").Rows(i)("BalanceCredit")) = 0 And Val(Tb.Tables("ViewChartOfAccount").Rows(i)("Bal")) = 0 Then
                        Tb.Tables("ViewChartOfAccount").Rows(i).BeginEdit()
                        Tb.Tables("ViewChartOfAccount").Rows(i).Delete()
                    End If
                Next
                Tb.Tables("ViewChartOfAccount").AcceptChanges()
            End If
            For irows As Integer = 0 To Tb.Tables("ViewChartOfAccount").Rows.Count - 1
                ' For accounts that GetBalanceAcc flags under the user's account permission
                ' string, all four amounts are blanked. Compute's Sum skips nulls, so these
                ' accounts add nothing to the totals.
                If Clsmain.GetBalanceAcc(Tb.Tables("ViewChartOfAccount").Rows(irows)("AccID"), PermissionStringAcc) = True Then
                    Tb.Tables("ViewChartOfAccount").Rows(irows)("StartDebit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(irows)("BalanceDebit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(irows)("BalanceCredit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(irows)("Bal") = DBNull.Value
                End If
            Next
            ' Copies each account into Tb1 in AccID order. MoveCode 0 and BraID 0 make the
            ' double-click handler ignore account rows.
            For i As Integer = 0 To Tb.Tables("ViewChartOfAccount").Rows.Count - 1
                Dim Record As DataRow = Tb1.Tables("ViewChartOfAccount").NewRow
                Record.Item("AccID") = Tb.Tables("ViewChartOfAccount").Rows(i)("AccID")
                Record.Item("AccName") = Tb.Tables("ViewChartOfAccount").Rows(i)("AccName")
                Record.Item("TypeNameGaid") = Tb.Tables("ViewChartOfAccount").Rows(i)("TypeNameGaid")
                Record.Item("DocNo") = Tb.Tables("ViewChartOfAccount").Rows(i)("DocNo")
                Record.Item("DateGrD") = Tb.Tables("ViewChartOfAccount").Rows(i)("DateGrD")
                Record.Item("MainFinalAccount") = Tb.Tables("ViewChartOfAccount").Rows(i)("MainFinalAccount")
                Record.Item("StartDebit") = Tb.Tables("ViewChartOfAccount").Rows(i)("StartDebit")
                Record.Item("BalanceDebit") = Tb.Tables("ViewChartOfAccount").Rows(i)("BalanceDebit")
                Record.Item("BalanceCredit") = Tb.Tables("ViewChartOfAccount").Rows(i)("BalanceCredit")
                Record.Item("Bal") = Tb.Tables("ViewChartOfAccount").Rows(i)("Bal")
                Record.Item("LevelAccount") = Tb.Tables("ViewChartOfAccount").Rows(i)("LevelAccount")
                Record.Item("MainOrSub") = Tb.Tables("ViewChartOfAccount").Rows(i)("MainOrSub")
                Record.Item("MoveCode") = 0
                Record.Item("BraID") = 0
                Tb1.Tables("ViewChartOfAccount").Rows.Add(Record)
                ' Only rows with MainOrSub 1 get their movement lines, inserted right after them
                ' so each account's lines stay grouped under it.
                If Tb.Tables("ViewChartOfAccount").Rows(i)("MainOrSub") = 1 Then
                    GetAllGids(Tb.Tables("ViewChartOfAccount").Rows(i)("AccID"), Tb.Tables("ViewChartOfAccount").Rows(i)("MainFinalAccount"), Tb.Tables("ViewChartOfAccount").Rows(i)("LevelAccount"))
                End If
            Next
            DGVINVOICE.DataSource = Tb1.Tables("ViewChartOfAccount")
            ' Numbering runs before ADDTotal, so the separator and totals rows are added after the
            ' serials are set.
            SerialNo()
            ADDTotal()
            MoveRow()
        Catch ex As Exception
        End Try
        ' Runs after the Try block, whether or not it failed, and the wait form is closed in every
        ' case.
        Clsmain.DBOperation()
        frm.Close()
    End Sub
    ''' <summary>
    ''' Makes the last row current, which is the totals row after ADDTotal, so the grid scrolls to
    ''' the bottom.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                DGVINVOICE.CurrentCell = DGVINVOICE("AccName", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Writes a 1-based serial into the Sr column by grid row position.
    ''' </summary>
    Public Sub SerialNo()
        For Each RowX As DataGridViewRow In DGVINVOICE.Rows
            RowX.Cells("Sr").Value = RowX.Index + 1
        Next
    End Sub
    ''' <summary>
    ''' Returns SQL text rather than a number: a correlated subquery on TreeAccount.AccID, so it
    ''' only works inside the TreeAccount query in FillGridSearch. ISNULL turns accounts with no
    ''' matching rows into 0. Any code other than S, DB or CB yields Nothing.
    ''' </summary>
    Public Function GetBalance(ByVal T As String)
        Dim Str As String = ""


        Dim IDList As String
        ' Like GetAllGids, "0" means every cost center. The filter is added only to the period
        ' debit and credit subqueries, not to the opening balance.
        If CmbCostCenter.SelectedValue = "0" Then

        Else
            IDList = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
            Str = " And TrialBal.CostCenterID  in (" & IDList & ") "
        End If
        If T = "S" Then
            ' Opening balance is StartDebit minus StartCredit, summed over the selected branches
            ' for the current financial year.
            Return "isnull((select Sum(isnull(StartDebit,0)-isnull(StartCredit,0)) from AccountBalance where FinancialID=" & FinancialID & " and AccountBalance.AccID=TreeAccount.AccID and AccountBalance.BranchID in (" & BranchIDList(CmbBranch.Text) & ")),0)"
        ElseIf T = "DB" Then
            Return "isnull((Select Sum(isnull(Debit,0)) from TrialBal where FinancialID=" & FinancialID & " and TrialBal.AccID=TreeAccount.AccID and TrialBal.DateGr between @DateFrom and @DateTo  and TrialBal.BranchID in (" & BranchIDList(CmbBranch.Text) & ")   " & Str & "),0)"
        ElseIf T = "CB" Then
            Return "isnull((Select Sum(isnull(Credit,0)) from TrialBal where FinancialID=" & FinancialID & " and TrialBal.AccID=TreeAccount.AccID and TrialBal.DateGr between @DateFrom and @DateTo  and  TrialBal.BranchID in (" & BranchIDList(CmbBranch.Text) & ")   " & Str & "),0)"
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Sums one column over Tb, which holds account rows only, and rounds the result to two places.
    ''' Any error gives 0.
    ''' </summary>
    Function SumTotal(ByVal T As String)
        Try
            ' With report type 2 every listed row is summed. Otherwise level-1 rows are summed, or
            ' only the chosen account's own row, for example level-1 Bal values 500 and -200 give
            ' 300.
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
    ''' Adds a visual separator row, then a totals row whose label comes from GetMsg. Both rows
    ''' leave MoveCode and BraID empty.
    ''' </summary>
    Private Sub ADDTotal()
        Try
            Dim sumrecord As DataRow = Tb1.Tables("ViewChartOfAccount").NewRow
            sumrecord("AccID") = "====="
            sumrecord("AccName") = "====="
            sumrecord("LevelAccount") = 0
            sumrecord("StartDebit") = 0
            sumrecord("BalanceDebit") = 0
            sumrecord("BalanceCredit") = 0
            sumrecord("Bal") = 0
            Tb1.Tables("ViewChartOfAccount").Rows.Add(sumrecord)
            sumrecord = Tb1.Tables("ViewChartOfAccount").NewRow
            sumrecord("AccName") = Clsmain.GetMsg("TotalN")
            sumrecord("StartDebit") = SumTotal("StartDebit")
            sumrecord("BalanceDebit") = SumTotal("BalanceDebit")
            sumrecord("BalanceCredit") = SumTotal("BalanceCredit")
            sumrecord("Bal") = SumTotal("Bal")
            Tb1.Tables("ViewChartOfAccount").Rows.Add(sumrecord)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Enter becomes Tab to move focus between fields. F7 and F4 run Show and Print only when the
    ''' matching button is enabled. The function returns its default False, so the key is still
    ''' passed on for normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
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
        If (keyData = Keys.Escape) Then
            Me.Close()
        End If
    End Function
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try
            ' Only rows whose BraID equals the current branch can open, which excludes account
            ' rows (BraID 0) and movement lines from other branches.
            If DGVINVOICE.CurrentRow.Cells("BraID").Value.ToString = BranchID Then

            Else
                Exit Sub
            End If
            If DGVINVOICE.CurrentRow.Cells("MoveCode").Value <> "0" Then
                Dim FBr As New FrmMovementsEntry
                ' The BranchCode-MoveCode string stored by GetAllGids is resolved by
                ' GetInvoiceRef, and the entry opens as a child of this form's MDI parent.
                FBr.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("MoveCode").Value.ToString))
                FBr.MdiParent = Me.MdiParent
                FBr.Show()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Handling this event stops the DataGridView from showing its default error dialog for cells
    ''' it cannot format.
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
    ''' Prints Tb1 as it appears on screen, including movement lines and totals. The report file and
    ''' header language follow currentLanguage, and the header includes both dates.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim RportHeader As String = ""
            Dim Str As String = ""
            Dim RportPath As String = ""
            If currentLanguage = "ar-Sa" Then
                RportPath = Application.StartupPath & "\CardAccountLedgerDetails.rpt"
                RportHeader = " تقرير الاستاذ المساعد من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
            ElseIf currentLanguage = "en-Us" Then
                RportPath = Application.StartupPath & "\CardAccountLedgerDetailsEng.rpt"
                RportHeader = " Report Of Auxiliary Ledger From Date : " & DTFrom.Text & " To Date : " & DTTo.Text & ""
            End If
            Dim Rptdoc As New Reports.ClsReport()
            Rptdoc.SetvaluesForReport(Str, Tb1, RportPath, "ViewChartOfAccount")
            Dim Rview As New Reports.FrmMainReport
            Rview.GetValue(2, RportHeader)
            Rview.Show()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Shades rows by account level 1 to 5, and deeper levels get no level colour. Movement lines
    ''' then get a dark green foreground over their level colour. The Sr cell always uses a fixed
    ''' dark blue with white text.
    ''' </summary>
    Private Sub DGVINVOICE_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try
            If _
                Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 1 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Brown
            ElseIf _
                Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 2 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightCyan
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Navy
            ElseIf _
                       Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 3 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.MistyRose
            ElseIf _
                        Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 4 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.MintCream
            ElseIf _
                                   Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 5 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Lavender
            End If

            If _
              Val(DGVINVOICE.Rows(e.RowIndex).Cells("MainOrSub").Value) = 2 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.DarkGreen
            End If
            DGVINVOICE.Item(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(11, 67, 123)
            DGVINVOICE.Item(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.ForeColor = Color.White
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both permission strings must be loaded before SetThisFormPermissions and FillGridSearch,
    ''' which read them.
    ''' </summary>
    Private Sub FrmAccountLedgerDetails_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        FillGridSearch()
    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub CmbBranch_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranch.Leave
        FillCostCenter()
    End Sub

    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        On Error Resume Next

        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FSD As New BasicData.FrmSearchData()
                ' Same Ctrl search as the cost-center combo, with Frm "3", and a returned "0"
                ' again keeps the current account.
                FSD.Frm = "3"
                FSD.ShowDialog()
                If FSD.NOR <> "0" Then
                    CmbAccountName.SelectedValue = FSD.NOR
                End If
        End Select
    End Sub
End Class
