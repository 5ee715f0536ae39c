' Builds a balance report for the accounts listed in MainData with MFrmValue=0, optionally
' filtered to one account and one branch, as of the date in DTTo. Load fills the combos, and Shown
' then reads the user's permission strings, enables the controls and runs the first search.
' FillGridSearch assembles one SQL query from GetBalance fragments and fills the shared dataset
' Tb. It then blanks restricted accounts and appends a separator row and a total row before
' binding the grid. BTNPRINTED hands that same Tb, with both extra rows, to the report viewer.
Imports Classes
Imports BasicData
Imports System.Data.SqlClient

Public Class FrmAccountFundBalance
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Tb is reused by every refresh and by printing, so it always holds the last search's rows,
    ''' including the separator and total rows.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder

    ''' <summary>
    ''' Index 1 of DUOrder maps to ORDER BY CurrentBalance DESC in FillGridSearch, so the first view
    ''' lists the largest balances first.
    ''' </summary>
    Private Sub FrmAccountFundBalance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        CmbBranchName.SelectedValue = BranchID
        DUOrder.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Positive balances get a pink back colour, negative ones yellow, and zero is left unstyled. A
    ''' DBNull balance makes the comparison throw, and the empty Catch then also skips the Sr
    ''' styling for that row.
    ''' </summary>
    Private Sub DGVINVOICE_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try
            If DGVINVOICE.Rows(e.RowIndex).Cells("CurrentBalance").Value > 0 Then
                DGVINVOICE(DGVINVOICE.Columns("CurrentBalance").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 192, 192)
            ElseIf DGVINVOICE.Rows(e.RowIndex).Cells("CurrentBalance").Value < 0 Then
                DGVINVOICE(DGVINVOICE.Columns("CurrentBalance").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 255, 128)
            End If
            DGVINVOICE(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(11, 67, 123)
            DGVINVOICE(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.ForeColor = Color.White

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Ctrl opens the search dialog, and its result is applied only when NOR is not "0".
    ''' </summary>
    Private Sub CmbBranchName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBranchName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim S As New FrmSearchData
                S.Frm = "16"
                S.ShowDialog()
                If S.NOR <> "0" Then CmbBranchName.SelectedValue = S.NOR
        End Select
    End Sub

    ''' <summary>
    ''' Both combos start at SelectedValue 0, which FillGridSearch treats as "no filter" for branch
    ''' and account. The account list uses the same MainData filter as the report query.
    ''' </summary>
    Sub FillComboBoxes()
        Dim TBAcc As New DataSet
        Clsmain.filldataset(CmbBranchName, TBAcc, "SELECT BWCode,BWBrWaName,BWBrWaNameEng FROM BranchsAndWarehouse where " &
                            "BWType=0", "1")

        CmbBranchName.SelectedValue = 0
        Dim TBsbank As New DataSet
        Clsmain.filldataset(CmbBankName, TBsbank, "SELECT AccID,AccName,AccNameEng from TreeAccount where AccID in " &
                            "(select MAccID from MainData where MFrmValue=0)", "1")
        CmbBankName.SelectedValue = 0
    End Sub
    ''' <summary>
    ''' ProcessCmdKey checks these same Enabled flags, so the F7 and F4 shortcuts obey the same
    ''' permissions as the buttons.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim prm As New Classes.ClsPermissions

        CmbBranchName.Enabled = prm.HasPermission(PermissionString, 466)
        BtnShow.Enabled = prm.HasPermission(PermissionString, 401)
        BtnPrint.Enabled = prm.HasPermission(PermissionString, 400)
    End Sub

    Private Sub FillGridSearch()
        ' DoEvents lets the wait form paint before the blocking query runs on the UI thread.
        Dim waite As New Classes.FrmPleaseWait
        waite.Show()
        Application.DoEvents()
        Try

            Dim S As String = ""
            Dim Y As Integer
            Dim StrName As String = ""
            If currentLanguage = "ar-Sa" Then
                StrName = " AccName"
            ElseIf currentLanguage = "en-Us" Then
                StrName = " AccNameEng"
            End If
            ' An account condition is added only when a specific account is chosen; "0" leaves all
            ' MFrmValue=0 accounts.
            If CmbBankName.SelectedValue = "0" Then
            Else
                S = S & "  And MAccID = @MAccID"
            End If
            If CmbBranchName.SelectedValue = "0" Then
            Else
                S = S & "  And MBranchID=@BranchID"
            End If

            ' With account 12 and branch 0 the filter becomes "AccID in (Select MAccID from
            ' MainData where MFrmValue=0 And MAccID = @MAccID)".
            S = " AccID in (Select MAccID from MainData where MFrmValue=0 " & S & ") "

            If DUOrder.SelectedIndex = 0 Then
                S = S & " Order By " & StrName
            ElseIf DUOrder.SelectedIndex = 1 Then
                S = S & " ORDER BY CurrentBalance  DESC "
            ElseIf DUOrder.SelectedIndex = 2 Then
                S = S & " Order By CurrentBalance ASC"
            ElseIf DUOrder.SelectedIndex = 3 Then
                S = S & " Order By AccID"
            End If
            ' CurrentBalance is the net opening (SDC) plus net movements up to DateTo (BDC). For
            ' example, opening debit 500 and credit 200 gives StartBalance 300; movements of debit
            ' 100 and credit 400 add -300, so CurrentBalance is 0.
            Ad = New SqlDataAdapter("Select AccID," & StrName & " as AccName," _
                       & GetBalance("SD") & " as StartDebit," _
                       & GetBalance("SC") & " as StartCredit," _
                       & GetBalance("SDC") & " as StartBalance," _
                       & GetBalance("BD") & "  as BalanceDebit," _
                       & GetBalance("BC") & "  as BalanceCredit," _
                       & GetBalance("SDC") & "+" & GetBalance("BDC") & "  as CurrentBalance" _
                       & " from TreeAccount Where " & S & "", SqlConstring)
            ' All four parameters are added even when a condition is absent. @BranchID is also
            ' used inside the GetBalance subqueries.
            Ad.SelectCommand.Parameters.AddWithValue("@MAccID", CmbBankName.SelectedValue & "")
            Ad.SelectCommand.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue & "")
            Ad.SelectCommand.Parameters.AddWithValue("@FinancialID", FinancialID & "")
            ' The picker's text is passed as a string, and SQL Server converts it when comparing
            ' against DateGr.
            Ad.SelectCommand.Parameters.AddWithValue("@DateTo", DTTo.Text & "")

            cmd = New SqlCommandBuilder(Ad)
            ' Clearing first keeps a refresh from appending to the previous result.
            Tb.Clear()
            Ad.Fill(Tb, "ViewChartOfAccount")
            For Y = 0 To Tb.Tables("ViewChartOfAccount").Rows.Count - 1
                ' When GetBalanceAcc returns True for an account, every figure is set to DBNull.
                ' SUMTotal skips DBNull, so these rows add nothing to the totals.
                If Clsmain.GetBalanceAcc(Tb.Tables("ViewChartOfAccount").Rows(Y).Item("AccID"), PermissionStringAcc) = True Then
                    Tb.Tables("ViewChartOfAccount").Rows(Y).Item("StartBalance") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(Y).Item("BalanceDebit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(Y).Item("BalanceCredit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(Y).Item("CurrentBalance") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(Y).Item("StartDebit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccount").Rows(Y).Item("StartCredit") = DBNull.Value
                End If

            Next
            ' Binding must come before ADDTotal, because SUMTotal reads the grid rows, not the
            ' table. The separator added first holds zeros, so it does not change the sums.
            DGVINVOICE.DataSource = Tb.Tables("ViewChartOfAccount")
            ADDLine()
            ADDTotal()
            MoveRow()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' This runs whether or not the query failed, and the wait form is closed afterwards.
        Clsmain.DBOperation()
        waite.Close()
    End Sub
    ''' <summary>
    ''' Returns a SQL text fragment, not a number. It is a correlated subquery on TreeAccount.AccID,
    ''' and ISNULL turns an account with no rows into 0. A code outside the six handled ones returns
    ''' Nothing.
    ''' </summary>
    Function GetBalance(ByVal T As String) As Object
        Dim s As String = ""
        ' The branch filter inside each subquery mirrors the MBranchID filter in the outer query.
        If CmbBranchName.SelectedValue = "0" Then
        Else
            s = s & "  And BranchID=@BranchID"
        End If
        ' Opening figures come from AccountBalance for the financial period with no date limit.
        ' Movements (BDC, BD, BC) come from TrialBal up to @DateTo.
        If T = "SDC" Then
            GetBalance = "isnull((select Sum(isnull(StartDebit,0)-isnull(StartCredit,0)) from AccountBalance where FinancialID=" & _
                          "@FinancialID and AccID=TreeAccount.AccID " & s & "),0)"
        ElseIf T = "SD" Then
            GetBalance = "isnull((select Sum(isnull(StartDebit,0)) from AccountBalance where FinancialID=@FinancialID and AccID=TreeAccount.AccID " & s & "),0)"

        ElseIf T = "SC" Then
            GetBalance = "isnull((select Sum(isnull(StartCredit,0)) from AccountBalance where FinancialID=@FinancialID and AccID=TreeAccount.AccID " & s & "),0)"

        ElseIf T = "BDC" Then
            GetBalance = "isnull((Select Sum(isnull(Debit,0)-isnull(Credit,0)) from TrialBal where FinancialID=" & _
                         "@FinancialID and AccID=TreeAccount.AccID and DateGr<=@DateTo " & s & "),0)"
        ElseIf T = "BD" Then
            GetBalance = "isnull((Select Sum(isnull(Debit,0)) from TrialBal where FinancialID=" & _
                        "@FinancialID and AccID=TreeAccount.AccID and DateGr<=@DateTo " & s & "),0)"
        ElseIf T = "BC" Then
            GetBalance = "isnull((Select Sum(isnull(Credit,0)) from TrialBal where FinancialID=" & _
                        "@FinancialID and AccID=TreeAccount.AccID and DateGr<=@DateTo " & s & "),0)"

        End If
    End Function

    ''' <summary>
    ''' Selects the last grid row, which after a search is the total row, so the grid scrolls to the
    ''' totals.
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
    ''' The separator leaves StartDebit and StartCredit as DBNull and sets the other figures to 0,
    ''' so the total rows' sums are unchanged. Its null AccID ends the Sr numbering in RowsAdded.
    ''' </summary>
    Private Sub ADDLine()
        Try
            Dim row As DataRow
            row = Tb.Tables("ViewChartOfAccount").NewRow
            row("AccName") = "===================="
            row("StartBalance") = 0
            row("BalanceDebit") = 0
            row("BalanceCredit") = 0
            row("CurrentBalance") = 0
            Tb.Tables("ViewChartOfAccount").Rows.Add(row)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Sums one column over every grid row, skipping DBNull, using Val for conversion, then rounds
    ''' to 2 decimals. For example, 100.456 and -20.1 sum to 80.356 and return 80.36.
    ''' </summary>
    Function SUMTotal(ByVal TN As String)
        SUMTotal = 0
        For Each DR As DataGridViewRow In DGVINVOICE.Rows
            If IsDBNull(DR.Cells("" & TN & "").Value) Then
            Else
                SUMTotal = Val(DR.Cells("" & TN & "").Value) + Val(SUMTotal)
            End If
        Next
        SUMTotal = Math.Round(SUMTotal, 2)
        Return SUMTotal

    End Function
    ''' <summary>
    ''' The total row is added after the separator. It shows blank Sr and AccID, and a later
    ''' SUMTotal would count it too if rows were summed again.
    ''' </summary>
    Private Sub ADDTotal()
        Try
            Dim R As DataRow
            R = Tb.Tables("ViewChartOfAccount").NewRow
            R("AccName") = Clsmain.GetMsg("TotalN")
            R("CurrentBalance") = SUMTotal("CurrentBalance")
            R("BalanceDebit") = SUMTotal("BalanceDebit")
            R("BalanceCredit") = SUMTotal("BalanceCredit")
            R("StartBalance") = SUMTotal("StartBalance")
            R("StartDebit") = SUMTotal("StartDebit")
            R("StartCredit") = SUMTotal("StartCredit")
            Tb.Tables("ViewChartOfAccount").Rows.Add(R)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' No value is returned, so the function yields False and the key is still passed on for normal
    ''' handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F7 Then
            If BtnShow.Enabled = True Then
                FillGridSearch()
            End If

        ElseIf keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            End If
        ElseIf keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function


    ''' <summary>
    ''' On the separator or total row AccID is DBNull, whose ToString gives an empty string.
    ''' </summary>
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Dim F As New FrmReportOfStatmentAccount
        F.AccNID = DGVINVOICE.CurrentRow.Cells("AccID").Value.ToString
        F.BrID = CmbBranchName.SelectedValue
        F.CoID = 0
        F.MdiParent = MdiParent
        F.Show()
    End Sub

    ''' <summary>
    ''' Handling this event stops the grid from showing its default error dialog for formatting or
    ''' conversion errors.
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
    ''' The report file is chosen by language. Tb is passed with the separator and total rows, and
    ''' DTTo's text goes to the report viewer.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim P As String = ""
            If currentLanguage = "ar-Sa" Then
                P = Application.StartupPath & "\CardAccountFundsBank.rpt"
            ElseIf currentLanguage = "en-Us" Then
                P = Application.StartupPath & "\CardAccountFundsBankEng.rpt"
            End If
            Dim cls As New Reports.ClsReport
            cls.SetvaluesForReport("", Tb, P, "ViewChartOfAccount")
            Dim FR As New Reports.FrmMainReport
            FR.GetValue3(3, DTTo.Text, "")
            FR.Show()
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' This must run after Load, because the permission lookup keys on the branch that Load
    ''' selected. Permissions are set before the first search so that the Show rule is respected.
    ''' </summary>
    Private Sub FrmAccountFundBalance_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", CmbBranchName.SelectedValue)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", CmbBranchName.SelectedValue)
        SetThisFormPermissions()
        If BtnShow.Enabled = True Then FillGridSearch()
    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    ''' <summary>
    ''' For every row labelled with the separator text, this sets a display format on the
    ''' second-to-last grid row rather than on the matched row itself.
    ''' </summary>
    Sub FormDG()
        For Each DG As DataGridViewRow In DGVINVOICE.Rows
            If DG.IsNewRow = False Then
                If DG.Cells("AccName").Value.ToString = "====================" Then
                    DGVINVOICE(DGVINVOICE.Columns("StartBalance").Index, DGVINVOICE.Rows.Count - 2).Style.Format = "============"
                    DGVINVOICE(DGVINVOICE.Columns("BalanceDebit").Index, DGVINVOICE.Rows.Count - 2).Style.Format = "============="
                    DGVINVOICE(DGVINVOICE.Columns("BalanceCredit").Index, DGVINVOICE.Rows.Count - 2).Style.Format = "============="
                    DGVINVOICE(DGVINVOICE.Columns("CurrentBalance").Index, DGVINVOICE.Rows.Count - 2).Style.Format = "============="
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Renumbers Sr from 1 on every row addition and stops at the first row with a DBNull AccID.
    ''' That row is the separator, so neither it nor the total row gets a number.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim C As Integer = 1
            Try
                For Each DR As DataGridViewRow In DGVINVOICE.Rows
                    If DR.IsNewRow = False Then
                        If IsDBNull(DR.Cells("AccID").Value) Then Exit For
                        DR.Cells("Sr").Value = C
                        C = C + 1
                    End If
                Next
            Catch ex As Exception

            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub
End Class
