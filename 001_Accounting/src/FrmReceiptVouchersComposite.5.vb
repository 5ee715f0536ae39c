Imports System.Data.SqlClient

Partial Public Class FrmReceiptVouchersComposite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads, before Shown. The lists are filled first, then flipflop
    ''' mirrors the English layout, then GetSetting loads the values that PostDone and SaveRecord
    ''' read later (PostDayNo, CalnderID, ChangeUserNo). FillComboBoxes and GetCyrrency follow, and
    ''' CmbType is reset last so that no type is preselected until NEWRECORD sets type 1.
    ''' </summary>
    Private Sub FrmReceiptVouchersComposite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BGCOLOR()
        LblBrCode.Text = BranchCodeNo
        ' Only these two language codes fill the lists; the English branch also mirrors panel
        ' layouts.
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDName", "MDDValueNo", "MDDFrmValue", "1", "Order by MDDValueNo", CmbType)
            ' The same chart-of-accounts view and the same filter fill three targets. They differ
            ' only in the control that receives the list, so the source and receiving accounts
            ' offer identical choices.
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccName", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, AccountName)
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccName", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, CmbAccountNameFrom)
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccName", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, CmbAccountNameTo)
            Clsmain.FILLCOMBOBOX6("MainData", "MName", "MDCode", "MFrmValue", "5", CostCenter)
        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDNameEng", "MDDValueNo", "MDDFrmValue", "1", "Order by MDDValueNo", CmbType)
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccNameEng", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, AccountName)
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccNameEng", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, CmbAccountNameFrom)
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccNameEng", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, CmbAccountNameTo)
            Clsmain.FILLCOMBOBOX6("MainData", "MNameEng", "MDCode", "MFrmValue", "5", CostCenter)
            ' flipflop runs after the lists are filled and only for the English layout, so the
            ' Arabic layout keeps its designer positions.
            flipflop()
        End If
        GetSetting()
        FillComboBoxes()
        GetCyrrency()
        CmbType.SelectedValue = 0
    End Sub

    ''' <summary>
    ''' Copies the first row of SettingSystem into shared fields. CalnderID selects the date
    ''' conversion in SaveRecord. PostDayNo sets the edit window in PostDone. ChangeUserNo decides
    ''' whose UserID an edited voucher keeps. Any exception is swallowed, so these fields then keep
    ''' whatever values they already had.
    ''' </summary>
    Public Sub GetSetting()
        Try
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            cn.Open()
            cmd.CommandText = "SELECT * FROM  SettingSystem"
            Dim DR As SqlDataReader = cmd.ExecuteReader()
            ' Only the first row is read; an empty table leaves every field unchanged.
            If DR.Read Then
                CalnderID = Val(DR("TypeCalendarNo"))
                PostDayNo = Val(DR("DayNoEditInvoice").ToString)
                PerAm = Val(DR("PerSalesTax"))
                ' SaveRecord compares ChangeUserNo with the text "True", so the stored value must
                ' convert to exactly that text for the original author to be kept on edit.
                ChangeUserNo = DR("ChangeUserDoc")
            End If
            cmd.Dispose()
            DR.Close()
            cn.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads the local currency, the first Currency row with LocalOrForiegn = 0, into CurrName,
    ''' PartCurr and CurrCode using the current language's columns. Any other language leaves the
    ''' three fields unchanged. There is no Try here, so a connection or query failure propagates
    ''' out of the Load handler.
    ''' </summary>
    Public Sub GetCyrrency()
        Dim cn As New SqlConnection
        cn.ConnectionString = SqlConstring
        Dim cmd As New SqlCommand
        cmd.Connection = cn
        cn.Open()
        cmd.CommandText = "SELECT * FROM  Currency where LocalOrForiegn=0"
        Dim DR As SqlDataReader = cmd.ExecuteReader()
        If DR.Read Then
            If currentLanguage = "ar-Sa" Then
                CurrName = DR("CurrencyName")
                PartCurr = DR("CurrencyPart")
                CurrCode = DR("CurrencyCode")
            ElseIf currentLanguage = "en-Us" Then
                CurrName = DR("CurrencyNameEng")
                PartCurr = DR("CurrencyPartEng")
                CurrCode = DR("CurrencyCodeEng")
            End If
        End If
        cmd.Dispose()
        DR.Close()
        cn.Close()
    End Sub

    ''' <summary>
    ''' ColorConverter parses the stored colour name or code. A value it cannot parse, or a failed
    ''' lookup, is swallowed and the form keeps its current BackColor.
    ''' </summary>
    Public Sub BGCOLOR()
        Try
            Dim Conv As New System.Drawing.ColorConverter
            ' Receipt vouchers take their colour from SettingColor row 12.
            Me.BackColor = Conv.ConvertFromString(Clsmain.GetEnter4("SettingColor", "NameColor", "ID", "12"))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The grid keeps the stored ids in ToAccID and CostCenterID. This copies them into the
    ''' AccountName and CostCenter cells for display. The new-row placeholder has no data and is
    ''' skipped. It must run after FillGridAdju rebinds the grid.
    ''' </summary>
    Private Sub FillData()
        For Each row As DataGridViewRow In DGVINVOICE.Rows
            If Not row.IsNewRow Then
                row.Cells("AccountName").Value = row.Cells("ToAccID").Value
                row.Cells("CostCenter").Value = row.Cells("CostCenterID").Value
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills the salesman, cost centre and card type lists through Clsmain.filldataset with one
    ''' shared DataSet. Each list is then set to value 0, the same value the loaders use for "none".
    ''' </summary>
    Public Sub FillComboBoxes()
        Dim DsCombo As New DataSet, SQLSt As String = ""
        SQLSt = "SELECT SalesManCode,SalName,SalNameEng FROM SalesManInfo where  BranchID=" & BranchID & ""
        Clsmain.filldataset(CmbNameSalesman, DsCombo, SQLSt, "2")
        CmbNameSalesman.SelectedValue = 0
        ' The cost centre list leaves out every MDCode of this branch that appears as some row's
        ' PerNo. BranchID is concatenated into the SQL text rather than passed as a parameter.
        SQLSt = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & " and MDCode Not In (Select PerNo from MainData where MFrmValue=5 and MBranchID=" & BranchID & " )"
        Clsmain.filldataset(CmbCostCenter, DsCombo, SQLSt, "2")
        CmbCostCenter.SelectedValue = 0
        SQLSt = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=10"
        Clsmain.filldataset(CmbTypeCard, DsCombo, SQLSt, "2")
        CmbTypeCard.SelectedValue = 0
    End Sub

    ''' <summary>
    ''' Mirrors each control inside each top-level Panel horizontally: the new Left is the panel
    ''' width minus the old right edge. Example: a panel 500 wide with a control at Left 20 and
    ''' width 100 gives a new Left of 500 - 120 = 380. Only direct children of panels placed
    ''' directly on the form move. Controls nested deeper travel with their parent, but their own
    ''' layout is not mirrored.
    ''' </summary>
    Public Sub flipflop()
        For Each pnl As Control In Me.Controls
            If TypeOf pnl Is Panel Then
                For Each itm As Control In pnl.Controls
                    itm.Location = New System.Drawing.Point(Val(pnl.Width - (itm.Left + itm.Width)), itm.Top)
                Next
            End If
        Next
        ' The grid is set to left-to-right separately, because the loop above moves only controls
        ' inside panels.
        DGVINVOICE.RightToLeft = Windows.Forms.RightToLeft.No
    End Sub

    Private Sub FrmReceiptVouchersComposite_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' While a voucher is being entered, closing asks first; any answer but Yes keeps it open.
        If BtnSave.Enabled = True Then
            Dim Msgr As String = MessageBox.Show(Clsmain.GetMsg("CloseFormN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If Msgr = vbYes Then
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Permission strings are read before BTNENABLEDTRUE, because SetThisFormPermissions inside it
    ''' tests PermissionString. LisNo is then filled with this branch's receipt vouchers
    ''' (FrmValueVoucher 1), filtered by the same string, and the requested or the last voucher is
    ''' displayed.
    ''' </summary>
    Private Sub FrmReceiptVouchersComposite_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        Clsmain.FILLCOMBOBOXUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "1", LisNo, DocNoR, PermissionString)
        ' DocNoR comes from GetTypeAddj; a voucher the user may not see shows a message and the
        ' last voucher instead.
        If DocNoR.ToString <> "" Then
            ' Assigning Text selects the list item with that voucher code. If no item matches, the
            ' check below fails and the message is shown.
            LisNo.Text = DocNoR
            TxtID.Text = LisNo.SelectedValue
            If LisNo.Text = DocNoR.ToString And TxtID.Text <> "" Then
                GetInvoiceShow()
            Else
                MessageBox.Show(Clsmain.GetMsg("NotShowInvoie"), Clsmain.GetMsg("HeaderRepN"))
                BTNLASTRECORD()
            End If
        Else
            BTNLASTRECORD()
        End If
        ' Cleared so that the requested document is opened only by this first Shown.
        DocNoR = ""
    End Sub

    ''' <summary>
    ''' Runs last in GetInvoiceShow, after SetThisFormPermissions and PostDone, so when FYear is
    ''' True its lock overrides anything those two enabled.
    ''' </summary>
    Public Sub ArchiveFiles()
        If FYear = True Then
            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Assigns Enabled directly from each permission code, so it can switch buttons on as well as
    ''' off. It is called only in browse mode (BTNENABLEDTRUE, LoadDispayInvoices). BtnNew and
    ''' BtnRepuet share code 212. PostDone, which runs later, can only narrow Edit and Delete
    ''' further.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 212)
        BtnRepuet.Enabled = ClsPer.HasPermission(PermissionString, 212)
        BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 213)
        BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 214)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 215)
        BtnArchive.Enabled = ClsPer.HasPermission(PermissionString, 701)
        BtnFind.Enabled = ClsPer.HasPermission(PermissionString, 76)
        ' Without permission 790 a printed receipt cannot be printed again.
        If ClsPer.HasPermission(PermissionString, 790) = False Then
            ' LblCopyNo holds the PrintCopyNo read by LoadDispayInvoices, so a value above zero
            ' means the voucher has been printed before.
            If Val(LblCopyNo.Text) > 0 Then
                BtnPrint.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Call before the form is shown; the Shown handler opens DocNo.
    ''' </summary>
    Public Function GetTypeAddj(ByVal Addj As String, ByVal DocNo As String)
        adjuR = Addj
        DocNoR = DocNo
    End Function

    ''' <summary>
    ''' Loads the voucher whose VoucherID is in TxtID, limited to the current branch, financial year
    ''' and receipt type. It fills the header fields, then rebuilds the lines grid and reapplies the
    ''' button rules. Every exception is swallowed, so a failure partway through leaves the fields
    ''' already set from the new voucher and the rest from the previous one.
    ''' </summary>
    Private Sub LoadDispayInvoices()
        Try
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            cn.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            cmd.CommandText = "Select * from AllVouchers where BranchID=@BranchID and FinancialID=@FinancialID and FrmValueVoucher=1 and VoucherID=@VoucherID"
            cmd.Parameters.AddWithValue("@BranchID", BranchID)
            cmd.Parameters.AddWithValue("@FinancialID", FinancialID)
            cmd.Parameters.AddWithValue("@VoucherID", TxtID.Text)
            Dim DR As SqlDataReader = cmd.ExecuteReader
            If DR.Read() Then
                LblID.Text = DR("VoucherID").ToString
                TxtID.Text = DR("VoucherID").ToString
                TxtEntryNo.Text = DR("VoucherCode").ToString
                TxtTime.Text = DR("DateVoucher").ToString
                ' The header's FromAccID is the receiving account chosen in CmbAccountNameTo, the
                ' same column SaveRecord writes from that combo.
                CmbAccountNameTo.SelectedValue = DR("FromAccID").ToString
                TxtNote.Text = DR("VoucherDetails").ToString
                ' The total is shown through Clsmain.GetDis and read back through Clsmain.GetDisNo
                ' when saving or logging.
                TxtNet.Text = Clsmain.GetDis(Val(DR("VoucherTotal").ToString()))
                DTInvoice.Text = DR("DateGr").ToString
                ' A stored "0" becomes the integer 0, the same value FillComboBoxes selects for no
                ' salesman, so the combo shows an empty choice rather than failing to match the
                ' text "0".
                CmbNameSalesman.SelectedValue = If(DR("SalesManCode").ToString = "0", 0, DR("SalesManCode").ToString)
                TxtSalesmanNo.Text = DR("RefDocNo").ToString
                DTSalesman.Text = DR("RefDocDate").ToString
                LblCopyNo.Text = Val(DR("PrintCopyNo").ToString())
                ' Kept so that SaveRecord can write the original author back when ChangeUserNo is
                ' "True".
                UserOldNo = DR("UserID").ToString()
                ' PostGaid looks up the posting by TxtEntryNo, which was set a few lines above, so
                ' it must stay after that assignment.
                PostGaid(DR("UserID").ToString())
                ' Depends on CmbAccountNameTo having been set from FromAccID above.
                GetBalanceAcc()
            End If
            DR.Close()
            cn.Close()
            ' The grid is loaded even with no header row, so Tb always has its columns.
            FillGridAdju()
            FillData()
            SetThisFormPermissions()
            PostDone()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the shared table Tb from AllVouchersDetails for TxtID and binds it to the grid.
    ''' Tb.Clear removes rows but keeps the columns, so Fill reuses the existing schema. With no
    ''' lines the grid stays empty and the entry fields below keep their previous values.
    ''' </summary>
    Private Sub FillGridAdju()
        Ad = New SqlDataAdapter("Select ID,VoucherID,ToAccID,VoucherDescriptions,CheckNo,CheckDate,VoucherAmount,TypeDoc,InvoiceNo,CostCenterID,BankID,PerTaxExp,TaxAmountExp,PromissoryID,DocPromissoryID,BankCardTypeID,ComissCard from AllVouchersDetails where VoucherID =@VoucherID", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@VoucherID", TxtID.Text)
        cmd = New SqlCommandBuilder(Ad)
        Tb.Clear()
        Ad.Fill(Tb)
        DGVINVOICE.DataSource = Tb
        LblCountNo.Text = DGVINVOICE.Rows.Count
        ' The entry fields show the first line of the voucher.
        If Tb.Rows.Count > 0 Then
            TxtIDDe.Text = Tb.Rows(0)("ID").ToString()
            If currentLanguage = "ar-Sa" Then
                ' The account name is looked up in TreeAccount by the first line's ToAccID, in the
                ' column for the current language.
                CmbAccountNameFrom.Text = Clsmain.GetEnter4("TreeAccount", "AccName", "AccID", Tb.Rows(0)("ToAccID").ToString())
            ElseIf currentLanguage = "en-Us" Then
                CmbAccountNameFrom.Text = Clsmain.GetEnter4("TreeAccount", "AccNameEng", "AccID", Tb.Rows(0)("ToAccID").ToString())
            End If
            ' Val reads the stored amount and Math.Round keeps two decimals; for example, 150.456
            ' is shown as 150.46.
            TxtAmount.Text = Math.Round(Val(Tb.Rows(0)("VoucherAmount").ToString()), 2)
            CmbType.SelectedValue = CInt(Tb.Rows(0)("TypeDoc").ToString())
            If Tb.Rows(0)("BankID").ToString() <> "" Then
                CmbBank.SelectedIndex = Tb.Rows(0)("BankID").ToString()
            End If
            TxtCheckNo.Text = Tb.Rows(0)("CheckNo").ToString()
            DtCheck.Text = Tb.Rows(0)("CheckDate").ToString()
            ' As with the salesman, a stored "0" is turned into the integer 0 so it matches the
            ' list's "none" value.
            CmbCostCenter.SelectedValue = If(Tb.Rows(0)("CostCenterID").ToString() = "0", 0, Tb.Rows(0)("CostCenterID").ToString())
            TxtNoteDescriptions.Text = Tb.Rows(0)("VoucherDescriptions").ToString()
            TxtInvoceNo.Text = Tb.Rows(0)("InvoiceNo").ToString()
            TxtNetTax.Text = Math.Round(Val(Tb.Rows(0)("TaxAmountExp").ToString()), 2)
            TxtPerTax.Text = Math.Round(Val(Tb.Rows(0)("PerTaxExp").ToString()), 2)
            ' Val turns an empty or null value into 0, so the promissory labels show 0 rather than
            ' staying blank.
            TxtPromissoryID.Text = Val(Tb.Rows(0)("PromissoryID").ToString())
            TxtDocPromissoryID.Text = Val(Tb.Rows(0)("DocPromissoryID").ToString())
            LblPorNo.Text = Val(Tb.Rows(0)("PromissoryID").ToString())
            LblDocPorNo.Text = Val(Tb.Rows(0)("DocPromissoryID").ToString())
            ' An empty or zero card type selects the list's 0 value; any other value is matched as
            ' text.
            CmbTypeCard.SelectedValue = If(Val(Tb.Rows(0)("BankCardTypeID").ToString()) = 0, 0, Tb.Rows(0)("BankCardTypeID").ToString())
            TxtCommAmount.Text = Math.Round(Val(Tb.Rows(0)("ComissCard").ToString()), 2)
            ' The tax box is ticked only when the first line carries a positive tax amount.
            If Val(TxtNetTax.Text) > 0 Then
                ChAddTax.Checked = True
            Else
                ChAddTax.Checked = False
            End If
            BalanceAccountTo(Tb.Rows(0)("ToAccID").ToString())
        End If
    End Sub

    Public Sub GetBalanceAcc()
        ' The cash box or bank balance, masked when the user may not see it.
        TxtBalanceFrom.PasswordChar = ""
        ' The mask is cleared first so that a balance the user may see is not left masked from the
        ' previous account.
        If Clsmain.GetBalanceAcc(CmbAccountNameTo.SelectedValue, PermissionStringAcc) = True Then
            TxtBalanceFrom.PasswordChar = "*"c
        End If
        ' The balance is always loaded; the mask only hides its characters on screen.
        TxtBalanceFrom.Text = Clsmain.GetDis(Val(Clsmain.GetBalanceCurrent(CmbAccountNameTo.SelectedValue)))
    End Sub

    ''' <summary>
    ''' Copies the selected list item's id into TxtID, loads that voucher, updates the navigation
    ''' buttons, then applies the archive lock. The lock must stay last so that it overrides the
    ''' permission and posting rules applied during loading. Exceptions are swallowed.
    ''' </summary>
    Public Sub GetInvoiceShow()
        Try
            TxtID.Text = LisNo.SelectedValue()
            LoadDispayInvoices()
            RecordCount()
            ArchiveFiles()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BTNFIRSTRECORD()
        LisNo.SelectedIndex = 0
        GetInvoiceShow()
    End Sub

    Private Sub BTNPREVIETRECORD()
        ' RecordCount leaves Previous disabled at index 0, so this is normally reached from index
        ' 1 or higher.
        LisNo.SelectedIndex = LisNo.SelectedIndex - 1
        GetInvoiceShow()
    End Sub

    Private Sub BTNNEXTRECORD()
        ' RecordCount leaves Next disabled on the last item.
        LisNo.SelectedIndex = LisNo.SelectedIndex + 1
        GetInvoiceShow()
    End Sub

    Private Sub BTNLASTRECORD()
        ' An empty list gives -1, which clears the selection; RecordCount then clears the form.
        LisNo.SelectedIndex = LisNo.Items.Count - 1
        GetInvoiceShow()
    End Sub

    Private Sub BtnFirst_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnFirst.Click
        BTNFIRSTRECORD()
    End Sub

    Private Sub BtnPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPrevious.Click
        BTNPREVIETRECORD()
    End Sub

    Private Sub BtnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNext.Click
        BTNNEXTRECORD()
    End Sub

    Private Sub BtnLast_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnLast.Click
        BTNLASTRECORD()
    End Sub

    ''' <summary>
    ''' Shows the position as the selected index plus one against the item count; for example, the
    ''' third of ten vouchers shows 3 and 10. First and Previous are enabled only above index 0, and
    ''' Next and Last only below the last index. With an empty list the index is -1, so both flags
    ''' stay False, every button is disabled and the form is cleared.
    ''' </summary>
    Private Sub RecordCount()
        Try
            Dim flagfirst As Boolean = False
            Dim flaglast As Boolean = False
            Dim cont As Integer = LisNo.Items.Count
            Dim index As Integer = LisNo.SelectedIndex + 1
            RECORDSLABEL.Text = Clsmain.GetMsg("FromN") + index.ToString + Clsmain.GetMsg("ToN") + cont.ToString
            If LisNo.SelectedIndex > 0 Then flagfirst = True
            If LisNo.SelectedIndex < LisNo.Items.Count - 1 Then flaglast = True
            BtnFirst.Enabled = flagfirst
            BtnPrevious.Enabled = flagfirst
            BtnNext.Enabled = flaglast
            BtnLast.Enabled = flaglast
            If cont = 0 Then
                CLEARDATA()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Used in entry mode so that the record cannot change while a voucher is being entered.
    ''' </summary>
    Private Sub BTNCONTRALFALSE()
        BtnNext.Enabled = False
        BtnLast.Enabled = False
        BtnPrevious.Enabled = False
        BtnFirst.Enabled = False
    End Sub

    ''' <summary>
    ''' Enables all four before RecordCount narrows them by position.
    ''' </summary>
    Private Sub BTNCONTRALTRUE()
        BtnNext.Enabled = True
        BtnLast.Enabled = True
        BtnPrevious.Enabled = True
        BtnFirst.Enabled = True
    End Sub

    ''' <summary>
    ''' Each key acts only while its button is enabled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then DELETERECORDmESSGE()
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then NEWRECORD()
        End If
        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then BTNUNDORECORD()
        End If
        If keyData = Keys.F7 Then
            If BtnFind.Enabled = True Then BTNFINDRECORD()
        End If
        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then BTNEDITRECORD()
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then BTNPRINTED()
        End If
        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then BTNSAVEANDUPDATERECORD()
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then Me.Close()
        End If
        If keyData = Keys.F11 Then
            If BtnArchive.Enabled = True Then BTNARCHIVERECORED()
        End If
    End Function

    ''' <summary>
    ''' Browse mode; SetThisFormPermissions runs after the buttons are enabled so it can turn them
    ''' off again.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnFind.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True
        BtnBrowseAcc.Enabled = False
        BtnBrowse.Enabled = False
        BtnAddItem.Enabled = False
        BtnArchive.Enabled = True
        EnableFalseTextBox(Me)
        BTNCONTRALTRUE()
        g.GetValType("NS")
        SetThisFormPermissions()
        DataGridView2.Visible = False
        TxtTime.Enabled = False
        TxtEntryNo.ReadOnly = True
        Panel2.Enabled = False
    End Sub

    ''' <summary>
    ''' Entry mode: only Save and Undo stay available, and input controls are enabled.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnFind.Enabled = False
        BtnDelete.Enabled = False
        BtnPrint.Enabled = False
        BtnBrowseAcc.Enabled = True
        BtnBrowse.Enabled = True
        BtnAddItem.Enabled = True
        BtnArchive.Enabled = False
        BtnRepuet.Enabled = False
        EnableTrueTextBox(Me)
        BTNCONTRALFALSE()
        g.GetValType("")
        ' The entry number is editable only with permission 702, the date only with 703.
        If ClsPer.HasPermission(PermissionString, 702) = False Then
            TxtEntryNo.ReadOnly = True
        End If
        DTInvoice.Enabled = ClsPer.HasPermission(PermissionString, 703)
        TxtTime.Enabled = False
        Panel2.Enabled = True
        ' A non-"0" CostCenterPosID fixes the cost centre and locks the combo. For a new voucher
        ' (X False) the value is preset. On edit (X True) the cost centre loaded from the voucher
        ' is kept.
        If CostCenterPosID <> "0" Then
            If X = False Then CmbCostCenter.SelectedValue = CostCenterPosID
            CmbCostCenter.Enabled = False
            BtnBrowseAcc.Enabled = False
        Else
            If X = False Then CmbCostCenter.SelectedValue = 0
        End If
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first, so TextBoxes and ComboBoxes inside panels and group
    ''' boxes are reached too. Other control types, such as date pickers and grids, keep their
    ''' state.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then CType(ctrl, TextBox).Enabled = False
            If TypeOf ctrl Is ComboBox Then CType(ctrl, ComboBox).Enabled = False
        Next
    End Sub

    ''' <summary>
    ''' Mirror of EnableFalseTextBox; it enables the same controls that the browse mode disabled.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then CType(ctrl, TextBox).Enabled = True
            If TypeOf ctrl Is ComboBox Then CType(ctrl, ComboBox).Enabled = True
        Next
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        NEWRECORD()
    End Sub

    ''' <summary>
    ''' Pressing Enter on Save moves the focus to New; errors in the handler are ignored.
    ''' </summary>
    Private Sub BtnSave_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnSave.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnNew.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Called at the end of LoadDispayInvoices, after SetThisFormPermissions, so it can only turn
    ''' Edit and Delete off. The label then reports the level: Delete still allowed gives the low
    ''' level in pink, only Edit gives the middle level in khaki, and neither gives the high level
    ''' in green-yellow.
    ''' </summary>
    Sub PostDone()
        Dim DTTAM As String = Format(Now, "yyyy/MM/dd")
        ' Edit and delete close PostDayNo days after the voucher date, compared as yyyy/MM/dd text.
        Dim DTTA As String = Format(DateAdd(DateInterval.Day, CInt(PostDayNo), CDate(DTInvoice.Text)), "yyy/MM/dd")
        ' Both dates are zero-padded year/month/day text, so string order matches date order. With
        ' PostDayNo 7, a voucher dated on the 1st can still be edited on the 8th and is locked
        ' from the 9th.
        If DTTAM > DTTA Then
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
        ' Without permission 342, a receipt posted to the journal (type 15) is locked.
        If ClsPer.HasPermission(PermissionString, 342) = False Then
            ' DocmentPost returns the journal number, or 0 when the receipt has not been posted,
            ' as PostGaid also reads it.
            If Clsmain.DocmentPost(BranchID, FinancialID, TxtEntryNo.Text, 15) <> 0 Then
                BtnEdit.Enabled = False
                BtnDelete.Enabled = False
            End If
        End If
        If BtnDelete.Enabled = True Then
            LblSecurityInNo.Text = Clsmain.GetMsg("LewSe")
            LblSecurityInNo.BackColor = Color.Pink
        ElseIf BtnEdit.Enabled = True Then
            LblSecurityInNo.Text = Clsmain.GetMsg("MidSe")
            LblSecurityInNo.BackColor = Color.Khaki
        Else
            LblSecurityInNo.Text = Clsmain.GetMsg("HiSe")
            LblSecurityInNo.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' Writes the posting status and the user's name into the title bar, and stores the journal
    ''' number and user id in labels that the two click handlers below read. When TxtEntryNo is
    ''' empty nothing changes, so the title and labels keep the previous voucher's values.
    ''' </summary>
    Sub PostGaid(ByVal UserIDR As String)
        Dim GaidNo As String
        Try
            If TxtEntryNo.Text <> "" Then
                GaidNo = Clsmain.DocmentPost(BranchID, FinancialID, TxtEntryNo.Text, 15)
                If GaidNo <> 0 Then
                    Me.Text = Clsmain.GetMsg("VochersRecipet") & " | " & Clsmain.GetMsg("PostVochers") & " : " & GaidNo & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BtnBrowseGaid.Enabled = True
                Else
                    Me.Text = Clsmain.GetMsg("VochersRecipet") & " | " & Clsmain.GetMsg("NotPostVochers") & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BtnBrowseGaid.Enabled = False
                End If
                LblGaidNo.Text = GaidNo
                LblUserNo.Text = UserIDR
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Starts a new voucher. X False marks the save as an insert. CLEARDATA and Tb.Clear empty the
    ''' fields and the bound grid, and the id and entry number shown are proposals that SaveRecord
    ''' fetches again. ReadOnly is turned off before BtnEnableFalse so that the 702 check there can
    ''' lock the entry number again.
    ''' </summary>
    Private Sub NEWRECORD()
        Try
            X = False
            CLEARDATA()
            Tb.Clear()
            TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
            TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", 1)
            TxtEntryNo.ReadOnly = False
            TxtTime.Text = Format(Now, "HH:mm")
            DTInvoice.Text = Format(Now, "yyyy/MM/dd")
            DtCheck.Text = Format(Now, "yyyy/MM/dd")
            DTSalesman.Text = Format(Now, "yyyy/MM/dd")
            BtnEnableFalse()
            TxtID.Focus()
            TxtEntryNo.SelectAll()
            TxtInvoceNo.Text = ""
            Try
                CmbType.SelectedValue = 1
                ' The first cash box of the branch receives the amount by default.
                CmbAccountNameTo.SelectedValue = Clsmain.GetEnter6("MainData", "MAccID", "MFrmValue", "0", "MBranchID", BranchID)
                GetBalanceAcc()
            Catch ex As Exception
            End Try
            CmbNameSalesman.SelectedValue = 0
            SalesManEnab()
            PostGaid(UserLoginID)
            ChAddTax.Checked = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A new voucher that keeps the lines and fields already on screen.
    ''' </summary>
    Private Sub NEWRECORD1()
        Try
            X = False
            TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
            TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", 1)
            TxtTime.Text = Format(Now, "HH:mm")
            TxtEntryNo.ReadOnly = False
            DTInvoice.Text = Format(Now, "yyyy/MM/dd")
            DtCheck.Text = Format(Now, "yyyy/MM/dd")
            BtnEnableFalse()
            TxtID.Focus()
            TxtEntryNo.SelectAll()
            TxtInvoceNo.Text = ""
            SalesManEnab()
            PostGaid(UserLoginID)
            ChAddTax.Checked = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The loop clears only controls placed directly on the form. Fields inside panels are cleared
    ''' by the explicit lines and ClearText. The labels are reset to 0 so that later Val checks read
    ''' zero.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each c As Control In Me.Controls
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then
                c.Text = ""
            End If
        Next
        CmbAccountNameTo.Text = ""
        TxtAccountNo.Text = ""
        TxtSalesmanNo.Text = ""
        ClearText()
        LblID.Text = 0
        LblCountNo.Text = 0
        LblCopyNo.Text = 0
        LblBalance.Text = 0
        LblPorNo.Text = 0
        LblDocPorNo.Text = 0
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub

    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            SaveRecord()
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation and, when needed, a PIN, then deletes. With no voucher loaded it only
    ''' shows a message.
    ''' </summary>
    Private Sub DELETERECORDmESSGE()
        If TxtID.Text <> "" Then
            Dim Mass As String = MessageBox.Show(Clsmain.GetMsg("DeleteDocN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If Mass = vbYes Then
                ' Users without permission 581 confirm with a PIN; a P of 0 cancels.
                If ClsPer.HasPermission(PermissionString, 581) = False Then
                    Dim CF As New Classes.FrmConfimPasswordPIN
                    CF.ShowDialog()
                    If CF.P = 0 Then
                        Exit Sub
                    End If
                End If
                DeleteRecord()
            Else
                Exit Sub
            End If
        Else
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteDocN"), Clsmain.GetMsg("HeaderRepN"))
        End If
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETERECORDmESSGE()
    End Sub

    ''' <summary>
    ''' Deletes the voucher and its journal lines (type 15) in one transaction.
    ''' </summary>
    Private Sub DeleteRecord()
        Dim Value As Integer
        Dim CnDel As New SqlConnection
        CnDel.ConnectionString = SqlConstring
        CnDel.Open()
        Dim CmDel As New SqlCommand
        CmDel.Connection = CnDel
        Dim TrDelet As SqlTransaction = CnDel.BeginTransaction
        CmDel.Transaction = TrDelet
        CmDel.CommandType = CommandType.StoredProcedure
        Try
            CmDel.Parameters.Clear()
            CmDel.CommandText = "Delete_Vouchaers"
            CmDel.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            CmDel.Parameters(0).Value = CInt(TxtID.Text)
            Value = CmDel.ExecuteNonQuery
            Dim MoveID As String = Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", TxtEntryNo.Text, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", 15).ToString
            If MoveID <> "" Then
                If Clsmain.GetCountGaid(MoveID, BranchID, FinancialID, TxtEntryNo.Text, 15) = "0" Then
                    CmDel.Parameters.Clear()
                    CmDel.CommandText = "Delete_MoveGaid"
                    CmDel.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmDel.Parameters(0).Value = CInt(MoveID)
                    Value = CmDel.ExecuteNonQuery
                Else
                    CmDel.Parameters.Clear()
                    CmDel.CommandText = "Delete_MoveGaidDetail"
                    CmDel.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmDel.Parameters.Add("@DocNo ", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmDel.Parameters.Add("@GT ", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmDel.Parameters(0).Value = CInt(MoveID)
                    CmDel.Parameters(1).Value = TxtEntryNo.Text
                    CmDel.Parameters(2).Value = 15
                    Value = CmDel.ExecuteNonQuery
                End If
            End If
            TrDelet.Commit()
            Clsmain.UPDATERECORDGAIDDEBITORCREDIT(MoveID)
            Clsmain.SaveAllTransferDoc("حذف سند قبض", 33, 2, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(TxtNet.Text), 0, DGVINVOICE.Rows.Count, 0, DTInvoice.Text, "")
            Clsmain.FILLCOMBOBOXUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "1", LisNo, "", PermissionString)
            BTNLASTRECORD()
            Beep()
        Catch ex As Exception
            ' After a commit the transaction's Connection is Nothing, so a failure in the steps
            ' after Commit only shows its message and no rollback is attempted.
            If TrDelet.Connection IsNot Nothing Then TrDelet.Rollback()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        CmDel.Dispose()
        CnDel.Close()
    End Sub

    ''' <summary>
    ''' Saves the voucher header and its grid lines in one transaction; on edit the stored voucher
    ''' is deleted and inserted again under the same VoucherID.
    ''' </summary>
    Sub SaveRecord()
        Dim SqlCon As New SqlConnection()
        SqlCon.ConnectionString = SqlConstring
        If SqlCon.State = ConnectionState.Closed Then SqlCon.Open()
        Dim SqlCom As New SqlCommand
        SqlCom.Connection = SqlCon
        Dim Affect As Integer
        Dim SqlTran As SqlTransaction = SqlCon.BeginTransaction()
        SqlCom.Transaction = SqlTran
        SqlCom.CommandType = CommandType.StoredProcedure
        Try
            If X = True Then
                SqlCom.Parameters.Clear()
                SqlCom.CommandText = "Delete_Vouchaers"
                SqlCom.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
                SqlCom.Parameters(0).Value = CInt(TxtID.Text)
                Affect = SqlCom.ExecuteNonQuery
            ElseIf X = False Then
Repeat:
                TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
                If TxtEntryNo.ReadOnly = True Then
                    TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", 1)
                End If
            End If
            SqlCom.Parameters.Clear()
            SqlCom.CommandText = "Insert_AllVouchers"
            SqlCom.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters(0).Value = TxtID.Text
            SqlCom.Parameters.Add("@VoucherCode", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters(1).Value = TxtEntryNo.Text
            SqlCom.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters(2).Value = BranchID
            SqlCom.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
            ' A new voucher records the current user. An edit records the original author
            ' (UserOldNo) only when ChangeUserNo is "True".
            If X = False Then
                SqlCom.Parameters(3).Value = UserLoginID
            Else
                If ChangeUserNo = "True" Then
                    SqlCom.Parameters(3).Value = UserOldNo
                Else
                    SqlCom.Parameters(3).Value = UserLoginID
                End If
            End If
            SqlCom.Parameters.Add("@FrmValueVoucher", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters(4).Value = 1
            SqlCom.Parameters.Add("@DateGr", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCom.Parameters(5).Value = DTInvoice.Text
            SqlCom.Parameters.Add("@DateHi ", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' CalnderID from GetSetting selects which Clsmain conversion of the voucher date fills
            ' @DateHi: 0 uses ConvertDateCalendarH and any other value uses ConvertDateCalendarG.
            If CalnderID = 0 Then
                SqlCom.Parameters(6).Value = Clsmain.ConvertDateCalendarH(CDate(DTInvoice.Text))
            Else
                SqlCom.Parameters(6).Value = Clsmain.ConvertDateCalendarG(CDate(DTInvoice.Text))
            End If
            SqlCom.Parameters.Add("@DateVoucher ", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCom.Parameters(7).Value = TxtTime.Text
            ' The header's account is the cash box or bank that receives; each line's own account
            ' comes from the grid's ToAccID.
            SqlCom.Parameters.Add("@FromAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCom.Parameters(8).Value = CmbAccountNameTo.SelectedValue
            SqlCom.Parameters.Add("@VoucherDetails", SqlDbType.NText).Direction = ParameterDirection.Input
            SqlCom.Parameters(9).Value = TxtNote.Text
            SqlCom.Parameters.Add("@Done", SqlDbType.Bit).Direction = ParameterDirection.Input
            SqlCom.Parameters(10).Value = False
            SqlCom.Parameters.Add("@VoucherTotal", SqlDbType.Money).Direction = ParameterDirection.Input
            SqlCom.Parameters(11).Value = Clsmain.GetDisNo(TxtNet.Text)
            SqlCom.Parameters.Add("@RefDocNo", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
            SqlCom.Parameters(12).Value = TxtSalesmanNo.Text
            SqlCom.Parameters.Add("@RefDocDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCom.Parameters(13).Value = DTSalesman.Text
            SqlCom.Parameters.Add("@FinancialID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters(14).Value = FinancialID
            SqlCom.Parameters.Add("@SalesManCode", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters(15).Value = Val(CmbNameSalesman.SelectedValue)
            Affect = SqlCom.ExecuteNonQuery()
            If Affect <= 0 Then
                If X = False Then
                    If TxtEntryNo.ReadOnly = True Then
                        GoTo Repeat
                    Else
                        Exit Sub
                    End If
                End If
            End If
            ' The line parameters are created once and only their values are replaced for each
            ' grid row. The placeholder new row is skipped. TaxNo is always empty, PromissoryStats
            ' "False" and StatsPay 0.
            SqlCom.Parameters.Clear()
            SqlCom.CommandText = "Insert_VouchersDetails"
            SqlCom.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@ToAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@VoucherDescriptions", SqlDbType.NText).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@VoucherAmount", SqlDbType.Money).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@TypeDoc", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@InvoiceNo", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@CostCenterID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@BankID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@CheckNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@CheckDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@PerTaxExp", SqlDbType.Float).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@TaxAmountExp", SqlDbType.Float).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@TaxNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@PromissoryID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@DocPromissoryID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@PromissoryStats", SqlDbType.Bit).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@BankCardTypeID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@ComissCard", SqlDbType.Float).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@StatsPay", SqlDbType.Int).Direction = ParameterDirection.Input
            For Each row As DataGridViewRow In DGVINVOICE.Rows
                If Not row.IsNewRow Then
                    SqlCom.Parameters(0).Value = TxtID.Text
                    SqlCom.Parameters(1).Value = row.Cells("ToAccID").Value.ToString
                    SqlCom.Parameters(2).Value = row.Cells("VoucherDescriptions").Value.ToString
                    SqlCom.Parameters(3).Value = Val(row.Cells("VoucherAmount").Value.ToString)
                    SqlCom.Parameters(4).Value = row.Cells("TypeDoc").Value
                    SqlCom.Parameters(5).Value = Val(row.Cells("InvoiceNo").Value.ToString)
                    SqlCom.Parameters(6).Value = Val(row.Cells("CostCenterID").Value.ToString)
                    SqlCom.Parameters(7).Value = Val(row.Cells("BankID").Value.ToString)
                    SqlCom.Parameters(8).Value = row.Cells("CheckNo").Value.ToString
                    SqlCom.Parameters(9).Value = row.Cells("CheckDate").Value.ToString
                    SqlCom.Parameters(10).Value = Val(row.Cells("PerTaxExp").Value.ToString)
                    SqlCom.Parameters(11).Value = Val(row.Cells("TaxAmountExp").Value.ToString)
                    SqlCom.Parameters(12).Value = ""
                    SqlCom.Parameters(13).Value = Val(row.Cells("PromissoryID").Value.ToString)
                    SqlCom.Parameters(14).Value = Val(row.Cells("DocPromissoryID").Value.ToString)
                    SqlCom.Parameters(15).Value = "False"
                    SqlCom.Parameters(16).Value = Val(row.Cells("BankCardTypeID").Value.ToString)
                    SqlCom.Parameters(17).Value = Val(row.Cells("ComissCard").Value.ToString)
                    SqlCom.Parameters(18).Value = 0
                    Affect = SqlCom.ExecuteNonQuery
                End If
            Next
            ' After the loop, Affect holds the last line's result, or the header's result when the
            ' grid has no lines, and that value gates the posting and logging below.
            SqlTran.Commit()
            If Affect > 0 Then
                ' Receipts post as document type 15.
                If Clsmain.GetPostDoc("15") = True Then
                    Clsmain.ValdationPostDoc(15, TxtID.Text, Clsmain.GetDisNo(TxtNet.Text))
                Else
                    If Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", TxtEntryNo.Text, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", 15).ToString <> "" Then
                        Clsmain.ValdationPostDoc(15, TxtID.Text, Clsmain.GetDisNo(TxtNet.Text))
                    End If
                End If
                TxtEntryNo.ReadOnly = True
                BTNENABLEDTRUE()
                ' A new voucher is logged as form 33, action 0, and the list is refilled and moved
                ' to its last item. An edit is logged as action 1, with the date, amount and line
                ' count captured in BTNEDITRECORD, and the same voucher is reloaded through
                ' ListNoShow.
                If X = False Then
                    Clsmain.SaveAllTransfer("إضافة سند قبض", 33, 0, TxtEntryNo.Text, BranchID)
                    Clsmain.FILLCOMBOBOXUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "1", LisNo, TxtEntryNo.Text, PermissionString)
                    BTNLASTRECORD()
                Else
                    Clsmain.SaveAllTransferDoc("تعديل سند قبض", 33, 1, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(AmountBefer), Clsmain.GetDisNo(TxtNet.Text), RecordBefer, DGVINVOICE.Rows.Count, DateBefer, DTInvoice.Text)
                    LisNo.Text = TxtEntryNo.Text
                    ListNoShow()
                End If
                BtnNew.Focus()
                Beep()
            End If
        Catch ex As Exception
            If SqlTran.Connection IsNot Nothing Then SqlTran.Rollback()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        SqlCom.Dispose()
        SqlCon.Close()
    End Sub

    ''' <summary>
    ''' Opens the journal entry for the number PostGaid stored in the label; nothing happens for "0"
    ''' or without permission 44.
    ''' </summary>
    Private Sub LblGaidNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblGaidNo.Click
        If LblGaidNo.Text <> "0" Then
            If ClsPer.HasPermission(PermissionString, 44) Then
                Dim Frm As New FrmMovementsEntry
                Frm.GetTypeAddj("0", LblGaidNo.Text)
                Frm.MdiParent = Me.MdiParent
                Frm.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the user transaction report for form type 33 and this entry number, the same form type
    ''' the save and delete logs use.
    ''' </summary>
    Private Sub LblUserNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblUserNo.Click
        If LblUserNo.Text <> "0" Then
            If ClsPer.HasPermission(PermissionString, 477) Then
                Dim Frm As New BasicData.FrmReportOfAllTransUser
                Frm.FrmTypeID = "33"
                Frm.FrmInINo = TxtEntryNo.Text
                Frm.MdiParent = Me.MdiParent
                Frm.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads by the id already in TxtID instead of reading LisNo.SelectedValue, and skips
    ''' ArchiveFiles. After an edit the id is unchanged, so the saved voucher is shown again.
    ''' </summary>
    Sub ListNoShow()
        LoadDispayInvoices()
        RecordCount()
    End Sub

    ''' <summary>
    ''' Switches the loaded voucher into edit mode. X True makes SaveRecord replace the voucher
    ''' instead of inserting a new one, and BtnEnableFalse keep its cost centre. The date, total and
    ''' line count are saved first so that SaveRecord can log the values from before the change.
    ''' </summary>
    Private Sub BTNEDITRECORD()
        If TxtEntryNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditDocN"), Clsmain.GetMsg("HeaderRepN"))
        Else
            ' Users without permission 581 must pass the PIN dialog; a P of 0 cancels the edit.
            If Not ClsPer.HasPermission(PermissionString, 581) Then
                Dim Frm As New Classes.FrmConfimPasswordPIN
                Frm.ShowDialog()
                If Frm.P = 0 Then
                    Exit Sub
                End If
            End If
            X = True
            BtnEnableFalse()
            ClearText()
            DeleteROW = ""
            SalesManEnab()
            CmbAccountNameFrom.Focus()
            DateBefer = DTInvoice.Text
            AmountBefer = TxtNet.Text
            RecordBefer = DGVINVOICE.Rows.Count
        End If
    End Sub
End Class
