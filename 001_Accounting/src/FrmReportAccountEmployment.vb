' Builds a report of ledger accounts linked to employees, with opening, period and current
' balances for the active financial year and branch. The rows can be filtered by employee,
' category, nationality, branch, department and a comparison on the current balance. On load the
' form fills the filter combos and sets default choices. When shown, it reads the user's
' permission strings, enables the buttons and runs the search if allowed. FillGridSearch builds
' the SQL from GetBalance fragments and fills the shared Tb dataset. It then binds Tb to the grid
' and appends a separator row and a totals row, and the print path hands the same Tb to a Crystal
' report.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports Classes


Public Class FrmReportAccountEmployment
    Private Clsmain As New ClsClasses
    ''' <summary>
    ''' Shared between the grid binding, ADDLine, ADDTotal and BTNPRINTED, so the printed report
    ''' shows exactly the rows on screen, including the separator and totals rows.
    ''' </summary>
    Dim Tb As New DataSet
    ''' <summary>
    ''' Recreated on every search, together with the command builder below.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder


    Private Sub FrmReportAccountEmployment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Index 1 orders by current balance descending, and index 2 on the balance filter is
            ' the "<>" comparison. Setting it fires CmbBalance_SelectedIndexChanged, which resets
            ' TxtBalance to 0, so by default only accounts with a non-zero balance are listed.
            DUOrder.SelectedIndex = 1
            CmbBalance.SelectedIndex = 2
            FillComboBoxes()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Tints CurrentBalance pinkish when positive and yellow when negative, leaving zero
    ''' uncoloured. It always paints the Sr column dark blue with white text.
    ''' </summary>
    Private Sub DGVINVOICE_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try
            If DGVINVOICE.Rows(e.RowIndex).Cells("CurrentBalance").Value > 0 Then
                DGVINVOICE.Item(DGVINVOICE.Columns("CurrentBalance").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 192, 192)
            ElseIf DGVINVOICE.Rows(e.RowIndex).Cells("CurrentBalance").Value < 0 Then
                DGVINVOICE.Item(DGVINVOICE.Columns("CurrentBalance").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 255, 128)
            End If
            DGVINVOICE.Item(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(11, 67, 123)
            DGVINVOICE.Item(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.ForeColor = Color.White

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Each query returns a key column followed by an Arabic and an English name column. Each combo
    ''' is then set to 0, which FillGridSearch treats as "no filter" for that field.
    ''' </summary>
    Sub FillComboBoxes()
        Dim fillBranch As String = "'"
        Dim DtFillBranch As New DataSet
        fillBranch = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM EmployeesDetails"
        Clsmain.filldataset(CmbNameEmp, DtFillBranch, fillBranch, "1")
        CmbNameEmp.SelectedValue = 0

        Dim fillDepartment As New DataSet
        fillBranch = "SELECT DepartmentID,DepartmentNameA,DepartmentNameE FROM Departments"
        Clsmain.filldataset(CmbJobDepartment, fillDepartment, fillBranch, "1")
        CmbJobDepartment.SelectedValue = 0

        Dim fillCountry As New DataSet
        fillBranch = "SELECT CountryID,CConNameArb,CConNameEng FROM Country"
        Clsmain.filldataset(CmbNationality, fillCountry, fillBranch, "1")
        CmbNationality.SelectedValue = 0

        Dim fillCategory As New DataSet
        fillBranch = "SELECT CategoryID,CategoryNameA,CategoryNameE FROM EmployeeCategory"
        Clsmain.filldataset(CmbEmpCategory, fillCategory, fillBranch, "1")
        CmbEmpCategory.SelectedValue = 0

        Dim fillBranchName As New DataSet
        fillBranch = "SELECT BWCode,BWBrWaName,BWBrWaNameEng FROM BranchsAndWarehouse where BWType=0"
        Clsmain.filldataset(CmbBranchName, fillBranchName, fillBranch, "1")
        CmbBranchName.SelectedValue = 0


    End Sub

    ''' <summary>
    ''' Runs the search. It builds a balance filter and an employee filter, queries TreeAccount and
    ''' blanks restricted balances. It then binds the result and appends the separator and totals
    ''' rows, in that order, because ADDTotal sums the grid after ADDLine has added its zero row.
    ''' </summary>
    Private Sub FillGridSearch()
        Dim FS As New FrmPleaseWait
        FS.Show()
        ' Lets the wait form paint before the blocking query runs.
        System.Windows.Forms.Application.DoEvents()


        Try
            Dim sqlSearchAcc As String = ""
            Dim sqlSearchEmp As String = ""
            Dim SearchNameAcc As String = ""
            ' Picks the account-name column by UI language. The same column is used for the
            ' AccName alias and for ordering by name.
            If currentLanguage = "ar-Sa" Then
                SearchNameAcc = " AccName"
            ElseIf currentLanguage = "en-Us" Then
                SearchNameAcc = " AccNameEng"
            End If

            ' Index 0 adds no balance condition. Indexes 1 to 6 compare the rounded current
            ' balance with TxtBalance using =, <>, >, >=, < and <=. For example, index 3 with text
            ' "100" appends " And Round(<SDC>+<BDC>,2) > 100".
            If CmbBalance.SelectedIndex = 1 Then
                sqlSearchAcc &= " And Round(" & GetBalance("SDC") & "+" & GetBalance("BDC") & ",2) = " & Val(TxtBalance.Text) & ""
            ElseIf CmbBalance.SelectedIndex = 2 Then
                sqlSearchAcc &= " And Round(" & GetBalance("SDC") & "+" & GetBalance("BDC") & ",2) <> " & Val(TxtBalance.Text) & ""
            ElseIf CmbBalance.SelectedIndex = 3 Then
                sqlSearchAcc &= " And Round(" & GetBalance("SDC") & "+" & GetBalance("BDC") & ",2) > " & Val(TxtBalance.Text) & ""
            ElseIf CmbBalance.SelectedIndex = 4 Then
                sqlSearchAcc &= " And Round(" & GetBalance("SDC") & "+" & GetBalance("BDC") & ",2) >= " & Val(TxtBalance.Text) & ""
            ElseIf CmbBalance.SelectedIndex = 5 Then
                sqlSearchAcc &= " And Round(" & GetBalance("SDC") & "+" & GetBalance("BDC") & ",2) < " & Val(TxtBalance.Text) & ""
            ElseIf CmbBalance.SelectedIndex = 6 Then
                sqlSearchAcc &= " And Round(" & GetBalance("SDC") & "+" & GetBalance("BDC") & ",2) <= " & Val(TxtBalance.Text) & ""
            End If


            ' Employee code is compared as a quoted string, while the other filters below are
            ' compared as bare numbers. A selected value of 0 in any of them means no filter.
            If CmbNameEmp.SelectedValue = "0" Then
            Else
                sqlSearchEmp &= "  And EmployeeCode = '" & CmbNameEmp.SelectedValue & "'"
            End If


            If CmbEmpCategory.SelectedValue <> 0 Then
                sqlSearchEmp &= " and CategoryID =" & CmbEmpCategory.SelectedValue & ""
            End If

            If CmbNationality.SelectedValue <> 0 Then
                sqlSearchEmp &= " and Nationality =" & CmbNationality.SelectedValue & ""
            End If


            If CmbBranchName.SelectedValue = 0 Then
            Else
                sqlSearchEmp &= " And BranchID  =" & CmbBranchName.SelectedValue & ""
            End If
            If CmbJobDepartment.SelectedValue <> 0 Then
                sqlSearchEmp &= " and DepartmentID =" & CmbJobDepartment.SelectedValue & ""
            End If

            ' Employee conditions go into a subquery, so only accounts referenced by an employee's
            ' AccIDDe that matches every chosen filter are kept.
            sqlSearchAcc &= " And AccID in (Select AccIDDe from  EmployeesDetails Where EmployeeCode<>0 " & sqlSearchEmp & ")"
            ' Index 0 orders by the language-dependent name column, 1 by current balance
            ' descending, 2 ascending, and 3 by AccID.
            If DUOrder.SelectedIndex = 0 Then
                sqlSearchAcc &= " Order By " & SearchNameAcc
            ElseIf DUOrder.SelectedIndex = 1 Then
                sqlSearchAcc &= " ORDER BY CurrentBalance  DESC "
            ElseIf DUOrder.SelectedIndex = 2 Then
                sqlSearchAcc &= " Order By CurrentBalance ASC"
            ElseIf DUOrder.SelectedIndex = 3 Then
                sqlSearchAcc &= " Order By AccID"
            End If

            ' Every balance column is a correlated subquery from GetBalance. CurrentBalance is the
            ' opening net plus the period net. With StartDebit 500, StartCredit 200, Debit 150 and
            ' Credit 50 up to DTTo, StartBalance is 300 and CurrentBalance is 400. Mobile takes
            ' the smallest mobile among employees linked to the account.
            Ad = New SqlDataAdapter("Select AccID," & SearchNameAcc & " as AccName,(Select Min(Mobile) from EmployeesDetails where AccIDDe=TreeAccount.AccID) as Mobile ," & GetBalance("SD") & " as StartDebit," & GetBalance("SC") & " as StartCredit," & GetBalance("SDC") & " as StartBalance," & GetBalance("BD") & "  as BalanceDebit," & GetBalance("BC") & "  as BalanceCredit," & GetBalance("SDC") & "+" & GetBalance("BDC") & "  as CurrentBalance from TreeAccount  where  AccID<>'0' " & sqlSearchAcc & "", SqlConstring)
            cmd = New SqlCommandBuilder(Ad)
            ' Clear empties the rows of the previous search so Fill does not append to them.
            Tb.Clear()
            Ad.Fill(Tb, "ViewChartOfAccountEmp")


            ' For accounts where GetBalanceAcc returns True, the balance columns are set to
            ' DBNull. StartDebit and StartCredit are left as they are. SUMTotal1 skips DBNull
            ' cells, so these rows add nothing to those totals.
            For z As Integer = 0 To Tb.Tables("ViewChartOfAccountEmp").Rows.Count - 1
                If Clsmain.GetBalanceAcc(Tb.Tables("ViewChartOfAccountEmp").Rows(z).Item("AccID"), PermissionStringAcc) = True Then
                    Tb.Tables("ViewChartOfAccountEmp").Rows(z).Item("StartBalance") = DBNull.Value
                    Tb.Tables("ViewChartOfAccountEmp").Rows(z).Item("BalanceDebit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccountEmp").Rows(z).Item("BalanceCredit") = DBNull.Value
                    Tb.Tables("ViewChartOfAccountEmp").Rows(z).Item("CurrentBalance") = DBNull.Value
                End If
            Next


            DGVINVOICE.DataSource = Tb.Tables("ViewChartOfAccountEmp")
            ADDLine()
            ADDTotal()
            MoveRow()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Clsmain.DBOperation()
        FS.Close()

    End Sub
    ''' <summary>
    ''' Returns a SQL text fragment, not a number. Each fragment is a correlated subquery on
    ''' TreeAccount.AccID, filtered by the global FinancialID and BranchID and wrapped in isnull so
    ''' accounts with no rows give 0. SD, SC and SDC read opening amounts from AccountBalance with
    ''' no date limit. BD, BC and BDC read TrialBal movements dated on or before DTTo. Any other
    ''' code returns Nothing.
    ''' </summary>
    Public Function GetBalance(ByVal T As String)

        Dim StrBranchName As String = ""
        StrBranchName = "  And BranchID=" & BranchID & ""
        If T = "SDC" Then
            Return "isnull((select Sum(isnull(StartDebit,0)-isnull(StartCredit,0)) from AccountBalance where FinancialID=" & FinancialID & " and AccID=TreeAccount.AccID " & StrBranchName & "),0)"
        Else
            If T = "SD" Then
                Return "isnull((select Sum(isnull(StartDebit,0)) from AccountBalance where FinancialID=" & FinancialID & " and AccID=TreeAccount.AccID " & StrBranchName & "),0)"
            Else
                If T = "SC" Then
                    Return "isnull((select Sum(isnull(StartCredit,0)) from AccountBalance where FinancialID=" & FinancialID & " and AccID=TreeAccount.AccID " & StrBranchName & "),0)"
                Else
                    If T = "BDC" Then
                        Return "isnull((Select Sum(isnull(Debit,0)-isnull(Credit,0)) from TrialBal where FinancialID=" & FinancialID & " and AccID=TreeAccount.AccID and DateGr<='" & DTTo.Text & "' " & StrBranchName & "),0)"
                    Else
                        If T = "BD" Then
                            Return "isnull((Select Sum(isnull(Debit,0)) from TrialBal where FinancialID=" & FinancialID & " and AccID=TreeAccount.AccID and DateGr<='" & DTTo.Text & "' " & StrBranchName & "),0)"
                        Else
                            If T = "BC" Then
                                Return "isnull((Select Sum(isnull(Credit,0)) from TrialBal where FinancialID=" & FinancialID & " and AccID=TreeAccount.AccID and DateGr<='" & DTTo.Text & "' " & StrBranchName & "),0)"
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Selects the AccID cell of the last grid row, which scrolls the view to the rows appended at
    ''' the bottom.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                Me.DGVINVOICE.CurrentCell = Me.DGVINVOICE.Item("AccID", Me.DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Appends a separator row of "=" text with zero balances. RowsAdded stops numbering when it
    ''' meets this AccName, so the rows after it get no serial number.
    ''' </summary>
    Private Sub ADDLine()
        Try
            Dim ToRow As DataRow = Tb.Tables("ViewChartOfAccountEmp").NewRow
            ToRow("AccID") = "============"
            ToRow("AccName") = "========================"
            ToRow("StartBalance") = 0
            ToRow("BalanceDebit") = 0
            ToRow("BalanceCredit") = 0
            ToRow("CurrentBalance") = 0
            Tb.Tables("ViewChartOfAccountEmp").Rows.Add(ToRow)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Sums a grid column by name through Val, skipping DBNull cells, so the result is a Double.
    ''' With cells 300, DBNull and -50, it returns 250. It reads the grid rather than Tb, so it sums
    ''' whatever is bound at the time of the call.
    ''' </summary>
    Public Function SUMTotal1(ByVal TN As String)

        Dim total As Object
        total = 0
        For Each rows As DataGridViewRow In DGVINVOICE.Rows
            If IsDBNull(rows.Cells("" & TN & "").Value) Then
            Else
                total = Val(rows.Cells("" & TN & "").Value) + Val(total)
            End If
        Next
        SUMTotal1 = total
    End Function

    ''' <summary>
    ''' Called after ADDLine, so the separator's zeros are part of the sum and change nothing. The
    ''' totals row leaves AccID empty and takes its label from GetMsg.
    ''' </summary>
    Private Sub ADDTotal()
        Try
            Dim ToRow As DataRow = Tb.Tables("ViewChartOfAccountEmp").NewRow
            ToRow("AccName") = Clsmain.GetMsg("TotalN")

            ToRow("CurrentBalance") = SUMTotal1("CurrentBalance")
            ToRow("StartBalance") = SUMTotal1("StartBalance")
            ToRow("BalanceDebit") = SUMTotal1("BalanceDebit")
            ToRow("BalanceCredit") = SUMTotal1("BalanceCredit")
            Tb.Tables("ViewChartOfAccountEmp").Rows.Add(ToRow)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus like Tab. F7 and F4 run search and print only when the matching button is
    ''' enabled, mirroring the permission checks, and Escape closes the form. Returning False lets
    ''' normal key processing continue.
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
        Return False
    End Function
    ''' <summary>
    ''' Opens the account statement for the double-clicked row's AccID in the current branch, with
    ''' CoID 0 and under the same MDI parent. On the separator or totals row, whatever AccID text
    ''' the row holds is passed.
    ''' </summary>
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try
            Dim frm As New FrmReportOfStatmentAccount
            frm.AccNID = DGVINVOICE.CurrentRow.Cells("AccID").Value.ToString
            frm.BrID = BranchID
            frm.CoID = 0
            frm.MdiParent = Me.MdiParent
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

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
    ''' Chooses the Arabic or English .rpt file from the startup folder by language. It passes Tb
    ''' and its table name to ClsReport, then opens the report form with DTTo as the date argument.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim noter As String = ""
            Dim SerchSTR As String = ""
            If currentLanguage = "ar-Sa" Then
                SerchSTR = System.Windows.Forms.Application.StartupPath & "\CardAccountEmp.rpt"
            ElseIf currentLanguage = "en-Us" Then
                SerchSTR = System.Windows.Forms.Application.StartupPath & "\CardAccountEmpEng.rpt"
            End If
            Dim cls As New Reports.ClsReport

            cls.SetvaluesForReport("", Tb, SerchSTR, "ViewChartOfAccountEmp")

            Dim frm = New Reports.FrmMainReport
            Call frm.GetValue3(3, DTTo.Text, "")
            frm.Show()

        Catch ex As Exception
        End Try
        Return Nothing
    End Function


    Private Sub DGVINVOICE_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    ''' <summary>
    ''' Renumbers every data row from 1 on each add, stopping at the separator row.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Dim Number As Integer = 1

        For Each r As DataGridViewRow In DGVINVOICE.Rows
            If Not r.IsNewRow Then
                ' A row whose AccName is DBNull would give an empty string here and still be
                ' numbered.
                If r.Cells("AccName").Value.ToString <> "========================" Then
                    r.Cells("Sr").Value = Number
                    Number += 1
                Else
                    Exit For
                End If

            End If

        Next
    End Sub
    ''' <summary>
    ''' Lets through only digits (Keys.D0 to Keys.D9 match the character codes of '0' to '9'), '.'
    ''' (code 46) and Backspace. Minus and other keys are rejected, so the typed comparison value
    ''' cannot be negative.
    ''' </summary>
    Private Sub TxtBalance_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBalance.KeyPress
        If Asc(e.KeyChar) >= Keys.D0 And Asc(e.KeyChar) <= Keys.D9 Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = Keys.Back Then
            Exit Sub
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TxtBalance_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBalance.TextChanged

    End Sub

    Private Sub CmbBalance_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBalance.SelectedIndexChanged
        ' Index 0 means no balance filter, so the box is disabled. In every case the text is reset
        ' to 0, and Val in FillGridSearch reads it as that number.
        If CmbBalance.SelectedIndex = 0 Then
            TxtBalance.Enabled = False
            TxtBalance.Text = 0
        Else
            TxtBalance.Enabled = True
            TxtBalance.Text = 0
        End If
    End Sub


    ''' <summary>
    ''' Show and Print are enabled from numbered permissions in PermissionString. ProcessCmdKey and
    ''' Shown rely on these Enabled flags.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim ClsPermissions As New ClsPermissions
        BtnShow.Enabled = ClsPermissions.HasPermission(PermissionString, 214)
        BtnPrint.Enabled = ClsPermissions.HasPermission(PermissionString, 215)
    End Sub
    Private Sub FrmReportAccountEmployment_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Both permission strings are read per logged-in user and current branch before the first
        ' search. PermissionStringAcc is the one FillGridSearch passes to GetBalanceAcc.
        PermissionString = CType(Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID), String)
        PermissionStringAcc = CType(Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID), String)

        SetThisFormPermissions()
        If BtnShow.Enabled = True Then
            FillGridSearch()
        End If

    End Sub

    ''' <summary>
    ''' Releasing Ctrl opens the search dialog in mode "9". A returned NOR other than "0" becomes
    ''' the selected employee. On Error Resume Next hides any failure, such as a value the combo
    ''' does not hold.
    ''' </summary>
    Private Sub CmbNameCustomers_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbNameEmp.KeyUp
        On Error Resume Next


        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim frm As New BasicData.FrmSearchData
                frm.Frm = "9"
                frm.ShowDialog()
                If frm.NOR <> "0" Then
                    CmbNameEmp.SelectedValue = frm.NOR
                End If
                CmbNameEmp.Focus()
        End Select
    End Sub

    Private Sub CmbNameCustomers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNameEmp.SelectedIndexChanged


    End Sub

End Class
