' Handles keyboard navigation, lookup dialogs and the tax arithmetic for the payment voucher form.
' Enter moves focus along a chain of fields and skips the tax number and cost center when they are
' hidden. Left on a lookup combo opens FrmSearchData, and its NOR result becomes the selected
' value. Editing the net amount or the tax percent recomputes the tax portion while saving is
' enabled. The browse button toggles an invoice grid and reloads it from the database into the
' shared Tb1 through the shared Ad1, listing open balances for the current account, branch and
' financial period.
Partial Public Class FrmPaymentVouchers
    Inherits System.Windows.Forms.Form

    Private Sub CmbBank_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBank.SelectionChangeCommitted
        Try
            ' The BankID filter receives the combo's position index, not its value, together with
            ' branch, TypeDoc 2 and FrmValueVoucher 1. Any exception is swallowed, so the previous
            ' check number stays.
            TxtCheckNo.Text = Clsmain.MaxRecord10("ViewAllVouchers_VouchersDetails", "CheckNo", "BankID", CmbBank.SelectedIndex, "BranchID", BranchID, "TypeDoc", "2", "FrmValueVoucher", "1")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnNew_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnNew.KeyUp

        ' Any failure while moving focus is ignored, so a disabled or hidden target never raises
        ' an error.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtID.Focus()

        End Select

    End Sub
    ''' <summary>
    ''' A mouse click jumps to the entry number and selects its text, while Enter on the same button
    ''' goes to TxtID.
    ''' </summary>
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
    Private Sub TxtAccountNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAccountNo.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNet.Focus()
        End Select

    End Sub
    Private Sub DtCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtCheck.Load


    End Sub
    Private Sub TxtAccountNo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAccountNo.Load

    End Sub
    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            ' Enter or Right advances the chain; Left opens the search dialog.
            Case Keys.Enter, Keys.Right
                CmbType.Focus()
            Case Keys.Left
                Dim Fsh As New BasicData.FrmSearchData
                Fsh.Frm = "1"
                Fsh.ShowDialog()
                ' Frm "1" is the same search mode that BtnBrowseAcc_Click uses. A NOR of "0" is
                ' stored as numeric 0, and any other returned string is assigned directly.
                CmbCostCenter.SelectedValue = If(Fsh.NOR = "0", 0, Fsh.NOR)
        End Select

    End Sub
    Private Sub BtnBrowseAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseAcc.Click

        Dim Fsh As New BasicData.FrmSearchData
        Fsh.Frm = "1"
        Fsh.ShowDialog()
        CmbCostCenter.SelectedValue = If(Fsh.NOR = "0", 0, Fsh.NOR)
        CmbCostCenter.Focus()

    End Sub
    Private Sub BtnArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnArchive.Click
        BTNARCHIVERECORED()
    End Sub
    Sub BTNARCHIVERECORED()
        ' The scanner dialog opens only when an entry number exists, and it is passed that number
        ' with FrmR 2.
        If TxtEntryNo.Text <> "" Then
            Dim p As New BasicData.FrmScanerDoc()
            p.DocNoR = TxtEntryNo.Text
            p.FrmR = 2


            p.ShowDialog()
        End If

    End Sub
    Private Sub TxtNetTax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNetTax.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtPerTax.Focus()
        End Select

    End Sub
    Private Sub TxtPerTax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPerTax.KeyUp

        On Error Resume Next

        Select Case e.KeyCode
            Case Keys.Enter
                ' Fallback order is tax number, then cost center, then CmbType.
                If TxtTaxNo.Visible = True Then
                    TxtTaxNo.Focus()
                Else
                    If CmbCostCenter.Visible = True Then
                        CmbCostCenter.Focus()
                    Else
                        CmbType.Focus()
                    End If
                End If
        End Select

    End Sub

    Private Sub TxtTaxNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtTaxNo.KeyUp

        On Error Resume Next

        Select Case e.KeyCode
            Case Keys.Enter
                If CmbCostCenter.Visible = True Then
                    CmbCostCenter.Focus()
                Else
                    CmbType.Focus()
                End If
        End Select
    End Sub

    Private Sub TxtNetTax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNet.TextChanged, TxtPerTax.TextChanged

        ' Recalculation runs only while BtnSave is enabled; otherwise the shown tax amount is left
        ' untouched.
        If BtnSave.Enabled = True Then

            ' A percent above 100 is reset to 0. Setting the text raises this handler again, which
            ' then computes with 0.
            If Val(TxtPerTax.Text) > 100 Then
                TxtPerTax.Text = 0
                TxtPerTax.Focus()
            End If

            ' Extracts the tax contained in a tax-inclusive amount: net / (100 + p) * p. For
            ' example, net 115 at p 15 gives 15; net 100 at p 5 gives 4.7619, which rounds to
            ' 4.76.
            Dim Tv As String = Val(TxtNet.Text) / (100 + Val(TxtPerTax.Text)) * Val(TxtPerTax.Text)
            TxtNetTax.Text = Math.Round(Val(Tv), 2)
        End If
    End Sub

    Private Sub ChAddTax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ChAddTax.KeyUp


        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' This chain ends at TxtNote, unlike the TxtPerTax chain, which ends at CmbType.
                If TxtNetTax.Visible = True Then
                    TxtNetTax.Focus()
                Else
                    If CmbCostCenter.Visible = True Then
                        CmbCostCenter.Focus()
                    Else
                        TxtNote.Focus()
                    End If
                End If
        End Select
    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        ' The grid reloads on every click, including the click that hides it.
        If DataGridView2.Visible = True Then
            DataGridView2.Visible = False
        Else
            DataGridView2.Visible = True
        End If

        FillGridInvoice(Me.TxtAccountNo.Text)
    End Sub
    Private Sub FillGridInvoice(ByVal AccID As String)
        Dim PCName = ""
        ' Only the exact strings ar-Sa and en-Us choose a name column.
        If currentLanguage = "ar-Sa" Then
            PCName = "PCName"
        ElseIf currentLanguage = "en-Us" Then
            PCName = "PCNameEng"
        End If
        ' Sums the voucher amounts already applied to each invoice within the same branch and
        ' period, using FrmValueVoucher 2 and TypeDoc 2, and counts 0 when there are none.
        Dim VouchersAmount As String = "isnull((Select sum(VoucherAmount) from ViewAllVouchers_VouchersDetails where  InvoiceNo=ViewDueDate.InvoiceID and FrmValueVoucher=2 and BranchID=ViewDueDate.BranchID and FinancialID=ViewDueDate.FinancialID and TypeDoc=2),0)"
        ' Lists FrmValue 12 invoices whose remaining balance, rounded to two decimals, is above
        ' zero, oldest first. For example, NetTotal 500 with 320 paid shows 180; with 500 paid the
        ' invoice is excluded.
        Ad1 = New SqlClient.SqlDataAdapter("Select  InvoiceID,DateGr," & PCName & " as PCName,Round((NetTotal-" & VouchersAmount & "),2) as NetTotal from ViewDueDate where AccID =@AccID and BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=12 and Round((NetTotal-" & VouchersAmount & "),2)>0 Order By DateGr", SqlConstring)
        ' A null account becomes an empty string; null branch or financial IDs are sent as DBNull.
        Ad1.SelectCommand.Parameters.AddWithValue("@AccID", If(AccID, ""))
        Ad1.SelectCommand.Parameters.AddWithValue("@BranchID", If(CObj(BranchID), DBNull.Value))
        Ad1.SelectCommand.Parameters.AddWithValue("@FinancialID", If(CObj(FinancialID), DBNull.Value))
        ' The builder is attached to Ad1 so that Ad1 can generate insert, update and delete
        ' commands for Tb1.
        cmd1 = New SqlClient.SqlCommandBuilder(Ad1)
        ' Clearing first stops rows from piling up in the shared Tb1 across repeated clicks.
        Tb1.Clear()
        Ad1.Fill(Tb1)
        DataGridView2.DataSource = Tb1
    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    Private Sub TxtNetTax_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNetTax.TextChanged

    End Sub

    Private Sub TxtBalanceFrom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBalanceFrom.TextChanged

    End Sub

    Private Sub BtnBrowseGaid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseGaid.Click

        ' Passes the same sender and arguments on to the label's click handler.
        LblGaidNo_Click(sender, e)

    End Sub


    Private Sub CmbAccountNameD_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountNameD.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNote.Focus()
            Case Keys.Left
                Dim Fsh As New BasicData.FrmSearchData
                Fsh.Frm = "2"
                Fsh.ShowDialog()
                ' Unlike the cost center lookup, a NOR of "0" leaves the current account selection
                ' unchanged.
                If Fsh.NOR <> "0" Then
                    CmbAccountNameD.SelectedValue = Fsh.NOR
                End If
        End Select

    End Sub

    Private Sub CmbCostCenter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCostCenter.SelectedIndexChanged

    End Sub
End Class
