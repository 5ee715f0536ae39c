' Backs the bank deposit voucher form: Enter-key movement between inputs, checks on the voucher
' header and on one detail line, switching into edit mode and undoing it, printing, and an
' optional SMS after saving. Detail lines live in the DGVINVOICE grid. Clicking a row copies its
' cells into the entry controls, and deleting a row recomputes the totals and status counts. The
' methods share form state: X, DeleteROW, BranchID, FinancialID and the *Befer snapshot fields.
' BTNEDITRECORD sets X to True, and BTNUNDORECORD sets it back to False before reloading the last
' record. Lookups go through Clsmain helpers that take table and column names as arguments.
Imports Classes
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Reports
Imports BasicData
Imports System.globalization

Partial Public Class FrmBankDeposits
    Inherits Form

    ''' <summary>
    ''' Reads a MainDataDefault setting matched on MDDCode = Frm to choose who gets the text. The
    ''' AddSMSAuto row is used when X is False and the UpdateSMSAuto row when X is True. Setting 1
    ''' sends to the customer mobile for TxtAccountNo in this branch, and setting 2 sends to the
    ''' branch's own mobile. Exceptions are swallowed, so a failed lookup or send never reaches the
    ''' caller.
    ''' </summary>
    Public Function SendMobile(ByVal Frm As String)
        Try
            Dim Msg, MobileNO, Rst As String
            Rst = ""
            Msg = ""
            MobileNO = ""
            If X = False Then
                Rst = Clsmain.GetEnter6("MainDataDefault", "TypeSMSAuto", "AddSMSAuto", "True", "MDDCode", Frm)
            ElseIf X = True Then
                Rst = Clsmain.GetEnter6("MainDataDefault", "TypeSMSAuto", "UpdateSMSAuto", "True", "MDDCode", Frm)
            End If
            ' Val turns a non-numeric or empty result into 0. Any value other than 1 or 2 leaves
            ' MobileNO empty, so the send below is skipped.
            If Val(Rst) = 0 Then
            ElseIf Val(Rst) = 1 Then
                MobileNO = Clsmain.GetEnter6("ProviderCustomers", "Mobile", "AccID", TxtAccountNo.Text, "BranchID", BranchID)
            ElseIf Val(Rst) = 2 Then
                MobileNO = Clsmain.GetEnter6("BranchsAndWarehouse", "BWMobile", "BWType", "0", "BWCode", BranchID)
            End If
            If MobileNO <> "" Then
                ' With more than one grid row the text is a generic multi-account message;
                ' otherwise it names the account in CmbAccountNameFrom. Either way it carries the
                ' TxtNet amount followed by CurrCode, and the add or edit wording follows X as
                ' above.
                If DGVINVOICE.Rows.Count > 1 Then

                    If X = False Then
                        Msg = "إضافة إيداع بنكي :" & vbCrLf & " متعدد الحسابات " & vbCrLf & " مبلغ الإيداع " & TxtNet.Text & " " & CurrCode

                    ElseIf X = True Then
                        Msg = "تعديل إيداع بنكي :" & vbCrLf & " متعدد الحسابات " & vbCrLf & " مبلغ الإيداع " & TxtNet.Text & " " & CurrCode

                    End If
                Else
                    If X = False Then
                        Msg = "إضافة إيداع بنكي :" & vbCrLf & CmbAccountNameFrom.Text & vbCrLf & " مبلغ الإيداع " & TxtNet.Text & " " & CurrCode

                    ElseIf X = True Then
                        Msg = "تعديل إيداع بنكي :" & vbCrLf & CmbAccountNameFrom.Text & vbCrLf & " مبلغ الإيداع " & TxtNet.Text & " " & CurrCode

                    End If
                End If

                ' The stored number is passed through CheckMobileCustomer first, and its result is
                ' what SendMobile receives as the recipient.
                Clsmain.SendMobile(Clsmain.CheckMobileCustomer(MobileNO), Msg, "C")
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Enter moves focus from salesman to note. The other KeyUp handlers below continue this chain
    ''' of entry order.
    ''' </summary>
    Private Sub CmbNameSalesman_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbNameSalesman.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case 13
                TxtNote.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' RecordCount is called only after LoadDispayInvoices, so it runs against the freshly loaded
    ''' data.
    ''' </summary>
    Public Sub ListNoShow()

        LoadDispayInvoices()
        RecordCount()

    End Sub

    ''' <summary>
    ''' Switches the shown voucher into edit mode. Without a voucher number it stops with a message.
    ''' Without permission 581, a PIN dialog is shown, and editing is abandoned when the dialog's P
    ''' is 0.
    ''' </summary>
    Private Sub BTNEDITRECORD()
        If TxtEntryNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditDocN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        If ClsPer.HasPermission(PermissionString, 581) = False Then
            Dim FrmConfimPass As New FrmConfimPasswordPIN
            FrmConfimPass.ShowDialog()
            If FrmConfimPass.P = 0 Then
                Exit Sub
            End If
        End If
        ' Setting X to True here makes SendMobile later use the UpdateSMSAuto setting and the edit
        ' wording.
        X = True
        BtnEnableFalse()
        ClearText()
        DeleteROW = ""
        CmbAccountNameFrom.Focus()
        ' The date, net amount and row count are captured after ClearText, so they reflect
        ' whatever ClearText leaves in DTInvoice, TxtNet and the grid.
        DateBefer = DTInvoice.Text
        AmountBefer = TxtNet.Text
        RecordBefer = DGVINVOICE.Rows.Count
    End Sub

    ''' <summary>
    ''' Checks the voucher header in a fixed order and stops at the first failure, showing a message
    ''' and focusing the failing control. The order is: numeric number, fund account text, a
    ''' non-zero selected fund, net above zero, a parseable date, a date inside the financial year,
    ''' and for new records an unused number.
    ''' </summary>
    Public Function Validations() As Boolean
        Dim ReturnValue As Boolean
        ReturnValue = True
        If Not IsNumeric(TxtEntryNo.Text) Then
            MessageBox.Show(Clsmain.GetMsg("SelectDocNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtEntryNo.Focus()
            Return False
            Exit Function
        ElseIf CmbAccountNameTo.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("CashFundN"), Clsmain.GetMsg("HeaderRepN"))
            CmbAccountNameTo.Focus()
            Return False
            Exit Function
        ElseIf CmbAccountNameTo.SelectedValue = 0 Then
            MessageBox.Show(Clsmain.GetMsg("AccFundNotN"), Clsmain.GetMsg("HeaderRepN"))
            CmbAccountNameTo.Focus()
            Return False
            Exit Function
        ElseIf Val(TxtNet.Text) <= 0 Then
            MessageBox.Show(Clsmain.GetMsg("AddAmounDocN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNet.Focus()
            Return False
            Exit Function
        ElseIf IsDate(DTInvoice.Text) Then
        Else
            ' An unparseable date returns False without a message; only focus moves.
            DTInvoice.Focus()
            Return False
            Exit Function
        End If
        '-------------Date Not in current year -------------
        If (DTInvoice.Text > Clsmain.GetEnter4("FinancialYear", "EndingFYGr", "FinancialID", FinancialID)) Or (DTInvoice.Text < Clsmain.GetEnter4("FinancialYear", "BeginingFYGr", "FinancialID", FinancialID)) Then
            ' Reached when the date text sorts after the year's ending date or before its
            ' beginning. The comparison is between strings, so it holds only when both sides use
            ' the same fixed-width, year-first format.
            MessageBox.Show(Clsmain.GetMsg("DateNotInYearN"), Clsmain.GetMsg("HeaderRepN"))
            DTInvoice.Focus()
            Return False
            Exit Function
        End If
        ' An editable TxtEntryNo means a new record. The number must then have a count of "0"
        ' among form-value-4 vouchers of this branch and financial year. When the field is
        ' read-only, the duplicate check is skipped.
        If TxtEntryNo.ReadOnly = False Then
            '--------------add new record-------------------------
            If Clsmain.GetCount9("AllVouchers", "FrmValueVoucher", 4, "BranchID", BranchID, "FinancialID", FinancialID, "VoucherCode", TxtEntryNo.Text) = "0" Then

            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundDocN"), Clsmain.GetMsg("HeaderRepN"))
                TxtEntryNo.Focus()
                Return False
                Exit Function
            End If
        Else
        End If

        Return ReturnValue
    End Function
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNEDITRECORD()
    End Sub
    ''' <summary>
    ''' Asks for confirmation with No as the default button. Only Yes sets X back to False,
    ''' re-enables the buttons and calls BTNLASTRECORD.
    ''' </summary>
    Private Sub BTNUNDORECORD()
        Dim rslt As String
        rslt = MessageBox.Show(Clsmain.GetMsg("UndoDocNo"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If rslt = vbYes Then
            X = False
            BTNENABLEDTRUE()
            BTNLASTRECORD()

        Else
        End If
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Opens the composite deposit report form under the same MDI parent, passing "1" to
    ''' GetTypeAddjR. MdiParent is read before Me.Close so the new form still receives it.
    ''' </summary>
    Public Sub BTNFINDRECORD()
        Dim fm As New FrmReportOfDopsitBankComposite
        fm.GetTypeAddjR("1")
        fm.MdiParent = Me.MdiParent
        Me.Close()
        fm.Show()
    End Sub

    Private Sub BtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFind.Click
        BTNFINDRECORD()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Prints the voucher. The name column and .rpt file are chosen by currentLanguage; any
    ''' language other than the two listed leaves both empty. The query joins each detail's StatsPay
    ''' to its MainDataDefault name (MDDFrmValue 12). The viewer gets the copy number and the
    ''' amount-in-words text, and the copy count is then stored through UpdateCopayVoNo with "4".
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim NameField As String
            Dim qrystring As String
            Dim Rpt As DSReport
            Rpt = New DSReport
            NameField = ""
            qrystring = ""

            ' The counter rises before the report opens, so a label showing 2 prints as copy 3.
            LblCopyNo.Text = Val(LblCopyNo.Text) + 1
            BtnPrint.Enabled = False
            If currentLanguage = "ar-Sa" Then
                NameField = "MDDName"
            ElseIf currentLanguage = "en-Us" Then
                NameField = "MDDNameEng"
            End If
            ' Val makes a non-numeric TxtID select VoucherID 0.
            qrystring = "Select (Select " & NameField & " from MainDataDefault where MDDValueNo=ViewAllVouchers_VouchersDetails.StatsPay and MDDFrmValue=12) as MDDName,  VouNo as VoucherCode ,* from ViewAllVouchers_VouchersDetails where VoucherID=" & Val(TxtID.Text) & ""

            Dim ReportName As String
            ReportName = ""
            If currentLanguage = "ar-Sa" Then
                ReportName = Application.StartupPath & "\BankDeposits.rpt"
            ElseIf currentLanguage = "en-Us" Then
                ReportName = Application.StartupPath & "\BankDepositsEng.rpt"
            End If
            Dim Cls As New ClsReport
            Cls.SetvaluesForReport(qrystring, Rpt, ReportName, "ViewAllVouchers_VouchersDetails")
            Dim frm As New FrmMainReport
            frm.CopyNo = Val(LblCopyNo.Text)

            frm.GetValue3(16, LblLetterAmount.Text, 0)

            frm.Show()
            Clsmain.UpdateCopayVoNo(TxtEntryNo.Text, BranchID, "4")

            BtnPrint.Enabled = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Enter is suppressed on key down so that only the KeyUp handler acts on it; the same pattern
    ''' repeats for the other controls below.
    ''' </summary>
    Private Sub TxtEntryNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEntryNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Lets through Enter (13), character 0, Backspace (8) and digits, and swallows every other
    ''' key. Typed input in TxtEntryNo and TxtCheckNo is therefore digits only.
    ''' </summary>
    Private Sub TxtAdjuNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtEntryNo.KeyPress, TxtCheckNo.KeyPress
        If Asc(e.KeyChar) = 13 OrElse Asc(e.KeyChar) = 0 OrElse Asc(e.KeyChar) = 8 OrElse IsNumeric(e.KeyChar) Then
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub CmbAccountName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountNameTo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If

    End Sub

    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountNameTo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode

            Case 13
                CmbNameSalesman.Focus()

            Case Is = Keys.F4

                ' F4 refills the fund list from MainData for this branch with MFrmValue 0. The
                ' selected value is saved in RD first because the refill replaces the items, and
                ' it is restored afterwards.
                Dim RD As Integer = CmbAccountNameTo.SelectedValue
                If currentLanguage = "ar-Sa" Then
                    Clsmain.FILLCOMBOBOX8("MainData", "MName", "MAccID", "MFrmValue", "0", "MBranchID", BranchID, CmbAccountNameTo)
                ElseIf currentLanguage = "en-Us" Then
                    Clsmain.FILLCOMBOBOX8("MainData", "MNameEng", "MAccID", "MFrmValue", "0", "MBranchID", BranchID, CmbAccountNameTo)
                End If


                CmbAccountNameTo.SelectedValue = CStr(RD)


        End Select
    End Sub
    ''' <summary>
    ''' Enter jumps to TxtAccountNo when the date picker is disabled, otherwise to the date.
    ''' </summary>
    Private Sub TxtEntryNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEntryNo.KeyUp
        If DTInvoice.Enabled = False Then
            On Error Resume Next
            Select Case e.KeyCode
                Case 13
                    TxtAccountNo.Focus()

            End Select
        Else
            On Error Resume Next
            Select Case e.KeyCode
                Case 13
                    DTInvoice.Focus()


            End Select
        End If

    End Sub
    Private Sub TxtNet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNet.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If

    End Sub

    ''' <summary>
    ''' Rewrites the amount-in-words label on every change, in Arabic or English by currentLanguage.
    ''' On an exception the previous text stays.
    ''' </summary>
    Private Sub TxtNet_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNet.TextChanged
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
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If

    End Sub

    Private Sub TxtNote_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyUp
        On Error Resume Next
        Select Case e.KeyCode

            Case 13
                CmbAccountNameFrom.Focus()

            ' F4 opens the description picker with Frm "VouB". An empty Des leaves the note
            ' unchanged.
            Case Is = Keys.F4
                Dim fm As New FrmDetailsDocments
                fm.Frm = "VouB"
                fm.ShowDialog()
                If fm.Des <> "" Then
                    TxtNote.Text = fm.Des
                End If

        End Select
    End Sub
    Private Sub CmbType_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbTypeStats.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case 13
                BtnAddItem.Focus()

        End Select
    End Sub
    ''' <summary>
    ''' Shows the balance of the account selected in CmbAccountNameTo, then replaces it with "***"
    ''' when GetBalanceAcc returns True for TxtAccountNo and PermissionStringAcc.
    ''' </summary>
    Public Sub GetBalanceAcc()
        Try

            LblBalance.Text = Clsmain.GetDis(Val(Clsmain.GetBalanceCurrent(CmbAccountNameTo.SelectedValue)))
            If Clsmain.GetBalanceAcc(TxtAccountNo.Text, PermissionStringAcc) = True Then
                LblBalance.Text = "***"
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmbAccountName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbAccountNameTo.SelectedIndexChanged

        Try
            GetBalanceAcc()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmbBank_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBank.KeyUp
        On Error Resume Next
        On Error Resume Next
        Select Case e.KeyCode
            Case 13
                TxtCheckNo.Focus()
        End Select
    End Sub

    Private Sub CmbBank_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBank.SelectedIndexChanged

    End Sub

    Private Sub TxtCheckNo_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCheckNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case 13
                DtCheck.Focus()
        End Select
    End Sub

    Private Sub BtnNew_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnNew.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case 13
                TxtID.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Selecting all of TxtEntryNo lets the next digits typed replace the whole number.
    ''' </summary>
    Private Sub BtnNew_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnNew.MouseClick
        TxtEntryNo.Focus()
        TxtEntryNo.SelectAll()
    End Sub
    Private Sub TxtID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtID.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case 13
                TxtEntryNo.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' The argument i is not read. The first cell of the last row becomes current; an empty grid
    ''' leaves the selection unchanged.
    ''' </summary>
    Private Sub MoveRow(ByVal i As Integer)
        Try
            Dim RowIndex As Integer = 0
            If DGVINVOICE.Rows.Count > 0 Then
                RowIndex = DGVINVOICE.Rows.Count - 1
                DGVINVOICE.CurrentCell = DGVINVOICE.Item(0, RowIndex)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Stores the clicked row index in DeleteROW as text. A click on the Delete column removes the
    ''' row only while BtnSave is enabled and the user confirms, then recomputes totals. A click on
    ''' any other column loads that row into the entry controls. GetCountDoc runs in both cases.
    ''' </summary>
    Private Sub DGVINVOICE_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellClick
        Dim rst As String
        Try
            DeleteROW = ""
            DeleteROW = e.RowIndex.ToString()
            If e.ColumnIndex = DGVINVOICE.CurrentRow.Cells("Delete").ColumnIndex Then

                If BtnSave.Enabled = True Then
                    rst = MessageBox.Show(Clsmain.GetMsg("DeleteAccN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
                    If rst = vbYes Then
                        DGVINVOICE.Rows.RemoveAt(DeleteROW)
                        DeleteROW = ""
                        ClearText()
                        CmbAccountNameTo.Focus()
                        SUMTotal()
                    End If
                End If
            Else
                TxtIDDe.Text = DGVINVOICE.CurrentRow.Cells("ID").Value.ToString()
                If currentLanguage = "ar-Sa" Then
                    CmbAccountNameFrom.Text = Clsmain.GetEnter4("TreeAccount", "AccName", "AccID", DGVINVOICE.CurrentRow.Cells("ToAccID").Value.ToString())
                ElseIf currentLanguage = "en-Us" Then
                    CmbAccountNameFrom.Text = Clsmain.GetEnter4("TreeAccount", "AccNameEng", "AccID", DGVINVOICE.CurrentRow.Cells("ToAccID").Value.ToString())
                End If
                TxtAccountNo.Text = DGVINVOICE.CurrentRow.Cells("ToAccID").Value.ToString()
                ' The amount is rounded to two decimals, so 150.456 loads as 150.46.
                TxtAmount.Text = Math.Round(Val(DGVINVOICE.CurrentRow.Cells("VoucherAmount").Value.ToString()), 2)
                TxtCheckNo.Text = DGVINVOICE.CurrentRow.Cells("CheckNo").Value.ToString()
                TxtNoteDescriptions.Text = DGVINVOICE.CurrentRow.Cells("VoucherDescriptions").Value.ToString()

                DtCheck.Text = DGVINVOICE.CurrentRow.Cells("CheckDate").Value.ToString()
                CmbTypeStats.SelectedValue = CInt(DGVINVOICE.CurrentRow.Cells("StatsPay").Value.ToString())
                ' BankID is used as the combo's item index, so a bank's ID must match its position
                ' in the list.
                CmbBank.SelectedIndex = DGVINVOICE.CurrentRow.Cells("BankID").Value.ToString()
                CmbAccountNameFrom.Focus()

            End If
            GetCountDoc()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub DGVINVOICE_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try


        Catch ex As Exception
            ex.ToString()

        End Try

    End Sub


    ''' <summary>
    ''' Renumbers column S from 1 across every non-new row each time rows are added. Adding a third
    ''' row rewrites the numbers as 1, 2, 3.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim rowNumber As Integer = 1
            For Each row As DataGridViewRow In DGVINVOICE.Rows
                If Not row.IsNewRow Then
                    row.Cells("S").Value = rowNumber
                    rowNumber += 1
                End If
            Next

        Catch ex As Exception


        End Try
    End Sub

    Private Sub DGVINVOICE_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DGVINVOICE.RowPostPaint

        Try


        Catch ex As Exception

        End Try
    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    ''' <summary>
    ''' Checks the single detail line before it is added: the account must be filled, must differ
    ''' from the selected fund account, and the amount must be above zero.
    ''' </summary>
    Public Function ValidationsData() As Boolean
        Dim ReturnValue As Boolean
        ReturnValue = True
        If TxtAccountNo.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("TxtAccountNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAccountNo.Focus()
            Return False
            Exit Function
        ElseIf TxtAccountNo.Text = CmbAccountNameTo.SelectedValue Then
            MessageBox.Show(Clsmain.GetMsg("SameAccN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAccountNo.Focus()
            Return False
            Exit Function
        ElseIf Val(TxtAmount.Text) <= 0 Then
            MessageBox.Show(Clsmain.GetMsg("AddAmounDocN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAmount.Focus()
            Return False
            Exit Function

        End If
        Return ReturnValue
    End Function
    ''' <summary>
    ''' Tallies grid rows by StatsPay value 0, 1 and 2 into three labels. Rows with any other value
    ''' fall into no tally, but they are still included in LblCountNo, which takes the full
    ''' Rows.Count.
    ''' </summary>
    Public Function GetCountDoc()
        Dim G As DataGridViewRow
        LblNoPay.Text = 0
        LblDonPay.Text = 0
        LblNotPay.Text = 0
        For Each G In DGVINVOICE.Rows
            If Val(G.Cells("StatsPay").Value) = 0 Then
                LblNoPay.Text = Val(LblNoPay.Text) + 1
            ElseIf Val(G.Cells("StatsPay").Value) = 1 Then
                LblDonPay.Text = Val(LblDonPay.Text) + 1
            ElseIf Val(G.Cells("StatsPay").Value) = 2 Then
                LblNotPay.Text = Val(LblNotPay.Text) + 1
            End If
        Next
        LblCountNo.Text = DGVINVOICE.Rows.Count
    End Function

End Class
