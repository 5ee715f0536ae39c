' Holds the save path and input handling of the system options form. SAVERECORD builds one
' parameterised INSERT or UPDATE from the form's controls and runs it. After a save that reports
' changed rows, it runs UPDATERECORDPOST to write the DGVPOST posting flags, CangeLang to write
' the current user's regional registry values, and then stores the language, the database name and
' the report type through Clsmain. Key-press handlers restrict what the numeric and path text
' boxes accept. Showing the form and switching tabs both call FillData, and the ChkPost click sets
' the same PostAuto cells that UPDATERECORDPOST later writes.
Imports System.Data.SqlClient
Imports Microsoft.Win32
Partial Public Class FrmOptionsSystem
    Inherits Form

    ''' <summary>
    ''' Saves the form's options to SettingSystem. When the table is empty it inserts one row;
    ''' otherwise it updates every row, since the UPDATE has no WHERE clause. Any exception is
    ''' reported in a message. The posting flags, registry values and language are written
    ''' only after a save that affects at least one row.
    ''' </summary>
    Public Sub SAVERECORD()
        Dim STR As String
        ' The count comes back as text and is compared with "0" both here and again before the
        ' insert-only parameters are added, so both choices rest on this single read.
        STR = Clsmain.MaxAccount("Select Count(*) from SettingSystem")
        Dim CONSTRING As SqlConnection
        Dim cmd As SqlCommand
        CONSTRING = New SqlConnection
        CONSTRING.ConnectionString = SqlConstring
        CONSTRING.Open()
        cmd = New SqlCommand
        cmd.Connection = CONSTRING
        cmd.CommandType = CommandType.Text
        Try
            If STR = "0" Then
                cmd.CommandText = "INSERT INTO [SettingSystem] " & _
"(PrintNameC,WarningDue,InvoiceReturn,WarningDays,afterDays,CeateBackupExitP,CreateBackupFDay,BackupPath,TypeCalendarNo,TybeLangeugeNo," & _
"CurrencyName,CurrencyPart,CurrencyCode,NamePrintInvoice,NamePrintVouchars,ChSelectPrint,BarcodeInvoice,ShowIcons,PostType,SerialInvoiceNo" & _
",ExpressInvoicePrint,ShowFormSalesman,InvoiceReturnCh,WarningDaysCh,SalesmanPrice,ItemSerail,ItemSerialGroup,AddWarehouseAuto,GaidOnly,RepDescGaid" & _
",TableInvoice,TypeIn,UpdatePirce,PrintOptionDoc,PriceTransferQty,ShowPaymentPos,SelectDepPos,BookingDay,TimeOrder,ExpireDate,QtyDeci" & _
",PriceDeci,PathArchiveDoc,PerSalesTax,ChRoundSales,ChCostCenter,ChTaxBounsSales,ChTaxBounsPurch,ChPriceTaxAdd,ChShowDetailsItem,ChShowSalesman" & _
",DayNoEditInvoice,GaidNoSerial,ShowDetailsForm,DayNoInstallement,ChRequsetQty,ActiveExpired,ActiveBatchNo,SerialBatchNo,UpdateWarehouseAuto,PrintSalesInvoice" & _
",BarcodeStock,AddItemWare,GaidCostTransfer,TypeCardNo,StatsCardNo,DisPercent,MinAmount,DisPoint,CashierUnder,SendSMSCusto,LetterPoint" & _
",TypePayPoint,PassWordUser,ChangeUserDoc)VALUES (@PrintNameC,@WarningDue,@InvoiceReturn,@WarningDays,@afterDays,@CeateBackupExitP,@CreateBackupFDay,@BackupPath,@TypeCalendarNo,@TybeLangeugeNo," & _
"@CurrencyName,@CurrencyPart,@CurrencyCode,@NamePrintInvoice,@NamePrintVouchars,@ChSelectPrint,@BarcodeInvoice,@ShowIcons,@PostType,@SerialInvoiceNo  " & _
",@ExpressInvoicePrint,@ShowFormSalesman,@InvoiceReturnCh,@WarningDaysCh,@SalesmanPrice,@ItemSerail,@ItemSerialGroup,@AddWarehouseAuto,@GaidOnly,@RepDescGaid" & _
",@TableInvoice,@TypeIn,@UpdatePirce,@PrintOptionDoc,@PriceTransferQty,@ShowPaymentPos,@SelectDepPos,@BookingDay,@TimeOrder,@ExpireDate,@QtyDeci" & _
",@PriceDeci,@PathArchiveDoc,@PerSalesTax,@ChRoundSales,@ChCostCenter,@ChTaxBounsSales,@ChTaxBounsPurch,@ChPriceTaxAdd,@ChShowDetailsItem,@ChShowSalesman" & _
",@DayNoEditInvoice,@GaidNoSerial,@ShowDetailsForm,@DayNoInstallement,@ChRequsetQty,@ActiveExpired,@ActiveBatchNo,@SerialBatchNo,@UpdateWarehouseAuto,@PrintSalesInvoice" & _
",@BarcodeStock,@AddItemWare,@GaidCostTransfer,@TypeCardNo,@StatsCardNo,@DisPercent,@MinAmount,@DisPoint,@CashierUnder,@SendSMSCusto,@LetterPoint" & _
",@TypePayPoint,@PassWordUser,@ChangeUserDoc)"
            Else
                cmd.CommandText = "Update SettingSystem Set PrintNameC=@PrintNameC,WarningDue=@WarningDue,InvoiceReturn=@InvoiceReturn,WarningDays=@WarningDays,afterDays=@afterDays,CeateBackupExitP=@CeateBackupExitP,CreateBackupFDay=@CreateBackupFDay,BackupPath=@BackupPath,TypeCalendarNo=@TypeCalendarNo,TybeLangeugeNo=@TybeLangeugeNo," & _
"CurrencyName=@CurrencyName,CurrencyPart=@CurrencyPart,CurrencyCode=@CurrencyCode,NamePrintInvoice=@NamePrintInvoice,NamePrintVouchars=@NamePrintVouchars,ChSelectPrint=@ChSelectPrint,BarcodeInvoice=@BarcodeInvoice,ShowIcons=@ShowIcons,PostType=@PostType,SerialInvoiceNo=@SerialInvoiceNo" & _
",ExpressInvoicePrint=@ExpressInvoicePrint,ShowFormSalesman=@ShowFormSalesman,InvoiceReturnCh=@InvoiceReturnCh,WarningDaysCh=@WarningDaysCh,SalesmanPrice=@SalesmanPrice,ItemSerail=@ItemSerail,ItemSerialGroup=@ItemSerialGroup,AddWarehouseAuto=@AddWarehouseAuto,GaidOnly=@GaidOnly,RepDescGaid=@RepDescGaid" & _
",TableInvoice=@TableInvoice,TypeIn=@TypeIn,UpdatePirce=@UpdatePirce,PrintOptionDoc=@PrintOptionDoc,PriceTransferQty=@PriceTransferQty,ShowPaymentPos=@ShowPaymentPos,SelectDepPos=@SelectDepPos,BookingDay=@BookingDay,TimeOrder=@TimeOrder,ExpireDate=@ExpireDate,QtyDeci=@QtyDeci" & _
",PriceDeci=@PriceDeci,PathArchiveDoc=@PathArchiveDoc,PerSalesTax=@PerSalesTax,ChRoundSales=@ChRoundSales,ChCostCenter=@ChCostCenter,ChTaxBounsSales=@ChTaxBounsSales,ChTaxBounsPurch=@ChTaxBounsPurch,ChPriceTaxAdd=@ChPriceTaxAdd,ChShowDetailsItem=@ChShowDetailsItem,ChShowSalesman=@ChShowSalesman" & _
",DayNoEditInvoice=@DayNoEditInvoice,GaidNoSerial=@GaidNoSerial,ShowDetailsForm=@ShowDetailsForm,DayNoInstallement=@DayNoInstallement,ChRequsetQty=@ChRequsetQty,ActiveExpired=@ActiveExpired,ActiveBatchNo=@ActiveBatchNo,SerialBatchNo=@SerialBatchNo,UpdateWarehouseAuto=@UpdateWarehouseAuto,PrintSalesInvoice=@PrintSalesInvoice" & _
",BarcodeStock=@BarcodeStock,AddItemWare=@AddItemWare,GaidCostTransfer=@GaidCostTransfer,ChangeUserDoc=@ChangeUserDoc"
            End If

            ' Parameters are filled by position, so each Add must stay directly before the
            ' Parameters(n) line that sets it. Adding a parameter in the middle shifts every later
            ' index and sends values to the wrong columns.
            cmd.Parameters.Add("@PrintNameC", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(0).Value = CKPrintNameC.Checked
            cmd.Parameters.Add("@WarningDue", SqlDbType.Bit).Direction = ParameterDirection.Input
            ' The form has no control for this column, so a save always resets it to false, in
            ' both the insert and the update.
            cmd.Parameters(1).Value = False
            cmd.Parameters.Add("@InvoiceReturn", SqlDbType.Bit).Direction = ParameterDirection.Input
            ' The flag is derived from the same box as afterDays. For example, "5" gives Val 5, so
            ' the flag is True and afterDays is 5, while an empty box gives Val 0, so the flag is
            ' False and afterDays is 0.
            If Val(TxtReturnInvoice.Text) > 0 Then
                cmd.Parameters(2).Value = True
            Else
                cmd.Parameters(2).Value = False
            End If
            cmd.Parameters.Add("@WarningDays", SqlDbType.Int).Direction = ParameterDirection.Input
            ' Val reads leading digits and stops at the first character it cannot parse, so "10x"
            ' is stored as 10 and "" as 0.
            cmd.Parameters(3).Value = Val(TxtDueInvoice.Text)
            cmd.Parameters.Add("@afterDays", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(4).Value = Val(TxtReturnInvoice.Text)
            cmd.Parameters.Add("@CeateBackupExitP", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(5).Value = CkCreateBEP.Checked
            cmd.Parameters.Add("@CreateBackupFDay", SqlDbType.Bit).Direction = ParameterDirection.Input
            ' This column is always written as 0 regardless of the form's state.
            cmd.Parameters(6).Value = 0
            cmd.Parameters.Add("@BackupPath", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Input
            cmd.Parameters(7).Value = TxtBackupPath.Text
            cmd.Parameters.Add("@TypeCalendarNo", SqlDbType.Int).Direction = ParameterDirection.Input
            ' SelectedIndex is stored as is, so -1 is saved when no item is selected. CangeLang
            ' treats index 0 separately and every other value as the second case.
            cmd.Parameters(8).Value = DUCalendar.SelectedIndex
            cmd.Parameters.Add("@TybeLangeugeNo", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(9).Value = DULanguege.SelectedIndex
            cmd.Parameters.Add("@CurrencyName", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' These five text columns are always cleared to empty strings on every save.
            cmd.Parameters(10).Value = ""
            cmd.Parameters.Add("@CurrencyPart", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(11).Value = ""
            cmd.Parameters.Add("@CurrencyCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(12).Value = ""
            cmd.Parameters.Add("@NamePrintInvoice", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters(13).Value = ""
            cmd.Parameters.Add("@NamePrintVouchars", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters(14).Value = ""
            cmd.Parameters.Add("@ChSelectPrint", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(15).Value = ChkPrintInvoice.Checked
            cmd.Parameters.Add("@BarcodeInvoice", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(16).Value = CBBarcode.Checked
            cmd.Parameters.Add("@ShowIcons", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(17).Value = ChICons.Checked
            cmd.Parameters.Add("@PostType", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(18).Value = ChkPost.Checked
            cmd.Parameters.Add("@SerialInvoiceNo", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(19).Value = ChkNotesGaid.Checked
            cmd.Parameters.Add("@ExpressInvoicePrint", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(20).Value = ChExpress.Checked
            cmd.Parameters.Add("@ShowFormSalesman", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(21).Value = ChShowFormCashier.Checked
            cmd.Parameters.Add("@InvoiceReturnCh", SqlDbType.Bit).Direction = ParameterDirection.Input
            ' The same derivation as @InvoiceReturn, applied to TxtDayChange: a value above 0 sets
            ' the flag and the number itself goes to WarningDaysCh.
            If Val(TxtDayChange.Text) > 0 Then
                cmd.Parameters(22).Value = True
            Else
                cmd.Parameters(22).Value = False
            End If
            cmd.Parameters.Add("@WarningDaysCh", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(23).Value = Val(TxtDayChange.Text)
            cmd.Parameters.Add("@SalesmanPrice", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(24).Value = CmbPrice.SelectedIndex
            cmd.Parameters.Add("@ItemSerail", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(25).Value = ChSerialItems.Checked
            cmd.Parameters.Add("@ItemSerialGroup", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(26).Value = ChSerialGroup.Checked
            cmd.Parameters.Add("@AddWarehouseAuto", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(27).Value = ChAddUnit.Checked
            cmd.Parameters.Add("@GaidOnly", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(28).Value = ChGaidOnly.Checked
            cmd.Parameters.Add("@RepDescGaid", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(29).Value = ChRepetDis.Checked
            cmd.Parameters.Add("@TableInvoice", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(30).Value = ChTableIn.Checked
            cmd.Parameters.Add("@TypeIn", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(31).Value = CmbType.SelectedIndex
            cmd.Parameters.Add("@UpdatePirce", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(32).Value = ChUpdatePrice.Checked
            cmd.Parameters.Add("@PrintOptionDoc", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(33).Value = ChOptionPrintDoc.Checked
            cmd.Parameters.Add("@PriceTransferQty", SqlDbType.Int).Direction = ParameterDirection.Input
            ' The combo index is shifted down by one before storing. For example, index 0 is
            ' stored as -1 and index 2 as 1, so any code that reads this column must add one back
            ' to select the matching item.
            cmd.Parameters(34).Value = CmbPriceTransfer.SelectedIndex - 1
            cmd.Parameters.Add("@ShowPaymentPos", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(35).Value = ChPaymentPos.Checked
            cmd.Parameters.Add("@SelectDepPos", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(36).Value = ChDep.Checked
            cmd.Parameters.Add("@BookingDay", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(37).Value = Val(TxtBookDay.Text)
            cmd.Parameters.Add("@TimeOrder", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
            ' The control's display text is saved verbatim as a string of up to 20 characters, so
            ' the stored format follows whatever TMClose shows.
            cmd.Parameters(38).Value = TMClose.Text
            cmd.Parameters.Add("@ExpireDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' The number produced by Val is written into a text column, so "30 days" is stored as
            ' 30 and an empty box as 0.
            cmd.Parameters(39).Value = Val(TxtExpirDate.Text)
            cmd.Parameters.Add("@QtyDeci", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
            ' Both decimal-place settings are saved as the combo text rather than an index.
            cmd.Parameters(40).Value = CmbQtyDei.Text
            cmd.Parameters.Add("@PriceDeci", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
            cmd.Parameters(41).Value = CmbPriceDei.Text
            cmd.Parameters.Add("@PathArchiveDoc", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters(42).Value = TxtArchivePath.Text
            cmd.Parameters.Add("@PerSalesTax", SqlDbType.Float).Direction = ParameterDirection.Input
            ' The tax percentage is stored as a float through Val, so "15" becomes 15 and "12.5"
            ' becomes 12.5.
            cmd.Parameters(43).Value = Val(TxtSalesTax.Text)
            cmd.Parameters.Add("@ChRoundSales", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(44).Value = ChRoundSales.Checked
            cmd.Parameters.Add("@ChCostCenter", SqlDbType.Bit).Direction = ParameterDirection.Input
            ' Both ChCostCenter and GaidCostTransfer are forced to True on every save and have no
            ' form control behind them.
            cmd.Parameters(45).Value = True
            cmd.Parameters.Add("@ChTaxBounsSales", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(46).Value = ChkTaxBounsSales.Checked
            cmd.Parameters.Add("@ChTaxBounsPurch", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(47).Value = ChkTaxBounsPurchase.Checked
            cmd.Parameters.Add("@ChPriceTaxAdd", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(48).Value = ChKPriceTax.Checked
            cmd.Parameters.Add("@ChShowDetailsItem", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(49).Value = "False"
            cmd.Parameters.Add("@ChShowSalesman", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(50).Value = "False"
            cmd.Parameters.Add("@DayNoEditInvoice", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(51).Value = Val(TxtDayPostNo.Text)
            cmd.Parameters.Add("@GaidNoSerial", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(52).Value = ChGaidSerialNo.Checked
            cmd.Parameters.Add("@ShowDetailsForm", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(53).Value = ChDetialDocForms.Checked
            cmd.Parameters.Add("@DayNoInstallement", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(54).Value = Val(TxtPayInstallNo.Text)
            cmd.Parameters.Add("@ChRequsetQty", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(55).Value = ChItemsPointQty.Checked
            cmd.Parameters.Add("@ActiveExpired", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(56).Value = ChExpiredItem.Checked
            cmd.Parameters.Add("@ActiveBatchNo", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(57).Value = ChBatchNo.Checked
            cmd.Parameters.Add("@SerialBatchNo", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(58).Value = ChSerialBatchNo.Checked
            cmd.Parameters.Add("@UpdateWarehouseAuto", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(59).Value = ChEditUnit.Checked
            cmd.Parameters.Add("@PrintSalesInvoice", SqlDbType.Bit).Direction = ParameterDirection.Input
            ' PrintSalesInvoice comes from ChPrintInvoice, while ChSelectPrint above comes from
            ' the differently named ChkPrintInvoice. These are two separate controls.
            cmd.Parameters(60).Value = ChPrintInvoice.Checked
            cmd.Parameters.Add("@BarcodeStock", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(61).Value = ChBarcodStock.Checked
            cmd.Parameters.Add("@AddItemWare", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(62).Value = ChAddWare.Checked
            cmd.Parameters.Add("@GaidCostTransfer", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(63).Value = True
            cmd.Parameters.Add("@ChangeUserDoc", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(64).Value = ChUserOld.Checked
            ' Parameters 65 to 74 are added only for the INSERT, because the UPDATE text does not
            ' reference those columns. A new row gets these fixed starting values, and an existing
            ' row keeps whatever it already holds.
            If STR = "0" Then
                cmd.Parameters.Add("@TypeCardNo", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(65).Value = 1
                cmd.Parameters.Add("@StatsCardNo", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(66).Value = 0
                cmd.Parameters.Add("@DisPercent", SqlDbType.Float).Direction = ParameterDirection.Input
                cmd.Parameters(67).Value = 0
                cmd.Parameters.Add("@MinAmount", SqlDbType.Float).Direction = ParameterDirection.Input
                cmd.Parameters(68).Value = 0
                cmd.Parameters.Add("@DisPoint", SqlDbType.Float).Direction = ParameterDirection.Input
                cmd.Parameters(69).Value = 0
                cmd.Parameters.Add("@CashierUnder", SqlDbType.NText).Direction = ParameterDirection.Input
                cmd.Parameters(70).Value = ""
                cmd.Parameters.Add("@SendSMSCusto", SqlDbType.Bit).Direction = ParameterDirection.Input
                cmd.Parameters(71).Value = False
                cmd.Parameters.Add("@LetterPoint", SqlDbType.NText).Direction = ParameterDirection.Input
                cmd.Parameters(72).Value = ""
                cmd.Parameters.Add("@TypePayPoint", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(73).Value = 0
                cmd.Parameters.Add("@PassWordUser", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters(74).Value = ""
            End If
            ' An INSERT returns 1. The UPDATE has no WHERE clause, so it returns the number of
            ' rows in the table and 0 if the table holds no rows when it runs.
            Dim status As Integer = cmd.ExecuteNonQuery()
            If status > 0 Then
                ' Everything after the save runs inside the same Try. If UPDATERECORDPOST
                ' rethrows, the settings row is already written, but the registry, the message and
                ' the per-user values are skipped, and the error is shown by the Catch below.
                UPDATERECORDPOST()
                CangeLang()
                MessageBox.Show(Clsmain.GetMsg("SaveSettingN"), Clsmain.GetMsg("HeaderRepN"))
                ' Index 0 maps to "ar-Sa" and every other index maps to "en-Us". The same index is
                ' also saved in the table as TybeLangeugeNo.
                If DULanguege.SelectedIndex = 0 Then
                    Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName(), "Lang", "ar-Sa")
                Else
                    Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName(), "Lang", "en-Us")
                End If
                Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName(), "DBAttandance", ListBoxNameDataBase.Text)
                ' The report type is passed as its index in text form, so index 2 becomes "2".
                Clsmain.SaveSetting(CStr(CmbTypeReport.SelectedIndex))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        ' The Catch does not rethrow, so this cleanup runs after both a successful save and a
        ' reported failure.
        cmd.Dispose()
        CONSTRING.Close()
    End Sub
    ''' <summary>
    ''' Writes each grid row's PostAuto value back to MainDataDefault, matched by MDDCode. It runs
    ''' one UPDATE per row, so a grid of 8 real rows issues 8 statements on this one connection,
    ''' with no transaction around them.
    ''' </summary>
    Private Sub UPDATERECORDPOST()
        Dim Cnnistion As SqlConnection
        Dim cmd As SqlCommand
        Cnnistion = New SqlConnection
        Cnnistion.ConnectionString = SqlConstring
        Cnnistion.Open()
        cmd = New SqlCommand

        cmd.Connection = Cnnistion
        cmd.CommandType = CommandType.Text
        Try
            cmd.Parameters.Clear()

            ' The placeholder row for new entries is skipped because it does not correspond to any
            ' MDDCode in the table.
            For Each r As DataGridViewRow In DGVPOST.Rows
                If Not (r.IsNewRow) Then
                    cmd.CommandText = "Update dbo.MainDataDefault set PostAuto =@PostAuto where MDDCode=@MDDCode"
                    ' The command object is reused, so its parameters are cleared on each pass.
                    ' Without this, the second Add of @PostAuto would duplicate the name and the
                    ' statement would fail.
                    cmd.Parameters.Clear()
                    ' AddWithValue infers the SQL type from the cell value, so the type sent
                    ' follows whatever value the grid holds in that cell.
                    cmd.Parameters.AddWithValue("@PostAuto", r.Cells("PostAuto").Value)
                    cmd.Parameters.AddWithValue("@MDDCode", r.Cells("MDDCode").Value)
                    Dim status As Integer = cmd.ExecuteNonQuery()
                End If
            Next
        Catch ex As Exception
            ' On any error the command and connection are released here first. The bare Throw then
            ' passes the original exception, with its stack trace, to SAVERECORD's Catch.
            cmd.Dispose()
            Cnnistion.Close()
            Throw
        End Try
        cmd.Dispose()
        Cnnistion.Close()
    End Sub
    ''' <summary>
    ''' Writes regional settings under the current user's Control Panel\International key. Index 0
    ''' of DUCalendar selects calendar type "2" with year-first date patterns, and any other index
    ''' selects "23" with day-first patterns. NumShape is set to "1" in both cases.
    ''' </summary>
    Public Sub CangeLang()
        If DUCalendar.SelectedIndex = 0 Then
            WriteToRegistry(RegistryHive.CurrentUser, "Control Panel\International", "iCalendarType", "2")
            WriteToRegistry(RegistryHive.CurrentUser, "Control Panel\International", "sLongDate", "yyyy/MM/dd")
            WriteToRegistry(RegistryHive.CurrentUser, "Control Panel\International", "sShortDate", "yyyy/MM/dd")
        Else
            WriteToRegistry(RegistryHive.CurrentUser, "Control Panel\International", "iCalendarType", "23")
            WriteToRegistry(RegistryHive.CurrentUser, "Control Panel\International", "sLongDate", "dd/MM/yyyy")
            WriteToRegistry(RegistryHive.CurrentUser, "Control Panel\International", "sShortDate", "dd/MM/yyyy")
        End If
        WriteToRegistry(RegistryHive.CurrentUser, "Control Panel\International", "NumShape", "1")
    End Sub
    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' One handler serves five day and number boxes. It allows Enter (13), the null character (0),
    ''' backspace (8) and characters IsNumeric accepts, which covers the digits, and it discards
    ''' everything else by setting Handled.
    ''' </summary>
    Private Sub TxtDueInvoice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtReturnInvoice.KeyPress, TxtDueInvoice.KeyPress, TxtDayChange.KeyPress, TxtDayPostNo.KeyPress, TxtPayInstallNo.KeyPress
        If (Asc(e.KeyChar) <> 13) AndAlso (Asc(e.KeyChar) <> 0) AndAlso (Asc(e.KeyChar) <> 8) AndAlso (Not IsNumeric(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The data is loaded when the form is first shown, not in the constructor.
    ''' </summary>
    Private Sub FrmOptionsSystem_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        FillData()
    End Sub
    ''' <summary>
    ''' Every key except backspace is swallowed, so the user can erase the backup path but cannot
    ''' type into it.
    ''' </summary>
    Private Sub TxtBackupPath_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBackupPath.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' TxtBookDay accepts digits (48 to 57), the period (46), backspace (8) and the percent sign
    ''' (37), and rejects all other keys. Whatever is typed is later reduced by Val when BookingDay
    ''' is saved.
    ''' </summary>
    Private Sub TxtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBookDay.KeyPress
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then Exit Sub
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 37 Then Exit Sub
        e.Handled = True
    End Sub
    Private Sub CmbPrice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPrice.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Every tab switch calls FillData again, so any unsaved edits the user made to controls that
    ''' FillData fills are overwritten on each switch.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        FillData()
    End Sub
    Private Sub ChkPost_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPost.CheckedChanged

    End Sub
    ''' <summary>
    ''' The value is set on every row in the grid, and UPDATERECORDPOST writes these cell values to
    ''' the table only when the form is saved.
    ''' </summary>
    Private Sub SelectALLTrue()
        For Each r As DataGridViewRow In DGVPOST.Rows
            r.Cells("PostAuto").Value = True
        Next
    End Sub
    Private Sub SelectALLFalse()
        For Each r As DataGridViewRow In DGVPOST.Rows
            r.Cells("PostAuto").Value = False
        Next
    End Sub
    ''' <summary>
    ''' Click is handled instead of CheckedChanged, so the grid is changed only by a user click, not
    ''' when code sets ChkPost.Checked. By the time Click fires, Checked already holds the new
    ''' state, which is the state copied to every row.
    ''' </summary>
    Private Sub ChkPost_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPost.Click
        If ChkPost.Checked Then
            SelectALLTrue()
        Else
            SelectALLFalse()
        End If
    End Sub

End Class
