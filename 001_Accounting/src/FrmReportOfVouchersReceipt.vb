' Searches the branch's receipt vouchers (FrmValueVoucher=1) for the current financial year, shows
' them in a grid with a separator row and a totals row, opens a chosen voucher on double-click,
' and prints the grid's data as a report. Load fills the filter combo boxes, and Shown then loads
' the user's permissions and runs the first search. FillGridSearch turns the filter controls into
' SQL text and parameters and refills Tb. It then calls ADDTotal and MoveRow. Tb is shared by the
' search, the totals and printing, so a printout shows the last search with its added rows.
Imports Classes
Imports BasicData

Public Class FrmReportOfVouchersReceipt
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Refilled by each search. Its "ViewAllVouchers" table is both the grid's data source and the
    ''' data handed to the report.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' Set through GetTypeAddjR before the form is shown. The value "1" lets Shown run the first
    ''' search even without the show permission.
    ''' </summary>
    Dim adjuR As String = ""
    ''' <summary>
    ''' Copied into TxtPurNo on Load, so a caller that sets it before Show gets a first search
    ''' filtered by that invoice number.
    ''' </summary>
    Public InvID As String = ""

    Private Sub FrmReportOfVouchersReceipt_Load(sender As Object, e As EventArgs) Handles Me.Load
        DTFrom.Text = Clsmain.GetSetting("D")
        FillComboBoxes()
        ' FillGridSearch treats 0 as "no type filter". Order index 4 makes the default sort Order
        ' By DateGr.
        Me.CmbType.SelectedValue = 0
        Me.DUOrder.SelectedIndex = 4

        TxtPurNo.Text = InvID
    End Sub
    ''' <summary>
    ''' Every query fills a combo through filldataset with the shared Tbe dataset, and each combo is
    ''' then set to 0, which FillGridSearch reads as "no filter". The account list holds only
    ''' accounts that appear as FromAccID on this branch's receipt vouchers.
    ''' </summary>
    Sub FillComboBoxes()
        Dim Str As String
        Dim Tbe As New DataSet
        Str = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=1"
        Clsmain.filldataset(CmbType, Tbe, Str, "1")
        Me.CmbType.SelectedValue = 0

        Str = "SELECT AccID,AccName,AccNameEng FROM ViewChartOfAccount where BranchID=" & BranchID & " AND MainOrSub=1 and AccID in (Select FromAccID from AllVouchers where BranchID=" & BranchID & " and FrmValueVoucher=1)"
        Clsmain.filldataset(CmbAccountName, Tbe, Str, "1")
        Me.CmbAccountName.SelectedValue = 0

        Str = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & ""
        Clsmain.filldataset(CmbCostCenter, Tbe, Str, "1")
        Me.CmbCostCenter.SelectedValue = 0

        ' A user bound to a cost center, or below to a salesman (global value not "0"), gets a
        ' locked combo preset to it. Every search is therefore filtered by that value.
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If

        Str = "SELECT SalesManCode,SalName,SalNameEng FROM SalesManInfo where BranchID=" & BranchID & ""
        Clsmain.filldataset(CmbNameSalesman, Tbe, Str, "1")
        Me.CmbNameSalesman.SelectedValue = 0
        If SalesmanPosID <> "0" Then
            CmbNameSalesman.Enabled = False
            CmbNameSalesman.SelectedValue = SalesmanPosID
        End If

    End Sub
    ''' <summary>
    ''' Permission 264 governs the show button and F7, and 265 governs printing and F4. Shown calls
    ''' this only after PermissionString has been loaded.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim cls As New ClsPermissions
        BtnShow.Enabled = cls.HasPermission(PermissionString, 264)
        BtnPrint.Enabled = cls.HasPermission(PermissionString, 265)
    End Sub

    ''' <summary>
    ''' Only stores the value in adjuR and returns nothing. Callers must call it before the form is
    ''' shown for it to affect the first search.
    ''' </summary>
    Public Function GetTypeAddjR(ByVal Addj As String)
        adjuR = Addj
    End Function

    Private Sub FillGridSearch()
        ' DoEvents lets the wait form paint before the query blocks the UI thread. The Catch
        ' reports the error, and f.Close is always reached.
        Dim f As New Classes.FrmPleaseWait
        f.Show()
        Application.DoEvents()
        Try
            Dim Strfrom As String = ""
            Dim StrOrder As String = ""
            Dim NameCol As String = ""
            Dim NameCol2 As String = ""
            Dim NameCol3 As String = ""
            Dim SqlParams As New List(Of SqlClient.SqlParameter)

            ' Only these two languages set the name columns. With any other value the columns stay
            ' empty, the query fails, and the Catch reports the error.
            If currentLanguage = "ar-Sa" Then
                NameCol = " ToAccount"
                NameCol2 = " AccName"
                NameCol3 = " MDDName"
            ElseIf currentLanguage = "en-Us" Then
                NameCol = " ToAccountEng"
                NameCol2 = " AccNameEng"
                NameCol3 = " MDDNameEng"
            End If

            'Start Type Document
            If Me.CmbType.SelectedValue = 0 Then
            Else
                Strfrom = Strfrom & "  And TypeDoc=" & Me.CmbType.SelectedValue & ""
            End If
            'End Type Document
            'Start Cost CEnter
            If Me.CmbCostCenter.SelectedValue = "0" Then
            Else
                ' The string returned by LoadTreeCostCenter is placed as-is inside the IN (...)
                ' list.
                Dim strCost As String = Clsmain.LoadTreeCostCenter(Me.CmbCostCenter.SelectedValue, "")
                Dim StrTotalCC As String = " And CostCenterID  in (" & strCost & ") "
                Strfrom += StrTotalCC
            End If
            'End Cost CEnter

            If TxtPurNo.Text.Trim <> "" Then
                Strfrom += "  And InvoiceNo=@InvoiceNo"
                ' The KeyPress handler lets only digits into this box, so Val reads the whole
                ' number.
                SqlParams.Add(New SqlClient.SqlParameter("@InvoiceNo", Val(TxtPurNo.Text.Trim)))
            End If

            If CmbNameCustomers.Text <> "" Then
                ' The name column follows the language chosen above. The text is matched anywhere
                ' in the name, so "Ali" becomes the parameter "%Ali%".
                Strfrom += "  And  ToAccID in (Select AccID from TreeAccount Where " & NameCol2 & " like @CustomerName)"
                SqlParams.Add(New SqlClient.SqlParameter("@CustomerName", "%" & CmbNameCustomers.Text.Trim & "%"))
            End If


            ' Only the filters added so far go into the AllVouchersDetails subquery. The filters
            ' below apply to ViewAllVouchers columns directly. A header filter moved above this
            ' point would end up inside the detail subquery.
            If Strfrom <> "" Then
                Strfrom = "  And VoucherID in (Select VoucherID from AllVouchersDetails where VoucherID<>0" & "" & Strfrom & ")"
            End If

            'Start Amount
            If TxtAmountFrom.Text <> "" Then
                ' Matches the voucher total exactly, not as a range.
                Strfrom = Strfrom & " And VoucherTotal =" & Val(TxtAmountFrom.Text) & " "
            End If
            'End Amount
            'Start Date
            If DTFrom.Text.Trim <> "/  /" And DTTo.Text.Trim <> "/  /" Then
                Strfrom = Strfrom + " And DateGr  BETWEEN @DateFrom AND @DateTo"
                SqlParams.Add(New SqlClient.SqlParameter("@DateFrom", DTFrom.Text))
                SqlParams.Add(New SqlClient.SqlParameter("@DateTo", DTTo.Text))
            End If
            'End Date
            'Start No
            If TxtFromNo.Text <> "" And TxtToNo.Text <> "" Then
                Strfrom = Strfrom + " And VoucherCode  BETWEEN @FromNo AND @ToNo"
                SqlParams.Add(New SqlClient.SqlParameter("@FromNo", Val(TxtFromNo.Text)))
                SqlParams.Add(New SqlClient.SqlParameter("@ToNo", Val(TxtToNo.Text)))
            Else
                If TxtFromNo.Text <> "" Then
                    Strfrom = Strfrom & " And VoucherCode  =@FromNo"
                    SqlParams.Add(New SqlClient.SqlParameter("@FromNo", Val(TxtFromNo.Text)))
                End If
            End If
            'End No
            'Start Salesman
            If CmbNameSalesman.SelectedValue <> "0" Then
                Strfrom = Strfrom + "  And SalesManCode= " & CmbNameSalesman.SelectedValue & ""
            End If

            'End Salesman
            'Start Account
            If CmbAccountName.SelectedValue <> "0" Then
                ' The account id is compared as a quoted string.
                Strfrom = Strfrom + "  And FromAccID='" & CmbAccountName.SelectedValue & "'"
            End If
            'End Account
            'Start Order
            If DUOrder.SelectedIndex = 0 Then
                StrOrder = StrOrder + " Order By ViewAllVouchers." & NameCol2.Trim
            ElseIf DUOrder.SelectedIndex = 1 Then
                StrOrder = StrOrder + " ORDER BY VoucherTotal  DESC "
            ElseIf DUOrder.SelectedIndex = 2 Then
                StrOrder = StrOrder + " Order By VoucherTotal ASC"
            ElseIf DUOrder.SelectedIndex = 3 Then
                StrOrder = StrOrder + " Order By Cast(VoucherCode as int)"
            ElseIf DUOrder.SelectedIndex = 4 Then
                StrOrder = StrOrder + " Order By DateGr"
            ElseIf DUOrder.SelectedIndex = 5 Then
                StrOrder = StrOrder + " Order By RefDocNo"
            ElseIf DUOrder.SelectedIndex = 6 Then
                StrOrder = StrOrder + " Order By RefDocDate"
            End If
            'End Order
            Ad = New SqlClient.SqlDataAdapter("Select  ROW_NUMBER() OVER(" & StrOrder & ") as Sr,VouNo as VoucherCode,VoucherID,DateGr," & NameCol2 & " as FromAccount,(Select Case when Count(*) >1 then N'" & Clsmain.GetMsg("VoucherMult") & "' else min(ToAccID) end" & _
                                              " from ViewAllVouchers_VouchersDetails where ViewAllVouchers_VouchersDetails.VoucherID=ViewAllVouchers.VoucherID)  as ToAccID, (Select Case when Count(*) >1 then N'" & Clsmain.GetMsg("VoucherMult") & "' else min(" & _
                                              NameCol & ") end from ViewAllVouchers_VouchersDetails where" & _
                                              " ViewAllVouchers_VouchersDetails.VoucherID=ViewAllVouchers.VoucherID)  as AccName,(Select" & _
                                               " Case when Count(*) >1 then N'====' else min(" & NameCol3 & ") end " & _
                                              " from ViewAllVouchers_VouchersDetails where ViewAllVouchers_VouchersDetails.VoucherID=ViewAllVouchers.VoucherID)" & _
                                              " as MDDName,VoucherDetails,(Select sum(TaxAmountExp) from AllVouchersDetails where  AllVouchersDetails.VoucherID=ViewAllVouchers.VoucherID) as TaxAmountExp, VoucherTotal,(Select Count(*) from AllVouchersDetails where " & _
                                                 " AllVouchersDetails.VoucherID=ViewAllVouchers.VoucherID) as CNO from dbo.ViewAllVouchers where BranchID =" & BranchID & " And FinancialID= " & FinancialID & " And FrmValueVoucher=1 " & Strfrom & " " & StrOrder & " ", SqlConstring)
            ' In the query above, ToAccID and AccName show the VoucherMult message when a voucher
            ' has more than one detail line, and otherwise show that line's value. MDDName shows
            ' '====' in the same case. TaxAmountExp sums the detail lines, and CNO counts them for
            ' the double-click handler. The parameter names added here must match the placeholders
            ' built into Strfrom.
            Ad.SelectCommand.Parameters.AddRange(SqlParams.ToArray())
            cmd = New SqlClient.SqlCommandBuilder(Ad)
            ' Clearing first drops the previous search's rows, including its separator and totals
            ' rows, so they do not pile up.
            Tb.Clear()
            Ad.Fill(Tb, "ViewAllVouchers")
            Me.DGVINVOICE.DataSource = Tb.Tables("ViewAllVouchers")

            ' Totals are added after Fill, so they cover only the fetched rows. MoveRow runs last,
            ' so the selection lands on the totals row.
            ADDTotal()
            MoveRow()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Runs after both a successful search and a reported error, and just before the wait form
        ' closes.
        Clsmain.DBOperation()
        f.Close()
    End Sub
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                ' Selects the last row, which is the totals row when ADDTotal succeeded. Any error
                ' here, such as a missing column, is ignored.
                Me.DGVINVOICE.CurrentCell = Me.DGVINVOICE("VoucherCode", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sums column T with DataTable.Compute, reads the result through Val and rounds it to two
    ''' places. For example, 100.456 and 50 give 150.456, which rounds to 150.46. An empty sum reads
    ''' as 0, and a failing Compute also returns 0.
    ''' </summary>
    Public Function SumTotal(ByVal T As String)
        Try
            Return Math.Round(Val(Me.Tb.Tables("ViewAllVouchers").Compute("Sum(" & T & ")", String.Empty).ToString), 2)
        Catch ex As Exception
            Return 0

        End Try
    End Function
    ''' <summary>
    ''' Appends a separator row of "=" strings, then a totals row. The separator's amounts are 0, so
    ''' the sums taken after adding it are unchanged. The totals row leaves VoucherCode empty, which
    ''' makes the double-click handler ignore it. Any error skips the remaining rows silently.
    ''' </summary>
    Private Sub ADDTotal()
        Try
            Dim newRow As DataRow
            newRow = Tb.Tables("ViewAllVouchers").NewRow()
            newRow("ToAccID") = "========="
            newRow("AccName") = "================"
            newRow("DateGr") = "======="
            newRow("MDDName") = "======="
            newRow("VoucherDetails") = "================"
            newRow("FromAccount") = "=========="
            newRow("VoucherTotal") = 0
            newRow("VoucherCode") = 0
            newRow("TaxAmountExp") = 0
            Tb.Tables("ViewAllVouchers").Rows.Add(newRow)
            newRow = Tb.Tables("ViewAllVouchers").NewRow()
            newRow("AccName") = Me.Clsmain.GetMsg("TotalN")
            newRow("VoucherTotal") = Me.SumTotal("VoucherTotal")
            newRow("TaxAmountExp") = Me.SumTotal("TaxAmountExp")
            Tb.Tables("ViewAllVouchers").Rows.Add(newRow)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The keys still go on to the base processing after being handled.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F7 and F4 act only while the matching button is enabled, so the key shortcuts follow the
        ' same permissions as the buttons.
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
        If keyData = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        ' The totals row has no VoucherCode and the separator row has code 0; both are ignored.
        ' One detail line opens the simple receipt form. Several lines open the composite form.
        If Not DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString = "" AndAlso DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString <> "0" Then
            If Val(DGVINVOICE.CurrentRow.Cells("CNO").Value.ToString) = 1 Then
                Dim F As New FrmReceiptVouchers
                ' Both branches apply the saved "Vou" width setting when it is not "0". They then
                ' open the form as an MDI child of this form's parent, given the reference that
                ' GetInvoiceRef derives from the row's VoucherCode.
                If Clsmain.GetSizeWForm("Vou") <> "0" Then
                    F.Width = Clsmain.GetSizeWForm("Vou")
                End If
                F.GetTypeAddj(0, Clsmain.GetInvoiceRef(Me.DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString))
                F.MdiParent = Me.MdiParent
                F.Show()
            Else
                Dim F As New FrmReceiptVouchersComposite
                If Clsmain.GetSizeWForm("Vou") <> "0" Then
                    F.Width = Clsmain.GetSizeWForm("Vou")
                End If
                F.GetTypeAddj(0, Clsmain.GetInvoiceRef(Me.DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString))
                F.MdiParent = Me.MdiParent
                F.Show()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handling this event suppresses the grid's default error dialog for cells whose values do not
    ''' fit their column, such as text in the added rows.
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
    ''' Hands Tb, including the separator and totals rows, to the report together with a
    ''' language-specific .rpt file from the startup folder. The title embeds the current date-box
    ''' texts, not necessarily the dates of the last search. Errors, such as printing before any
    ''' search has filled the table, are swallowed.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim StrSql As String = ""
            Dim RptPath As String = ""
            Dim Title As String = ""
            If currentLanguage = "ar-Sa" Then
                RptPath = Application.StartupPath & "\ReportOfPaymentVouchers.rpt"
                Title = " كشف سندات القبض تجميعي  من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
            ElseIf currentLanguage = "en-Us" Then
                RptPath = Application.StartupPath & "\ReportOfPaymentVouchersEng.rpt"
                Title = "Report Reciept Vouchers Summary From Date : " & DTFrom.Text & " To Date : " & DTTo.Text & ""
            End If
            Dim Rpt As New Reports.ClsReport
            Rpt.SetvaluesForReport(StrSql, Tb, RptPath, "ViewAllVouchers")
            Dim FrmRpt As New Reports.FrmMainReport
            FrmRpt.GetValue(2, Title)
            FrmRpt.Show()
        Catch ex As Exception
        End Try
    End Function

    Private Sub TxtFromNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFromNo.KeyPress, TxtToNo.KeyPress, TxtPurNo.KeyPress
        ' Allows Enter (13), the null character (0), Backspace (8) and digits. This handler is
        ' shared by the from-number, to-number and invoice-number boxes.
        If Not (Asc(e.KeyChar) = 13 OrElse Asc(e.KeyChar) = 0 OrElse Asc(e.KeyChar) = 8 OrElse IsNumeric(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtFromNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFromNo.TextChanged

    End Sub

    Private Sub TxtAmountFrom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAmountFrom.KeyPress
        ' Allows digits (48–57), the period (46) and Backspace (8). Every other key is discarded.
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then
            Exit Sub
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Then
            Exit Sub
        End If
        e.Handled = True
    End Sub

    Private Sub TxtAmountFrom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmountFrom.TextChanged

    End Sub

    Private Sub FrmReportOfVouchersReceipt_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Loaded here rather than on Load, so permissions are read just before
        ' SetThisFormPermissions and the first search.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        ' Without the show right the first search runs only for a voucher form's Find (adjuR "1").
        If BtnShow.Enabled = True OrElse adjuR = "1" Then
            FillGridSearch()
        End If
    End Sub

    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        ' Pressing the Ctrl key opens the search dialog with code "1". NOR "0" means nothing was
        ' chosen. On Error Resume Next ignores any failure in the dialog or in setting the value.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim F As New FrmSearchData
                F.Frm = "1"
                F.ShowDialog()
                If F.NOR <> "0" Then
                    CmbCostCenter.SelectedValue = F.NOR
                End If
                CmbCostCenter.Focus()
        End Select
    End Sub

    Private Sub CmbNameSalesman_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbNameSalesman.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim F As New FrmSearchData
                ' Same pattern as the cost-center combo, with search code "26".
                F.Frm = "26"
                F.ShowDialog()
                If F.NOR <> "0" Then
                    CmbNameSalesman.SelectedValue = F.NOR
                End If
                CmbNameSalesman.Focus()
        End Select
    End Sub

    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim F As New FrmSearchData
                ' Same pattern with search code "2". Unlike the other two combos, this one does
                ' not refocus afterwards.
                F.Frm = "2"
                F.ShowDialog()
                If F.NOR <> "0" Then
                    CmbAccountName.SelectedValue = F.NOR
                End If
        End Select
    End Sub
End Class
