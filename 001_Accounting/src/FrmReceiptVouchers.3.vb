' Runs the receipt-voucher form: it loads settings, lookups and permissions, shows the vouchers
' listed in LisNo one at a time, and switches the form between browse and edit modes. On Shown,
' the form reads the user's permission strings, enters browse mode and fills LisNo. It then opens
' a requested voucher, prefills a new one from promissory data, or moves to the last voucher.
' Loading a voucher reads its header row with a reader and its first detail row into a DataTable.
' Function keys and toolbar buttons only run an action while the matching button is enabled.
Imports System.Data.SqlClient
Imports Classes

Partial Public Class FrmReceiptVouchers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the first SettingSystem row into the calendar, edit-day, tax-percent and change-user
    ''' fields. Val turns empty or non-numeric values into 0. Any exception is swallowed, so on
    ''' failure those fields keep their earlier values.
    ''' </summary>
    Public Sub GetSetting()
        Dim command As SqlCommand
        Dim connection As New SqlConnection
        Try
            connection.ConnectionString = SqlConstring
            command = New SqlCommand
            command.Connection = connection
            connection.Open()

            command.CommandText = "SELECT * FROM  SettingSystem"
            Dim reader As SqlDataReader
            reader = command.ExecuteReader
            If reader.Read() Then
                CalnderID = Val(reader("TypeCalendarNo"))
                PostDayNo = Val(reader("DayNoEditInvoice").ToString)
                PerAm = Val(reader("PerSalesTax"))
                ChangeUserNo = reader("ChangeUserDoc")
            End If
            command.Dispose()
            reader.Close()
            connection.Close()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Prefills a new voucher from an existing type-3 voucher detail that matches the branch and
    ''' both promissory IDs. Only the first matching row is used, and the amount is rounded to two
    ''' decimals. With no match, the fields stay as they are.
    ''' </summary>
    Private Sub FillGridPormissiVou()
        Dim Rst As New DataTable
        Ad = New SqlDataAdapter("Select ToAccID,VoucherAmount,PromissoryID,DocPromissoryID,VoucherDescriptions from ViewAllVouchers_VouchersDetails where FrmValueVoucher =3 and BranchID=@BranchID and PromissoryID=@PromissoryID and DocPromissoryID=@DocPromissoryID", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
        Ad.SelectCommand.Parameters.AddWithValue("@PromissoryID", TxtPromissoryID.Text)
        Ad.SelectCommand.Parameters.AddWithValue("@DocPromissoryID", TxtDocPromissoryID.Text)
        cmd = New SqlCommandBuilder(Ad)
        Rst.Clear()
        Ad.Fill(Rst)
        If Rst.Rows.Count > 0 Then
            TxtAccountNo.Text = Rst.Rows(0)("ToAccID").ToString
            TxtNet.Text = Math.Round(Val(Rst.Rows(0)("VoucherAmount").ToString), 2)
            TxtPromissoryID.Text = Rst.Rows(0)("PromissoryID").ToString
            TxtDocPromissoryID.Text = Rst.Rows(0)("DocPromissoryID").ToString
            TxtNote.Text = Rst.Rows(0)("VoucherDescriptions").ToString
            GetBalanceAcc()
        End If

    End Sub
    ''' <summary>
    ''' Loads the names and code of the local currency (LocalOrForiegn=0), using Arabic or English
    ''' columns to match currentLanguage. Any other language string leaves the fields unchanged.
    ''' This method has no Try, so database errors reach the caller.
    ''' </summary>
    Public Sub GetCyrrency()
        Dim command As SqlCommand
        Dim connection As New SqlConnection
        connection.ConnectionString = SqlConstring
        command = New SqlCommand
        command.Connection = connection
        connection.Open()

        command.CommandText = "SELECT * FROM  Currency where LocalOrForiegn=0"
        Dim reader As SqlDataReader
        reader = command.ExecuteReader
        If reader.Read() Then
            If currentLanguage = "ar-Sa" Then
                CurrName = reader("CurrencyName")
                PartCurr = reader("CurrencyPart")
                CurrCode = reader("CurrencyCode")
            ElseIf currentLanguage = "en-Us" Then
                CurrName = reader("CurrencyNameEng")
                PartCurr = reader("CurrencyPartEng")
                CurrCode = reader("CurrencyCodeEng")
            End If
        End If
        command.Dispose()
        reader.Close()
        connection.Close()
    End Sub
    ''' <summary>
    ''' ColorConverter accepts a named color or a hex string. If the stored text can't be parsed,
    ''' the exception is swallowed and the current BackColor stays.
    ''' </summary>
    Public Sub BGCOLOR()
        Try
            Dim ColorTran As New ColorConverter
            Me.BackColor = ColorTran.ConvertFromString(Clsmain.GetEnter4("SettingColor", "NameColor", "ID", "12"))

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills the salesman, cost-center and card-type combos, each from a three-column query, and
    ''' sets each to the value 0.
    ''' </summary>
    Public Sub FillComboBoxes()

        Dim DsCombo As New DataSet, SQLSt As String = ""
        SQLSt = "SELECT SalesManCode,SalName,SalNameEng FROM SalesManInfo where  BranchID=" & BranchID & ""
        Clsmain.filldataset(CmbNameSalesman, DsCombo, SQLSt, "2")
        CmbNameSalesman.SelectedValue = 0

        ' The NOT IN subquery drops every cost-center code that appears as some row's PerNo in the
        ' same branch. Codes that other rows point to are therefore left out of the list.
        SQLSt = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & " and MDCode Not In (Select PerNo from MainData where MFrmValue=5 and MBranchID=" & BranchID & " )"
        Clsmain.filldataset(CmbCostCenter, DsCombo, SQLSt, "2")
        CmbCostCenter.SelectedValue = 0

        SQLSt = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=10"
        Clsmain.filldataset(CmbTypeCard, DsCombo, SQLSt, "2")
        CmbTypeCard.SelectedValue = 0

    End Sub
    ''' <summary>
    ''' Mirrors the layout of each panel placed directly on the form for right-to-left display. For
    ''' example, in a 500-wide panel, a control at Left 20 with Width 100 moves to Left
    ''' 500-(20+100)=380. Controls nested deeper inside a panel's children are not moved.
    ''' </summary>
    Sub flipflop()
        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is Panel Then
                For Each Ctrls2 As Control In ctrl.Controls
                    With Ctrls2
                        .Location = New System.Drawing.Point(CInt(Val(ctrl.Width - (Ctrls2.Left + Ctrls2.Width))), Ctrls2.Top)
                        .RightToLeft = Windows.Forms.RightToLeft.Yes

                    End With
                Next
            End If
        Next

    End Sub
    ''' <summary>
    ''' BtnSave is enabled only in edit mode, so the form asks for confirmation before closing only
    ''' while a voucher is being edited. Any answer other than Yes cancels the close.
    ''' </summary>
    Private Sub FrmReturnSalesInvoices_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If BtnSave.Enabled = True Then
            Dim msg As String = MessageBox.Show(Clsmain.GetMsg("CloseFormN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If msg = vbYes Then

            Else
                e.Cancel = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' BTNENABLEDTRUE runs before the list is filled, so the form starts in browse mode. DocNoR
    ''' (set by GetTypeAddj) names a voucher to open directly. PromID starts a new voucher prefilled
    ''' from promissory data.
    ''' </summary>
    Private Sub FrmReceiptVouchers_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        Clsmain.FILLCOMBOBOXVOUVHAERSUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "1", LisNo, DocNoR, PermissionString)
        ' The requested voucher is shown only if LisNo accepted the text and produced an ID.
        ' Otherwise the user is told, and the form falls back to the last voucher.
        If DocNoR.ToString <> "" Then
            LisNo.Text = DocNoR
            TxtID.Text = LisNo.SelectedValue
            If LisNo.Text = DocNoR.ToString And TxtID.Text <> "" Then
                GetInvoiceShow()
            Else
                MessageBox.Show(Clsmain.GetMsg("NotShowInvoie"), Clsmain.GetMsg("HeaderRepN"))
                BTNLASTRECORD()
            End If
        Else

            If PromID <> "" Then
                ' The form goes to the last voucher before NEWRECORD, so the list position is
                ' valid. The promissory IDs are written only after NEWRECORD, which keeps them
                ' from being cleared. FillGridPormissiVou then reads them as query parameters.
                BTNLASTRECORD()
                NEWRECORD()
                g.GetValType("NS")
                TxtPromissoryID.Text = PromID
                TxtDocPromissoryID.Text = DocPromID
                FillGridPormissiVou()

            Else

                BTNLASTRECORD()

            End If
        End If

        ' DocNoR is cleared so the same voucher isn't reopened the next time the form is shown.
        DocNoR = ""

    End Sub

    ''' <summary>
    ''' When FYear is True, every button that changes data is turned off, and the voucher can only
    ''' be viewed.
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
    ''' DocmentPost returns the posted entry number or 0. The title bar shows whether the voucher is
    ''' posted and which user created it. BtnBrowseGaid is usable only for a posted entry. Nothing
    ''' happens while TxtEntryNo is empty, and errors are swallowed.
    ''' </summary>
    Public Sub PostGaid(ByVal UserIDR As String)
        Dim DocNo As String
        Try
            If TxtEntryNo.Text <> "" Then
                DocNo = Clsmain.DocmentPost(BranchID, FinancialID, TxtEntryNo.Text, 15)
                If DocNo <> 0 Then
                    Me.Text = Clsmain.GetMsg("VochersRecipet") & " | " & Clsmain.GetMsg("PostVochers") & " : " & DocNo & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BtnBrowseGaid.Enabled = True
                Else
                    Me.Text = Clsmain.GetMsg("VochersRecipet") & " | " & Clsmain.GetMsg("NotPostVochers") & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BtnBrowseGaid.Enabled = False
                End If
                LblGaidNo.Text = DocNo
                LblUserNo.Text = UserIDR
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads the receipt voucher (FrmValueVoucher=1) whose ID is in TxtID, limited to the current
    ''' branch and financial year. Its first detail row, the permissions and PostDone follow. If no
    ''' header row matches, the header fields keep their previous values, but the later steps still
    ''' run.
    ''' </summary>
    Private Sub LoadDispayInvoices()
        Dim command As SqlCommand
        Dim connection As SqlConnection
        Dim Readers As SqlDataReader
        Dim Str As String = ""

        Try
            connection = New SqlConnection
            connection.ConnectionString = SqlConstring
            connection.Open()

            command = New SqlCommand
            command.Connection = connection
            Dim i As Int16 = 0
            command.CommandText = "Select * from AllVouchers where BranchID=@BranchID and FinancialID=@FinancialID and FrmValueVoucher=1 and VoucherID=@VoucherID"
            command.Parameters.AddWithValue("@BranchID", BranchID)
            command.Parameters.AddWithValue("@FinancialID", FinancialID)
            command.Parameters.AddWithValue("@VoucherID", TxtID.Text)
            Readers = command.ExecuteReader
            If Readers.Read Then
                LblID.Text = Readers("VoucherID").ToString
                TxtID.Text = Readers("VoucherID").ToString
                TxtEntryNo.Text = Readers("VoucherCode").ToString
                TxtTime.Text = Readers("DateVoucher").ToString
                ' Both account combos get the same account here, so the copy FromAccountBalance
                ' may make between them leaves them equal.
                CmbAccountName.SelectedValue = Readers("FromAccID").ToString
                CmbAccountNameD.SelectedValue = Readers("FromAccID").ToString

                FromAccountBalance()
                ' A stored "0" is passed as the number 0, the same value FillComboBoxes uses for
                ' no salesman. Other codes are passed as text.
                CmbNameSalesman.SelectedValue = If(Readers("SalesManCode").ToString = "0", 0, Readers("SalesManCode").ToString)
                TxtSalesmanNo.Text = Readers("RefDocNo").ToString
                DTSalesman.Text = Readers("RefDocDate").ToString
                TxtNote.Text = Readers("VoucherDetails").ToString
                ' Math.Round without digits rounds the total to a whole number. FillGridAdju later
                ' overwrites TxtNet with the detail amount rounded to two decimals, whenever a
                ' detail row exists.
                TxtNet.Text = Math.Round(Val(Readers("VoucherTotal").ToString))
                DTInvoice.Text = Readers("DateGr").ToString
                LblCopyNo.Text = Val(Readers("PrintCopyNo").ToString)
                UserOldNo = Readers("UserID").ToString
                PostGaid(Readers("UserID").ToString)
            End If

            Readers.Close()

            ' An exception from the detail load ends up in the Catch below, which skips
            ' SetThisFormPermissions and PostDone. The Finally block still closes the connection.
            FillGridAdju()
            SetThisFormPermissions()
            PostDone()
        Catch ex As Exception

        Finally
            If connection IsNot Nothing Then
                connection.Close()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Unless CmbType is 5, the second account combo follows the first. The balance of the account
    ''' in CmbAccountNameD is shown through GetDis. It is replaced by "***" when GetBalanceAcc
    ''' returns True for that account with the user's account permission string. The function
    ''' returns no value.
    ''' </summary>
    Public Function FromAccountBalance()
        Try
            If CmbType.SelectedValue <> 5 Then
                CmbAccountNameD.SelectedValue = CmbAccountName.SelectedValue
            End If
            LblBalance.Text = Clsmain.GetDis(Val(Clsmain.GetBalanceCurrent(CmbAccountNameD.SelectedValue)))
            If Clsmain.GetBalanceAcc(CmbAccountNameD.SelectedValue, PermissionStringAcc) = True Then
                LblBalance.Text = "***"
            End If

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Only the first detail row of the voucher is shown. CInt on TypeDoc throws on an empty value,
    ''' and this method has no Try, so the error reaches the caller.
    ''' </summary>
    Private Sub FillGridAdju()
        Dim Rst As New DataTable
        Ad = New SqlDataAdapter("Select ID, ToAccID, TypeDoc, VoucherAmount,BankID,CheckNo,CheckDate,CostCenterID,InvoiceNo,PerTaxExp,TaxAmountExp,TaxNo,DocPromissoryID,PromissoryID,BankCardTypeID,ComissCard from AllVouchersDetails where VoucherID =@VoucherID", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@VoucherID", TxtID.Text)
        cmd = New SqlCommandBuilder(Ad)
        Rst.Clear()
        Ad.Fill(Rst)
        If Rst.Rows.Count > 0 Then
            TxtIDDe.Text = Rst.Rows(0)("ID").ToString
            TxtAccountNo.Text = Rst.Rows(0)("ToAccID").ToString
            TxtNet.Text = Math.Round(Val(Rst.Rows(0)("VoucherAmount").ToString), 2)
            TxtNetTax.Text = Math.Round(Val(Rst.Rows(0)("TaxAmountExp").ToString), 2)
            TxtPerTax.Text = Math.Round(Val(Rst.Rows(0)("PerTaxExp").ToString), 2)
            CmbType.SelectedValue = CInt(Rst.Rows(0)("TypeDoc").ToString)
            If Rst.Rows(0)("BankID").ToString <> "" Then
                ' BankID is used as a position in the CmbBank list, not as a selected value.
                CmbBank.SelectedIndex = Rst.Rows(0)("BankID").ToString
            End If
            TxtCheckNo.Text = Rst.Rows(0)("CheckNo").ToString
            DtCheck.Text = Rst.Rows(0)("CheckDate").ToString
            TxtInvoceNo.Text = Rst.Rows(0)("InvoiceNo").ToString
            CmbCostCenter.SelectedValue = If(Rst.Rows(0)("CostCenterID").ToString = "0", 0, Rst.Rows(0)("CostCenterID").ToString)

            ' The add-tax check box isn't stored; it is derived from whether the tax amount is
            ' above zero.
            If Val(TxtNetTax.Text) > 0 Then
                ChAddTax.Checked = True
            Else
                ChAddTax.Checked = False
            End If
            TxtTaxNo.Text = Rst.Rows(0)("TaxNo").ToString
            TxtPromissoryID.Text = Rst.Rows(0)("PromissoryID").ToString
            TxtDocPromissoryID.Text = Rst.Rows(0)("DocPromissoryID").ToString
            CmbTypeCard.SelectedValue = If(Val(Rst.Rows(0)("BankCardTypeID").ToString) = 0, 0, Rst.Rows(0)("BankCardTypeID").ToString)
            TxtCommAmount.Text = Math.Round(Val(Rst.Rows(0)("ComissCard").ToString), 2)
            GetBalanceAcc()
        End If

    End Sub


    Private Sub BtnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrevious.Click
        BTNPREVIETRECORD()
    End Sub

    ''' <summary>
    ''' Each navigation method moves LisNo and then calls GetInvoiceShow to load the voucher at the
    ''' new position.
    ''' </summary>
    Private Sub BTNFIRSTRECORD()

        LisNo.SelectedIndex = 0
        GetInvoiceShow()

    End Sub
    Private Sub BTNPREVIETRECORD()

        LisNo.SelectedIndex = LisNo.SelectedIndex - 1
        GetInvoiceShow()

    End Sub
    Private Sub BTNNEXTRECORD()

        LisNo.SelectedIndex = LisNo.SelectedIndex + 1
        GetInvoiceShow()

    End Sub
    Private Sub BTNLASTRECORD()

        ' On an empty list this sets the index to -1, which clears the selection.
        LisNo.SelectedIndex = LisNo.Items.Count - 1
        GetInvoiceShow()

    End Sub
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        BTNNEXTRECORD()
    End Sub

    Private Sub BtnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLast.Click
        BTNLASTRECORD()
    End Sub

    ''' <summary>
    ''' Shows the position as "n of total" and turns the navigation buttons on or off for that
    ''' position. For example, with 5 items at index 0, First and Previous are off and Next and Last
    ''' are on. With an empty list, the index is -1, all four buttons turn off and the fields are
    ''' cleared.
    ''' </summary>
    Private Sub RecordCount()
        Try
            Dim CurrentCount As Integer
            Dim FirstboolCount, LastboolCount As Boolean
            Dim LastCount As Integer
            FirstboolCount = False
            LastboolCount = False
            LastCount = LisNo.Items.Count
            CurrentCount = LisNo.SelectedIndex + 1
            RECORDSLABEL.Text = Clsmain.GetMsg("FromN") & CurrentCount.ToString & Clsmain.GetMsg("ToN") & LastCount.ToString
            If LisNo.SelectedIndex > 0 Then
                FirstboolCount = True
            End If
            If LisNo.SelectedIndex < LisNo.Items.Count - 1 Then
                LastboolCount = True
            End If
            BtnFirst.Enabled = FirstboolCount
            BtnPrevious.Enabled = FirstboolCount
            BtnNext.Enabled = LastboolCount
            BtnLast.Enabled = LastboolCount
            If LastCount = 0 Then
                CLEARDATA()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFirst.Click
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
    ''' Each button follows its own code in PermissionString. This runs after the buttons are turned
    ''' on, so it can only narrow them.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim permissions As ClsPermissions = New ClsPermissions

        BtnNew.Enabled = permissions.HasPermission(PermissionString, 212)
        BtnEdit.Enabled = permissions.HasPermission(PermissionString, 213)
        BtnDelete.Enabled = permissions.HasPermission(PermissionString, 214)

        BtnPrint.Enabled = permissions.HasPermission(PermissionString, 215)
        BtnArchive.Enabled = permissions.HasPermission(PermissionString, 701)

        BtnFind.Enabled = permissions.HasPermission(PermissionString, 76)

        ' Without code 790, printing is blocked once the loaded voucher's copy count is above
        ' zero, even if code 215 allows printing.
        If permissions.HasPermission(PermissionString, 790) = CBool(False) Then
            If Val(LblCopyNo.Text) > 0 Then
                BtnPrint.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Stores the values FrmReceiptVouchers_Shown reads, so it must be called before the form is
    ''' shown. It returns no value.
    ''' </summary>
    Public Function GetTypeAddj(ByVal Addj As String, ByVal DocNo As String)
        adjuR = Addj
        DocNoR = DocNo
    End Function
    ''' <summary>
    ''' Each shortcut runs only while its button is enabled, so shortcuts obey the same permissions
    ''' and mode as the buttons. Returning True consumes the key. Any other key, or a key whose
    ''' button is disabled, goes on to the base handler. keyData includes modifier keys, so a
    ''' combination such as Shift+F5 matches none of these.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.F8 Then
            If (BtnDelete.Enabled) Then
                DELETERECORDmESSGE()
                Return True
            Else
            End If
        End If
        If keyData = Keys.F2 Then
            If (BtnNew.Enabled) Then
                NEWRECORD()
                Return True
            Else
            End If

        End If
        If keyData = Keys.F6 Then
            If (BtnUndo.Enabled) Then
                BTNUNDORECORD()
                Return True
            Else
            End If

        End If
        If keyData = Keys.F7 Then
            If (BtnFind.Enabled) Then
                BTNFINDRECORD()
                Return True
            Else
            End If
        End If
        If keyData = Keys.F3 Then
            If (BtnEdit.Enabled) Then
                BTNEDITRECORD()
                Return True
            Else
            End If

        End If
        If keyData = Keys.F4 Then
            If (BtnPrint.Enabled) Then
                BTNPRINTED()
                Return True
            Else
            End If
        End If

        If keyData = Keys.F5 Then

            If (BtnSave.Enabled) Then
                BTNSAVEANDUPDATERECORD()
                Return True
            Else
            End If
        End If
        If keyData = Keys.F11 Then
            If (BtnArchive.Enabled) Then
                BTNARCHIVERECORED()
                Return True
            Else
            End If

        End If
        If keyData = (Keys.Escape) Then
            If (BtnExit.Enabled) Then
                Me.Close()
                Return True
            Else
            End If
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Browse mode: inputs are locked, navigation is on, and the save and undo buttons are off.
    ''' SetThisFormPermissions runs after the buttons are turned on, so permissions can turn them
    ''' back off.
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
        BtnArchive.Enabled = True
        EnableFalseTextBox(Me)
        BTNCONTRALTRUE()
        g.GetValType("NS")
        SetThisFormPermissions()
        DataGridView2.Visible = False
        TxtTime.Enabled = False
        TxtEntryNo.ReadOnly = True
        Panel3.Enabled = False
    End Sub
    ''' <summary>
    ''' Edit mode is the reverse of browse mode: inputs and save/undo are on, while navigation and
    ''' the other actions are off.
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
        BtnArchive.Enabled = False
        EnableTrueTextBox(Me)
        BTNCONTRALFALSE()
        g.GetValType("")
        ' CBool("False") is False, so the entry number stays read-only unless code 702 is granted.
        If ClsPer.HasPermission(PermissionString, 702) = CBool("False") Then
            TxtEntryNo.ReadOnly = True
        End If
        DTInvoice.Enabled = ClsPer.HasPermission(PermissionString, 703)
        TxtTime.Enabled = False
        Panel3.Enabled = True

        ' With a cost center other than "0" in CostCenterPosID, that center is selected (while X
        ' is False) and the combo and account browse button are locked.
        If CostCenterPosID <> "0" Then
            If X = False Then
                CmbCostCenter.SelectedValue = CostCenterPosID
            End If
            CmbCostCenter.Enabled = False
            BtnBrowseAcc.Enabled = False
        Else
            If X = False Then
                CmbCostCenter.SelectedValue = 0
            End If
        End If

        ' This runs after EnableTrueTextBox, so a voucher tied to a promissory record keeps its
        ' amount and note locked and its account number disabled.
        If Val(TxtPromissoryID.Text) > 0 Then
            TxtNet.Enabled = False
            TxtAccountNo.Enabled = False
            TxtNote.Enabled = False
        Else

            TxtAccountNo.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Walks the whole control tree depth-first and disables only TextBox and ComboBox controls.
    ''' Other input controls keep their state.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                CType(ctrl, TextBox).Enabled = False
            End If
            If TypeOf ctrl Is ComboBox Then
                CType(ctrl, ComboBox).Enabled = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Re-enables every TextBox and ComboBox at any depth, including ones later turned off again by
    ''' BtnEnableFalse.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                CType(ctrl, TextBox).Enabled = True
            End If
            If TypeOf ctrl Is ComboBox Then
                CType(ctrl, ComboBox).Enabled = True
            End If
        Next
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        NEWRECORD()
    End Sub

End Class
