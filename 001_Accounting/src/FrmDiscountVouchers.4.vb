' Validates, prints and navigates the discount-voucher entry form, and fills its invoice and
' salesman fields from the database. Choosing an account and entering TxtNet calls
' ShowAccountData, which shows or hides the salesman combo. That visibility then decides which
' invoice kind FillGridInvoice lists in DataGridView2. Double-clicking a grid row copies the
' invoice number and its remaining amount into TxtNet, whose TextChanged handlers refresh the
' amount in words and the included tax. BtnSave.Enabled marks edit mode throughout: balance
' lookup, default salesman and tax recalculation run only while it is True, and Validations must
' pass before a save.
Imports System.Data
Imports System.Data.SqlClient
Partial Public Class FrmDiscountVouchers
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure, showing a message, focusing
    ''' the field where one is named, and returning False. The result starts as True, so reaching
    ''' the end means every check passed.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True

        ' The entry number must parse as a number. An empty box fails here before any other check
        ' runs.
        If IsNumeric(TxtEntryNo.Text) = False Then
            MessageBox.Show(Clsmain.GetMsg("SelectDocNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtEntryNo.Focus()
            Validations = False
            Exit Function
        ElseIf TxtAccountNo.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("TxtAccountNameN"), Clsmain.GetMsg("HeaderRepN"))
            Validations = False
            Exit Function
        ElseIf Math.Round(Val(TxtNet.Text), 2) <= 0 Then
            MessageBox.Show(Clsmain.GetMsg("AddAmounDocN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNet.Focus()
            Validations = False
            Exit Function

        ElseIf IsDate(DTInvoice.Text) = True Then
        Else
            DTInvoice.Focus()
            Validations = False
            Exit Function
        End If

        ' GetEnter6 returns the account's FrmValueCust for this branch. "0" leads to the
        ' GetAccountPost(17) check, and any other value leads to GetAccountPost(18). Either call
        ' returning 0 blocks the save with its own message.
        If Clsmain.GetEnter6("ProviderCustomers", "FrmValueCust", "AccID", TxtAccountNo.Text, "BranchID", BranchID) = "0" Then
            If Clsmain.GetAccountPost(17) = 0 Then
                MessageBox.Show(Clsmain.GetMsg("DiscoutCuN"), Clsmain.GetMsg("HeaderRepN"))
                Validations = False
                Exit Function

            End If
        Else
            If Clsmain.GetAccountPost(18) = 0 Then
                MessageBox.Show(Clsmain.GetMsg("DiscoutPuN"), Clsmain.GetMsg("HeaderRepN"))
                Validations = False
                Exit Function

            End If
        End If


        ' Both sides of each comparison are strings: the picker's text against the ending and
        ' beginning values GetEnter4 reads from FinancialYear for the current FinancialID. A date
        ' outside that span is rejected.
        If DTInvoice.Text > Clsmain.GetEnter4("FinancialYear", "EndingFYGr", "FinancialID", FinancialID) Or DTInvoice.Text < Clsmain.GetEnter4("FinancialYear", "BeginingFYGr", "FinancialID", FinancialID) Then
            MessageBox.Show(Clsmain.GetMsg("DateNotInYearN"), Clsmain.GetMsg("HeaderRepN"))
            DTInvoice.Focus()
            Validations = False
            Exit Function
        End If
        ' A cost center is required only when its combo is shown. A hidden combo skips the check
        ' even if it is empty.
        If CmbCostCenter.Visible Then
            If CmbCostCenter.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("SelectCostCenter"), Clsmain.GetMsg("HeaderRepN"))
                CmbCostCenter.Focus()
                Validations = False
                Exit Function
            End If
        End If
        ' The duplicate-number check runs only while the entry number is editable. GetCount9
        ' counts AllVouchers rows with FrmValueVoucher 2 in this branch and year carrying the same
        ' code, and any count other than "0" rejects the number.
        If TxtEntryNo.ReadOnly = False Then
            If Clsmain.GetCount9("AllVouchers", "FrmValueVoucher", 2, "BranchID", BranchID, "FinancialID", FinancialID, "VoucherCode", TxtEntryNo.Text) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundDocN"), Clsmain.GetMsg("HeaderRepN"))
                TxtEntryNo.Focus()
                Validations = False
                Exit Function
            End If
        Else
        End If


    End Function
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNEDITRECORD()
    End Sub
    ''' <summary>
    ''' Asks for confirmation with No as the default button. Only Yes resets X, re-enables the
    ''' buttons and reloads the last record, so answering No leaves the form exactly as it was.
    ''' </summary>
    Private Sub BTNUNDORECORD()
        Dim B As String
        B = MessageBox.Show(Clsmain.GetMsg("UndoDocNo"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If B = vbYes Then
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
    ''' Copies this form's MdiParent to the report form before closing, because the new form must
    ''' join the same MDI container after this one is gone.
    ''' </summary>
    Public Sub BTNFINDRECORD()
        ''''''''Open Search Form''''''''''
        Dim Allrec As New FrmReportOfVouchersDiscount
        Allrec.GetTypeAddjR("1")
        Allrec.MdiParent = Me.MdiParent
        Me.Close()
        Allrec.Show()
    End Sub
    Private Sub BtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFind.Click
        BTNFINDRECORD()
    End Sub
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Raises the copy counter, builds the query from TxtID, picks the report file by UI language
    ''' and opens the viewer. It then calls UpdateCopayVoNo and decides whether printing stays
    ''' allowed. Any exception is caught and ignored.
    ''' </summary>
    Public Sub BTNPRINTED()
        Try

            Dim Str As String = ""


            Dim frm1 As New Reports.DSReport

            ' The counter rises before the viewer is built, so the first print of a record showing
            ' 0 is passed to the viewer as copy 1.
            LblCopyNo.Text = Val(LblCopyNo.Text) + 1
            BtnPrint.Enabled = False

            ' Val turns TxtID into a number before it is joined into the query, so non-numeric
            ' text becomes VoucherID=0.
            Str = "Select  VouNo as VoucherCode ,* from ViewAllVouchers_VouchersDetails where VoucherID=" & Val(TxtID.Text) & ""

            Dim RPTFile As String = ""
            If currentLanguage = "ar-Sa" Then
                RPTFile = Application.StartupPath & "\DiscountVouchers.rpt"
            ElseIf currentLanguage = "en-Us" Then
                RPTFile = Application.StartupPath & "\DiscountVouchersEng.rpt"
            End If

            Dim ViewR As New Reports.ClsReport
            ViewR.SetvaluesForReport(Str, frm1, RPTFile, "ViewAllVouchers_VouchersDetails")
            Dim Frmview As New Reports.FrmMainReport
            Frmview.CopyNo = Val(LblCopyNo.Text)
            ' Hands the viewer the amount-in-words text kept current by TxtNet_TextChanged.
            Frmview.GetValue(13, LblLetterAmount.Text)

            Frmview.Show()

            Clsmain.UpdateCopayVoNo(TxtEntryNo.Text, BranchID, "2")
            BtnPrint.Enabled = True
            ' Users without permission 791 lose the print button after any print. For example,
            ' copy number 1 is above 0, so the button stays disabled and only holders of the
            ' permission can reprint.
            If ClsPer.HasPermission(PermissionString, 791) = False Then
                If Val(LblCopyNo.Text) > 0 Then
                    BtnPrint.Enabled = False
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    '''''''''''''''Enter Data '''''''''''''''
    Private Sub TxtEntryNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEntryNo.KeyDown

        ' Enter is swallowed here so it inserts nothing. Focus movement for Enter happens in the
        ' KeyUp handler.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True


        End If
    End Sub

    ''' <summary>
    ''' Shared by the entry-number and tax-number boxes. Each keystroke is let through only if it is
    ''' Enter (13), code 0, Backspace (8) or a character IsNumeric accepts; anything else is marked
    ''' handled and dropped.
    ''' </summary>
    Private Sub TxtAdjuNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtEntryNo.KeyPress, TxtTaxNo.KeyPress
        If Not (Asc(e.KeyChar) = 13) Then
            If Not (Asc(e.KeyChar) = 0) Then
                If Not (Asc(e.KeyChar) = 8) Then
                    If Not (IsNumeric(e.KeyChar)) Then

                        e.Handled = True

                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Enter moves on to the date picker. When the picker is disabled, focus skips straight to the
    ''' account number instead.
    ''' </summary>
    Private Sub TxtEntryNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEntryNo.KeyUp
        If DTInvoice.Enabled = False Then
            On Error Resume Next
            Select Case e.KeyCode
                Case Keys.Enter
                    TxtAccountNo.Focus()

            End Select
            Exit Sub
        End If
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DTInvoice.Focus()

        End Select

    End Sub

    ''' <summary>
    ''' Entering the amount first refreshes the salesman visibility for the chosen account. The
    ''' balance lookup follows only while saving is enabled, and its errors are swallowed.
    ''' </summary>
    Private Sub TxtNet_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNet.GotFocus
        ShowAccountData()

        Try
            If BtnSave.Enabled = True Then
                GetBalanceAcc()

            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TxtNet_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNet.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True


        End If
    End Sub
    ''' <summary>
    ''' Shared by the amount, tax-rate and tax-amount boxes. Each keystroke is judged alone: digits
    ''' 48–57, the period (46) and Backspace (8) pass, and every other character is dropped.
    ''' </summary>
    Private Sub TxtNet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNet.KeyPress, TxtPerTax.KeyPress, TxtNetTax.KeyPress
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
        ElseIf (Asc(e.KeyChar) = 46) Or (Asc(e.KeyChar) = 8) Then

        Else
            e.Handled = True

        End If
    End Sub
    ''' <summary>
    ''' Enter moves on to the tax number if it is shown, otherwise to the salesman combo. When the
    ''' salesman combo is hidden too, it goes to the note.
    ''' </summary>
    Private Sub TxtPerTax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPerTax.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If TxtTaxNo.Visible = True Then
                    TxtTaxNo.Focus()
                Else
                    If CmbNameSalesman.Visible = False Then
                        TxtNote.Focus()
                    Else
                        CmbNameSalesman.Focus()

                    End If

                End If

        End Select
    End Sub
    Private Sub TxtTaxNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtTaxNo.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If CmbNameSalesman.Visible = False Then
                    TxtNote.Focus()

                Else
                    CmbNameSalesman.Focus()

                End If

        End Select
    End Sub
    ''' <summary>
    ''' Enter keeps focus on the amount while it is zero and moves to the add-tax checkbox once it
    ''' is not. F1 sets the checkbox from the tax box's visibility, checking it when TxtNetTax is
    ''' hidden and clearing it when shown, so repeated presses alternate.
    ''' </summary>
    Private Sub TxtNet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNet.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If Val(TxtNet.Text.Trim) = 0 Then
                    TxtNet.Focus()
                Else
                    ChAddTax.Focus()

                End If

            Case Keys.F1
                If TxtNetTax.Visible = False Then
                    ChAddTax.Checked = True
                Else
                    ChAddTax.Checked = False
                End If

        End Select
    End Sub

    ''' <summary>
    ''' On leaving the amount while editing, the salesman defaults to the one stored on the account
    ''' for this branch. An empty lookup selects 0, and "0" is passed as the number 0 while any
    ''' other code is passed as text.
    ''' </summary>
    Private Sub TxtNet_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNet.Leave
        Try
            If BtnSave.Enabled = True Then
                Dim Sa As String
                Sa = Clsmain.GetEnter8("ProviderCustomers", "SalemanID", "BranchID", BranchID, "AccID", TxtAccountNo.Text, "FrmValueCust", 0)
                If Sa = "" Then
                    CmbNameSalesman.SelectedValue = 0
                Else
                    CmbNameSalesman.SelectedValue = If(Sa = "0", 0, Sa)
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Rewrites the amount in words on every change, using tafketArb or tafketEng depending on the
    ''' UI language. Other language values leave the label unchanged.
    ''' </summary>
    Private Sub TxtNet_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNet.TextChanged

        Try

            If currentLanguage = "ar-Sa" Then
                LblLetterAmount.Text = Clsmain.tafketArb(Val(TxtNet.Text), CurrName, PartCurr)

            ElseIf currentLanguage = "en-Us" Then
                LblLetterAmount.Text = Clsmain.tafketEng(Val(TxtNet.Text), CurrName, PartCurr)
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub TxtNote_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True


        End If
    End Sub
    ''' <summary>
    ''' Enter moves to Save. F1 opens the document-description picker with Frm "VouD", and only a
    ''' non-empty Des replaces the note, so cancelling keeps the existing text.
    ''' </summary>
    Private Sub TxtNote_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnSave.Focus()
            Case Keys.F1
                Dim Namedoc As New BasicData.FrmDetailsDocments
                Namedoc.Frm = "VouD"
                Namedoc.ShowDialog()
                If Namedoc.Des <> "" Then

                    TxtNote.Text = Namedoc.Des
                End If
        End Select
    End Sub

    Private Sub TxtNote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNote.TextChanged

    End Sub

    ''' <summary>
    ''' Enter keeps cycling after a save: Save moves to New, New moves to TxtID, and TxtID moves to
    ''' the entry number.
    ''' </summary>
    Private Sub BtnSave_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnSave.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnNew.Focus()

        End Select
    End Sub
    Private Sub TxtID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtID.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtEntryNo.Focus()

        End Select
    End Sub

    Private Sub TxtID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtID.TextChanged

    End Sub

    Private Sub BtnNew_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnNew.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtID.Focus()

        End Select
    End Sub
    ''' <summary>
    ''' A mouse click on New focuses the entry number directly, skipping TxtID, which Enter on New
    ''' would reach instead.
    ''' </summary>
    Private Sub BtnNew_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnNew.MouseClick
        TxtEntryNo.Focus()
    End Sub
    ''' <summary>
    ''' Looks up the account's FrmValueCust for this branch. A value of 0 shows the salesman combo
    ''' and its label, and 1 hides them. Any found row also shows the invoice-number, salesman-date
    ''' and browse controls, while no row leaves everything as it was. Errors are swallowed.
    ''' </summary>
    Function ShowAccountData()
        Try

            If TxtAccountNo.Text = "" Then Exit Function
            Dim Cnn1 As New SqlConnection
            Cnn1.ConnectionString = SqlConstring


            Dim Cmd1 As New SqlCommand
            Cmd1.Connection = Cnn1
            Cnn1.Open()

            Cmd1.CommandText = "Select FrmValueCust from ProviderCustomers where AccID =@AccID and BranchID=@BranchID"
            Cmd1.Parameters.AddWithValue("@AccID", TxtAccountNo.Text)
            Cmd1.Parameters.AddWithValue("@BranchID", BranchID)

            Dim Dr1 As SqlDataReader
            Dr1 = Cmd1.ExecuteReader
            If Dr1.Read Then


                ' Val gives a number, and the comparison with "0" and "1" is numeric, so text such
                ' as "0.0" also counts as 0.
                If Val(Dr1("FrmValueCust").ToString) = "0" Then
                    CmbNameSalesman.Visible = True
                    Label16.Visible = True
                ElseIf Val(Dr1("FrmValueCust").ToString) = "1" Then
                    CmbNameSalesman.Visible = False
                    Label16.Visible = False

                End If

                Label17.Visible = True
                TxtInvoceNo.Visible = True
                DTSalesman.Visible = True
                BtnBrowse.Visible = True

            End If
            Dr1.Close()
            Cnn1.Close()

        Catch ex As Exception


        End Try

    End Function
    ''' <summary>
    ''' Enter moves to the cost center. F1 opens the search dialog with Frm "26", and a returned NOR
    ''' other than "0" becomes the selected salesman.
    ''' </summary>
    Private Sub CmbNameSalesman_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbNameSalesman.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbCostCenter.Focus()

            Case Keys.F1

                Dim NamePrice As New BasicData.FrmSearchData
                NamePrice.Frm = "26"
                NamePrice.ShowDialog()
                If NamePrice.NOR <> "0" Then
                    CmbNameSalesman.SelectedValue = NamePrice.NOR
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Toggles the invoice grid and refills it on every click, including the click that hides it.
    ''' </summary>
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click

        If DataGridView2.Visible = True Then
            DataGridView2.Visible = False
        Else
            DataGridView2.Visible = True

        End If
        FillGridInvoice(TxtAccountNo.Text)
    End Sub
    ''' <summary>
    ''' Reads the invoice with this ID, FrmValue 9, in the current branch and year, and copies its
    ''' salesman code, ProvInvNo and ProvInvDate into the form. If no row matches, those fields keep
    ''' their values.
    ''' </summary>
    Function LoadDispayInvoices(ByVal InvID As String)
        Try
            Dim SQLS As String = ""

            Dim Cnn1 As New SqlConnection
            Cnn1.ConnectionString = SqlConstring
            Cnn1.Open()

            Dim Cmd3 As New SqlCommand
            Cmd3.Connection = Cnn1
            Dim I As Int16 = 0
            Cmd3.CommandText = "Select * from AllInvoices where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=9 and InvoiceID=@InvID"
            Cmd3.Parameters.AddWithValue("@BranchID", BranchID)
            Cmd3.Parameters.AddWithValue("@FinancialID", FinancialID)
            Cmd3.Parameters.AddWithValue("@InvID", InvID)


            Dim Dr1 As SqlDataReader

            Dr1 = Cmd3.ExecuteReader

            If Dr1.Read Then
                CmbNameSalesman.SelectedValue = If(Dr1("SalesManCode").ToString = "0", 0, Dr1("SalesManCode").ToString)
                TxtSalesmanNo.Text = Dr1("ProvInvNo").ToString
                DTSalesman.Text = Dr1("ProvInvDate").ToString
            End If
            Dr1.Close()
            Cnn1.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Lists the account's invoices that still have an amount left after existing vouchers. The
    ''' invoice kind comes from the salesman combo's visibility, set earlier by ShowAccountData:
    ''' FrmValue 9 when it is shown, 12 when hidden. Rows are ordered by DateGr, and only those
    ''' whose rounded remainder is above 0 appear. For example, NetTotal 1000 with 250 already
    ''' covered shows 750, and a fully covered invoice is left out.
    ''' </summary>
    Private Sub FillGridInvoice(ByVal AccID As String)
        Try

            ' Sums voucher amounts with FrmValueVoucher 2 tied to the same invoice, branch and
            ' year. ISNULL turns "no vouchers" into 0, so untouched invoices show their full
            ' NetTotal.
            Dim PP1 As String = "isnull((Select sum(VoucherAmount) from ViewAllVouchers_VouchersDetails where  ViewAllVouchers_VouchersDetails.InvoiceNo=ViewDueDate.InvoiceID and FrmValueVoucher=2 and ViewAllVouchers_VouchersDetails.BranchID=ViewDueDate.BranchID and ViewAllVouchers_VouchersDetails.FinancialID=ViewDueDate.FinancialID),0)"
            If CmbNameSalesman.Visible = True Then
                Ad1 = New SqlDataAdapter("Select  InvoiceID,PCName,Round((NetTotal-" & PP1 & "),2) as NetTotal from ViewDueDate where AccID =@AccID and BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=9 and  Round((NetTotal-" & PP1 & "),2)>0 Order By DateGr", SqlConstring)

            Else
                Ad1 = New SqlDataAdapter("Select  InvoiceID,PCName,Round((NetTotal-" & PP1 & "),2) as NetTotal from ViewDueDate where AccID =@AccID and BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=12 and Round((NetTotal-" & PP1 & "),2)>0 Order By DateGr", SqlConstring)

            End If
            Ad1.SelectCommand.Parameters.AddWithValue("@AccID", AccID)
            Ad1.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
            Ad1.SelectCommand.Parameters.AddWithValue("@FinancialID", FinancialID)
            cmd1 = New SqlCommandBuilder(Ad1)
            ' The table is cleared before filling, so repeated browse clicks do not stack
            ' duplicate rows.
            Tb1.Clear()
            Ad1.Fill(Tb1)
            DataGridView2.DataSource = Tb1

            ' For the account GetEnter4 finds under AccountValue "19", a second query appends rows
            ' to the same table without clearing it. That query has no account filter. Remainder =
            ' RemainInv − all returns − FrmValueVoucher 1 vouchers + returns with PayType 0 −
            ' FrmValueVoucher 2 vouchers with TypeDoc 1. For example, 500 − 100 − 50 + 40 − 30 =
            ' 360, so only returns with a PayType other than 0 end up reducing it.
            If AccID = Clsmain.GetEnter4("MainAccCompany", "AccountID", "AccountValue", "19") Then
                Dim PP11 As String = "isnull((Select sum(VoucherAmount) from ViewAllVouchers_VouchersDetails where  ViewAllVouchers_VouchersDetails.InvoiceNo=ViewAllInvoice.InvoiceID and FrmValueVoucher=2 and ViewAllVouchers_VouchersDetails.BranchID=ViewAllInvoice.BranchID and ViewAllVouchers_VouchersDetails.FinancialID=ViewAllInvoice.FinancialID And ViewAllVouchers_VouchersDetails.TypeDoc=1),0)"
                Dim PP12 As String = "isnull((Select sum(VoucherAmount) from ViewAllVouchers_VouchersDetails where  ViewAllVouchers_VouchersDetails.InvoiceNo=ViewAllInvoice.InvoiceID and FrmValueVoucher=1 and ViewAllVouchers_VouchersDetails.BranchID=ViewAllInvoice.BranchID and ViewAllVouchers_VouchersDetails.FinancialID=ViewAllInvoice.FinancialID),0)"
                Dim PP13 As String = "isnull((Select sum(NetInv) from AllInvoices where  AllInvoices.ReturnInvoiceID=ViewAllInvoice.InvoiceID and FrmValue=10 and AllInvoices.BranchID=ViewAllInvoice.BranchID and AllInvoices.FinancialID=ViewAllInvoice.FinancialID and AllInvoices.PayType =0),0)"
                Dim PP14 As String = "isnull((Select sum(NetInv) from AllInvoices where  AllInvoices.ReturnInvoiceID=ViewAllInvoice.InvoiceID and FrmValue=10 and AllInvoices.BranchID=ViewAllInvoice.BranchID and AllInvoices.FinancialID=ViewAllInvoice.FinancialID),0)"
                Ad1 = New SqlDataAdapter("Select  InvoiceID,PCName,Round((RemainInv-" & PP14 & "-" & PP12 & "+" & PP13 & "-" & PP11 & "),2) as NetTotal from ViewAllInvoice where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=9 and PayType=0 and Round((RemainInv-" & PP14 & "-" & PP12 & "+" & PP13 & "-" & PP11 & "),2)>0 Order By DateGr", SqlConstring)
                Ad1.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
                Ad1.SelectCommand.Parameters.AddWithValue("@FinancialID", FinancialID)
                cmd1 = New SqlCommandBuilder(Ad1)
                Ad1.Fill(Tb1)
                DataGridView2.DataSource = Tb1

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Renumbers the Sr column from 1 over all rows each time rows are added, skipping the
    ''' placeholder new row, so numbering stays continuous after each fill.
    ''' </summary>
    Private Sub DataGridView2_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView2.RowsAdded
        Dim I As Integer = 1
        For Each RW As DataGridViewRow In DataGridView2.Rows
            If RW.IsNewRow = False Then
                RW.Cells("Sr").Value = I
                I = I + 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies the chosen row's InvoiceID and remaining amount, rounded to two decimals, then hides
    ''' the grid and focuses the amount. The salesman details are loaded last, after the focus
    ''' change has already run ShowAccountData. A row without these cells raises an error that is
    ''' caught and ignored.
    ''' </summary>
    Private Sub DataGridView2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        Try
            TxtInvoceNo.Text = DataGridView2.CurrentRow.Cells("InvoiceID").Value
            TxtNet.Text = Math.Round(Val(DataGridView2.CurrentRow.Cells("NetTotal").Value), 2)
            DataGridView2.Visible = False
            TxtNet.Focus()
            LoadDispayInvoices(TxtInvoceNo.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    Private Sub BtnArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnArchive.Click
        BTNARCHIVERECORED()
    End Sub

    ''' <summary>
    ''' Opens the scanning dialog only when an entry number exists. It passes that number as DocNoR
    ''' with FrmR set to 4.
    ''' </summary>
    Public Sub BTNARCHIVERECORED()
        If TxtEntryNo.Text <> "" Then
            Dim ArchiveDoc As New BasicData.FrmScanerDoc
            ArchiveDoc.DocNoR = TxtEntryNo.Text
            ArchiveDoc.FrmR = 4
            ArchiveDoc.ShowDialog()
        End If
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub TxtPerTax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNet.TextChanged, TxtPerTax.TextChanged

    End Sub

    Private Sub TxtNetTax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNetTax.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtPerTax.Focus()


        End Select
    End Sub
    ''' <summary>
    ''' While editing, works out the tax already contained in the net amount: Net / (100 + rate) ×
    ''' rate. For example, a net of 115 at rate 15 gives 115 / 115 × 15 = 15. A rate above 100 is
    ''' reset to 0 and refocused, and that reset fires this handler again with a tax of 0.
    ''' </summary>
    Private Sub TxtNetTax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNet.TextChanged, TxtPerTax.TextChanged

        If BtnSave.Enabled = True Then
            If Val(TxtPerTax.Text) > 100 Then
                TxtPerTax.Text = 0
                TxtPerTax.Focus()
            End If
            Dim N As String
            ' N holds the quotient as text, and Val turns it back into a number before rounding to
            ' two decimals.
            N = Val(TxtNet.Text) / (100 + Val(TxtPerTax.Text)) * Val(TxtPerTax.Text)
            TxtNetTax.Text = Math.Round(Val(N), 2)

        End If
    End Sub
End Class
