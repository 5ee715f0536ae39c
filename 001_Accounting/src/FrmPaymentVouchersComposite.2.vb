' Displays payment vouchers (header rows in AllVouchers with FrmValueVoucher 0, detail rows in
' AllVouchersDetails) and moves between them. Load fills the lookup combo boxes in the current
' language and reads system settings and the local currency into shared variables. Shown reads the
' user's permission strings, fills LisNo with voucher codes, and opens either the voucher named
' through GetTypeAddj or the last one. GetInvoiceShow is the single display path: it copies the
' LisNo selection into TxtID, loads the header and then the details into the shared table Tb, and
' reapplies permissions, navigation state and the archive lock in that order.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Drawing.Printing
Imports System.IO.Stream

Partial Public Class FrmPaymentVouchersComposite
    Inherits System.Windows.Forms.Form

    Private Sub FrmPaymentVouchersComposite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BGCOLOR()
        LblBrCode.Text = BranchCodeNo
        ' Only "ar-Sa" and "en-Us" fill these lists; any other culture value leaves them empty and
        ' the layout unmirrored.
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDName", "MDDValueNo", "MDDFrmValue", "1", "Order by MDDValueNo", CmbType)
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
            ' Only the English layout is mirrored.
            flipflop()
        End If

        GetSetting()


        FillComboBoxes()

        GetCyrrency()

        ' Starts with type value 0; FillGridAdju later sets it from the first detail row of the
        ' shown voucher.
        CmbType.SelectedValue = 0

    End Sub
    ''' <summary>
    ''' Copies the first SettingSystem row into shared variables; with no row they keep their
    ''' values, and any exception is caught and ignored.
    ''' </summary>
    Public Sub GetSetting()
        Try
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            cn.Open()
            cmd.CommandText = "SELECT * FROM  SettingSystem"
            Dim DR As SqlDataReader
            DR = cmd.ExecuteReader()
            If DR.Read Then
                ' Val yields 0 for non-numeric text, so "abc" gives 0 and "3" gives 3.
                CalnderID = Val(DR("TypeCalendarNo"))
                PostDayNo = Val(DR("DayNoEditInvoice").ToString)
                PerAm = (Val(DR("PerSalesTax")))
                ChangeUserNo = DR("ChangeUserDoc")

            End If
            cmd.Dispose()
            DR.Close()
            cn.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first currency with LocalOrForiegn = 0 in the current language; unlike GetSetting
    ''' there is no Try, so a failure reaches the Load handler.
    ''' </summary>
    Public Sub GetCyrrency()
        Dim cn As New SqlConnection
        cn.ConnectionString = SqlConstring
        Dim cmd As New SqlCommand
        cmd.Connection = cn
        cn.Open()
        cmd.CommandText = "SELECT * FROM  Currency where LocalOrForiegn=0"
        Dim DR As SqlDataReader
        DR = cmd.ExecuteReader()
        If DR.Read Then
            If currentLanguage = "ar-Sa" Then
                CurrName = DR.Item("CurrencyName")
                PartCurr = DR.Item("CurrencyPart")
                CurrCode = DR.Item("CurrencyCode")
            ElseIf currentLanguage = "en-Us" Then
                CurrName = DR.Item("CurrencyNameEng")
                PartCurr = DR.Item("CurrencyPartEng")
                CurrCode = DR.Item("CurrencyCodeEng")
            End If
        End If
        cmd.Dispose()
        DR.Close()
        cn.Close()
    End Sub
    ''' <summary>
    ''' The colour name stored in SettingColor row ID 11 is parsed by ColorConverter; an unparsable
    ''' name is caught and the back colour stays unchanged.
    ''' </summary>
    Public Sub BGCOLOR()
        Try
            Dim colcontor As New System.Drawing.ColorConverter 'صنف المتغيرات
            Me.BackColor = colcontor.ConvertFromString(Clsmain.GetEnter4("SettingColor", "NameColor", "ID", "11"))
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Copies the stored IDs into the AccountName and CostCenter display columns; the new-row
    ''' placeholder holds no detail, so it is skipped.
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
    ''' Keeps only branch cost centers (MFrmValue 5) whose MDCode no other such row lists in PerNo,
    ''' then clears the selection to value 0.
    ''' </summary>
    Public Sub FillComboBoxes()
        Dim DSCostCenter As New DataSet

        Dim stgTypeCostCenter As String = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" + BranchID + " and MDCode Not In (Select PerNo from MainData where MFrmValue=5 and MBranchID=" + BranchID + " )"
        Clsmain.filldataset(CmbCostCenter, DSCostCenter, stgTypeCostCenter, "2")
        CmbCostCenter.SelectedValue = 0
    End Sub
    ''' <summary>
    ''' Mirrors each direct child of every top-level Panel horizontally: new Left = panel width −
    ''' (Left + Width), so in a 500-wide panel a control at Left 20 with Width 100 moves to 380.
    ''' Controls nested deeper are not moved.
    ''' </summary>
    Public Sub flipflop()
        For Each pnl As Control In Me.Controls
            If TypeOf pnl Is Panel Then
                For Each itm As Control In pnl.Controls
                    Dim oldpnt As System.Drawing.Point = itm.Location
                    itm.Location = New System.Drawing.Point(Val(pnl.Width - (itm.Left + itm.Width)), oldpnt.Y)
                Next
            End If
        Next
        DGVINVOICE.RightToLeft = Windows.Forms.RightToLeft.No
    End Sub
    Private Sub FrmPaymentVouchersComposite_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Massegdialog As String
        ' An enabled Save button is treated as unsaved work, so closing asks first; answering No
        ' cancels the close.
        If BtnSave.Enabled = True Then
            Massegdialog = MessageBox.Show(Clsmain.GetMsg("CloseFormN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If Massegdialog = vbYes Then
            Else
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub FrmPaymentVouchersComposite_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Permission strings must be loaded before the voucher list, which is filtered by
        ' PermissionString, and before SetThisFormPermissions runs.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)

        BTNENABLEDTRUE()
        Clsmain.FILLCOMBOBOXUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "0", LisNo, DocNoR, PermissionString)
        ' DocNoR comes from GetTypeAddj. Assigning LisNo.Text selects the matching code; if none
        ' matches, the text or TxtID check fails and the last voucher is shown instead.
        If DocNoR.ToString <> "" Then
            LisNo.Text = DocNoR
            TxtID.Text = LisNo.SelectedValue()
            If LisNo.Text = DocNoR.ToString And TxtID.Text <> "" Then
                GetInvoiceShow()
            Else
                MessageBox.Show(Clsmain.GetMsg("NotShowInvoie"), Clsmain.GetMsg("HeaderRepN"))
                BTNLASTRECORD()
            End If
        Else
            BTNLASTRECORD()
        End If
        ' Cleared so a later showing does not reopen the same document.
        DocNoR = ""

    End Sub
    Public Sub ArchiveFiles()
        ' With FYear set, the editing buttons are forced off; GetInvoiceShow calls this after
        ' SetThisFormPermissions, so it overrides granted permissions.
        If FYear = True Then
            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If

    End Sub
    'دالة هدفها منع او اذن او اظهار او اخفاء وجود الصلاحيات لعدم تكرار نفس التعليمة في BTN
    Private Sub SetThisFormPermissions()
        ' Each button follows one permission code in PermissionString; code 207 gates both BtnNew
        ' and BtnRepuet.
        BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 207)
        BtnRepuet.Enabled = ClsPer.HasPermission(PermissionString, 207)
        BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 208)
        BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 209)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 210)
        BtnArchive.Enabled = ClsPer.HasPermission(PermissionString, 698)
        BtnFind.Enabled = ClsPer.HasPermission(PermissionString, 77)

        ' Without code 789, printing is turned off once LblCopyNo, filled from PrintCopyNo, is
        ' above 0; for example a count of 1 disables BtnPrint even when 210 is granted.
        If ClsPer.HasPermission(PermissionString, 789) = False Then
            If Val(LblCopyNo.Text) > 0 Then
                BtnPrint.Enabled = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Only stores the values in shared variables; the Shown handler reads DocNoR to choose the
    ''' voucher to open.
    ''' </summary>
    Public Function GetTypeAddj(ByVal Addj As String, ByVal DocNo As String)
        adjuR = Addj
        DocNoR = DocNo
    End Function
#Region "Its commands is using in control invoice"
    ''' <summary>
    ''' Loads the header matching branch, financial year and TxtID. Header FromAccID goes to
    ''' CmbAccountNameTo, while FillGridAdju puts the detail ToAccID into CmbAccountNameFrom.
    ''' </summary>
    Private Sub LoadDispayInvoices()
        Try
            Dim GetData As String = ""
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            cn.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            Dim A As Short = 0
            Dim DR As SqlDataReader
            cmd.CommandText = "Select * from AllVouchers where BranchID=@BranchID and FinancialID=@FinancialID and FrmValueVoucher=0 and VoucherID=@VoucherID"
            cmd.Parameters.AddWithValue("@BranchID", BranchID)
            cmd.Parameters.AddWithValue("@FinancialID", FinancialID)
            cmd.Parameters.AddWithValue("@VoucherID", TxtID.Text)
            DR = cmd.ExecuteReader
            If DR.Read() Then
                LblID.Text = DR("VoucherID").ToString
                TxtID.Text = DR("VoucherID").ToString
                TxtEntryNo.Text = DR("VoucherCode").ToString
                TxtTime.Text = DR("DateVoucher").ToString
                CmbAccountNameTo.SelectedValue = DR("FromAccID").ToString
                TxtNote.Text = DR("VoucherDetails").ToString
                TxtNet.Text = Clsmain.GetDis(Val(DR("VoucherTotal").ToString()))
                DTInvoice.Text = DR("DateGr").ToString
                LblCopyNo.Text = Val(DR("PrintCopyNo").ToString())
                UserOldNo = DR("UserID").ToString()
                PostGaid(DR("UserID").ToString())
                GetBalanceAcc()
            End If
            DR.Close()
            cmd.Dispose()
            cn.Close()
            ' These run after the connection closes and whether or not a header row was found; an
            ' exception anywhere skips the remaining steps silently.
            FillGridAdju()
            FillData()
            SetThisFormPermissions()
            PostDone()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Ad, cmd and Tb are form fields; the SqlCommandBuilder derives insert, update and delete
    ''' commands from this select for later Ad.Update calls on Tb.
    ''' </summary>
    Private Sub FillGridAdju()
        Ad = New SqlDataAdapter("Select ID,VoucherID,ToAccID,VoucherDescriptions,CheckNo,CheckDate,VoucherAmount,TypeDoc,InvoiceNo,CostCenterID,BankID,PerTaxExp,TaxAmountExp from AllVouchersDetails where VoucherID =@VoucherID", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@VoucherID", TxtID.Text)
        cmd = New SqlCommandBuilder(Ad)
        Call Tb.Clear()
        Ad.Fill(Tb)
        DGVINVOICE.DataSource = Tb
        ' Grid row count includes the new-row placeholder when the grid allows adding rows.
        LblCountNo.Text = DGVINVOICE.Rows.Count
        ' Only the first detail row fills the edit fields; with no details they keep their
        ' previous contents.
        If Tb.Rows.Count > 0 Then
            TxtIDDe.Text = Tb.Rows(0).Item("ID").ToString()
            If currentLanguage = "ar-Sa" Then
                CmbAccountNameFrom.Text = Clsmain.GetEnter4("TreeAccount", "AccName", "AccID", Tb.Rows(0).Item("ToAccID").ToString())
            ElseIf currentLanguage = "en-Us" Then
                CmbAccountNameFrom.Text = Clsmain.GetEnter4("TreeAccount", "AccNameEng", "AccID", Tb.Rows(0).Item("ToAccID").ToString())
            End If
            ' Rounded to two places, e.g. "12.346" shows as 12.35.
            TxtAmount.Text = Math.Round(Val(Tb.Rows(0).Item("VoucherAmount").ToString()), 2)
            CmbType.SelectedValue = CInt(Tb.Rows(0).Item("TypeDoc").ToString())
            If Tb.Rows(0).Item("BankID").ToString() <> "" Then
                CmbBank.SelectedIndex = Tb.Rows(0).Item("BankID").ToString()
            End If
            TxtCheckNo.Text = Tb.Rows(0).Item("CheckNo").ToString()
            DtCheck.Text = Tb.Rows(0).Item("CheckDate").ToString()
            ' A stored "0" becomes integer 0, the same value FillComboBoxes uses for no selection.
            CmbCostCenter.SelectedValue = If(Tb.Rows(0).Item("CostCenterID").ToString() = "0", 0, Tb.Rows(0).Item("CostCenterID").ToString())
            TxtNoteDescriptions.Text = Tb.Rows(0).Item("VoucherDescriptions").ToString()

            TxtInvoceNo.Text = Tb.Rows(0).Item("InvoiceNo").ToString()
            TxtNetTax.Text = Math.Round(Val(Tb.Rows(0).Item("TaxAmountExp").ToString()), 2)
            TxtPerTax.Text = Math.Round(Val(Tb.Rows(0).Item("PerTaxExp").ToString()), 2)
            LblPorNo.Text = 0
            LblDocPorNo.Text = 0
            ' Tax is treated as applied whenever the detail carries a positive tax amount: 15
            ' checks the box, while 0 or empty clears it.
            If Val(TxtNetTax.Text) > 0 Then
                ChAddTax.Checked = True
            Else
                ChAddTax.Checked = False
            End If
            BalanceAccountTo(Tb.Rows(0).Item("ToAccID").ToString())
        End If
    End Sub
    ''' <summary>
    ''' TxtID must come from LisNo before loading; RecordCount then sets the navigation buttons and
    ''' ArchiveFiles runs last so its lock wins.
    ''' </summary>
    Public Sub GetInvoiceShow()
        Try
            TxtID.Text = LisNo.SelectedValue()
            LoadDispayInvoices()
            RecordCount()
            ArchiveFiles()
        Catch ex As Exception
            Return
        End Try
    End Sub
#End Region
#Region "Movement Between Records"
    Private Sub BTNFIRSTRECORD()
        ' Navigation changes only the LisNo index; RecordCount disables First and Previous at
        ' index 0 and Next and Last at the end, keeping these moves in range.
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
        ' With an empty list this sets index −1, meaning no selection; RecordCount then clears the
        ' form.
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
#End Region
#Region "Method Const Btn first ,before,next, last"
    ''' <summary>
    ''' Shows position as "From index To count"; with 3 vouchers and index 0 it shows 1 of 3,
    ''' disables First and Previous, and enables Next and Last.
    ''' </summary>
    Private Sub RecordCount()
        Try
            Dim flagfirst As Boolean = False
            Dim flaglast As Boolean = False
            Dim cont As Integer = LisNo.Items.Count
            Dim index As Integer = LisNo.SelectedIndex + 1
            RECORDSLABEL.Text = Clsmain.GetMsg("FromN") + index.ToString + Clsmain.GetMsg("ToN") + cont.ToString
            If LisNo.SelectedIndex > 0 Then
                flagfirst = True
            End If
            If LisNo.SelectedIndex < LisNo.Items.Count - 1 Then
                flaglast = True
            End If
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
    Private Sub BtnFirst_Click(sender As Object, e As EventArgs) Handles BtnFirst.Click
        BTNFIRSTRECORD()
    End Sub
    ''' <summary>
    ''' Switches all four navigation buttons together, without regard to the current position.
    ''' </summary>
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
#End Region
End Class
