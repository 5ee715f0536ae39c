''' <summary>
''' Opens report layout files stored beside the executable, one clickable control per report. Each
''' handler appends a fixed .rpt file name to Application.StartupPath, keeps the result in
''' strReportPath and passes it to Process.Start, which opens the file in the program associated
''' with it. The handlers share only that field, so they can fire in any order. A key override makes
''' Enter act as Tab and Escape close the form.
''' </summary>
Public Class FrmReportDesign
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Holds only the most recently built path. Every handler overwrites it before using it, so no
    ''' handler relies on a value left by another click.
    ''' </summary>
    Dim strReportPath As String = ""
    Private Sub FrmReportDesign_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Enter moves focus to the next control as Tab would, and Escape closes the form. Escape is
    ''' handled here; every other key, Enter included, still goes on to the form's normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            ' SendKeys queues a Tab keystroke instead of moving focus at once, so focus moves
            ' after this call returns. Enter itself still falls through to the base call below.
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then
            Me.Close()
            ' Returning True marks Escape as handled, so the base class never processes a key for
            ' a form that is already closing.
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    Private Sub LSalasInvoice_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LSalasInvoice.LinkClicked
        ' StartupPath has no trailing backslash, which is why the file name starts with one. With
        ' a startup folder of C:\App, this yields C:\App\SalesInvoices.rpt.
        strReportPath = Application.StartupPath & "\SalesInvoices.rpt"
        ' If the file is missing or its extension has no associated program, Process.Start throws.
        ' There is no Try block, so the exception leaves the handler, and the same holds for every
        ' handler below.
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    Private Sub LRetrunSales_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LRetrunSales.LinkClicked
        strReportPath = Application.StartupPath & "\SalesReturnInvoices.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    Private Sub LQutotion_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LQutotion.LinkClicked
        strReportPath = Application.StartupPath & "\Quotations.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    Private Sub LBooking_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LBooking.LinkClicked
        strReportPath = Application.StartupPath & "\BookingInvoice.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    Private Sub LSalasCashier_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LSalasCashier.LinkClicked
        strReportPath = Application.StartupPath & "\SalesInvoicesCash.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    Private Sub LReturnSalesCashier_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LReturnSalesCashier.LinkClicked
        strReportPath = Application.StartupPath & "\SalesInvoicesReturnCash.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    Private Sub LPurchasesOrder_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LPurchasesOrder.LinkClicked
        strReportPath = Application.StartupPath & "\PurchasesOrder.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    Private Sub LPurchases_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LPurchases.LinkClicked
        strReportPath = Application.StartupPath & "\PurchasesInvoices.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    Private Sub LReturnPurchases_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LReturnPurchases.LinkClicked
        strReportPath = Application.StartupPath & "\PurchasesReturnInvoices.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    Private Sub LTransferBranch_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LTransferBranch.LinkClicked
        strReportPath = Application.StartupPath & "\TransferStocks.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    Private Sub LReceiptBranch_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LReceiptBranch.LinkClicked
        strReportPath = Application.StartupPath & "\ReceiveStocks.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    Private Sub LReceive_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LReceive.LinkClicked
        ' The file name is used exactly as written. It must match the file on disk character for
        ' character, or Process.Start fails to find it.
        strReportPath = Application.StartupPath & "\ReveiptVouchers.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    Private Sub LPayment_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LPayment.LinkClicked
        strReportPath = Application.StartupPath & "\PaymentVouchers.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    Private Sub LDiscount_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LDiscount.LinkClicked
        strReportPath = Application.StartupPath & "\DiscountVouchers.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    ''' <summary>
    ''' Handles Click rather than LinkClicked, so a click anywhere on the control opens the file,
    ''' not only a click on link text.
    ''' </summary>
    Private Sub LGaid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LGaid.Click
        strReportPath = Application.StartupPath & "\MovementGaid.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    ''' <summary>
    ''' Like LGaid, this handler reacts to a plain Click event, so the label behaves as a link even
    ''' though it is not a LinkLabel.
    ''' </summary>
    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click
        strReportPath = Application.StartupPath & "\StatmentBalance.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub

    Private Sub LReportTax_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LReportTax.LinkClicked
        ' As in every handler here, the path is rebuilt from StartupPath on each click, so all
        ' report files are looked up in the executable's folder.
        strReportPath = Application.StartupPath & "\TaxBookDay.rpt"
        System.Diagnostics.Process.Start(strReportPath)
    End Sub
End Class
