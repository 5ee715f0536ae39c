' Records a bank deposit as a voucher (form type 4) with one detail row per grid line, and can
' delete that voucher together with its journal movement. NEWRECORD or NEWRECORD1 prepare the form
' and set the shared flag X to False, and loading an existing record is expected to set it to
' True. SaveRecord reads X to choose between inserting a new voucher and rewriting the existing
' one. SaveRecord and DeleteRecord each run their stored procedures inside one SqlTransaction.
' Journal posting, the change log, the list refresh and the notifications all run only after that
' commit, so a failure there does not undo the saved voucher.
Imports System.Data.SqlClient

Partial Public Class FrmBankDeposits
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a blank deposit by clearing every input and the Tb table, then reserving the next
    ''' VoucherID and the next VoucherCode for this branch and financial year.
    ''' </summary>
    Private Sub NEWRECORD()
        Try
            ' X = False marks the form as holding a new record, so SaveRecord inserts instead of
            ' delete-and-reinsert, and SendEmails uses the "add" settings.
            X = False
            CLEARDATA()
            Tb.Clear()
            '------------------------------
            '------------------------------
            TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
            ' The entry number is the next VoucherCode among form type 4 vouchers filtered by
            ' BranchID and FinancialID; SaveRecord may recompute it at save time while the box is
            ' read-only.
            TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", 4)
            ' Leaving the entry number editable lets the user type a custom code, and SaveRecord
            ' then keeps it instead of regenerating it.
            TxtEntryNo.ReadOnly = False
            TxtTime.Text = Format(Now(), "HH:mm")
            DTInvoice.Text = Format(Now(), "yyyy/MM/dd")
            DtCheck.Text = Format(Now(), "yyyy/MM/dd")
            BtnEnableFalse()
            '--------------------------
            TxtID.Focus()
            TxtEntryNo.SelectAll()

            ' The inner Try ignores the exception raised when either combo has no items, so the
            ' remaining defaults are still set.
            Try
                CmbAccountNameTo.SelectedIndex = 0
                CmbBank.SelectedIndex = 0
            Catch ex As Exception
            End Try

            CmbNameSalesman.SelectedValue = 0
            ' NEWRECORD starts the status combo at value 1, while NEWRECORD1 starts it at 0.
            CmbTypeStats.SelectedValue = 1
            PostGaid(UserLoginID)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Like NEWRECORD but without CLEARDATA, Tb.Clear or the account and bank defaults, so the
    ''' values already typed stay and only the identifiers, dates and time are renewed.
    ''' </summary>
    Private Sub NEWRECORD1()
        Try
            X = False
            '-------------------
            TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
            TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", 4)
            TxtTime.Text = Format(Now(), "HH:mm")
            TxtEntryNo.ReadOnly = False
            DTInvoice.Text = Format(Now(), "yyyy/MM/dd")
            DtCheck.Text = Format(Now(), "yyyy/MM/dd")
            BtnEnableFalse()
            '--------------------------
            TxtID.Focus()
            TxtEntryNo.SelectAll()
            CmbNameSalesman.SelectedValue = 0
            CmbTypeStats.SelectedValue = 0
            PostGaid(UserLoginID)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Empties the entry controls and resets the counter labels to 0; the loop reaches only
    ''' controls placed directly on the form, so the named controls below are reset explicitly.
    ''' </summary>
    Private Sub CLEARDATA()
        Dim ctrl As Control
        For Each ctrl In Controls
            If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Then
                ctrl.Text = ""
            End If
        Next
        CmbAccountNameTo.Text = ""
        TxtAccountNo.Text = ""
        ClearText()
        LblID.Text = 0
        LblCountNo.Text = 0
        LblCopyNo.Text = 0
        LblBalance.Text = 0
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Nothing is written unless Validations returns True; SaveRecord then does all database work
    ''' and follow-up steps.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            SaveRecord()
        End If
    End Sub
    ''' <summary>
    ''' Asks for confirmation and, when the user lacks permission 581, asks for a PIN before
    ''' deleting; an empty TxtID shows a "select a document" message instead.
    ''' </summary>
    Private Sub DELETERECORDmESSGE()
        If TxtID.Text <> "" Then
            Dim MsgResult As String
            MsgResult = MessageBox.Show(Clsmain.GetMsg("DeleteDocN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                MessageBoxDefaultButton.Button2, _
                                MessageBoxOptions.RightAlign)
            ' 6 is DialogResult.Yes, so any other answer leaves the record untouched.
            If MsgResult = 6 Then
                If ClsPer.HasPermission(PermissionString, 581) = False Then
                    Dim frm As New Classes.FrmConfimPasswordPIN
                    frm.ShowDialog()
                    ' A P value of 0 from the PIN dialog means it was not confirmed, and the
                    ' delete is abandoned.
                    If frm.P = 0 Then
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
    ''' Deletes the voucher and its part of the journal movement in one transaction; any exception
    ''' rolls back both steps silently, with no message to the user.
    ''' </summary>
    Private Sub DeleteRecord()
        Dim Mycn As New SqlClient.SqlConnection
        Mycn.ConnectionString = SqlConstring
        Mycn.Open()
        Dim cmd As New SqlClient.SqlCommand
        Dim i As Integer
        cmd.Connection = Mycn
        Dim trans As SqlTransaction
        trans = Mycn.BeginTransaction
        cmd.Transaction = trans
        cmd.CommandType = System.Data.CommandType.StoredProcedure
        Try
            cmd.Parameters.Clear()
            ' The same stored procedure that SaveRecord uses to clear an edited voucher before
            ' reinserting it.
            cmd.CommandText = "Delete_Vouchaers"
            cmd.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(0).Value = CInt(TxtID.Text)
            i = cmd.ExecuteNonQuery
            '----------------
            '----------------
            Dim MoveID As String = Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", TxtEntryNo.Text, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", 37).ToString
            '--------------------
            If MoveID <> "" Then
                ' If GetCountGaid returns "0" the whole movement is deleted; otherwise only the
                ' detail lines matching this entry number and general type 37 are removed, and the
                ' rest of the movement is kept.
                If Clsmain.GetCountGaid(MoveID, BranchID, FinancialID, TxtEntryNo.Text, 37) = "0" Then
                    cmd.Parameters.Clear()
                    cmd.CommandText = "Delete_MoveGaid"
                    cmd.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd.Parameters(0).Value = CInt(MoveID)
                    i = cmd.ExecuteNonQuery
                Else
                    cmd.Parameters.Clear()
                    cmd.CommandText = "Delete_MoveGaidDetail"
                    cmd.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd.Parameters.Add("@DocNo ", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd.Parameters.Add("@GT ", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd.Parameters(0).Value = CInt(MoveID)
                    cmd.Parameters(1).Value = TxtEntryNo.Text
                    cmd.Parameters(2).Value = 37
                    i = cmd.ExecuteNonQuery
                End If
            End If
            '--------------------
            trans.Commit()
            ' Runs after the commit and outside the transaction, on the MoveID looked up above,
            ' which may be an empty string when no movement was found.
            Clsmain.UPDATERECORDGAIDDEBITORCREDIT(MoveID)
            ' Logs the deletion under form type 220 and action code 2, along with the net amount
            ' and the grid row count.
            Clsmain.SaveAllTransferDoc("حذف إيداعات بنكية", 220, 2, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(TxtNet.Text), 0, DGVINVOICE.Rows.Count(), 0, DTInvoice.Text, "")
            '-----------------
            Clsmain.FILLCOMBOBOXUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "4", LisNo, TxtEntryNo.Text, PermissionString)
            ' Refreshes the entry-number list and then moves the form to the last remaining
            ' record, so it does not keep showing the deleted one.
            BTNLASTRECORD()
            Beep()
        Catch ex As Exception
            ' Checking trans.Connection keeps Rollback from being called on a transaction that has
            ' already been committed or rolled back, since its Connection is then Nothing.
            If trans.Connection IsNot Nothing Then trans.Rollback()
        End Try
        cmd.Dispose()
        Mycn.Close()
    End Sub
    ''' <summary>
    ''' Writes the header with Insert_AllVouchers, then one Insert_VouchersDetails call per grid
    ''' row, all in one transaction. When X is True the old voucher is first deleted under the same
    ''' VoucherID, so an edit is a delete followed by a reinsert.
    ''' </summary>
    Public Sub SaveRecord()
        Dim Mycn As New SqlClient.SqlConnection()
        Mycn.ConnectionString = SqlConstring
        Dim i As Integer
        If Mycn.State = ConnectionState.Closed Then Mycn.Open()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Mycn
        Dim trans As SqlTransaction
        trans = Mycn.BeginTransaction
        cmd.Transaction = trans
        cmd.CommandType = System.Data.CommandType.StoredProcedure
        Try

            '---------------------------------

            If X = True Then
                ' The edit path keeps the existing TxtID and TxtEntryNo, so the reinserted voucher
                ' takes the identifiers of the one just deleted.
                cmd.Parameters.Clear()
                cmd.CommandText = "Delete_Vouchaers"
                cmd.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(0).Value = CInt(TxtID.Text)
                i = cmd.ExecuteNonQuery
            ElseIf X = False Then
' Jump target for the retry below: new identifiers are fetched again whenever the header insert
' affects no rows.
GetMaxNumber:
                TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
                ' A user-typed entry number (box not read-only) is kept as typed; only a read-only
                ' box is refreshed with the next free code.
                If TxtEntryNo.ReadOnly = True Then
                    TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", 4)
                End If
            End If

            cmd.Parameters.Clear()
            cmd.CommandText = "Insert_AllVouchers"
            cmd.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(0).Value = TxtID.Text
            cmd.Parameters.Add("@VoucherCode", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(1).Value = TxtEntryNo.Text
            cmd.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(2).Value = BranchID
            cmd.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
            ' A new voucher is credited to the current user; an edit keeps the original user
            ' UserOldNo only when ChangeUserNo is the string "True".
            If X = False Then
                cmd.Parameters(3).Value = UserLoginID
            Else
                If ChangeUserNo = "True" Then
                    cmd.Parameters(3).Value = UserOldNo
                Else
                    cmd.Parameters(3).Value = UserLoginID
                End If
            End If
            cmd.Parameters.Add("@FrmValueVoucher", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(4).Value = 4
            cmd.Parameters.Add("@DateGr", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(5).Value = DTInvoice.Text
            cmd.Parameters.Add("@DateHi ", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' When CalnderID is 0 the @DateHi parameter gets ConvertDateCalendarH of the invoice
            ' date; otherwise it gets ConvertDateCalendarG. CDate throws on text that is not a
            ' date, which rolls back the whole save.
            If CalnderID = 0 Then
                cmd.Parameters(6).Value = Clsmain.ConvertDateCalendarH(CDate(DTInvoice.Text))
            Else
                cmd.Parameters(6).Value = Clsmain.ConvertDateCalendarG(CDate(DTInvoice.Text))
            End If
            cmd.Parameters.Add("@DateVoucher ", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(7).Value = TxtTime.Text
            cmd.Parameters.Add("@FromAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(8).Value = CmbAccountNameTo.SelectedValue
            cmd.Parameters.Add("@VoucherDetails", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters(9).Value = TxtNote.Text
            cmd.Parameters.Add("@Done", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(10).Value = False
            cmd.Parameters.Add("@VoucherTotal", SqlDbType.Money).Direction = ParameterDirection.Input
            ' GetDisNo turns the displayed net total into the money value stored as the voucher
            ' total.
            cmd.Parameters(11).Value = Clsmain.GetDisNo(TxtNet.Text)
            cmd.Parameters.Add("@RefDocNo", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
            cmd.Parameters(12).Value = ""
            cmd.Parameters.Add("@RefDocDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(13).Value = ""
            cmd.Parameters.Add("@FinancialID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(14).Value = FinancialID
            '-------------------------------------
            cmd.Parameters.Add("@SalesManCode", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(15).Value = CmbNameSalesman.SelectedValue

            i = cmd.ExecuteNonQuery

            ' When a new header insert affects no rows and the entry number is generated, the code
            ' goes back to fetch fresh identifiers and tries again; with a typed entry number it
            ' rolls back and leaves without a message. For an edit (X True) a zero result is not
            ' checked, and the details are still written.
            If i <= 0 Then
                If X = False Then
                    If TxtEntryNo.ReadOnly = True Then
                        GoTo GetMaxNumber
                    Else
                        trans.Rollback()
                        cmd.Dispose()
                        Mycn.Close()
                        Exit Sub
                    End If
                End If
            End If

            ' The 19 detail parameters are created once, and only their values change for each
            ' grid row, so each value must be set by index in the same order.
            cmd.Parameters.Clear()
            cmd.CommandText = "Insert_VouchersDetails"
            cmd.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ToAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@VoucherDescriptions", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@VoucherAmount", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TypeDoc", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@InvoiceNo", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CostCenterID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BankID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CheckNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CheckDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PerTaxExp", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TaxAmountExp", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TaxNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PromissoryID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DocPromissoryID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PromissoryStats", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BankCardTypeID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ComissCard", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@StatsPay", SqlDbType.Int).Direction = ParameterDirection.Input


            Dim rtr As DataGridViewRow
            For Each rtr In DGVINVOICE.Rows
                ' The placeholder new row is skipped. Every other row must hold a non-null value
                ' in each cell read here, because calling ToString on Nothing throws and rolls
                ' back the whole voucher.
                If Not rtr.IsNewRow Then
                    cmd.Parameters(0).Value = TxtID.Text
                    cmd.Parameters(1).Value = rtr.Cells("ToAccID").Value.ToString()
                    cmd.Parameters(2).Value = rtr.Cells("VoucherDescriptions").Value.ToString
                    ' Val reads the leading number of the cell text and returns 0 for empty or
                    ' non-numeric text, so blank amounts are saved as 0 instead of failing.
                    cmd.Parameters(3).Value = Val(rtr.Cells("VoucherAmount").Value.ToString)
                    cmd.Parameters(4).Value = 1
                    cmd.Parameters(5).Value = 0
                    cmd.Parameters(6).Value = rtr.Cells("CostCenterID").Value
                    cmd.Parameters(7).Value = Val(rtr.Cells("BankID").Value.ToString)
                    cmd.Parameters(8).Value = rtr.Cells("CheckNo").Value.ToString
                    cmd.Parameters(9).Value = rtr.Cells("CheckDate").Value.ToString
                    cmd.Parameters(10).Value = Val(rtr.Cells("PerTaxExp").Value.ToString)
                    cmd.Parameters(11).Value = Val(rtr.Cells("TaxAmountExp").Value.ToString)
                    cmd.Parameters(12).Value = ""
                    cmd.Parameters(13).Value = Val(rtr.Cells("PromissoryID").Value.ToString)
                    cmd.Parameters(14).Value = Val(rtr.Cells("DocPromissoryID").Value.ToString)
                    cmd.Parameters(15).Value = "False"
                    cmd.Parameters(16).Value = Val(rtr.Cells("BankCardTypeID").Value.ToString)
                    cmd.Parameters(17).Value = Val(rtr.Cells("ComissCard").Value.ToString)
                    cmd.Parameters(18).Value = Val(rtr.Cells("StatsPay").Value.ToString)
                    i = cmd.ExecuteNonQuery

                End If
            Next
            ' After the loop, i holds the result of the last detail insert, or the header result
            ' when there are no detail rows, and that value decides whether the follow-up steps
            ' below run.
            trans.Commit()
            If i > 0 Then
                ' When document type 37 is set to auto-post, the journal entry is always
                ' validated; otherwise only an existing movement for this entry number is updated,
                ' so unposted deposits stay unposted.
                If Clsmain.GetPostDoc("37") = True Then
                    Clsmain.ValdationPostDoc(37, TxtID.Text, Clsmain.GetDisNo(TxtNet.Text))
                Else
                    If Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", TxtEntryNo.Text, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", 37).ToString <> "" Then
                        Clsmain.ValdationPostDoc(37, TxtID.Text, Clsmain.GetDisNo(TxtNet.Text))
                    End If
                End If
                '--------------------
                TxtEntryNo.ReadOnly = True
                '------------------
                BTNENABLEDTRUE()
                ' A new record is logged as an addition (action 0), after which the list is
                ' refilled and the form jumps to the last record. An edit is logged with its
                ' before and after amount, row count and date (action 1), and the form stays on
                ' the same entry.
                If X = False Then
                    Clsmain.SaveAllTransfer("إضافة إيداعات بنكية", 220, 0, TxtEntryNo.Text, BranchID)
                    Clsmain.FILLCOMBOBOXUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "4", LisNo, "", PermissionString)
                    BTNLASTRECORD()
                Else
                    Clsmain.SaveAllTransferDoc("تعديل إيداعات بنكية", 220, 1, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(AmountBefer), Clsmain.GetDisNo(TxtNet.Text), RecordBefer, DGVINVOICE.Rows.Count(), DateBefer, DTInvoice.Text)
                    LisNo.Text = TxtEntryNo.Text
                    ListNoShow()
                End If
                ' Code "67" selects this form's notification settings for both the SMS and the
                ' email sends.
                SendMobile("67")
                SendEmails("67")
                BtnNew.Focus()
                Beep()
            End If
        Catch ex As Exception
            ' Shows the exception text after rolling back, so neither header nor details persist;
            ' the follow-up steps above are skipped because the exception interrupts them.
            If trans.Connection IsNot Nothing Then trans.Rollback()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        Mycn.Close()
    End Sub
    ''' <summary>
    ''' Opens the journal entry whose number is shown in the label, but only when a nonzero number
    ''' is shown and the user has permission 44.
    ''' </summary>
    Private Sub LblGaidNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblGaidNo.Click
        If LblGaidNo.Text <> "0" Then
            If ClsPer.HasPermission(PermissionString, 44) = True Then
                Dim frm As New FrmMovementsEntry()
                frm.GetTypeAddj(0, LblGaidNo.Text)
                frm.MdiParent = Me.MdiParent
                frm.Show()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the per-user transaction report filtered to form type 220 and this entry number; it
    ''' needs permission 477 and a nonzero user label.
    ''' </summary>
    Private Sub LblUserNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblUserNo.Click
        If LblUserNo.Text <> "0" Then
            If ClsPer.HasPermission(PermissionString, 477) = True Then
                Dim frm As New BasicData.FrmReportOfAllTransUser
                frm.FrmTypeID = 220
                frm.FrmInINo = TxtEntryNo.Text
                frm.MdiParent = Me.MdiParent
                frm.Show()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Emails an HTML summary of the saved deposit. It returns no value, and every failure,
    ''' including a send already in progress on the shared SmtpServer, is swallowed.
    ''' </summary>
    Public Function SendEmails(ByVal Frm As String) As Object
        Try
            Dim Accountfrom As String = ""
            Dim Passwordfrom As String = ""
            Dim Namefrom As String
            ' X picks the "add" or the "update" auto-email setting for this form code; when that
            ' setting is the string "False", nothing is sent.
            If X = False Then
                If Clsmain.GetEnter4("MainDataDefault", "AddEmailAuto", "MDDCode", Frm) = "False" Then
                    Exit Function
                End If
            ElseIf X = True Then
                If Clsmain.GetEnter4("MainDataDefault", "UpdateEmailAuto", "MDDCode", Frm) = "False" Then
                    Exit Function
                End If
            End If
            ' GetEmailData supplies a name, a password and an account, in that order; an empty
            ' second value stops the send before any mail object is used.
            Dim str(2) As Object
            str = Clsmain.GetEmailData()
            Namefrom = str(0)
            Passwordfrom = str(1)
            Accountfrom = str(2)
            If Passwordfrom = "" Then
                Exit Function
            End If
            Dim Msg As New System.Net.Mail.MailMessage
            SmtpServer.Credentials = New System.Net.NetworkCredential(Passwordfrom, Accountfrom)
            SmtpServer.Port = 587
            SmtpServer.Host = Clsmain.GetSMDT(Passwordfrom)
            SmtpServer.EnableSsl = True
            Msg.From = New System.Net.Mail.MailAddress(Passwordfrom, Namefrom, System.Text.Encoding.UTF8)
            Msg.To.Add(Passwordfrom)
            Dim B As String = ""
            If X = False Then
                Msg.Subject = "إضافة إيداع بنكي"
            Else
                Msg.Subject = "تعديل إيداع بنكي"
            End If
            B += "<table border=1 bgcolor=oldlace   >" & "<tr> <th align=Center  > اسم الفرع </th>" & "<th align=Center > " & Clsmain.GetEnter4("BranchsAndWarehouse", "BWBrWaName", "BWCode", BranchID) & " </th></tr>"
            B += "<tr><td align=Center> رقم الإيداع </td>" & "<td align=Center>" & TxtEntryNo.Text & "</td>"
            B += "<tr><td align=Center> تاريخ الإيداع </td>" & "<td align=Center>" & DTInvoice.Text & "  " & TxtTime.Text & "</td>"
            ' More than one grid row is summarised as multiple parties instead of naming a single
            ' account.
            If DGVINVOICE.Rows.Count() > 1 Then
                B += "<tr><td align=Center> اسم الحساب </td>" & "<td align=Center>" & "أطراف متعددة" & "</td>"
            Else
                B += "<tr><td align=Center> اسم الحساب </td>" & "<td align=Center>" & CmbAccountNameFrom.Text & "</td>"
            End If
            B += "<tr><td align=Center> الصندوق او البنك </td>" & "<td align=Center>" & CmbAccountNameTo.Text & "</td>"
            B += "<tr><td align=Center> التفاصيل </td>" & "<td align=Center>" & TxtNote.Text & "</td>"
            B += "<tr><td align=Center> مبلغ الإيداع </td>" & "<td align=Center>" & TxtNet.Text & "</td>"
            B += "<tr><td align=Center> أسم المستخدم </td>" & "<td align=Center>" & UserNameEnter & "</td>"
            B += "<tr><td align=Center> رقم القيد </td>" & "<td align=Center>" & LblGaidNo.Text & "</td>"
            B += "</table>"

            Msg.Body = B
            Msg.BodyEncoding = System.Text.Encoding.UTF8
            Msg.IsBodyHtml = True
            Msg.DeliveryNotificationOptions = System.Net.Mail.DeliveryNotificationOptions.OnFailure
            SmtpServer.EnableSsl = True
            ' SendAsync returns at once, so delivery errors after this point do not reach the
            ' Catch block; DeliveryNotificationOptions asks the server to report failed deliveries
            ' only.
            SmtpServer.SendAsync(Msg, Nothing)
        Catch ex As Exception
        End Try
    End Function
End Class
