' Builds the detail lines of a composite payment voucher: the user fills in an account, amount,
' optional tax, check data and invoice, and the add button either appends a row to the in-memory
' table Tb shown in DGVINVOICE or edits the row named by DeleteROW. Key handlers move focus along
' the entry fields, and Insert opens lookup dialogs. The invoice browser fills DataGridView2 with
' the chosen account's invoices that still have an open balance. Double-clicking one of them
' copies its number and remaining amount into the entry fields. The tax share is recalculated from
' the amount and percentage only while BtnSave is enabled.
Imports BasicData
Imports System.Data.SqlClient
Partial Public Class FrmPaymentVouchersComposite
    Inherits System.Windows.Forms.Form

    Private Sub BtnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddItem.Click
        Dim i As Integer = 0
        Try
            ' Nothing is added or edited unless ValidationsData passes, but the grid is still
            ' hidden and the count is still refreshed below.
            If ValidationsData() Then
                ' A non-empty DeleteROW means a grid row was picked for editing, so EditInvoice
                ' updates it instead of appending; it is reset to "" after the add so the next add
                ' appends again.
                If DeleteROW <> "" Then
                    EditInvoice(DeleteROW)
                Else
                    Dim r As DataRow = Tb.NewRow
                    ' An empty detail ID is stored as 0.
                    If TxtIDDe.Text = "" Then
                        r.Item("ID") = 0
                    Else
                        r.Item("ID") = TxtIDDe.Text
                    End If
                    r.Item("ToAccID") = TxtAccountNo.Text
                    ' Val gives 0 for empty or non-numeric text and reads only the leading number,
                    ' so "12a" becomes 12.
                    r.Item("CheckNo") = Val(TxtCheckNo.Text)
                    r.Item("CheckDate") = DtCheck.Text
                    r.Item("VoucherAmount") = Val(TxtAmount.Text)
                    r.Item("VoucherDescriptions") = TxtNoteDescriptions.Text
                    r.Item("CostCenterID") = CmbCostCenter.SelectedValue
                    r.Item("TypeDoc") = CmbType.SelectedValue
                    r.Item("InvoiceNo") = Val(TxtInvoceNo.Text)
                    If CmbBank.Text.Trim <> "" Then
                        ' Stores the position of the chosen bank in the combo list; an empty bank
                        ' text stores 0.
                        r.Item("BankID") = CmbBank.SelectedIndex
                    Else
                        r.Item("BankID") = 0
                    End If
                    r.Item("PerTaxExp") = Val(TxtPerTax.Text)
                    r.Item("TaxAmountExp") = Val(TxtNetTax.Text)

                    Tb.Rows.Add(r)
                    DGVINVOICE.DataSource = Tb
                End If
                ' Follow-up order after a successful add: clear the inputs, recompute totals,
                ' refresh, clear the edit marker, then untick tax, which through
                ' ChAddTax_CheckedChanged hides the tax fields.
                ClearText()
                SUMTotal()
                FillData()
                DeleteROW = ""
                ChAddTax.Checked = False
                CmbAccountNameFrom.Focus()
                PaymentBank()
                MoveRow(+1)
            End If
            DataGridView2.Visible = False
            BtnBrowseInvoice.Visible = False
            LblCountNo.Text = DGVINVOICE.Rows.Count

        Catch ex As Exception
            ' Any failure while building or adding the row is shown to the user, and the remaining
            ' steps are skipped.
            MsgBox(ex.Message)
        End Try
    End Sub
    Sub ClearText()
        CmbAccountNameFrom.Text = ""
        TxtAccountNo.Text = ""
        TxtAmount.Text = "0"
        TxtCheckNo.Text = ""
        TxtNoteDescriptions.Text = ""
        ' The document type goes back to value 1 for the next line.
        CmbType.SelectedValue = 1
        TxtInvoceNo.Text = ""
    End Sub
    Private Sub CmbAccountNameFrom_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountNameFrom.KeyUp
        ' On Error Resume Next ignores failures such as setting a SelectedValue that the combo
        ' does not contain.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                If CmbAccountNameFrom.Text.Trim = "" Then
                    CmbAccountNameFrom.Focus()
                Else
                    TxtAmount.Focus()
                End If

            Case Keys.Insert
                Dim x As New FrmSearchData
                x.Frm = "2"
                x.ShowDialog()
                ' A NOR of "0" means the search dialog returned no choice. Any other value selects
                ' the account, and through SelectedIndexChanged it also fills TxtAccountNo.
                If x.NOR <> "0" Then
                    CmbAccountNameFrom.SelectedValue = x.NOR
                End If
        End Select
    End Sub
    Private Sub CmbAccountNameFrom_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbAccountNameFrom.Leave
        BtnBrowseInvoice.Visible = True
        DataGridView2.Visible = False
    End Sub

    Private Sub CmbAccountNameFrom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAccountNameFrom.SelectedIndexChanged

        Try
            ' Errors while copying the account number are ignored, and the previous number is left
            ' in place.
            TxtAccountNo.Text = CmbAccountNameFrom.SelectedValue
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        Dim y As New FrmSearchData
        y.Frm = "2"
        y.ShowDialog()
        If y.NOR <> "0" Then
            CmbAccountNameFrom.SelectedValue = y.NOR
        End If
        CmbAccountNameFrom.Focus()
    End Sub

    Private Sub BtnRepuet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRepuet.Click
        NEWRECORD1()
    End Sub
    Private Sub TxtNote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNote.TextChanged

    End Sub
    Private Sub TxtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAmount.KeyPress, TxtNetTax.KeyPress, TxtPerTax.KeyPress
        ' Typed keys are limited to digits (codes 48–57), the period (46) and backspace (8); every
        ' other key is suppressed by setting Handled.
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then Exit Sub
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8) Then Exit Sub
        e.Handled = True
    End Sub
    Private Sub TxtAmount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAmount.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            ' Insert toggles tax entry: it ticks ChAddTax when the tax field is hidden and unticks
            ' it when it is visible.
            Case Keys.Insert
                If TxtNetTax.Visible <> True Then
                    ChAddTax.Checked = True
                Else
                    ChAddTax.Checked = False

                End If

            Case Keys.Enter
                ' On Enter, a visible tax field receives focus. Otherwise focus stays on the
                ' amount only when an account is chosen and the amount is 0; in every other case
                ' it moves to the type combo.
                If TxtNetTax.Visible Then
                    TxtNetTax.Focus()
                Else

                    If CmbAccountNameFrom.Text.Trim = "" Then
                        CmbType.Focus()
                    Else
                        If Val(TxtAmount.Text) = 0 Then
                            TxtAmount.Focus()
                        Else
                            CmbType.Focus()
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TxtAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmount.TextChanged

    End Sub
    Private Sub TxtCheckNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCheckNo.TextChanged

    End Sub


    Private Sub TxtNoteDescriptions_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNoteDescriptions.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnAddItem.Focus()
            Case Keys.Insert
                Dim x As New FrmDetailsDocments
                x.Frm = "VouPD"
                x.ShowDialog()
                ' An empty Des means no description was picked, so the typed text is kept.
                If x.Des <> "" Then
                    TxtNoteDescriptions.Text = x.Des
                End If
        End Select
    End Sub
    Private Sub TxtNoteDescriptions_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNoteDescriptions.TextChanged

    End Sub
    Private Sub TxtAccountNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAccountNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtAmount.Focus()
        End Select
    End Sub
    Private Sub TxtAccountNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAccountNo.TextChanged

    End Sub

    Private Sub BtnArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnArchive.Click
        BTNARCHIVERECORED()
    End Sub
    Sub BTNARCHIVERECORED()
        ' The scanner dialog opens only after the voucher has an entry number, which it receives
        ' as DocNoR.
        If TxtEntryNo.Text <> "" Then
            Dim x As New FrmScanerDoc
            x.DocNoR = TxtEntryNo.Text
            x.FrmR = 2
            x.ShowDialog()
        End If
    End Sub
    Private Sub TxtPerTax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPerTax.TextChanged

    End Sub
    Private Sub TxtNetTax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNetTax.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbType.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Runs on changes to both the amount and the percentage. The amount is treated as including
    ''' tax, so the tax share is amount / (100 + pct) × pct.
    ''' </summary>
    Private Sub TxtNetTax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmount.TextChanged, TxtPerTax.TextChanged
        If BtnSave.Enabled = True Then
            ' A percentage above 100 is reset to 0, and that change runs this handler again with
            ' pct 0.
            If Val(TxtPerTax.Text) > 100 Then
                TxtPerTax.Text = 0
                TxtPerTax.Focus()
            End If
            ' Example: amount 115 with pct 15 gives 115 / 115 × 15 = 15.00; a pct of 0 gives a tax
            ' of 0.
            Dim Net As String = Val(TxtAmount.Text) / (100 + Val(TxtPerTax.Text)) * Val(TxtPerTax.Text)
            TxtNetTax.Text = Math.Round(Val(Net), 2)
        End If
    End Sub
    Private Sub ChAddTax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChAddTax.CheckedChanged
        If BtnSave.Enabled = True Then
            ' While saving is enabled, ticking loads the rate from PerAm and unticking sets it to
            ' 0. The visibility below changes whether or not saving is enabled.
            If ChAddTax.Checked = True Then
                TxtPerTax.Text = Val(PerAm)
            Else
                TxtPerTax.Text = 0
            End If
        End If
        If ChAddTax.Checked = True Then
            Label15.Visible = True
            TxtNetTax.Visible = True
            TxtPerTax.Visible = True
        Else
            Label15.Visible = False
            TxtNetTax.Visible = False
            TxtPerTax.Visible = False
        End If
    End Sub
    Private Sub BtnBrowseInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseInvoice.Click
        ' Each click toggles the grid's visibility, but the invoice list is refilled for the
        ' current account number either way.
        If DataGridView2.Visible Then
            DataGridView2.Visible = False
        Else
            DataGridView2.Visible = True
        End If
        FillGridInvoice(TxtAccountNo.Text)
    End Sub

    Private Sub DataGridView2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        Try
            ' The invoice number and its remaining balance, rounded to 2 decimals, become the
            ' voucher line's invoice and amount.
            TxtInvoceNo.Text = DataGridView2.CurrentRow.Cells("InvoiceID").Value
            TxtAmount.Text = Math.Round(Val(DataGridView2.CurrentRow.Cells("NetTotal").Value), 2)
            DataGridView2.Visible = False
            TxtAmount.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridView2_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView2.RowsAdded
        ' After every addition the Sr column is renumbered from 1, skipping the new-row
        ' placeholder, so the numbers stay consecutive.
        Dim i As Integer = 1
        For Each srow As DataGridViewRow In DataGridView2.Rows
            If srow.IsNewRow = False Then
                srow.Cells("Sr").Value = i
                i = i + 1
            End If

        Next
    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub
    Private Sub FillGridInvoice(ByVal AccID As String)
        Dim DescValue As String = ""
        Dim NetTotal As String
        ' The subquery adds up VoucherAmount from earlier voucher details for the same invoice,
        ' branch and financial period with FrmValueVoucher=2 and TypeDoc=2. isnull turns "no
        ' earlier vouchers" into 0.
        NetTotal = "isnull((Select sum(VoucherAmount) from ViewAllVouchers_VouchersDetails where  InvoiceNo=ViewDueDate.InvoiceID and FrmValueVoucher=2 and BranchID=ViewDueDate.BranchID and FinancialID=ViewDueDate.FinancialID and TypeDoc=2),0)"
        ' Picks the Arabic or English name column, which is aliased to PCName in the query.
        If currentLanguage = "ar-Sa" Then
            DescValue = "PCName"
        ElseIf currentLanguage = "en-Us" Then
            DescValue = "PCNameEng"
        End If
        ' Only FrmValue=12 invoices whose rounded remaining balance is above 0 are listed, oldest
        ' DateGr first. For example, a NetTotal of 1000 with 400 already paid shows 600, and a
        ' fully paid invoice is left out.
        Ad1 = New SqlDataAdapter("Select  InvoiceID," & DescValue & " as PCName,Round((NetTotal-" & NetTotal & "),2) as NetTotal from ViewDueDate where AccID =@AccID and BranchID=" & BranchID & " and FinancialID=" & FinancialID & " and FrmValue=12 and Round((NetTotal-" & NetTotal & "),2)>0 Order By DateGr", SqlConstring)
        ' A Nothing account is sent as an empty string.
        Ad1.SelectCommand.Parameters.AddWithValue("@AccID", If(AccID, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        ' Tb1 is cleared before the fill so that invoices from an earlier account do not pile up.
        Tb1.Clear()
        Ad1.Fill(Tb1)
        DataGridView2.DataSource = Tb1
    End Sub

    Private Sub BtnBrowseGaid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBrowseGaid.Click
        ' The button does the same thing as clicking the LblGaidNo label.
        LblGaidNo_Click(sender, e)
    End Sub

End Class
