Imports System.Data.SqlClient
''' <summary>
''' Statement of one account: the balance brought forward to DTFrom, then every posted journal line
''' of the account between DTFrom and DTTo with its running balance, then the totals. The reports
''' open it on a double-click after setting AccNID (the AccID), BrID (one branch or a comma list of
''' branches) and CoID (a cost center; 0 or nothing for all). The rows are read from
''' ViewMovementsEntry and AccountBalance, like the ledger reports, into the table
''' "ViewStatmentsBalance" that StatmentBalance.rpt prints.
''' </summary>
Public Class FrmReportOfStatmentAccount
    ''' <summary>
    ''' Account code that both queries filter on and that the account line shows. The caller sets it
    ''' before the form is shown.
    ''' </summary>
    Public AccNID As String = ""
    Public BrID As Object = ""
    ''' <summary>
    ''' 0 or an empty value adds no cost-center condition. Any other value goes through
    ''' LoadTreeCostCenter, whose result is read as a comma list.
    ''' </summary>
    Public CoID As Object = 0
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Holds the table "ViewStatmentsBalance" that the grid shows and the print hands to the
    ''' report. Each show refills it, so a print covers the last statement shown, including its
    ''' opening and total rows.
    ''' </summary>
    Dim Tb As New DataSet

    Private Sub FrmReportOfStatmentAccount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If the setting does not convert to a date, the picker keeps its designer value.
            DTFrom.Value = CDate(Clsmain.GetSetting("D"))
        Catch ex As Exception
        End Try
        DTTo.Value = Today
        ' Without a branch from the caller the statement covers the login branch.
        If Convert.ToString(BrID).Trim = "" Then BrID = BranchID
        TxtBranch.Text = Convert.ToString(BrID)
    End Sub

    Private Sub SetThisFormPermissions()
        Dim ClsPer As New ClsPermissions
        ' Only printing is gated here. ProcessCmdKey checks the same Enabled flag before running
        ' the print from F4.
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, EnumPermissions.PrintFromStatmentOfAccount)
    End Sub

    Private Function DateText(ByVal D As Date) As String
        ' With the invariant culture and the escaped slashes, the text is always year/month/day
        ' with "/" separators, whatever the user's culture. The query parameters are sent as this
        ' text.
        Return D.ToString("yyyy\/MM\/dd", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Adds one parameter per item of a comma list and returns their names joined by commas, for an
    ''' "in (…)" condition. An empty list gives NULL, which matches nothing.
    ''' </summary>
    Private Function ListParams(ByVal Cmd As SqlCommand, ByVal Prefix As String, ByVal List As String) As String
        Dim Names As New List(Of String)
        ' Parameter names use the item's position, so blank items leave gaps but names stay
        ' unique. For example, "1,,3" gives @Br0 and @Br2.
        Dim Parts() As String = List.Split(CChar(","))
        For n As Integer = 0 To Parts.Length - 1
            If Parts(n).Trim = "" Then Continue For
            Names.Add(Prefix & n)
            Cmd.Parameters.AddWithValue(Prefix & n, Parts(n).Trim)
        Next
        If Names.Count = 0 Then Return "NULL"
        Return String.Join(",", Names)
    End Function

    Private Sub FillGridSearch()
        Dim frm As New FrmPleaseWait
        frm.Show()
        Application.DoEvents()
        Try
            Dim AccName As String = "AccName"
            Dim TypeName As String = "TypeNameGaid"
            Dim OpenText As String = "رصيد سابق"
            If currentLanguage = "en-Us" Then
                AccName = "AccNameEng"
                TypeName = "TypeNameGaidEng"
                OpenText = "Opening Balance"
            End If
            ' The account line shows the code and the account name in the current language.
            TxtAccount.Text = AccNID & " - " & Convert.ToString(Clsmain.GetEnter4("TreeAccount", AccName, "AccID", AccNID))
            ' Clear removes the rows but keeps the table and its columns, so the later Fill adds
            ' into the same table.
            Tb.Clear()
            ' An account hidden from this user shows no movements.
            If Clsmain.GetBalanceAcc(AccNID, PermissionStringAcc) Then
                Clsmain.DBOperation()
                frm.Close()
                MessageBox.Show(Clsmain.GetMsg("NotActiveAccount"), Clsmain.GetMsg("HeaderRepN"))
                Exit Sub
            End If
            Dim cn As New SqlConnection(SqlConstring)
            Dim Cmd As New SqlCommand
            Cmd.Connection = cn
            Cmd.Parameters.AddWithValue("@AccID", AccNID)
            Cmd.Parameters.AddWithValue("@FinancialID", FinancialID)
            Cmd.Parameters.AddWithValue("@DateFrom", DateText(DTFrom.Value))
            Cmd.Parameters.AddWithValue("@DateTo", DateText(DTTo.Value))
            ' The parameters are added to Cmd before the condition text is built. The same Cmd
            ' runs the brought-forward query, so every name in Cond still has its value there.
            Dim BranchList As String = ListParams(Cmd, "@Br", Convert.ToString(BrID))
            Dim CostCond As String = ""
            Dim Co As String = Convert.ToString(CoID)
            If Co <> "" And Co <> "0" Then
                CostCond = " And CostCenterID in (" & ListParams(Cmd, "@Co", Clsmain.LoadTreeCostCenter(Co, "").ToString) & ")"
            End If
            ' Both queries share this condition, so the movements and the brought-forward sum use
            ' the same account, year, branches and cost centers, and only posted lines.
            Dim Cond As String = " AccID=@AccID And FinancialID=@FinancialID And Done='True' And BranchID in (" & BranchList & ")" & CostCond
            ' BalN and Bal are selected from CreditLocal only to create numeric columns, which the
            ' loop below overwrites. Document type 16 shows DocNo and every other type shows
            ' EntDocNo. The order by date, MoveID and ID is the order the running balance adds up
            ' in.
            Cmd.CommandText = "Select MoveCode,DateGr,Case When GaneralType=16 then DocNo else EntDocNo End as DocNo,DateGrD,GaneralType," & TypeName & " as TypeNameGaid,DebitLocal,CreditLocal,Details,CreditLocal as BalN,CreditLocal as Bal,AccID," & AccName & " as AccName from ViewMovementsEntry where" & Cond & " And DateGrD Between @DateFrom and @DateTo Order By DateGrD,MoveID,ID"
            Dim Ad As New SqlDataAdapter(Cmd)
            Ad.Fill(Tb, "ViewStatmentsBalance")
            ' Brought forward: the account's opening balance in these branches plus its posted
            ' movements before DTFrom.
            Cmd.CommandText = "Select isnull((Select Sum(isnull(StartDebit,0)-isnull(StartCredit,0)) from AccountBalance where AccID=@AccID And FinancialID=@FinancialID And BranchID in (" & BranchList & ")),0)+isnull((Select Sum(isnull(DebitLocal,0)-isnull(CreditLocal,0)) from ViewMovementsEntry where" & Cond & " And DateGrD<@DateFrom),0) as OpenB"
            cn.Open()
            ' Each sub-sum is wrapped in isnull, so an account with no opening balance and no
            ' earlier movements gives 0.
            Dim OpenB As Double = Math.Round(Val(Convert.ToString(Cmd.ExecuteScalar())), 2)
            cn.Close()
            Dim T As DataTable = Tb.Tables("ViewStatmentsBalance")
            Dim Rw As DataRow = T.NewRow
            Rw("Details") = OpenText
            ' A positive balance is shown as a debit and a negative one as a credit. For example,
            ' -250.5 gives debit 0 and credit 250.5.
            Rw("DebitLocal") = If(OpenB > 0, OpenB, 0)
            Rw("CreditLocal") = If(OpenB < 0, -OpenB, 0)
            Rw("AccID") = AccNID
            ' The row goes first so that the running balance below starts from the amount brought
            ' forward.
            T.Rows.InsertAt(Rw, 0)
            ' Running balance: each row's Bal is the balance brought forward plus every debit less
            ' every credit up to it; BalN is the row's own debit less credit.
            Dim Balance As Double = 0
            ' Example: opening debit 100, then a credit of 40, gives Bal values of 100 and 60, and
            ' BalN values of 100 and -40.
            For Each R As DataRow In T.Rows
                Dim Net As Double = Val(R("DebitLocal").ToString) - Val(R("CreditLocal").ToString)
                Balance = Math.Round(Balance + Net, 2)
                R("BalN") = Math.Round(Net, 2)
                R("Bal") = Balance
            Next
            DGVINVOICE.DataSource = T
            SerialNo()
            ' Balance is now the closing balance after the last movement.
            ADDTotal(Balance)
            ' Puts the current cell on the last grid row, which is the total row.
            MoveRow()
        Catch ex As Exception
        End Try
        ' Runs after both a successful fill and a caught failure, so the wait form always closes.
        Clsmain.DBOperation()
        frm.Close()
    End Sub

    Sub SerialNo()
        For Each Rw As DataGridViewRow In DGVINVOICE.Rows
            Rw.Cells("Sr").Value = Rw.Index + 1
        Next
    End Sub

    Private Sub ADDTotal(ByVal Balance As Double)
        Try
            Dim T As DataTable = Tb.Tables("ViewStatmentsBalance")
            Dim Rw As DataRow = T.NewRow
            Rw("Details") = "====="
            T.Rows.Add(Rw)
            Rw = T.NewRow
            Rw("Details") = Clsmain.GetMsg("TotalN")
            ' Sum skips the separator's empty value, and the totals include the opening row. So
            ' total debit less total credit equals the closing Balance: in the example above, 100
            ' less 40 equals 60.
            Rw("DebitLocal") = Math.Round(Val(T.Compute("Sum(DebitLocal)", "").ToString), 2)
            Rw("CreditLocal") = Math.Round(Val(T.Compute("Sum(CreditLocal)", "").ToString), 2)
            Rw("Bal") = Balance
            T.Rows.Add(Rw)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                ' Selects the Details cell of the last row.
                DGVINVOICE.CurrentCell = DGVINVOICE("Details", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' The keys follow the buttons' Enabled state, so F7 and F4 follow the same permissions as
        ' the buttons.
        If keyData = Keys.F7 Then If BtnShow.Enabled = True Then FillGridSearch()
        If keyData = Keys.F4 Then If BtnPrint.Enabled = True Then BTNPRINTED()
        If keyData = Keys.Escape Then Me.Close()
        Return False
    End Function

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        FillGridSearch()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Function BTNPRINTED()
        Try
            Dim path As String = ""
            Dim HD As String = ""
            Dim BRAN As String = ""
            ' Only "ar-Sa" and "en-Us" set a report path and header. Any other language leaves
            ' them empty.
            If currentLanguage = "ar-Sa" Then
                path = Application.StartupPath & "\StatmentBalance.rpt"
                HD = " كشف حساب من تاريخ : " & DateText(DTFrom.Value) & " إلى تاريخ : " & DateText(DTTo.Value) & ""
            ElseIf currentLanguage = "en-Us" Then
                path = Application.StartupPath & "\StatmentBalanceEng.rpt"
                HD = " Statement Of Account From Date : " & DateText(DTFrom.Value) & " To Date : " & DateText(DTTo.Value) & ""
            End If
            Dim BranchesArray() As String = Convert.ToString(BrID).Split(CChar(","))
            ' A single code, with no comma, is looked up for its branch name in the current
            ' language. A list shows the multi-branch message instead.
            If BranchesArray.Length = 1 Then
                If currentLanguage = "ar-Sa" Then
                    BRAN = Convert.ToString(Clsmain.GetEnter6("BranchsAndWarehouse", "BWBrWaName", "BWCode", BranchesArray(0), "BWType", 0))
                ElseIf currentLanguage = "en-Us" Then
                    BRAN = Convert.ToString(Clsmain.GetEnter6("BranchsAndWarehouse", "BWBrWaNameEng", "BWCode", BranchesArray(0), "BWType", 0))
                End If
            Else
                BRAN = Clsmain.GetMsg("MultiBranch")
            End If
            Dim X As New Reports.ClsReport
            ' The report gets Tb itself, so it prints exactly the rows built for the grid, with
            ' the opening, separator and total rows.
            X.SetvaluesForReport("", Tb, path, "ViewStatmentsBalance")
            Dim R As New Reports.FrmMainReport
            R.GetValue5("9", HD, TxtAccount.Text, BRAN, "")
            R.Show()
        Catch ex As Exception
        End Try
    End Function

    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
    End Sub

    Private Sub FrmReportOfStatmentAccount_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Both permission strings are read for the login user and branch before
        ' SetThisFormPermissions and FillGridSearch, which use them. Shown follows Load, so by now
        ' BrID already has its default.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        FillGridSearch()
    End Sub
End Class
