Imports System.Data.SqlClient

Partial Public Class FrmDiscountVouchers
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
            ' the transaction and the insert below reuses that VoucherID; with X False fresh
            ' numbers are taken instead.
            If X = True Then
                cmd.Parameters.Clear()
                cmd.CommandText = "Delete_Vouchaers"
                cmd.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(0).Value = CInt(TxtID.Text)
                i = cmd.ExecuteNonQuery
            ElseIf X = False Then
' Jump target for the retry after the header insert: a new VoucherID is fetched and, for a
' generated entry number, the next VoucherCode among this branch's and year's vouchers with
' FrmValueVoucher 2.
GetMaxNumber:
                TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
                If TxtEntryNo.ReadOnly = True Then
                    ' Only a read-only entry number is generated; a number the user typed is kept
                    ' as entered.
                    TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", 2)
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
            cmd.Parameters(4).Value = 2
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
            ' For a discount the one account in TxtAccountNo fills both the header's FromAccID and
            ' the detail line's ToAccID.
            cmd.Parameters(8).Value = TxtAccountNo.Text
            cmd.Parameters.Add("@VoucherDetails", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters(9).Value = TxtNote.Text
            cmd.Parameters.Add("@Done", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(10).Value = False
            cmd.Parameters.Add("@VoucherTotal", SqlDbType.Money).Direction = ParameterDirection.Input
            ' The header total goes through GetDisNo, while the detail amount further down takes
            ' Val of the same text.
            cmd.Parameters(11).Value = Clsmain.GetDisNo(TxtNet.Text)
            cmd.Parameters.Add("@RefDocNo", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
            cmd.Parameters(12).Value = TxtSalesmanNo.Text
            cmd.Parameters.Add("@RefDocDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(13).Value = DTSalesman.Text
            cmd.Parameters.Add("@FinancialID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(14).Value = FinancialID
            cmd.Parameters.Add("@SalesManCode", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(15).Value = Val(CmbNameSalesman.SelectedValue)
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

            ' One detail line is written; the bank, cheque, promissory, card and pay-state fields
            ' are given 0, an empty string or False.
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
            ' TypeDoc 1 discounts a customer's sales invoice, 2 a supplier's purchase invoice; the
            ' invoice lists of the receipt and payment vouchers subtract them by this type.
            If Clsmain.GetEnter6("ProviderCustomers", "FrmValueCust", "AccID", TxtAccountNo.Text, "BranchID", BranchID) = "0" Then
                cmd.Parameters(4).Value = 1
            Else
                cmd.Parameters(4).Value = 2
            End If
            ' Val turns an empty invoice number or an unselected cost center into 0.
            cmd.Parameters(5).Value = Val(TxtInvoceNo.Text)
            cmd.Parameters(6).Value = Val(CmbCostCenter.SelectedValue)
            cmd.Parameters(7).Value = 0
            cmd.Parameters(8).Value = ""
            cmd.Parameters(9).Value = ""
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
                ' Discount vouchers post as document type 17.
                If Clsmain.GetPostDoc("17") = True Then
                    Clsmain.ValdationPostDoc(17, TxtID.Text, Clsmain.GetDisNo(TxtNet.Text))
                Else
                    If Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", TxtEntryNo.Text, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", 17).ToString <> "" Then
                        Clsmain.ValdationPostDoc(17, TxtID.Text, Clsmain.GetDisNo(TxtNet.Text))
                    End If
                End If
                ' Locking the entry number again makes the next new voucher generate its number.
                TxtEntryNo.ReadOnly = True
                BTNENABLEDTRUE()
                ' A new voucher is logged under form type 34, the same type LblUserNo_Click opens,
                ' then LisNo is refilled with the branch's FrmValueVoucher 2 vouchers and the form
                ' moves to the last one; an edit logs the amount and date captured by
                ' BTNEDITRECORD beside the new ones.
                If X = False Then
                    Clsmain.SaveAllTransfer("إضافة سند خصم", 34, 0, TxtEntryNo.Text, BranchID)
                    Clsmain.FILLCOMBOBOXUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "2", LisNo, "", PermissionString)
                    BTNLASTRECORD()
                Else
                    Clsmain.SaveAllTransferDoc("تعديل سند خصم", 34, 1, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(AmountBefer), Clsmain.GetDisNo(TxtNet.Text), RecordBefer, 2, DateBefer, DTInvoice.Text)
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
        ' An empty entry number means no voucher is loaded, so there is nothing to edit.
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
        ' Opens the user history for this voucher, form type 34 and its entry number, only when
        ' the label is not "0" and permission 477 is held.
        If LblUserNo.Text <> "0" Then
            If ClsPer.HasPermission(PermissionString, 477) = True Then
                Dim Frm As New BasicData.FrmReportOfAllTransUser
                Frm.FrmTypeID = 34
                Frm.FrmInINo = TxtEntryNo.Text
                Frm.MdiParent = Me.MdiParent
                Frm.Show()
            End If
        End If
    End Sub
End Class
