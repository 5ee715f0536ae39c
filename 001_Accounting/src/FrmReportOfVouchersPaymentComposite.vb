' Lists vouchers stored with FrmValueVoucher=0 for the current branch and financial year in a
' grid, filtered by the criteria the user fills in and sorted by the chosen order, then prints
' that same list as a report. When the form is shown it reads the user's permission string,
' enables Show and Print from it and, if Show is allowed, runs the search at once. FillGridSearch
' rebuilds the shared DataSet Tb, binds it to the grid and appends a separator row and a totals
' row. BTNPRINTED passes that same Tb, appended rows included, to the report, so the printout
' matches the last search. Double-clicking a voucher row opens it in its own form.
Imports Classes
Imports System.Data.SqlClient
Imports Reports
Imports CrystalDecisions.CrystalReports.Engine

Public Class FrmReportOfVouchersPaymentComposite

    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Shared by FillGridSearch, SumTotal, ADDTotal and BTNPRINTED; each search clears it and
    ''' refills the "ViewAllVouchers" table.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter

    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Ends with DUOrder on index 4, which FillGridSearch's Else branch treats as ordering by
    ''' DateGr.
    ''' </summary>
    Private Sub FrmReportOfVouchersPaymentComposite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.DTFrom.Text = Clsmain.GetSetting("D")
        Call FillComboBoxes()
        CmbType.SelectedValue = 0
        DUOrder.SelectedIndex = 4


    End Sub
    ''' <summary>
    ''' Fills the type, account and cost center combos and selects 0 in each, the value
    ''' FillGridSearch reads as "no filter". The account list only holds main accounts that occur as
    ''' FromAccID in this branch's vouchers with FrmValueVoucher=0, the same voucher set the grid
    ''' query reads.
    ''' </summary>
    Public Sub FillComboBoxes()
        Dim DtCmb As New DataSet
        Dim Str As String

        Str = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=1"
        Clsmain.filldataset(CmbType, DtCmb, Str, "1")
        CmbType.SelectedValue = 0
        Dim DtAcc As New DataSet
        Str = "SELECT AccID,AccName,AccNameEng FROM ViewChartOfAccount where BranchID=" & BranchID & " AND MainOrSub=1 and AccID in (Select FromAccID from AllVouchers where BranchID=" & BranchID & " and FrmValueVoucher=0)"
        Clsmain.filldataset(CmbAccountName, DtAcc, Str, "1")
        CmbAccountName.SelectedValue = 0

        Dim DtCC As New DataSet
        Str = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & ""
        Clsmain.filldataset(CmbCostCenter, DtCC, Str, "1")
        CmbCostCenter.SelectedValue = 0

        ' A non-"0" CostCenterPosID locks the combo to that cost center, so every search is
        ' limited to it and its subtree.
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If
    End Sub
    ''' <summary>
    ''' Must run after PermissionString is loaded, as the Shown handler does; ProcessCmdKey reads
    ''' the same Enabled flags.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim ClsPermissions As New ClsPermissions
        BtnShow.Enabled = ClsPermissions.HasPermission(PermissionString, 266)
        BtnPrint.Enabled = ClsPermissions.HasPermission(PermissionString, 267)

    End Sub
    Dim adjuR As String = ""
    Public Function GetTypeAddjR(ByVal Addj As String)
        adjuR = Addj
    End Function
    ''' <summary>
    ''' Builds the WHERE clause only from filled-in criteria, picks the ORDER BY from DUOrder and
    ''' fills Tb. The wait form stays up until the end, whether the query succeeds or fails.
    ''' </summary>
    Private Sub FillGridSearch()
        Dim frmW As New FrmPleaseWait
        frmW.Show()
        Application.DoEvents()
        Try
            Dim WhereCl As String = ""
            Dim OrderCl As String = ""
            Dim ToAccount As String = ""
            Dim FromAccount As String = ""
            Dim DescName As String = ""
            Dim CustomerName As String = ""

            ' Chooses the Arabic or English name columns for the accounts and the type
            ' description.
            If currentLanguage = "ar-Sa" Then
                ToAccount = " ToAccount"
                FromAccount = " FromAccount"
                DescName = " MDDName"
            ElseIf currentLanguage = "en-Us" Then
                ToAccount = " ToAccountEng"
                FromAccount = " FromAccountEng"
                DescName = " MDDNameEng"
            End If
            ' Both bounds are needed; with only one filled, amount is not filtered. Val parses the
            ' text, so "10" and "250.5" give BETWEEN 10 AND 250.5.
            If TxtAmountFrom.Text <> "" And TxtAmountTo.Text <> "" Then
                WhereCl = " And VoucherAmount  BETWEEN " & Val(TxtAmountFrom.Text) & " AND " & Val(TxtAmountTo.Text) & ""
            End If
            ' "/  /" is the text of an empty masked date box, so the date range applies only when
            ' both dates are entered.
            If DTFrom.Text.Trim <> "/  /" And DTTo.Text.Trim <> "/  /" Then
                WhereCl = WhereCl & " And DateGr  BETWEEN @DateFrom AND @DateTo"
            End If
            ' With only the From number filled the match is exact; a To number alone is ignored.
            If TxtFromNo.Text <> "" And TxtToNo.Text <> "" Then
                WhereCl = WhereCl & " And VoucherCode  BETWEEN @FromNo AND @ToNo"
            ElseIf TxtFromNo.Text <> "" Then
                WhereCl = WhereCl & " And VoucherCode  =@FromNo"
            End If

            If CmbAccountName.SelectedValue = "0" Then
            Else
                WhereCl = WhereCl & "  And FromAccID='" & CmbAccountName.SelectedValue & "'"
            End If

            If CmbType.SelectedValue = 0 Then
            Else
                WhereCl = WhereCl & "  And TypeDoc='" & CmbType.SelectedValue & "'"
            End If
            If CmbNameCustomers.Text = "" Then
            Else
                ' Wrapped in % for a contains-match on both language names, e.g. "Ali" becomes
                ' "%Ali%".
                CustomerName = "%" & CmbNameCustomers.Text.Trim & "%"
                WhereCl = WhereCl & "  And (ToAccount like @CustomerName OR ToAccountEng like @CustomerName)"
            End If
            If CmbCostCenter.SelectedValue = "0" Then
            Else
                ' The returned string goes verbatim into IN (...), so the selected cost center's
                ' tree must come back as a comma-separated ID list.
                Dim str As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                Dim CostCenterIN As String = " And CostCenterID  in (" & str & ") "

                WhereCl &= CostCenterIN
            End If
            If TxtPurNo.Text.Trim <> "" Then
                WhereCl = WhereCl & "  And InvoiceNo=@InvoiceNo"
            End If

            ' Index 0 sorts by the target account name column, 1 by amount descending, 2 by amount
            ' ascending, 3 by VoucherCode as a number, and any other index by date.
            If DUOrder.SelectedIndex = 0 Then
                OrderCl = OrderCl & " Order By " & ToAccount
            ElseIf DUOrder.SelectedIndex = 1 Then
                OrderCl = OrderCl & " ORDER BY VoucherAmount  DESC "
            ElseIf DUOrder.SelectedIndex = 2 Then
                OrderCl = OrderCl & " Order By VoucherAmount ASC"
            ElseIf DUOrder.SelectedIndex = 3 Then
                OrderCl = OrderCl & " Order By Cast(VoucherCode as int)"
            Else
                OrderCl = OrderCl & " Order By DateGr"
            End If

            ' OrderCl appears twice: inside ROW_NUMBER() so Sr numbers rows in the displayed
            ' order, and at the end to sort them. CNO counts the detail rows of each voucher.
            Ad = New SqlDataAdapter("Select ROW_NUMBER() OVER(" & OrderCl & ") as Sr," & _
                                    "VouNo as VoucherCode,VoucherID,DateGr," & _
                                    "" & FromAccount & " as FromAccount,ToAccID," & _
                                    "" & ToAccount & " as AccName," & DescName & " as MDDName,VoucherDescriptions as VoucherDetails,TaxAmountExp," & _
                                    "VoucherAmount as VoucherTotal,(Select Count(*) from AllVouchersDetails where  AllVouchersDetails.VoucherID=ViewAllVouchers_VouchersDetails.VoucherID) as CNO " & _
                                    "from dbo.ViewAllVouchers_VouchersDetails where BranchID =" & BranchID & " And FinancialID= " & FinancialID & " And FrmValueVoucher=0 " & WhereCl & " " & OrderCl & " ", SqlConstring)
            ' Every parameter is added each time, even when its clause is absent from WhereCl;
            ' empty number boxes give 0 through Val.
            Ad.SelectCommand.Parameters.AddWithValue("@CustomerName", CustomerName)
            Ad.SelectCommand.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DateTo", DTTo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@FromNo", Val(TxtFromNo.Text))
            Ad.SelectCommand.Parameters.AddWithValue("@ToNo", Val(TxtToNo.Text))
            Ad.SelectCommand.Parameters.AddWithValue("@InvoiceNo", Val(TxtPurNo.Text.Trim))
            cmd = New SqlCommandBuilder(Ad)
            ' Clearing first also drops the separator and totals rows of the previous search.
            Tb.Clear()
            Ad.Fill(Tb, "ViewAllVouchers")
            DGVINVOICE.DataSource = Tb.Tables("ViewAllVouchers")
            ' The totals are added after binding; since they go into the bound table, the grid
            ' shows them as its last rows.
            ADDTotal()
            MoveRow()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Runs after the Try block whether or not the search failed.
        Call Clsmain.DBOperation()
        frmW.Close()
    End Sub
    ''' <summary>
    ''' Moves the current cell to the last row, which after ADDTotal is the totals row, so the grid
    ''' scrolls to the bottom; errors are ignored.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                DGVINVOICE.CurrentCell = DGVINVOICE.Item("VoucherCode", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sums column T of the result table and rounds to 2 decimals; any failure returns 0. Rows
    ''' 100.5 and 49.25 plus the separator's 0 give 149.75.
    ''' </summary>
    Public Function SumTotal(ByVal T As String)
        Try
            Return Math.Round(Val(Tb.Tables("ViewAllVouchers").Compute("Sum(" & T & ")", String.Empty).ToString), 2)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Appends a row of "=" marks, then a row with the localized total label and the sums; errors
    ''' are ignored and leave the grid without totals.
    ''' </summary>
    Private Sub ADDTotal()
        Try
            Dim DrNewRow As DataRow = Tb.Tables("ViewAllVouchers").NewRow()
            DrNewRow("AccName") = "================"
            DrNewRow("ToAccID") = "========="
            DrNewRow("DateGr") = "======="
            DrNewRow("MDDName") = "======="
            DrNewRow("VoucherDetails") = "================"
            DrNewRow("FromAccount") = "=========="

            ' Zero amounts keep the separator from changing the sums computed just below.
            DrNewRow("VoucherTotal") = 0
            ' An empty voucher code makes the double-click handler ignore this row; the totals row
            ' also leaves it unset.
            DrNewRow("VoucherCode") = DBNull.Value
            DrNewRow("TaxAmountExp") = 0


            Tb.Tables("ViewAllVouchers").Rows.Add(DrNewRow)
            DrNewRow = Tb.Tables("ViewAllVouchers").NewRow()
            DrNewRow("AccName") = Clsmain.GetMsg("TotalN")
            ' The separator is already in the table, so the sum includes its 0, which changes
            ' nothing.
            DrNewRow("VoucherTotal") = SumTotal("VoucherTotal")
            DrNewRow("TaxAmountExp") = SumTotal("TaxAmountExp")

            Tb.Tables("ViewAllVouchers").Rows.Add(DrNewRow)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Shortcuts check the buttons' Enabled state, so F7 and F4 follow the same permissions as the
    ''' buttons. Every key then goes on to the base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = System.Windows.Forms.Keys.F7 Then
            If BtnShow.Enabled Then
                FillGridSearch()
            End If
        End If
        If keyData = System.Windows.Forms.Keys.F4 Then
            If BtnPrint.Enabled Then
                Call BTNPRINTED()
            End If
        End If

        If keyData = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    ''' <summary>
    ''' Opens only rows with a voucher code, so the separator and totals rows do nothing. The form
    ''' width comes from the "Vou" setting unless it is "0", and the voucher code is turned into a
    ''' reference by GetInvoiceRef before being passed on.
    ''' </summary>
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick

        Try
            If DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString <> "" Then
                Dim FrmPV As New FrmPaymentVouchersComposite

                If Clsmain.GetSizeWForm("Vou") <> "0" Then
                    FrmPV.Width = Clsmain.GetSizeWForm("Vou")
                End If
                FrmPV.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString))
                FrmPV.MdiParent = Me.MdiParent

                FrmPV.Show()

            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Handling the event keeps the grid from showing its default error dialog.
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

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Picks the Arabic or English report file and a title holding the current date range, and
    ''' hands Tb with an empty search string to the report. The printout reflects the last search,
    ''' not the current criteria, if these were changed after it.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim StrSearch As String = ""

            Dim ReportName As String = ""
            Dim TitleR As String = ""

            If currentLanguage = "ar-Sa" Then

                ReportName = Application.StartupPath & "\ReportOfPaymentVouchers.rpt"

                TitleR = " كشف سندات الصرف تفصيلي من تاريخ :" & " " & DTFrom.Text & " " & "إلى تاريخ :" & " " & DTTo.Text & ""


            ElseIf currentLanguage = "en-Us" Then

                ReportName = Application.StartupPath & "\ReportOfPaymentVouchersEng.rpt"

                TitleR = "Report Payment Vouchers Details From Date :" & " " & DTFrom.Text & " " & "To Date :" & " " & DTTo.Text & ""

            End If
            Dim objRpt As New ClsReport
            objRpt.SetvaluesForReport(StrSearch, Tb, ReportName, "ViewAllVouchers")
            Dim FrmRpt As New Reports.FrmMainReport
            FrmRpt.GetValue(2, TitleR)
            FrmRpt.Show()
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Shared by the voucher number and invoice number boxes: allows Enter (13), code 0, Backspace
    ''' (8) and digits, and blocks every other key.
    ''' </summary>
    Private Sub TxtFromNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFromNo.KeyPress, TxtToNo.KeyPress, TxtPurNo.KeyPress
        'Accept only Numbers and Backspace and Enter
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtFromNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFromNo.TextChanged

    End Sub

    ''' <summary>
    ''' Amount boxes accept digits 0–9 (48–57), '.' (46) and Backspace (8); unlike the number boxes,
    ''' Enter is blocked too.
    ''' </summary>
    Private Sub TxtAmountFrom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAmountFrom.KeyPress, TxtAmountTo.KeyPress
        'Accept only Numbers, dot and Backspace
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then Exit Sub
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Then Exit Sub
        ' All the other keys are ignored.
        e.Handled = True
    End Sub

    Private Sub TxtAmountFrom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmountFrom.TextChanged

    End Sub

    ''' <summary>
    ''' Order matters: the permission string is read first, then the buttons are set, and only an
    ''' enabled Show button triggers the first search.
    ''' </summary>
    Private Sub FrmReportOfVouchersPaymentComposite_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        Call SetThisFormPermissions()
        If BtnShow.Enabled Then
            FillGridSearch()
        End If
    End Sub

    ''' <summary>
    ''' Releasing the Ctrl key opens the search dialog with Frm "1"; a returned NOR other than "0"
    ''' becomes the selected cost center, and any error is skipped by On Error Resume Next.
    ''' </summary>
    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Control
            Case Keys.ControlKey
                Dim FrmCh As New BasicData.FrmSearchData
                FrmCh.Frm = "1"
                FrmCh.ShowDialog()
                If FrmCh.NOR <> "0" Then
                    Me.CmbCostCenter.SelectedValue = FrmCh.NOR
                End If
                Me.CmbCostCenter.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Same lookup as the cost center combo but with Frm "2", and focus is not moved back
    ''' afterwards.
    ''' </summary>
    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Control
            Case Keys.ControlKey
                Dim FrmCh As New BasicData.FrmSearchData
                FrmCh.Frm = "2"
                FrmCh.ShowDialog()
                If FrmCh.NOR <> "0" Then
                    Me.CmbAccountName.SelectedValue = FrmCh.NOR
                End If
        End Select
    End Sub


End Class
