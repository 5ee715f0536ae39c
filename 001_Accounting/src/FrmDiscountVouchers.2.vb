' Shows discount vouchers (AllVouchers rows with FrmValueVoucher=2) for the current branch, one at
' a time. Load sets the colour and branch label, reads system settings, fills the salesman and
' cost-centre combos and reads the local currency. Shown reads the user's permission strings,
' fills LisNo with voucher codes and then opens either the document named in DocNoR or the last
' voucher. Every navigation step changes LisNo's selection and calls GetInvoiceShow. TxtID is the
' shared key: it must hold the selected VoucherID before the header and detail queries run, since
' both use it as their parameter.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports Accounting.ModAccounting

Partial Public Class FrmDiscountVouchers
    Inherits System.Windows.Forms.Form

#Region "Form Events"

    ''' <summary>
    ''' Form Load event handler
    ''' </summary>
    Private Sub FrmDiscountVouchers_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' BGCOLOR reads the colour name from SettingColor row ID 13 and swallows any failure, so
        ' the form still opens with its default colour.
        Call BGCOLOR()


        LblBrCode.Text = BranchCodeNo

        Select Case currentLanguage
            Case "ar-Sa"

            Case "en-Us"

        End Select


        ' GetSetting runs first and fills the module-level values (calendar type, edit days, tax
        ' percent, change-user flag). GetCyrrency has no Try, so a failure there surfaces in Load.
        GetSetting()
        FillComboBoxes()
        GetCyrrency()

    End Sub

    ''' <summary>
    ''' Uses only the first Currency row with LocalOrForiegn=0. If there is no row, or the language
    ''' is neither listed value, CurrName, PartCurr and CurrCode keep their previous values.
    ''' </summary>
    Sub GetCyrrency()
        Dim cnNew As New SqlConnection
        cnNew.ConnectionString = SqlConstring
        Dim cmd As New SqlCommand
        cmd.Connection = cnNew

        cnNew.Open()
        cmd.CommandText = "SELECT * FROM  Currency where LocalOrForiegn=0"
        Dim dr As SqlDataReader = cmd.ExecuteReader()

        If dr.Read Then
            Select Case currentLanguage
                Case "ar-Sa"
                    CurrName = dr("CurrencyName")
                    PartCurr = dr("CurrencyPart")
                    CurrCode = dr("CurrencyCode")
                Case "en-Us"
                    CurrName = dr("CurrencyNameEng")
                    PartCurr = dr("CurrencyPartEng")

                    CurrCode = dr("CurrencyCodeEng")
            End Select

        End If


        cmd.Dispose()
        dr.Close()
        cnNew.Close()
    End Sub
    Sub GetSetting()
        Dim cnNew As New SqlConnection
        Try
            cnNew.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cnNew

            cnNew.Open()
            cmd.CommandText = "SELECT * FROM  SettingSystem"
            Dim dr As SqlDataReader = cmd.ExecuteReader()

            If dr.Read Then
                ' Val gives 0 for non-numeric text. DayNoEditInvoice goes through ToString first,
                ' so a NULL becomes "" and then 0.
                CalnderID = Val(dr("TypeCalendarNo"))
                PostDayNo = Val(dr("DayNoEditInvoice").ToString())
                PerAm = Val(dr("PerSalesTax"))
                ChangeUserNo = dr("ChangeUserDoc")

            End If


            cmd.Dispose()
            dr.Close()
            cnNew.Close()
        Catch ex As Exception
            cnNew.Close()
        End Try

    End Sub
    Sub BGCOLOR()

        Try
            Dim cn As New Drawing.ColorConverter
            Me.BackColor = cn.ConvertFromString(Clsmain.GetEnter4("SettingColor", "NameColor", "ID", "13"))
        Catch ex As Exception

        End Try
    End Sub
    Sub FillComboBoxes()
        Dim ds As New DataSet
        Dim FindString As String

        ' Only salesmen of the current branch are listed. SelectedValue is then set to 0 so that
        ' no real salesman starts out selected.
        FindString = "SELECT SalesManCode,SalName,SalNameEng FROM SalesManInfo where  BranchID=" & BranchID & ""
        Clsmain.filldataset(CmbNameSalesman, ds, FindString, "2")

        CmbNameSalesman.SelectedValue = 0

        ' Lists this branch's MainData entries with MFrmValue=5, excluding any code that appears
        ' as PerNo in another entry of the same set.
        FindString = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & " and MDCode Not In (Select PerNo from MainData where MFrmValue=5 and MBranchID=" & BranchID & " )"
        Clsmain.filldataset(CmbCostCenter, ds, FindString, "2")

        CmbCostCenter.SelectedValue = 0

    End Sub

    ''' <summary>
    ''' The prompt appears only while BtnSave is enabled. Any answer other than Yes sets e.Cancel
    ''' and keeps the form open.
    ''' </summary>
    Private Sub FrmReturnSalesInvoices_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim lMsg As String
        If BtnSave.Enabled = True Then
            lMsg = MessageBox.Show(Clsmain.GetMsg("CloseFormN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If lMsg = vbYes Then
            Else
                e.Cancel = True
            End If
        End If


    End Sub

    Private Sub FrmDiscountVouchers_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Both permission strings must be read before the list is filled, because PermissionString
        ' filters LisNo and PermissionStringAcc later decides whether balances are masked.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)

        BTNENABLEDTRUE()

        Clsmain.FILLCOMBOBOXUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "2", LisNo, DocNoR, PermissionString)

        ' A requested document is selected by its code text. It is shown only if the text still
        ' matches afterwards and TxtID received a value; otherwise a message appears and the last
        ' record is shown.
        If DocNoR.ToString() <> "" Then

            LisNo.Text = DocNoR
            TxtID.Text = LisNo.SelectedValue

            If LisNo.Text = DocNoR.ToString() And TxtID.Text <> "" Then
                GetInvoiceShow()
            Else
                MessageBox.Show(Clsmain.GetMsg("NotShowInvoie"), Clsmain.GetMsg("HeaderRepN"))
                BTNLASTRECORD()

            End If
        Else
            BTNLASTRECORD()

        End If
        ' DocNoR is cleared so that a later opening does not jump to the same document again.
        DocNoR = ""


    End Sub
#End Region


#Region "Button Event"


#End Region
    ''' <summary>
    ''' This is the single refresh path. TxtID is set from the selection first, then the voucher is
    ''' loaded. RecordCount and ArchiveFiles run last, so an archived year disables editing after
    ''' the permission steps have set the buttons. Any exception is swallowed.
    ''' </summary>
    Sub GetInvoiceShow()
        Try


            TxtID.Text = LisNo.SelectedValue
            LoadDispayInvoices()
            RecordCount()
            ArchiveFiles()


        Catch ex As Exception

        End Try
    End Sub
    Sub ArchiveFiles()

        ' When FYear is True, all editing buttons are disabled. Otherwise nothing changes, and the
        ' buttons keep the state set by the earlier steps.
        If FYear = True Then


            BtnUndo.Enabled = False
            BtnSave.Enabled = False

            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False

        Else


        End If


    End Sub
    Private Sub LoadDispayInvoices()

        Try

            Dim str As String = ""
            Dim cnNew As New SqlConnection
            cnNew.ConnectionString = SqlConstring
            cnNew.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = cnNew

            Dim I As Short = 0
            ' Branch and financial year restrict the lookup, and the VoucherID comes from TxtID as
            ' a parameter.
            cmd.CommandText = "Select * from AllVouchers where BranchID=" & BranchID & " and FinancialID=" & FinancialID & " and FrmValueVoucher=2 and VoucherID=@VoucherID"
            cmd.Parameters.AddWithValue("@VoucherID", TxtID.Text)

            Dim dr As SqlDataReader = cmd.ExecuteReader()

            If dr.Read Then

                LblID.Text = dr("VoucherID").ToString
                TxtID.Text = dr("VoucherID").ToString
                TxtEntryNo.Text = dr("VoucherCode").ToString
                TxtTime.Text = dr("DateVoucher").ToString
                TxtNote.Text = dr("VoucherDetails").ToString
                ' Here the total is rounded to a whole number. FillGridAdju overwrites it with two
                ' decimals whenever a detail row exists.
                TxtNet.Text = Math.Round(Val(dr("VoucherTotal").ToString))


                DTInvoice.Text = dr("DateGr").ToString
                TxtSalesmanNo.Text = dr("RefDocNo").ToString
                DTSalesman.Text = dr("RefDocDate").ToString
                ' A code of "0" is mapped to the integer 0, the same value used as the empty
                ' selection in FillComboBoxes.
                CmbNameSalesman.SelectedValue = If(dr("SalesManCode").ToString = "0", 0, dr("SalesManCode").ToString)


                LblCopyNo.Text = Val(dr("PrintCopyNo").ToString)

                ' UserOldNo keeps the voucher's user ID, and the same ID is passed to PostGaid.
                UserOldNo = dr("UserID").ToString

                PostGaid(dr("UserID").ToString)

            End If
            dr.Close()
            cnNew.Close()
            ' These steps run even when no header row was read, using whatever TxtID held before.
            FillGridAdju()
            ShowAccountData()
            SetThisFormPermissions()
            PostDone()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Only the first detail row is shown. For example, a VoucherAmount of 150.456 becomes 150.46.
    ''' ChAddTax is checked exactly when the rounded tax amount is above 0.
    ''' </summary>
    Private Sub FillGridAdju()
        Dim dtDetails As New Data.DataTable
        Dim selectCmd As New SqlCommand("Select ID, ToAccID, TypeDoc, VoucherAmount,BankID,CheckNo,CheckDate,InvoiceNo,PerTaxExp,TaxAmountExp,TaxNo,CostCenterID from AllVouchersDetails where VoucherID = @VoucherID", New SqlConnection(SqlConstring))
        selectCmd.Parameters.AddWithValue("@VoucherID", TxtID.Text)
        Ad = New SqlClient.SqlDataAdapter(selectCmd)


        cmd = New SqlCommandBuilder(Ad)

        dtDetails.Clear()
        Ad.Fill(dtDetails)

        If dtDetails.Rows.Count > 0 Then
            TxtIDDe.Text = dtDetails.Rows(0)("ID").ToString
            TxtAccountNo.Text = dtDetails.Rows(0)("ToAccID").ToString

            TxtNet.Text = Math.Round(Val(dtDetails.Rows(0)("VoucherAmount").ToString), 2)
            TxtNetTax.Text = Math.Round(Val(dtDetails.Rows(0)("TaxAmountExp").ToString), 2)
            TxtPerTax.Text = Math.Round(Val(dtDetails.Rows(0)("PerTaxExp").ToString), 2)
            TxtInvoceNo.Text = dtDetails.Rows(0)("InvoiceNo").ToString
            If Val(TxtNetTax.Text) > 0 Then
                ChAddTax.Checked = True

            Else
                ChAddTax.Checked = False

            End If
            TxtTaxNo.Text = dtDetails.Rows(0)("TaxNo").ToString
            CmbCostCenter.SelectedValue = If(dtDetails.Rows(0)("CostCenterID").ToString = "0", 0, dtDetails.Rows(0)("CostCenterID").ToString)
            GetBalanceAcc()

        End If
    End Sub
    Sub GetBalanceAcc()
        Try
            ' The mask is cleared first so that a previous account's mask does not carry over. It
            ' is set again only when Clsmain.GetBalanceAcc returns True for this account and
            ' PermissionStringAcc.
            TxtBalanceFrom.PasswordChar = ""

            TxtBalanceFrom.Text = Clsmain.GetDis(Val(Clsmain.GetBalanceCurrent(TxtAccountNo.Text)))
            If Clsmain.GetBalanceAcc(TxtAccountNo.Text, PermissionStringAcc) = True Then
                TxtBalanceFrom.PasswordChar = "*"

            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub BtnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrevious.Click

        BTNPREVIETRECORD()
    End Sub

    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click

        BTNNEXTRECORD()
    End Sub

    Private Sub BtnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLast.Click

        BTNLASTRECORD()
    End Sub

    Private Sub BtnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFirst.Click

        BTNFIRSTRECORD()
    End Sub
    ''' <summary>
    ''' Each move sets SelectedIndex and then refreshes. At either end, RecordCount has already
    ''' disabled the matching buttons, which keeps the index in range.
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
        LisNo.SelectedIndex = LisNo.Items.Count - 1
        GetInvoiceShow()
    End Sub
    ''' <summary>
    ''' Example with 5 items and index 0: CurrCount is 1, LoopCount is 5, IsFirst is False (First
    ''' and Previous are disabled) and IsLast is True. IsFirst means a previous record exists, and
    ''' IsLast means a next one exists. With an empty list the index is -1, so both flags are False
    ''' and CLEARDATA runs.
    ''' </summary>
    Private Sub RecordCount()
        Try
            Dim IsFirst As Boolean = False
            Dim IsLast As Boolean = False
            Dim LoopCount As Integer = LisNo.Items.Count
            Dim CurrCount As Integer = LisNo.SelectedIndex + 1


            RECORDSLABEL.Text = Clsmain.GetMsg("FromN") + CurrCount.ToString + Clsmain.GetMsg("ToN") + LoopCount.ToString

            If LisNo.SelectedIndex > 0 Then IsFirst = True
            If LisNo.SelectedIndex < LisNo.Items.Count - 1 Then IsLast = True


            BtnFirst.Enabled = IsFirst
            BtnPrevious.Enabled = IsFirst
            BtnNext.Enabled = IsLast
            BtnLast.Enabled = IsLast

            If LoopCount = 0 Then
                CLEARDATA()
            Else
            End If


        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Disables all four navigation buttons together.
    ''' </summary>
    Private Sub BTNCONTRALFALSE()
        BtnNext.Enabled = False
        BtnLast.Enabled = False
        BtnPrevious.Enabled = False
        BtnFirst.Enabled = False


    End Sub

    ''' <summary>
    ''' Enables all four navigation buttons together, whatever the current position.
    ''' </summary>
    Private Sub BTNCONTRALTRUE()
        BtnNext.Enabled = True
        BtnLast.Enabled = True
        BtnPrevious.Enabled = True
        BtnFirst.Enabled = True

    End Sub

End Class
