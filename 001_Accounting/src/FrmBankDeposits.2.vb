' Drives a Windows Forms screen for browsing bank deposit vouchers, which are AllVouchers rows
' with FrmValueVoucher 4 plus their detail rows in AllVouchersDetails. On load it colours the
' form, fills lookup lists in the language held by currentLanguage, and reads system settings and
' the local currency into shared variables. On Shown it loads the user's permission strings, fills
' the voucher list LisNo, and shows either the document named in DocNoR or the last one. Every
' navigation step changes LisNo's index and calls GetInvoiceShow, which reloads the header and
' detail rows and then resets the buttons. Button state moves between a browse mode
' (BTNENABLEDTRUE) and an edit mode (BtnEnableFalse), narrowed by permission codes, posting state
' and a day limit.
Imports Accounting.ClsClasses
Imports Accounting.ClsDocuments
Imports Accounting.clsLeadingZeros
Imports Accounting.ClsPermissions
Imports System.Drawing.Printing
Imports Accounting.ClsPrint
Imports System.Data.SqlClient
Partial Public Class FrmBankDeposits
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists are filled only for "ar-Sa" or "en-Us"; any other language value leaves them empty.
    ''' GetSetting and GetCyrrency run after the lists, so PostDayNo and the currency names are set
    ''' before Shown loads a voucher.
    ''' </summary>
    Private Sub FrmBankDeposits_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BGCOLOR()
        LblBrCode.Text = BranchCodeNo
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDName", "MDDValueNo", "MDDFrmValue", "12", "Order by MDDValueNo", CmbTypeStats)

            ' AccountName and CmbAccountNameFrom get identical arguments, so both lists hold the
            ' same accounts for the current branch and financial year.
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccName", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, AccountName)
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccName", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, CmbAccountNameFrom)
            Clsmain.FILLCOMBOBOX8("MainData", "MName", "MAccID", "MFrmValue", "0", "MBranchID", BranchID, "Order by MAccID", CmbAccountNameTo)
        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDNameEng", "MDDValueNo", "MDDFrmValue", "12", "Order by MDDValueNo", CmbTypeStats)

            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccNameEng", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, AccountName)
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccNameEng", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, CmbAccountNameFrom)
            Clsmain.FILLCOMBOBOX8("MainData", "MNameEng", "MAccID", "MFrmValue", "0", "MBranchID", BranchID, "Order by MAccID", CmbAccountNameTo)
            ' Only the English layout is mirrored. The Arabic layout is the one the designer lays
            ' out.
            flipflop()
        End If
        GetSetting()
        FillComboBoxes()
        GetCyrrency()

    End Sub
    ''' <summary>
    ''' Reads only the first SettingSystem row into shared variables. PostDayNo is later used by
    ''' PostDone as the number of days a voucher stays editable. If the table is empty, the earlier
    ''' values stay. Any exception, such as a failed connection or a missing column, is swallowed
    ''' and also leaves the earlier values.
    ''' </summary>
    Sub GetSetting()
        Try
            Dim Scon As New SqlConnection
            Dim ComSell As SqlCommand
            Scon.ConnectionString = SqlConstring
            ComSell = New SqlCommand
            ComSell.Connection = Scon
            Scon.Open()
            ComSell.CommandText = "SELECT * FROM  SettingSystem"
            Dim rd As SqlDataReader
            rd = ComSell.ExecuteReader
            If rd.Read Then
                CalnderID = Val(rd("TypeCalendarNo"))
                ' Going through ToString turns a null column into "", and Val("") gives 0, so a
                ' missing day count means no grace days.
                PostDayNo = Val(rd("DayNoEditInvoice").ToString)
                PerAm = Val(rd("PerSalesTax"))
                ChangeUserNo = rd("ChangeUserDoc")

            End If
            ComSell.Dispose()
            rd.Close()
            Scon.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Takes the first currency row with LocalOrForiegn=0 as the local currency. There is no Try
    ''' block, so a connection failure here propagates to the Load handler.
    ''' </summary>
    Sub GetCyrrency()
        Dim Scon As New SqlConnection
        Dim ComSell As SqlCommand
        Scon.ConnectionString = SqlConstring
        ComSell = New SqlCommand
        ComSell.Connection = Scon
        Scon.Open()
        ComSell.CommandText = "SELECT * FROM  Currency where LocalOrForiegn=0"
        Dim rd As SqlDataReader
        rd = ComSell.ExecuteReader
        If rd.Read Then
            If currentLanguage = "ar-Sa" Then
                CurrName = rd("CurrencyName")
                PartCurr = rd("CurrencyPart")
                CurrCode = rd("CurrencyCode")
            ElseIf currentLanguage = "en-Us" Then
                CurrName = rd("CurrencyNameEng")
                PartCurr = rd("CurrencyPartEng")
                CurrCode = rd("CurrencyCodeEng")
            End If
        End If
        ComSell.Dispose()
        rd.Close()
        Scon.Close()
    End Sub
    ''' <summary>
    ''' Reads a colour name from the SettingColor row keyed "16". ColorConverter accepts named
    ''' colours or hex text. Text it cannot parse throws, the exception is swallowed, and the
    ''' designer's BackColor is kept.
    ''' </summary>
    Sub BGCOLOR()
        Try

            Dim cc As New System.Drawing.ColorConverter
            BackColor = cc.ConvertFromString(Clsmain.GetEnter4("SettingColor", "NameColor", "ID", "16"))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies the key columns into the display columns of each committed grid row, so AccountName
    ''' and CostCenter hold the same values as ToAccID and CostCenterID. The new-row placeholder is
    ''' skipped because it holds no data.
    ''' </summary>
    Private Sub FillData()
        For Each ROWS As DataGridViewRow In DGVINVOICE.Rows
            If ROWS.IsNewRow = False Then
                ROWS.Cells("AccountName").Value = ROWS.Cells("ToAccID").Value

                ROWS.Cells("CostCenter").Value = ROWS.Cells("CostCenterID").Value
            End If

        Next
    End Sub
    ''' <summary>
    ''' Loads the salesmen of the current branch, with BranchID joined straight into the SQL text.
    ''' SelectedValue 0 matches LoadDispayInvoices, which maps a stored "0" to the integer 0.
    ''' </summary>
    Public Sub FillComboBoxes()
        Dim DtSet As New DataSet
        Dim SQls As String
        SQls = "SELECT SalesManCode,SalName,SalNameEng FROM SalesManInfo where  BranchID=" & BranchID & ""
        Clsmain.filldataset(CmbNameSalesman, DtSet, SQls, "2")
        CmbNameSalesman.SelectedValue = 0
    End Sub
    ''' <summary>
    ''' Mirrors each direct child of every top-level Panel horizontally with new Left = panel width
    ''' − (Left + Width). For example, in an 800-wide panel a control at Left 50 and Width 200 moves
    ''' to Left 550. Controls outside a Panel, and children of nested containers, keep their places.
    ''' Running the method twice restores the original layout.
    ''' </summary>
    Sub flipflop()
        Dim ctrl As Control, ctrl2 As Control
        For Each ctrl In Controls
            If TypeOf ctrl Is Panel Then
                For Each ctrl2 In ctrl.Controls
                    With ctrl2
                        .Location = New Point(Val(ctrl.Width - (ctrl2.Left + ctrl2.Width)), ctrl2.Top)
                    End With
                Next
            End If
        Next
        DGVINVOICE.RightToLeft = Windows.Forms.RightToLeft.No
    End Sub
    ''' <summary>
    ''' A prompt appears only while BtnSave is enabled, that is in edit mode. Answering No cancels
    ''' the close, and in browse mode the form closes without asking.
    ''' </summary>
    Private Sub FrmBankDeposits_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim ch As String
        If BtnSave.Enabled = True Then
            ch = MessageBox.Show(Clsmain.GetMsg("CloseFormN"), _
                                         Clsmain.GetMsg("HeaderRepN"), _
                                                      MessageBoxButtons.YesNo, _
                                         MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, _
                                         MessageBoxOptions.RightAlign)
            If ch = vbYes Then
            Else
                e.Cancel = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The permission strings are loaded first, because BTNENABLEDTRUE calls SetThisFormPermissions
    ''' and the voucher list is also filtered with PermissionString. DocNoR is set beforehand
    ''' through GetTypeAddj. It is cleared at the end so a later Shown event does not reopen the
    ''' same document.
    ''' </summary>
    Private Sub FrmBankDeposits_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        Clsmain.FILLCOMBOBOXUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "4", LisNo, DocNoR, PermissionString)

        If DocNoR.ToString <> "" Then
            LisNo.Text = DocNoR
            ' Setting LisNo.Text selects the item with that text. If no item matches, the text
            ' check or the empty TxtID below sends control to the message and then to the last
            ' record.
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
        DocNoR = ""

    End Sub

    ''' <summary>
    ''' When FYear is True, every editing button is turned off. This runs after permissions and
    ''' posting checks on each display, so it overrides them, while navigation, find and print stay
    ''' as they were.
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
    ''' Each button follows a code in PermissionString through ClsPer.HasPermission. BtnNew and
    ''' BtnRepuet share the same code. Any button whose check is false stays disabled even in browse
    ''' mode.
    ''' </summary>
    Private Sub SetThisFormPermissions()

        BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 770)
        BtnRepuet.Enabled = ClsPer.HasPermission(PermissionString, 770)
        BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 77)
        BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 772)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 773)
        BtnArchive.Enabled = ClsPer.HasPermission(PermissionString, 774)
        BtnFind.Enabled = ClsPer.HasPermission(PermissionString, 777)
    End Sub
    ''' <summary>
    ''' Stores the arguments in the shared adjuR and DocNoR for FrmBankDeposits_Shown to read. It
    ''' must therefore be called before the form is shown. It returns no value.
    ''' </summary>
    Function GetTypeAddj(ByVal Addj As String, ByVal DocNo As String)
        adjuR = Addj
        DocNoR = DocNo
    End Function
    ''' <summary>
    ''' Loads the header for the voucher in TxtID, limited to the current branch, financial year and
    ''' FrmValueVoucher 4. After that it reloads the grid, display columns, permissions and posting
    ''' checks, in that order. PostDone must come after SetThisFormPermissions because it can only
    ''' disable Edit and Delete, so running it first would let the permissions turn them back on. If
    ''' no row matches, the header fields keep their old values but the grid still reloads. Any
    ''' error closes the connection and disables Edit and Delete.
    ''' </summary>
    Private Sub LoadDispayInvoices()
        Dim Scon As New SqlConnection
        Try

            Dim x As String
            Dim ComSell As SqlCommand
            Scon.ConnectionString = SqlConstring
            Scon.Open()
            x = ""
            ComSell = New SqlCommand
            ComSell.Connection = Scon
            Dim rd As SqlDataReader
            Dim cc As Short
            cc = 0
            ComSell.CommandText = "Select * from AllVouchers where BranchID=@BranchID and FinancialID=@FinancialID and FrmValueVoucher=4 and VoucherID=@VoucherID"
            ComSell.Parameters.AddWithValue("@BranchID", BranchID)
            ComSell.Parameters.AddWithValue("@FinancialID", FinancialID)
            ComSell.Parameters.AddWithValue("@VoucherID", TxtID.Text)
            rd = ComSell.ExecuteReader
            If rd.Read Then
                LblID.Text = rd("VoucherID").ToString
                TxtID.Text = rd("VoucherID").ToString
                TxtEntryNo.Text = rd("VoucherCode").ToString
                TxtTime.Text = rd("DateVoucher").ToString
                'info Complete
                CmbAccountNameTo.SelectedValue = rd("FromAccID").ToString

                TxtNote.Text = rd("VoucherDetails").ToString

                TxtNet.Text = Clsmain.GetDis(Val(rd("VoucherTotal").ToString))
                DTInvoice.Text = rd("DateGr").ToString
                ' A stored "0" becomes the integer 0, which is the same no-salesman value
                ' FillComboBoxes sets.
                CmbNameSalesman.SelectedValue = If(rd("SalesManCode").ToString = "0", 0, rd("SalesManCode").ToString)
                LblCopyNo.Text = Val(rd("PrintCopyNo").ToString)

                UserOldNo = rd("UserID").ToString
                ' The stored user ID is kept in UserOldNo and passed to PostGaid, which puts that
                ' user's name into the title bar.
                PostGaid(rd("UserID").ToString)
                GetBalanceAcc()
            End If
            ComSell.Dispose()
            rd.Close()
            Scon.Close()
            FillGridAdju()
            FillData()
            SetThisFormPermissions()
            PostDone()
        Catch ex As Exception
            Scon.Close()
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End Try
    End Sub
    Private Sub FillGridAdju()
        ' Ad, cmd and Tb are form-level and shared with the saving code. SqlCommandBuilder
        ' generates the insert, update and delete commands for Ad from this select, so changes to
        ' Tb can be written back. Tb is cleared before Fill so rows do not pile up across
        ' navigation.
        Ad = New SqlDataAdapter("Select ID,VoucherID,ToAccID,VoucherDescriptions,CheckNo,CheckDate,VoucherAmount,TypeDoc,InvoiceNo,CostCenterID,BankID,PerTaxExp,TaxAmountExp,PromissoryID,DocPromissoryID,BankCardTypeID,ComissCard,StatsPay from AllVouchersDetails where VoucherID =@VoucherID", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@VoucherID", TxtID.Text)
        cmd = New SqlCommandBuilder(Ad)
        Tb.Clear()
        Ad.Fill(Tb)
        DGVINVOICE.DataSource = Tb
        ' Only the first detail row fills the single-entry header controls. The grid shows all
        ' rows.
        If Tb.Rows.Count > 0 Then
            TxtIDDe.Text = Tb.Rows(0)("ID").ToString
            If currentLanguage = "ar-Sa" Then
                CmbAccountNameFrom.Text = Clsmain.GetEnter4("TreeAccount", "AccName", "AccID", Tb.Rows(0)("ToAccID").ToString)

            ElseIf currentLanguage = "en-Us" Then
                CmbAccountNameFrom.Text = Clsmain.GetEnter4("TreeAccount", "AccNameEng", "AccID", Tb.Rows(0)("ToAccID").ToString)
            End If

            ' Val gives a Double that is rounded to two places, so 1234.567 is shown as 1234.57.
            TxtAmount.Text = System.Math.Round(Val(Tb.Rows(0)("VoucherAmount").ToString), 2)
            CmbTypeStats.SelectedValue = CInt(Tb.Rows(0)("StatsPay").ToString)
            If Tb.Rows(0)("BankID").ToString <> "" Then
                ' The stored BankID is applied as a list position through SelectedIndex, not as a
                ' value, so it is matched against CmbBank's item order.
                CmbBank.SelectedIndex = Tb.Rows(0)("BankID").ToString
            End If

            TxtCheckNo.Text = Tb.Rows(0)("CheckNo").ToString
            DtCheck.Text = Tb.Rows(0)("CheckDate").ToString

            TxtNoteDescriptions.Text = Tb.Rows(0)("VoucherDescriptions").ToString
        End If
        GetCountDoc()
    End Sub
    ''' <summary>
    ''' Shows the voucher selected in LisNo and then updates the record counter and archive lock.
    ''' Any exception is swallowed, leaving the form as it was.
    ''' </summary>
    Sub GetInvoiceShow()

        Try

            TxtID.Text = LisNo.SelectedValue
            'info Complete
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
    ''' <summary>
    ''' At index 0 this would set −1. RecordCount disables First and Previous there, so the toolbar
    ''' does not reach that case.
    ''' </summary>
    Private Sub BTNPREVIETRECORD()
        LisNo.SelectedIndex = LisNo.SelectedIndex - 1
        GetInvoiceShow()
    End Sub
    Private Sub BTNNEXTRECORD()
        LisNo.SelectedIndex = LisNo.SelectedIndex + 1
        GetInvoiceShow()
    End Sub
    ''' <summary>
    ''' On an empty list, Count − 1 is −1, which clears the selection. RecordCount then sees a total
    ''' of 0 and clears the form.
    ''' </summary>
    Private Sub BTNLASTRECORD()
        LisNo.SelectedIndex = LisNo.Items.Count - 1
        GetInvoiceShow()
    End Sub
    Private Sub BtnPrevious_Click(sender As Object, e As EventArgs) Handles BtnPrevious.Click
        BTNPREVIETRECORD()
    End Sub
    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        BTNNEXTRECORD()
    End Sub
    Private Sub BtnLast_Click(sender As Object, e As EventArgs) Handles BtnLast.Click
        BTNLASTRECORD()
    End Sub
    ''' <summary>
    ''' With 10 items and index 0, the label shows 1 of 10, First and Previous are off, and Next and
    ''' Last are on. At index 9 it is the reverse. With one item all four are off.
    ''' </summary>
    Private Sub RecordCount()
        Try
            Dim firstrec As Boolean = False
            Dim lastrec As Boolean = False
            Dim recno As Integer
            Dim originaltot As Integer
            originaltot = LisNo.Items.Count
            recno = LisNo.SelectedIndex + 1
            RECORDSLABEL.Text = Clsmain.GetMsg("FromN") & recno.ToString & Clsmain.GetMsg("ToN") & originaltot.ToString
            If LisNo.SelectedIndex > 0 Then
                firstrec = True
            End If
            If LisNo.SelectedIndex < LisNo.Items.Count - 1 Then
                lastrec = True
            End If

            BtnFirst.Enabled = firstrec
            BtnPrevious.Enabled = firstrec
            BtnNext.Enabled = lastrec
            BtnLast.Enabled = lastrec

            If originaltot = 0 Then
                CLEARDATA()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BtnFirst_Click(sender As Object, e As EventArgs) Handles BtnFirst.Click
        BTNFIRSTRECORD()
    End Sub

    Private Sub BTNCONTRALFALSE()
        BtnNext.Enabled = False
        BtnLast.Enabled = False
        BtnPrevious.Enabled = False
        BtnFirst.Enabled = False
    End Sub
    Private Sub BTNCONTRALTRUE()
        BtnNext.Enabled = True
        BtnLast.Enabled = True
        BtnPrevious.Enabled = True
        BtnFirst.Enabled = True
    End Sub

    ''' <summary>
    ''' Maps the keys to the toolbar actions: F2 new, F3 edit, F4 print, F5 save, F6 undo, F7 find,
    ''' F8 delete, F11 archive and Escape to close. Each runs only while its button is enabled, so
    ''' the keyboard obeys the same mode and permission state. Returning False lets the key continue
    ''' to normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F8 Then

            If BtnDelete.Enabled = True Then
                DELETERECORDmESSGE()
            Else
            End If
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                NEWRECORD()
            Else
            End If
        End If
        If keyData = Keys.F6 Then


            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else
            End If
        End If

        If keyData = Keys.F7 Then


            If BtnFind.Enabled = True Then
                BTNFINDRECORD()
            Else
            End If
        End If

        If keyData = Keys.F3 Then


            If BtnEdit.Enabled = True Then
                BTNEDITRECORD()
            Else
            End If
        End If

        If keyData = Keys.F4 Then


            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
            End If
        End If

        If keyData = Keys.F5 Then


            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
            End If
        End If
        If keyData = Keys.Escape Then


            If BtnExit.Enabled = True Then
                Me.Close()
            Else
            End If
        End If

        If keyData = Keys.F11 Then


            If BtnArchive.Enabled = True Then
                BTNARCHIVERECORED()
            Else
            End If
        End If

        Return False
    End Function
    ''' <summary>
    ''' Browse mode turns on every action button first, disables all text and combo boxes, and then
    ''' lets SetThisFormPermissions switch off what the user may not do. Reversing that order would
    ''' re-enable buttons the permissions had removed.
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
        BtnBrowse.Enabled = False
        BtnAddItem.Enabled = False
        BtnArchive.Enabled = True
        EnableFalseTextBox(Me)
        BTNCONTRALTRUE()
        g.GetValType("NS")
        SetThisFormPermissions()
        TxtTime.Enabled = False
        TxtEntryNo.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Edit mode is the inverse of browse mode: only Save, Undo and the entry buttons are active,
    ''' and navigation is off. The entry number stays read-only without code 775. The voucher date
    ''' can be changed only with code 776.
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
        BtnBrowse.Enabled = True
        BtnAddItem.Enabled = True
        BtnArchive.Enabled = False
        EnableTrueTextBox(Me)
        BTNCONTRALFALSE()
        g.GetValType("")
        If ClsPer.HasPermission(PermissionString, 775) = "False" Then
            TxtEntryNo.ReadOnly = True
        End If

        DTInvoice.Enabled = ClsPer.HasPermission(PermissionString, 776)
        TxtTime.Enabled = False

    End Sub

    ''' <summary>
    ''' Walks the whole control tree depth-first and disables every TextBox and ComboBox, while
    ''' other control types such as date pickers are left unchanged. Panel1 is set enabled at the
    ''' end of every recursive call.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each cont As Control In root.Controls
            EnableFalseTextBox(cont)
            If TypeOf cont Is TextBox Then
                DirectCast(cont, TextBox).Enabled = False
            End If
            If TypeOf cont Is ComboBox Then
                DirectCast(cont, ComboBox).Enabled = False
            End If
        Next
        Panel1.Enabled = True
    End Sub
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each cont As Control In root.Controls
            EnableTrueTextBox(cont)
            If TypeOf cont Is TextBox Then
                DirectCast(cont, TextBox).Enabled = True
            End If
            If TypeOf cont Is ComboBox Then
                DirectCast(cont, ComboBox).Enabled = True
            End If
        Next
        Panel1.Enabled = True
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        NEWRECORD()

    End Sub

    ''' <summary>
    ''' Pressing Enter on Save moves the focus to New. Any error from Focus is ignored.
    ''' </summary>
    Private Sub BtnSave_KeyUp(sender As Object, e As KeyEventArgs) Handles BtnSave.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnNew.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Both checks can only disable Edit and Delete, never enable them. The voucher date plus
    ''' PostDayNo is compared with today as year/month/day strings, which sort in date order. With 5
    ''' grace days, a voucher dated day 10 has day 15 as its limit, so on day 16 the today string is
    ''' greater and Edit and Delete turn off. Without code 342, a posted voucher, one with a
    ''' non-zero DocmentPost result, is locked too.
    ''' </summary>
    Public Sub PostDone()
        Dim PostDays As String
        Dim Nows As String
        Nows = Format(Now(), "yyyy/MM/dd")

        PostDays = Format(DateAdd(DateInterval.Day, CInt(PostDayNo), CDate(DTInvoice.Text)), "yyy/MM/dd")
        If Nows > PostDays Then
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If


        If ClsPer.HasPermission(PermissionString, 342) = False Then
            If Clsmain.DocmentPost(BranchID, FinancialID, TxtEntryNo.Text, 37) <> 0 Then
                BtnEdit.Enabled = False
                BtnDelete.Enabled = False
            End If
        End If

        ' The label reflects the final state. If Delete is still allowed it shows pink, if only
        ' Edit is allowed it shows khaki, and if neither is allowed it shows green-yellow.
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
    ''' Puts the posting number and the user's name into the title bar. BtnBrowseGaid is enabled
    ''' only when DocmentPost returns non-zero. An empty entry number skips everything and leaves
    ''' the previous title. Errors are swallowed.
    ''' </summary>
    Public Sub PostGaid(ByVal UserIDR As String)
        Dim str As String
        Try


            If TxtEntryNo.Text <> "" Then
                str = Clsmain.DocmentPost(BranchID, FinancialID, TxtEntryNo.Text, 37)


                If str <> 0 Then
                    Me.Text = Clsmain.GetMsg("BankDeposits") & " | " & Clsmain.GetMsg("PostVochers") & " : " & str & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)

                    BtnBrowseGaid.Enabled = True
                Else
                    Me.Text = Clsmain.GetMsg("BankDeposits") & " | " & Clsmain.GetMsg("NotPostVochers") & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BtnBrowseGaid.Enabled = False
                End If
                LblGaidNo.Text = str
                LblUserNo.Text = UserIDR

            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
