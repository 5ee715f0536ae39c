' Handles the detail lines of a payment voucher that can carry several lines: printing it, moving
' focus between fields on Enter, F9 lookup dialogs, copying a grid line into the edit fields and
' writing it back, and totalling the lines. BtnSave.Enabled is the shared edit-mode flag: the
' bank, balance and delete handlers only act while it is True. Grid rows keep the bank as a combo
' index, and CellClick, EditInvoice and CmbBank_SelectionChangeCommitted all use that index.
' SUMTotal writes TxtNet, and each change there rewrites the amount-in-words label that printing
' passes to the report.
Imports Classes
Imports BasicData
Imports Reports

Partial Public Class FrmPaymentVouchersComposite
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' When the PrintOptionDoc setting is on, a print options dialog is shown first, and an empty
    ''' TypePrint from it cancels printing. The method then raises the copy count, loads the
    ''' voucher's detail rows by TxtID into a DSReport, picks a report file, opens the report window
    ''' and records the copy through Clsmain.UpdateCopayVoNo.
    ''' </summary>
    Public Sub BTNPRINTED()
        Try

            Dim FrmPrint As New FrmOptionsPrint
            If Clsmain.GetEnter2("SettingSystem", "PrintOptionDoc") = True Then
                FrmPrint.ShowDialog()
                If FrmPrint.TypePrint = "" Then
                    Exit Sub
                End If
            End If
            '*********************************
            LblCopyNo.Text = Val(LblCopyNo.Text) + 1
            ' If any step below throws, the catch shows the message and this button is not turned
            ' back on.
            BtnPrint.Enabled = False
            Dim TypeP As String = ""
            Dim dsReportDetails As DSReport
            dsReportDetails = New DSReport
                ' Val turns the ID text into a number before it goes into the query text, so a
                ' non-numeric ID becomes 0.
                TypeP = "Select VouNo as VoucherCode ,* from ViewAllVouchers_VouchersDetails where VoucherID=" & Val(TxtID.Text) & ""
            '*********************************
            Dim nameOfReport As String = ""
            ' With more than one grid row the composite layout is used, otherwise the single-line
            ' layout. Only the two listed language codes set a file name; any other language
            ' leaves nameOfReport empty.
            If Me.DGVINVOICE.Rows.Count > 1 Then
                If currentLanguage = "ar-Sa" Then
                    nameOfReport = Application.StartupPath + "\PaymentVouchersCom.rpt"
                ElseIf currentLanguage = "en-Us" Then
                    nameOfReport = Application.StartupPath + "\PaymentVouchersComEng.rpt"
                End If
            Else
                If currentLanguage = "ar-Sa" Then
                    nameOfReport = Application.StartupPath + "\PaymentVouchers.rpt"
                ElseIf currentLanguage = "en-Us" Then
                    nameOfReport = Application.StartupPath + "\PaymentVouchersEng.rpt"
                End If
            End If
            Dim cls As New ClsReport()
            cls.SetvaluesForReport(TypeP, dsReportDetails, nameOfReport, "ViewAllVouchers_VouchersDetails")
            '*********************************
            Dim frm As New FrmMainReport
            frm.CopyNo = Val(LblCopyNo.Text)
            ' The amount in words and the print type from the options dialog go to the report
            ' window. When the dialog was not shown, TypePrint is whatever the unshown dialog
            ' holds by default.
            frm.GetValue3(16, LblLetterAmount.Text, FrmPrint.TypePrint)
            frm.Show()


            Clsmain.UpdateCopayVoNo(TxtEntryNo.Text, BranchID, 0)
            BtnPrint.Enabled = True
            ' Without permission 789 the button stays off after printing, because the counter is
            ' at least 1 by this point. The user therefore gets one print per load.
            If ClsPer.HasPermission(PermissionString, 789) = False Then
                If Val(LblCopyNo.Text) > 0 Then BtnPrint.Enabled = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The KeyDown handlers in this file suppress Enter so that the control does not act on it
    ''' itself. The matching KeyUp handlers then move focus to the next field.
    ''' </summary>
    Private Sub TxtEntryNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEntryNo.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Handles both TxtEntryNo and TxtCheckNo. Only Enter (13), NUL (0), Backspace (8) and digit
    ''' characters get through; every other key is marked handled and dropped.
    ''' </summary>
    Private Sub TxtAdjuNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtEntryNo.KeyPress, TxtCheckNo.KeyPress
        If Not (Asc(e.KeyChar) = 13 OrElse Asc(e.KeyChar) = 0 OrElse Asc(e.KeyChar) = 8 OrElse IsNumeric(e.KeyChar)) Then
            e.Handled = True
        End If

    End Sub
    Private Sub CmbAccountName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountNameTo.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' F9 opens the search dialog in mode "2". A returned NOR of "0" means nothing was chosen, so
    ''' the current account stays. On Error Resume Next hides a failed assignment, such as a value
    ''' the combo does not contain.
    ''' </summary>
    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountNameTo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNote.Focus()
            Case Keys.F9
                Dim Frm As New FrmSearchData
                Frm.Frm = "2"
                Frm.ShowDialog()
                If Frm.NOR <> "0" Then
                    CmbAccountNameTo.SelectedValue = Frm.NOR
                End If

        End Select
    End Sub
    ''' <summary>
    ''' The next field depends on whether the voucher date is editable. If it is locked, Enter skips
    ''' straight to the account number.
    ''' </summary>
    Private Sub TxtEntryNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEntryNo.KeyUp
        If DTInvoice.Enabled = False Then
            On Error Resume Next
            Select Case e.KeyCode
                Case Keys.Enter : TxtAccountNo.Focus()
            End Select

        Else
            On Error Resume Next
            Select Case e.KeyCode
                Case Keys.Enter : DTInvoice.Focus()
            End Select

        End If

    End Sub

    Private Sub TxtNet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNet.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.SuppressKeyPress = True
        End If
    End Sub
    ''' <summary>
    ''' Rewrites the amount-in-words label whenever the net total changes, in Arabic or English with
    ''' the currency name and its fraction unit. Errors are ignored, so the label keeps its old
    ''' text.
    ''' </summary>
    Private Sub TxtNet_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNet.TextChanged
        Try

            If currentLanguage = "ar-Sa" Then
                LblLetterAmount.Text = Clsmain.tafketArb(Clsmain.GetDisNo(TxtNet.Text), CurrName, PartCurr)
            ElseIf currentLanguage = "en-Us" Then
                LblLetterAmount.Text = Clsmain.tafketEng(Clsmain.GetDisNo(TxtNet.Text), CurrName, PartCurr)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TxtNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' F9 opens the stored-descriptions picker for payment vouchers. An empty Des leaves the note
    ''' as it is.
    ''' </summary>
    Private Sub TxtNote_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbAccountNameFrom.Focus()
            Case Keys.F9
                Dim frm As New FrmDetailsDocments
                frm.Frm = "VouP"
                frm.ShowDialog()
                If frm.Des <> "" Then
                    TxtNote.Text = frm.Des
                End If
        End Select
    End Sub
    Private Sub CmbType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbType.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.SuppressKeyPress = True
        End If
    End Sub
    ''' <summary>
    ''' Cash-type value 1 goes to the check number, any other type goes to the bank combo first.
    ''' </summary>
    Private Sub CmbType_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbType.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If (CmbType.SelectedValue) <> 1 Then
                    CmbBank.Focus()
                Else
                    TxtCheckNo.Focus()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Only in edit mode: type 1 locks the bank combo and every other type unlocks it.
    ''' </summary>
    Public Sub PaymentBank()
        If BtnSave.Enabled = True Then
            If (CmbType.SelectedValue) <> 1 Then
                CmbBank.Enabled = True
            Else
                CmbBank.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' In edit mode, a type other than 1 resets the bank to index 0 and fetches a new check number.
    ''' Type 2 fetches it a second time, after the reset. For example, picking 2 sets bank index 0,
    ''' calls MaxRecord10 twice and then enables the bank combo.
    ''' </summary>
    Private Sub CmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbType.SelectedIndexChanged
        Try
            If BtnSave.Enabled = True Then
                If CmbType.SelectedValue <> 1 Then
                    CmbBank.SelectedIndex = 0
                    CmbBank_SelectionChangeCommitted(sender, e)
                End If
                If CmbType.SelectedValue = 2 Then
                    CmbBank_SelectionChangeCommitted(sender, e)
                End If
                PaymentBank()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TxtEntryNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEntryNo.TextChanged

    End Sub
    Private Sub CmbAccountName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbAccountNameTo.SelectedIndexChanged
        Try
            If BtnSave.Enabled = True Then

                GetBalanceAcc()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The password character is cleared first so that an unmasked account shown after a masked one
    ''' appears in clear text. The balance is always filled in; when Clsmain.GetBalanceAcc returns
    ''' True for this account under PermissionStringAcc, it is only shown as asterisks.
    ''' </summary>
    Public Sub GetBalanceAcc()
        TxtBalanceFrom.PasswordChar = ""
        If Clsmain.GetBalanceAcc(CmbAccountNameTo.SelectedValue, PermissionStringAcc) = True Then
            TxtBalanceFrom.PasswordChar = "*"c
        End If
        TxtBalanceFrom.Text = Clsmain.GetDis(Val(Clsmain.GetBalanceCurrent(CmbAccountNameTo.SelectedValue)))

    End Sub
    ''' <summary>
    ''' With type 3, Enter skips the check number and goes to the line description; other types go
    ''' to the check number.
    ''' </summary>
    Private Sub CmbBank_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBank.KeyUp
        If CmbType.SelectedValue = 3 Then
            On Error Resume Next
            Select Case e.KeyCode
                Case Keys.Enter
                    TxtNoteDescriptions.Focus()
            End Select
        Else
            On Error Resume Next
            Select Case e.KeyCode
                Case Keys.Enter
                    TxtCheckNo.Focus()
            End Select
        End If

    End Sub
    Private Sub CmbBank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbBank.SelectedIndexChanged

    End Sub
    Private Sub TxtCheckNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCheckNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DtCheck.Focus()
        End Select
    End Sub
    Private Sub CmbBank_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBank.SelectionChangeCommitted
        Try
            ' The next check number comes from MaxRecord10 for this bank index, the branch and
            ' TypeDoc "2". The bank is passed by SelectedIndex, which matches how grid rows store
            ' BankID.
            TxtCheckNo.Text = Clsmain.MaxRecord10("ViewAllVouchers_VouchersDetails", "CheckNo", "BankID", CmbBank.SelectedIndex, "BranchID", BranchID, "TypeDoc", "2", "FrmValueVoucher", 0)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnNew_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnNew.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter : TxtID.Focus()
            ' F8 on the New button runs the same code as clicking it.
            Case Keys.F8 : BtnNew_Click(sender, e)
        End Select

    End Sub
    Private Sub BtnNew_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnNew.MouseClick
        TxtEntryNo.Focus()
        TxtEntryNo.SelectAll()
    End Sub

    Private Sub TxtID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtID.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtEntryNo.Focus()
        End Select
    End Sub

    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNoteDescriptions.Focus()
            Case Keys.F9
                Dim Frm As New FrmSearchData
                Frm.Frm = "1"
                Frm.ShowDialog()
                ' Unlike the account lookup, a returned "0" is assigned as 0 here, which clears
                ' the cost center when nothing was chosen.
                CmbCostCenter.SelectedValue = If(Frm.NOR = "0", 0, Frm.NOR)
        End Select
    End Sub

    Private Sub BtnBrowseAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseAcc.Click
        Dim Frm As New FrmSearchData
        Frm.Frm = "1"
        Frm.ShowDialog()
        CmbCostCenter.SelectedValue = If(Frm.NOR = "0", 0, Frm.NOR)
        CmbCostCenter.Focus()
    End Sub
    ''' <summary>
    ''' Moves the current cell to the first column of the last row; nothing happens on an empty
    ''' grid.
    ''' </summary>
    Private Sub MoveRow(ByVal i As Integer)
        Try
            If (DGVINVOICE.Rows.Count > 0) Then
                Dim IndexRow As Integer = DGVINVOICE.Rows.Count - 1
                DGVINVOICE.CurrentCell = DGVINVOICE(0, IndexRow)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' A click in the Delete column asks for confirmation, with No as the default, and only in edit
    ''' mode. A yes removes the line, clears the editors and re-totals. A click anywhere else copies
    ''' that line into the edit fields. Any exception, for example from a null cell value, is
    ''' swallowed.
    ''' </summary>
    Private Sub DGVINVOICE_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellClick
        Dim ANSWERROWBid As String
        Try
            ' DeleteROW keeps the clicked row index as text; RemoveAt below converts it back to an
            ' integer.
            DeleteROW = ""
            DeleteROW = e.RowIndex.ToString()

            If e.ColumnIndex = DGVINVOICE.CurrentRow.Cells("Delete").ColumnIndex Then
                If BtnSave.Enabled = True Then
                    ANSWERROWBid = MessageBox.Show(Clsmain.GetMsg("DeleteAccN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
                    If ANSWERROWBid = vbYes Then
                        DGVINVOICE.Rows.RemoveAt(DeleteROW)
                        DeleteROW = ""
                        ClearText()
                        CmbAccountNameTo.Focus()
                        SUMTotal()
                    End If
                End If
            Else
                ' TxtIDDe keeps the line's ID so that EditInvoice can write it back unchanged.
                TxtIDDe.Text = DGVINVOICE.CurrentRow.Cells("ID").Value.ToString()
                If currentLanguage = "ar-Sa" Then
                    CmbAccountNameFrom.Text = Clsmain.GetEnter4("TreeAccount", "AccName", "AccID", DGVINVOICE.CurrentRow.Cells("ToAccID").Value.ToString())
                ElseIf currentLanguage = "en-Us" Then
                    CmbAccountNameFrom.Text = Clsmain.GetEnter4("TreeAccount", "AccNameEng", "AccID", DGVINVOICE.CurrentRow.Cells("ToAccID").Value.ToString())
                End If
                ' The account number is set before BalanceAccountTo runs below, because that
                ' method reads its balance from this text box.
                TxtAccountNo.Text = DGVINVOICE.CurrentRow.Cells("ToAccID").Value.ToString()
                TxtAmount.Text = Math.Round(Val(DGVINVOICE.CurrentRow.Cells("VoucherAmount").Value.ToString()), 2)
                TxtNoteDescriptions.Text = DGVINVOICE.CurrentRow.Cells("VoucherDescriptions").Value.ToString()
                DtCheck.Text = DGVINVOICE.CurrentRow.Cells("CheckDate").Value.ToString()
                ' A cost center of "0" is assigned as the number 0, which clears the selection;
                ' other codes are assigned as text.
                CmbCostCenter.SelectedValue = If(DGVINVOICE.CurrentRow.Cells("CostCenterID").Value.ToString = "0", 0, DGVINVOICE.CurrentRow.Cells("CostCenterID").Value.ToString)
                CmbType.SelectedValue = CInt(DGVINVOICE.CurrentRow.Cells("TypeDoc").Value.ToString)
                ' The stored bank value is a combo index, so it is assigned to SelectedIndex, with
                ' the string converted to an integer.
                CmbBank.SelectedIndex = (DGVINVOICE.CurrentRow.Cells("BankID").Value.ToString)
                TxtCheckNo.Text = DGVINVOICE.CurrentRow.Cells("CheckNo").Value.ToString()
                TxtInvoceNo.Text = (DGVINVOICE.CurrentRow.Cells("InvoiceNo").Value.ToString)
                TxtPerTax.Text = Math.Round(Val(DGVINVOICE.CurrentRow.Cells("PerTaxExp").Value.ToString()), 2)
                TxtNetTax.Text = Math.Round(Val(DGVINVOICE.CurrentRow.Cells("TaxAmountExp").Value.ToString()), 2)

                BalanceAccountTo(DGVINVOICE.CurrentRow.Cells("ToAccID").Value.ToString())
                ' The tax checkbox is derived from the stored tax amount: any positive amount
                ' ticks it.
                If Val(TxtNetTax.Text) > 0 Then
                    ChAddTax.Checked = True
                Else
                    ChAddTax.Checked = False
                End If
            End If

            PaymentBank()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Checks the masking rule against AccID but reads the balance for TxtAccountNo. The two agree
    ''' when called from CellClick, which sets the text box first. Masked accounts show "***", and
    ''' errors leave the label unchanged.
    ''' </summary>
    Public Function BalanceAccountTo(ByVal AccID As String)
        Try
            If Clsmain.GetBalanceAcc(AccID, PermissionStringAcc) = True Then
                LblBalance.Text = "***"
            Else
                LblBalance.Text = Clsmain.GetDis(Val(Clsmain.GetBalanceCurrent(TxtAccountNo.Text)))
            End If

        Catch ex As Exception

        End Try

    End Function
    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try
        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub
    ''' <summary>
    ''' Renumbers the S column from 1 after every insertion and skips the new-row placeholder; three
    ''' real rows get 1, 2 and 3.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try

            Dim i As Integer = 1
            For Each r As DataGridViewRow In DGVINVOICE.Rows
                If Not r.IsNewRow Then
                    r.Cells("S").Value = i
                    i += 1
                End If

            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DGVINVOICE_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DGVINVOICE.RowPostPaint
        Try

        Catch ex As Exception

        End Try
    End Sub
    Private Sub DGVINVOICE_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub
    ''' <summary>
    ''' Checks the fields in order and stops at the first failure, which shows a message, focuses
    ''' the field and returns False. The order is: an account is present, it differs from the
    ''' account in CmbAccountNameTo, type 2 has a check number and a check date, and the amount is
    ''' positive.
    ''' </summary>
    Public Function ValidationsData() As Boolean
        Dim StateControle As Boolean = True

        If TxtAccountNo.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("TxtAccountNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAccountNo.Focus()
            StateControle = False
        ElseIf TxtAccountNo.Text = CmbAccountNameTo.SelectedValue Then
            MessageBox.Show(Clsmain.GetMsg("SameAccN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAccountNo.Focus()
            StateControle = False
        Else
            If CmbType.SelectedValue = 2 Then
                If TxtCheckNo.Text = "" Then
                    MessageBox.Show(Clsmain.GetMsg("AddCheckN"), Clsmain.GetMsg("HeaderRepN"))
                    TxtCheckNo.Focus()
                    StateControle = False
                    Return StateControle
                End If
            End If
            If CmbType.SelectedValue = 2 Then
                ' "/  /" is the text of the masked check-date box when no date has been typed.
                If DtCheck.Text.Trim = "/  /" Then
                    MessageBox.Show(Clsmain.GetMsg("AddCheckDateN"), Clsmain.GetMsg("HeaderRepN"))
                    DtCheck.Focus()
                    StateControle = False
                    Return StateControle
                End If
            End If
            ' The amount is rounded to two places before the test, so 0.004 becomes 0 and is
            ' rejected.
            If Math.Round(Val(TxtAmount.Text), 2) <= 0 Then
                MessageBox.Show(Clsmain.GetMsg("AddAmounDocN"), Clsmain.GetMsg("HeaderRepN"))
                TxtAmount.Focus()
                StateControle = False
            End If
        End If

        Return StateControle
    End Function
    ''' <summary>
    ''' Builds the sum in TxtNet's own text, reading each row's amount with Val. For example, rows
    ''' of 100 and 25.5 give 125.5, which is rounded and then formatted by GetDis. Each assignment
    ''' fires TxtNet_TextChanged, so the amount in words ends up matching the final value.
    ''' </summary>
    Private Sub SUMTotal()
        TxtNet.Text = 0
        For Each r As DataGridViewRow In DGVINVOICE.Rows
            TxtNet.Text = Val(r.Cells("VoucherAmount").Value) + Val(TxtNet.Text)
        Next
        TxtNet.Text = Math.Round(Val(TxtNet.Text), 2)
        TxtNet.Text = Clsmain.GetDis(Val(TxtNet.Text))
    End Sub

    ''' <summary>
    ''' Writes the edit fields back into grid row ROW; an out-of-range row or a failed conversion is
    ''' swallowed. The check number is stored through Val, so "00123" becomes 123. The bank is
    ''' stored as its combo index, which CellClick reads back into SelectedIndex.
    ''' </summary>
    Public Function EditInvoice(ByVal ROW As Integer)
        Try

            DGVINVOICE.Rows(ROW).Cells("ID").Value = TxtIDDe.Text
            DGVINVOICE.Rows(ROW).Cells("ToAccID").Value = TxtAccountNo.Text
            DGVINVOICE.Rows(ROW).Cells("CheckNo").Value = Val(TxtCheckNo.Text)
            DGVINVOICE.Rows(ROW).Cells("CheckDate").Value = DtCheck.Text
            DGVINVOICE.Rows(ROW).Cells("VoucherAmount").Value = Val(TxtAmount.Text)
            DGVINVOICE.Rows(ROW).Cells("VoucherDescriptions").Value = TxtNoteDescriptions.Text
            DGVINVOICE.Rows(ROW).Cells("CostCenterID").Value = CmbCostCenter.SelectedValue
            DGVINVOICE.Rows(ROW).Cells("TypeDoc").Value = CmbType.SelectedValue
            DGVINVOICE.Rows(ROW).Cells("BankID").Value = CmbBank.SelectedIndex
            DGVINVOICE.Rows(ROW).Cells("InvoiceNo").Value = TxtInvoceNo.Text
            DGVINVOICE.Rows(ROW).Cells("PerTaxExp").Value = Val(TxtPerTax.Text)
            DGVINVOICE.Rows(ROW).Cells("TaxAmountExp").Value = Val(TxtNetTax.Text)

        Catch ex As Exception

        End Try
    End Function

End Class
