' Builds a filtered list of receipt vouchers. On load the filter combos are filled. Once the form
' is shown and the user's permission string has been read, the grid is filled if the Show
' permission is granted. FillGridSearch turns each non-default filter into an extra AND clause,
' runs one numbered query in the chosen order, then appends a separator row and a totals row to
' the shared table Tb. The grid binds to Tb and printing hands Tb to the report class, so a print
' shows the last search with its two extra rows. F7, F4 and Escape do the same as Show, Print and
' Exit.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Classes
Imports BasicData
Imports Reports
Public Class FrmReportOfVouchersReceiptComposite
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Holds the last search result under the table name ViewAllVouchers; it is reused across
    ''' searches and emptied before each fill.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim adjuR As String = ""
    ''' <summary>
    ''' Set by the caller before Load, which copies it into TxtPurNo so the first search filters by
    ''' that invoice number.
    ''' </summary>
    Public InvID As String = ""
    ''' <summary>
    ''' The combos are filled before their SelectedValue is set; DUOrder index 4 makes ordering by
    ''' DateGr the default.
    ''' </summary>
    Private Sub FrmReportOfVouchersReceiptComposite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DTFrom.Text = Clsmain.GetSetting("D")
        FillComboBoxes()
        CmbType.SelectedValue = 0
        DUOrder.SelectedIndex = 4
        TxtPurNo.Text = InvID

    End Sub

    ''' <summary>
    ''' Fills the four lookup combos through Clsmain.filldataset, reusing one DataSet for every
    ''' query, and sets each to value 0, which FillGridSearch treats as no filter.
    ''' </summary>
    Sub FillComboBoxes()
        Dim dt As New DataSet
        Dim Str As String

        Str = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=1"
        Clsmain.filldataset(CmbType, dt, Str, "1")
        CmbType.SelectedValue = 0

        ' Lists only accounts with MainOrSub=1 that appear as FromAccID on a voucher with
        ' FrmValueVoucher=1 in this branch, the same voucher type the search query uses.
        Str = "SELECT AccID,AccName,AccNameEng FROM ViewChartOfAccount where BranchID=" & BranchID & " AND MainOrSub=1 and AccID in (Select FromAccID from AllVouchers where BranchID=" & BranchID & " and FrmValueVoucher=1)"
        Clsmain.filldataset(CmbAccountName, dt, Str, "1")
        CmbAccountName.SelectedValue = 0

        Str = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & ""
        Clsmain.filldataset(CmbCostCenter, dt, Str, "1")
        CmbCostCenter.SelectedValue = 0
        ' When CostCenterPosID is not "0", the combo is locked to that cost centre, so every
        ' search is limited to it.
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If


        Str = "SELECT SalesManCode,SalName,SalNameEng FROM SalesManInfo where BranchID=" & BranchID & ""
        Clsmain.filldataset(CmbNameSalesman, dt, Str, "1")
        CmbNameSalesman.SelectedValue = 0
        ' The same locking applies to a user tied to one salesman.
        If SalesmanPosID <> "0" Then
            CmbNameSalesman.Enabled = False
            CmbNameSalesman.SelectedValue = SalesmanPosID
        End If
    End Sub

    ''' <summary>
    ''' Ctrl opens the search dialog in mode 1; a result other than "0" becomes the selected cost
    ''' centre. On Error Resume Next means any error while doing this is ignored.
    ''' </summary>
    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FSearch As New FrmSearchData
                FSearch.Frm = "1"
                FSearch.ShowDialog()
                If FSearch.NOR <> "0" Then
                    CmbCostCenter.SelectedValue = FSearch.NOR
                End If
                CmbCostCenter.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Permission codes 264 and 265 are checked against PermissionString, which Shown loads before
    ''' calling this.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim ClsPermission As New ClsPermissions
        BtnShow.Enabled = ClsPermission.HasPermission(PermissionString, 264)
        BtnPrint.Enabled = ClsPermission.HasPermission(PermissionString, 265)
    End Sub

    ''' <summary>
    ''' Only stores the argument in adjuR and returns nothing.
    ''' </summary>
    Public Function GetTypeAddjR(ByVal Addj As String)
        adjuR = Addj
    End Function

    ''' <summary>
    ''' Shows a wait form, builds SQLWher from the filters and SQLOrder from DUOrder, fills Tb,
    ''' binds it, adds the totals and moves to the last row. On any error Tb is emptied and the
    ''' message is shown; DBOperation and closing the wait form run either way.
    ''' </summary>
    Private Sub FillGridSearch()
        Dim Frm As New FrmPleaseWait : Frm.Show() : System.Windows.Forms.Application.DoEvents()
        Try
            Dim Str1, CNAME, R As String
            Dim CCEN As String
            Dim SQLWher, SQLOrder As String
            SQLWher = ""
            SQLOrder = ""
            CNAME = ""
            Str1 = ""
            CCEN = ""

            ' The language picks which name columns are selected; for any other language they stay
            ' empty, the SELECT text is invalid, and the catch path clears Tb.
            If currentLanguage = "ar-Sa" Then
                CNAME = " ToAccount"
                Str1 = " FromAccount"
                CCEN = " MDDName"
            ElseIf currentLanguage = "en-Us" Then
                CNAME = " ToAccountEng"
                Str1 = " FromAccountEng"
                CCEN = " MDDNameEng"
            End If

            ' This is an exact match, not a lower bound; Val reads the leading number, so "12.5"
            ' gives VoucherAmount = 12.5.
            If TxtAmountFrom.Text <> "" Then
                SQLWher = SQLWher & " And VoucherAmount  = " & Val(TxtAmountFrom.Text) & " "
            End If


            ' Both dates must be filled; an empty masked date trims to "/  /", and if either date
            ' is empty no date filter is applied.
            If DTFrom.Text.Trim <> "/  /" And DTTo.Text.Trim <> "/  /" Then
                SQLWher = SQLWher & " And DateGr  BETWEEN '" & DTFrom.Text & "' AND '" & DTTo.Text & "'"
            End If

            ' A lone To number is ignored; with only From the match is exact. The parameters are
            ' added later under the same text checks, so the two places must stay in step.
            If TxtFromNo.Text <> "" And TxtToNo.Text <> "" Then
                SQLWher = SQLWher & " And VoucherCode  BETWEEN @FromNo AND @ToNo"
            ElseIf TxtFromNo.Text <> "" Then
                SQLWher = SQLWher & " And VoucherCode  =@FromNo"
            End If

            ' Value "0" means all cost centres. Otherwise the text from LoadTreeCostCenter goes
            ' inside an IN (...) list, so it must form a valid list of IDs.
            If CmbCostCenter.SelectedValue = "0" Then
            Else
                Dim Branches As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                R = " And CostCenterID  in (" & Branches & ") "
                SQLWher = SQLWher & R
            End If

            ' @PurNo is parsed with CDec, so the box must hold a number; the shared KeyPress
            ' filter allows only digits there.
            If TxtPurNo.Text.Trim <> "" Then
                SQLWher = SQLWher & "  And InvoiceNo=@PurNo"
            End If

            ' The account ID is compared as quoted text.
            If CmbAccountName.SelectedValue = "0" Then
            Else
                SQLWher = SQLWher & "  And FromAccID='" & CmbAccountName.SelectedValue & "'"
            End If

            If CmbType.SelectedValue = 0 Then
            Else
                SQLWher = SQLWher & "  And TypeDoc='" & CmbType.SelectedValue & "'"
            End If

            ' The typed text, not a selected value, is matched with LIKE against both name
            ' columns. The parameter wraps the trimmed text in %, so "abc" matches any name
            ' containing abc.
            If CmbNameCustomers.Text = "" Then
            Else
                SQLWher = SQLWher & "  And (ToAccount like @CustName OR ToAccountEng like @CustName)"
            End If


            ' The salesman code is inserted unquoted, so it must be numeric text.
            If CmbNameSalesman.SelectedValue = "0" Then
            Else
                SQLWher = SQLWher & "  And SalesManCode= " & CmbNameSalesman.SelectedValue & ""
            End If

            ' One ORDER BY clause is used twice, inside ROW_NUMBER() OVER to number rows as Sr and
            ' at the end to sort them, so Sr runs 1, 2, 3 down the grid. Index 3 casts VoucherCode
            ' to int so that 10 sorts after 9. With no index from 0 to 6, OVER() gets no ORDER BY,
            ' which SQL Server rejects.
            If DUOrder.SelectedIndex = 0 Then
                SQLOrder = SQLOrder & " Order By " & CNAME
            ElseIf DUOrder.SelectedIndex = 1 Then
                SQLOrder = SQLOrder & " ORDER BY VoucherAmount  DESC "
            ElseIf DUOrder.SelectedIndex = 2 Then
                SQLOrder = SQLOrder & " Order By VoucherAmount ASC"
            ElseIf DUOrder.SelectedIndex = 3 Then
                SQLOrder = SQLOrder & " Order By Cast(VoucherCode as int)"
            ElseIf DUOrder.SelectedIndex = 4 Then
                SQLOrder = SQLOrder & " Order By DateGr"
            ElseIf DUOrder.SelectedIndex = 5 Then
                SQLOrder = SQLOrder & " Order By RefDocNo"
            ElseIf DUOrder.SelectedIndex = 6 Then
                SQLOrder = SQLOrder & " Order By RefDocDate"
            End If


            ' The branch, financial year and FrmValueVoucher=1 filters always apply, and CNO
            ' counts each voucher's rows in AllVouchersDetails. The aliases (VoucherCode, AccName,
            ' MDDName, VoucherTotal) are the names ADDTotal, SumTotal, the grid and the report
            ' rely on.
            Ad = New SqlDataAdapter("Select  ROW_NUMBER() OVER(" & SQLOrder & ") as Sr,VouNo as VoucherCode,VoucherID,DateGr," & Str1 & " as FromAccount,ToAccID," & CNAME & " as AccName ," & CCEN & " as MDDName,VoucherDescriptions as VoucherDetails,TaxAmountExp,VoucherAmount as VoucherTotal,(Select Count(*) from AllVouchersDetails where  AllVouchersDetails.VoucherID=ViewAllVouchers_VouchersDetails.VoucherID) as CNO from dbo.ViewAllVouchers_VouchersDetails where BranchID =" & BranchID & " And FinancialID= " & FinancialID & " And FrmValueVoucher=1" & SQLWher & " " & SQLOrder & " ", SqlConstring)
            If TxtFromNo.Text <> "" Then Ad.SelectCommand.Parameters.AddWithValue("@FromNo", CDec(TxtFromNo.Text))
            If TxtFromNo.Text <> "" And TxtToNo.Text <> "" Then Ad.SelectCommand.Parameters.AddWithValue("@ToNo", CDec(TxtToNo.Text))
            If TxtPurNo.Text.Trim <> "" Then Ad.SelectCommand.Parameters.AddWithValue("@PurNo", CDec(TxtPurNo.Text.Trim))
            If CmbNameCustomers.Text <> "" Then Ad.SelectCommand.Parameters.AddWithValue("@CustName", "%" & CmbNameCustomers.Text.Trim & "%")
            cmd = New SqlCommandBuilder(Ad)
            ' Clearing the rows keeps the table's schema and the grid binding between searches.
            Tb.Clear()
            Ad.Fill(Tb, "ViewAllVouchers")
            DGVINVOICE.DataSource = Tb.Tables("ViewAllVouchers")
            ' The totals are appended after binding, so they appear as the last two grid rows,
            ' which MoveRow then selects.
            ADDTotal()
            MoveRow()
        Catch ex As Exception
            Tb.Clear()
            MsgBox(ex.Message)
        End Try
        Clsmain.DBOperation()
        Frm.Close()
    End Sub

    ''' <summary>
    ''' Puts the current cell in the VoucherCode column of the last row, which after ADDTotal is the
    ''' totals row; any error is ignored.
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
    ''' Sums column T in the current table and rounds to 2 places, returning 0 on any failure. On
    ''' zero rows Compute yields DBNull, whose text is empty, and Val of that is 0, so an empty
    ''' search totals 0. The separator's zeros do not change the sum.
    ''' </summary>
    Function SumTotal(ByVal T As String)
        Try
            SumTotal = Math.Round(Val(Tb.Tables("ViewAllVouchers").Compute("Sum(" & T & ")", String.Empty).ToString), 2)
        Catch ex As Exception
            SumTotal = 0
        End Try
    End Function

    ''' <summary>
    ''' Appends a separator row of '=' text and zeros, then a row labelled with the TotalN message
    ''' carrying the sums of VoucherTotal and TaxAmountExp. If any assignment fails, for example a
    ''' column that does not accept the text, the remaining rows are not added and nothing is shown.
    ''' </summary>
    Private Sub ADDTotal()
        Try
            Dim NR As DataRow = Tb.Tables("ViewAllVouchers").NewRow
            NR.Item("ToAccID") = "========="
            NR.Item("AccName") = "================"
            NR.Item("DateGr") = "======="
            NR.Item("MDDName") = "======="
            NR.Item("VoucherDetails") = "================"
            NR.Item("FromAccount") = "=========="
            NR.Item("VoucherTotal") = 0
            ' This 0 is the value the double-click handler uses to skip the separator row.
            NR.Item("VoucherCode") = 0
            NR.Item("TaxAmountExp") = 0
            Tb.Tables("ViewAllVouchers").Rows.Add(NR)

            NR = Tb.Tables("ViewAllVouchers").NewRow
            NR.Item("AccName") = Clsmain.GetMsg("TotalN")
            NR.Item("VoucherTotal") = SumTotal("VoucherTotal")
            NR.Item("TaxAmountExp") = SumTotal("TaxAmountExp")
            Tb.Tables("ViewAllVouchers").Rows.Add(NR)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every key, F4, F7 and Escape included, still goes on to the base processing and the focused
    ''' control.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F7 searches only when Show is permitted and F4 prints only when Print is permitted,
        ' matching the buttons' enabled state.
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
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' The totals row has no VoucherCode, so its value reads as empty and the row is skipped like
    ''' the separator.
    ''' </summary>
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        ' The value must be non-empty and not the separator row's 0 before the voucher form opens.
        If DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString <> "" AndAlso DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString <> "0" Then
            Dim Who As New FrmReceiptVouchersComposite
            ' A stored width for "Vou" other than "0" overrides the opened form's width.
            If Clsmain.GetSizeWForm("Vou") <> "0" Then : Who.Width = Clsmain.GetSizeWForm("Vou") : End If
            ' The grid's VoucherCode (aliased from VouNo) goes through GetInvoiceRef before being
            ' passed with type 0.
            Who.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString))
            ' The voucher opens as a non-modal MDI child next to this form, so several vouchers
            ' can be open at once.
            Who.MdiParent = Me.MdiParent
            Who.Show()

        End If
    End Sub

    ''' <summary>
    ''' Having a handler stops the grid's default data-error dialog; the error itself is dropped.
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

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Hands the current Tb, with its separator and totals rows, to ClsReport with an empty filter
    ''' and the .rpt file for the language, then opens FrmMainReport with a title built from the
    ''' date boxes. It does not run the search again, and any error is ignored.
    ''' </summary>
    Function BTNPRINTED()

        Try
            Dim SQLWher, CRViewPath, CRAcc As String
            SQLWher = ""
            CRViewPath = ""
            CRAcc = ""

            ' For a language other than these two, the report path and title stay empty.
            If currentLanguage = "ar-Sa" Then
                CRViewPath = Application.StartupPath & "\ReportOfPaymentVouchers.rpt"
                CRAcc = " كشف سندات القبض تفصيلي  من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
            ElseIf currentLanguage = "en-Us" Then
                CRViewPath = Application.StartupPath & "\ReportOfPaymentVouchersEng.rpt"
                CRAcc = "Report Reciept Vouchers Details  From Date : " & DTFrom.Text & " To From : " & DTTo.Text & ""

            End If

            Dim CR As New ClsReport
            CR.SetvaluesForReport(SQLWher, Tb, CRViewPath, "ViewAllVouchers")
            Dim view As New FrmMainReport
            view.GetValue(2, CRAcc)
            view.Show()
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Shared by the three number boxes. Enter (13), code 0 and Backspace (8) pass and other
    ''' non-digits are dropped, so typed input stays parseable by CDec.
    ''' </summary>
    Private Sub TxtFromNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFromNo.KeyPress, TxtToNo.KeyPress, TxtPurNo.KeyPress
        If Not (Asc(e.KeyChar) = 13 OrElse Asc(e.KeyChar) = 0 OrElse Asc(e.KeyChar) = 8) AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtFromNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFromNo.TextChanged

    End Sub


    ''' <summary>
    ''' Digits, '.' (46) and Backspace (8) are accepted. More than one dot can be typed; Val stops
    ''' at the second, so "1.2.3" filters by 1.2.
    ''' </summary>
    Private Sub TxtAmountFrom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAmountFrom.KeyPress
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
            Exit Sub
        End If

        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8) Then
            Exit Sub
        End If

        e.Handled = True
    End Sub


    Private Sub TxtAmountFrom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmountFrom.TextChanged

    End Sub

    ''' <summary>
    ''' Permissions are read here, not in Load, so the first search runs only after the form is
    ''' visible and only if Show is permitted. PermissionString is shared state that
    ''' SetThisFormPermissions reads.
    ''' </summary>
    Private Sub FrmReportOfVouchersReceiptComposite_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        If BtnShow.Enabled = True Then
            FillGridSearch()
        End If
    End Sub

    Private Sub CmbCostCenter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCostCenter.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Ctrl opens the search dialog in mode 26; a result other than "0" becomes the selected
    ''' salesman.
    ''' </summary>
    Private Sub CmbNameSalesman_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbNameSalesman.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FSearch As New FrmSearchData
                FSearch.Frm = "26"
                FSearch.ShowDialog()
                If FSearch.NOR <> "0" Then
                    CmbNameSalesman.SelectedValue = FSearch.NOR
                End If
                CmbNameSalesman.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Same pattern with mode 2 for accounts, except focus is not returned to the combo afterwards.
    ''' </summary>
    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FSearch As New FrmSearchData
                FSearch.Frm = "2"
                FSearch.ShowDialog()
                If FSearch.NOR <> "0" Then
                    CmbAccountName.SelectedValue = FSearch.NOR
                End If
        End Select
    End Sub

End Class
