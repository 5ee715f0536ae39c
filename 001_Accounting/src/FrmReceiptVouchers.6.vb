Imports System.Data.SqlClient
Imports Classes
Imports Reports

Partial Public Class FrmReceiptVouchers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the voucher picked in LisNo into the form. Its selected value is copied into TxtID
    ''' before anything is loaded, so the later steps read the new ID. Any exception in these steps
    ''' is swallowed, and the form stays as far as loading got.
    ''' </summary>
    Public Sub GetInvoiceShow()
        Try
            TxtID.Text = LisNo.SelectedValue
            LoadDispayInvoices()
            RecordCount()
            ' Runs last so a closed financial year overrides the permission and deadline checks.
            ArchiveFiles()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets LblCountNo to 2, then applies two independent locks to the edit and delete buttons: the
    ''' posting deadline and the journal-posting check. It only ever disables the buttons here, so
    ''' their state on entry counts. The security label is set last so it shows the combined result
    ''' of both locks.
    ''' </summary>
    Public Sub PostDone()
        LblCountNo.Text = 2
        ' Both dates are zero-padded, year first, so comparing them as text orders them like
        ' calendar dates.
        Dim Date1 As String = Format(Now, "yyyy/MM/dd")
        ' Edit and delete close PostDayNo days after the voucher date, compared as yyyy/MM/dd text.
        Dim Date2 As String = Format(DateAdd(DateInterval.Day, CInt(PostDayNo), CDate(DTInvoice.Text)), "yyy/MM/dd")
        ' With PostDayNo 3 and a voucher dated day D, the deadline text is D+3. On day D+3 the
        ' buttons keep their state; from D+4 on, today's text is greater and both are disabled.
        If Date1 > Date2 Then
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
        ' Without permission 342, a receipt already posted to the journal (type 15) is locked.
        If ClsPer.HasPermission(PermissionString, 342) = False Then
            ' A non-zero result from DocmentPost for this branch, year and entry number under type
            ' 15 counts as posted.
            If Clsmain.DocmentPost(BranchID, FinancialID, TxtEntryNo.Text, 15) <> 0 Then
                BtnEdit.Enabled = False
                BtnDelete.Enabled = False
            End If
        End If
        ' Delete still enabled gives the LewSe label, edit only gives MidSe, and neither gives
        ' HiSe. So the label always reflects the most powerful button left.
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
    ''' Resets the form for a new receipt. X = False puts SaveRecord in insert mode. The ID and
    ''' number shown here are only proposals, because SaveRecord reads them again at save time when
    ''' the number is automatic.
    ''' </summary>
    Private Sub NEWRECORD()
        Try
            X = False
            CLEARDATA()
            Tb.Clear()
            ' Receipt vouchers are FrmValueVoucher 1, numbered per branch and financial year.
            TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
            ' The number field is left editable. A typed number is kept by SaveRecord and checked
            ' for uniqueness in Validations, while a read-only field gets a fresh automatic number
            ' at save time.
            TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", 1)
            TxtEntryNo.ReadOnly = False
            TxtTime.Text = Format(Now, "HH:mm")
            DTInvoice.Text = Format(Now, "yyyy/MM/dd")
            DtCheck.Text = Format(Now, "yyyy/MM/dd")
            DTSalesman.Text = Format(Now, "yyyy/MM/dd")

            BtnEnableFalse()

            ' CmbType decides later which account combo FromAccID reads (type 5) and whether
            ' cheque fields are required (type 2).
            CmbType.SelectedValue = 1
            TxtBalanceFrom.Text = 0
            TxtID.Focus()
            TxtEntryNo.SelectAll()
            ' Setting SelectedIndex 0 on an empty combo throws. The inner Try keeps that from
            ' skipping the rest of the reset.
            Try
                CmbAccountName.SelectedIndex = 0
                ' Both cash-box combos start on the same account, so FromAccID has a value
                ' whichever one the type selects.
                CmbAccountNameD.SelectedValue = CmbAccountName.SelectedValue
            Catch ex As Exception

            End Try
            CmbNameSalesman.SelectedValue = 0
            SalesManEnab()
            TxtInvoceNo.Text = ""
            ChAddTax.Checked = False
            PostGaid(UserLoginID)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the entry fields before a new record. Numeric labels are set to 0 rather than empty
    ''' because other methods read them with Val or compare them with "0".
    ''' </summary>
    Private Sub CLEARDATA()
        ' Only direct children of the form are cleared by the loop; the rest are reset below.
        For Each c As Control In Me.Controls
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then
                c.Text = ""
            End If
        Next
        CmbAccountName.Text = ""
        TxtAccountNo.Text = ""
        TxtCheckNo.Text = ""
        TxtSalesmanNo.Text = ""
        TxtPromissoryID.Text = ""
        TxtDocPromissoryID.Text = ""
        TxtCommAmount.Text = 0
        LblID.Text = 0
        LblCountNo.Text = 0
        ' Restarts the copy counter that BTNPRINTED increments and sends to the report.
        LblCopyNo.Text = 0
        LblBalance.Text = 0
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub

    ''' <summary>
    ''' Nothing is written unless every rule in Validations passes.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            SaveRecord()
        End If
    End Sub

    ''' <summary>
    ''' Stops at the first failing rule, focuses its field and returns False.
    ''' </summary>
    Function Validations() As Boolean
        ' Starts as True, and each failing rule sets it to False and exits. The rules therefore
        ' run in this order, and the user sees only the first problem.
        Validations = True
        If IsNumeric(TxtEntryNo.Text) = False Then
            MessageBox.Show(Clsmain.GetMsg("SelectDocNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtEntryNo.Focus()
            Validations = False
            Exit Function
        ElseIf TxtAccountNo.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("TxtAccountNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAccountNo.Focus()
            Validations = False
            Exit Function
        ElseIf FromAccID() = "" Then
            MessageBox.Show(Clsmain.GetMsg("CashFundN"), Clsmain.GetMsg("HeaderRepN"))
            CmbAccountName.Focus()
            Validations = False
            Exit Function
        ElseIf TxtAccountNo.Text = FromAccID() Then
            MessageBox.Show(Clsmain.GetMsg("SameAccN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAccountNo.Focus()
            Validations = False
            Exit Function
        ElseIf Math.Round(Val(TxtNet.Text), 2) <= 0 Then
            MessageBox.Show(Clsmain.GetMsg("AddAmounDocN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNet.Focus()
            Validations = False
            Exit Function
        ElseIf IsDate(DTInvoice.Text) = False Then
            DTInvoice.Focus()
            Validations = False
            Exit Function
        End If
        ' A cheque receipt (type 2) needs the cheque number and date.
        If CmbType.SelectedValue = 2 Then
            If TxtCheckNo.Text.Trim = "" Then
                MessageBox.Show(Clsmain.GetMsg("AddCheckN"), Clsmain.GetMsg("HeaderRepN"))
                TxtCheckNo.Focus()
                Validations = False
                Exit Function
            End If
            ' The cheque date counts as empty when its text is just the separators "/  /".
            If DtCheck.Text.Trim = "/  /" Then
                MessageBox.Show(Clsmain.GetMsg("AddCheckDateN"), Clsmain.GetMsg("HeaderRepN"))
                DtCheck.Focus()
                Validations = False
                Exit Function
            End If
        End If
        ' The year bounds are compared as text. So the voucher date and the stored bounds must
        ' share the same year-first, zero-padded format for a date outside the year to be caught.
        If DTInvoice.Text > Clsmain.GetEnter4("FinancialYear", "EndingFYGr", "FinancialID", FinancialID) Or DTInvoice.Text < Clsmain.GetEnter4("FinancialYear", "BeginingFYGr", "FinancialID", FinancialID) Then
            MessageBox.Show(Clsmain.GetMsg("DateNotInYearN"), Clsmain.GetMsg("HeaderRepN"))
            DTInvoice.Focus()
            Validations = False
            Exit Function
        End If
        ' A cost center is required only while its combo is visible.
        If CmbCostCenter.Visible Then
            If CmbCostCenter.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("SelectCostCenter"), Clsmain.GetMsg("HeaderRepN"))
                CmbCostCenter.Focus()
                Validations = False
                Exit Function
            End If
        End If
        ' A receipt may be saved with no salesman only when the user holds permission 528.
        If Val(CmbNameSalesman.SelectedValue) = 0 Then
            If ClsPer.HasPermission(PermissionString, 528) = False Then
                MessageBox.Show(Clsmain.GetMsg("SelectSalesmanN"), Clsmain.GetMsg("HeaderRepN"))
                CmbNameSalesman.Focus()
                Validations = False
                Exit Function
            End If
        End If
        ' Only a typed number is checked. After a save the field is read-only (see SaveRecord), so
        ' an edit keeps its own number without tripping this check.
        If TxtEntryNo.ReadOnly = False Then
            ' A typed number must not already exist among this branch's receipts of the year.
            If Clsmain.GetCount9("AllVouchers", "FrmValueVoucher", 1, "BranchID", BranchID, "FinancialID", FinancialID, "VoucherCode", TxtEntryNo.Text) <> "0" Then
                MessageBox.Show(Clsmain.GetMsg("NoFoundDocN"), Clsmain.GetMsg("HeaderRepN"))
                TxtEntryNo.Focus()
                Validations = False
                Exit Function
            End If
        End If
    End Function

    ''' <summary>
    ''' Writes the voucher header and its one detail line in one transaction. On edit the stored
    ''' voucher is deleted and inserted again under the same VoucherID.
    ''' </summary>
    Public Sub SaveRecord()
        ' Each save opens its own connection and transaction. The header insert, the detail insert
        ' and the promissory update all run on the one command inside it.
        Dim Mycn As New SqlConnection
        Mycn.ConnectionString = SqlConstring
        Dim i As Integer
        If Mycn.State = ConnectionState.Closed Then Mycn.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = Mycn
        Dim trans As SqlTransaction = Mycn.BeginTransaction
        cmd.Transaction = trans
        cmd.CommandType = CommandType.StoredProcedure
        Try
            ' In edit mode the old voucher is removed inside the same transaction. The insert
            ' below then reuses the unchanged TxtID, so the VoucherID survives the edit.
            If X = True Then
                cmd.Parameters.Clear()
                cmd.CommandText = "Delete_Vouchaers"
                cmd.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(0).Value = CInt(TxtID.Text)
                i = cmd.ExecuteNonQuery
            ElseIf X = False Then
' Retry target. A failed automatic-number insert comes back here to read fresh values and rebuild
' all parameters.
GetMaxNumber:
                ' The ID is always read again for a new voucher, and the number only when it is
                ' automatic. A number the user typed is kept as is.
                TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
                If TxtEntryNo.ReadOnly = True Then
                    TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", 1)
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
            ' A new voucher records the current user. On edit the original user (UserOldNo) is
            ' kept only when ChangeUserNo is the text "True".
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
            cmd.Parameters(4).Value = 1
            cmd.Parameters.Add("@DateGr", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(5).Value = DTInvoice.Text
            cmd.Parameters.Add("@DateHi ", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' CalnderID 0 fills the second date with ConvertDateCalendarH, and any other value
            ' fills it with ConvertDateCalendarG, both from the same voucher date.
            If CalnderID = 0 Then
                cmd.Parameters(6).Value = Clsmain.ConvertDateCalendarH(CDate(DTInvoice.Text))
            Else
                cmd.Parameters(6).Value = Clsmain.ConvertDateCalendarG(CDate(DTInvoice.Text))
            End If
            cmd.Parameters.Add("@DateVoucher ", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(7).Value = TxtTime.Text
            cmd.Parameters.Add("@FromAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(8).Value = FromAccID()
            cmd.Parameters.Add("@VoucherDetails", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters(9).Value = TxtNote.Text
            cmd.Parameters.Add("@Done", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(10).Value = False
            cmd.Parameters.Add("@VoucherTotal", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters(11).Value = Clsmain.GetDisNo(TxtNet.Text)
            cmd.Parameters.Add("@RefDocNo", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
            cmd.Parameters(12).Value = TxtSalesmanNo.Text
            cmd.Parameters.Add("@RefDocDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(13).Value = DTSalesman.Text
            cmd.Parameters.Add("@FinancialID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(14).Value = FinancialID
            cmd.Parameters.Add("@SalesManCode", SqlDbType.Int).Direction = ParameterDirection.Input
            ' No salesman selected is stored as 0, which Validations allows only with permission
            ' 528.
            cmd.Parameters(15).Value = Val(CmbNameSalesman.SelectedValue)
            i = cmd.ExecuteNonQuery

            ' A new voucher with an automatic number retries with fresh numbers; a typed number
            ' leaves without committing.
            If i <= 0 Then
                ' Edit mode never retries. A zero count there falls through and the detail line is
                ' still written.
                If X = False Then
                    If TxtEntryNo.ReadOnly = True Then
                        ' Jumps back to read a new VoucherID and VoucherCode, then rebuilds and
                        ' runs the header insert again.
                        GoTo GetMaxNumber
                    Else
                        Exit Sub
                    End If
                End If
            End If

            ' The same command is reused, so its parameters are cleared before the detail
            ' procedure's own list is built.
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
            ' Values are set by position after all 19 parameters are added, so the order of the
            ' Add calls above must match these indexes.
            cmd.Parameters(0).Value = TxtID.Text
            cmd.Parameters(1).Value = TxtAccountNo.Text
            cmd.Parameters(2).Value = TxtNote.Text
            ' The detail amount is Val of the text, while the header total goes through GetDisNo.
            cmd.Parameters(3).Value = Val(TxtNet.Text)
            cmd.Parameters(4).Value = CmbType.SelectedValue
            cmd.Parameters(5).Value = Val(TxtInvoceNo.Text)
            ' No cost center is stored as 0.
            cmd.Parameters(6).Value = Val(CmbCostCenter.SelectedValue)
            ' The bank is kept as its position in the list, as FillGridAdju reads it back.
            If CmbBank.Text.Trim <> "" Then
                cmd.Parameters(7).Value = CmbBank.SelectedIndex
            Else
                cmd.Parameters(7).Value = 0
            End If
            cmd.Parameters(8).Value = TxtCheckNo.Text
            cmd.Parameters(9).Value = DtCheck.Text
            cmd.Parameters(10).Value = Val(TxtPerTax.Text)
            cmd.Parameters(11).Value = Val(TxtNetTax.Text)
            cmd.Parameters(12).Value = TxtTaxNo.Text
            cmd.Parameters(13).Value = Val(TxtPromissoryID.Text)
            cmd.Parameters(14).Value = Val(TxtDocPromissoryID.Text)
            ' The text "False" is converted to the bit column, so a new detail line starts with
            ' PromissoryStats unset.
            cmd.Parameters(15).Value = "False"
            cmd.Parameters(16).Value = Val(CmbTypeCard.SelectedValue)
            cmd.Parameters(17).Value = Val(TxtCommAmount.Text)
            cmd.Parameters(18).Value = 0
            i = cmd.ExecuteNonQuery

            ' A receipt taken from a promissory note marks that instalment as paid.
            If Val(TxtPromissoryID.Text) > 0 Then
                ' The update runs on the same command and transaction, so the paid flag is
                ' committed or rolled back together with the voucher.
                SetPromissoryStats(cmd, True)
            End If

            ' Commit happens before posting and logging. Those later calls run outside the
            ' transaction, and after Commit the transaction's Connection is Nothing, so the Catch
            ' skips Rollback.
            trans.Commit()
            ' i holds the count from the detail insert, because the promissory update does not
            ' assign it. Posting, logging and refreshing follow only when that insert reported
            ' rows.
            If i > 0 Then
                ' Posts at once when receipts (type 15) post automatically, otherwise only when a
                ' journal entry already exists for this voucher.
                If Clsmain.GetPostDoc("15") = True Then
                    Clsmain.ValdationPostDoc(15, TxtID.Text, Clsmain.GetDisNo(TxtNet.Text))
                Else
                    If Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", TxtEntryNo.Text, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", 15).ToString <> "" Then
                        Clsmain.ValdationPostDoc(15, TxtID.Text, Clsmain.GetDisNo(TxtNet.Text))
                    End If
                End If
                ' Once saved, the number is locked. This also makes SaveRecord reuse it and
                ' Validations skip the uniqueness check on later edits.
                TxtEntryNo.ReadOnly = True
                BTNENABLEDTRUE()
                ' A new voucher is logged, LisNo is refilled and the form moves to the last
                ' record. An edit is logged with the values captured in BTNEDITRECORD and reopens
                ' the same number.
                If X = False Then
                    Clsmain.SaveAllTransfer("إضافة سند قبض", 33, 0, TxtEntryNo.Text, BranchID)
                    Clsmain.FILLCOMBOBOXVOUVHAERSUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "1", LisNo, "", PermissionString)
                    BTNLASTRECORD()
                Else
                    Clsmain.SaveAllTransferDoc("تعديل سند قبض", 33, 1, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(AmountBefer), Clsmain.GetDisNo(TxtNet.Text), RecordBefer, 2, DateBefer, DTInvoice.Text)
                    LisNo.Text = TxtEntryNo.Text
                    ListNoShow()
                End If
                BtnNew.Focus()
                Beep()
            End If
        Catch ex As Exception
            If trans.Connection IsNot Nothing Then trans.Rollback()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        Mycn.Close()
    End Sub

    ''' <summary>
    ''' The cash box or bank that receives the amount: any account for type 5 (CmbAccountNameD),
    ''' otherwise a cash box or bank of the branch (CmbAccountName).
    ''' </summary>
    Private Function FromAccID() As String
        ' Convert.ToString of a missing selection returns an empty string, which Validations
        ' reports as no cash box.
        If CmbType.SelectedValue = 5 Then
            Return Convert.ToString(CmbAccountNameD.SelectedValue)
        End If
        Return Convert.ToString(CmbAccountName.SelectedValue)
    End Function

    ''' <summary>
    ''' Sets the paid flag of the promissory-note instalment (FrmValueVoucher 3) this receipt
    ''' settles, inside the caller's transaction.
    ''' </summary>
    Private Sub SetPromissoryStats(ByVal cmd As SqlCommand, ByVal Paid As Boolean)
        ' Switches the caller's command to plain SQL for this update and restores StoredProcedure
        ' afterwards. DeleteRecord relies on that for the Delete_MoveGaid calls that follow.
        cmd.Parameters.Clear()
        cmd.CommandType = CommandType.Text
        ' Only detail lines of FrmValueVoucher 3 vouchers in this branch that match both
        ' promissory IDs are changed. If none match, no rows change and no error is raised.
        cmd.CommandText = "Update AllVouchersDetails set PromissoryStats=@PromissoryStats where PromissoryID=@PromissoryID and DocPromissoryID=@DocPromissoryID" _
            & " and VoucherID in (Select VoucherID from AllVouchers where FrmValueVoucher=3 and BranchID=@BranchID)"
        cmd.Parameters.AddWithValue("@PromissoryStats", Paid)
        cmd.Parameters.AddWithValue("@PromissoryID", Val(TxtPromissoryID.Text))
        cmd.Parameters.AddWithValue("@DocPromissoryID", Val(TxtDocPromissoryID.Text))
        cmd.Parameters.AddWithValue("@BranchID", BranchID)
        cmd.ExecuteNonQuery()
        cmd.CommandType = CommandType.StoredProcedure
    End Sub

    ''' <summary>
    ''' Asks for confirmation with No as the default button. The PIN step then applies only to users
    ''' without permission 581.
    ''' </summary>
    Private Sub DELETERECORDmESSGE()
        If TxtID.Text <> "" Then
            Dim Mass As String = MessageBox.Show(Clsmain.GetMsg("DeleteDocN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            ' Any answer other than Yes leaves without deleting.
            If Mass = vbYes Then
                ' Users without permission 581 confirm with a PIN; a P of 0 cancels.
                If ClsPer.HasPermission(PermissionString, 581) = False Then
                    Dim FrmPIN As New Classes.FrmConfimPasswordPIN
                    FrmPIN.ShowDialog()
                    If FrmPIN.P = 0 Then
                        Exit Sub
                    End If
                End If
                DeleteRecord()
            Else
                Exit Sub
            End If
        Else
            ' An empty TxtID means no voucher is loaded.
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
        ' Removes the voucher, clears the promissory paid flag and removes the matching journal
        ' lines, all in one transaction. Any failure rolls everything back and shows the message.
        Dim cnn As New SqlConnection
        cnn.ConnectionString = SqlConstring
        cnn.Open()
        Dim cmd1 As New SqlCommand
        cmd1.Connection = cnn
        Dim rows As Integer
        Dim tran1 As SqlTransaction = cnn.BeginTransaction
        cmd1.Transaction = tran1
        cmd1.CommandType = CommandType.StoredProcedure
        Try
            cmd1.Parameters.Clear()
            cmd1.CommandText = "Delete_Vouchaers"
            cmd1.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd1.Parameters(0).Value = CInt(TxtID.Text)
            rows = cmd1.ExecuteNonQuery()

            ' The settled instalment becomes unpaid again.
            If Val(TxtPromissoryID.Text) > 0 Then
                SetPromissoryStats(cmd1, False)
            End If

            ' Looks up the journal entry for this voucher number, branch, year and type 15. An
            ' empty result means no entry exists, and only the voucher is deleted.
            Dim GetM As String = Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", TxtEntryNo.Text, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", 15).ToString
            If GetM <> "" Then
                ' When GetCountGaid returns "0", the whole entry is deleted. Otherwise only its
                ' lines for this document number and type 15 are removed, and the rest of the
                ' entry stays.
                If Clsmain.GetCountGaid(GetM, BranchID, FinancialID, TxtEntryNo.Text, 15) = "0" Then
                    cmd1.Parameters.Clear()
                    cmd1.CommandText = "Delete_MoveGaid"
                    cmd1.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd1.Parameters(0).Value = CInt(GetM)
                    rows = cmd1.ExecuteNonQuery()
                Else
                    cmd1.Parameters.Clear()
                    cmd1.CommandText = "Delete_MoveGaidDetail"
                    cmd1.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd1.Parameters.Add("@DocNo ", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd1.Parameters.Add("@GT ", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd1.Parameters(0).Value = CInt(GetM)
                    cmd1.Parameters(1).Value = TxtEntryNo.Text
                    cmd1.Parameters(2).Value = 15
                    rows = cmd1.ExecuteNonQuery()
                End If
            End If
            ' The commit precedes UPDATERECORDGAIDDEBITORCREDIT and the log. These run outside the
            ' transaction, and the Rollback guard below skips them once committed.
            tran1.Commit()
            Clsmain.UPDATERECORDGAIDDEBITORCREDIT(GetM)
            Clsmain.SaveAllTransferDoc("حذف سند قبض", 33, 2, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(TxtNet.Text), 0, 2, 0, DTInvoice.Text, "")
            Clsmain.FILLCOMBOBOXVOUVHAERSUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "1", LisNo, "", PermissionString)
            BTNLASTRECORD()
            Beep()
        Catch ex As Exception
            If tran1.Connection IsNot Nothing Then tran1.Rollback()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd1.Dispose()
        cnn.Close()
    End Sub

    ''' <summary>
    ''' Only switches the form into edit mode. Nothing is written until BtnSave runs SaveRecord with
    ''' X = True.
    ''' </summary>
    Private Sub BTNEDITRECORD()
        If TxtEntryNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditDocN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        ' Without permission 581 the user must confirm a PIN; a P of 0 cancels the edit.
        If ClsPer.HasPermission(PermissionString, 581) = False Then
            Dim FrmPIN As New Classes.FrmConfimPasswordPIN
            FrmPIN.ShowDialog()
            If FrmPIN.P = 0 Then
                Exit Sub
            End If
        End If
        ' Set only after the PIN check, so a cancelled PIN leaves the form in view mode.
        X = True
        BtnEnableFalse()
        SalesManEnab()
        TxtAccountNo.Focus()
        ' Values before the edit, logged beside the saved ones.
        DateBefer = DTInvoice.Text
        AmountBefer = TxtNet.Text
        RecordBefer = 2
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNEDITRECORD()
    End Sub

    ''' <summary>
    ''' Leaves edit or new mode without saving. X is reset and the last record is reloaded, so
    ''' unsaved changes are discarded.
    ''' </summary>
    Private Sub BTNUNDORECORD()
        Dim B As String = MessageBox.Show(Clsmain.GetMsg("UndoDocNo"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If B = vbYes Then
            X = False
            BTNENABLEDTRUE()
            BTNLASTRECORD()
        End If
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Replaces this form with the receipt-voucher report. It passes "1", the same value this form
    ''' stores as FrmValueVoucher.
    ''' </summary>
    Public Sub BTNFINDRECORD()
        Dim Frm As New FrmReportOfVouchersReceipt
        Frm.GetTypeAddjR("1")
        ' The MDI parent is read before this form closes.
        Frm.MdiParent = Me.MdiParent
        Me.Close()
        Frm.Show()
    End Sub

    Private Sub BtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFind.Click
        BTNFINDRECORD()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Prints the loaded voucher. The copy counter is raised first, so the report and the stored
    ''' copy count receive the new value.
    ''' </summary>
    Public Sub BTNPRINTED()
        Try
            Dim FrmPrint As New FrmOptionsPrint
            ' The print options dialog appears only when the system setting asks for it; closing
            ' it without a choice prints nothing.
            If Clsmain.GetEnter2("SettingSystem", "PrintOptionDoc") = True Then
                FrmPrint.ShowDialog()
                ' An empty TypePrint means the dialog closed without a choice.
                If FrmPrint.TypePrint = "" Then Exit Sub
            End If
            LblCopyNo.Text = Val(LblCopyNo.Text) + 1
            ' The button is disabled while the report is built and enabled again afterwards,
            ' unless the permission check below disables it.
            BtnPrint.Enabled = False
            Dim Rpt As New DSReport
            ' Val makes a non-numeric ID 0 in the query text.
            Dim Str As String = "Select VouNo as VoucherCode ,* from ViewAllVouchers_VouchersDetails where VoucherID=" & Val(TxtID.Text) & ""
            Dim RPTFile As String = ""
            ' Any other language leaves RPTFile empty.
            If currentLanguage = "ar-Sa" Then
                RPTFile = Application.StartupPath & "\ReveiptVouchers.rpt"
            ElseIf currentLanguage = "en-Us" Then
                RPTFile = Application.StartupPath & "\ReveiptVouchersEng.rpt"
            End If
            Dim Cls As New ClsReport
            Cls.SetvaluesForReport(Str, Rpt, RPTFile, "ViewAllVouchers_VouchersDetails")
            Dim Frmview As New FrmMainReport
            Frmview.CopyNo = Val(LblCopyNo.Text)
            Frmview.GetValue3(16, LblLetterAmount.Text, FrmPrint.TypePrint)
            Frmview.Show()
            Clsmain.UpdateCopayVoNo(TxtEntryNo.Text, BranchID, 1)
            BtnPrint.Enabled = True
            ' Without permission 790 a printed receipt cannot be printed again.
            If ClsPer.HasPermission(PermissionString, 790) = False Then
                ' After the increment above, the count is at least 1 whenever it started at 0 or
                ' more. So without permission 790 the button always stays disabled after a print.
                If Val(LblCopyNo.Text) > 0 Then
                    BtnPrint.Enabled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LblGaidNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblGaidNo.Click
        ' "0" means no journal entry; permission 44 opens it beside this form.
        If LblGaidNo.Text <> "0" Then
            If ClsPer.HasPermission(PermissionString, 44) = True Then
                Dim Frm As New FrmMovementsEntry
                Frm.GetTypeAddj(0, LblGaidNo.Text)
                Frm.MdiParent = Me.MdiParent
                Frm.Show()
            End If
        End If
    End Sub

    Private Sub LblUserNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblUserNo.Click
        ' "0" means no user link. Permission 477 opens the audit report filtered to this form type
        ' and voucher number.
        If LblUserNo.Text <> "0" Then
            If ClsPer.HasPermission(PermissionString, 477) = True Then
                Dim Frm As New BasicData.FrmReportOfAllTransUser
                ' 33 is the audit form type of receipt vouchers.
                Frm.FrmTypeID = 33
                Frm.FrmInINo = TxtEntryNo.Text
                Frm.MdiParent = Me.MdiParent
                Frm.Show()
            End If
        End If
    End Sub

    Private Sub TxtTaxNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTaxNo.KeyPress
        ' Digits, Enter, Backspace and character 0 only.
        If Not (Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 0 Or Asc(e.KeyChar) = 8 Or IsNumeric(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
End Class
