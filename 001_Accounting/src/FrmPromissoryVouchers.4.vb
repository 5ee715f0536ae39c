' Holds part of the promissory voucher form: the edit, undo, find and print commands, validation
' before saving, automatic email and SMS notices, Enter-key movement between fields, and grid
' actions on single installments. The form-level flag X is shared state: BTNEDITRECORD sets it to
' True for editing and BTNUNDORECORD resets it to False. SendEmails and SendMobile read it to
' choose between the "add" and "update" settings and message texts. Grid buttons act only while
' BtnSave is disabled. An installment can be turned into a receipt voucher or printed on its own
' from there.
Imports System.Net.Mail
Imports BasicData.ClsPer
Imports BasicData.FrmDetailsDocments
Imports Classes.Clsmain
Imports Classes.FrmSizeForms
Partial Public Class FrmPromissoryVouchers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the report of all this user's transactions for form type "217" and the current entry
    ''' number. It does nothing while the label shows "0" or without permission 477.
    ''' </summary>
    Private Sub LblUserNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblUserNo.Click
        If Not LblUserNo.Text = "0" Then

            If ClsPer.HasPermission(PermissionString, 477) Then

                Dim FrmR As New BasicData.FrmReportOfAllTransUser
                FrmR.FrmTypeID = "217"
                FrmR.FrmInINo = TxtEntryNo.Text
                FrmR.MdiParent = Me.MdiParent
                FrmR.Show()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Frm is the MDDCode key into MainDataDefault. Depending on X, the AddEmailAuto or
    ''' UpdateEmailAuto setting must be anything other than "False" for mail to go out. One
    ''' configured address acts as sender, recipient and login. Any exception is swallowed, so a
    ''' failed send never interrupts the caller.
    ''' </summary>
    Public Function SendEmails(ByVal Frm As String)

        Try
            Dim SendTo As String = ""
            Dim Paswd As String = ""
            Dim xO() As Object
            Dim AddEmailA As String
            If X = False Then
                If Clsmain.GetEnter4("MainDataDefault", "AddEmailAuto", "MDDCode", Frm) = "False" Then Exit Function
            ElseIf X = True Then
                If Clsmain.GetEnter4("MainDataDefault", "UpdateEmailAuto", "MDDCode", Frm) = "False" Then Exit Function
            End If
            ' GetEmailData's result replaces the ReDim array. Index 0 is read as the display name,
            ' 1 as the address and 2 as the password.
            ReDim xO(2)
            xO = Clsmain.GetEmailData()
            AddEmailA = xO(0)
            SendTo = xO(1)
            Paswd = xO(2)
            ' With no configured address there is nobody to mail, so the method stops before
            ' touching SmtpServer.
            If SendTo = "" Then Exit Function
            Dim message As New MailMessage()
            ' Port 587 with SSL. The host is looked up from the address itself through GetSMDT.
            SmtpServer.Credentials = New System.Net.NetworkCredential(SendTo, Paswd)
            SmtpServer.Port = 587
            SmtpServer.Host = Clsmain.GetSMDT(SendTo)
            SmtpServer.EnableSsl = True
            message.From = New MailAddress(SendTo, AddEmailA, System.Text.Encoding.UTF8)
            message.To.Add(SendTo)
            Dim MsgSub = ""
            If X = False Then
                message.Subject = "إضافة سند أمر"
            Else
                message.Subject = "تعديل سند أمر"
            End If


            ' The body is a two-column HTML table of label and value cells. The first row carries
            ' the branch name looked up by the current BranchID.
            MsgSub += "<table border=1 bgcolor=oldlace   ><tr> <th align=Center  > اسم الفرع </th>" + "<th align=Center > " & Clsmain.GetEnter4("BranchsAndWarehouse", "BWBrWaName", "BWCode", ModAccounting.BranchID) & " </th></tr>"
            MsgSub = MsgSub + "<tr><td align=Center> رقم السند </td>"
            MsgSub = MsgSub + "<td align=Center>" + TxtEntryNo.Text + "</td>"
            MsgSub = MsgSub + "<tr><td align=Center> تاريخ السند </td>"
            MsgSub = MsgSub + "<td align=Center>" + DTInvoice.Text + "  " + TxtTime.Text + "</td>"
            MsgSub = MsgSub + "<tr><td align=Center> اسم الحساب </td>"
            MsgSub += "<td align=Center>" & Clsmain.GetEnter4("TreeAccount", "AccName", "AccID", TxtAccountNo.Text) & "</td>"


            MsgSub = MsgSub + "<tr><td align=Center> التفاصيل </td>"
            MsgSub = MsgSub + "<td align=Center>" + TxtNote.Text + "</td>"
            MsgSub = MsgSub + "<tr><td align=Center> مبلغ السند </td>"
            ' Val turns non-numeric text into 0, so a blank amount shows as GetDis(0) rather than
            ' failing.
            MsgSub += "<td align=Center>" & Clsmain.GetDis(Val(TxtNet.Text)) & "</td>"
            MsgSub = MsgSub + "<tr><td align=Center> عدد الاقساط </td>"
            MsgSub = MsgSub + "<td align=Center>" & Val(TxtInstallNo.Text) & "</td>"
            MsgSub = MsgSub + "<tr><td align=Center> بداية الاستحقاق </td>"
            MsgSub = MsgSub + "<td align=Center>" + DtStartInstall.Text + "</td>"
            MsgSub = MsgSub + "<tr><td align=Center> أسم المستخدم </td>"
            MsgSub = MsgSub + "<td align=Center>" + UserNameEnter + "</td>"

            MsgSub = MsgSub + "</table>"

            message.Body = MsgSub
            message.BodyEncoding = System.Text.Encoding.UTF8
            message.IsBodyHtml = True
            message.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure
            SmtpServer.EnableSsl = True
            ' SendAsync returns at once. Delivery errors surface through the client's completion
            ' event, not through this Try block.
            SmtpServer.SendAsync(message, Nothing)

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Reads TypeSMSAuto from the MainDataDefault row for Frm whose AddSMSAuto or UpdateSMSAuto (by
    ''' X) is "True". Type 1 texts the account's customer mobile in this branch and type 2 the
    ''' branch's mobile. Type 0 exits, and any other type leaves MobileT empty so nothing is sent.
    ''' </summary>
    Public Function SendMobile(ByVal Frm As String)
        Try
            Dim MSType As String = ""
            Dim MS As String = ""
            Dim MobileT As String = ""
            If X = False Then
                MSType = Clsmain.GetEnter6("MainDataDefault", "TypeSMSAuto", "AddSMSAuto", "True", "MDDCode", Frm)
            ElseIf X = True Then
                MSType = Clsmain.GetEnter6("MainDataDefault", "TypeSMSAuto", "UpdateSMSAuto", "True", "MDDCode", Frm)
            End If

            If Val(MSType) = 0 Then Exit Function
            If Val(MSType) = 1 Then
                MobileT = Clsmain.GetEnter6("ProviderCustomers", "Mobile", "AccID", TxtAccountNo.Text, "BranchID", ModAccounting.BranchID)

            ElseIf Val(MSType) = 2 Then
                MobileT = Clsmain.GetEnter6("BranchsAndWarehouse", "BWMobile", "BWType", "0", "BWCode", ModAccounting.BranchID)

            End If
            If Not MobileT = "" Then
                If X = False Then
                    ' The text has three lines: an add or update header, the account name, and the
                    ' amount with currency code plus the installment count.
                    MS = "إضافة سند أمر :" & vbCrLf & Clsmain.GetEnter4("TreeAccount", "AccName", "AccID", TxtAccountNo.Text) & vbCrLf & " مبلغ السند " & TxtNet.Text & " " & ModAccounting.CurrCode & vbCrLf & " عدد الأقساط " & Val(TxtInstallNo.Text)
                ElseIf X = True Then
                    MS = "تعديل سند أمر :" & vbCrLf & Clsmain.GetEnter4("TreeAccount", "AccName", "AccID", TxtAccountNo.Text) & vbCrLf & " مبلغ السند " & TxtNet.Text & " " & ModAccounting.CurrCode & vbCrLf & " عدد الأقساط " & Val(TxtInstallNo.Text)
                End If
                ' The number is passed through CheckMobileCustomer before sending, with "C" as the
                ' third argument.
                Clsmain.SendMobile(Clsmain.CheckMobileCustomer(MobileT), MS, "C")
            End If
        Catch ex As Exception

        End Try



    End Function
    ''' <summary>
    ''' Reloads the voucher list first so that RecordCount counts the refreshed data.
    ''' </summary>
    Public Sub ListNoShow()
        LoadDispayInvoices()
        RecordCount()
    End Sub
    ''' <summary>
    ''' Editing needs a loaded entry number and no installment already paid. FillGridAdju and
    ''' CountInstallPayment refresh LblPayCountNo before it is tested. Without permission 581 a PIN
    ''' dialog must return P other than 0.
    ''' </summary>
    Private Sub BTNEDITRECORD()
        If TxtEntryNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditDocN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        FillGridAdju()
        CountInstallPayment()
        If Not Val(LblPayCountNo.Text) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("DeletePromissTransfer"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        If Not ClsPer.HasPermission(PermissionString, 581) Then
            Dim frmConfirm As New Classes.FrmConfimPasswordPIN
            frmConfirm.ShowDialog()
            If frmConfirm.P = 0 Then Exit Sub
        End If
        ' After the mode switch, the date, amount and row count are captured before the user can
        ' change them.
        X = True
        BtnEnableFalse()
        ReasOnlyDataGrid()
        DateBefer = DTInvoice.Text
        AmountBefer = TxtNet.Text
        RecordBefer = DGVINVOICE.Rows.Count
    End Sub
    ''' <summary>
    ''' Returns True unless a check fails, and only the first failing check is reported. The checks
    ''' run in this order: numeric entry number, account, positive amount, valid date inside the
    ''' financial year, installments summing to the amount, then a free entry number for new
    ''' records.
    ''' </summary>
    Public Function Validations() As Boolean
        Validations = True
        If Not IsNumeric(TxtEntryNo.Text) Then
            MessageBox.Show(Clsmain.GetMsg("SelectDocNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtEntryNo.Focus()
            Return False
        ElseIf TxtAccountNo.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("TxtAccountNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAccountNo.Focus()
            Return False
        ElseIf Val(TxtNet.Text) <= 0 Then
            MessageBox.Show(Clsmain.GetMsg("AddAmounDocN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNet.Focus()
            Return False
        End If
        ' An invalid date focuses the field without a message. A valid one is compared as text
        ' against the financial year's start and end values.
        If Not IsDate(DTInvoice.Text) Then
            DTInvoice.Focus()
            Return False
        Else
            '''''''''''''''''''Compare Date ''''''''''''''''''
            If DTInvoice.Text > Clsmain.GetEnter4("FinancialYear", "EndingFYGr", "FinancialID", ModAccounting.FinancialID) _
            Or DTInvoice.Text < Clsmain.GetEnter4("FinancialYear", "BeginingFYGr", "FinancialID", ModAccounting.FinancialID) Then
                MessageBox.Show(Clsmain.GetMsg("DateNotInYearN"), Clsmain.GetMsg("HeaderRepN"))
                DTInvoice.Focus()
                Return False
            End If
        End If
        ' The installment rows must add up exactly to the net amount. For example, a net of 1000
        ' passes with 400+300+300 but fails with 400+300.
        If Not Val(SUMTotal()) = Val(TxtNet.Text) Then
            MessageBox.Show(Clsmain.GetMsg("NoeEqelPormissory"), Clsmain.GetMsg("HeaderRepN"))
            Return False
        End If
        ' A read-only entry number means an existing record is being edited, so the duplicate
        ' check applies only to a new entry. The count for voucher value 3, this branch, financial
        ' year and code must be "0".
        If Not TxtEntryNo.ReadOnly Then


            If Clsmain.GetCount9("AllVouchers", "FrmValueVoucher", 3, "BranchID", ModAccounting.BranchID, "FinancialID", ModAccounting.FinancialID, "VoucherCode", TxtEntryNo.Text) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundDocN"), Clsmain.GetMsg("HeaderRepN"))
                TxtEntryNo.Focus()
                Return False

            End If
        Else

        End If

    End Function
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNEDITRECORD()
    End Sub
    ''' <summary>
    ''' The confirmation defaults to No. Only Yes leaves edit mode, re-enables the buttons and
    ''' reloads the last record.
    ''' </summary>
    Private Sub BTNUNDORECORD()

        Dim i As String
        i = MessageBox.Show(Clsmain.GetMsg("UndoDocNo"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        Select Case i
            Case vbYes
                X = False
                BTNENABLEDTRUE()
                BTNLASTRECORD()

        End Select

    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Opens the promissory voucher report with type "1". This form is closed before the report is
    ''' shown.
    ''' </summary>
    Public Sub BTNFINDRECORD()

        Dim Frm As New FrmReportOfVouchersPromissory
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
    ''' <summary>
    ''' Prints one installment. The query is filtered by the voucher's TxtID and the installment's
    ''' DocPromissoryID, with the report file chosen by language. The installment amount in words
    ''' goes to report value 16, then UpdateCopayVoNo records the print for type "3". For a language
    ''' other than ar-Sa or en-Us, the file name stays empty and no words are passed.
    ''' </summary>
    Public Function BTNPRINTEDINSTALL(ByVal IntalNo As String, ByVal LetterNet As String)
        Try
            Dim cmd As String = ""
            Dim ds As New Reports.DSReport

            cmd = " Select  VouNo as VoucherCode ,* from ViewAllVouchers_VouchersDetails where VoucherID=" & Val(TxtID.Text) & " and DocPromissoryID=" & Val(IntalNo) & ""
            Dim RptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                RptFileName = Application.StartupPath & "\" & "PromissoryVouchers.rpt"
            ElseIf currentLanguage = "en-Us" Then
                RptFileName = Application.StartupPath & "\" & "PromissoryVouchersEng.rpt"
            End If
            Dim Rpt As New Reports.ClsReport()
            Rpt.SetvaluesForReport(cmd, ds, RptFileName, "ViewAllVouchers_VouchersDetails")
            Dim frm = New Reports.FrmMainReport
            If currentLanguage = "ar-Sa" Then
                frm.GetValue3(16, Clsmain.tafketArb(Clsmain.GetDisNo(LetterNet), CurrName, PartCurr), 0)
            ElseIf currentLanguage = "en-Us" Then
                frm.GetValue3(16, Clsmain.tafketEng(Clsmain.GetDisNo(LetterNet), CurrName, PartCurr), 0)
            End If

            frm.Show()
            Clsmain.UpdateCopayVoNo(TxtEntryNo.Text, ModAccounting.BranchID, "3")

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Prints the whole voucher. The copy counter is raised before printing, so the first print is
    ''' copy 1. Without permission 792 the button stays disabled after any print, since the count is
    ''' then above 0.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim cmd As String = ""
            Dim ds As New Reports.DSReport

            LblCopyNo.Text = Val(LblCopyNo.Text) + 1
            BtnPrint.Enabled = False
            cmd = "Select  VouNo as VoucherCode ,* from ViewAllVouchers_VouchersDetails where VoucherID=" & Val(TxtID.Text) & ""
            Dim RptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                RptFileName = Application.StartupPath & "\" & "PromissoryVouchersCom.rpt"
            ElseIf currentLanguage = "en-Us" Then
                RptFileName = Application.StartupPath & "\" & "PromissoryVouchersComEng.rpt"
            End If
            Dim Rpt As New Reports.ClsReport()
            Rpt.SetvaluesForReport(cmd, ds, RptFileName, "ViewAllVouchers_VouchersDetails")
            Dim frm = New Reports.FrmMainReport
            frm.CopyNo = Val(LblCopyNo.Text)
            ' LblLetterAmount already holds the amount in words, kept current by
            ' TxtNet_TextChanged.
            frm.GetValue3(16, LblLetterAmount.Text, 0)
            frm.Show()
            BtnPrint.Enabled = True
            If Not ClsPer.HasPermission(PermissionString, 792) Then
                If Val(LblCopyNo.Text) > 0 Then BtnPrint.Enabled = False
            End If
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Suppressing Enter here leaves focus movement to the KeyUp handler.
    ''' </summary>
    Private Sub TxtEntryNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEntryNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If
    End Sub
    ''' <summary>
    ''' Allows only digits, Enter (13), Backspace (8) and the null character. Every other key is
    ''' discarded.
    ''' </summary>
    Private Sub TxtAdjuNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtEntryNo.KeyPress
        If Not (Asc(e.KeyChar) = 13 OrElse Asc(e.KeyChar) = 0 OrElse Asc(e.KeyChar) = 8 OrElse IsNumeric(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter skips to the account field when the date picker is disabled, otherwise to the date.
    ''' </summary>
    Private Sub TxtEntryNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEntryNo.KeyUp
        If Not DTInvoice.Enabled Then
            On Error Resume Next
            Select Case e.KeyCode
                Case Keys.Enter
                    TxtAccountNo.Focus()

            End Select
        Else
            On Error Resume Next
            Select Case e.KeyCode
                Case Keys.Enter
                    DTInvoice.Focus()
            End Select
        End If

    End Sub

    Private Sub TxtNet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNet.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtInstallNo.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the amount in words on every change, in Arabic or English by currentLanguage. On an
    ''' exception the previous text is left as it was.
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
    ''' <summary>
    ''' Enter moves to Save. F5 opens the stored-descriptions picker for "VouPS", and a non-empty
    ''' choice replaces the note.
    ''' </summary>
    Private Sub TxtNote_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyUp
        On Error Resume Next
        Dim Frm As New BasicData.FrmDetailsDocments
        Select Case e.KeyCode
            Case Keys.Enter
                BtnSave.Focus()
            Case Keys.F5
                Frm.Frm = "VouPS"
                Frm.ShowDialog()
                If Not Frm.Des = "" Then
                    TxtNote.Text = Frm.Des
                End If
        End Select
    End Sub

    Private Sub TxtID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtID.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtEntryNo.Focus()

        End Select

    End Sub
    ''' <summary>
    ''' Selects the first cell of the last row and does nothing on an empty grid.
    ''' </summary>
    Private Sub MoveRow(ByVal i As Integer)
        Try
            If Not DGVINVOICE.Rows.Count > 0 Then Exit Sub
            Dim S As Integer = DGVINVOICE.Rows.Count - 1
            DGVINVOICE.CurrentCell = DGVINVOICE.Item(0, S)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Acts only while BtnSave is disabled, so the buttons cannot fire during add or edit. The
    ''' payment column converts an unpaid installment into a receipt voucher, and the print column
    ''' prints that installment.
    ''' </summary>
    Private Sub DGVINVOICE_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellClick
        Try
            If Not BtnSave.Enabled Then


                If e.ColumnIndex = DGVINVOICE.CurrentRow.Cells("BtnPayment").ColumnIndex Then
                    Dim A As String = ""
                    ' FillGridAdju reloads the grid and loses the selection. The row index is
                    ' saved first and the current cell is restored at column 9 of the same row, so
                    ' CurrentRow points at the clicked installment again.
                    Dim R As Integer = DGVINVOICE.CurrentCell.RowIndex
                    A = R.ToString
                    FillGridAdju()
                    DGVINVOICE.CurrentCell = DGVINVOICE.Item(9, CInt(A))
                    ' Only installments whose PromissoryStats is "False" can be transferred, after
                    ' a confirmation that defaults to No.
                    If DGVINVOICE.CurrentRow.Cells("PromissoryStats").Value.ToString = "False" Then
                        Dim i As String
                        i = MessageBox.Show(Clsmain.GetMsg("TransferPromiss"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
                        Select Case i
                            Case vbYes
                                Dim frm As New FrmReceiptVouchers

                                ' A saved width of "0" means no stored size, so the form keeps its
                                ' default width.
                                If Not Clsmain.GetSizeWForm("Vou") = "0" Then
                                    frm.Width = Clsmain.GetSizeWForm("Vou")
                                End If
                                ' The receipt form gets the voucher number and the installment's
                                ' CheckNo to tie the payment to this installment.
                                frm.PromID = TxtEntryNo.Text
                                frm.DocPromID = DGVINVOICE.CurrentRow.Cells("CheckNo").Value.ToString
                                frm.MdiParent = Me.MdiParent
                                frm.Show()
                        End Select
                    End If
                ElseIf e.ColumnIndex = DGVINVOICE.CurrentRow.Cells("BtnPrintPay").ColumnIndex Then
                    BTNPRINTEDINSTALL(DGVINVOICE.CurrentRow.Cells("CheckNo").Value.ToString, Val(DGVINVOICE.CurrentRow.Cells("VoucherAmount").Value.ToString))
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Handling DataError stops the grid from showing its default error dialog for bad cell values.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try
        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub
    ''' <summary>
    ''' Renumbers the S column after any add, skipping the placeholder new row. For example, three
    ''' data rows get 1, 2 and 3.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim I As Integer = 1
            For Each row As DataGridViewRow In DGVINVOICE.Rows
                If Not row.IsNewRow Then
                    row.Cells("S").Value = I
                    I += 1
                End If

            Next

        Catch ex As Exception
        End Try
    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick
    End Sub

End Class
