' Shows promissory-note vouchers (FrmValueVoucher=3) for the current branch and financial year in
' a grid, and prints the same rows. The grid can be filtered by amount, entry date, due date,
' voucher number range, account name and PromissoryStats status. Load fills the default filters,
' Shown reads the user's permissions and runs the first search, and F7 or the Show button runs it
' again. FillGridSearch loads the shared DataSet Tb, appends a separator row and a total row
' through ADDTotal, and focuses the last row. Printing passes that same Tb, totals included, to
' the report, and double-clicking a voucher row opens it in FrmPromissoryVouchers.
Imports System.Data.SqlClient
Imports Classes
Public Class FrmReportOfVouchersPromissoryInstall
    Dim Clsmain As New ClsClasses
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim adjuR As String = ""
    ''' <summary>
    ''' Index preselected in CmbStatusInstall when the form loads; set it before Show to open with a
    ''' status filter (0 shows every status, 1 only 'True', 2 only 'False' in FillGridSearch).
    ''' </summary>
    Public StatIN As Short = 0
    Private Sub FrmReportOfVouchersPromissoryInstall_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DayD As DateTime = Date.Now

        Dim BeginDay As String = Clsmain.GetEnter2("FinancialYear", "BeginingFYGr")
        Dim Shdate As String
        DTDueFrom.Text = BeginDay
        DTFrom.Text = Clsmain.GetSetting("D")
        ' Index 4 makes FillGridSearch sort and number rows by entry date (DateGr).
        DUOrder.SelectedIndex = 4
        CmbStatusInstall.SelectedIndex = StatIN
        Shdate = Clsmain.GetEnter2("SettingSystem", "DayNoInstallement")
        ' Due-to date is today plus the DayNoInstallement day count, in yyyy/MM/dd; a setting of
        ' 30 gives the date 30 days ahead, and Val turns an empty or non-numeric setting into 0,
        ' giving today.
        DTDueTo.Text = Format(DateAdd("d", Val(Shdate), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")
    End Sub
    Private Sub SetThisFormPermissions()
        Dim ClsP As New ClsPermissions()
        BtnShow.Enabled = ClsP.HasPermission(PermissionString, 685)
        BtnPrint.Enabled = ClsP.HasPermission(PermissionString, 686) 'Print
    End Sub
    Public Function GetTypeAddjR(ByVal Addj As String)
        adjuR = Addj
    End Function
    Private Sub FillGridSearch()
        Dim WP As New FrmPleaseWait
        WP.Show()
        Application.DoEvents()

        ' The wait form stays open through the whole search and closes after any error message.
        Try
            Dim strSearch As String = "", Sort As String = ""
            Dim AcClName As String = ""
            'Account name column according to the current language
            If currentLanguage = "ar-Sa" Then
                AcClName = " FromAccount"
            ElseIf currentLanguage = "en-Us" Then
                AcClName = " FromAccountEng"
            End If

            ' Amount bounds are inlined as numbers after Val, which keeps only the leading numeric
            ' part: entering 100 and 500 adds ' And VoucherAmount BETWEEN 100 AND 500'. Both
            ' bounds must be filled, or no amount filter is used.
            If TxtAmountFrom.Text <> "" And TxtAmountTo.Text <> "" Then strSearch = " And VoucherAmount  BETWEEN " & Val(TxtAmountFrom.Text) & " AND " & Val(TxtAmountTo.Text) & ""
            ' A date pair filters only when neither masked box is left at its empty mask '/  /'.
            If DTFrom.Text.Trim <> "/  /" And DTTo.Text.Trim <> "/  /" Then strSearch = strSearch & " And DateGr  BETWEEN @DateFrom AND @DateTo"
            If DTDueFrom.Text.Trim <> "/  /" And DTDueTo.Text.Trim <> "/  /" Then strSearch = strSearch & " And CheckDate  BETWEEN @DueFrom AND @DueTo"
            ' With only From filled the voucher code must match exactly; with only To filled no
            ' number filter applies.
            If TxtFromNo.Text <> "" And TxtToNo.Text <> "" Then
                strSearch = strSearch & " And VoucherCode  BETWEEN @FromNo AND @ToNo"
            ElseIf TxtFromNo.Text <> "" Then
                strSearch = strSearch & " And VoucherCode  = @FromNo"
            End If
            If CmbNameCustomers.Text = "" Then
            Else
                ' The customer text matches anywhere in the language's account-name column,
                ' because the @CustName value is wrapped in % on both sides.
                strSearch = strSearch & " And  " & AcClName & " like @CustName"
            End If
            If CmbStatusInstall.SelectedIndex = 1 Then
                strSearch = strSearch & " and PromissoryStats='True'"
            ElseIf CmbStatusInstall.SelectedIndex = 2 Then
                strSearch = strSearch & " and PromissoryStats='False'"
            End If
            ' The same Sort text feeds both ROW_NUMBER's OVER clause and the final ORDER BY, so Sr
            ' counts rows in the order they are shown; for example, index 3 numbers and lists rows
            ' by VoucherCode cast to int.
            If DUOrder.SelectedIndex = 0 Then
                Sort = Sort & " Order By " & AcClName
            ElseIf DUOrder.SelectedIndex = 1 Then
                Sort = Sort & " ORDER BY VoucherTotal  DESC "
            ElseIf DUOrder.SelectedIndex = 2 Then
                Sort = Sort & " Order By VoucherTotal ASC"
            ElseIf DUOrder.SelectedIndex = 3 Then
                Sort = Sort & " Order By Cast(VoucherCode as int)"
            ElseIf DUOrder.SelectedIndex = 4 Then
                Sort = Sort & " Order By DateGr"
            ElseIf DUOrder.SelectedIndex = 5 Then
                Sort = Sort & " Order By CheckNo"
            ElseIf DUOrder.SelectedIndex = 6 Then
                Sort = Sort & " Order By CheckDate"
            End If
            ' Mobile is the smallest mobile number among the ProviderCustomers rows for the
            ' voucher's ToAccID in the same branch. CheckNo and CheckDate are aliased to
            ' TaxAmountExp and RefDocDate, the column names that the formatting code and the
            ' report read.
            Ad = New SqlDataAdapter("Select  ROW_NUMBER() OVER(" & Sort & ") as Sr,VouNo as VoucherCode,VoucherID,DateGr,CheckNo as TaxAmountExp,CheckDate as RefDocDate,FromAccID,(Select Min(Mobile) from ProviderCustomers Where AccID=ViewAllVouchers_VouchersDetails.ToAccID and BranchID=ViewAllVouchers_VouchersDetails.BranchID) as Mobile," & AcClName & " as AccName," & _
                                   " VoucherAmount as VoucherTotal,PromissoryStats" & _
                                   " from ViewAllVouchers_VouchersDetails" & _
                                       " where BranchID =" & BranchID & " And FinancialID= " & FinancialID & " And FrmValueVoucher=3 " & strSearch & " " & Sort & " ", SqlConstring)
            ' All seven parameters are always bound, even for filters absent from the query, so
            ' any mix of filters finds its placeholders; the number boxes go through Val, so an
            ' empty box binds 0.
            Ad.SelectCommand.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DateTo", DTTo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DueFrom", DTDueFrom.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DueTo", DTDueTo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@FromNo", Val(TxtFromNo.Text))
            Ad.SelectCommand.Parameters.AddWithValue("@ToNo", Val(TxtToNo.Text))
            Ad.SelectCommand.Parameters.AddWithValue("@CustName", "%" & CmbNameCustomers.Text.Trim & "%")

            ' The command builder derives insert, update and delete commands for the adapter from
            ' its select text.
            cmd = New SqlCommandBuilder(Ad)

            ' Clearing first drops the earlier result, including its separator and total rows, so
            ' repeated searches do not pile up rows.
            Tb.Clear()
            Ad.Fill(Tb, "ViewAllVouchers")


            DGVINVOICE.DataSource = Tb.Tables("ViewAllVouchers")
            ' Totals are appended after binding, so they appear as the grid's last two rows;
            ' MoveRow then focuses the last one.
            ADDTotal()
            MoveRow()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' This runs even when the search fails, because the Catch handles every error.
        Clsmain.DBOperation()
        WP.Close()
    End Sub
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                ' Focusing the last row scrolls the grid down to the total; any error here is
                ' ignored.
                DGVINVOICE.CurrentCell = DGVINVOICE("VoucherCode", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sums column T across every row of ViewAllVouchers and rounds to two decimals; for example,
    ''' 100.5 and 49.25 give 149.75. With no rows Compute returns DBNull, whose empty text Val turns
    ''' into 0, and any other error also yields 0.
    ''' </summary>
    Function SumTotal(ByVal T As String)
        Try
            SumTotal = Math.Round(Val(Tb.Tables("ViewAllVouchers").Compute("Sum(" & T & ")", String.Empty).ToString), 2)
        Catch ex As Exception
            SumTotal = 0
        End Try

    End Function
    Private Sub ADDTotal()
        Try
            ' The separator row gets a VoucherTotal of 0 so the sum taken next is unchanged; the
            ' total row is then labelled with the TotalN message and holds that sum. Neither row
            ' has a VoucherCode, which the double-click handler relies on to ignore them.
            Dim RTota As DataRow = Tb.Tables("ViewAllVouchers").NewRow()
            RTota("AccName") = "================"
            RTota("DateGr") = "======="
            RTota("FromAccID") = "=========="
            RTota("RefDocDate") = "========"
            RTota("VoucherTotal") = 0
            Tb.Tables("ViewAllVouchers").Rows.Add(RTota)
            RTota = Tb.Tables("ViewAllVouchers").NewRow()
            RTota("AccName") = Clsmain.GetMsg("TotalN")
            RTota("VoucherTotal") = SumTotal("VoucherTotal")
            Tb.Tables("ViewAllVouchers").Rows.Add(RTota)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub
    ''' <summary>
    ''' Every key then goes on to the base processing, and on to the focused control.
    ''' F7 and F4 obey the same Enabled flags that the permissions set.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F7 Then
            If BtnShow.Enabled = True Then
                FillGridSearch()
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            End If
        End If
        If keyData = Keys.Escape Then
            Me.Close()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        ' Total and separator rows have an empty VoucherCode, so only real voucher rows open a
        ' form.
        If DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString() <> "" Then

            Dim FrmV As New FrmPromissoryVouchers
            ' The stored width is applied only when a saved size other than "0" exists.
            If Clsmain.GetSizeWForm("Vou") <> "0" Then
                FrmV.Width = Clsmain.GetSizeWForm("Vou")
            End If
            ' The grid shows VouNo under the VoucherCode name, and that text is what GetInvoiceRef
            ' receives.
            FrmV.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString()))
            FrmV.MdiParent = Me.MdiParent
            FrmV.Show()
        End If


    End Sub
    ''' <summary>
    ''' Handling the event keeps the grid from showing its default data-error dialog.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try
        Catch a As Exception
            a.ToString()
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
    Function BTNPRINTED()
        Try
            Dim SelectQuery As String = ""
            Dim RPath As String = ""
            Dim InfDate As String = ""
            'Report file and title according to the current language
            If currentLanguage = "ar-Sa" Then
                ' Report file and caption follow the UI language; the caption carries the
                ' entry-date range typed in the filters.
                RPath = Application.StartupPath & "\ReportOfPromissoryVouchersInstall.rpt"
                InfDate = " كشف سندات الامر تفصيلي  من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
            ElseIf currentLanguage = "en-Us" Then
                RPath = Application.StartupPath & "\ReportOfPromissoryVouchersInstallEng.rpt"
                InfDate = "Report Promissory Vouchers Details From Date : " & DTFrom.Text & " To Date : " & DTTo.Text & ""
            End If

            Dim objRpt As New Reports.ClsReport
            ' The report gets the already filled Tb with an empty query text, so it prints exactly
            ' the grid's rows, the separator and total rows included.
            objRpt.SetvaluesForReport(SelectQuery, Tb, RPath, "ViewAllVouchers")
            Dim FrmR As New Reports.FrmMainReport
            FrmR.GetValue(2, InfDate)
            FrmR.Show()
        Catch ex As Exception
        End Try
    End Function
    Private Sub TxtFromNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFromNo.KeyPress, TxtToNo.KeyPress
        ' Number boxes accept digits, Enter (13), backspace (8) and the null character (0); any
        ' other key is dropped before it reaches the box.
        If Not Asc(e.KeyChar) = 13 And Not Asc(e.KeyChar) = 0 And Not Asc(e.KeyChar) = 8 And Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If

    End Sub
    Private Sub TxtFromNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFromNo.TextChanged

    End Sub
    Private Sub TxtAmountFrom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAmountFrom.KeyPress, TxtAmountTo.KeyPress
        ' Amount boxes accept digits 0 to 9, the period (46) and backspace (8), so a value such as
        ' 12.5 can be typed; pasted text is not checked here.
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
        ElseIf (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8) Then

        Else
            e.Handled = True
        End If
    End Sub
    Private Sub TxtAmountFrom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmountFrom.TextChanged

    End Sub


    Private Sub FrmReportOfVouchersPromissoryInstall_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Permissions are read here, after Load has set the filters, and then the first search
        ' runs when the show right is granted.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        If BtnShow.Enabled = True Then
            FillGridSearch()
        End If
    End Sub

    Private Sub DGVINVOICE_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try
            ' Colours are applied only when the status filter shows every status: amount,
            ' check-date and check-number cells turn red for 'True' and green otherwise, and the
            ' Sr cell turns dark blue on each styled row. Errors are swallowed so the grid keeps
            ' painting.
            If CmbStatusInstall.SelectedIndex = 0 Then
                If DGVINVOICE.Rows(e.RowIndex).Cells("PromissoryStats").Value = "True" Then
                    DGVINVOICE.Item(DGVINVOICE.Columns.Item("VoucherTotal").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 129, 129)
                    DGVINVOICE.Item(DGVINVOICE.Columns.Item("RefDocDate").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 129, 129)
                    DGVINVOICE.Item(DGVINVOICE.Columns.Item("TaxAmountExp").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 129, 129)
                Else
                    DGVINVOICE.Item(DGVINVOICE.Columns.Item("VoucherTotal").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(192, 255, 192)
                    DGVINVOICE.Item(DGVINVOICE.Columns.Item("RefDocDate").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(192, 255, 192)
                    DGVINVOICE.Item(DGVINVOICE.Columns.Item("TaxAmountExp").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(192, 255, 192)
                End If
                DGVINVOICE.Item(DGVINVOICE.Columns.Item("SR").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(11, 67, 123)
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
