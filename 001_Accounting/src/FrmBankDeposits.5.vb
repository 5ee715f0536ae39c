' Keeps a grid of bank deposit lines in step with the entry controls above it. BtnAddItem checks
' the inputs with ValidationsData. It then either adds a new row to the table Tb, which is bound
' to DGVINVOICE, or overwrites the grid row whose index is held in DeleteROW. After that it clears
' the inputs and recomputes the net total shown in TxtNet. Key handlers move focus through the
' fields on Enter and open lookup dialogs on F2. Other handlers open an archive-scanning dialog
' for the entry number and a promissory voucher form for the linked payment number.
Imports System.Data.SqlClient
Imports System.Data.Sql

Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine

Imports System.ComponentModel.BackgroundWorker
Imports System.Runtime.InteropServices
Imports System.Windows.Forms


Partial Public Class FrmBankDeposits
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the total from every grid row's VoucherAmount. The running sum goes back through
    ''' the text box on each pass, and Val turns empty or non-numeric cells into 0. For example,
    ''' rows of 10.5 and 20.25 sum to 30.75 and round to 30.75. The rounded value is then passed
    ''' through Clsmain.GetDis for display.
    ''' </summary>
    Private Sub SUMTotal()
        TxtNet.Text = 0
        For Each row As DataGridViewRow In DGVINVOICE.Rows
            TxtNet.Text = Val(row.Cells("VoucherAmount").Value) + Val(TxtNet.Text)
        Next
        TxtNet.Text = Math.Round(Val(TxtNet.Text), 2)
        TxtNet.Text = Clsmain.GetDis(Val(TxtNet.Text))
    End Sub

    ''' <summary>
    ''' Writes the entry controls back into an existing grid row and returns True. If anything
    ''' throws, such as an index outside the rows, it shows the message and returns False. Columns
    ''' not listed here, such as CostCenterID and InvoiceNo, keep their current values. ID is copied
    ''' exactly as typed, so it is not turned into 0 the way the add path does it.
    ''' </summary>
    Function EditInvoice(ByVal ROW As Integer)
        Try
            DGVINVOICE.Rows(ROW).Cells("ID").Value = TxtIDDe.Text
            DGVINVOICE.Rows(ROW).Cells("ToAccID").Value = TxtAccountNo.Text
            DGVINVOICE.Rows(ROW).Cells("CheckNo").Value = Val(TxtCheckNo.Text)
            DGVINVOICE.Rows(ROW).Cells("CheckDate").Value = DtCheck.Text
            DGVINVOICE.Rows(ROW).Cells("VoucherAmount").Value = Val(TxtAmount.Text)
            DGVINVOICE.Rows(ROW).Cells("VoucherDescriptions").Value = TxtNoteDescriptions.Text
            '--------------------------------------
            DGVINVOICE.Rows(ROW).Cells("StatsPay").Value = CmbTypeStats.SelectedValue
            ' BankID takes the combo's list position (-1 when nothing is selected), while StatsPay
            ' above takes the selected value.
            DGVINVOICE.Rows(ROW).Cells("BankID").Value = CmbBank.SelectedIndex
            Return True
        Catch Ex As Exception
            MsgBox(Ex.Message)
            Return False
        End Try
    End Function

    Private Sub BtnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddItem.Click
        Dim x As Integer = 0
        Try
            If ValidationsData() = True Then
                ' A non-empty DeleteROW means a grid row is being edited. It holds that row's
                ' index as text, which is converted to Integer for EditInvoice.
                If DeleteROW <> "" Then
                    If EditInvoice(DeleteROW) = False Then Exit Sub
                Else
                    Dim r As DataRow = Tb.NewRow()
                    ' A blank detail ID is stored as 0, which marks the line as new.
                    If TxtIDDe.Text = "" Then
                        r("ID") = 0
                    Else
                        r("ID") = TxtIDDe.Text
                    End If
                    r("ToAccID") = TxtAccountNo.Text
                    r("CheckNo") = Val(TxtCheckNo.Text)
                    r("CheckDate") = DtCheck.Text
                    r("VoucherAmount") = Val(TxtAmount.Text)
                    r("VoucherDescriptions") = TxtNoteDescriptions.Text
                    ' Fields with no input control on this form start at 0.
                    r("CostCenterID") = 0

                    r("StatsPay") = CmbTypeStats.SelectedValue

                    r("InvoiceNo") = 0
                    r("BankID") = CmbBank.SelectedIndex
                    r("PerTaxExp") = 0
                    r("TaxAmountExp") = 0

                    Tb.Rows.Add(r)

                    DGVINVOICE.DataSource = Tb
                End If
                ClearText()
                SUMTotal()
                FillData()

                ' Clearing DeleteROW puts the form back in add mode, so the next click appends a
                ' row instead of overwriting one.
                DeleteROW = ""
                CmbAccountNameFrom.Focus()
                MoveRow(1)
            End If

            ' Runs whether or not validation passed.
            Call GetCountDoc()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Public Sub ClearText()
        CmbAccountNameFrom.Text = ""
        TxtAccountNo.Text = ""
        TxtAmount.Text = "0"
        TxtCheckNo.Text = ""
        TxtNoteDescriptions.Text = ""
        ' Resets the status combo to the item whose value is 1.
        CmbTypeStats.SelectedValue = 1
    End Sub

    Private Sub CmbAccountNameFrom_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountNameFrom.KeyUp
        ' On Error Resume Next skips any failure here, for example a dialog member that cannot be
        ' read.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter moves on to the amount only when an account name has been typed; otherwise
                ' focus stays on the account field.
                If CmbAccountNameFrom.Text.Trim = "" Then
                    CmbAccountNameFrom.Focus()
                Else
                    TxtAmount.Focus()
                End If
            Case Keys.F2

                Dim AddNewOptions As New BasicData.FrmSearchData
                AddNewOptions.Frm = "2"
                AddNewOptions.ShowDialog()
                ' A result of "0" means the search dialog closed without a choice. Setting
                ' SelectedValue raises SelectedIndexChanged, which copies the account number into
                ' TxtAccountNo.
                If AddNewOptions.NOR <> "0" Then
                    CmbAccountNameFrom.SelectedValue = AddNewOptions.NOR
                End If
        End Select
    End Sub

    Private Sub CmbAccountNameFrom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAccountNameFrom.SelectedIndexChanged
        Try
            ' Any conversion failure is swallowed, for example while the combo is being bound and
            ' SelectedValue is not yet a usable value.
            TxtAccountNo.Text = CmbAccountNameFrom.SelectedValue
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same account lookup as F2 in the account combo, but focus always returns to the combo
    ''' afterwards.
    ''' </summary>
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        Dim AddNewOptions As New BasicData.FrmSearchData
        AddNewOptions.Frm = "2"
        AddNewOptions.ShowDialog()
        If AddNewOptions.NOR <> "0" Then
            CmbAccountNameFrom.SelectedValue = AddNewOptions.NOR
        End If
        CmbAccountNameFrom.Focus()

    End Sub
    Private Sub TxtNote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNote.TextChanged

    End Sub

    Private Sub TxtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAmount.KeyPress
        ' Lets through digits (codes 48 to 57), the decimal point (46) and Backspace (8). Setting
        ' Handled discards any other key, so typing "a" leaves the text unchanged.
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
            Exit Sub
        End If
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8) Then
            Exit Sub
        End If
        e.Handled = True

    End Sub

    Private Sub TxtAmount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAmount.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' An amount that Val reads as zero, such as "0.00", keeps focus in the amount box,
                ' so Enter only moves to the bank once there is a real amount.
                If Val(TxtAmount.Text) = 0 Then
                    TxtAmount.Focus()
                Else
                    CmbBank.Focus()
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
                CmbTypeStats.Focus()
            ' F2 opens the stored-descriptions picker with the key "VouBD". A non-empty pick
            ' replaces the current description text.
            Case Keys.F2

                Dim AddNewOptions As New BasicData.FrmDetailsDocments
                AddNewOptions.Frm = "VouBD"
                AddNewOptions.ShowDialog()
                If AddNewOptions.Des <> "" Then
                    TxtNoteDescriptions.Text = AddNewOptions.Des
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

    ''' <summary>
    ''' Has no Handles clause, so it runs only if it is attached elsewhere.
    ''' </summary>
    Private Sub DataGridView2_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
        Try

        Catch Ex As Exception
            Ex.ToString()
        End Try

    End Sub

    Private Sub BtnArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnArchive.Click
        BTNARCHIVERECORED()
    End Sub

    Sub BTNARCHIVERECORED()
        ' Archiving needs a saved entry number. With an empty number nothing opens.
        If TxtEntryNo.Text <> "" Then
            Dim AddNewOptions As New BasicData.FrmScanerDoc
            AddNewOptions.DocNoR = TxtEntryNo.Text
            ' Passes the code 10 together with the entry number to the scanner dialog.
            AddNewOptions.FrmR = 10
            AddNewOptions.ShowDialog()
        End If
    End Sub

    Private Sub LblPorNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblNoPay.Click
        ' Opens the linked promissory voucher only when the label holds a number other than "0"
        ' and the user has permission 679.
        If LblNoPay.Text <> "0" Then
            If ClsPer.HasPermission(PermissionString, 679) = True Then

                Dim Frm As New FrmPromissoryVouchers

                ' A stored width of "0" means no saved size, so the voucher form keeps its default
                ' width.
                If Clsmain.GetSizeWForm("Vou") <> "0" Then
                    Frm.Width = Clsmain.GetSizeWForm("Vou")
                End If

                Frm.GetTypeAddj(0, LblNoPay.Text)
                ' The voucher form opens as a sibling MDI child of the same parent window, not as
                ' a modal dialog.
                Frm.MdiParent = Me.MdiParent
                Frm.Show()
            End If
        End If

    End Sub

    Private Sub CmbNameSalesman_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbNameSalesman.SelectedIndexChanged

    End Sub


    Private Sub CmbTypeStats_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTypeStats.SelectedIndexChanged

    End Sub

    Private Sub BtnRepuet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRepuet.Click
        NEWRECORD1()
    End Sub

    Private Sub BtnBrowseGaid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseGaid.Click
        ' Calls the LblGaidNo click handler directly, so the button and the label behave the same
        ' way.
        LblGaidNo_Click(sender, e)
    End Sub
End Class
