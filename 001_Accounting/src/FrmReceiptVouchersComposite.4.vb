' Reacts to input on a receipt voucher form: moving focus between fields on Enter or Down, turning
' the salesman fields on or off, working out the tax part of an amount, and opening the archive,
' promissory voucher and related windows. Most value-changing handlers act only while BtnSave is
' enabled, but the tax fields are shown or hidden whether or not it is.
Partial Public Class FrmReceiptVouchersComposite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handling DataError stops the grid from showing its default error dialog; the error itself is
    ''' ignored.
    ''' </summary>
    Private Sub DataGridView2_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView2.DataError
        Try

        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub
    Sub SalesManEnab()
        ' A selected value of 0 disables both the salesman number and the salesman date; any other
        ' value enables both.
        If CmbNameSalesman.SelectedValue = 0 Then TxtSalesmanNo.Enabled = False : DTSalesman.Enabled = False Else TxtSalesmanNo.Enabled = True : DTSalesman.Enabled = True
    End Sub
    Private Sub CmbNameSalesman_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNameSalesman.SelectedIndexChanged
        If BtnSave.Enabled = True Then SalesManEnab()
    End Sub

    Private Sub TxtInvoceNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtInvoceNo.KeyUp
        ' Errors from moving focus are ignored, so a key press never raises an error.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                CmbAccountNameFrom.Focus()
        End Select
    End Sub

    Private Sub TxtInvoceNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInvoceNo.TextChanged

    End Sub

    Private Sub TxtSalesmanNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSalesmanNo.TextChanged

    End Sub

    Private Sub BtnArchive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnArchive.Click
        BTNARCHIVERECORED()
    End Sub
    Sub BTNARCHIVERECORED()
        ' Without an entry number there is no document to attach scans to, so nothing opens.
        If TxtEntryNo.Text <> "" Then
            Dim v As New BasicData.FrmScanerDoc
            v.DocNoR = TxtEntryNo.Text
            v.FrmR = 3
            v.ShowDialog()
        End If
    End Sub
    Private Sub TxtNetTax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNetTax.KeyUp
        On Error Resume Next
        Select Case e.KeyCode

            Case Keys.Down, Keys.Enter
                CmbType.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Treats TxtAmount as already including tax and pulls out the tax part. For example, amount
    ''' 115 at 15 percent gives 115 / 115 * 15 = 15. A rate above 100 is reset to 0 before the
    ''' calculation.
    ''' </summary>
    Private Sub TxtNetTax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmount.TextChanged, TxtPerTax.TextChanged
        If BtnSave.Enabled = True Then
            If Val(TxtPerTax.Text) > 100 Then
                TxtPerTax.Text = 0
                TxtPerTax.Focus()
            End If
            Dim Per As String = Val(TxtAmount.Text) / (100 + Val(TxtPerTax.Text)) * Val(TxtPerTax.Text)
            TxtNetTax.Text = Math.Round(Val(Per), 2)
        End If
    End Sub
    Private Sub ChAddTax_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChAddTax.CheckedChanged
        If BtnSave.Enabled = True Then
            ' Ticking the box loads the PerAm rate, and unticking it sets the rate to 0, which
            ' recalculates the tax through the text-changed handler.
            If ChAddTax.Checked = True Then TxtPerTax.Text = Val(PerAm) Else TxtPerTax.Text = 0
        End If
        If ChAddTax.Checked = True Then
            Label19.Visible = True : TxtNetTax.Visible = True
            TxtPerTax.Visible = True
        Else
            Label19.Visible = False : TxtNetTax.Visible = False
            TxtPerTax.Visible = False
        End If
    End Sub

    Private Sub LblPorNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblPorNo.Click
        ' A label text of "0" means no promissory voucher is linked.
        If LblPorNo.Text = "0" Then
            Exit Sub
        Else
            If ClsPer.HasPermission(PermissionString, 679) = True Then
                Dim p As New FrmPromissoryVouchers
                ' A stored width of "0" keeps the form's default width.
                If Clsmain.GetSizeWForm("Vou") <> "0" Then p.Width = Clsmain.GetSizeWForm("Vou")
                p.GetTypeAddj(0, LblPorNo.Text)
                p.MdiParent = Me.MdiParent
                p.Show()
            End If

        End If
    End Sub

    Private Sub BtnBrowseGaid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBrowseGaid.Click
        ' Runs the LblGaidNo click handler, so both controls do the same thing.
        LblGaidNo_Click(sender, e)
    End Sub
End Class
