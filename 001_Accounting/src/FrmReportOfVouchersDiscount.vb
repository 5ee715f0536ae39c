' Builds a report of vouchers from ViewAllVouchers_VouchersDetails for the current branch and
' financial year, limited to rows with FrmValueVoucher=2. Load fills the cost-center and salesman
' combos, and Shown loads the user's permissions before running the first search. FillGridSearch
' turns the filter controls into WHERE and ORDER BY text, fills the shared DataSet Tb and binds it
' to the grid. ADDTotal then appends a separator row and a totals row worked out by SumTotal.
' Printing hands that same Tb to a Crystal report, and double-clicking a voucher row opens it in
' FrmDiscountVouchers.
Imports BasicData
Imports Reports
Imports Classes

Public Class FrmReportOfVouchersDiscount
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Shared by FillGridSearch, ADDTotal, SumTotal and BTNPRINTED. Its "ViewAllVouchers" table is
    ''' both shown and printed, with the two appended rows included.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' Set through GetTypeAddjR before the form is shown. A value of "1" makes the first search run
    ''' even without the show permission.
    ''' </summary>
    Dim adjuR As String = ""

    Private Sub FrmReportOfVouchersDiscount_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' DUOrder index 4 falls to the final Else in FillGridSearch, so the default ordering is by
        ' DateGr. CmbTypeDiscount index 0 adds no TypeDoc filter.
        DTFrom.Text = Clsmain.GetSetting("D")
        CmbTypeDiscount.SelectedIndex = 0
        DUOrder.SelectedIndex = 4
        FillComboBoxes()
    End Sub
    Sub FillComboBoxes()

        Dim dtB = New DataSet()
        Dim sqlSTR As String
        ' Cost centers are the MainData rows with MFrmValue=5 for this branch.
        sqlSTR = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & ""
        Clsmain.filldataset(CmbCostCenter, dtB, sqlSTR, "1")
        ' A value of 0 means no filter; FillGridSearch skips the cost-center condition when
        ' SelectedValue is "0".
        CmbCostCenter.SelectedValue = 0
        ' When a fixed cost center is set, the combo is locked to it, so every search filters on
        ' that center.
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If

        sqlSTR = "SELECT SalesManCode,SalName,SalNameEng FROM SalesManInfo where BranchID=" & BranchID & ""
        Clsmain.filldataset(CmbNameSalesman, dtB, sqlSTR, "1")
        CmbNameSalesman.SelectedValue = 0
        ' Same locking rule as the cost center, applied to a fixed salesman.
        If SalesmanPosID <> "0" Then
            CmbNameSalesman.Enabled = False
            CmbNameSalesman.SelectedValue = SalesmanPosID
        End If
    End Sub


    ''' <summary>
    ''' Rights 319 and 320 gate Show and Print, both as buttons and through the F7 and F4 keys in
    ''' ProcessCmdKey.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim cls As New ClsPermissions()
        ' • Not All the Permissions are Saved Here But the Other is Saved at Info User  
        '----------------------------------------------------------------------
        BtnShow.Enabled = cls.HasPermission(PermissionString, 319)
        BtnPrint.Enabled = cls.HasPermission(PermissionString, 320)
    End Sub



    ''' <summary>
    ''' Only stores the value. It must be called before Shown for it to affect the first search.
    ''' </summary>
    Public Function GetTypeAddjR(ByVal Addj As String)
        adjuR = Addj
    End Function

    ''' <summary>
    ''' Each filter is appended as " And ..." text after the fixed branch, financial-year and
    ''' FrmValueVoucher=2 conditions. Dates and the name text go in as parameters.
    ''' </summary>
    Private Sub FillGridSearch()

        Dim ff As Classes.FrmPleaseWait = New Classes.FrmPleaseWait
        ff.Show()
        ' DoEvents lets the wait form paint before the query blocks the UI thread. It is closed
        ' after the Try block, so it also closes after an error.
        Application.DoEvents()

        Try
            Dim strSerach As String = ""
            Dim strSerachOrder As String = ""
            Dim strNameCul As String = ""

            ' Search and ReName
            ' 1- basic search 
            strNameCul = ""
            ' The language picks the account-name column used for the name filter, the AccName
            ' alias and name ordering.
            If currentLanguage = "ar-Sa" Then strNameCul = " ToAccount"
            If currentLanguage = "en-Us" Then strNameCul = " ToAccountEng"

            ' "/  /" is the text of an empty date mask, so the date range applies only when both
            ' dates are filled.
            If DTFrom.Text.Trim() <> "/  /" And DTTo.Text.Trim <> "/  /" Then
                strSerach &= " And DateGr  BETWEEN @DateFrom AND @DateTo"
            End If

            ' Both numbers give a range, for example "12" and "30" give BETWEEN 12 AND 30. Only
            ' From gives an exact match, and only To adds no filter.
            If TxtFromNo.Text <> "" And TxtToNo.Text <> "" Then
                strSerach &= " And VoucherCode  BETWEEN " & _
                                      Val(TxtFromNo.Text) & " AND " & Val(TxtToNo.Text) & ""
            Else
                If TxtFromNo.Text <> "" Then
                    strSerach &= " And VoucherCode  =" & Val(TxtFromNo.Text) & ""
                End If
            End If


            ' The amount filter needs both bounds; a single bound is ignored.
            If TxtAmountFrom.Text <> "" And TxtAmountTo.Text <> "" Then
                strSerach &= " And VoucherTotal  BETWEEN " & _
                                         Val(TxtAmountFrom.Text) & " AND " & Val(TxtAmountTo.Text) & ""
            End If
            'TxtCusProv
            If TxtCusProv.Text = "" Then
            Else
                ' The parameter is wrapped in % on both sides, so the text matches anywhere in the
                ' account name.
                strSerach &= "  And " & strNameCul & " like N'%' + @CusProv + N'%'"
            End If

            'cmbCostCenter
            If CmbCostCenter.SelectedValue = "0" Then
            Else
                Dim StrcostCenter As String
                Dim CostCenterIN As String
                ' The returned text is placed inside IN (...) as the list of CostCenterID values
                ' to match.
                StrcostCenter = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                CostCenterIN = " and  CostCenterID  in (" & StrcostCenter & ") "
                strSerach &= CostCenterIN
            End If
            '------------------------------------------------------------------------------
            'TxtPurNo
            If TxtPurNo.Text.Trim <> "" Then
                strSerach &= "  And InvoiceNo=" & Val(TxtPurNo.Text.Trim) & ""
            End If
            '-------------------------------------------------------------------------------
            'CmbNameSalesman 
            If CmbNameSalesman.SelectedValue <> "0" Then
                strSerach &= "  And SalesManCode= " & CmbNameSalesman.SelectedValue & ""
            End If
            '-------------------------------------------------------------------------------
            If (CmbTypeDiscount.SelectedIndex = 1) Then
                strSerach &= " And TypeDoc=1"
            ElseIf (CmbTypeDiscount.SelectedIndex = 2) Then
                strSerach &= " And TypeDoc=2"
            End If

            '-------------------------------------------------------------------------------
            If DUOrder.SelectedIndex = 0 Then
                strSerachOrder &= " Order By " & strNameCul
            ElseIf DUOrder.SelectedIndex = 1 Then
                strSerachOrder &= " ORDER BY VoucherTotal  DESC "
            ElseIf DUOrder.SelectedIndex = 2 Then
                strSerachOrder &= " Order By VoucherTotal ASC"
            ElseIf DUOrder.SelectedIndex = 3 Then
                ' The cast sorts codes as numbers, so 9 comes before 10 rather than "10" before
                ' "9".
                strSerachOrder &= " Order By Cast(VoucherCode as int)"
            Else
                strSerachOrder &= " Order By DateGr"
            End If

            '------------------------------------------------------------------------------
            Ad = New SqlClient.SqlDataAdapter("Select ROW_NUMBER() OVER(" & strSerachOrder & ") as Sr,VouNo as VoucherCode,VoucherID," & _
                                                       "DateGr,ToAccID," & strNameCul & " as AccName ,VoucherDetails,TaxAmountExp,VoucherTotal " & _
                                                    "from dbo.ViewAllVouchers_VouchersDetails where BranchID =" & BranchID & " And FinancialID= " & FinancialID & " And FrmValueVoucher=2" & strSerach & " " & strSerachOrder & " ", SqlConstring)
            ' All three parameters are added on every search, but each is referenced only when its
            ' filter text was appended.
            Ad.SelectCommand.Parameters.AddWithValue("@DateFrom", DTFrom.Text & "")
            Ad.SelectCommand.Parameters.AddWithValue("@DateTo", DTTo.Text & "")
            Ad.SelectCommand.Parameters.AddWithValue("@CusProv", TxtCusProv.Text & "")
            cmd = New SqlClient.SqlCommandBuilder(Ad)
            ' Clearing removes the previous results, including the old separator and totals rows,
            ' before the refill.
            Tb.Clear()
            Ad.Fill(Tb, "ViewAllVouchers")
            DGVINVOICE.DataSource = Tb.Tables("ViewAllVouchers")

            Call ADDTotal()
            ' Moves the current cell to the last row, which is the totals row after ADDTotal.
            MoveRow()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Clsmain.DBOperation()
        ff.Close()
    End Sub
    Private Sub MoveRow()
        Try
            ' An empty grid is left untouched; other failures are ignored.
            If DGVINVOICE.Rows.Count > 0 Then
                DGVINVOICE.CurrentCell = DGVINVOICE.Rows(DGVINVOICE.Rows.Count - 1).Cells("VoucherCode")
            End If
        Catch ex As Exception : End Try
    End Sub

    ''' <summary>
    ''' Pressing Ctrl opens the search dialog in mode "1". A returned NOR of "0" means nothing was
    ''' chosen, so the selection is kept.
    ''' </summary>
    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim frm As FrmSearchData = New FrmSearchData
                frm.Frm = "1"
                frm.ShowDialog()
                If frm.NOR <> "0" Then
                    CmbCostCenter.SelectedValue = frm.NOR
                End If
                CmbCostCenter.Focus()
        End Select
    End Sub

    Private Sub DGVINVOICE_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try
            ' Shades the VoucherTotal cell of each formatted row; errors such as a header row
            ' index are swallowed.
            DGVINVOICE.Item(DGVINVOICE.Columns("VoucherTotal").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Lavender
        Catch ex As Exception : End Try

    End Sub
    Public Function SumTotal(ByVal T As String)
        Try
            ' Compute sums the whole table. Val of the result string is rounded to 2 places, so
            ' 12.5 and 7.25 give 19.75. An empty sum gives an empty string, which Val reads as 0,
            ' and any error returns 0.
            Return Math.Round(Val(Tb.Tables("ViewAllVouchers").Compute("Sum(" & T & ")", String.Empty).ToString), 2)
        Catch ex As Exception
            Return (0)
        End Try
    End Function
    ''' <summary>
    ''' Adds a separator row, then a totals row labelled with the TotalN message.
    ''' </summary>
    Private Sub ADDTotal()
        Try

            'Fill Total
            Dim newbalance As DataRow = Tb.Tables("ViewAllVouchers").NewRow
            newbalance("AccName") = "================"
            newbalance("ToAccID") = "========="
            newbalance("DateGr") = "======="
            newbalance("VoucherDetails") = "================"
            ' The separator's zeros leave the sums unchanged when SumTotal runs next.
            newbalance("VoucherTotal") = 0
            newbalance("TaxAmountExp") = 0
            ' DBNull makes VoucherCode's text empty, so double-clicking this row opens nothing.
            newbalance("VoucherCode") = DBNull.Value
            Tb.Tables("ViewAllVouchers").Rows.Add(newbalance)
            '----------------------------------------------------------------
            newbalance = Tb.Tables("ViewAllVouchers").NewRow
            newbalance("AccName") = Clsmain.GetMsg("TotalN")
            ' The sums run before this row is added, so the totals row does not count itself.
            newbalance("VoucherTotal") = SumTotal("VoucherTotal")
            newbalance("TaxAmountExp") = SumTotal("TaxAmountExp")
            Tb.Tables("ViewAllVouchers").Rows.Add(newbalance)
        Catch ex As Exception : End Try
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F7, F4 and Escape are still passed on to the base processing after being handled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F7 Then
            ' When Show is disabled, Exit Function returns False without the base processing.
            If BtnShow.Enabled = True Then
                FillGridSearch()
            Else : Exit Function : End If
        End If
        '-----------------------------------------------------------------
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else : Exit Function : End If
        End If
        '-----------------------------------------------------
        If keyData = Keys.Escape Then
            ' The form closes, and the key still falls through to the base call.
            Me.Close()
        End If
        '-----------------------------------------------------
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub DGVINVOICE_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try
            ' Rows with an empty VoucherCode, such as the separator and totals rows, are skipped.
            If DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString <> "" Then

                Dim FrmI As New FrmDiscountVouchers
                ' A saved width of "0" means no width is stored, so the voucher form keeps its own
                ' width.
                If Clsmain.GetSizeWForm("Vou") <> "0" Then
                    FrmI.Width = Clsmain.GetSizeWForm("Vou")
                End If
                FrmI.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString()))
                FrmI.MdiParent = MdiParent
                FrmI.Show()
            End If
        Catch ex As Exception : End Try

    End Sub



    ''' <summary>
    ''' Handling this event stops the grid from showing its default error dialog for bad cell
    ''' values.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try
        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    Private Sub BtnShow_Click(sender As Object, e As EventArgs) Handles BtnShow.Click
        FillGridSearch()
    End Sub

    Private Sub DGVINVOICE_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Picks the report file and title by language, then prints the rows already in Tb without
    ''' querying again. Any error is swallowed silently.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim strF As String = ""
            Dim Report As String = ""
            Dim strParam As String = ""
            '------------------------------------------------
            If currentLanguage = "ar-Sa" Then
                Report = Application.StartupPath() & "\ReportOfPaymentVouchers.rpt"
                strParam = "كشف سندات الخصم  من تاريخ : " & DTFrom.Text & " " & "إلى تاريخ : " & DTTo.Text & ""
            End If
            If currentLanguage = "en-Us" Then
                Report = Application.StartupPath() & "\ReportOfPaymentVouchersEng.rpt"
                strParam = "Report Discount Vouchers From Date : " & DTFrom.Text & " To Date : " & DTTo.Text & ""
            End If

            Dim Trep As New Reports.ClsReport

            ' strF is passed empty, and the current Tb goes with it, including the separator and
            ' totals rows.
            Trep.SetvaluesForReport(strF, Tb, Report, "ViewAllVouchers")

            Dim f As New FrmMainReport
            f.GetValue(2, strParam)
            f.Show()

        Catch ex As Exception
        End Try

    End Function

    Private Sub TxtFromNo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtFromNo.KeyPress, TxtToNo.KeyPress
        ' Lets through only digits, Enter (13), code 0 and Backspace (8); every other key is
        ' dropped.
        If (Asc(e.KeyChar) <> 13) AndAlso (Asc(e.KeyChar) <> 0) AndAlso (Asc(e.KeyChar) <> 8) AndAlso Not (IsNumeric(e.KeyChar)) Then e.Handled = True
    End Sub

    Private Sub TxtFromNo_TextChanged(sender As Object, e As EventArgs) Handles TxtFromNo.TextChanged

    End Sub

    ''' <summary>
    ''' This handler has no Handles clause; TxtAmountFrom_KeyPress1 is the one attached to the
    ''' amount boxes.
    ''' </summary>
    Private Sub TxtAmountFrom_KeyPress(sender As Object, e As KeyPressEventArgs)

        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
            ' nUmber
            Exit Sub
        ElseIf (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8) Then
            Exit Sub
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TxtAmountFrom_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub FrmeportOfVouchersDiscount_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Permissions load on Shown, after Load has filled the combos, so the first search sees
        ' the final button states.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        ' Without the show right the first search runs only for a voucher form's Find (adjuR "1").
        If BtnShow.Enabled OrElse adjuR = "1" Then FillGridSearch()
    End Sub

    Private Sub TxtAmountFrom_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles TxtAmountFrom.KeyPress, TxtAmountTo.KeyPress
        ' Accepts digits (48–57), the decimal point (46) and Backspace (8); any other key is
        ' rejected for both amount boxes.
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
            ' nUmber
            Exit Sub
        ElseIf (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8) Then
            Exit Sub
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub TxtAmountFrom_TextChanged_1(sender As Object, e As EventArgs) Handles TxtAmountFrom.TextChanged

    End Sub
End Class
