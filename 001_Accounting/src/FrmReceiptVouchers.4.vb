' Handles the receipt-voucher form's input events: it filters numeric keys, moves focus along a
' fixed Enter-key path between fields, and shows or hides panels by the chosen payment type. Most
' changes that write values are applied only while BtnSave is enabled, so loading a saved voucher
' does not overwrite what was loaded. The net amount drives three results: its amount in words,
' the tax taken out of it, and the account balance refreshed when the field is left.
' FillGridInvoice lists open sales invoices with their unpaid remainder, and a double-click there
' copies the invoice number, amount and salesman details into the voucher.
Option Strict Off
Imports System.Data.SqlClient

Partial Public Class FrmReceiptVouchers
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shared numeric filter for the amount, tax and commission boxes. Digits, the dot and
    ''' Backspace pass through, and any other key is swallowed by setting Handled. The number of
    ''' dots is not limited here, so Val later reads only the leading numeric part.
    ''' </summary>
    Private Sub TxtNet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNet.KeyPress, TxtNetTax.KeyPress, TxtPerTax.KeyPress, TxtCommAmount.KeyPress
        If Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9") Then
        ElseIf Asc(e.KeyChar) = Asc(".") Or Asc(e.KeyChar) = Keys.Back Then

        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles ticking or clearing the add-tax box.
    ''' </summary>
    Private Sub ChAddTax_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChAddTax.CheckedChanged
        ' The tax percent and tax number are reset only while saving is possible, so showing an
        ' existing voucher keeps its stored tax values.
        If BtnSave.Enabled = True Then
            If ChAddTax.Checked = True Then
                TxtPerTax.Text = Val(PerAm)
            Else
                TxtPerTax.Text = 0
            End If
            ' The tax number comes from Clsmain.GetEnter4 on TreeAccount.TaxNo, keyed by the
            ' account in TxtAccountNo.
            TxtTaxNo.Text = Clsmain.GetEnter4("TreeAccount", "TaxNo", "AccID", TxtAccountNo.Text)
        End If
        ' Shows or hides the six tax controls on every change, whether or not BtnSave is enabled,
        ' so the tax fields stay visible exactly while the box is ticked.
        If ChAddTax.Checked = True Then
            Label19.Visible = True
            TxtNetTax.Visible = True
            TxtPerTax.Visible = True
            Label18.Visible = True
            LblTaxNo.Visible = True
            TxtTaxNo.Visible = True
        Else
            Label19.Visible = False
            TxtNetTax.Visible = False
            TxtPerTax.Visible = False
            Label18.Visible = False
            LblTaxNo.Visible = False
            TxtTaxNo.Visible = False


        End If
    End Sub

    ''' <summary>
    ''' Handles keys released in the net amount box.
    ''' </summary>
    Private Sub TxtNet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNet.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.F2
                ' TxtNetTax is visible exactly while ChAddTax is ticked, so F2 flips the add-tax
                ' box to its other state.
                If TxtNetTax.Visible = False Then
                    ChAddTax.Checked = True
                Else
                    ChAddTax.Checked = False

                End If


            Case Keys.Enter
                ' Enter does not move on while the amount reads as zero; for example "abc" or
                ' "0.00" both give Val 0 and keep focus here.
                If Val(TxtNet.Text.Trim) = 0 Then
                    TxtNet.Focus()
                Else
                    ChAddTax.Focus()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the net amount, only while saving is possible. It refreshes the
    ''' balance, defaults the salesman and then calls ShowComm. Errors are caught and ignored.
    ''' </summary>
    Private Sub TxtNet_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNet.Leave
        Dim CostID As String
        Try
            If BtnSave.Enabled = True Then
                GetBalanceAcc()
                ' A salesman is defaulted only when no invoice is linked. When an invoice was
                ' picked from the grid, LoadDispayInvoices has already set the salesman from it.
                If TxtInvoceNo.Text = "" Then
                    CostID = Clsmain.GetEnter8("ProviderCustomers", "SalemanID", "BranchID", BranchID, "AccID", TxtAccountNo.Text, "FrmValueCust", 0)
                    If CostID = "" Then
                        CmbNameSalesman.SelectedValue = 0
                    Else
                        ' The string "0" is turned into the integer 0 so it matches how the other
                        ' "no salesman" assignments on this form set the combo.
                        CmbNameSalesman.SelectedValue = If(CostID = "0", 0, CostID)
                    End If
                End If

                ShowComm()
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Shows the current balance of the account in TxtAccountNo and masks it when
    ''' Clsmain.GetBalanceAcc returns True for PermissionStringAcc.
    ''' </summary>
    Sub GetBalanceAcc()
        Try

            ' The mask is cleared first so that an account whose balance may be shown never keeps
            ' the asterisks left from a previous account.
            TxtBalanceFrom.PasswordChar = ""
            TxtBalanceFrom.Text = Clsmain.GetDis(Val(Clsmain.GetBalanceCurrent(TxtAccountNo.Text)))
            If Clsmain.GetBalanceAcc(TxtAccountNo.Text, PermissionStringAcc) = True Then
                TxtBalanceFrom.PasswordChar = "*"
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Writes the net amount in words, using the Arabic routine for "ar-Sa" and the English one for
    ''' "en-Us". For any other language the label is left unchanged.
    ''' </summary>
    Private Sub TxtNet_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNet.TextChanged
        Try
            If currentLanguage = "ar-Sa" Then
                LblLetterAmount.Text = Clsmain.tafketArb(Val(TxtNet.Text), CurrName, PartCurr)
            ElseIf currentLanguage = "en-Us" Then
                LblLetterAmount.Text = Clsmain.tafketEng(Val(TxtNet.Text), CurrName, PartCurr)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Suppressing Enter on key-down stops the note box from taking a newline or beeping. The KeyUp
    ''' handler still receives Enter and moves focus to save.
    ''' </summary>
    Private Sub TxtNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' In the note box, Enter jumps to the save button. F2 opens the document-details picker with
    ''' "VouR" and copies back its text only when it is not empty, so cancelling keeps the current
    ''' note.
    ''' </summary>
    Private Sub TxtNote_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnSave.Focus()
            Case Keys.F2
                Dim Frm As New BasicData.FrmDetailsDocments
                Frm.Frm = "VouR"
                Frm.ShowDialog()
                If Frm.Des <> "" Then
                    TxtNote.Text = Frm.Des
                End If
        End Select
    End Sub

    Private Sub TxtNote_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNote.TextChanged

    End Sub

    ''' <summary>
    ''' Enter is suppressed on key-down so the type combo does not act on it.
    ''' </summary>
    Private Sub CmbType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbType.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' F2 opens the search form in mode "2". A returned NOR of "0" means nothing was chosen, and
    ''' the selection is then left as it was.
    ''' </summary>
    Private Sub CmbAccountNameD_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountNameD.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNote.Focus()
            Case Keys.F2
                Dim Frm As New BasicData.FrmSearchData
                Frm.Frm = "2"
                Frm.ShowDialog()
                If Frm.NOR <> "0" Then
                    CmbAccountNameD.SelectedValue = Frm.NOR
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Lays out the form for the payment type. Values 2 and 3 show Panel4, and 2 also shows the
    ''' bank panel with its first bank selected. Value 4 shows only Panel5. Any other value hides
    ''' all three. Exceptions are swallowed, for example when SelectedValue is not yet set during
    ''' binding.
    ''' </summary>
    Private Sub CmbType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbType.SelectedIndexChanged
        Try
            If CmbType.SelectedValue = 2 Or CmbType.SelectedValue = 3 Then
                If CmbType.SelectedValue = 2 Then
                    Panel2.Visible = True
                    CmbBank.SelectedIndex = 0
                Else
                    Panel2.Visible = False
                End If

                Panel4.Visible = True
                Panel5.Visible = False
                ' Card type and commission are reset for types 2 and 3 and for the fallback case,
                ' but not for type 4, which keeps them.
                CmbTypeCard.SelectedValue = 0
                TxtCommAmount.Text = 0

            ElseIf CmbType.SelectedValue = 4 Then
                Panel4.Visible = False
                Panel2.Visible = False
                Panel5.Visible = True
            Else
                Panel4.Visible = False
                Panel2.Visible = False
                Panel5.Visible = False
                CmbTypeCard.SelectedValue = 0
                TxtCommAmount.Text = 0
            End If


            ' Type 5 swaps in the second account combo. Every other type uses the main one and,
            ' while saving is possible, selects its first entry again.
            If CmbType.SelectedValue = 5 Then
                CmbAccountName.Visible = False
                CmbAccountNameD.Visible = True
            Else
                CmbAccountName.Visible = True
                CmbAccountNameD.Visible = False
                If BtnSave.Enabled = True Then
                    CmbAccountName.SelectedIndex = 0
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TxtEntryNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEntryNo.TextChanged

    End Sub

    ''' <summary>
    ''' Enter follows the payment type: to the bank for 2 and 3, to the card type (reset to 0) for
    ''' 4, nowhere for 5, and otherwise to the note.
    ''' </summary>
    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If CmbType.SelectedValue = 2 Or CmbType.SelectedValue = 3 Then
                    CmbBank.Focus()

                ElseIf CmbType.SelectedValue = 4 Then
                    CmbTypeCard.Focus()
                    CmbTypeCard.SelectedValue = 0
                ElseIf CmbType.SelectedValue = 5 Then
                Else
                    TxtNote.Focus()

                End If

            Case Keys.F5
                Dim slct As Integer
                ' The current selection is saved before refilling, because the refill rebinds the
                ' list. It is then restored as a string to match the refilled values.
                slct = CmbAccountName.SelectedValue
                If currentLanguage = "ar-Sa" Then
                    ' F5 reloads the account list from MainData using the name column for the
                    ' current language, filtered by MFrmValue "0" and the current branch.
                    Clsmain.FILLCOMBOBOX8("MainData", "MName", "MAccID", "MFrmValue", "0", "MBranchID", BranchID, CmbAccountName)
                ElseIf currentLanguage = "en-Us" Then
                    Clsmain.FILLCOMBOBOX8("MainData", "MNameEng", "MAccID", "MFrmValue", "0", "MBranchID", BranchID, CmbAccountName)
                End If
                CmbAccountName.SelectedValue = CStr(slct)
        End Select
    End Sub


    ''' <summary>
    ''' Any change of the main account, including the reset in CmbType_SelectedIndexChanged, runs
    ''' FromAccountBalance.
    ''' </summary>
    Private Sub CmbAccountName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbAccountName.SelectedIndexChanged
        Call FromAccountBalance()
    End Sub


    ''' <summary>
    ''' Enter on the bank goes to the note for type 3 and to the cheque number otherwise, because
    ''' only type 2 shows the cheque panel.
    ''' </summary>
    Private Sub CmbBank_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBank.KeyUp
        If CmbType.SelectedValue = 3 Then
            On Error Resume Next
            Select Case e.KeyCode
                Case Keys.Enter
                    TxtNote.Focus()
            End Select
        Else
            On Error Resume Next
            Select Case e.KeyCode
                Case Keys.Enter
                    TxtCheckNo.Focus()
            End Select
        End If
    End Sub

    Private Sub CmbBank_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBank.SelectedIndexChanged

    End Sub

    Private Sub TxtCheckNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCheckNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DtCheck.Focus()

        End Select
    End Sub

    Private Sub TxtCheckNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCheckNo.TextChanged

    End Sub

    Private Sub DtCheck_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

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

    Private Sub TxtID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtID.TextChanged

    End Sub

    Private Sub BtnNew_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnNew.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtID.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' A mouse click on New puts focus in the entry number, while Enter on New goes to TxtID
    ''' instead.
    ''' </summary>
    Private Sub BtnNew_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnNew.MouseClick
        TxtEntryNo.Focus()

    End Sub

    ''' <summary>
    ''' CmbNameSalesman_KeyUp1 also handles this same KeyUp event, and both run on each key press.
    ''' </summary>
    Private Sub CmbNameSalesman_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbNameSalesman.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbType.Focus()
        End Select
    End Sub

    Sub ListNoShow()
        LoadDispayInvoices()
        RecordCount()
    End Sub
    Private Sub CmbNameSalesman_KeyUp1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbNameSalesman.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtSalesmanNo.Focus()
            Case Keys.F2
                Dim Frm As New BasicData.FrmSearchData
                Frm.Frm = "26"
                Frm.ShowDialog()
                If Frm.NOR <> "0" Then
                    CmbNameSalesman.SelectedValue = Frm.NOR
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The salesman invoice fields are enabled or disabled only while saving is possible.
    ''' </summary>
    Private Sub CmbNameSalesman_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNameSalesman.SelectedIndexChanged
        If BtnSave.Enabled = True Then
            SalesManEnab()
        End If
    End Sub
    ''' <summary>
    ''' The salesman's invoice number and date can be edited only when a salesman is chosen; a
    ''' SelectedValue of 0 means none is chosen.
    ''' </summary>
    Sub SalesManEnab()
        If CmbNameSalesman.SelectedValue = 0 Then
            TxtSalesmanNo.Enabled = False
            DTSalesman.Enabled = False
        Else
            TxtSalesmanNo.Enabled = True
            DTSalesman.Enabled = True
        End If

    End Sub
    Private Sub TxtSalesmanNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSalesmanNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DTSalesman.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Toggles the open-invoice grid and refills it on every click, even when the click hides it.
    ''' </summary>
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        If DataGridView2.Visible = True Then
            DataGridView2.Visible = False
        Else
            DataGridView2.Visible = True
        End If
        Call FillGridInvoice(TxtAccountNo.Text)
    End Sub


    ''' <summary>
    ''' Fills Tb1 with the account's sales invoices (FrmValue 9) in the current branch and financial
    ''' year that are not fully paid, oldest DateGr first. The customer-name column follows the
    ''' current language.
    ''' </summary>
    Private Sub FillGridInvoice(ByVal AccID As String)
        Dim PCName As String = ""
        If currentLanguage = "ar-Sa" Then
            PCName = "PCName"
        ElseIf currentLanguage = "en-Us" Then
            PCName = "PCNameEng"
        End If
        ' SQL fragment that sums the amounts already received against an invoice by vouchers with
        ' FrmValueVoucher 2 and TypeDoc 1, giving 0 when there are none.
        Dim strator As String = "isnull((Select sum(VoucherAmount) from ViewAllVouchers_VouchersDetails where  InvoiceNo=" _
            & "ViewDueDate.InvoiceID and FrmValueVoucher=2 and BranchID=ViewDueDate.BranchID and FinancialID=ViewDueDate.FinancialID and TypeDoc=1),0)"
        ' Remaining = NetTotal minus the received sum, rounded to 2 places. Only rows whose
        ' remainder is above 0 are kept; for example NetTotal 500 with 500 received gives 0, and
        ' the row is left out.
        Ad1 = New SqlDataAdapter("Select  InvoiceID,DateGr," & PCName & " as PCName,Round((NetTotal-" & strator & "),2) as NetTotal from ViewDueDate where AccID =@AccID" _
                                 & " and BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=9 and Round((NetTotal-" & strator & "),2)>0 Order By DateGr", SqlConstring)
        Ad1.SelectCommand.Parameters.AddWithValue("@AccID", If(AccID, ""))
        Ad1.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
        Ad1.SelectCommand.Parameters.AddWithValue("@FinancialID", FinancialID)
        cmd1 = New Data.SqlClient.SqlCommandBuilder(Ad1)
        ' Tb1 is a shared field, so it is cleared before the first fill to stop rows from a
        ' previous account from remaining.
        Tb1.Clear()
        Ad1.Fill(Tb1)
        DataGridView2.DataSource = Tb1
        ' When the account equals the MainAccCompany account with AccountValue "19", invoices from
        ' ViewAllInvoice with PayType 0 are also listed, without filtering by account.
        If AccID = Clsmain.GetEnter4("MainAccCompany", "AccountID", "AccountValue", "19") Then
            Dim SubAmn As String = "isnull((Select sum(VoucherAmount) from ViewAllVouchers_VouchersDetails where  InvoiceNo=" _
            & "ViewAllInvoice.InvoiceID and FrmValueVoucher=2 and BranchID=ViewAllInvoice.BranchID and FinancialID=ViewAllInvoice.FinancialID And TypeDoc=1),0)"

            Dim SubAmn1 As String = "isnull((Select sum(VoucherAmount) from ViewAllVouchers_VouchersDetails where  InvoiceNo=" _
          & "ViewAllInvoice.InvoiceID and FrmValueVoucher=1 and BranchID=ViewAllInvoice.BranchID and FinancialID=ViewAllInvoice.FinancialID),0)"

            Dim SubAmn2 As String = "isnull((Select sum(NetInv) from AllInvoices where  ReturnInvoiceID=" _
             & "ViewAllInvoice.InvoiceID and FrmValue=10 and BranchID=ViewAllInvoice.BranchID and FinancialID=ViewAllInvoice.FinancialID and PayType =0),0)"

            Dim SubAmn3 As String = "isnull((Select sum(NetInv) from AllInvoices where  ReturnInvoiceID=" _
           & "ViewAllInvoice.InvoiceID and FrmValue=10 and BranchID=ViewAllInvoice.BranchID and FinancialID=ViewAllInvoice.FinancialID),0)"
            ' Remainder = RemainInv − all returns − FrmValueVoucher 1 vouchers + PayType 0 returns
            ' − FrmValueVoucher 2 TypeDoc 1 vouchers. For example 1000 − 200 − 100 + 50 − 300 =
            ' 450. The column aliases match the first query so the rows line up.
            Ad1 = New SqlDataAdapter("Select  InvoiceID,DateGr," & PCName & " as PCName,Round((RemainInv-" & SubAmn3 & "-" & SubAmn1 & "+" & SubAmn2 & "-" & SubAmn & "),2) as NetTotal" _
                                     & " from ViewAllInvoice where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=9 and PayType=0 and Round((RemainInv-" & SubAmn3 & "-" & SubAmn1 & "+" & SubAmn2 & "-" & SubAmn & "),2)>0 Order By DateGr", SqlConstring)
            Ad1.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
            Ad1.SelectCommand.Parameters.AddWithValue("@FinancialID", FinancialID)

            cmd1 = New Data.SqlClient.SqlCommandBuilder(Ad1)
            ' Tb1 is not cleared here, so these rows are added after the account's own invoices.
            Ad1.Fill(Tb1)
            DataGridView2.DataSource = Tb1
        End If
    End Sub

    ''' <summary>
    ''' Loads one sales invoice of the current branch and financial year and copies its salesman,
    ''' salesman invoice number and date into the form. Nothing changes when no row matches, and
    ''' errors are ignored. No value is returned.
    ''' </summary>
    Function LoadDispayInvoices(ByVal InvID As String)
        Try
            Dim QSTR As String = ""
            Using ConnectionString As New SqlConnection
            ConnectionString.ConnectionString = SqlConstring
            ConnectionString.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = ConnectionString
            Dim I As Int16 = 0
            Cmd.CommandText = "Select * from AllInvoices where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=9 and InvoiceID=@InvID"
            Cmd.Parameters.AddWithValue("@BranchID", BranchID)
            Cmd.Parameters.AddWithValue("@FinancialID", FinancialID)
            Cmd.Parameters.AddWithValue("@InvID", If(InvID, ""))
            Dim Dr As SqlDataReader = Cmd.ExecuteReader
            If Dr.Read Then
                ' A stored code "0" becomes integer 0, the value the combo uses for "no salesman".
                CmbNameSalesman.SelectedValue = If(Dr("SalesManCode").ToString = "0", 0, Dr("SalesManCode").ToString)
                TxtSalesmanNo.Text = Dr("ProvInvNo").ToString
                DTSalesman.Text = Dr("ProvInvDate").ToString
            End If
            Dr.Close()
            End Using
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Copies the chosen invoice into the voucher, hides the grid and focuses the amount so that
    ''' leaving it later runs TxtNet_Leave.
    ''' </summary>
    Private Sub DataGridView2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        Try

            TxtInvoceNo.Text = DataGridView2.CurrentRow.Cells("InvoiceID").Value
            ' The amount is filled from the invoice remainder only when no promissory note is
            ' linked. Setting it fires both TextChanged handlers of TxtNet, which update the
            ' amount in words and the tax.
            If Val(TxtPromissoryID.Text) = 0 Then
                TxtNet.Text = Math.Round(Val(DataGridView2.CurrentRow.Cells("NetTotal").Value), 2)
            End If
            DataGridView2.Visible = False
            TxtNet.Focus()
            ' The invoice number is already set, so TxtNet_Leave will not replace the salesman
            ' loaded here.
            LoadDispayInvoices(TxtInvoceNo.Text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Renumbers the Sr column from 1 over all real rows each time rows are added, skipping the
    ''' new-row placeholder.
    ''' </summary>
    Private Sub DataGridView2_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView2.RowsAdded
        Dim r As Integer = 1
        For Each row As DataGridViewRow In DataGridView2.Rows
            If Not row.IsNewRow Then
                row.Cells("Sr").Value = r
                r += 1
            End If
        Next
    End Sub

    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbType.Focus()
            Case Keys.F2
                Dim Frm As New BasicData.FrmSearchData
                Frm.Frm = "1"
                Frm.ShowDialog()
                ' A returned "0" clears the cost center to 0; any other value selects that center.
                CmbCostCenter.SelectedValue = If(Frm.NOR = "0", 0, Frm.NOR)
        End Select
    End Sub

    ''' <summary>
    ''' Opens the same search mode "1" as F2 on the cost center, then returns focus to the cost
    ''' center.
    ''' </summary>
    Private Sub BtnBrowseAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseAcc.Click
        Dim Frm As New BasicData.FrmSearchData
        Frm.Frm = "1"
        Frm.ShowDialog()
        CmbCostCenter.SelectedValue = If(Frm.NOR = "0", 0, Frm.NOR)
        CmbCostCenter.Focus()
    End Sub

    Private Sub TxtNetTax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNetTax.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtPerTax.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Works out the tax contained in a tax-inclusive net amount, only while saving is possible. A
    ''' percent above 100 is reset to 0 and refocused.
    ''' </summary>
    Private Sub TxtNetTax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNet.TextChanged, TxtPerTax.TextChanged
        If BtnSave.Enabled = True Then
            If Val(TxtPerTax.Text) > 100 Then
                TxtPerTax.Text = 0
                TxtPerTax.Focus()
            End If
            ' Tax = Net / (100 + Percent) × Percent. For example 115 / 115 × 15 = 15, and a 0
            ' percent gives 0.
            Dim NetTotalN As String = Val(TxtNet.Text) / (100 + Val(TxtPerTax.Text)) * Val(TxtPerTax.Text)
            TxtNetTax.Text = Math.Round(Val(NetTotalN), 2)
        End If
    End Sub

    ''' <summary>
    ''' Enter goes to the tax number when it is shown, and otherwise to the cost center, or to the
    ''' type combo when the cost center is hidden.
    ''' </summary>
    Private Sub TxtPerTax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPerTax.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If TxtTaxNo.Visible = True Then
                    TxtTaxNo.Focus()
                ElseIf CmbCostCenter.Visible = False Then
                    CmbType.Focus()
                Else
                    CmbCostCenter.Focus()
                End If
        End Select
    End Sub

    Private Sub TxtTaxNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtTaxNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If CmbCostCenter.Visible = False Then
                    CmbType.Focus()
                Else
                    CmbCostCenter.Focus()
                End If
        End Select
    End Sub

    Private Sub BtnArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnArchive.Click
        BTNARCHIVERECORED()
    End Sub
    ''' <summary>
    ''' Opens the document scanner for the current entry number with FrmR 3, and does nothing while
    ''' the entry number is empty.
    ''' </summary>
    Sub BTNARCHIVERECORED()
        If TxtEntryNo.Text <> "" Then
            Dim STR As New BasicData.FrmScanerDoc
            STR.DocNoR = TxtEntryNo.Text
            STR.FrmR = 3
            STR.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Enter goes into the tax fields when they are shown. Otherwise it goes to the cost center, or
    ''' to the note when the cost center is hidden.
    ''' </summary>
    Private Sub ChAddTax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ChAddTax.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If TxtNetTax.Visible = True Then
                    TxtNetTax.Focus()
                ElseIf CmbCostCenter.Visible = False Then
                    TxtNote.Focus()
                Else
                    CmbCostCenter.Focus()
                End If
        End Select
    End Sub

    Private Sub CmbTypeCard_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbTypeCard.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNote.Focus()

        End Select
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user's choice, so the code setting
    ''' CmbTypeCard.SelectedValue to 0 elsewhere does not call ShowComm.
    ''' </summary>
    Private Sub CmbTypeCard_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTypeCard.SelectionChangeCommitted
        ShowComm()
    End Sub

End Class
