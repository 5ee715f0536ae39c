' Handles a receipt voucher made of many detail lines, each crediting one account against the
' header account in CmbAccountNameTo. The lines live in the DataTable Tb shown in DGVINVOICE. The
' user fills the entry controls, and BtnAddItem_Click validates them. It then either appends a new
' row to Tb or overwrites the grid row whose index is held in the shared string DeleteROW. A grid
' click sets DeleteROW and copies that row back into the entry controls. The Delete column removes
' the row instead. A second grid, DataGridView2, lists open invoices for the chosen account;
' double-clicking one fills the invoice number, the remaining amount and the salesman details.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms

Partial Public Class FrmReceiptVouchersComposite
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles both actions on a detail line: deleting it or loading it for editing. A click that
    ''' does not delete leaves DeleteROW holding the row index, so the next BtnAddItem_Click edits
    ''' that row instead of adding one.
    ''' </summary>
    Private Sub DGVINVOICE_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellClick
        Try


            Dim str As String
            ' Clears the edit marker first, so a click that exits early never leaves a stale row
            ' index behind.
            DeleteROW = ""


            ' A header click has RowIndex -1, so it exits here with DeleteROW empty and the form
            ' stays in add mode.
            If e.RowIndex < 0 Then Exit Sub
            DeleteROW = e.RowIndex.ToString


            ' Deleting is allowed only while BtnSave is enabled. Declining the prompt resets
            ' DeleteROW, so the clicked row is not treated as being edited.
            If e.ColumnIndex = DGVINVOICE.CurrentRow.Cells("Delete").ColumnIndex Then
                If BtnSave.Enabled = True Then
                    str = MessageBox.Show(Clsmain.GetMsg("DeleteAccN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
                    If str = vbYes Then
                        ' DeleteROW is a string and is converted to Integer here; for example "3"
                        ' removes the fourth row. The total is recomputed afterwards because the
                        ' removed amount no longer counts.
                        DGVINVOICE.Rows.RemoveAt(DeleteROW)
                        DeleteROW = ""
                        ClearText()
                        CmbAccountNameTo.Focus()
                        SUMTotal()
                    Else
                        DeleteROW = ""
                        Exit Sub
                    End If
                End If
            Else

                ' Copies every stored column of the clicked row back into its matching entry
                ' control. These are the same columns EditInvoice and BtnAddItem_Click write, so
                ' the round trip keeps the line's data.
                TxtIDDe.Text = DGVINVOICE.CurrentRow.Cells("ID").Value.ToString

                ' The display name comes from TreeAccount by AccID, using the Arabic or English
                ' name column for currentLanguage. For any other language value the combo text is
                ' left unchanged.
                If currentLanguage = "ar-Sa" Then
                    CmbAccountNameFrom.Text = Clsmain.GetEnter4("TreeAccount", "AccName", "AccID", DGVINVOICE.CurrentRow.Cells("ToAccID").Value.ToString)
                ElseIf currentLanguage = "en-Us" Then
                    CmbAccountNameFrom.Text = Clsmain.GetEnter4("TreeAccount", "AccNameEng", "AccID", DGVINVOICE.CurrentRow.Cells("ToAccID").Value.ToString)
                End If

                TxtAccountNo.Text = DGVINVOICE.CurrentRow.Cells("ToAccID").Value.ToString
                TxtAmount.Text = Math.Round(Val(DGVINVOICE.CurrentRow.Cells("VoucherAmount").Value.ToString), 2)
                TxtCheckNo.Text = DGVINVOICE.CurrentRow.Cells("CheckNo").Value.ToString
                TxtNoteDescriptions.Text = DGVINVOICE.CurrentRow.Cells("VoucherDescriptions").Value.ToString
                DtCheck.Text = DGVINVOICE.CurrentRow.Cells("CheckDate").Value.ToString
                ' A stored cost center of "0" is mapped to the Integer 0 rather than the string
                ' "0", so SelectedValue is matched against a numeric 0.
                CmbCostCenter.SelectedValue = If(DGVINVOICE.CurrentRow.Cells("CostCenterID").Value.ToString = "0", 0, DGVINVOICE.CurrentRow.Cells("CostCenterID").Value.ToString)
                CmbType.SelectedValue = CInt(DGVINVOICE.CurrentRow.Cells("TypeDoc").Value.ToString)
                ' BankID is stored as the bank combo's SelectedIndex, not a key, so it is restored
                ' by position.
                CmbBank.SelectedIndex = DGVINVOICE.CurrentRow.Cells("BankID").Value.ToString
                TxtInvoceNo.Text = DGVINVOICE.CurrentRow.Cells("InvoiceNo").Value.ToString
                TxtPerTax.Text = Math.Round(Val(DGVINVOICE.CurrentRow.Cells("PerTaxExp").Value.ToString), 2)
                TxtNetTax.Text = Math.Round(Val(DGVINVOICE.CurrentRow.Cells("TaxAmountExp").Value.ToString), 2)
                TxtPromissoryID.Text = DGVINVOICE.CurrentRow.Cells("PromissoryID").Value.ToString
                TxtDocPromissoryID.Text = DGVINVOICE.CurrentRow.Cells("DocPromissoryID").Value.ToString
                CmbTypeCard.SelectedValue = If(DGVINVOICE.CurrentRow.Cells("BankCardTypeID").Value.ToString = "0", 0, DGVINVOICE.CurrentRow.Cells("BankCardTypeID").Value.ToString)
                TxtCommAmount.Text = Math.Round(Val(DGVINVOICE.CurrentRow.Cells("ComissCard").Value.ToString), 2)
                'Balance Account 
                BalanceAccountTo(DGVINVOICE.CurrentRow.Cells("ToAccID").Value.ToString)

                ' The tax checkbox is derived from the stored tax amount, not saved separately:
                ' any amount above zero re-checks it.
                If Val(TxtNetTax.Text) > 0 Then
                    ChAddTax.Checked = True
                Else
                    ChAddTax.Checked = False
                End If
                If BtnSave.Enabled = True Then

                    ' A line with PromissoryID above zero has its amount, account and description
                    ' locked while editing is allowed. Other lines unlock these fields again,
                    ' since the previous click may have left them locked.
                    If Val(TxtPromissoryID.Text) > 0 Then
                        TxtAmount.Enabled = False
                        CmbAccountNameFrom.Enabled = False
                        TxtNoteDescriptions.Enabled = False
                    Else
                        TxtAmount.Enabled = True
                        CmbAccountNameFrom.Enabled = True
                        TxtNoteDescriptions.Enabled = True
                    End If
                End If
            End If
            Exit Sub

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Attaching this handler stops the grid from showing its default dialog for cell data errors;
    ''' the body does nothing else.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try
        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    ''' <summary>
    ''' Renumbers the "S" column from 1 across the whole grid each time rows are added. The
    ''' placeholder new row is skipped, so numbering stays continuous after rebinding.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim I As Integer = 1
            For Each row As System.Windows.Forms.DataGridViewRow In DGVINVOICE.Rows
                If row.IsNewRow = False Then
                    row.Cells("S").Value = I
                    I = I + 1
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
    ''' Returns True unless one check fails. Each check shows its message, focuses the offending
    ''' control and stops, so only the first failure is reported.
    ''' </summary>
    Public Function ValidationsData() As Boolean
        ValidationsData = True

        ' Checks the account number rather than the combo text, because TxtAccountNo is what gets
        ' stored in ToAccID.
        If TxtAccountNo.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("TxtAccountNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAccountNo.Focus()
            ValidationsData = False
            Exit Function

        ElseIf TxtAccountNo.Text = CmbAccountNameTo.SelectedValue Then
            MessageBox.Show(Clsmain.GetMsg("SameAccN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAccountNo.Focus()
            ValidationsData = False
            Exit Function

        ElseIf (CmbType.SelectedValue = 2) Then
            ' Document type 2 requires a check number and, below, a check date.
            If TxtCheckNo.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("AddCheckN"), Clsmain.GetMsg("HeaderRepN"))
                TxtCheckNo.Focus()
                ValidationsData = False
                Exit Function
            End If
        End If
        If CmbType.SelectedValue = 2 Then

            ' When no date is typed, the trimmed text of the masked date control is just its
            ' separators, "/  /".
            If DtCheck.Text.Trim = "/  /" Then
                MessageBox.Show(Clsmain.GetMsg("AddCheckDateN"), Clsmain.GetMsg("HeaderRepN"))
                DtCheck.Focus()
                ValidationsData = False
                Exit Function
            End If

        End If
        ' The amount is rounded before comparing, so for example "0.004" rounds to 0 and is
        ' rejected.
        If Math.Round(Val(TxtAmount.Text), 2) <= 0 Then
            MessageBox.Show(Clsmain.GetMsg("AddAmounDocN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAmount.Focus()
            ValidationsData = False
        End If

    End Function

    ''' <summary>
    ''' Recomputes the voucher total by summing VoucherAmount across all grid rows. For example,
    ''' lines of 100.5 and 20.25 give 120.75, which is then formatted by Clsmain.GetDis.
    ''' </summary>
    Private Sub SUMTotal()

        TxtNet.Text = 0
        For Each row As System.Windows.Forms.DataGridViewRow In DGVINVOICE.Rows
            ' The running total is kept in the textbox itself and read back with Val on each pass.
            TxtNet.Text = Val(row.Cells("VoucherAmount").Value) + Val(TxtNet.Text)
        Next
        ' Rounding happens on the raw number before formatting, because the formatted text may no
        ' longer parse cleanly with Val.
        TxtNet.Text = Math.Round(Val(TxtNet.Text), 2)
        TxtNet.Text = Clsmain.GetDis(Val(TxtNet.Text))


    End Sub

    ''' <summary>
    ''' Overwrites the cells of grid row ROW with the current entry controls; BtnAddItem_Click calls
    ''' it when DeleteROW is set. Unlike the add path, ID is written as typed, InvoiceNo keeps its
    ''' text, and BankID is taken from the combo without checking its text.
    ''' </summary>
    Function EditInvoice(ByVal ROW As Integer)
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
            DGVINVOICE.Rows(ROW).Cells("PromissoryID").Value = Val(TxtPromissoryID.Text)
            DGVINVOICE.Rows(ROW).Cells("DocPromissoryID").Value = Val(TxtDocPromissoryID.Text)
            DGVINVOICE.Rows(ROW).Cells("BankCardTypeID").Value = CmbTypeCard.SelectedValue
            DGVINVOICE.Rows(ROW).Cells("ComissCard").Value = Val(TxtCommAmount.Text)


        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Commits the entry controls as a detail line, then resets the entry area and recomputes the
    ''' total.
    ''' </summary>
    Private Sub BtnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddItem.Click
        Dim DocRow As Integer
        DocRow = 0
        Try

            If ValidationsData() = True Then
                ' A non-empty DeleteROW means a row was clicked for editing; otherwise a new row
                ' is appended to Tb.
                If DeleteROW <> "" Then
                    EditInvoice(DeleteROW)
                Else
                    Dim newRow As DataRow = Tb.NewRow
                    ' A line not yet stored has no ID, so 0 is written in its place.
                    If TxtIDDe.Text = "" Then
                        newRow("ID") = 0
                    Else
                        newRow("ID") = TxtIDDe.Text
                    End If
                    newRow("ToAccID") = TxtAccountNo.Text
                    newRow("CheckNo") = Val(TxtCheckNo.Text)
                    newRow("CheckDate") = DtCheck.Text
                    newRow("VoucherAmount") = Val(TxtAmount.Text)
                    newRow("VoucherDescriptions") = TxtNoteDescriptions.Text
                    newRow("CostCenterID") = CmbCostCenter.SelectedValue
                    newRow("TypeDoc") = CmbType.SelectedValue
                    newRow("InvoiceNo") = Val(TxtInvoceNo.Text)
                    ' An empty bank combo stores 0 rather than its SelectedIndex.
                    If CmbBank.Text.Trim <> "" Then
                        newRow("BankID") = CmbBank.SelectedIndex
                    Else
                        newRow("BankID") = 0
                    End If

                    newRow("PerTaxExp") = Val(TxtPerTax.Text)
                    newRow("TaxAmountExp") = Val(TxtNetTax.Text)
                    newRow("PromissoryID") = Val(TxtPromissoryID.Text)
                    newRow("DocPromissoryID") = Val(TxtDocPromissoryID.Text)

                    newRow("BankCardTypeID") = CmbTypeCard.SelectedValue
                    newRow("ComissCard") = Val(TxtCommAmount.Text)
                    Tb.Rows.Add(newRow)
                    ' Tb is rebound after each add so the grid reflects the new row.
                    DGVINVOICE.DataSource = Tb
                End If
                ' These steps run after both adds and edits. DeleteROW is cleared only after
                ' EditInvoice has used it, which returns the form to add mode.
                ClearText()
                SUMTotal()
                FillData()
                DeleteROW = ""
                ChAddTax.Checked = False
                CmbAccountNameFrom.Focus()
                MoveRow(1)


            End If
            ' These run even when validation fails, so the invoice list is hidden and the count
            ' refreshed on every click.
            DataGridView2.Visible = False
            BtnBrowseInvoice.Visible = False
            LblCountNo.Text = DGVINVOICE.Rows.Count

            Exit Sub

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets the entry fields for the next line and sets document type back to 1. Fields not
    ''' listed, such as TxtIDDe and the tax, bank and cost center fields, keep their values;
    ''' BtnAddItem_Click unchecks the tax box itself.
    ''' </summary>
    Public Sub ClearText()
        CmbAccountNameFrom.Text = ""
        TxtAccountNo.Text = ""
        TxtAmount.Text = "0"
        TxtCheckNo.Text = ""
        TxtNoteDescriptions.Text = ""
        CmbType.SelectedValue = 1
        TxtInvoceNo.Text = ""
        TxtPromissoryID.Text = 0
        TxtDocPromissoryID.Text = 0
    End Sub

    ''' <summary>
    ''' Enter moves on to the amount only when an account name is present. F1 opens the account
    ''' search dialog.
    ''' </summary>
    Private Sub CmbAccountNameFrom_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountNameFrom.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If CmbAccountNameFrom.Text.Trim = "" Then
                    CmbAccountNameFrom.Focus()
                Else
                    TxtAmount.Focus()
                End If
            Case Keys.F1
                Dim FrmSearch As New BasicData.FrmSearchData
                FrmSearch.Frm = "2"
                FrmSearch.ShowDialog()
                ' A NOR of "0" is treated as nothing chosen, so the current selection is kept.
                ' Setting SelectedValue fires SelectedIndexChanged, which fills TxtAccountNo.
                If FrmSearch.NOR <> "0" Then
                    CmbAccountNameFrom.SelectedValue = FrmSearch.NOR
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Leaving the account combo offers the invoice browser and hides any open invoice list.
    ''' </summary>
    Private Sub CmbAccountNameFrom_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbAccountNameFrom.Leave
        BtnBrowseInvoice.Visible = True
        DataGridView2.Visible = False

    End Sub

    Private Sub CmbAccountNameFrom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAccountNameFrom.SelectedIndexChanged
        Try

            ' Keeps TxtAccountNo in step with the selected account key. Any failure, such as an
            ' empty selection, is swallowed.
            TxtAccountNo.Text = CmbAccountNameFrom.SelectedValue

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Opens the same search dialog as F1, but assigns NOR without checking for "0".
    ''' </summary>
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        Dim FrmSearch As New BasicData.FrmSearchData
        FrmSearch.Frm = "2"
        FrmSearch.ShowDialog()
        CmbAccountNameFrom.SelectedValue = FrmSearch.NOR
        CmbAccountNameFrom.Focus()

    End Sub


    Private Sub BtnRepuet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRepuet.Click

        NEWRECORD1()
    End Sub

    Private Sub TxtNote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNote.TextChanged


    End Sub

    ''' <summary>
    ''' Shared by the amount and both tax boxes. Only digits, the decimal point and backspace (8)
    ''' get through. More than one point can still be typed; Val then stops at the second, so
    ''' "1.2.3" reads as 1.2.
    ''' </summary>
    Private Sub TxtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAmount.KeyPress, TxtNetTax.KeyPress, TxtPerTax.KeyPress
        If Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9") Then
            Exit Sub
        End If
        If Asc(e.KeyChar) = Asc(".") Or Asc(e.KeyChar) = 8 Then
            Exit Sub
        End If
        ' Marking the key handled keeps the character out of the textbox.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' F3 toggles the tax checkbox, judged by whether TxtNetTax is currently visible. Enter moves
    ''' to the tax amount when it is shown, otherwise toward the document type.
    ''' </summary>
    Private Sub TxtAmount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAmount.KeyUp
        On Error Resume Next

        Select Case e.KeyCode
            Case Keys.F3
                If TxtNetTax.Visible = False Then
                    ChAddTax.Checked = True
                Else
                    ChAddTax.Checked = False
                End If


            Case Keys.Enter
                If TxtNetTax.Visible = True Then
                    TxtNetTax.Focus()
                Else
                    If CmbAccountNameFrom.Text.Trim <> "" Then
                        ' With an account chosen, a zero amount keeps focus here so it can be
                        ' filled in first.
                        If Val(TxtAmount.Text) = 0 Then
                            TxtAmount.Focus()
                        Else
                            CmbType.Focus()
                        End If
                    Else
                        CmbType.Focus()
                    End If
                End If

        End Select
    End Sub

    Private Sub TxtAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmount.TextChanged


    End Sub


    Private Sub TxtCheckNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCheckNo.TextChanged

    End Sub

    ''' <summary>
    ''' Enter jumps to the add button. F1 opens a description picker, and its Des replaces the text
    ''' only when non-empty.
    ''' </summary>
    Private Sub TxtNoteDescriptions_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNoteDescriptions.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnAddItem.Focus()
            Case Keys.F1
                Dim Frm As New BasicData.FrmDetailsDocments
                Frm.Frm = "VouRD"
                Frm.ShowDialog()
                If Frm.Des <> "" Then
                    TxtNoteDescriptions.Text = Frm.Des
                End If
        End Select
    End Sub

    Private Sub TxtNoteDescriptions_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNoteDescriptions.TextChanged

    End Sub
    ''' <summary>
    ''' Enter moves from the account number to the amount.
    ''' </summary>
    Private Sub TxtAccountNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAccountNo.KeyUp
        On Error Resume Next

        Select Case e.KeyCode
            Case Keys.Enter
                TxtAmount.Focus()

        End Select
    End Sub

    Private Sub TxtAccountNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAccountNo.TextChanged


    End Sub

    ''' <summary>
    ''' Toggles the invoice list, but refills it from the current account number on every click,
    ''' even when hiding it.
    ''' </summary>
    Private Sub BtmBrowseInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseInvoice.Click


        If DataGridView2.Visible = True Then
            DataGridView2.Visible = False
        Else
            DataGridView2.Visible = True
        End If
        FillGridInvoice(TxtAccountNo.Text)
    End Sub

    ''' <summary>
    ''' Picking an invoice copies its number and its remaining amount, as computed in
    ''' FillGridInvoice, into the entry line. It then loads that invoice's salesman details.
    ''' </summary>
    Private Sub DataGridView2_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        Try
            TxtInvoceNo.Text = DataGridView2.CurrentRow.Cells("InvoiceID").Value
            TxtAmount.Text = Math.Round(Val(DataGridView2.CurrentRow.Cells("NetTotal").Value), 2)

            DataGridView2.Visible = False
            TxtAmount.Focus()
            ' Runs last, so the salesman fields follow the invoice number just written.
            LoadDispayInvoices(TxtInvoceNo.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the first AllInvoices row matching the invoice ID within the current BranchID and
    ''' FinancialID. It copies the salesman code, provisional invoice number and date into the
    ''' header controls. With no match, these controls are left unchanged.
    ''' </summary>
    Function LoadDispayInvoices(ByVal InvID As String)

        Dim con4 As New SqlClient.SqlConnection
        Dim cmd4 As SqlClient.SqlCommand
        Dim Dr2 As SqlClient.SqlDataReader
        Dim i As Short
        Dim ValueDoc As String
        Try

            ValueDoc = ""
            ' The connection object exists before Try, so the Finally block can always call Close,
            ' even if Open throws.
            con4 = New SqlClient.SqlConnection
            con4.ConnectionString = SqlConstring
            con4.Open()
            cmd4 = New SqlClient.SqlCommand
            cmd4.Connection = con4
            i = 0

            cmd4.CommandText = ("Select * from AllInvoices where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=9 and InvoiceID=@InvID")
            cmd4.Parameters.AddWithValue("@BranchID", BranchID)
            cmd4.Parameters.AddWithValue("@FinancialID", FinancialID)
            cmd4.Parameters.AddWithValue("@InvID", InvID)
            Dr2 = cmd4.ExecuteReader
            ' Only the first matching row is read.
            If Dr2.Read Then

                ' A salesman code of "0" becomes the Integer 0, matching how the cost center and
                ' card type are handled.
                CmbNameSalesman.SelectedValue = If(Dr2("SalesManCode").ToString = "0", 0, Dr2("SalesManCode").ToString)

                TxtSalesmanNo.Text = Dr2("ProvInvNo").ToString
                DTSalesman.Text = Dr2("ProvInvDate").ToString

            End If
            Dr2.Close()
        Catch ex As Exception

        Finally
            con4.Close()
        End Try

    End Function

    ''' <summary>
    ''' Renumbers the "Sr" column of the invoice list in the same way as the "S" column of
    ''' DGVINVOICE.
    ''' </summary>
    Private Sub DataGridView2_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView2.RowsAdded
        Dim I As Integer = 1
        For Each row As System.Windows.Forms.DataGridViewRow In DataGridView2.Rows
            If row.IsNewRow = False Then
                row.Cells("Sr").Value = I
                I = I + 1
            End If

        Next
    End Sub

    ''' <summary>
    ''' Fills Tb1 with invoices of AccID in the current branch and financial year that still have a
    ''' positive balance, ordered by DateGr. The display-name column is spliced into the SQL by
    ''' currentLanguage; the filter values go in as parameters.
    ''' </summary>
    Private Sub FillGridInvoice(ByVal AccID As String)
        Dim PCName = ""
        If currentLanguage = "ar-Sa" Then
            PCName = "PCName"
        ElseIf currentLanguage = "en-Us" Then
            PCName = "PCNameEng"
        End If

        ' Sums VoucherAmount of voucher detail lines pointing at the invoice, with FrmValueVoucher
        ' 2 and TypeDoc 1. isnull turns no matches into 0.
        Dim Payment As String = "isnull((Select sum(VoucherAmount) from ViewAllVouchers_VouchersDetails where  InvoiceNo=ViewDueDate.InvoiceID and FrmValueVoucher=2 and BranchID=ViewDueDate.BranchID and FinancialID=ViewDueDate.FinancialID and TypeDoc=1),0)"
        ' The remaining balance is NetTotal minus that sum, rounded to 2 places. For example, 500
        ' - 120 = 380 is listed, while 500 - 500 = 0 is filtered out by the >0 condition.
        Ad1 = New SqlClient.SqlDataAdapter("Select  InvoiceID," & PCName & " as PCName,Round((NetTotal-" & Payment & "),2) as NetTotal from ViewDueDate where AccID =@AccID and BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=9 and Round((NetTotal-" & Payment & "),2)>0 Order By DateGr", SqlConstring)
        Ad1.SelectCommand.Parameters.AddWithValue("@AccID", AccID)
        Ad1.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
        Ad1.SelectCommand.Parameters.AddWithValue("@FinancialID", FinancialID)
        cmd1 = New SqlClient.SqlCommandBuilder(Ad1)
        ' Tb1 is cleared before the first fill, so earlier results do not pile up.
        Tb1.Clear()
        Ad1.Fill(Tb1)
        DataGridView2.DataSource = Tb1

        'FILL INVOICE FROM AllInvoice
        If AccID = Clsmain.GetEnter4("MainAccCompany", "AccountID", "AccountValue", "19") Then


            ' When AccID equals the account stored in MainAccCompany for AccountValue "19", more
            ' rows are appended to Tb1 without clearing it. These come from ViewAllInvoice for the
            ' whole branch and year with PayType 0, not filtered by account.
            Dim Payment1 As String = "isnull((Select sum(VoucherAmount) from ViewAllVouchers_VouchersDetails where  InvoiceNo=ViewAllInvoice.InvoiceID and FrmValueVoucher=2 and BranchID=ViewAllInvoice.BranchID and FinancialID=ViewAllInvoice.FinancialID And TypeDoc=1),0)"
            Dim CheckPayment As String = "isnull((Select sum(VoucherAmount) from ViewAllVouchers_VouchersDetails where  InvoiceNo=ViewAllInvoice.InvoiceID and FrmValueVoucher=1 and BranchID=ViewAllInvoice.BranchID and FinancialID=ViewAllInvoice.FinancialID),0)"
            Dim ReturnSales As String = "isnull((Select sum(NetInv) from AllInvoices where  ReturnInvoiceID=ViewAllInvoice.InvoiceID and FrmValue=10 and BranchID=ViewAllInvoice.BranchID and FinancialID=ViewAllInvoice.FinancialID and PayType =0),0)"
            Dim ReturnSales1 As String = "isnull((Select sum(NetInv) from AllInvoices where  ReturnInvoiceID=ViewAllInvoice.InvoiceID and FrmValue=10 and BranchID=ViewAllInvoice.BranchID and FinancialID=ViewAllInvoice.FinancialID),0)"
            ' The balance is RemainInv - ReturnSales1 - CheckPayment + ReturnSales - Payment1. For
            ' example, with 1000 remaining, 200 in all linked FrmValue 10 rows (150 of them
            ' PayType 0), 100 in FrmValueVoucher 1 and 300 in receipts, it is 1000 - 200 - 100 +
            ' 150 - 300 = 550.
            Ad1 = New SqlClient.SqlDataAdapter("Select  InvoiceID," & PCName & " as PCName,Round((RemainInv-" & ReturnSales1 & "-" & CheckPayment & "+" & ReturnSales & "-" & Payment1 & "),2) as NetTotal from ViewAllInvoice where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=9 and PayType=0 and Round((RemainInv-" & ReturnSales1 & "-" & CheckPayment & "+" & ReturnSales & "-" & Payment1 & "),2)>0 Order By DateGr", SqlConstring)
            Ad1.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
            Ad1.SelectCommand.Parameters.AddWithValue("@FinancialID", FinancialID)
            cmd1 = New SqlClient.SqlCommandBuilder(Ad1)

            ' Fill adds to the rows already in Tb1 from the first query.
            Ad1.Fill(Tb1)
            DataGridView2.DataSource = Tb1
        End If
    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub
End Class
