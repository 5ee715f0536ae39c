' Builds a VAT movement report for one financial period by merging up to four result sets into the
' single DataSet table "ViewAllInvoice": grouped invoice totals, tax journal entries, expense
' invoices with tax, and vouchers with tax. FillGridSearchInvoice is the entry point, run by the
' Show button, by F7 and when the form is first shown; it clears the table, runs the invoice
' query, then calls the journal, expense and voucher fills, each of which adds rows only for the
' combo settings it handles. Every row carries a FrmValue code. ADDTotal uses that code through
' SumTotal to append separator, per-category and net total rows, and the double-click handler uses
' it to open the source document. The grid binds to the same table and the print routine hands it
' to the report, so summary rows appear in both.
Imports System.Data.SqlClient
Public Class FrmReportOfMovementTax
    ''' <summary>
    ''' Shared helper object used for settings, translated captions, combo filling, cost-center
    ''' trees and lookups throughout the form.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses()
    ''' <summary>
    ''' Holds the one table "ViewAllInvoice" that all four fill methods append to and that the grid,
    ''' ADDTotal, SumTotal and the report all read, so its column set is fixed by the first query
    ''' that fills it.
    ''' </summary>
    Dim Tb As New DataSet
    ''' <summary>
    ''' Reused by every fill method; each method replaces it with a new adapter before filling, so
    ''' its contents only matter during the current fill.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    ''' <summary>
    ''' Rebuilt alongside each new adapter; it is only assigned in this form.
    ''' </summary>
    Dim cmd As SqlCommandBuilder


    ''' <summary>
    ''' Prepares the filter controls in a fixed order: the combos must be filled before their
    ''' indexes are set, and the branch must be selected before the cost-center list is built from
    ''' it.
    ''' </summary>
    Private Sub FrmReportOfMovementTax_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the start date is preset here, from the stored setting "D"; DTTo keeps the value it
        ' already has.
        DTFrom.Text = Clsmain.GetSetting("D")
        FillCombox()
        DUOrder.SelectedIndex = 0
        CmbTypeDoc.SelectedIndex = 0
        ' Setting CmbTax can raise CmbTax_SelectedIndexChanged, which resets CmbVAT, so CmbVAT
        ' must already be filled by FillCombox above.
        CmbTax.SelectedIndex = 0

        ' Called directly because setting SelectedValue in FillCombox does not count as a
        ' committed user selection; this builds the cost-center list for the default branch.
        Me.CmbBranchName_SelectionChangeCommitted(sender, e)
    End Sub

    ''' <summary>
    ''' Fills the account, branch and VAT-rate combos; all three calls share one DataSet and pass
    ''' the same "1" argument to filldataset.
    ''' </summary>
    Public Sub FillCombox()

        Dim strSQL As String
        Dim dtCombobox As New DataSet
        strSQL = ""

        ' Only accounts with MainOrSub=1 are offered; the selected AccID later filters invoices
        ' through ProviderCustomers and vouchers through ToAccID.
        strSQL = "SELECT AccID,AccName,AccNameEng  FROM TreeAccount where MainOrSub=1 "
        Clsmain.filldataset(CmbAccountName, dtCombobox, strSQL, "1")
        ' A value of 0 is what the fill methods test for ("0") to skip the account filter
        ' entirely.
        CmbAccountName.SelectedValue = 0

        strSQL = "SELECT BWCode,BWBrWaName,BWBrWaNameEng FROM BranchsAndWarehouse where BWType=0"
        Clsmain.filldataset(CmbBranchName, dtCombobox, strSQL, "1")
        ' Defaults to the session's BranchID; the fill methods add a BranchID condition whenever
        ' this value is not 0.
        CmbBranchName.SelectedValue = BranchID

        ' TaxPerItem is selected three times so the query has the same three-column shape as the
        ' account and branch queries. Ordering by CAST AS FLOAT sorts rates numerically, so 5
        ' comes before 15, whereas text ordering would put "15" first.
        strSQL = "SELECT TaxPerItem,TaxPerItem,TaxPerItem FROM AllInvoicesDetails Where TaxPerItem<>0 GROUP BY TaxPerItem ORDER BY CAST(TaxPerItem AS FLOAT)"
        Clsmain.filldataset(CmbVAT, dtCombobox, strSQL, "1")
        ' Every fill method treats index 0 as "no VAT-rate filter" and any other index as a filter
        ' on CmbVAT.Text.
        CmbVAT.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Moves the current cell to the InvoiceID cell of the last row, which after ADDTotal is the
    ''' net total row, so the grid scrolls to the bottom; with no rows nothing happens and any error
    ''' is ignored.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                Me.DGVINVOICE.CurrentCell = Me.DGVINVOICE.Item("InvoiceID", Me.DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Pressing Ctrl opens the shared search dialog in mode "1" and copies back the chosen code; a
    ''' result of "0" means nothing was picked and the selection is left alone.
    ''' </summary>
    Private Sub CmbCostCenter_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        ' Any error in the dialog or the assignment is skipped so a bad pick never interrupts
        ' typing in the combo.
        On Error Resume Next
        Select Case e.KeyCode

            Case Keys.ControlKey
                Dim frmCostCenter As New BasicData.FrmSearchData
                frmCostCenter.Frm = "1"
                frmCostCenter.ShowDialog()
                If frmCostCenter.NOR <> "0" Then
                    CmbCostCenter.SelectedValue = frmCostCenter.NOR

                End If
                ' Focus returns to the combo after the modal dialog closes so the user can keep
                ' working from the keyboard.
                CmbCostCenter.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Same Ctrl search pattern as the cost-center combo, using dialog mode "2" and writing the
    ''' result into the account combo.
    ''' </summary>
    Private Sub CmbAccountName_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim frmAccount As New BasicData.FrmSearchData
                frmAccount.Frm = "2"
                frmAccount.ShowDialog()
                If frmAccount.NOR <> "0" Then
                    CmbAccountName.SelectedValue = frmAccount.NOR
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same Ctrl search pattern using dialog mode "16" for branches; the chosen code becomes the
    ''' branch filter on the next Show.
    ''' </summary>
    Private Sub CmbBranchName_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBranchName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim frmAccount As New BasicData.FrmSearchData
                frmAccount.Frm = "16"
                frmAccount.ShowDialog()
                If frmAccount.NOR <> "0" Then
                    CmbBranchName.SelectedValue = frmAccount.NOR
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Renumbers the Sr column from 1 each time rows are added, walking every row until it meets
    ''' the separator row whose DateGr is "========", which ADDTotal inserts first; with three data
    ''' rows the result is 1, 2, 3 and the summary rows below stay unnumbered.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim i As Int32 = 1
            For Each DROW As DataGridViewRow In DGVINVOICE.Rows
                If DROW.IsNewRow = False Then
                    ' Stops the loop at the separator so totals and the net row never receive
                    ' serial numbers.
                    If DROW.Cells("DateGr").Value = "========" Then Exit Sub
                    DROW.Cells("Sr").Value = i
                    i = i + 1
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs the whole report: builds the invoice filter text, chooses one of the tax-type queries,
    ''' fills the table, appends the other three sources, binds the grid, adds totals and scrolls to
    ''' the end. Any exception is shown in a message box and the partially filled table stays in
    ''' place.
    ''' </summary>
    Private Sub FillGridSearchInvoice()
        Dim Show As New Classes.FrmPleaseWait
        Show.Show()
        ' Lets the wait form paint before the blocking database calls start on the UI thread.
        Application.DoEvents()
        Try

            Dim NameSub As String = ""
            Dim fromdate As String = ""
            Dim todate As String = ""
            ' These bounds are compared against DateGr concatenated with TimeIN, so the start is
            ' paired with 00:00 and the end with 23:59 to cover both whole days.
            fromdate = Format("yyyy/MM/dd HH:mm", DTFrom.Text + " 00:00")
            todate = Format("yyyy/MM/dd HH:mm", DTTo.Text + " 23:59")
            ' Picks the Arabic or English counterparty column by session language; the same name
            ' is used in the select list and the GROUP BY.
            If currentLanguage = "ar-Sa" Then
                NameSub = " PCName"
            ElseIf currentLanguage = "en-Us" Then
                NameSub = " PCNameEng"

            End If
            Dim PartID As String = ""

            ' With both numbers a range is used; with only the start number an exact match is
            ' used; a To number without a From number is ignored.
            If Not Me.TxtFromNo.Text = "" And Not Me.TxtToNo.Text = "" Then
                PartID += " And InvoiceID  BETWEEN @FromNo AND @ToNo"
            ElseIf Not Me.TxtFromNo.Text = "" Then
                PartID += " And InvoiceID  =@FromNo"
            End If

            ' Branch 0 means all branches, so no condition is added and @BranchID goes unused.
            If CmbBranchName.SelectedValue <> 0 Then
                PartID = PartID & " And BranchID=@BranchID"
            End If
            ' "/  /" is the date box text when nothing is entered, so the date range is applied
            ' only when both dates are filled.
            If DTFrom.Text.Trim <> "/  /" And DTTo.Text.Trim <> "/  /" Then
                PartID += " And DateGr +' '+ TimeIN  BETWEEN @FromDate AND @ToDate"
            End If
            ' Index 0 keeps all four invoice codes 9, 10, 12 and 13; indexes 1 to 4 keep one code
            ' each. Any later index restricts to FrmValue 100, outside that set, so the invoice
            ' query yields nothing for document types served by the journal, expense and voucher
            ' fills.
            If CmbTypeDoc.SelectedIndex = 0 Then
                PartID += "  And FrmValue in (9,10,12,13)"
            ElseIf CmbTypeDoc.SelectedIndex = 1 Then
                PartID += "  And FrmValue =9"
            ElseIf CmbTypeDoc.SelectedIndex = 2 Then
                PartID += "  And FrmValue =10"
            ElseIf CmbTypeDoc.SelectedIndex = 3 Then
                PartID += "  And FrmValue =12"
            ElseIf CmbTypeDoc.SelectedIndex = 4 Then
                PartID += "  And FrmValue =13"
            Else
                PartID += "  And FrmValue =100"
            End If
            ' Accounts are matched through the customers and providers linked to them, so invoices
            ' are filtered by their PrCuID rather than by an account column.
            If CmbAccountName.SelectedValue = "0" Then
            Else
                PartID = PartID & "  And PrCuID In (Select ProviderCustomerID from ProviderCustomers where AccID =@AccID)"

            End If

            ' The tax number filter is exact and applies only when the box holds non-blank text.
            If Not TxtTaxNo.Text.Trim = "" Then
                PartID += "  And TaxNo  =@TaxNo"

            End If


            ' LoadTreeCostCenter supplies the list that goes inside IN (...), so the selected cost
            ' center is matched together with whatever that tree call returns.
            If CmbCostCenter.SelectedValue = "0" Then
            Else
                Dim tree As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                Dim PartID12 As String = " And CostCenterID  in (" & tree & ") "
                PartID += PartID12

            End If
            ' Compared with the text shown in CmbVAT, which comes from the distinct TaxPerItem
            ' values loaded in FillCombox.
            If CmbVAT.SelectedIndex <> 0 Then
                PartID += " And TaxPerItem=@VAT"
            End If
            ' Groups detail lines so each invoice yields one row whose Quantity, TotalInv and
            ' TaxAmount are sums over its lines; every non-aggregated select column has to appear
            ' here.
            PartID += " Group by InvoiceCode,BranchCode,InvNo,InvoiceID,DateGr,TimeIN,FrmValue,PayType," + NameSub + ",TaxNo,ProvInvNo,ReturnInvoiceID,BranchID,RInvNo"
            ' Ordering is appended after GROUP BY, so PartID must stay the last text in each
            ' query; index 0 sorts by branch and then by the numeric invoice id.
            If DUOrder.SelectedIndex = 0 Then
                PartID += " Order By BranchCode,Cast(InvoiceID as int)"
            ElseIf DUOrder.SelectedIndex = 1 Then
                PartID += " Order By DateGr,TimeIN"
            ElseIf DUOrder.SelectedIndex = 2 Then
                PartID += " Order By TotalInv"
            ElseIf DUOrder.SelectedIndex = 3 Then
                PartID += " Order By TaxAmount"
            End If
            ' Index 0 adds no tax condition: every invoice passing the PartID filter is listed.
            ' The select maps FrmValue 9, 10 and 12 to their captions and every other value to the
            ' purchase-return caption, shows PayType 0 as cash and anything else as credit, and
            ' TotalInv is line totals minus line discounts.
            If CmbTax.SelectedIndex = 0 Then
                Ad = New SqlDataAdapter("Select  InvoiceCode,InvNo as InvoiceID,DateGr,Case when FrmValue=9  then N'" & Clsmain.GetMsg("SalesInvoice") & "' when FrmValue=10 then N'" & Clsmain.GetMsg("RSalesInvoice") & "' when FrmValue=12 then N'" & Clsmain.GetMsg("PurchaseInvoice") & "' else N'" & Clsmain.GetMsg("RPurchaseInvoice") & "' end as TypeDoc,case when  PayType =0 then N'" & Clsmain.GetMsg("Cash") & "' else N'" & Clsmain.GetMsg("Credit") & "' End Type ," & NameSub & " as PCName,TaxNo,Case When FrmValue in (9,12) then  ProvInvNo else CONVERT(nvarchar(50), RInvNo) end As ProvInvNo,Sum(Quantity+QuantityBouns) as Quantity,Sum(TotalDetails-DiscountDetails) as TotalInv,Sum(TaxDetails) as TaxAmount,FrmValue,PayType,BranchID as BraID from ViewAllInvoice_InvoiceDetails where  FinancialID= " + FinancialID + " " + PartID + " ", SqlConstring)
            ElseIf CmbTax.SelectedIndex = 1 Then
                ' Sales and sales returns with PCType 0, a non-zero line tax and items flagged
                ' StatsTax=1. This is ANDed with the CmbTypeDoc filter, so choosing purchases
                ' (FrmValue=12) there together with this option returns no invoice rows.
                Ad = New SqlDataAdapter("Select  InvoiceCode,InvNo as InvoiceID,DateGr,Case when FrmValue=9  then N'" & Clsmain.GetMsg("SalesInvoice") & "' when FrmValue=10 then N'" & Clsmain.GetMsg("RSalesInvoice") & "' when FrmValue=12 then N'" & Clsmain.GetMsg("PurchaseInvoice") & "' else N'" & Clsmain.GetMsg("RPurchaseInvoice") & "' end as TypeDoc,case when  PayType =0 then N'" & Clsmain.GetMsg("Cash") & "' else N'" & Clsmain.GetMsg("Credit") & "' End Type ," & NameSub & " as PCName,TaxNo,Case When FrmValue in (9,12) then  ProvInvNo else CONVERT(nvarchar(50), RInvNo) end As ProvInvNo,Sum(Quantity+QuantityBouns) as Quantity,Sum(TotalDetails-DiscountDetails) as TotalInv,Sum(TaxDetails) as TaxAmount,FrmValue,PayType,BranchID as BraID from ViewAllInvoice_InvoiceDetails where  FinancialID= " + FinancialID + " and PCType =0 and  TaxDetails<>0  and ItemID in (Select ItemID from Items where StatsTax=1) and FrmValue in (9,10) " + PartID + " ", SqlConstring)
            ElseIf CmbTax.SelectedIndex = 2 Then
                ' Same sales scope with PCType 0 and StatsTax=1 items, but only lines whose tax is
                ' zero.
                Ad = New SqlDataAdapter("Select  InvoiceCode,InvNo as InvoiceID,DateGr,Case when FrmValue=9  then N'" & Clsmain.GetMsg("SalesInvoice") & "' when FrmValue=10 then N'" & Clsmain.GetMsg("RSalesInvoice") & "' when FrmValue=12 then N'" & Clsmain.GetMsg("PurchaseInvoice") & "' else N'" & Clsmain.GetMsg("RPurchaseInvoice") & "' end as TypeDoc,case when  PayType =0 then N'" & Clsmain.GetMsg("Cash") & "' else N'" & Clsmain.GetMsg("Credit") & "' End Type ," & NameSub & " as PCName,TaxNo,Case When FrmValue in (9,12) then  ProvInvNo else CONVERT(nvarchar(50), RInvNo) end As ProvInvNo,Sum(Quantity+QuantityBouns) as Quantity,Sum(TotalDetails-DiscountDetails) as TotalInv,Sum(TaxDetails) as TaxAmount,FrmValue,PayType,BranchID as BraID from ViewAllInvoice_InvoiceDetails where  FinancialID= " + FinancialID + " and PCType =0 and  TaxDetails=0   and ItemID in (Select ItemID from Items where StatsTax=1) and FrmValue in (9,10) " + PartID + " ", SqlConstring)
            ElseIf CmbTax.SelectedIndex = 3 Then
                ' Sales and returns with PCType 1 and StatsTax=1 items, regardless of the tax
                ' amount.
                Ad = New SqlDataAdapter("Select  InvoiceCode,InvNo as InvoiceID,DateGr,Case when FrmValue=9  then N'" & Clsmain.GetMsg("SalesInvoice") & "' when FrmValue=10 then N'" & Clsmain.GetMsg("RSalesInvoice") & "' when FrmValue=12 then N'" & Clsmain.GetMsg("PurchaseInvoice") & "' else N'" & Clsmain.GetMsg("RPurchaseInvoice") & "' end as TypeDoc,case when  PayType =0 then N'" & Clsmain.GetMsg("Cash") & "' else N'" & Clsmain.GetMsg("Credit") & "' End Type ," & NameSub & " as PCName,TaxNo,Case When FrmValue in (9,12) then  ProvInvNo else CONVERT(nvarchar(50), RInvNo) end As ProvInvNo,Sum(Quantity+QuantityBouns) as Quantity,Sum(TotalDetails-DiscountDetails) as TotalInv,Sum(TaxDetails) as TaxAmount,FrmValue,PayType,BranchID as BraID from ViewAllInvoice_InvoiceDetails where  FinancialID= " + FinancialID + " and PCType =1                     and ItemID in (Select ItemID from Items where StatsTax=1) and FrmValue in (9,10) " + PartID + " ", SqlConstring)
            ElseIf CmbTax.SelectedIndex = 4 Then
                ' Sales and returns of items with StatsTax=0 and zero line tax, with no PCType
                ' condition.
                Ad = New SqlDataAdapter("Select  InvoiceCode,InvNo as InvoiceID,DateGr,Case when FrmValue=9  then N'" & Clsmain.GetMsg("SalesInvoice") & "' when FrmValue=10 then N'" & Clsmain.GetMsg("RSalesInvoice") & "' when FrmValue=12 then N'" & Clsmain.GetMsg("PurchaseInvoice") & "' else N'" & Clsmain.GetMsg("RPurchaseInvoice") & "' end as TypeDoc,case when  PayType =0 then N'" & Clsmain.GetMsg("Cash") & "' else N'" & Clsmain.GetMsg("Credit") & "' End Type ," & NameSub & " as PCName,TaxNo,Case When FrmValue in (9,12) then  ProvInvNo else CONVERT(nvarchar(50), RInvNo) end As ProvInvNo,Sum(Quantity+QuantityBouns) as Quantity,Sum(TotalDetails-DiscountDetails) as TotalInv,Sum(TaxDetails) as TaxAmount,FrmValue,PayType,BranchID as BraID from ViewAllInvoice_InvoiceDetails where  FinancialID= " + FinancialID + "               and  TaxDetails=0   and ItemID in (Select ItemID from Items where StatsTax=0) and FrmValue in (9,10) " + PartID + " ", SqlConstring)
            ElseIf CmbTax.SelectedIndex = 5 Or CmbTax.SelectedIndex = 10 Or CmbTax.SelectedIndex = 11 Or CmbTax.SelectedIndex = 12 Then
                ' These four options are served by the journal, expense and voucher fills;
                ' FrmValue in (100) is ANDed with the type filter so the invoice query contributes
                ' no rows for them.
                Ad = New SqlDataAdapter("Select  InvoiceCode,InvNo as InvoiceID,DateGr,Case when FrmValue=9  then N'" & Clsmain.GetMsg("SalesInvoice") & "' when FrmValue=10 then N'" & Clsmain.GetMsg("RSalesInvoice") & "' when FrmValue=12 then N'" & Clsmain.GetMsg("PurchaseInvoice") & "' else N'" & Clsmain.GetMsg("RPurchaseInvoice") & "' end as TypeDoc,case when  PayType =0 then N'" & Clsmain.GetMsg("Cash") & "' else N'" & Clsmain.GetMsg("Credit") & "' End Type ," & NameSub & " as PCName,TaxNo,Case When FrmValue in (9,12) then  ProvInvNo else CONVERT(nvarchar(50), RInvNo) end As ProvInvNo,Sum(Quantity+QuantityBouns) as Quantity,Sum(TotalDetails-DiscountDetails) as TotalInv,Sum(TaxDetails) as TaxAmount,FrmValue,PayType,BranchID as BraID from ViewAllInvoice_InvoiceDetails where  FinancialID= " + FinancialID + "               and  TaxDetails=0   and ItemID in (Select ItemID from Items where StatsTax=0) and FrmValue in (100)  " + PartID + " ", SqlConstring)
            ElseIf CmbTax.SelectedIndex = 6 Then
                ' Purchase counterpart of option 1: purchases and purchase returns with PCType 0,
                ' non-zero tax and StatsTax=1 items.
                Ad = New SqlDataAdapter("Select  InvoiceCode,InvNo as InvoiceID,DateGr,Case when FrmValue=9  then N'" & Clsmain.GetMsg("SalesInvoice") & "' when FrmValue=10 then N'" & Clsmain.GetMsg("RSalesInvoice") & "' when FrmValue=12 then N'" & Clsmain.GetMsg("PurchaseInvoice") & "' else N'" & Clsmain.GetMsg("RPurchaseInvoice") & "' end as TypeDoc,case when  PayType =0 then N'" & Clsmain.GetMsg("Cash") & "' else N'" & Clsmain.GetMsg("Credit") & "' End Type ," & NameSub & " as PCName,TaxNo,Case When FrmValue in (9,12) then  ProvInvNo else CONVERT(nvarchar(50), RInvNo) end As ProvInvNo,Sum(Quantity+QuantityBouns) as Quantity,Sum(TotalDetails-DiscountDetails) as TotalInv,Sum(TaxDetails) as TaxAmount,FrmValue,PayType,BranchID as BraID from ViewAllInvoice_InvoiceDetails where  FinancialID= " + FinancialID + " and PCType =0 and  TaxDetails<>0  and ItemID in (Select ItemID from Items where StatsTax=1) and FrmValue in (12,13) " + PartID + " ", SqlConstring)
            ElseIf CmbTax.SelectedIndex = 7 Then
                ' Purchases and returns of StatsTax=1 items with zero tax, with no PCType
                ' condition.
                Ad = New SqlDataAdapter("Select  InvoiceCode,InvNo as InvoiceID,DateGr,Case when FrmValue=9  then N'" & Clsmain.GetMsg("SalesInvoice") & "' when FrmValue=10 then N'" & Clsmain.GetMsg("RSalesInvoice") & "' when FrmValue=12 then N'" & Clsmain.GetMsg("PurchaseInvoice") & "' else N'" & Clsmain.GetMsg("RPurchaseInvoice") & "' end as TypeDoc,case when  PayType =0 then N'" & Clsmain.GetMsg("Cash") & "' else N'" & Clsmain.GetMsg("Credit") & "' End Type ," & NameSub & " as PCName,TaxNo,Case When FrmValue in (9,12) then  ProvInvNo else CONVERT(nvarchar(50), RInvNo) end As ProvInvNo,Sum(Quantity+QuantityBouns) as Quantity,Sum(TotalDetails-DiscountDetails) as TotalInv,Sum(TaxDetails) as TaxAmount,FrmValue,PayType,BranchID as BraID from ViewAllInvoice_InvoiceDetails where  FinancialID= " + FinancialID + "               and  TaxDetails=0   and ItemID in (Select ItemID from Items where StatsTax=1) and FrmValue in (12,13) " + PartID + " ", SqlConstring)
            ElseIf CmbTax.SelectedIndex = 8 Then
                ' Purchases and returns with PCType 1, non-zero tax and StatsTax=1 items.
                Ad = New SqlDataAdapter("Select  InvoiceCode,InvNo as InvoiceID,DateGr,Case when FrmValue=9  then N'" & Clsmain.GetMsg("SalesInvoice") & "' when FrmValue=10 then N'" & Clsmain.GetMsg("RSalesInvoice") & "' when FrmValue=12 then N'" & Clsmain.GetMsg("PurchaseInvoice") & "' else N'" & Clsmain.GetMsg("RPurchaseInvoice") & "' end as TypeDoc,case when  PayType =0 then N'" & Clsmain.GetMsg("Cash") & "' else N'" & Clsmain.GetMsg("Credit") & "' End Type ," & NameSub & " as PCName,TaxNo,Case When FrmValue in (9,12) then  ProvInvNo else CONVERT(nvarchar(50), RInvNo) end As ProvInvNo,Sum(Quantity+QuantityBouns) as Quantity,Sum(TotalDetails-DiscountDetails) as TotalInv,Sum(TaxDetails) as TaxAmount,FrmValue,PayType,BranchID as BraID from ViewAllInvoice_InvoiceDetails where  FinancialID= " + FinancialID + " and PCType =1 and  TaxDetails<>0  and ItemID in (Select ItemID from Items where StatsTax=1) and FrmValue in (12,13) " + PartID + " ", SqlConstring)
            ElseIf CmbTax.SelectedIndex = 9 Then
                ' Purchases and returns of StatsTax=0 items with zero tax.
                Ad = New SqlDataAdapter("Select  InvoiceCode,InvNo as InvoiceID,DateGr,Case when FrmValue=9  then N'" & Clsmain.GetMsg("SalesInvoice") & "' when FrmValue=10 then N'" & Clsmain.GetMsg("RSalesInvoice") & "' when FrmValue=12 then N'" & Clsmain.GetMsg("PurchaseInvoice") & "' else N'" & Clsmain.GetMsg("RPurchaseInvoice") & "' end as TypeDoc,case when  PayType =0 then N'" & Clsmain.GetMsg("Cash") & "' else N'" & Clsmain.GetMsg("Credit") & "' End Type ," & NameSub & " as PCName,TaxNo,Case When FrmValue in (9,12) then  ProvInvNo else CONVERT(nvarchar(50), RInvNo) end As ProvInvNo,Sum(Quantity+QuantityBouns) as Quantity,Sum(TotalDetails-DiscountDetails) as TotalInv,Sum(TaxDetails) as TaxAmount,FrmValue,PayType,BranchID as BraID from ViewAllInvoice_InvoiceDetails where  FinancialID= " + FinancialID + "               and  TaxDetails=0   and ItemID in (Select ItemID from Items where StatsTax=0) and FrmValue in (12,13) " + PartID + " ", SqlConstring)
            End If


            cmd = New SqlCommandBuilder(Ad)
            ' Fill appends to an existing table, so the previous run's rows, including its summary
            ' rows, are removed before the new results are loaded.
            Tb.Clear()
            ' Every parameter is added even when its condition was not appended; parameters that
            ' the SQL does not reference are sent but not used.
            Ad.SelectCommand.Parameters.AddWithValue("@FromNo", TxtFromNo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@ToNo", TxtToNo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@TaxNo", TxtTaxNo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@FromDate", fromdate)
            Ad.SelectCommand.Parameters.AddWithValue("@ToDate", todate)
            ' If() substitutes DBNull when no branch is selected, and the account parameter below
            ' falls back to an empty string.
            Ad.SelectCommand.Parameters.AddWithValue("@BranchID", If(CmbBranchName.SelectedValue, DBNull.Value))
            Ad.SelectCommand.Parameters.AddWithValue("@AccID", If(CmbAccountName.SelectedValue, ""))
            Ad.SelectCommand.Parameters.AddWithValue("@VAT", CmbVAT.Text)
            ' The invoice rows create the table's columns; the later fills add rows under the same
            ' aliases, so their select lists must keep these column names.
            Ad.Fill(Tb, "ViewAllInvoice")

            ' The three extra sources are appended after the invoices, so the table holds blocks
            ' in the order invoices, journal entries, expenses, vouchers, each sorted only within
            ' its own block.
            FillGridSearchGaid()
            FillGridSearchExpenses()
            FillGridSearchVoucher()

            ' Binding happens after all fills so the grid shows the combined table; rows added
            ' later by ADDTotal appear through the same binding.
            DGVINVOICE.DataSource = Tb.Tables("ViewAllInvoice")

            ' Totals are computed from the rows already loaded, so this must run after every fill
            ' and before MoveRow scrolls to the last row.
            ADDTotal()
            MoveRow()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Placed after the Try block, so it runs whether the fill succeeded or failed.
        Clsmain.DBOperation()
        ' The Catch above catches every error, so the wait form is always closed.
        Show.Close()
    End Sub
    ''' <summary>
    ''' Adds posted journal entries of GaneralType 16 on one configured account as tax adjustment
    ''' rows, only when the document type is "all" (0) or journal (10).
    ''' </summary>
    Private Sub FillGridSearchGaid()
        Try
            Dim PartID As String = ""
            Dim PartIDBR As String = ""
            If (CmbTypeDoc.SelectedIndex = 0 Or CmbTypeDoc.SelectedIndex = 10) Then
                ' The branch condition is kept apart from PartID because PartID may end with ORDER
                ' BY and must be the last text in the query, while this clause sits in the middle
                ' of the WHERE.
                If CmbBranchName.SelectedValue <> "0" Then
                    PartIDBR = "" + " And BranchID=@BranchID"
                End If

                ' Tax option 0 takes every entry, 5 only credit entries, 10 only debit entries;
                ' any other option adds no journal rows at all.
                If CmbTax.SelectedIndex = 0 Then

                ElseIf CmbTax.SelectedIndex = 5 Then
                    PartID += " And CreditLocal>0"
                ElseIf CmbTax.SelectedIndex = 10 Then
                    PartID += " And DebitLocal>0"
                Else
                    Exit Sub
                End If

                If CmbCostCenter.SelectedValue = "0" Then
                Else
                    Dim tree As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                    Dim PartID12 As String = " And CostCenterID  in (" & tree & ") "
                    PartID += PartID12

                End If

                ' Index 2 adds no ordering for journal rows; index 3 orders by the combined debit
                ' and credit amount.
                If DUOrder.SelectedIndex = 0 Then
                    PartID += " Order By BranchCode,Cast(MoveCode as int)"
                ElseIf DUOrder.SelectedIndex = 1 Then
                    PartID += " Order By DateGrD,TimeGa"
                ElseIf DUOrder.SelectedIndex = 2 Then
                ElseIf DUOrder.SelectedIndex = 3 Then
                    PartID += " Order By DebitLocal+CreditLocal"
                End If
                Dim AcID As String = ""
                Dim fromdate As String = ""
                Dim todate As String = ""

                fromdate = Format("yyyy/MM/dd HH:mm", DTFrom.Text + " 00:00")
                todate = Format("yyyy/MM/dd HH:mm", DTTo.Text + " 23:59")
                ' The account comes from the MainAccCompany settings lookup with key 34 and is
                ' quoted so it can sit inside IN (...).
                AcID = "'" & Clsmain.GetEnter4("MainAccCompany", "AccountID", "AccountValue", 34) & "'"
                ' The date range is always applied here, unlike the other fills. Each entry
                ' becomes a pseudo-invoice row: FrmValue 1 when CreditLocal is positive, otherwise
                ' 2, and TaxAmount is the absolute difference, so credit 150 and debit 0 gives
                ' FrmValue 1 and TaxAmount 150, with Quantity and TotalInv fixed at 0.
                Ad = New SqlDataAdapter("Select  MoveCode as InvoiceCode,EntNo as InvoiceID,DateGrD as DateGr,N'" & Clsmain.GetMsg("VochersGaid") & "' as TypeDoc,'-----' as Type ,Details as PCName,'' as TaxNo,DocNo as ProvInvNo,0 as Quantity,0 as TotalInv, abs(CreditLocal-DebitLocal) as TaxAmount,Case when  CreditLocal>0 then 1 else 2 end as FrmValue,2 as PayType,BranchID as BraID  From ViewMovementsEntry where FinancialID=" + FinancialID + " And  DateGr +' '+ TimeGa BETWEEN @FromDate AND @ToDate and Done='True' " + PartIDBR + " and AccID in (" + AcID + ") and GaneralType in (16) " + PartID + "", SqlConstring)
                cmd = New SqlCommandBuilder(Ad)
                ' Only the date and branch parameters are supplied; number, account, tax number
                ' and VAT filters do not apply to journal rows.
                Ad.SelectCommand.Parameters.AddWithValue("@FromDate", fromdate)
                Ad.SelectCommand.Parameters.AddWithValue("@ToDate", todate)
                Ad.SelectCommand.Parameters.AddWithValue("@BranchID", If(CmbBranchName.SelectedValue, DBNull.Value))
                Ad.Fill(Tb, "ViewAllInvoice")

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds expense lines that carry tax, only for tax option 0 (all) or 11, mapping sales-related
    ''' expenses (TypeFrm 9) to FrmValue 19 and purchase-related ones (12) to 20.
    ''' </summary>
    Private Sub FillGridSearchExpenses()
        Try
            Dim PartID As String = ""
            If CmbTax.SelectedIndex = 0 Or CmbTax.SelectedIndex = 11 Then
                Dim NameSub As String = ""
                If currentLanguage = "ar-Sa" Then
                    NameSub = " AccExpName"
                ElseIf currentLanguage = "en-Us" Then
                    NameSub = " AccExpNameEng"
                End If
                ' Type 0 keeps both expense kinds, 5 only sales-related, 6 only purchase-related;
                ' any other type uses TypeFrm 100, outside the 9 and 12 pair.
                If CmbTypeDoc.SelectedIndex = 0 Then
                    PartID += " And TypeFrm in (9,12)"
                ElseIf CmbTypeDoc.SelectedIndex = 5 Then
                    PartID += " And TypeFrm in (9) "
                ElseIf CmbTypeDoc.SelectedIndex = 6 Then
                    PartID += " And TypeFrm in (12) "
                Else
                    PartID += " And TypeFrm in (100) "
                End If
                If CmbBranchName.SelectedValue <> 0 Then
                    PartID = PartID & " And BranchID=@BranchID"
                End If

                If Not Me.TxtFromNo.Text = "" And Not Me.TxtToNo.Text = "" Then
                    PartID += " And InvoiceID  BETWEEN @FromNo AND @ToNo"
                ElseIf Not Me.TxtFromNo.Text = "" Then
                    PartID += " And InvoiceID  =@FromNo"
                End If

                ' Compares DateGr alone, and the parameters below pass the raw date box text
                ' instead of the time-extended values used by the invoice and voucher fills.
                If DTFrom.Text.Trim <> "/  /" And DTTo.Text.Trim <> "/  /" Then
                    PartID += " And DateGr  BETWEEN @FromDate AND @ToDate"
                End If

                ' Expense rows are matched on their expense account column rather than through
                ' customers and providers.
                If CmbAccountName.SelectedValue = "0" Then
                Else
                    PartID = PartID & "  And AccIDExp =@AccID"

                End If

                If CmbCostCenter.SelectedValue = "0" Then
                Else
                    Dim tree As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                    Dim PartID12 As String = " And CostCenterID  in (" & tree & ") "
                    PartID += PartID12

                End If
                ' The VAT filter uses the expense tax percentage column PerTaxExp.
                If CmbVAT.SelectedIndex <> 0 Then
                    PartID += " And PerTaxExp=@VAT"
                End If
                If DUOrder.SelectedIndex = 0 Then
                    PartID += " Order By BranchCode,Cast(InvoiceID as int)"
                ElseIf DUOrder.SelectedIndex = 1 Then
                    PartID += " Order By DateGr"
                ElseIf DUOrder.SelectedIndex = 2 Then
                    PartID += " Order By Amount"
                ElseIf DUOrder.SelectedIndex = 3 Then
                    PartID += " Order By TaxAmountExp"
                End If

                ' TaxAmountExp>0 keeps only taxed expenses; TotalInv is the expense amount and
                ' TaxAmount its tax, with Quantity 0 and no counterparty invoice number.
                Ad = New SqlDataAdapter("Select  InvoiceCode,InvNo as InvoiceID,DateGr,Case when TypeFrm=9  then N'" & Clsmain.GetMsg("ExpSalesInvoice") & "' When TypeFrm=12 then N'" & Clsmain.GetMsg("ExpPurchaseInvoice") & "' end as TypeDoc,'-----' as Type ," & NameSub & " as PCName,TaxNo,'' as ProvInvNo,0 as Quantity,Amount as TotalInv,TaxAmountExp as TaxAmount,case When TypeFrm=9 then 19 else 20 end as FrmValue ,PayType,BranchID as BraID from View_ExpenssInvoice where  FinancialID= " + FinancialID + " and TaxAmountExp>0 " + PartID + " ", SqlConstring)
                cmd = New SqlCommandBuilder(Ad)
                Ad.SelectCommand.Parameters.AddWithValue("@FromNo", TxtFromNo.Text)
                Ad.SelectCommand.Parameters.AddWithValue("@ToNo", TxtToNo.Text)
                Ad.SelectCommand.Parameters.AddWithValue("@FromDate", DTFrom.Text)
                Ad.SelectCommand.Parameters.AddWithValue("@ToDate", DTTo.Text)
                Ad.SelectCommand.Parameters.AddWithValue("@BranchID", If(CmbBranchName.SelectedValue, DBNull.Value))
                Ad.SelectCommand.Parameters.AddWithValue("@AccID", If(CmbAccountName.SelectedValue, ""))
                Ad.SelectCommand.Parameters.AddWithValue("@VAT", CmbVAT.Text)

                Ad.Fill(Tb, "ViewAllInvoice")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds payment, receipt and discount vouchers that carry tax, for tax options 0, 1, 6, 11 and
    ''' 12, mapping them to FrmValue 14 (payment), 15 (receipt), 17 or 18 (discount by TypeDoc 1 or
    ''' otherwise).
    ''' </summary>
    Private Sub FillGridSearchVoucher()
        Try
            If CmbTax.SelectedIndex = 0 Or CmbTax.SelectedIndex = 1 Or CmbTax.SelectedIndex = 6 Or CmbTax.SelectedIndex = 11 Or CmbTax.SelectedIndex = 12 Then
                Dim PartID As String = ""
                Dim TypeRS As String = ""
                Dim TypeETRS As String = ""
                Dim fromdate As String = ""
                Dim todate As String = ""

                ' Both the counterparty column and the type-name column switch with the session
                ' language.
                If currentLanguage = "ar-Sa" Then
                    TypeRS = " ToAccount"
                    TypeETRS = " MDDName"
                ElseIf currentLanguage = "en-Us" Then
                    TypeRS = " ToAccountEng"
                    TypeETRS = " MDDNameEng"
                End If
                fromdate = Format("yyyy/MM/dd HH:mm", DTFrom.Text + " 00:00")
                todate = Format("yyyy/MM/dd HH:mm", DTTo.Text + " 23:59")
                ' Voucher rows are filtered by VoucherCode, using the same From/To rules as
                ' invoices.
                If Not Me.TxtFromNo.Text = "" And Not Me.TxtToNo.Text = "" Then
                    PartID += " And VoucherCode  BETWEEN @FromNo AND @ToNo"
                ElseIf Not Me.TxtFromNo.Text = "" Then
                    PartID += " And VoucherCode  =@FromNo"
                End If


                If CmbBranchName.SelectedValue <> 0 Then
                    PartID = PartID & " And BranchID=@BranchID"
                End If
                If DTFrom.Text.Trim <> "/  /" And DTTo.Text.Trim <> "/  /" Then
                    ' Here the time part comes from the DateVoucher column appended to DateGr.
                    PartID += " And DateGr +' '+ DateVoucher  BETWEEN @FromDate AND @ToDate"
                End If
                If CmbVAT.SelectedIndex <> 0 Then
                    PartID += " And PerTaxExp=@VAT"
                End If

                ' Document type 0 keeps all three voucher kinds, 7 payments, 8 receipts, 9
                ' discounts; any other type uses 100, outside 0 to 2.
                If CmbTypeDoc.SelectedIndex = 0 Then
                    PartID += "  And FrmValueVoucher in (0,1,2)"
                ElseIf CmbTypeDoc.SelectedIndex = 7 Then
                    PartID += "  And FrmValueVoucher=0"
                ElseIf CmbTypeDoc.SelectedIndex = 8 Then
                    PartID += "  And FrmValueVoucher=1"
                ElseIf CmbTypeDoc.SelectedIndex = 9 Then
                    PartID += "  And FrmValueVoucher=2"
                Else
                    PartID += "  And FrmValueVoucher=100"
                End If
                ' This tax condition is ANDed with the document-type one above, so type 7
                ' (payments) together with tax option 12 (FrmValueVoucher=1) yields no voucher
                ' rows. Options 1 and 6 keep discount vouchers of TypeDoc 1 and 2 respectively.
                If CmbTax.SelectedIndex = 0 Then
                    PartID += "  And FrmValueVoucher in (0,1,2)"
                ElseIf CmbTax.SelectedIndex = 1 Then
                    PartID += "  And FrmValueVoucher=2 and TypeDoc=1"
                ElseIf CmbTax.SelectedIndex = 6 Then
                    PartID += "  And FrmValueVoucher=2 and TypeDoc=2"
                ElseIf CmbTax.SelectedIndex = 11 Then
                    PartID += "  And FrmValueVoucher=0"
                ElseIf CmbTax.SelectedIndex = 12 Then
                    PartID += "  And FrmValueVoucher=1"
                End If
                If CmbAccountName.SelectedValue = "0" Then
                Else
                    ' Vouchers are matched on the account they are posted to.
                    PartID = PartID & "  And ToAccID =@AccID"

                End If

                If Not TxtTaxNo.Text.Trim = "" Then
                    PartID += "  And TaxNo  =@TaxNo"

                End If


                If CmbCostCenter.SelectedValue = "0" Then
                Else
                    Dim tree As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                    Dim PartID12 As String = " And CostCenterID  in (" & tree & ") "
                    PartID += PartID12

                End If
                If CmbVAT.SelectedIndex <> 0 Then
                    PartID += " And PerTaxExp=@VAT"
                End If


                If DUOrder.SelectedIndex = 0 Then
                    PartID += " Order By BranchCode,Cast(VoucherCode as int)"
                ElseIf DUOrder.SelectedIndex = 1 Then
                    PartID += " Order By DateGr,DateVoucher"
                ElseIf DUOrder.SelectedIndex = 2 Then
                    PartID += " Order By VoucherAmount"
                ElseIf DUOrder.SelectedIndex = 3 Then
                    PartID += " Order By TaxAmountExp"
                End If

                ' TotalInv is the voucher amount less its tax, so a voucher of 115 with tax 15
                ' shows TotalInv 100 and TaxAmount 15. Discount vouchers show the discount caption
                ' as Type; other vouchers show the language name column.
                Ad = New SqlDataAdapter("Select  VoucherID as InvoiceCode,VouNo as InvoiceID,DateGr,Case when FrmValueVoucher=0  then N'" & Clsmain.GetMsg("VochersPayment") & "' when FrmValueVoucher=1 then N'" & Clsmain.GetMsg("VochersRecipet") & "' when FrmValueVoucher=2 then case When TypeDoc=1 then N'" & Clsmain.GetMsg("VochersDiscountCu") & "' else N'" & Clsmain.GetMsg("VochersDiscountPr") & "' End End as TypeDoc,Case When FrmValueVoucher=2 then N'" & Clsmain.GetMsg("Discount") & "' else  " + TypeETRS + " End as Type ," + TypeRS + " as PCName,TaxNo,CheckNo as ProvInvNo,0 as Quantity,VoucherAmount-TaxAmountExp as TotalInv,TaxAmountExp as TaxAmount,Case When FrmValueVoucher=0 then 14 when FrmValueVoucher=1 then 15 when FrmValueVoucher=2 then case When TypeDoc=1 then 17 else 18 End  End as FrmValue,TypeDoc as PayType,BranchID as BraID from dbo.ViewAllVouchers_VouchersDetails where  FinancialID= " + FinancialID + " and TaxAmountExp>0 " + PartID + " ", SqlConstring)
                cmd = New SqlCommandBuilder(Ad)
                Ad.SelectCommand.Parameters.AddWithValue("@FromNo", TxtFromNo.Text)
                Ad.SelectCommand.Parameters.AddWithValue("@ToNo", TxtToNo.Text)
                Ad.SelectCommand.Parameters.AddWithValue("@TaxNo", TxtTaxNo.Text)
                Ad.SelectCommand.Parameters.AddWithValue("@FromDate", fromdate)
                Ad.SelectCommand.Parameters.AddWithValue("@ToDate", todate)
                Ad.SelectCommand.Parameters.AddWithValue("@BranchID", If(CmbBranchName.SelectedValue, DBNull.Value))
                Ad.SelectCommand.Parameters.AddWithValue("@AccID", If(CmbAccountName.SelectedValue, ""))
                Ad.SelectCommand.Parameters.AddWithValue("@VAT", CmbVAT.Text)

                Ad.Fill(Tb, "ViewAllInvoice")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sums column T over rows whose FrmValue is in the comma list FrmV and rounds to two places.
    ''' With no matching rows Compute returns DBNull, whose text converts to 0 through Val; any
    ''' error also yields 0.
    ''' </summary>
    Public Function SumTotal(ByVal T As String, ByVal FrmV As String)
        Try
            ' Summary rows added by ADDTotal have no FrmValue, so the IN filter never counts
            ' earlier totals into later ones.
            SumTotal = System.Math.Round(Val(Tb.Tables("ViewAllInvoice").Compute("Sum(" + T + ")", "FrmValue in (" & FrmV & ")").ToString), 2)
        Catch ex As Exception
            SumTotal = 0
        End Try
    End Function
    ''' <summary>
    ''' Colors only the PCName cell of summary rows: pink for "+++" rows (sales-side totals) and
    ''' light green for "---" rows (purchase and expense totals); every other row keeps the default
    ''' style and any error, such as on the new row, is ignored.
    ''' </summary>
    Private Sub DGVINVOICE_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try

            If DGVINVOICE.Rows(e.RowIndex).Cells("Type").Value = "+++" Then
                DGVINVOICE.Item(DGVINVOICE.Columns("PCName").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 192, 192)
            ElseIf DGVINVOICE.Rows(e.RowIndex).Cells("Type").Value = "---" Then
                DGVINVOICE.Item(DGVINVOICE.Columns("PCName").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(192, 255, 192)

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Appends the summary block to the shared table: a "========" separator, one total row per
    ''' category that matches both CmbTypeDoc and CmbTax, a line of filler characters, and a net
    ''' total row. Any exception stops the block where it occurred.
    ''' </summary>
    Private Sub ADDTotal()
        Try

            Dim DR As DataRow
            Dim TextVat As String = ""
            ' When a VAT rate is selected its text is appended to each category caption, so a rate
            ' of "5" produces " 5%".
            If CmbVAT.SelectedIndex <> 0 Then
                TextVat = " " & CmbVAT.Text & "%"

            End If
            ' This separator is the marker DGVINVOICE_RowsAdded stops at; its DateGr value must
            ' stay "========" for the numbering to end here.
            DR = Tb.Tables("ViewAllInvoice").NewRow

            DR("InvoiceID") = DBNull.Value
            DR("DateGr") = "========"
            DR("PCName") = "====================="
            DR("Type") = "======="
            DR("TaxNo") = "=============="
            DR("TypeDoc") = "==========="
            Tb.Tables("ViewAllInvoice").Rows.Add(DR)

            ' Sales total (FrmValue 9) is shown for document type all or sales and for the tax
            ' options that query sales, 0 to 4.
            If CmbTypeDoc.SelectedIndex = 1 Or CmbTypeDoc.SelectedIndex = 0 Then
                If CmbTax.SelectedIndex = 0 Or CmbTax.SelectedIndex = 1 Or CmbTax.SelectedIndex = 2 Or CmbTax.SelectedIndex = 3 Or CmbTax.SelectedIndex = 4 Then
                    DR = Tb.Tables("ViewAllInvoice").NewRow
                    DR("PCName") = Clsmain.GetMsg("TotalSalesVat") + TextVat
                    DR("TaxAmount") = SumTotal("TaxAmount", "9")
                    DR("TotalInv") = SumTotal("TotalInv", "9")
                    DR("Type") = "+++"
                    Tb.Tables("ViewAllInvoice").Rows.Add(DR)
                End If
            End If

            If CmbTypeDoc.SelectedIndex = 2 Or CmbTypeDoc.SelectedIndex = 0 Then
                If CmbTax.SelectedIndex = 0 Or CmbTax.SelectedIndex = 1 Or CmbTax.SelectedIndex = 2 Or CmbTax.SelectedIndex = 3 Or CmbTax.SelectedIndex = 4 Then
                    DR = Tb.Tables("ViewAllInvoice").NewRow
                    DR("PCName") = Clsmain.GetMsg("TotalReturnSalesVat") + TextVat
                    DR("TaxAmount") = SumTotal("TaxAmount", "10")
                    DR("TotalInv") = SumTotal("TotalInv", "10")
                    DR("Type") = "+++"

                    Tb.Tables("ViewAllInvoice").Rows.Add(DR)
                End If
            End If
            ' Sales-discount vouchers (17) share document type 9 with purchase discounts; this row
            ' shows only for tax options 0 and 1.
            If CmbTypeDoc.SelectedIndex = 9 Or CmbTypeDoc.SelectedIndex = 0 Then
                If CmbTax.SelectedIndex = 0 Or CmbTax.SelectedIndex = 1 Then
                    DR = Tb.Tables("ViewAllInvoice").NewRow
                    DR("PCName") = Clsmain.GetMsg("TotalSalesDiscountVat") + TextVat
                    DR("TaxAmount") = SumTotal("TaxAmount", "17")
                    DR("TotalInv") = SumTotal("TotalInv", "17")
                    DR("Type") = "+++"

                    Tb.Tables("ViewAllInvoice").Rows.Add(DR)
                End If
            End If

            ' Journal credits (FrmValue 1) get only a tax figure; TotalInv is fixed at 0 because
            ' journal rows carry no base amount.
            If CmbTypeDoc.SelectedIndex = 10 Or CmbTypeDoc.SelectedIndex = 0 Then
                If CmbTax.SelectedIndex = 0 Or CmbTax.SelectedIndex = 5 Then
                    DR = Tb.Tables("ViewAllInvoice").NewRow
                    DR("PCName") = Clsmain.GetMsg("TotalTaxUpdateSales")
                    DR("TaxAmount") = SumTotal("TaxAmount", "1")
                    DR("TotalInv") = 0
                    DR("Type") = "+++"
                    Tb.Tables("ViewAllInvoice").Rows.Add(DR)
                End If
            End If


            ' Receipt vouchers (15) are shown under document type 8 or all, with tax option 0 or
            ' 12.
            If CmbTypeDoc.SelectedIndex = 8 Or CmbTypeDoc.SelectedIndex = 0 Then
                If CmbTax.SelectedIndex = 0 Or CmbTax.SelectedIndex = 12 Then
                    DR = Tb.Tables("ViewAllInvoice").NewRow
                    DR("PCName") = Clsmain.GetMsg("IncomeTax") + TextVat
                    DR("TaxAmount") = SumTotal("TaxAmount", "15")
                    DR("TotalInv") = SumTotal("TotalInv", "15")
                    DR("Type") = "+++"

                    Tb.Tables("ViewAllInvoice").Rows.Add(DR)
                End If
            End If

            ' Purchase total (12) is shown for the purchase tax options 6 to 9 or for option 0.
            If CmbTypeDoc.SelectedIndex = 3 Or CmbTypeDoc.SelectedIndex = 0 Then
                If CmbTax.SelectedIndex = 0 Or CmbTax.SelectedIndex = 6 Or CmbTax.SelectedIndex = 7 Or CmbTax.SelectedIndex = 8 Or CmbTax.SelectedIndex = 9 Then
                    DR = Tb.Tables("ViewAllInvoice").NewRow
                    DR("PCName") = Clsmain.GetMsg("TotalPurchaseVat") + TextVat
                    DR("TaxAmount") = SumTotal("TaxAmount", "12")
                    DR("TotalInv") = SumTotal("TotalInv", "12")
                    DR("Type") = "---"
                    Tb.Tables("ViewAllInvoice").Rows.Add(DR)
                End If
            End If
            If CmbTypeDoc.SelectedIndex = 4 Or CmbTypeDoc.SelectedIndex = 0 Then
                If CmbTax.SelectedIndex = 0 Or CmbTax.SelectedIndex = 6 Or CmbTax.SelectedIndex = 7 Or CmbTax.SelectedIndex = 8 Or CmbTax.SelectedIndex = 9 Then
                    DR = Tb.Tables("ViewAllInvoice").NewRow
                    DR("PCName") = Clsmain.GetMsg("TotalReturnPurchaseVat") + TextVat
                    DR("TaxAmount") = SumTotal("TaxAmount", "13")
                    DR("TotalInv") = SumTotal("TotalInv", "13")
                    DR("Type") = "---"

                    Tb.Tables("ViewAllInvoice").Rows.Add(DR)
                End If
            End If

            ' Purchase-discount vouchers (18) are shown under document type 9 or all, with tax
            ' option 0 or 6.
            If CmbTypeDoc.SelectedIndex = 9 Or CmbTypeDoc.SelectedIndex = 0 Then
                If CmbTax.SelectedIndex = 0 Or CmbTax.SelectedIndex = 6 Then
                    DR = Tb.Tables("ViewAllInvoice").NewRow
                    DR("PCName") = Clsmain.GetMsg("TotalPurchaseDiscountVat") + TextVat
                    DR("TaxAmount") = SumTotal("TaxAmount", "18")
                    DR("TotalInv") = SumTotal("TotalInv", "18")
                    DR("Type") = "---"

                    Tb.Tables("ViewAllInvoice").Rows.Add(DR)
                End If
            End If
            ' Journal debits (FrmValue 2) mirror the credit row, again with TotalInv 0.
            If CmbTypeDoc.SelectedIndex = 10 Or CmbTypeDoc.SelectedIndex = 0 Then
                If CmbTax.SelectedIndex = 0 Or CmbTax.SelectedIndex = 10 Then
                    DR = Tb.Tables("ViewAllInvoice").NewRow
                    DR("PCName") = Clsmain.GetMsg("TotalTaxUpdatePurchases")
                    DR("TaxAmount") = SumTotal("TaxAmount", "2")
                    DR("TotalInv") = 0
                    DR("Type") = "---"
                    Tb.Tables("ViewAllInvoice").Rows.Add(DR)
                End If
            End If
            ' One combined row sums payment vouchers (14) with both expense kinds (19 and 20),
            ' shown for document types 5 to 7 or all and tax option 0 or 11.
            If CmbTypeDoc.SelectedIndex = 5 Or CmbTypeDoc.SelectedIndex = 6 Or CmbTypeDoc.SelectedIndex = 7 Or CmbTypeDoc.SelectedIndex = 0 Then
                If CmbTax.SelectedIndex = 0 Or CmbTax.SelectedIndex = 11 Then
                    DR = Tb.Tables("ViewAllInvoice").NewRow
                    DR("PCName") = Clsmain.GetMsg("ExpensesTax") + TextVat
                    DR("TaxAmount") = SumTotal("TaxAmount", "14,19,20")
                    DR("TotalInv") = SumTotal("TotalInv", "14,19,20")
                    DR("Type") = "---"
                    Tb.Tables("ViewAllInvoice").Rows.Add(DR)
                End If
            End If


            ' A visual divider row; InvoiceID is DBNull so a double-click on it opens nothing.
            DR = Tb.Tables("ViewAllInvoice").NewRow
            DR("InvoiceID") = DBNull.Value
            DR("DateGr") = "ــــــــــــــــــــــــ"
            DR("PCName") = "ـــــــــــــــــــــــــــــــــــــــــــــ"
            DR("Type") = "ــــــــــــــــــــ"
            DR("TaxNo") = "ــــــــــــــــــــــــــــــــــــــ"
            DR("TypeDoc") = "ـــــــــــــــــــــــــــــ"
            Tb.Tables("ViewAllInvoice").Rows.Add(DR)

            ' The net total row is always added, whatever the filters, and summary rows without
            ' FrmValue are again excluded from its sums.
            DR = Tb.Tables("ViewAllInvoice").NewRow
            DR("InvoiceID") = DBNull.Value
            DR("PCName") = Clsmain.GetMsg("TotalVat")
            ' Adds codes 1, 9, 13, 15 and 18 and subtracts 2, 10, 12, 14, 17, 19 and 20, a
            ' grouping that differs from the "+++" and "---" coloring for 10, 13, 17 and 18. With
            ' sales tax 150, sales-return tax 20 and purchase tax 60 the result is 150 - (20 + 60)
            ' = 70.
            DR("TaxAmount") = System.Math.Round(Val(SumTotal("TaxAmount", "1,9,13,15,18")) - Val(SumTotal("TaxAmount", "2,10,12,14,17,19,20")), 2)
            DR("TotalInv") = System.Math.Round(Val(SumTotal("TotalInv", "1,9,13,15,18")) - Val(SumTotal("TotalInv", "2,10,12,14,17,19,20")), 2)
            DR("Type") = "==="

            Tb.Tables("ViewAllInvoice").Rows.Add(DR)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' F7 runs the report and F4 prints, each only while its button is enabled, so disabling a
    ''' button also blocks its shortcut; Escape closes the form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F7 Then
            If Me.BtnShow.Enabled = True Then
                FillGridSearchInvoice()
            Else
            End If
        End If
        If keyData = Keys.F4 Then
            If Me.BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
            End If
        End If

        If keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function
    ''' <summary>
    ''' Looks for a child form of this form by name, compared without regard to case, and if found
    ''' shows it, brings it to the front and returns True.
    ''' </summary>
    Private Function NOtOpen(ByVal frm As String) As Boolean
        NOtOpen = False
        Dim f As Form

        For Each f In Me.MdiChildren
            If UCase(f.Name) = UCase(frm) Then
                NOtOpen = True
                f.Show()
                f.BringToFront()
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Opens the source document of a report row in a new child of this form's MDI parent, choosing
    ''' the form by the row's FrmValue. Invoice and expense codes have no branch here, so
    ''' double-clicking those rows opens nothing.
    ''' </summary>
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try

            ' Only rows from the session's branch can be opened; summary rows have no BraID and
            ' stop here.
            If DGVINVOICE.CurrentRow.Cells("BraID").Value.ToString = BranchID Then

            Else
                Exit Sub
            End If
            ' Rows with an empty InvoiceID, such as separators and the net total row, are skipped.
            If (DGVINVOICE.CurrentRow.Cells("InvoiceID").Value.ToString <> "") Then
                ' Discount vouchers (17 and 18) open the discount voucher form; GetInvoiceRef
                ' turns the displayed number into the reference that GetTypeAddj loads.
                If (DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = "17" Or DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = "18") Then

                    Dim FrmD As New FrmDiscountVouchers
                    If Clsmain.GetSizeWForm("Vou") <> "0" Then
                        FrmD.Width = Clsmain.GetSizeWForm("Vou")
                    End If
                    FrmD.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("InvoiceID").Value.ToString))
                    FrmD.MdiParent = Me.MdiParent
                    FrmD.Show()

                ElseIf (DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = "1" Or DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = "2") Then
                    ' Journal rows (1 and 2) open the movements entry form.
                    Dim FrmM As New FrmMovementsEntry
                    FrmM.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("InvoiceID").Value.ToString))
                    FrmM.MdiParent = Me.MdiParent
                    FrmM.Show()
                ElseIf (DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = "14") Then
                    ' A payment voucher with exactly one matching row for this branch and period
                    ' opens the single payment form; any other count opens the composite form.
                    If Clsmain.GetCount9("ViewAllVouchers_VouchersDetails", "VoucherCode", Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("InvoiceID").Value.ToString), "FrmValueVoucher", "0", "BranchID", BranchID, "FinancialID", FinancialID) = 1 Then
                        Dim FrmPV As New FrmPaymentVouchers
                        If Clsmain.GetSizeWForm("Vou") <> "0" Then
                            FrmPV.Width = Clsmain.GetSizeWForm("Vou")
                        End If
                        FrmPV.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("InvoiceID").Value.ToString))
                        FrmPV.MdiParent = Me.MdiParent
                        FrmPV.Show()
                    Else
                        Dim FrmP As New FrmPaymentVouchersComposite
                        If Clsmain.GetSizeWForm("Vou") <> "0" Then
                            FrmP.Width = Clsmain.GetSizeWForm("Vou")
                        End If
                        FrmP.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("InvoiceID").Value.ToString))
                        FrmP.MdiParent = Me.MdiParent
                        FrmP.Show()
                    End If


                ElseIf (DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = "15") Then
                    ' Receipt vouchers follow the same rule: a count of 1 opens the single receipt
                    ' form, otherwise the composite form.
                    If Clsmain.GetCount9("ViewAllVouchers_VouchersDetails", "VoucherCode", Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("InvoiceID").Value.ToString), "FrmValueVoucher", "1", "BranchID", BranchID, "FinancialID", FinancialID) = 1 Then
                        Dim FrmRV As New FrmReceiptVouchers
                        If Clsmain.GetSizeWForm("Vou") <> "0" Then
                            FrmRV.Width = Clsmain.GetSizeWForm("Vou")
                        End If
                        FrmRV.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("InvoiceID").Value.ToString))
                        FrmRV.MdiParent = Me.MdiParent
                        FrmRV.Show()
                    Else
                        Dim FrmR As New FrmReceiptVouchersComposite
                        If Clsmain.GetSizeWForm("Vou") <> "0" Then
                            FrmR.Width = Clsmain.GetSizeWForm("Vou")
                        End If
                        FrmR.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("InvoiceID").Value.ToString))
                        FrmR.MdiParent = Me.MdiParent
                        FrmR.Show()
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Having this handler, even empty, stops the grid from showing its default error dialog when a
    ''' cell value cannot be displayed, such as filler text in a typed column.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try

        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub
    ''' <summary>
    ''' Same report run as F7 and the form's Shown event.
    ''' </summary>
    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        FillGridSearchInvoice()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Prints the current contents of Tb, summary rows included, through the language-specific
    ''' report file beside the executable, with a title giving the date range and, when a tax option
    ''' other than 0 is chosen, that option's text on a second line. Errors are ignored.
    ''' </summary>
    Public Function BTNPRINTED()
        Try

            Dim Cust As String = ""
            Dim RPT As String = ""
            Dim Date1 As String = ""
            If currentLanguage = "ar-Sa" Then
                RPT = Application.StartupPath & "\ReportOfMovementTax.rpt"
                If CmbTax.SelectedIndex = 0 Then
                    Date1 = " تقرير حركة ضريبة القيمة المضافة من تاريخ  : " & DTFrom.Text & _
                        " إلى تاريخ : " & DTTo.Text & ""
                Else
                    Date1 = " تقرير حركة ضريبة القيمة المضافة من تاريخ  : " & DTFrom.Text & _
                          " إلى تاريخ : " & DTTo.Text & vbCr & CmbTax.Text
                End If

            ElseIf currentLanguage = "en-Us" Then
                RPT = Application.StartupPath & "\ReportOfMovementTaxEng.rpt"
                If CmbTax.SelectedIndex = 0 Then
                    Date1 = " Report Of VAT Movement From Date : " & DTFrom.Text & _
                        " To Date : " & DTTo.Text & ""
                Else

                    Date1 = " Report Of VAT Movement From Date : " & DTFrom.Text & _
                        " To Date : " & DTTo.Text & vbCr & CmbTax.Text
                End If
            End If

            ' The report reads the "ViewAllInvoice" table, so it shows whatever the last Show
            ' produced, not the filters currently on screen.
            Dim RP As New Reports.ClsReport()
            RP.SetvaluesForReport(Cust, Tb, RPT, "ViewAllInvoice")
            Dim Printing As New Reports.FrmMainReport
            Printing.GetValue(2, Date1)
            Printing.Show()
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Lets only Enter, null, Backspace and characters IsNumeric accepts into the invoice number
    ''' boxes, so the number filters receive digits.
    ''' </summary>
    Private Sub TxtFromNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFromNo.KeyPress, TxtToNo.KeyPress
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Enables branch selection only when the loaded permission string grants permission 372;
    ''' otherwise the user stays on the branch set in FillCombox.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim Clspermission As New Classes.ClsPermissions

        Me.CmbBranchName.Enabled = Clspermission.HasPermission(PermissionString, 372)
    End Sub

    ''' <summary>
    ''' Runs the report once with the default filters as soon as the form appears, then loads the
    ''' user's permissions for the selected branch and applies them; the first run therefore happens
    ''' before the branch combo can be locked.
    ''' </summary>
    Private Sub FrmReportOfMovementTax_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        FillGridSearchInvoice()
        ' Permissions are looked up per user and per branch, using the branch selected at this
        ' moment.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", CmbBranchName.SelectedValue)
        SetThisFormPermissions()

    End Sub

    ''' <summary>
    ''' Rebuilds the cost-center list for the committed branch; it also runs from Load for the
    ''' default branch.
    ''' </summary>
    Private Sub CmbBranchName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbBranchName.SelectionChangeCommitted
        Dim strSQL As String = ""

        Dim dtCombobox As New DataSet
        ' Branch "0" lists all cost centers. Otherwise only those with MBranchID equal to the
        ' selected branch are listed.
        If CmbBranchName.SelectedValue = "0" Then
            strSQL = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5"
        Else
            strSQL = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" + CmbBranchName.SelectedValue.ToString() + ""
        End If
        ' Loaded with the "2" argument, and the selection is reset to 0, which the fill methods
        ' treat as no cost-center filter.
        Clsmain.filldataset(CmbCostCenter, dtCombobox, strSQL, "2")
        CmbCostCenter.SelectedValue = 0
        ' When a fixed cost center is configured, the combo is locked to it, so every report is
        ' limited to that cost center's tree.
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If
    End Sub

    ''' <summary>
    ''' The VAT-rate combo is enabled only for tax options 1, 6, 8, 11 and 12; for any other option
    ''' it is reset to index 0 and disabled so a previously chosen rate cannot keep filtering the
    ''' results.
    ''' </summary>
    Private Sub CmbTax_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbTax.SelectedIndexChanged
        If CmbTax.SelectedIndex = 1 Or CmbTax.SelectedIndex = 6 Or CmbTax.SelectedIndex = 8 _
            Or CmbTax.SelectedIndex = 11 Or CmbTax.SelectedIndex = 12 Then
            CmbVAT.Enabled = True
        Else
            CmbVAT.SelectedIndex = 0
            CmbVAT.Enabled = False
        End If
    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub
End Class
