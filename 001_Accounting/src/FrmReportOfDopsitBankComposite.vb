' Shows bank-deposit vouchers for the current branch and financial year in a grid, filtered by
' date range, voucher numbers, account, payment status, customer name and salesman. It can also
' print them through a Crystal report. On Shown the user's permission string is loaded, which
' enables the Show and Print buttons; the grid is then filled if Show is allowed or GetTypeAddjR
' received "1". FillGridSearch builds the query, fills the shared dataset Tb, and appends a
' separator row and a total row. The grid, the double-click drill-down and printing all read that
' same table.
Imports System
Imports System.Data
Imports System.Math
Imports System.Drawing.Color
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Classes
Imports Reports
Imports System.Globalization.CultureInfo
Imports CrystalDecisions.CrystalReports.Engine

Public Class FrmReportOfDopsitBankComposite
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Holds the "ViewAllVouchers" table that FillGridSearch fills and that ADDTotal, SumTotal and
    ''' BTNPRINTED read, so printing uses whatever the last search produced.
    ''' </summary>
    Dim Tb As New DataSet()
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim adjuR As String = ""
    ''' <summary>
    ''' Index 4 of DUOrder selects ordering by DateGr in FillGridSearch.
    ''' </summary>
    Private Sub FrmReportOfDopsitBankComposite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DTFrom.Text = Clsmain.GetSetting("D")
        FillComboBoxes()
        CmbTypeStatus.SelectedValue = 0
        DUOrder.SelectedIndex = 4
    End Sub
    Sub FillComboBoxes()
        Dim Ds As New DataSet
        Dim SQL As String
        SQL = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=12"
        Clsmain.filldataset(CmbTypeStatus, Ds, SQL, "1")
        CmbTypeStatus.SelectedValue = 0
        SQL = "SELECT MAccID,MName,MNameEng FROM MainData where MBranchID=" & BranchID & " AND " & _
        "MFrmValue=0"
        Clsmain.filldataset(CmbAccountName, Ds, SQL, "1")
        CmbAccountName.SelectedValue = 0
        SQL = "SELECT SalesManCode,SalName,SalNameEng FROM SalesManInfo where BranchID=" & BranchID & ""
        Clsmain.filldataset(CmbNameSalesman, Ds, SQL, "1")
        CmbNameSalesman.SelectedValue = 0
        ' When the user is tied to a salesman, the combo is locked to that salesman, so every
        ' search is limited to their vouchers.
        If SalesmanPosID <> "0" Then
            CmbNameSalesman.Enabled = False
            CmbNameSalesman.SelectedValue = SalesmanPosID
        End If
    End Sub

    Private Sub SetThisFormPermissions()
        Dim Permissions As New ClsPermissions()
        BtnShow.Enabled = Permissions.HasPermission(PermissionString, 778)
        BtnPrint.Enabled = Permissions.HasPermission(PermissionString, 779)
    End Sub

    ''' <summary>
    ''' Stores a flag for the Shown handler; passing "1" makes the grid load even when the Show
    ''' permission is missing.
    ''' </summary>
    Function GetTypeAddjR(ByVal Addj As String)
        adjuR = Addj
    End Function
    ''' <summary>
    ''' Each filter adds its own " And ..." fragment to SQL, which is appended after the fixed
    ''' branch, financial-year and voucher-type conditions, so the order of the fragments does not
    ''' matter.
    ''' </summary>
    Private Sub FillGridSearch()
        Dim Fi As New FrmPleaseWait
        Fi.Show()
        Application.DoEvents()

        Try
            Dim SQL As String = ""
            Dim Order As String = ""
            Dim VT As String = ""
            Dim VF As String = ""
            Dim S As String = ""
            ' The language picks which account-name and status-name columns are selected,
            ' displayed and used for the customer filter.
            If currentLanguage = "ar-Sa" Then
                VT = " ToAccount"
                VF = " FromAccount"
                S = " (Select MDDName from MainDataDefault where MDDValueNo=ViewAllVouchers_VouchersDetails.StatsPay and MDDFrmValue=12)"
            ElseIf currentLanguage = "en-Us" Then
                VT = " ToAccountEng"
                VF = " FromAccountEng"
                S = " (Select MDDNameEng from MainDataDefault where MDDValueNo=ViewAllVouchers_VouchersDetails.StatsPay and MDDFrmValue=12)"
            End If

            ' "/  /" is the text of an empty masked date box, so the date filter applies only when
            ' both dates are filled in.
            If DTFrom.Text.Trim <> "/  /" And DTTo.Text.Trim <> "/  /" Then
                SQL = SQL & " And DateGr  BETWEEN @DateFrom AND @DateTo"

            End If
            ' For example, From 5 and To 9 give VoucherCode BETWEEN 5 AND 9, and From 5 alone
            ' gives VoucherCode = 5; a To number alone adds no number filter.
            If TxtFromNo.Text <> "" And TxtToNo.Text <> "" Then
                SQL = SQL & " And VoucherCode  BETWEEN @FromNo AND @ToNo"
            ElseIf TxtFromNo.Text <> "" Then
                SQL = SQL & " And VoucherCode  =@FromNo"
            End If
            If CmbAccountName.SelectedValue = "0" Then
            Else
                SQL = SQL & "  And FromAccID='" & CmbAccountName.SelectedValue & "'"
            End If
            If CmbTypeStatus.SelectedValue = 0 Then
            Else
                SQL = SQL & "  And StatsPay='" & CmbTypeStatus.SelectedValue & "'"
            End If
            If CmbNameCustomers.Text = "" Then
            Else
                SQL = SQL & "  And " & VT & " like N'%' + @CustomerName + N'%'"
            End If
            If CmbNameSalesman.SelectedValue = "0" Then
            Else
                SQL = SQL & "  And SalesManCode= " & CmbNameSalesman.SelectedValue & ""
            End If
            ' The same Order clause feeds ROW_NUMBER and the final ORDER BY, so the Sr column
            ' counts rows in the order they are shown.
            If DUOrder.SelectedIndex = 0 Then
                Order = Order & " Order By " & VT
            ElseIf DUOrder.SelectedIndex = 1 Then
                Order = Order & " ORDER BY VoucherAmount DESC "
            ElseIf DUOrder.SelectedIndex = 2 Then
                Order = Order & " Order By VoucherAmount ASC"
            ElseIf DUOrder.SelectedIndex = 3 Then
                ' Casting makes the voucher numbers sort numerically, so "10" comes after "9"
                ' rather than before "2".
                Order = Order & " Order By Cast(VoucherCode as int)"
            ElseIf DUOrder.SelectedIndex = 4 Then
                Order = Order & " Order By DateGr"
            End If

            Ad = New SqlDataAdapter("Select  ROW_NUMBER() OVER(" & Order & ") as Sr,VouNo as VoucherCode,VoucherID,DateGr," & VF & _
                                    " as FromAccount,ToAccID," & VT & _
                                    " as AccName ," & S & " as MDDName,VoucherDescriptions as VoucherDetails,VoucherAmount as VoucherTotal" & _
                                    " from dbo.ViewAllVouchers_VouchersDetails where BranchID =" & BranchID & " And FinancialID= " & FinancialID & " And FrmValueVoucher=4" & SQL & " " & Order & " ", SqlConstring)
            ' All parameters are added even when their filter is absent; Val turns empty number
            ' boxes into 0.
            Ad.SelectCommand.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DateTo", DTTo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@FromNo", Val(TxtFromNo.Text))
            Ad.SelectCommand.Parameters.AddWithValue("@ToNo", Val(TxtToNo.Text))
            Ad.SelectCommand.Parameters.AddWithValue("@CustomerName", CmbNameCustomers.Text.Trim)
            cmd = New SqlCommandBuilder(Ad)
            ' Clearing first stops a repeated search from appending to the previous rows and
            ' totals.
            Tb.Clear()
            Ad.Fill(Tb, "ViewAllVouchers")
            DGVINVOICE.DataSource = Tb.Tables("ViewAllVouchers")
            ' The total rows must be added before MoveRow, which selects the last row.
            ADDTotal()
            MoveRow()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' Runs after the Try block, whether the search succeeded or failed.
        Clsmain.DBOperation()
        Fi.Close()
    End Sub
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                DGVINVOICE.CurrentCell = DGVINVOICE.Item("VoucherCode", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sums column T over the whole table with DataTable.Compute, rounded to 2 decimals; any
    ''' failure yields 0. For example, 100.5 and 49.25 give 149.75.
    ''' </summary>
    Function SumTotal(ByVal T As String)
        Try
            Return Math.Round(Val(Tb.Tables("ViewAllVouchers").Compute("Sum(" & T & ")", String.Empty).ToString), 2)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Appends a separator row whose VoucherTotal is 0, then a total row. The sum is taken before
    ''' the total row is added, so the total is not counted in itself and the separator adds
    ''' nothing.
    ''' </summary>
    Private Sub ADDTotal()
        Try
            Dim DR As DataRow
            DR = Tb.Tables("ViewAllVouchers").NewRow
            DR("ToAccID") = "========="
            DR("AccName") = "================"
            DR("DateGr") = "======="
            DR("MDDName") = "======="
            DR("VoucherDetails") = "================"
            DR("FromAccount") = "=========="
            DR("VoucherTotal") = 0
            Tb.Tables("ViewAllVouchers").Rows.Add(DR)

            DR = Tb.Tables("ViewAllVouchers").NewRow
            DR("AccName") = Clsmain.GetMsg("TotalN")
            DR("VoucherTotal") = SumTotal("VoucherTotal")
            Tb.Tables("ViewAllVouchers").Rows.Add(DR)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' F7 and F4 act only when the matching button is enabled, so the shortcuts follow the same
    ''' permissions as the buttons.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F7 Then
            If BtnShow.Enabled Then
                Call FillGridSearch()
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled Then
                Call BTNPRINTED()
            End If

        End If

        If keyData = Keys.Escape Then
            Me.Close()
        End If

    End Function

    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        ' The separator and total rows leave VoucherCode empty, so double-clicking them opens
        ' nothing.
        If DGVINVOICE.CurrentRow IsNot Nothing AndAlso DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString <> "" Then
            Dim FPayDeposits As New FrmBankDeposits
            ' A stored width of "0" keeps the deposit form's default width.
            If Clsmain.GetSizeWForm("Vou") <> "0" Then
                FPayDeposits.Width = CInt(Clsmain.GetSizeWForm("Vou"))
            End If
            FPayDeposits.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString))
            FPayDeposits.MdiParent = Me.MdiParent
            FPayDeposits.Show()
        End If
    End Sub

    ''' <summary>
    ''' An empty handler here stops the grid from showing its default error dialog when a cell value
    ''' cannot be displayed, for example text in the total rows.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try
        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        Call FillGridSearch()
    End Sub
    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Call BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Picks the Arabic or English report file from the startup folder and builds a title
    ''' containing the date range. It passes the current Tb, including the separator and total rows,
    ''' to the report. Errors are swallowed silently.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim Data As String = ""
            Dim StrReport As String = ""
            Dim TextR As String = ""
            If currentLanguage = "ar-Sa" Then
                StrReport = Application.StartupPath & "\ReportOfBankDeposits.rpt"
                TextR = "كشف الايداعات البنكية   من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
            ElseIf currentLanguage = "en-Us" Then
                StrReport = Application.StartupPath & "\ReportOfBankDepositsEng.rpt"
                TextR = "Report Of Bank Deposits  From Date : " & DTFrom.Text & " To From : " & DTTo.Text & ""
            End If
            Dim clReport As New ClsReport()
            clReport.SetvaluesForReport(Data, Tb, StrReport, "ViewAllVouchers")
            Dim RFrom = New FrmMainReport
            RFrom.GetValue(2, TextR)
            RFrom.Show()
        Catch ex As Exception
        End Try
    End Function

    Private Sub TxtFromNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFromNo.KeyPress, TxtToNo.KeyPress
        ' Allows only digits, backspace (8), Enter (13) and the null character; any other key is
        ' discarded.
        If ((Asc(e.KeyChar) <> 8) AndAlso (Asc(e.KeyChar) <> 13) AndAlso (Asc(e.KeyChar) <> 0)) AndAlso (IsNumeric(e.KeyChar) = False) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtFromNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFromNo.TextChanged

    End Sub

    ''' <summary>
    ''' Accepts digits, the period (46) and backspace; anything else is discarded.
    ''' </summary>
    Private Sub TxtAmountFrom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then
        Else
            If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Then
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub FrmReportOfDopsitBankComposite_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The permission string must be loaded before SetThisFormPermissions reads it, and that
        ' step must run before the Enabled check that decides the automatic search.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        If BtnShow.Enabled OrElse adjuR = "1" Then
            Call FillGridSearch()
        End If
    End Sub

    Private Sub CmbNameSalesman_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbNameSalesman.KeyUp
        ' Errors from the search dialog or from setting the selection are ignored.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim mfrm As New BasicData.FrmSearchData
                mfrm.Frm = "26"
                mfrm.ShowDialog()
                ' A result of "0" means nothing was chosen, so the current salesman is kept.
                If mfrm.NOR <> "0" Then
                    CmbNameSalesman.SelectedValue = mfrm.NOR

                End If

        End Select
    End Sub

    Private Sub CmbNameSalesman_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbNameSalesman.SelectedIndexChanged

    End Sub
End Class
