' Handles tax and cost-center input on the discount voucher form. The tax check box shows or hides
' the tax fields and, while BtnSave is enabled, also refills the tax percentage and tax number.
' The browse button and the Ctrl key both open FrmSearchData in mode "1" and copy its NOR result
' into CmbCostCenter.
Imports BasicData

Partial Public Class FrmDiscountVouchers
    Inherits System.Windows.Forms.Form

    Private Sub ChAddTax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChAddTax.CheckedChanged
        ' Values are rewritten only while BtnSave is enabled; the visibility block below runs in
        ' every case.
        If BtnSave.Enabled = True Then
            If ChAddTax.Checked = True Then
                ' Val gives 0 when PerAm does not start with a number, so the percentage falls
                ' back to 0.
                TxtPerTax.Text = Val(PerAm)
            Else
                TxtPerTax.Text = 0
            End If
            ' The tax number is refreshed on each toggle, checked or not, from Clsmain.GetEnter4
            ' with the current account number.
            TxtTaxNo.Text = Clsmain.GetEnter4("TreeAccount", "TaxNo", "AccID", TxtAccountNo.Text)
        End If
        If ChAddTax.Checked = True Then
            Label4.Visible = True
            TxtNetTax.Visible = True
            TxtPerTax.Visible = True
            Label6.Visible = True
            LblTaxNo.Visible = True
            TxtTaxNo.Visible = True
        Else
            Label4.Visible = False
            TxtNetTax.Visible = False
            TxtPerTax.Visible = False
            Label6.Visible = False
            LblTaxNo.Visible = False
            TxtTaxNo.Visible = False
        End If
    End Sub

    Private Sub ChAddTax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ChAddTax.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter goes to the tax amount if it is shown, else to the salesman combo if
                ' visible, else to the note; Focus errors are ignored.
                If TxtNetTax.Visible Then
                    TxtNetTax.Focus()
                Else
                    If CmbNameSalesman.Visible = False Then
                        TxtNote.Focus()
                    Else
                        CmbNameSalesman.Focus()
                    End If
                End If
        End Select
    End Sub

    Private Sub TxtTaxNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTaxNo.TextChanged

    End Sub

    Private Sub CmbNameSalesman_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbNameSalesman.SelectedIndexChanged

    End Sub

    Private Sub BtnBrowseGaid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseGaid.Click
        LblGaidNo_Click(sender, e)
    End Sub

    Private Sub TxtAccountNo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAccountNo.Load

    End Sub

    Private Sub BtnBrowseAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseAcc.Click
        Dim Frm As New FrmSearchData
        Frm.Frm = "1"
        Frm.ShowDialog()
        ' A NOR of "0" means nothing was chosen and sets SelectedValue to 0, unlike the Ctrl-key
        ' search below.
        CmbCostCenter.SelectedValue = If(Frm.NOR = "0", 0, Frm.NOR)
        CmbCostCenter.Focus()
    End Sub

    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNote.Focus()
            Case Keys.ControlKey
                Dim Frm As New FrmSearchData
                Frm.Frm = "1"
                Frm.ShowDialog()
                ' Here a "0" result keeps the current cost center.
                If Frm.NOR <> "0" Then CmbCostCenter.SelectedValue = Frm.NOR
        End Select
    End Sub

    Private Sub CmbCostCenter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCostCenter.SelectedIndexChanged

    End Sub
End Class
