' Saves a composite payment voucher and handles the form's edit, undo, find, exit and label-link
' actions, plus the notifications sent after a save. SaveRecord runs one SQL transaction. When X
' is True it deletes the voucher held in TxtID first; otherwise it fetches a new ID and entry
' number. It then inserts the header through Insert_AllVouchers and makes one
' Insert_VouchersDetails call per grid row before committing. After the commit it triggers
' posting, writes an audit record and calls SendMobile and SendEmails, which both read X to pick
' the add or the update settings. BTNEDITRECORD sets X to True and snapshots the date, amount and
' row count that SaveRecord later passes to the audit call; BTNUNDORECORD sets X back to False.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Text
Partial Public Class FrmPaymentVouchersComposite
    Inherits System.Windows.Forms.Form

#Region "SaveRecord"
    ''' <summary>
    ''' One SqlCommand is reused for every stored procedure, and its parameters are addressed by
    ''' index, so Parameters.Clear must run before each new procedure and the Add order fixes each
    ''' index.
    ''' </summary>
    Sub SaveRecord()
        Dim SqlCon As New SqlConnection()
        SqlCon.ConnectionString = SqlConstring
        If (SqlCon.State = ConnectionState.Closed) Then SqlCon.Open()
        Dim SqlCom As New SqlCommand
        SqlCom.Connection = SqlCon
        Dim Affect As Integer
        Dim SqlTran As SqlTransaction
        ' The transaction is attached to the shared command, so the delete, the header insert and
        ' all detail inserts commit or roll back together.
        SqlTran = SqlCon.BeginTransaction()
        SqlCom.Transaction = SqlTran
        SqlCom.CommandType = CommandType.StoredProcedure
        Try
            ' When X is True the existing voucher for TxtID is deleted first, so the header and
            ' detail inserts below write it again under the same ID.
            If (X = True) Then
                SqlCom.Parameters.Clear()
                SqlCom.CommandText = "Delete_Vouchaers"
                SqlCom.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
                SqlCom.Parameters(0).Value = CInt(TxtID.Text)
                Affect = SqlCom.ExecuteNonQuery

            ElseIf (X = False) Then
' Repeat is the jump target used when the header insert affects no rows. It re-reads the ID and,
' for a read-only entry number, the entry number too, all inside the same open transaction.
Repeat:
                TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
                ' A new entry number is generated only when the field is read-only, so a number
                ' the user typed is kept.
                If (TxtEntryNo.ReadOnly = True) Then
                    TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", 0)
                End If
            End If
            SqlCom.Parameters.Clear()
            SqlCom.CommandText = "Insert_AllVouchers"
            SqlCom.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            ' Text values go into Int parameters and are converted when the command runs.
            ' Non-numeric text raises an exception, which reaches the Catch and rolls everything
            ' back.
            SqlCom.Parameters(0).Value = TxtID.Text
            SqlCom.Parameters.Add("@VoucherCode", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters(1).Value = TxtEntryNo.Text
            SqlCom.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters(2).Value = BranchID
            SqlCom.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
            ' New saves record the logged-in user. When X is True and ChangeUserNo is the string
            ' "True", the earlier user held in UserOldNo is kept instead.
            If X = False Then
                SqlCom.Parameters(3).Value = UserLoginID
            Else
                If (ChangeUserNo = "True") Then
                    SqlCom.Parameters(3).Value = UserOldNo
                Else
                    SqlCom.Parameters(3).Value = UserLoginID
                End If
            End If
            SqlCom.Parameters.Add("@FrmValueVoucher", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters(4).Value = 0
            SqlCom.Parameters.Add("@DateGr", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCom.Parameters(5).Value = DTInvoice.Text
            SqlCom.Parameters.Add("@DateHi ", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' CalnderID 0 fills @DateHi with the ConvertDateCalendarH result of the invoice date;
            ' any other value uses ConvertDateCalendarG.
            If CalnderID = 0 Then
                SqlCom.Parameters(6).Value = Clsmain.ConvertDateCalendarH(Me.DTInvoice.Text)
            Else
                SqlCom.Parameters(6).Value = Clsmain.ConvertDateCalendarG(Me.DTInvoice.Text)
            End If
            SqlCom.Parameters.Add("@DateVoucher ", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCom.Parameters(7).Value = TxtTime.Text
            SqlCom.Parameters.Add("@FromAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' @FromAccID is filled from CmbAccountNameTo's selected value, the same combo
            ' Validations requires to be non-empty and non-zero.
            SqlCom.Parameters(8).Value = CmbAccountNameTo.SelectedValue
            SqlCom.Parameters.Add("@VoucherDetails", SqlDbType.NText).Direction = ParameterDirection.Input
            SqlCom.Parameters(9).Value = TxtNote.Text
            SqlCom.Parameters.Add("@Done", SqlDbType.Bit).Direction = ParameterDirection.Input
            SqlCom.Parameters(10).Value = False
            SqlCom.Parameters.Add("@VoucherTotal", SqlDbType.Money).Direction = ParameterDirection.Input
            ' The header total is the net text box passed through Clsmain.GetDisNo, the same
            ' conversion used for the posting and audit amounts after the commit.
            SqlCom.Parameters(11).Value = Clsmain.GetDisNo(TxtNet.Text)
            SqlCom.Parameters.Add("@RefDocNo", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
            SqlCom.Parameters(12).Value = 0
            SqlCom.Parameters.Add("@RefDocDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCom.Parameters(13).Value = 0
            SqlCom.Parameters.Add("@FinancialID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters(14).Value = FinancialID
            SqlCom.Parameters.Add("@SalesManCode", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters(15).Value = 0
            Affect = SqlCom.ExecuteNonQuery()
            ' If the header insert affects no rows on a new save, a read-only entry number sends
            ' control back to Repeat to retry with freshly fetched numbers, while a typed number
            ' leaves the sub. When X is True, control falls through to the detail inserts.
            If Affect <= 0 Then
                If X = False Then
                    If TxtEntryNo.ReadOnly = True Then
                        GoTo Repeat
                    Else
                        Exit Sub
                    End If
                End If
            End If
            ' The nineteen detail parameters are defined once and only their values change per
            ' row, so the indexes 0 to 18 in the loop must follow this Add order.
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
            ' The new-row placeholder is skipped. A cell whose Value is Nothing makes .ToString
            ' throw, which reaches the Catch and rolls back the whole voucher.
            For Each row As DataGridViewRow In DGVINVOICE.Rows
                If Not row.IsNewRow Then
                    SqlCom.Parameters(0).Value = TxtID.Text
                    SqlCom.Parameters(1).Value = row.Cells("ToAccID").Value.ToString
                    SqlCom.Parameters(2).Value = row.Cells("VoucherDescriptions").Value.ToString
                    ' Val reads the leading number of the text, e.g. "150.5" gives 150.5, "12abc"
                    ' gives 12 and "" gives 0.
                    SqlCom.Parameters(3).Value = Val(row.Cells("VoucherAmount").Value.ToString)
                    SqlCom.Parameters(4).Value = row.Cells("TypeDoc").Value
                    SqlCom.Parameters(5).Value = (row.Cells("InvoiceNo").Value)
                    SqlCom.Parameters(6).Value = row.Cells("CostCenterID").Value
                    SqlCom.Parameters(7).Value = Val(row.Cells("BankID").Value.ToString)
                    SqlCom.Parameters(8).Value = row.Cells("CheckNo").Value.ToString
                    SqlCom.Parameters(9).Value = row.Cells("CheckDate").Value.ToString
                    SqlCom.Parameters(10).Value = Val(row.Cells("PerTaxExp").Value.ToString)
                    SqlCom.Parameters(11).Value = Val(row.Cells("TaxAmountExp").Value.ToString)
                    ' The tax number, promissory, card and pay-status fields get fixed defaults
                    ' for every row.
                    SqlCom.Parameters(12).Value = ""
                    SqlCom.Parameters(13).Value = 0
                    SqlCom.Parameters(14).Value = 0
                    SqlCom.Parameters(15).Value = "False"
                    SqlCom.Parameters(16).Value = 0
                    SqlCom.Parameters(17).Value = 0
                    SqlCom.Parameters(18).Value = 0
                    ' Affect is overwritten on each row, so after the loop it holds the last
                    ' detail row's count. With no detail rows it keeps the header insert's count.
                    Affect = SqlCom.ExecuteNonQuery

                End If
            Next
            ' Once committed, the transaction's Connection becomes Nothing, so an exception in the
            ' follow-up steps below only shows a message and does not roll back the saved voucher.
            SqlTran.Commit()

            If Affect > 0 Then
                ' Document type 14 is always validated for posting when GetPostDoc("14") is True.
                ' Otherwise it is validated only when GetEnter10 finds an existing
                ' ViewMovementsEntry row for this entry number, branch and financial year.
                If Clsmain.GetPostDoc("14") = True Then
                    Clsmain.ValdationPostDoc(14, TxtID.Text, Clsmain.GetDisNo(TxtNet.Text))
                Else
                    If Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", TxtEntryNo.Text, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", 14).ToString <> "" Then
                        Clsmain.ValdationPostDoc(14, TxtID.Text, Clsmain.GetDisNo(TxtNet.Text))
                    End If
                End If

                ' The entry number is locked again so the next new voucher gets a generated number
                ' unless the user unlocks it.
                TxtEntryNo.ReadOnly = True
                BTNENABLEDTRUE()
                ' New saves log an add entry of type 32, refill the voucher list and move to the
                ' last record. Edits log the before values captured in BTNEDITRECORD next to the
                ' current ones, then reload the list at this entry number.
                If X = False Then
                    Clsmain.SaveAllTransfer("إضافة سند صرف", 32, 0, TxtEntryNo.Text, BranchID)
                    Clsmain.FillComboBoxUser8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "0", LisNo, TxtEntryNo.Text, PermissionString)
                    BTNLASTRECORD()
                Else
                    Clsmain.SaveAllTransferDoc("تعديل سند صرف", 32, 1, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(AmountBefer), Clsmain.GetDisNo(TxtNet.Text), RecordBefer, DGVINVOICE.Rows.Count, DateBefer, DTInvoice.Text)
                    LisNo.Text = TxtEntryNo.Text
                    ListNoShow()
                End If
                ' Both notifications use MainDataDefault code "22" and read X, so they must run
                ' before X is reset. Each one swallows its own exceptions.
                SendMobile("22")
                SendEmails("22")
                BtnNew.Focus()
                Beep()
            End If
        Catch ex As Exception
            ' Rollback is attempted only while the transaction is still bound to a connection,
            ' which is no longer the case after Commit.
            If SqlTran.Connection IsNot Nothing Then SqlTran.Rollback()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        ' These cleanup lines run after the Try block, whether it ended normally or through the
        ' Catch.
        SqlCom.Dispose()
        SqlCon.Close()
    End Sub

#End Region

#Region "LabelsClick"
    ''' <summary>
    ''' A "0" label means no journal entry is linked. Otherwise, users with permission 44 get the
    ''' movements-entry form opened for that entry in the same MDI parent.
    ''' </summary>
    Private Sub LblGaidNo_Click(sender As System.Object, e As System.EventArgs) Handles LblGaidNo.Click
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
    ''' With permission 477, opens the per-user transaction report filtered to form type 32 and this
    ''' entry number.
    ''' </summary>
    Private Sub LblUserNo_Click(sender As System.Object, e As System.EventArgs) Handles LblUserNo.Click
        If LblUserNo.Text <> "0" Then
            If ClsPer.HasPermission(PermissionString, 477) Then
                Dim Frm As New BasicData.FrmReportOfAllTransUser
                Frm.FrmTypeID = "32"
                Frm.FrmInINo = TxtEntryNo.Text
                Frm.MdiParent = Me.MdiParent
                Frm.Show()
            End If
        End If
    End Sub
#End Region

#Region "SendEmail"
    ''' <summary>
    ''' Frm is the MainDataDefault code to look up. Mail is skipped when AddEmailAuto (X False) or
    ''' UpdateEmailAuto (X True) reads "False", and any error is swallowed so saving is never
    ''' interrupted.
    ''' </summary>
    Function SendEmails(ByVal Frm As String)
        Try
            Dim EInEdit As String = ""
            Dim Body As String = ""
            If X = False Then
                '@MDDCode
                If Clsmain.GetEnter4("MainDataDefault", "AddEmailAuto", "MDDCode", Frm) = "False" Then
                    Exit Function
                End If
            ElseIf X = True Then
                If Clsmain.GetEnter4("MainDataDefault", "UpdateEmailAuto", "MDDCode", Frm) = "False" Then
                    Exit Function
                End If
            End If
            ' GetEmailData returns the display name, the account user and the password at indexes
            ' 0 to 2. An empty user means no mail account is set, so nothing is sent.
            Dim Values(2) As Object
            Values = Clsmain.GetEmailData()
            Dim DName As String = Values(0)
            Dim EUser As String = Values(1)
            Dim EPass As String = Values(2)
            If EUser = "" Then
                Exit Function
            End If
            Dim SendMail As New MailMessage
            ' SmtpServer is configured on every call: port 587 with SSL, and a host chosen by
            ' GetSMDT from the account user.
            SmtpServer.Credentials = New System.Net.NetworkCredential(EUser, EPass)
            SmtpServer.Port = 587
            SmtpServer.Host = Clsmain.GetSMDT(EUser)
            SmtpServer.EnableSsl = True
            SendMail.From = New MailAddress(EUser, (DName), System.Text.Encoding.UTF8)
            ' The message is addressed to the sending account itself.
            SendMail.To.Add(EUser)
            Dim Subject As String = ""

            If X = False Then
                SendMail.Subject = "إضافة سند صرف"
            Else
                SendMail.Subject = "تعديل سند صرف"
            End If
            Body = Body + ("<table border=1 bgcolor=oldlace   ><tr> <th align=Center  > اسم الفرع </th><th align=Center > " & Clsmain.GetEnter4("BranchsAndWarehouse", "BWBrWaName", "BWCode", BranchID) & " </th></tr>")

            Body = Body & ("<tr><td align=Center> رقم السند </td><td align=Center>" & TxtEntryNo.Text & "</td>")
            Body = Body & ("<tr><td align=Center> تاريخ السند </td><td align=Center>" & DTInvoice.Text & "  " & TxtTime.Text & "</td>")
            ' More than one grid row is reported as multiple parties in place of the document type
            ' and single account name.
            If (DGVINVOICE.Rows.Count > 1) Then
                Body = Body & ("<tr><td align=Center> اسم الحساب </td><td align=Center>أطراف متعددة</td>")
            Else
                Body = Body & ("<tr><td align=Center> نوع السند </td><td align=Center>" & CmbType.Text & "</td>")
                Body = Body & ("<tr><td align=Center> اسم الحساب </td><td align=Center>" & CmbAccountNameFrom.Text & "</td>")
            End If
            Body = Body & ("<tr><td align=Center> الصندوق او البنك </td><td align=Center>" & CmbAccountNameTo.Text & "</td>")
            Body = Body & ("<tr><td align=Center> التفاصيل </td><td align=Center>" & TxtNote.Text & "</td>")
            Body = Body & ("<tr><td align=Center> مبلغ السند </td><td align=Center>" & TxtNet.Text & "</td>")
            Body = Body & ("<tr><td align=Center> أسم المستخدم </td><td align=Center>" & UserNameEnter & "</td>")
            Body = Body & ("<tr><td align=Center> رقم القيد </td><td align=Center>" & LblGaidNo.Text & "</td>")
            Body = Body + ("</table>")
            SendMail.Body = Body
            SendMail.BodyEncoding = System.Text.Encoding.UTF8
            SendMail.IsBodyHtml = True
            SendMail.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure
            SmtpServer.EnableSsl = True
            ' SendAsync returns at once, so delivery failures after this point are not caught by
            ' this Try.
            SmtpServer.SendAsync(SendMail, Nothing)
        Catch ex As Exception
        End Try
    End Function

#End Region

#Region "SendMessageSMS"
    'SendMessageSMS
    Function SendMobile(ByVal Frm As String)
        ' RFM is the TypeSMSAuto value for the code where AddSMSAuto (X False) or UpdateSMSAuto (X
        ' True) is "True". 0 or non-numeric text stops here, 1 texts the account in TxtAccountNo
        ' for this branch, 2 texts the branch's own mobile, and any other value leaves Mobile
        ' empty so nothing is sent.
        Try
            Dim RFM As String = ""
            Dim MessageText As String = ""
            Dim Mobile As String = ""
            If X = False Then
                '@MDDCode
                RFM = Clsmain.GetEnter6("MainDataDefault", "TypeSMSAuto", "AddSMSAuto", "True", "MDDCode", Frm)
            ElseIf X = True Then
                RFM = Clsmain.GetEnter6("MainDataDefault", "TypeSMSAuto", "UpdateSMSAuto", "True", "MDDCode", Frm)
            End If
            If Val(RFM) = 0 Then
                Exit Function
            End If

            If Val(RFM) = 1 Then
                Mobile = (Clsmain.GetEnter6("ProviderCustomers", "Mobile", "AccID", TxtAccountNo.Text, "BranchID", BranchID))
            ElseIf Val(RFM) = 2 Then
                Mobile = (Clsmain.GetEnter6("BranchsAndWarehouse", "BWMobile", "BWType", "0", "BWCode", BranchID))
            End If

            If Mobile <> "" Then
                ' This uses the same multi-row rule as the email: more than one row replaces the
                ' account name with a multiple-accounts line.
                If DGVINVOICE.Rows.Count > 1 Then
                    If X = False Then
                        MessageText = "إضافة سند صرف :" & vbNewLine & " متعدد الحسابات " & vbNewLine & " مبلغ السند " & TxtNet.Text & " " & CurrCode
                    ElseIf X = True Then
                        MessageText = "تعديل سند صرف :" & vbNewLine & " متعدد الحسابات " & vbNewLine & " مبلغ السند " & TxtNet.Text & " " & CurrCode
                    End If
                Else
                    If X = False Then
                        MessageText = "إضافة سند صرف :" & vbNewLine & CmbAccountNameFrom.Text & vbNewLine & " مبلغ السند " & TxtNet.Text & " " & CurrCode
                    ElseIf X = True Then
                        MessageText = "تعديل سند صرف :" & vbNewLine & CmbAccountNameFrom.Text & vbNewLine & " مبلغ السند " & TxtNet.Text & " " & CurrCode
                    End If
                End If
                '@Mobile,@MessageText,@ToType
                Clsmain.SendMobile(Clsmain.CheckMobileCustomer(Mobile), MessageText, "C")
            End If
        Catch ex As Exception

        End Try
    End Function
#End Region

    'ListShow
    Sub ListNoShow()
        ' This refresh runs after an edit so the list and record count show the saved voucher.
        LoadDispayInvoices()
        RecordCount()
    End Sub
#Region "BtnEdit"
    ''' <summary>
    ''' An entry number must be present. Without permission 581, a PIN dialog must return a non-zero
    ''' P or the edit is cancelled.
    ''' </summary>
    Private Sub BTNEDITRECORD()
        If TxtEntryNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditDocN"), Clsmain.GetMsg("HeaderRepN"))
        Else

            If Not ClsPer.HasPermission(PermissionString, 581) Then
                Dim Frm As New Classes.FrmConfimPasswordPIN
                Frm.ShowDialog()
                If Frm.P = 0 Then
                    Exit Sub
                End If
            End If
            ' Setting X to True here is what makes SaveRecord delete and re-insert, and what makes
            ' the notifications use the update settings.
            X = True
            BtnEnableFalse()
            ClearText()
            DeleteROW = ""
            PaymentBank()
            CmbAccountNameFrom.Focus()
            ' The snapshot is taken after ClearText and PaymentBank have run. These before values
            ' feed SaveAllTransferDoc in SaveRecord's edit path.
            DateBefer = DTInvoice.Text
            AmountBefer = TxtNet.Text
            RecordBefer = DGVINVOICE.Rows.Count
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Checks run in order, and the first failure shows its message (except for the date format),
    ''' focuses the control and returns False.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True
        If Not IsNumeric(TxtEntryNo.Text) Then
            MessageBox.Show(Clsmain.GetMsg("SelectDocNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtEntryNo.Focus()
            Validations = False
            Exit Function
        End If

        If CmbAccountNameTo.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("CashFundN"), Clsmain.GetMsg("HeaderRepN"))
            CmbAccountNameTo.Focus()
            Validations = False
            Exit Function
        ElseIf CmbAccountNameTo.SelectedValue = 0 Then
            MessageBox.Show(Clsmain.GetMsg("AccFundNotN"), Clsmain.GetMsg("HeaderRepN"))
            CmbAccountNameTo.Focus()
            Validations = False
            Exit Function

        End If

        ' Val turns "", "0" and negative text into values of zero or less, so they all fail here.
        If Val(TxtNet.Text) <= 0 Then
            MessageBox.Show(Clsmain.GetMsg("AddAmounDocN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNet.Focus()
            Validations = False
            Exit Function
        End If

        ' An invalid date only moves focus; no message is shown.
        If IsDate(DTInvoice.Text) Then


        Else
            Me.DTInvoice.Focus()
            Validations = False
            Exit Function
        End If

        ' The date must fall between the BeginingFYGr and EndingFYGr values of the current
        ' FinancialID.
        If DTInvoice.Text > Clsmain.GetEnter4("FinancialYear", "EndingFYGr", "FinancialID", FinancialID) Or DTInvoice.Text < Clsmain.GetEnter4("FinancialYear", "BeginingFYGr", "FinancialID", FinancialID) Then
            MessageBox.Show(Clsmain.GetMsg("DateNotInYearN"), Clsmain.GetMsg("HeaderRepN"))
            Me.DTInvoice.Focus()
            Validations = False
            Exit Function
        End If
        ' Uniqueness is checked only for a typed entry number: the count of vouchers with this
        ' code in the branch and year must be "0".
        If (TxtEntryNo.ReadOnly = False) Then
            If (Clsmain.GetCount9("AllVouchers", "FrmValueVoucher", 0, "BranchID", BranchID, "FinancialID", FinancialID, "VoucherCode", TxtEntryNo.Text) = "0") Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundDocN"), Clsmain.GetMsg("HeaderRepN"))
                TxtEntryNo.Focus()
                Validations = False
            End If
        Else
        End If
    End Function

#Region "BtnEdit"
    Private Sub BtnEdit_Click(sender As System.Object, e As System.EventArgs) Handles BtnEdit.Click
        BTNEDITRECORD()
    End Sub
#End Region

#Region "BtnUndo"
    ''' <summary>
    ''' The confirmation defaults to No. Yes leaves edit state by resetting X, re-enabling buttons
    ''' and reloading the last record.
    ''' </summary>
    Private Sub BTNUNDORECORD()
        Dim msg As String
        msg = MessageBox.Show(Clsmain.GetMsg("UndoDocNo"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If msg = vbYes Then
            X = False
            BTNENABLEDTRUE()
            BTNLASTRECORD()
        Else
        End If
    End Sub
#End Region

    Private Sub BtnUndo_Click(sender As System.Object, e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    Private Sub BtnExit_Click(sender As System.Object, e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
#Region "BtnFind"
    ''' <summary>
    ''' The report form takes this form's MDI parent before Close, so it still opens inside the same
    ''' parent.
    ''' </summary>
    Sub BTNFINDRECORD()
        Dim Frm As New FrmReportOfVouchersPayment
        Frm.GetTypeAddjR("1")
        Frm.MdiParent = Me.MdiParent
        Me.Close()
        Frm.Show()
    End Sub
#End Region

    Private Sub BtnFind_Click(sender As System.Object, e As System.EventArgs) Handles BtnFind.Click
        BTNFINDRECORD()
    End Sub

    ''' <summary>
    ''' Printing is delegated to BTNPRINTED.
    ''' </summary>
    Private Sub BtnPrint_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
End Class
