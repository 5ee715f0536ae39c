' Looks up accounting documents through the PostDocmentAmount stored procedure and opens the form
' that matches a chosen result. On load the form reads the user's permission string for the branch
' and selects search type 1. Leaving the search box with text in it runs FillGridSearch, which
' refills the shared dataset table "Tab" and binds it to the grid. Double-clicking a row opens a
' document form based on the row's FrmValue column, but only if the permission number for that
' form is present in PermissionString. Key handlers limit what can be typed and move focus with
' Enter.
Imports System.Data
Imports System.Data.SqlClient

Public Class FrmSearchDocumnets
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' One dataset is reused for every search, so FillGridSearch clears it before each fill to keep
    ''' old rows from piling up under "Tab".
    ''' </summary>
    Dim Tb As New Reports.DSReport
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim ClsPer As New Classes.ClsPermissions
    
    Private Sub FrmSearchDocumnets_Load(sender As Object, e As EventArgs) Handles Me.Load


        ' The result is stored in PermissionString, and every HasPermission check in the
        ' double-click handler reads it from there.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        ' Setting index 1 raises SelectedIndexChanged, which enables TxtSearchBy, and it also
        ' turns on the numeric-only key filter.
        CmbTypeSearch.SelectedIndex = 1

    End Sub

    ''' <summary>
    ''' Shows a wait form, runs the stored procedure with branch, financial year, search text,
    ''' search type and language, then binds the result table to DGVINVOICE.
    ''' </summary>
    Private Sub FillGridSearch()
        Dim Pl As New Classes.FrmPleaseWait()
        ' DoEvents lets the wait form paint before the blocking query starts.
        Pl.Show() : Application.DoEvents()

        Dim sqlcon As New SqlConnection
        Try
            Dim inc As Integer = 0
            Dim SumValues As Integer = 0
            Dim cmd As New SqlCommand
            Dim sqldta As SqlDataAdapter
            sqlcon.ConnectionString = SqlConstring
            sqlcon.Open()
            cmd = sqlcon.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "PostDocmentAmount"

            cmd.Parameters.AddWithValue("@BranchID", BranchID)
            cmd.Parameters.AddWithValue("@FileYear", FinancialID)
            cmd.Parameters.AddWithValue("@InvoiceCode", TxtSearchBy.Text)
            ' The raw combo index is sent as the type, so the combo's item order must match the
            ' values the procedure expects.
            cmd.Parameters.AddWithValue("@TypeIn", CmbTypeSearch.SelectedIndex)
            ' ar-Sa sends 0 and en-Us sends 1; for any other currentLanguage value no @Ln
            ' parameter is added at all.
            If currentLanguage = "ar-Sa" Then
                cmd.Parameters.AddWithValue("@Ln", 0)
            ElseIf currentLanguage = "en-Us" Then
                cmd.Parameters.AddWithValue("@Ln", 1)
            End If
            sqldta = New SqlDataAdapter(cmd.CommandText, sqlcon)
            ' The adapter is built from the text only, so SelectCommand is replaced with cmd to
            ' carry the stored-procedure type and the parameters.
            sqldta.SelectCommand = cmd
            Tb.Clear()
            sqldta.Fill(Tb, "Tab")
            ' The grid columns used later (FrmValue, DocNo, InvoiceCode) come from this table, so
            ' the procedure's result must include them.
            DGVINVOICE.DataSource = Tb.Tables("Tab")
            cmd.Dispose() : sqlcon.Close()
        Catch ex As Exception
            ' Any connection or query error is shown as a message, and the grid keeps its previous
            ' binding.
            MsgBox(ex.Message)
        Finally
            sqlcon.Dispose()
        End Try
        ' This runs after the Try block whether or not the query failed, so the wait form is
        ' closed in both cases.
        Clsmain.DBOperation() : Pl.Close()
    End Sub

    ''' <summary>
    ''' Makes the DocNo cell of the last row current, which scrolls the grid to it; an empty grid is
    ''' skipped and any error is ignored.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                DGVINVOICE.CurrentCell = DGVINVOICE("DocNo", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FrmValue selects the form: 14 payment, 15 receipt, 17 discount, 35 promissory, 16 movements,
    ''' 21 or 22 fixed asset, 37 bank deposit. The string is compared to a number through implicit
    ''' conversion. Any exception, such as no current row, is swallowed silently.
    ''' </summary>
    Private Sub DGVINVOICE_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try
            If DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = 14 Then
                If ClsPer.HasPermission(PermissionString, 45) Then
                    ' A count of exactly 1 for this voucher code (type "0", same branch and year)
                    ' opens the single payment form; any other count opens the composite form.
                    If Clsmain.GetCount9("ViewAllVouchers_VouchersDetails", "VoucherCode",
                                             DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString, "FrmValueVoucher", "0",
                              "BranchID", BranchID, "FinancialID", FinancialID) = 1 Then

                        Dim DocForm As New FrmPaymentVouchers()
                        ' A stored width of "0" keeps the form's default width; any other value is
                        ' converted and assigned as Width.
                        If Clsmain.GetSizeWForm("Vou") <> "0" Then DocForm.Width = Clsmain.GetSizeWForm("Vou")
                        DocForm.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString)
                        DocForm.MdiParent = Me.MdiParent : DocForm.Show()
                    Else
                        Dim DocForm As New FrmPaymentVouchersComposite()
                        If Clsmain.GetSizeWForm("Vou") <> "0" Then DocForm.Width = Clsmain.GetSizeWForm("Vou")
                        DocForm.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString)
                        DocForm.MdiParent = Me.MdiParent : DocForm.Show()
                    End If

                End If
                'Now Form Receipt Vouchers 
            ElseIf DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = 15 Then
                If ClsPer.HasPermission(PermissionString, 46) Then
                    ' Same choice as for payments, but with FrmValueVoucher "1"; a count of 1
                    ' opens the simple receipt form.
                    If Clsmain.GetCount9("ViewAllVouchers_VouchersDetails", "VoucherCode",
                                            DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString, "FrmValueVoucher", "1",
                                    "BranchID", BranchID, "FinancialID", FinancialID) = 1 Then
                        Dim DocForm As New FrmReceiptVouchers()
                        If Clsmain.GetSizeWForm("Vou") <> "0" Then DocForm.Width = Clsmain.GetSizeWForm("Vou")
                        DocForm.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString)
                        DocForm.MdiParent = Me.MdiParent : DocForm.Show()
                    Else
                        Dim DocForm As New FrmReceiptVouchersComposite()
                        If Clsmain.GetSizeWForm("Vou") <> "0" Then DocForm.Width = Clsmain.GetSizeWForm("Vou")
                        DocForm.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString)
                        DocForm.MdiParent = Me.MdiParent : DocForm.Show()
                    End If

                End If
                'Now Form  Discount
            ElseIf DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = 17 Then
                If ClsPer.HasPermission(PermissionString, 313) Then
                    Dim DocForm As New FrmDiscountVouchers()
                    If Clsmain.GetSizeWForm("Vou") <> "0" Then DocForm.Width = Clsmain.GetSizeWForm("Vou")
                    DocForm.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString)
                    DocForm.MdiParent = Me.MdiParent : DocForm.Show()
                End If

            ElseIf DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = 35 Then
                If ClsPer.HasPermission(PermissionString, 679) Then
                    Dim DocForm As New FrmPromissoryVouchers()
                    If Clsmain.GetSizeWForm("Vou") <> "0" Then DocForm.Width = Clsmain.GetSizeWForm("Vou")
                    DocForm.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString)
                    DocForm.MdiParent = Me.MdiParent : DocForm.Show()
                End If

                'Now Form  Movemnets
            ElseIf DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = 16 Then
                If ClsPer.HasPermission(PermissionString, 44) Then
                    ' Unlike the other document forms, the movements form gets no stored width.
                    Dim DocForm As New FrmMovementsEntry()
                    DocForm.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString)
                    DocForm.MdiParent = Me.MdiParent : DocForm.Show()
                End If
                'Now Form  AssetRecive
            ElseIf DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = 21 Or DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = 22 Then
                If ClsPer.HasPermission(PermissionString, 389) Then
                    ' Fixed assets are opened by InvoiceCode through GetTypeAddjR and use the
                    ' "Ass" width setting instead of "Vou".
                    Dim DocForm As New FrmFxiedAsset()
                    If Clsmain.GetSizeWForm("Ass") <> "0" Then DocForm.Width = Clsmain.GetSizeWForm("Ass")
                    DocForm.GetTypeAddjR(DGVINVOICE.CurrentRow.Cells("InvoiceCode").Value.ToString)
                    DocForm.MdiParent = Me.MdiParent : DocForm.Show()
                End If
                'Now Form  Bank Deposit
            ElseIf DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = 37 Then
                If ClsPer.HasPermission(PermissionString, 769) Then
                    Dim DocForm As New FrmBankDeposits()
                    If Clsmain.GetSizeWForm("Vou") <> "0" Then DocForm.Width = Clsmain.GetSizeWForm("Vou")
                    DocForm.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString)
                    DocForm.MdiParent = Me.MdiParent : DocForm.Show()
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form, and the key is still passed to the base so normal command-key
    ''' handling runs.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Having this handler stops the grid from showing its default error dialog for cell data
    ''' errors; the body does nothing else.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try
        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    ''' <summary>
    ''' For search types 1 and 2 only digits, "." and backspace get through; for example "7" is kept
    ''' and "A" is dropped by setting Handled. Other types accept any key.
    ''' </summary>
    Private Sub TxtSearchBy_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSearchBy.KeyPress
        If CmbTypeSearch.SelectedIndex = 1 Or CmbTypeSearch.SelectedIndex = 2 Then
            If (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Then
            Else
                If (Asc(e.KeyChar) = Asc(".")) Or (Asc(e.KeyChar) = Asc(vbBack)) Then

                Else
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub CmbTypeSearch_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbTypeSearch.KeyUp
        ' Enter in the type combo moves focus to the search box, and errors are ignored.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtSearchBy.Focus()
        End Select
    End Sub

    Private Sub CmbTypeSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTypeSearch.SelectedIndexChanged
        ' Type 0 takes no search text, so the box is disabled.
        If CmbTypeSearch.SelectedIndex = 0 Then
            TxtSearchBy.Enabled = False
        Else
            TxtSearchBy.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter with text moves focus to the grid, which fires Leave on the box and starts the search;
    ''' with empty text the box stays focused and selected.
    ''' </summary>
    Private Sub TxtSearchBy_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSearchBy.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If TxtSearchBy.Text <> "" Then
                    DGVINVOICE.Focus()
                Else
                    TxtSearchBy.Focus() : TxtSearchBy.SelectAll()
                End If
        End Select
    End Sub

    Private Sub TxtSearchBy_Leave(sender As Object, e As EventArgs) Handles TxtSearchBy.Leave
        ' Leaving the box is the only thing that starts a search; empty text skips the query, so
        ' earlier results remain.
        If TxtSearchBy.Text <> "" Then FillGridSearch()
    End Sub

    Private Sub TxtSearchBy_TextChanged(sender As Object, e As EventArgs) Handles TxtSearchBy.TextChanged

    End Sub

    ''' <summary>
    ''' Focus is set on Shown because controls can't take focus during Load, before the form is
    ''' visible.
    ''' </summary>
    Private Sub FrmSearchDocumnets_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TxtSearchBy.Focus()
    End Sub

    Private Sub DGVINVOICE_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub
End Class
