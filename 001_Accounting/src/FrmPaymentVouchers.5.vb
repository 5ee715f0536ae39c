Imports System.Data.SqlClient
Imports Classes
Imports Reports

Partial Public Class FrmPaymentVouchers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads the shown voucher and the record count; SaveRecord calls it after an edit, once
    ''' LisNo holds the saved entry number.
    ''' </summary>
    Sub ListNoShow()
        LoadDispayInvoices()
        RecordCount()
    End Sub

    ''' <summary>
    ''' Shows the current balance of the paying account, or "***" when GetBalanceAcc returns True
    ''' for the user's PermissionStringAcc; any error leaves the label unchanged.
    ''' </summary>
    Public Function FromAccountBalance()
        Try
            ' For any type other than 5 the balance account follows the cash box or bank; type 5
            ' keeps its own account.
            If CmbType.SelectedValue <> 5 Then
                CmbAccountNameD.SelectedValue = CmbAccountName.SelectedValue
            End If
            ' Val makes a non-numeric balance 0 before GetDis formats it.
            LblBalance.Text = Clsmain.GetDis(Val(Clsmain.GetBalanceCurrent(CmbAccountNameD.SelectedValue)))
            ' The hiding check runs after the balance is written, so "***" replaces the figure.
            If Clsmain.GetBalanceAcc(CmbAccountNameD.SelectedValue, PermissionStringAcc) = True Then
                LblBalance.Text = "***"
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' The cash box or bank that pays: any account for type 5, otherwise one of the branch's.
    ''' </summary>
    Private Function FromAccID() As String
        ' Validations checks this value and SaveRecord stores it as the header's FromAccID;
        ' Convert.ToString gives "" when nothing is selected, which Validations reports as a
        ' missing cash box.
        If CmbType.SelectedValue = 5 Then
            Return Convert.ToString(CmbAccountNameD.SelectedValue)
        End If
        Return Convert.ToString(CmbAccountName.SelectedValue)
    End Function

    ''' <summary>
    ''' Picking another cash box or bank refreshes the balance, which for types other than 5 also
    ''' copies the choice into CmbAccountNameD.
    ''' </summary>
    Private Sub CmbAccountName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbAccountName.SelectedIndexChanged
        FromAccountBalance()
    End Sub

    ''' <summary>
    ''' Val turns non-numeric text into 0; a language other than the two listed leaves the words
    ''' unchanged.
    ''' </summary>
    Private Sub TxtNet_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNet.TextChanged
        Try
            ' The amount in words, printed with the voucher.
            If currentLanguage = "ar-Sa" Then
                LblLetterAmount.Text = Clsmain.tafketArb(Val(TxtNet.Text), CurrName, PartCurr)
            ElseIf currentLanguage = "en-Us" Then
                LblLetterAmount.Text = Clsmain.tafketEng(Val(TxtNet.Text), CurrName, PartCurr)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Stops at the first failing rule, focuses its field and returns False.
    ''' </summary>
    Function Validations() As Boolean
        ' The result starts True and only a failing branch sets it False, so passing every check
        ' returns True.
        Validations = True
        ' This ElseIf chain reports only the first failure among the entry number, account, cash
        ' box, same-account, amount and date checks.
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
        ' A cheque payment (type 2) needs the cheque number and date.
        If CmbType.SelectedValue = 2 Then
            If TxtCheckNo.Text.Trim = "" Then
                MessageBox.Show(Clsmain.GetMsg("AddCheckN"), Clsmain.GetMsg("HeaderRepN"))
                TxtCheckNo.Focus()
                Validations = False
                Exit Function
            End If
            ' A cheque date box whose text is only "/  /" counts as empty.
            If DtCheck.Text.Trim = "/  /" Then
                MessageBox.Show(Clsmain.GetMsg("AddCheckDateN"), Clsmain.GetMsg("HeaderRepN"))
                DtCheck.Focus()
                Validations = False
                Exit Function
            End If
        End If
        ' The voucher date must fall between the financial year's BeginingFYGr and EndingFYGr
        ' values read for FinancialID.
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
        ' Only a typed entry number is tested for duplicates; a read-only number is generated in
        ' SaveRecord.
        If TxtEntryNo.ReadOnly = False Then
            ' A typed number must not already exist among this branch's payments of the year.
            If Clsmain.GetCount9("AllVouchers", "FrmValueVoucher", 0, "BranchID", BranchID, "FinancialID", FinancialID, "VoucherCode", TxtEntryNo.Text) <> "0" Then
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
        ' Each save opens its own connection and transaction, and every command below shares one
        ' SqlCommand, so each step clears the parameters before binding its own.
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
            ' BTNEDITRECORD sets X to True, so here the rows stored under TxtID are deleted inside
            ' the transaction and the insert below reuses that VoucherID.
            If X = True Then
                cmd.Parameters.Clear()
                cmd.CommandText = "Delete_Vouchaers"
                cmd.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(0).Value = CInt(TxtID.Text)
                i = cmd.ExecuteNonQuery
            ElseIf X = False Then
' Jump target for the retry after the header insert: a new VoucherID is fetched and, for a
' read-only entry number, the next VoucherCode among this branch's and year's vouchers with
' FrmValueVoucher 0.
GetMaxNumber:
                TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
                If TxtEntryNo.ReadOnly = True Then
                    TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", 0)
                End If
            End If

            ' Each parameter is set by its position in the Add order, so adding or removing one
            ' shifts every later index in the block.
            cmd.Parameters.Clear()
            cmd.CommandText = "Insert_AllVouchers"
            cmd.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(0).Value = TxtID.Text
            cmd.Parameters.Add("@VoucherCode", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(1).Value = TxtEntryNo.Text
            cmd.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(2).Value = BranchID
            cmd.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
            ' A new voucher records the logged-in user; with X True the earlier user number
            ' UserOldNo is kept when ChangeUserNo is "True".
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
            cmd.Parameters(4).Value = 0
            cmd.Parameters.Add("@DateGr", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(5).Value = DTInvoice.Text
            cmd.Parameters.Add("@DateHi ", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' With CalnderID 0 the second date is produced by ConvertDateCalendarH, otherwise by
            ' ConvertDateCalendarG, both from the same DTInvoice text.
            If CalnderID = 0 Then
                cmd.Parameters(6).Value = Clsmain.ConvertDateCalendarH(CDate(DTInvoice.Text))
            Else
                cmd.Parameters(6).Value = Clsmain.ConvertDateCalendarG(CDate(DTInvoice.Text))
            End If
            cmd.Parameters.Add("@DateVoucher ", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(7).Value = TxtTime.Text
            cmd.Parameters.Add("@FromAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' FromAccID yields CmbAccountNameD for type 5 and CmbAccountName for any other type,
            ' the same value Validations compared with the receiving account.
            cmd.Parameters(8).Value = FromAccID()
            cmd.Parameters.Add("@VoucherDetails", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters(9).Value = TxtNote.Text
            cmd.Parameters.Add("@Done", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(10).Value = False
            cmd.Parameters.Add("@VoucherTotal", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters(11).Value = Clsmain.GetDisNo(TxtNet.Text)
            cmd.Parameters.Add("@RefDocNo", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
            ' A payment stores an empty reference number and salesman code 0, while RefDocDate
            ' still takes DTSalesman's text.
            cmd.Parameters(12).Value = ""
            cmd.Parameters.Add("@RefDocDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(13).Value = DTSalesman.Text
            cmd.Parameters.Add("@FinancialID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(14).Value = FinancialID
            cmd.Parameters.Add("@SalesManCode", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(15).Value = 0
            i = cmd.ExecuteNonQuery

            ' When the header insert affects no rows for a new voucher with a generated number,
            ' control jumps back to GetMaxNumber for fresh numbers; with a typed number the method
            ' returns before the detail insert and the commit.
            If i <= 0 Then
                If X = False Then
                    If TxtEntryNo.ReadOnly = True Then
                        GoTo GetMaxNumber
                    Else
                        Exit Sub
                    End If
                End If
            End If

            ' One detail line carries the receiving account, amount, type, invoice, cost center,
            ' bank, cheque and tax; the promissory, card and pay-state fields are given 0 or
            ' False.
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
            cmd.Parameters(0).Value = TxtID.Text
            cmd.Parameters(1).Value = TxtAccountNo.Text
            cmd.Parameters(2).Value = TxtNote.Text
            cmd.Parameters(3).Value = Val(TxtNet.Text)
            ' TypeDoc is the selected payment type, the same value Validations tests for 2 and
            ' FromAccID tests for 5.
            cmd.Parameters(4).Value = CmbType.SelectedValue
            ' The invoice number comes from a double-click in DataGridView2; Val gives 0 when none
            ' was chosen.
            cmd.Parameters(5).Value = Val(TxtInvoceNo.Text)
            cmd.Parameters(6).Value = Val(CmbCostCenter.SelectedValue)
            ' The bank is kept as its position in the list, as FillGridAdju reads it back.
            If CmbBank.Text.Trim <> "" Then
                cmd.Parameters(7).Value = CmbBank.SelectedIndex
            Else
                cmd.Parameters(7).Value = 0
            End If
            ' The cheque number and date are stored for every type, though Validations requires
            ' them only for type 2.
            cmd.Parameters(8).Value = TxtCheckNo.Text
            cmd.Parameters(9).Value = DtCheck.Text
            cmd.Parameters(10).Value = Val(TxtPerTax.Text)
            cmd.Parameters(11).Value = Val(TxtNetTax.Text)
            cmd.Parameters(12).Value = TxtTaxNo.Text
            cmd.Parameters(13).Value = 0
            cmd.Parameters(14).Value = 0
            cmd.Parameters(15).Value = "False"
            cmd.Parameters(16).Value = 0
            cmd.Parameters(17).Value = 0
            cmd.Parameters(18).Value = 0
            i = cmd.ExecuteNonQuery

            ' The commit comes before posting and logging, so those later steps run after the
            ' voucher rows are already stored.
            trans.Commit()
            ' i holds the row count of the detail insert at this point.
            If i > 0 Then
                ' Payments post as document type 14.
                If Clsmain.GetPostDoc("14") = True Then
                    Clsmain.ValdationPostDoc(14, TxtID.Text, Clsmain.GetDisNo(TxtNet.Text))
                Else
                    If Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", TxtEntryNo.Text, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", 14).ToString <> "" Then
                        Clsmain.ValdationPostDoc(14, TxtID.Text, Clsmain.GetDisNo(TxtNet.Text))
                    End If
                End If
                ' Locking the entry number again makes the next new voucher generate its number.
                TxtEntryNo.ReadOnly = True
                BTNENABLEDTRUE()
                ' A new voucher is logged under form type 32, the same type LblUserNo_Click opens,
                ' then LisNo is refilled with the branch's FrmValueVoucher 0 vouchers and the form
                ' moves to the last one; an edit logs the captured before values beside the new
                ' ones.
                If X = False Then
                    Clsmain.SaveAllTransfer("إضافة سند صرف", 32, 0, TxtEntryNo.Text, BranchID)
                    Clsmain.FILLCOMBOBOXVOUVHAERSUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "0", LisNo, "", PermissionString)
                    BTNLASTRECORD()
                Else
                    Clsmain.SaveAllTransferDoc("تعديل سند صرف", 32, 1, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(AmountBefer), Clsmain.GetDisNo(TxtNet.Text), RecordBefer, 2, DateBefer, DTInvoice.Text)
                    LisNo.Text = TxtEntryNo.Text
                    ListNoShow()
                End If
                BtnNew.Focus()
                Beep()
            End If
        Catch ex As Exception
            ' After Commit the transaction's Connection is Nothing, so an error raised by posting
            ' or logging skips Rollback and only shows its message.
            If trans.Connection IsNot Nothing Then trans.Rollback()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        Mycn.Close()
    End Sub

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
        ' The date and amount captured here are what SaveRecord later logs through
        ' SaveAllTransferDoc as the values before the edit, with RecordBefer 2.
        X = True
        BtnEnableFalse()
        TxtAccountNo.Focus()
        DateBefer = DTInvoice.Text
        AmountBefer = TxtNet.Text
        RecordBefer = 2
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNEDITRECORD()
    End Sub

    Private Sub BTNUNDORECORD()
        ' The question defaults to No; only a Yes answer sets X back to False, re-enables the
        ' buttons and reloads the last record.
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

    Public Sub BTNFINDRECORD()
        ' Find replaces this form with the payment voucher report in the same MDI parent, passing
        ' "1" to GetTypeAddjR.
        Dim Frm As New FrmReportOfVouchersPayment
        Frm.GetTypeAddjR("1")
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

    Public Sub BTNPRINTED()
        Try
            Dim FrmPrint As New FrmOptionsPrint
            ' When PrintOptionDoc in SettingSystem is True the user first picks a print type, and
            ' an empty TypePrint cancels before the copy count changes.
            If Clsmain.GetEnter2("SettingSystem", "PrintOptionDoc") = True Then
                FrmPrint.ShowDialog()
                If FrmPrint.TypePrint = "" Then Exit Sub
            End If
            ' The copy counter rises before the report is built, and UpdateCopayVoNo then records
            ' it for this entry number and branch with type 0.
            LblCopyNo.Text = Val(LblCopyNo.Text) + 1
            BtnPrint.Enabled = False
            Dim Rpt As New DSReport
            ' The report reads one voucher by its VoucherID; Val turns an empty ID into 0.
            Dim Str As String = "Select VouNo as VoucherCode ,* from ViewAllVouchers_VouchersDetails where VoucherID=" & Val(TxtID.Text) & ""
            Dim RPTFile As String = ""
            ' The report file follows the language; any other language leaves RPTFile empty.
            If currentLanguage = "ar-Sa" Then
                RPTFile = Application.StartupPath & "\PaymentVouchers.rpt"
            ElseIf currentLanguage = "en-Us" Then
                RPTFile = Application.StartupPath & "\PaymentVouchersEng.rpt"
            End If
            Dim Cls As New ClsReport
            Cls.SetvaluesForReport(Str, Rpt, RPTFile, "ViewAllVouchers_VouchersDetails")
            Dim Frmview As New FrmMainReport
            Frmview.CopyNo = Val(LblCopyNo.Text)
            ' The viewer receives 16, the amount in words from LblLetterAmount and the chosen
            ' print type.
            Frmview.GetValue3(16, LblLetterAmount.Text, FrmPrint.TypePrint)
            Frmview.Show()
            Clsmain.UpdateCopayVoNo(TxtEntryNo.Text, BranchID, 0)
            BtnPrint.Enabled = True
            ' Without permission 789 a printed payment cannot be printed again.
            If ClsPer.HasPermission(PermissionString, 789) = False Then
                If Val(LblCopyNo.Text) > 0 Then
                    BtnPrint.Enabled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ChAddTax_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChAddTax.CheckedChanged
        ' Defaults are written only while editing; visibility follows the box in both modes.
        If BtnSave.Enabled = True Then
            If ChAddTax.Checked = True Then
                ' Checking the box fills the default rate from PerAm, clearing it sets 0, and
                ' either way the tax number is reloaded from the receiving account's TreeAccount
                ' row.
                TxtPerTax.Text = Val(PerAm)
            Else
                TxtPerTax.Text = 0
            End If
            TxtTaxNo.Text = Clsmain.GetEnter4("TreeAccount", "TaxNo", "AccID", TxtAccountNo.Text)
        End If
        Label15.Visible = ChAddTax.Checked
        TxtNetTax.Visible = ChAddTax.Checked
        TxtPerTax.Visible = ChAddTax.Checked
        Label14.Visible = ChAddTax.Checked
        LblTaxNo.Visible = ChAddTax.Checked
        TxtTaxNo.Visible = ChAddTax.Checked
    End Sub

    Private Sub DataGridView2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        Try
            ' The chosen purchase invoice and its open balance fill the voucher.
            TxtInvoceNo.Text = DataGridView2.CurrentRow.Cells("InvoiceID").Value
            ' The open balance is rounded to two places, so 150.456 becomes 150.46.
            TxtNet.Text = Math.Round(Val(DataGridView2.CurrentRow.Cells("NetTotal").Value), 2)
            ' Hiding the grid after a choice returns focus to the amount for any correction.
            DataGridView2.Visible = False
            TxtNet.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridView2_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView2.RowsAdded
        ' Renumbers every row from 1, skipping the new-row placeholder.
        Dim r As Integer = 1
        ' Every add renumbers all rows, so after three rows have been added their Sr cells read 1,
        ' 2 and 3.
        For Each row As DataGridViewRow In DataGridView2.Rows
            If Not row.IsNewRow Then
                row.Cells("Sr").Value = r
                r += 1
            End If
        Next
    End Sub

    Private Sub LblGaidNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblGaidNo.Click
        ' A label text of "0" means there is no journal entry to open; opening one also needs
        ' permission 44.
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
        ' Opens the user history for this voucher, form type 32 and its entry number, only when
        ' the label is not "0" and permission 477 is held.
        If LblUserNo.Text <> "0" Then
            If ClsPer.HasPermission(PermissionString, 477) = True Then
                Dim Frm As New BasicData.FrmReportOfAllTransUser
                Frm.FrmTypeID = 32
                Frm.FrmInINo = TxtEntryNo.Text
                Frm.MdiParent = Me.MdiParent
                Frm.Show()
            End If
        End If
    End Sub

    Private Sub TxtNetTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNetTax.KeyPress, TxtPerTax.KeyPress
        ' Digits, '.' and Backspace only.
        If Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9") Then
        ElseIf Asc(e.KeyChar) = Asc(".") Or Asc(e.KeyChar) = Keys.Back Then
        Else
            ' Setting Handled drops the key, so a letter or sign never reaches the tax rate or tax
            ' amount box.
            e.Handled = True
        End If
    End Sub

    Private Sub TxtTaxNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTaxNo.KeyPress
        ' Digits, Enter, Backspace and character 0 only.
        If Not (Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 0 Or Asc(e.KeyChar) = Keys.Back Or IsNumeric(e.KeyChar)) Then
            ' Setting Handled drops any other key before it reaches the tax number box.
            e.Handled = True
        End If
    End Sub
End Class
