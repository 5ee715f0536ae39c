' Lets the user choose a printer for each kind of printout (two invoice printers, two cashier
' printers, barcode, vouchers, reports), turn print options on or off, and enter a company name
' and cashier footer text. All values are stored per application through Clsmain, keyed by the
' application name and a fixed setting name. On load, LoadPrinter first fills every printer list
' with a "No Printer" entry at index 0 followed by the installed printers, and then ShowSetting
' selects the saved values. Saving writes an empty string for index 0 and the printer name
' otherwise, and loading maps an empty value back to index 0, so both methods must keep the same
' key names.
Imports Classes.ClsClasses
Public Class FrmPrintes
    ''' <summary>
    ''' Shared helper used for every setting read and write, for the application name that scopes
    ''' the settings, and for the localized message text.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    Dim X As Boolean = True

#Region "Load Setting"

    Private Sub FrmPrintes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The UI culture is switched before any list is filled or value is shown.
        My.Application.ChangeUICulture(currentLanguage)
        LoadPrinter()
        ' ShowSetting must run after LoadPrinter, because it selects index 0 or matches printer
        ' names, and both need the lists already filled.
        ShowSetting()
    End Sub

#End Region

    ''' <summary>
    ''' Builds the seven printer lists in the same order, so a given index names the same printer in
    ''' each list.
    ''' </summary>
    Public Sub LoadPrinter()
        Dim PrinterName As String
        Dim ps As Drawing.Printing.PrinterSettings
        ' Any exception here ends the fill silently, with no message to the user.
        Try
            Me.Cursor = Cursors.WaitCursor

            CmbPrintInvoice1.Items.Clear()
            CmbCashier1.Items.Clear()
            ps = New System.Drawing.Printing.PrinterSettings
            ' Index 0 is the "none" entry: saving maps it to an empty string, and loading maps an
            ' empty string back to it. With two printers installed, each list holds three items,
            ' and indexes 1 and 2 are the printers.
            CmbPrintInvoice1.Items.Add("No Printer- بدون طابعه")
            CmbPrintInvoice2.Items.Add("No Printer- بدون طابعه")
            CmbCashier1.Items.Add("No Printer- بدون طابعه")
            CmbCashier2.Items.Add("No Printer- بدون طابعه")
            CmbReport.Items.Add("No Printer- بدون طابعه")
            CmbVouchers.Items.Add("No Printer- بدون طابعه")
            CmbBarcde.Items.Add("No Printer- بدون طابعه")
            ' Printer names come from the printers installed on this machine.
            For Each PrinterName In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                CmbPrintInvoice1.Items.Add(PrinterName)
                CmbPrintInvoice2.Items.Add(PrinterName)
                CmbCashier1.Items.Add(PrinterName)
                CmbCashier2.Items.Add(PrinterName)
                CmbBarcde.Items.Add(PrinterName)
                CmbVouchers.Items.Add(PrinterName)
                CmbReport.Items.Add(PrinterName)
            Next
            Me.Cursor = Cursors.Default

            ' Every list starts on "No Printer", so it has a selection even when no saved value is
            ' found later.
            CmbPrintInvoice1.SelectedIndex = 0
            CmbPrintInvoice2.SelectedIndex = 0
            CmbCashier1.SelectedIndex = 0
            CmbCashier2.SelectedIndex = 0
            CmbBarcde.SelectedIndex = 0
            CmbReport.SelectedIndex = 0
            CmbVouchers.SelectedIndex = 0
        Catch ex As Exception
        End Try

    End Sub

#Region "PROCEDURE TO INSERT OR MODIFICATION RECORD"

    ''' <summary>
    ''' Saves each printer list as an empty string when "No Printer" is selected, or as the shown
    ''' printer name otherwise. Each check box is saved as CStr of its Boolean, which is "True" or
    ''' "False", and ShowSetting reads these back with CBool. The two text boxes are saved as typed.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        'CmbBarcode
        If CmbBarcde.SelectedIndex = 0 Then
            ' An empty value here means no printer. For example, index 0 saves "", while selecting
            ' "HP1" at index 1 saves "HP1".
            Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "printbarcode", "")
        Else
            Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "printbarcode", CmbBarcde.Text)
        End If
        'CmbCashier
        If CmbCashier1.SelectedIndex = 0 Then
            Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "printcashier", "")
        Else
            Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "printcashier", CmbCashier1.Text)
        End If
        'CmbCashier1
        If CmbCashier2.SelectedIndex = 0 Then
            Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "printcashier1", "")
        Else
            Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "printcashier1", CmbCashier2.Text)
        End If
        'CmbPrintInvoice
        If CmbPrintInvoice1.SelectedIndex = 0 Then
            Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "printinvoice", "")
        Else
            Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "printinvoice", CmbPrintInvoice1.Text)
        End If
        'CmbPrintInvoice2
        If CmbPrintInvoice2.SelectedIndex = 0 Then
            Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "printinvoice1", "")
        Else
            Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "printinvoice1", CmbPrintInvoice2.Text)
        End If
        'CmbVouchars
        If CmbVouchers.SelectedIndex = 0 Then
            Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "printvouchars", "")
        Else
            Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "printvouchars", CmbVouchers.Text)
        End If
        'CmbReport
        If CmbReport.SelectedIndex = 0 Then
            Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "printreport", "")
        Else
            Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "printreport", CmbReport.Text)
        End If
        'Chprintinvoice
        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "Chprintinvoice", CStr(ChPIn.Checked))
        'Chprintvouchars
        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "Chprintvouchars", CStr(ChVIn.Checked))
        'Company Name

        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "CompanyName", TxtCompanyName.Text)
        'txtunder
        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "CashierFooter", TxtUnder.Text)
        'ChprintQuotation
        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "ChprintQuotation", CStr(ChPQutatoin.Checked))
        'Chprintpuschases
        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "ChprintPurchases", CStr(ChPPurchase.Checked))
        'ChprintTransfer
        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "ChprintTransfer", CStr(ChPTransfer.Checked))

        'ChprintReceipt
        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "ChprintReceipt", CStr(ChPrintOutSales.Checked))
        'ChprintBarcode
        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "ChprintBarcode", CStr(ChPBarcode.Checked))
        'Barcode_Type_Setting
        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "TypeBarcode", CStr(ChBIn.Checked))
        'Barcode_standardtype_Setting
        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "StandBarcode", CStr(ChCIn.Checked))

        'Chreceiptcashier
        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "ChReceiptCashier", CStr(ChPrintReciveVou.Checked))
        'ChpaymentCasher
        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "ChPaymentCashier", CStr(ChPrintPayVou.Checked))
        'ChprintRePurchases
        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "ChprintRePurchases", CStr(ChRPPurchase.Checked))
        'ChprintReSales
        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "ChprintReSales", CStr(ChRPSales.Checked))

        ' The cashier print option is the last flag written, matching its place at the end of
        ' ShowSetting.
        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "ChprintCashier", CStr(ChCashIn.Checked))


        ' The confirmation text and title are looked up by key, so they follow the current
        ' language.
        MessageBox.Show(Clsmain.GetMsg("SaveSettingN"), Clsmain.GetMsg("HeaderRepN"))
    End Sub


#End Region

    ''' <summary>
    ''' The Save button and the F5 key both run the same save routine.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub

    ''' <summary>
    ''' A key whose action runs is handled here; every other key goes on to normal processing.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Enter moves focus to the next control, like Tab. The method does not return here, so the
        ' key still goes on to base processing.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        ' F5 saves only while the Save button is enabled. Returning True keeps the key from
        ' reaching the focused control.
        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
                Return True
            End If
        End If
        ' Escape closes the form only while the Exit button is enabled. Otherwise it falls through
        ' to normal processing.
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Reads each setting back into its control. An empty stored value selects "No Printer" or
    ''' clears the text box. Any other printer value is assigned to the list's Text, which selects
    ''' the item with that name.
    ''' </summary>
    Function ShowSetting()
        ' Any exception ends the method silently. CBool throws on an empty or non-Boolean string,
        ' so a flag that reads back that way leaves it and every later check box unchanged. The
        ' lists and text boxes, which are read first, have already been set by then.
        Try

            'CmbBarcode
            If Clsmain.GetRegValue(Clsmain.GetApplicationName, "printbarcode") = "" Then
                CmbBarcde.SelectedIndex = 0
            Else
                CmbBarcde.Text = Clsmain.GetRegValue(Clsmain.GetApplicationName, "printbarcode")
            End If
            'CmbCashier
            If Clsmain.GetRegValue(Clsmain.GetApplicationName, "printcashier") = "" Then
                CmbCashier1.SelectedIndex = 0
            Else
                CmbCashier1.Text = Clsmain.GetRegValue(Clsmain.GetApplicationName, "printcashier")
            End If
            'CmbCashier1
            If Clsmain.GetRegValue(Clsmain.GetApplicationName, "printcashier1") = "" Then
                CmbCashier2.SelectedIndex = 0
            Else
                CmbCashier2.Text = Clsmain.GetRegValue(Clsmain.GetApplicationName, "printcashier1")
            End If
            'CmbPrintInvoice
            If Clsmain.GetRegValue(Clsmain.GetApplicationName, "printinvoice") = "" Then
                CmbPrintInvoice1.SelectedIndex = 0
            Else
                CmbPrintInvoice1.Text = Clsmain.GetRegValue(Clsmain.GetApplicationName, "printinvoice")
            End If
            'CmbPrintInvoice2
            If Clsmain.GetRegValue(Clsmain.GetApplicationName, "printinvoice1") = "" Then
                CmbPrintInvoice2.SelectedIndex = 0
            Else
                CmbPrintInvoice2.Text = Clsmain.GetRegValue(Clsmain.GetApplicationName, "printinvoice1")
            End If
            'CompanyName
            If Clsmain.GetRegValue(Clsmain.GetApplicationName, "CompanyName") = "" Then
                ' An empty stored company name clears the box.
                TxtCompanyName.Text = ""
            Else
                TxtCompanyName.Text = Clsmain.GetRegValue(Clsmain.GetApplicationName, "CompanyName")
            End If
            'CmbVouchars
            If Clsmain.GetRegValue(Clsmain.GetApplicationName, "printvouchars") = "" Then
                CmbVouchers.SelectedIndex = 0
            Else
                CmbVouchers.Text = Clsmain.GetRegValue(Clsmain.GetApplicationName, "printvouchars")
            End If

            'CmbReport
            If Clsmain.GetRegValue(Clsmain.GetApplicationName, "printreport") = "" Then
                CmbReport.SelectedIndex = 0
            Else
                CmbReport.Text = Clsmain.GetRegValue(Clsmain.GetApplicationName, "printreport")
            End If
            'txtunder
            If Clsmain.GetRegValue(Clsmain.GetApplicationName, "CashierFooter") = "" Then
                ' An empty stored footer clears the box.
                TxtUnder.Text = ""
            Else
                TxtUnder.Text = Clsmain.GetRegValue(Clsmain.GetApplicationName, "CashierFooter")
            End If

            'Chprintinvoice
            ChPIn.Checked = CBool(Clsmain.GetRegValue(Clsmain.GetApplicationName, "Chprintinvoice"))
            'Chprintvouchars
            ChVIn.Checked = CBool(Clsmain.GetRegValue(Clsmain.GetApplicationName, "Chprintvouchars"))
            'ChprintQuotation
            ChPQutatoin.Checked = CBool(Clsmain.GetRegValue(Clsmain.GetApplicationName, "ChprintQuotation"))
            'Chprintpuschases
            ChPPurchase.Checked = CBool(Clsmain.GetRegValue(Clsmain.GetApplicationName, "ChprintPurchases"))
            'ChprintTransfer
            ChPTransfer.Checked = CBool(Clsmain.GetRegValue(Clsmain.GetApplicationName, "ChprintTransfer"))

            'ChprintReceipt
            ChPrintOutSales.Checked = CBool(Clsmain.GetRegValue(Clsmain.GetApplicationName, "ChprintReceipt"))
            'ChprintBarcode
            ChPBarcode.Checked = CBool(Clsmain.GetRegValue(Clsmain.GetApplicationName, "ChprintBarcode"))
            'Barcode_Type_Setting
            ChBIn.Checked = CBool(Clsmain.GetRegValue(Clsmain.GetApplicationName, "TypeBarcode"))
            'Barcode_standardtype_Setting
            ChCIn.Checked = CBool(Clsmain.GetRegValue(Clsmain.GetApplicationName, "StandBarcode"))

            'Chreceiptcashier
            ChPrintReciveVou.Checked = CBool(Clsmain.GetRegValue(Clsmain.GetApplicationName, "ChReceiptCashier"))
            'ChpaymentCasher
            ChPrintPayVou.Checked = CBool(Clsmain.GetRegValue(Clsmain.GetApplicationName, "ChPaymentCashier"))
            'ChprintRePurchases
            ChRPPurchase.Checked = CBool(Clsmain.GetRegValue(Clsmain.GetApplicationName, "ChprintRePurchases"))
            'ChprintReSales
            ChRPSales.Checked = CBool(Clsmain.GetRegValue(Clsmain.GetApplicationName, "ChprintReSales"))

            ' The cashier print option is read last, so it is set only if every earlier flag
            ' converted without error.
            ChCashIn.Checked = CBool(Clsmain.GetRegValue(Clsmain.GetApplicationName, "ChprintCashier"))


        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Closes the form without saving, like Escape. Unsaved changes to the controls are lost.
    ''' </summary>
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

End Class
