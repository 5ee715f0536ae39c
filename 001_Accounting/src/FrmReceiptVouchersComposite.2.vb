' Handles the composite receipt voucher form: validating the entry before it is saved, printing
' it, and keyboard and lookup handling. Enter-key handlers move focus through the fields in a
' fixed order, and F5 opens search dialogs that fill combo boxes. The voucher type combo decides
' which panels and fields are in use. The card type combo drives ShowComm, which reads bank
' commission settings from the database and fills the commission amount. All queries and
' permission checks rely on shared BranchID, FinancialID, PermissionString and SqlConstring
' values.
Imports System.Data.SqlClient
Imports System.Resources

Partial Public Class FrmReceiptVouchersComposite
    Inherits System.Windows.Forms.Form

#Region "Declare"

#End Region

#Region "Validations"

    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure, which shows a localized
    ''' message, focuses the offending control and returns False. The salesman, reference number and
    ''' entry number checks run only after every header check has passed. Branches that use Exit
    ''' Function return the function's default, which is also False.
    ''' </summary>
    Function Validations() As Boolean
        Dim b As Boolean = True
        If Not IsNumeric(TxtEntryNo.Text) Then
            MessageBox.Show(Clsmain.GetMsg("SelectDocNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtEntryNo.Focus()
            b = False
        ElseIf CmbAccountNameTo.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("CashFundN"), Clsmain.GetMsg("HeaderRepN"))
            CmbAccountNameTo.Focus()
            b = False
        ElseIf CmbAccountNameTo.SelectedValue = 0 Then
            MessageBox.Show(Clsmain.GetMsg("AccFundNotN"), Clsmain.GetMsg("HeaderRepN"))
            CmbAccountNameTo.Focus()
            b = False
        ElseIf Val(TxtNet.Text) <= 0 Then
            MessageBox.Show(Clsmain.GetMsg("AddAmounDocN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNet.Focus()
            b = False
        ElseIf Not IsDate(DTInvoice.Text) Then
            DTInvoice.Focus()
            b = False
            Exit Function
        ElseIf DTInvoice.Text > Clsmain.GetEnter4("FinancialYear", "EndingFYGr", "FinancialID", FinancialID) Or DTInvoice.Text < Clsmain.GetEnter4("FinancialYear", "BeginingFYGr", "FinancialID", FinancialID) Then
            MessageBox.Show(Clsmain.GetMsg("DateNotInYearN"), Clsmain.GetMsg("HeaderRepN"))
            DTInvoice.Focus()
            b = False
        Else
            ' Leaving the salesman unselected (value 0) is allowed only for users who hold
            ' permission 528.
            If CmbNameSalesman.SelectedValue = 0 Then
                If ClsPer.HasPermission(PermissionString, 528) = False Then
                    MessageBox.Show(Clsmain.GetMsg("SelectSalesmanN"), Clsmain.GetMsg("HeaderRepN"))
                    CmbNameSalesman.Focus()
                    b = False
                    Exit Function
                End If
            End If
            If TxtSalesmanNo.Text.Trim <> "" Then
                ' Counts other receipt vouchers (FrmValueVoucher=1) in the same branch and
                ' financial year that carry the same RefDocNo. The current VoucherCode is excluded
                ' so that re-saving an edited voucher does not match itself. Single quotes are
                ' doubled before they are embedded in the SQL text.
                If Clsmain.MaxAccount("Select Count(*) from  AllVouchers where FinancialID=" & FinancialID & " and BranchID=" & BranchID & "  and VoucherCode<>" & Val(TxtEntryNo.Text) & " and RefDocNo='" & Replace(TxtSalesmanNo.Text, "'", "''") & "' and FrmValueVoucher=1") > 0 Then
                    MessageBox.Show(Clsmain.GetMsg("RefDocNo"), Clsmain.GetMsg("HeaderRepN"))
                    TxtSalesmanNo.Focus()
                    b = False
                    Exit Function
                End If
            End If
            ' This check runs only while the entry number is editable. A count result of exactly
            ' "0" passes, and any other result blocks the save.
            If TxtEntryNo.ReadOnly = False Then
                If Clsmain.GetCount9("AllVouchers", "FrmValueVoucher", 1, "BranchID", BranchID, "FinancialID", FinancialID, "VoucherCode", TxtEntryNo.Text) = "0" Then
                Else
                    MessageBox.Show(Clsmain.GetMsg("NoFoundDocN"), Clsmain.GetMsg("HeaderRepN"))
                    TxtEntryNo.Focus()
                    b = False
                End If
            Else
            End If
        End If
        Return b
    End Function

#End Region


    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNEDITRECORD()
    End Sub

    ''' <summary>
    ''' Asks for confirmation with No as the default button. Only a Yes answer re-enables the
    ''' buttons and reloads the last record, so pressing Enter by accident keeps the current edits.
    ''' </summary>
    Private Sub BTNUNDORECORD()
        Dim result As String = MessageBox.Show(Clsmain.GetMsg("UndoDocNo"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
             MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If result = DialogResult.Yes Then
            X = False
            BTNENABLEDTRUE()
            BTNLASTRECORD()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()

    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Gives the report form the same MDI parent before this form closes, so it opens inside the
    ''' same main window.
    ''' </summary>
    Sub BTNFINDRECORD()
        Dim f As New FrmReportOfVouchersReceipt
        f.GetTypeAddjR("1")
        f.MdiParent = Me.MdiParent
        Me.Close()
        f.Show()
    End Sub
    Private Sub BtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFind.Click
        BTNFINDRECORD()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' When the PrintOptionDoc setting is on, the options dialog runs first, and an empty TypePrint
    ''' cancels the print. Otherwise the copy counter is incremented, a report file is chosen by
    ''' grid size and language, and the report is loaded from the voucher view for TxtID. Any
    ''' exception ends the method without a message.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim FrmoPtion As New FrmOptionsPrint
            If Clsmain.GetEnter2("SettingSystem", "PrintOptionDoc") = True Then
                FrmoPtion.ShowDialog()
                If FrmoPtion.TypePrint = "" Then Exit Function
            End If
            ' The counter is raised before the report is built so that the printed copy number
            ' includes this print. For example, label "0" becomes 1 and rpt1.CopyNo receives 1.
            LblCopyNo.Text = Val(LblCopyNo.Text) + 1
            BtnPrint.Enabled = False
            Dim SQl As String = ""
            Dim v As New Reports.DSReport

            SQl = "Select VouNo as VoucherCode ,* from ViewAllVouchers_VouchersDetails where VoucherID=" & Val(TxtID.Text) & ""
            Dim a As String = ""
            ' A grid with more than one row uses the composite layout, and a grid with one row or
            ' none uses the single-voucher layout. A language other than the two checked leaves
            ' the path empty.
            If DGVINVOICE.Rows.Count > 1 Then
                If currentLanguage = "ar-Sa" Then
                    a = Application.StartupPath & "\ReveiptVouchersCom.rpt"
                ElseIf currentLanguage = "en-Us" Then
                    a = Application.StartupPath & "\ReveiptVouchersComEng.rpt"
                End If
            Else

                If currentLanguage = "ar-Sa" Then
                    a = Application.StartupPath & "\ReveiptVouchers.rpt"
                ElseIf currentLanguage = "en-Us" Then
                    a = Application.StartupPath & "\ReveiptVouchersEng.rpt"
                End If
            End If
            Dim ReportClass As New Reports.ClsReport

            ReportClass.SetvaluesForReport(SQl, v, a, "ViewAllVouchers_VouchersDetails")

            Dim rpt1 As New Reports.FrmMainReport
            rpt1.CopyNo = Val(LblCopyNo.Text)
            rpt1.GetValue3(16, LblLetterAmount.Text, FrmoPtion.TypePrint)
            rpt1.Show()
            Clsmain.UpdateCopayVoNo(TxtEntryNo.Text, BranchID, 1)
            BtnPrint.Enabled = True
            ' Users without permission 790 get the button disabled again once the copy count is
            ' above 0. After any print from "0" the count is at least 1, so such a user can print
            ' only once.
            If ClsPer.HasPermission(PermissionString, 790) = False Then
                If Val(LblCopyNo.Text) > 0 Then
                    BtnPrint.Enabled = False
                End If
            End If

        Catch ex As Exception
        End Try
    End Function


    Private Sub TxtEntryNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEntryNo.KeyDown
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Accepts only digits, Enter (13), NUL (0) and Backspace (8). This handler is shared by the
    ''' entry number and check number boxes.
    ''' </summary>
    Private Sub TxtAdjuNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtEntryNo.KeyPress, TxtCheckNo.KeyPress
        If Not Asc(e.KeyChar) = 13 AndAlso Not Asc(e.KeyChar) = 0 AndAlso Not Asc(e.KeyChar) = 8 AndAlso Not IsNumeric(e.KeyChar) Then e.Handled = True
    End Sub

    Private Sub CmbAccountName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountNameTo.KeyDown
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Enter moves focus to the note. F5 opens the search form in mode "2" and applies the returned
    ''' value unless it is "0", which means nothing was picked.
    ''' </summary>
    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountNameTo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNote.Focus()
            Case Keys.F5
                Dim f As New BasicData.FrmSearchData
                f.Frm = "2"
                f.ShowDialog()
                If f.NOR <> "0" Then CmbAccountNameTo.SelectedValue = f.NOR
        End Select
    End Sub

    ''' <summary>
    ''' Focus skips to the account number when the date picker is disabled, and goes to the date
    ''' otherwise.
    ''' </summary>
    Private Sub TxtEntryNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEntryNo.KeyUp
        If DTInvoice.Enabled = False Then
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

    Private Sub TxtNet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNet.KeyDown
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Rewrites the amount-in-words label on every change, using the Arabic or English routine that
    ''' matches currentLanguage. Conversion errors leave the previous text in place.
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
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' F5 opens the document details picker in "VouR" mode. A non-empty description replaces the
    ''' note text.
    ''' </summary>
    Private Sub TxtNote_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbNameSalesman.Focus()

            Case Keys.F5
                Dim FrmObj As New BasicData.FrmDetailsDocments
                FrmObj.Frm = "VouR"
                FrmObj.ShowDialog()
                If FrmObj.Des <> "" Then TxtNote.Text = FrmObj.Des
        End Select
    End Sub

    Private Sub CmbType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbType.KeyDown
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True
    End Sub

    Private Sub CmbTypeCard_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbTypeCard.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNoteDescriptions.Focus()
        End Select
    End Sub

    Private Sub CmbTypeCard_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTypeCard.SelectionChangeCommitted
        ShowComm()
    End Sub

    ''' <summary>
    ''' Commission is the Comiss percentage applied to the amount, but the amount is capped at
    ''' ToAmount. For example, amount 500 with ToAmount 1000 and Comiss 2 gives 500*2*0.01=10, while
    ''' amount 1500 gives 1000*2*0.01=20. With no matching row, both values stay "0", so the result
    ''' is 0.
    ''' </summary>
    Sub ShowComm()
        Try
            If CmbTypeCard.SelectedValue <> "0" Then
                Dim AmountStr As String = "0"
                Dim PerStr As String = "0"
                ' The Using block disposes the connection even if the query throws. The catch
                ' below then resets the commission to 0 and shows the error text.
                Using CnCom As New SqlConnection
                CnCom.ConnectionString = SqlConstring
                Dim Cmd As New SqlCommand
                Cmd.Connection = CnCom
                Dim DR As SqlDataReader
                CnCom.Open()
                ' The lookup is keyed by card type, branch and the selected receiving account.
                ' Changing the account without re-selecting the card type does not recompute the
                ' commission.
                Cmd.CommandText = "Select * from ComissionBank where TypeCash =@TypeCash and BranchID=@BranchID and AccID=@AccID"
                Cmd.Parameters.AddWithValue("@TypeCash", CmbTypeCard.SelectedValue)
                Cmd.Parameters.AddWithValue("@BranchID", BranchID)
                Cmd.Parameters.AddWithValue("@AccID", CStr(CmbAccountNameTo.SelectedValue))
                DR = Cmd.ExecuteReader
                If DR.Read Then
                    AmountStr = Math.Round(Val(DR("ToAmount").ToString), 2)
                    PerStr = Math.Round(Val(DR("Comiss").ToString), 2)
                End If
                DR.Close()
                CnCom.Close()
                End Using
                If Val(TxtAmount.Text) <= Val(AmountStr) Then
                    TxtCommAmount.Text = Math.Round((Val(TxtAmount.Text) * Val(PerStr) * 0.01), 2)
                Else
                    TxtCommAmount.Text = Math.Round((Val(AmountStr) * Val(PerStr) * 0.01), 2)
                End If
            Else
                TxtCommAmount.Text = 0
            End If
        Catch ex As Exception
            TxtCommAmount.Text = 0
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Sub

    Private Sub CmbType_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbType.KeyUp
        On Error Resume Next
        ' Enter routes focus by voucher type: values 2 and 3 go to the bank combo, 4 goes to the
        ' card type and resets it to 0, and any other value goes to the description.
        If CmbType.SelectedValue = 2 Or CmbType.SelectedValue = 3 Then

            Select Case e.KeyCode
                Case Keys.Enter
                    CmbBank.Focus()
            End Select
        ElseIf CmbType.SelectedValue = 4 Then
            Select Case e.KeyCode
                Case Keys.Enter
                    CmbTypeCard.Focus()
                    CmbTypeCard.SelectedValue = 0
            End Select
        Else
            On Error Resume Next
            Select Case e.KeyCode
                Case Keys.Enter
                    TxtNoteDescriptions.Focus()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Panel5 is visible only for type 4. Every other type hides it and clears the card type and
    ''' commission, so a stale commission cannot survive a type change. Type 2 also resets the bank
    ''' combo to its first item.
    ''' </summary>
    Private Sub CmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbType.SelectedIndexChanged
        Try
            If CmbType.SelectedValue = 2 Or CmbType.SelectedValue = 3 Then
                If CmbType.SelectedValue = 2 Then
                    CmbBank.SelectedIndex = 0
                Else

                End If
                Panel5.Visible = False
                CmbTypeCard.SelectedValue = 0
                TxtCommAmount.Text = 0
            ElseIf CmbType.SelectedValue = 4 Then
                Panel5.Visible = True
            Else
                Panel5.Visible = False
                CmbTypeCard.SelectedValue = 0
                TxtCommAmount.Text = 0
            End If
            CmbType.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TxtEntryNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEntryNo.TextChanged
    End Sub

    ''' <summary>
    ''' The balance is refreshed only while Save is enabled, so browsing saved records does not
    ''' trigger balance lookups.
    ''' </summary>
    Private Sub CmbAccountName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAccountNameTo.SelectedIndexChanged
        Try
            If BtnSave.Enabled = True Then
                GetBalanceAcc()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmbBank_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBank.KeyUp
        ' Type 3 skips the check number field and goes straight to the description.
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

    ''' <summary>
    ''' Enter on the New button sends focus to the ID box, while a mouse click sends it to the entry
    ''' number with its text selected.
    ''' </summary>
    Private Sub BtnNew_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnNew.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtID.Focus()
        End Select
    End Sub

    Private Sub BtnNew_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnNew.MouseClick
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

    ''' <summary>
    ''' F5 opens the search form in mode "1". A returned "0" clears the cost center by setting its
    ''' value to the integer 0.
    ''' </summary>
    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNoteDescriptions.Focus()
            Case Keys.F5
                Dim f As New BasicData.FrmSearchData
                f.Frm = "1"
                f.ShowDialog()
                CmbCostCenter.SelectedValue = If(f.NOR = "0", 0, f.NOR)
        End Select
    End Sub

    Private Sub BtnBrowseAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseAcc.Click
        Dim f As New BasicData.FrmSearchData
        f.Frm = "1"
        f.ShowDialog()
        CmbCostCenter.SelectedValue = If(f.NOR = "0", 0, f.NOR)
        CmbCostCenter.Focus()
    End Sub

    ''' <summary>
    ''' Selects the first column of the last row, and does nothing when the grid is empty. Errors
    ''' from the grid are discarded.
    ''' </summary>
    Private Sub MoveRow(ByVal i As Integer)
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                Dim iRow As Integer = DGVINVOICE.Rows.Count - 1
                DGVINVOICE.CurrentCell = DGVINVOICE(0, iRow)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When GetBalanceAcc returns True for AccID, the balance is masked as "***". Otherwise it
    ''' shows the formatted current balance looked up by TxtAccountNo.Text, not by AccID.
    ''' </summary>
    Function BalanceAccountTo(ByVal AccID As String)
        Try
            If Clsmain.GetBalanceAcc(AccID, PermissionStringAcc) = True Then
                LblBalance.Text = "***"
            Else
                LblBalance.Text = Clsmain.GetDis(Val(Clsmain.GetBalanceCurrent(TxtAccountNo.Text)))
            End If
        Catch ex As Exception

        End Try
    End Function
End Class
