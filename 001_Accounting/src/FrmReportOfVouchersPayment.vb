' Builds a payment-voucher report for the current branch and financial year, shows it in a grid
' with a separator row and a totals row, and can pass the same data to a report viewer. Load fills
' the filter combos, and Shown reads the user's permissions and may run the first search.
' FillGridSearch builds a filtered query, refills the shared DataSet Tb, appends rows through
' ADDTotal and moves to the last row. Printing reuses Tb exactly as the last search left it,
' appended rows included, and a double-click opens the chosen voucher in a single-line or
' multi-line voucher form.
Imports Classes
Imports Reports
Imports System.Data.SqlClient
Imports BasicData
Public Class FrmReportOfVouchersPayment
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Shared by the search, the totals rows and printing, so a print shows whatever the most
    ''' recent search loaded rather than the current filter values.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Set from outside through GetTypeAddjR; only the value "1" changes behaviour, in the Shown
    ''' handler.
    ''' </summary>
    Dim adjuR As String = ""
    ''' <summary>
    ''' The combos are filled before any selection is set. Index 4 on DUOrder falls to the Else
    ''' branch of the ordering choice in FillGridSearch, so results sort by DateGr by default.
    ''' </summary>
    Private Sub FrmReportOfVouchersPayment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DTFrom.Text = Clsmain.GetSetting("D")
        FillComboBoxes()
        CmbType.SelectedValue = 0
        DUOrder.SelectedIndex = 4
    End Sub

    ''' <summary>
    ''' Each combo is bound through Clsmain.filldataset with "0" as its no-filter value. The account
    ''' list keeps only sub accounts (MainOrSub=1) that appear as FromAccID on vouchers with
    ''' FrmValueVoucher=0, the same voucher kind the search queries.
    ''' </summary>
    Sub FillComboBoxes()
        Dim MDD As New DataSet
        Dim strSql As String
        
        
        Dim TCenter As New DataSet
        Dim TAccount As New DataSet
        strSql = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=1"
        Clsmain.filldataset(CmbType, MDD, strSql, "1")
        CmbType.SelectedValue = 0
        strSql = "SELECT AccID,AccName,AccNameEng FROM ViewChartOfAccount where BranchID=" & BranchID & " AND MainOrSub=1 and AccID in (Select FromAccID from AllVouchers where BranchID=" & BranchID & " and FrmValueVoucher=0)"
        Clsmain.filldataset(CmbAccountName, TAccount, strSql, "1")
        CmbAccountName.SelectedValue = 0
        strSql = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & ""
        Clsmain.filldataset(CmbCostCenter, TCenter, strSql, "1")
        CmbCostCenter.SelectedValue = 0
        ' A user tied to a cost centre gets the combo preset and locked, so every search is
        ' limited to that centre.
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If
    End Sub

    ''' <summary>
    ''' Codes 266 and 267 control the show and print rights. These Enabled flags also gate F7 and F4
    ''' in ProcessCmdKey and the first search in Shown.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim permissionsHandler As New ClsPermissions
        Me.BtnShow.Enabled = permissionsHandler.HasPermission(PermissionString, 266)
        Me.BtnPrint.Enabled = permissionsHandler.HasPermission(PermissionString, 267)
    End Sub

    ''' <summary>
    ''' Must be called before the form is shown to affect the first search.
    ''' </summary>
    Function GetTypeAddjR(ByVal Addj As String)
        adjuR = Addj
    End Function

    Private Sub FillGridSearch()
        Dim FrmMsg As New FrmPleaseWait
        FrmMsg.Show()
        Application.DoEvents()

        Dim Condetion As String = ""
        Dim Order As String = ""
        Dim AccCode As String = ""
        Dim MDDName As String = ""
        Dim ToAccount As String = ""
        Dim CodeQuery As String
        Dim SqlParams As New List(Of SqlParameter)
        Try
            ' These three column names feed both the filters and the SELECT list, so the grid and
            ' the customer match follow the interface language.
            If currentLanguage = "ar-Sa" Then
                AccCode = " AccName"
                MDDName = " MDDName"
                ToAccount = " ToAccount"
            ElseIf currentLanguage = "en-Us" Then
                AccCode = " AccNameEng"
                MDDName = " MDDNameEng"
                ToAccount = " ToAccountEng"
            End If


            ' A value of 0 means all document types, so nothing is added.
            If CmbType.SelectedValue = 0 Then
            Else
                Condetion += "  And TypeDoc=" & CmbType.SelectedValue & ""
            End If

            If CmbCostCenter.SelectedValue = "0" Then
            Else


                ' The returned text is placed inside IN (...), so it must be a list of IDs the
                ' query can compare with CostCenterID.
                Dim CostCenterIDs As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                Dim CostCenterIN As String = " And CostCenterID  in (" & CostCenterIDs & ") "
                Condetion += CostCenterIN
            End If
            ' Val reads the leading number. KeyPress limits this box to digits, so the whole text
            ' normally converts.
            If TxtPurNo.Text.Trim <> "" Then
                Condetion += "  And InvoiceNo=@InvoiceNo"
                SqlParams.Add(New SqlParameter("@InvoiceNo", Val(TxtPurNo.Text.Trim)))
            End If

            If CmbNameCustomers.Text <> "" Then
                ' A substring match on the account name in the current language. Any account whose
                ' name contains the typed text qualifies.
                Condetion += "  And ToAccID in (Select AccID from TreeAccount Where " & AccCode & " like N'%' + @CustomerName + N'%')"
                SqlParams.Add(New SqlParameter("@CustomerName", CmbNameCustomers.Text.Trim))
            End If
            If Condetion <> "" Then
                ' Wrapping only when something was added keeps an empty filter from adding a
                ' subquery. A voucher matches when at least one of its detail lines meets every
                ' detail filter together.
                Condetion = "  And VoucherID in (Select VoucherID from AllVouchersDetails where VoucherID<>0" & Condetion & ")"
            End If
            ' Both bounds are needed; a single bound is ignored. For example, 100 and 500 gives
            ' "VoucherTotal BETWEEN 100 AND 500".
            If TxtAmountFrom.Text <> "" And TxtAmountTo.Text <> "" Then
                Condetion = Condetion & " And VoucherTotal  BETWEEN " & Val(TxtAmountFrom.Text) & " AND " & Val(TxtAmountTo.Text) & ""
            End If
            ' An unfilled masked date box trims to "/  /", so the date range applies only when
            ' both boxes hold a date.
            If DTFrom.Text.Trim <> "/  /" And DTTo.Text.Trim <> "/  /" Then
                Condetion = Condetion & " And DateGr  BETWEEN @DateFrom AND @DateTo"
                SqlParams.Add(New SqlParameter("@DateFrom", DTFrom.Text))
                SqlParams.Add(New SqlParameter("@DateTo", DTTo.Text))
            End If
            ' Both numbers give a range. Only From gives an exact match. Only To is ignored.
            If TxtFromNo.Text <> "" And TxtToNo.Text <> "" Then
                Condetion = Condetion & " And VoucherCode  BETWEEN @FromNo AND @ToNo"
                SqlParams.Add(New SqlParameter("@FromNo", Val(TxtFromNo.Text)))
                SqlParams.Add(New SqlParameter("@ToNo", Val(TxtToNo.Text)))
            Else
                If TxtFromNo.Text <> "" Then
                    Condetion += " And VoucherCode  =@FromNo"
                    SqlParams.Add(New SqlParameter("@FromNo", Val(TxtFromNo.Text)))
                End If
            End If
            ' The account ID is compared as a quoted string.
            If CmbAccountName.SelectedValue <> "0" Then
                Condetion = Condetion & "  And FromAccID='" & CmbAccountName.SelectedValue & "'"
            End If
            ' The same ORDER BY text is used twice, inside ROW_NUMBER and at the end of the query,
            ' so the Sr numbers follow the displayed order. Index 3 casts VoucherCode to int so
            ' that code 10 sorts after code 9.
            If DUOrder.SelectedIndex = 0 Then
                Order = Order & " Order By ViewAllVouchers." & AccCode.Trim
            ElseIf DUOrder.SelectedIndex = 1 Then
                Order += " ORDER BY VoucherTotal  DESC "
            ElseIf DUOrder.SelectedIndex = 2 Then
                Order += " Order By VoucherTotal ASC"
            ElseIf DUOrder.SelectedIndex = 3 Then
                Order += " Order By Cast(VoucherCode as int)"
            Else
                Order += " Order By DateGr"
            End If


            ' For each voucher, the correlated subqueries on ViewAllVouchers_VouchersDetails
            ' return the single target account, its name and the type name. When there is more
            ' than one detail line, they return the VoucherMult message, or "====" for the type.
            ' CNO counts the detail lines and drives the double-click choice.
            CodeQuery = "Select ROW_NUMBER() OVER(" & Order & ") as Sr," & "VouNo as VoucherCode,VoucherID,DateGr," & AccCode & _
            "  as FromAccount,(Select Case when Count(*) >1 then N'" & Clsmain.GetMsg("VoucherMult") & "' else min(ToAccID) end from ViewAllVouchers_VouchersDetails where ViewAllVouchers_VouchersDetails.VoucherID=ViewAllVouchers.VoucherID) " & _
            " as ToAccID, (Select Case when Count(*) >1 then N'" & Clsmain.GetMsg("VoucherMult") & "' else min(" & ToAccount & " ) end from ViewAllVouchers_VouchersDetails where ViewAllVouchers_VouchersDetails.VoucherID=ViewAllVouchers.VoucherID) " & _
            " as AccName,(Select Case when Count(*) >1 then N'====' else min(" & MDDName & " ) end " & " from ViewAllVouchers_VouchersDetails where ViewAllVouchers_VouchersDetails.VoucherID=ViewAllVouchers.VoucherID) as MDDName,VoucherDetails,(Select sum(TaxAmountExp) from AllVouchersDetails where " & _
            " AllVouchersDetails.VoucherID=ViewAllVouchers.VoucherID) as TaxAmountExp, VoucherTotal," & _
            "(Select Count(*) from AllVouchersDetails where " & _
            " AllVouchersDetails.VoucherID=ViewAllVouchers.VoucherID) as CNO" & _
            " from dbo.ViewAllVouchers where BranchID =" & BranchID & " And FinancialID= " & FinancialID & "  And FrmValueVoucher=0 " & Condetion & " " & Order & " "
            ' The parameters gathered with the filters are attached to the select command before
            ' Fill runs.
            Ad = New SqlDataAdapter(CodeQuery, SqlConstring)
            Ad.SelectCommand.Parameters.AddRange(SqlParams.ToArray())
            cmd = New SqlCommandBuilder(Ad)
            ' Clearing first stops rows from an earlier search, and its old totals rows, from
            ' piling up.
            Tb.Clear()
            Ad.Fill(Tb, "ViewAllVouchers")
            Me.DGVINVOICE.DataSource = Tb.Tables("ViewAllVouchers")
            ' ADDTotal must run before MoveRow, so the current cell ends up on the appended totals
            ' row.
            ADDTotal()
            MoveRow()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' These run outside the Try, so the wait form closes after both success and an error
        ' message.
        Clsmain.DBOperation()
        FrmMsg.Close()


    End Sub
    ''' <summary>
    ''' Moves to the last row, which after ADDTotal is the totals row. Any failure, such as a
    ''' missing column, is ignored.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If Me.DGVINVOICE.Rows.Count > 0 Then
                Me.DGVINVOICE.CurrentCell = Me.DGVINVOICE.Item("VoucherCode", Me.DGVINVOICE.Rows.Count - 1)
            End If


        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' DataTable.Compute sums the column, and the result is converted through text and rounded to 2
    ''' places. For example, 100.456 and 50 give 150.46. An empty table yields DBNull, whose text ""
    ''' becomes 0 through Val.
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

            ' The separator row carries zero amounts, so it leaves the later sums unchanged. Its
            ' VoucherCode is DBNull, so the double-click handler skips it.
            Dim dr As DataRow = Tb.Tables("ViewAllVouchers").NewRow

            dr("ToAccID") = "========="
            dr("AccName") = "================"
            dr("DateGr") = "======="
            dr("MDDName") = "======="
            dr("VoucherDetails") = "================"
            dr("FromAccount") = "=========="
            dr("VoucherTotal") = 0
            dr("VoucherCode") = DBNull.Value
            dr("TaxAmountExp") = 0
            Tb.Tables("ViewAllVouchers").Rows.Add(dr)

            ' The totals row also leaves VoucherCode empty, so it cannot open a voucher. Its sums
            ' run over the real rows plus the zero separator.
            dr = Tb.Tables("ViewAllVouchers").NewRow
            dr("AccName") = Clsmain.GetMsg("TotalN")
            dr("VoucherTotal") = SumTotal("VoucherTotal")
            dr("TaxAmountExp") = SumTotal("TaxAmountExp")
            Tb.Tables("ViewAllVouchers").Rows.Add(dr)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The key still goes on to the base processing (menu shortcuts, MDI keys) after being handled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Each shortcut runs only when the matching button is enabled, so keys cannot bypass the
        ' permissions.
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

    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try
            ' Rows with an empty code, namely the separator and totals rows, do nothing. DBNull
            ' converts to "".
            If DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString <> "" Then
                ' A voucher with exactly one detail line opens in FrmPaymentVouchers; two or more
                ' open the composite form.
                If Val(DGVINVOICE.CurrentRow.Cells("CNO").Value.ToString) = 1 Then
                    Dim frm As New FrmPaymentVouchers()
                    ' The width is applied only when the "Vou" setting is not "0".
                    If Clsmain.GetSizeWForm("Vou") <> "0" Then
                        frm.Width = Clsmain.GetSizeWForm("Vou")
                    End If
                    Call frm.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString))
                    ' The voucher form opens as a sibling child of the same MDI parent.
                    frm.MdiParent = Me.MdiParent
                    frm.Show()
                Else
                    Dim frm As New FrmPaymentVouchersComposite()
                    If Clsmain.GetSizeWForm("Vou") <> "0" Then
                        frm.Width = Clsmain.GetSizeWForm("Vou")
                    End If
                    Call frm.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString))
                    frm.MdiParent = Me.MdiParent
                    frm.Show()
                End If

            Else : Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handling DataError stops the grid from showing its default error dialog for cells it cannot
    ''' format.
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
    ''' Picks the report file and title by language. It then hands Tb and its table name to
    ''' ClsReport with an empty Where, so the report holds exactly the grid's rows.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim Where As String = ""

            Dim Path As String = ""
            Dim Msg As String = ""
            If currentLanguage = "ar-Sa" Then
                Path = Application.StartupPath & "\ReportOfPaymentVouchers.rpt"
                Msg = " كشف سندات الصرف تجميعي من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
            ElseIf currentLanguage = "en-Us" Then
                Path = Application.StartupPath & "\ReportOfPaymentVouchersEng.rpt"
                Msg = "Report Payment Vouchers Summary From Date : " & DTFrom.Text & " To Date : " & DTTo.Text & ""
            End If

            ' The report receives the shared DataSet as the last search left it, so searching
            ' before printing matters.
            Dim ObjRep As New ClsReport
            ObjRep.SetvaluesForReport(Where, Tb, Path, "ViewAllVouchers")
            Dim frm As New FrmMainReport
            frm.GetValue(2, Msg)
            frm.Show()
        Catch ex As Exception
        End Try

    End Function


    Private Sub TxtFromNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFromNo.KeyPress, TxtToNo.KeyPress, TxtPurNo.KeyPress
        ' Lets through Enter (13), the null character (0), Backspace (8) and digits; every other
        ' key is swallowed.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtFromNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFromNo.TextChanged
    End Sub

    Private Sub TxtAmountFrom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAmountFrom.KeyPress, TxtAmountTo.KeyPress
        ' Amount boxes accept digits, '.' (46) and Backspace (8), but not Enter. Several dots are
        ' not blocked: "12.5.3" reaches the query as Val's 12.5.
        If (Asc(e.KeyChar) >= 48) And (Asc(e.KeyChar) <= 57) Then
            Exit Sub
        ElseIf ((Asc(e.KeyChar) = 46) Or (Asc(e.KeyChar) = 8)) Then
            Exit Sub
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TxtAmountFrom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmountFrom.TextChanged

    End Sub

    Private Sub FrmReportOfVouchersPayment_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The permission string must be loaded before SetThisFormPermissions, which reads it.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        ' Without the show right the first search runs only for a voucher form's Find (adjuR "1").
        If BtnShow.Enabled = True OrElse adjuR = "1" Then
            FillGridSearch()
        End If
    End Sub

    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        ' Errors from the dialog or from a value missing in the combo are skipped.
        On Error Resume Next
        Select Case e.KeyCode
            ' Pressing Ctrl opens the search dialog in mode "1". A result of "0" means nothing was
            ' picked, and the combo keeps its value.
            Case Keys.ControlKey
                Dim FrmSr As New FrmSearchData
                FrmSr.Frm = "1"
                FrmSr.ShowDialog()
                If FrmSr.NOR <> "0" Then

                    CmbCostCenter.SelectedValue = FrmSr.NOR
                End If
                CmbCostCenter.Focus()
        End Select

    End Sub

    Private Sub CmbCostCenter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCostCenter.SelectedIndexChanged

    End Sub

    Private Sub TxtToNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtToNo.TextChanged

    End Sub

    Private Sub CmbAccountName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbAccountName.KeyPress


    End Sub

    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            ' The same lookup in mode "2" for accounts. Unlike the cost-centre handler, focus is
            ' not restored to the combo afterwards.
            Case Keys.ControlKey
                Dim FrmSr As New FrmSearchData
                FrmSr.Frm = "2"
                FrmSr.ShowDialog()
                If FrmSr.NOR <> "0" Then
                    CmbAccountName.SelectedValue = FrmSr.NOR
                End If
        End Select

    End Sub

    Private Sub CmbAccountName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbAccountName.SelectedIndexChanged

    End Sub
End Class
