' Lists text values already entered for the current branch (voucher details or descriptions,
' fixed-asset notes, movement details) and hands back the one the user picks. The caller sets Frm
' before showing the form; Frm decides which table, column and FrmValueVoucher value
' FillGridSearch queries. FillGridSearch runs on load and again on every change to TxtName,
' refilling the grid with a substring search on the typed text. Double-clicking a row, or pressing
' Enter in the grid, copies that row's Na cell into Des and closes the form, and the caller then
' reads Des.
Imports System.Data.SqlClient
Imports Classes

Public Class FrmDetailsDocments
   Dim Clsmain As New ClsClasses
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Set this before the form loads, to one of the codes tested in FillGridSearch.
    ''' </summary>
    Public Frm As String = ""
    ''' <summary>
    ''' Stays empty if the form is closed with Escape or without a selected row.
    ''' </summary>
    Public Des As String = ""
    Private Sub FrmDetailsDocments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillGridSearch()
    End Sub
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try
            GetDataSelected()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FillGridSearch()
        Try
            Dim Desc As String = ""
            ' The VouR and VouRD codes filter FrmValueVoucher to 1, VouP and VouPD to 0, VouD to
            ' 2, VouPS to 3, and VouB and VouBD to 4. Codes ending in D read VoucherDescriptions
            ' from the details view; the other voucher codes read VoucherDetails. Every query
            ' names its column Na, which GetDataSelected reads.
            If Frm = "VouR" Then
                ' With an empty box the pattern is just '%%', which matches every non-null value,
                ' so this clause keeps blank entries out of the full list.
                If TxtName.Text = "" Then Desc = " and VoucherDetails<>''"
                Ad = New SqlDataAdapter("SELECT VoucherDetails as Na FROM AllVouchers Where BranchID=@BranchID and VoucherDetails like N'%' + @Name + N'%' and FrmValueVoucher=1" & Desc, SqlConstring)
            ElseIf Frm = "VouRD" Then
                If TxtName.Text = "" Then Desc = " and VoucherDescriptions<>''"
                Ad = New SqlDataAdapter("SELECT VoucherDescriptions as Na FROM ViewAllVouchers_VouchersDetails Where BranchID=@BranchID and VoucherDescriptions like N'%' + @Name + N'%' and FrmValueVoucher=1" & Desc, SqlConstring)
            ElseIf Frm = "VouP" Then
                If TxtName.Text = "" Then Desc = " and VoucherDetails<>''"
                Ad = New SqlDataAdapter("SELECT VoucherDetails as Na FROM AllVouchers Where BranchID=@BranchID and VoucherDetails like N'%' + @Name + N'%' and FrmValueVoucher=0" & Desc, SqlConstring)
            ElseIf Frm = "VouPD" Then
                If TxtName.Text = "" Then Desc = " and VoucherDescriptions<>''"
                Ad = New SqlDataAdapter("SELECT VoucherDescriptions as Na FROM ViewAllVouchers_VouchersDetails Where BranchID=@BranchID and VoucherDescriptions like N'%' + @Name + N'%' and FrmValueVoucher=0" & Desc, SqlConstring)
            ElseIf Frm = "VouD" Then
                If TxtName.Text = "" Then Desc = " and VoucherDetails<>''"
                Ad = New SqlDataAdapter("SELECT VoucherDetails as Na FROM AllVouchers Where BranchID=@BranchID and VoucherDetails like N'%' + @Name + N'%' and FrmValueVoucher=2" & Desc, SqlConstring)
            ElseIf Frm = "VouPS" Then
                If TxtName.Text = "" Then Desc = " and VoucherDetails<>''"
                Ad = New SqlDataAdapter("SELECT VoucherDetails as Na FROM AllVouchers Where BranchID=@BranchID and VoucherDetails like N'%' + @Name + N'%' and FrmValueVoucher=3" & Desc, SqlConstring)
            ElseIf Frm = "VouB" Then
                If TxtName.Text = "" Then Desc = " and VoucherDetails<>''"
                Ad = New SqlDataAdapter("SELECT VoucherDetails as Na FROM AllVouchers Where BranchID=@BranchID and VoucherDetails like N'%' + @Name + N'%' and FrmValueVoucher=4" & Desc, SqlConstring)
            ElseIf Frm = "VouBD" Then
                If TxtName.Text = "" Then Desc = " and VoucherDescriptions<>''"
                Ad = New SqlDataAdapter("SELECT VoucherDescriptions as Na FROM ViewAllVouchers_VouchersDetails Where BranchID=@BranchID and VoucherDescriptions like N'%' + @Name + N'%' and FrmValueVoucher=4" & Desc, SqlConstring)
            ElseIf Frm = "Fx" Then
                If TxtName.Text = "" Then Desc = " and Notes<>''"
                Ad = New SqlDataAdapter("SELECT Notes as Na FROM FxiedAssets Where BranchID=@BranchID and Notes like N'%' + @Name + N'%'" & Desc, SqlConstring)
            ElseIf Frm = "GD" Then
                If TxtName.Text = "" Then Desc = " and Details<>''"
                Ad = New SqlDataAdapter("SELECT Details as Na FROM ViewMovementsEntry Where BranchID=@BranchID and Details like N'%' + @Name + N'%'" & Desc, SqlConstring)
            End If
            ' The typed text goes in as a parameter and is wrapped in % on the server, so typing
            ' "ab" matches any value that contains "ab".
            Ad.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
            Ad.SelectCommand.Parameters.AddWithValue("@Name", TxtName.Text)
            cmd = New SqlCommandBuilder(Ad)
            ' Tb is reused across searches; clearing it first stops rows from the previous
            ' keystroke piling up in table T.
            Tb.Clear()
            Ad.Fill(Tb, "T")
            DGVINVOICE.DataSource = Tb.Tables("T")
        Catch ex As SqlException
            MessageBox.Show(ex.Message)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Escape closes without touching Des. The function returns no value, so it yields False and
    ''' every key still gets its normal handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then Me.Close()
    End Function
    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try
        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub
    Private Sub FrmDetailsDocments_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        TxtName.Focus()
    End Sub
    Private Sub DGVINVOICE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGVINVOICE.KeyDown
        ' Suppressing Enter here stops the grid from moving down a row, so KeyUp still reads the
        ' row the user was on.
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True
    End Sub
    Private Sub DGVINVOICE_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGVINVOICE.KeyUp
        If e.KeyData = Keys.Enter Then
            GetDataSelected()
            Me.Close()
        End If
    End Sub
    Private Sub GetDataSelected()
        ' Only the first selected row is read; with no selection Des keeps whatever value it
        ' already had.
        If DGVINVOICE.Rows.Count > 0 And DGVINVOICE.SelectedRows.Count > 0 Then
            Des = DGVINVOICE.SelectedRows(0).Cells("Na").Value.ToString
        End If
    End Sub
    Private Sub TxtName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtName.GotFocus
        Try
            ' Matches the keyboard layout to currentLanguage; any other value leaves the layout as
            ' it is.
            If currentLanguage = "ar-Sa" Then
                SetKeyboardLanguage("ar-SA")
            ElseIf currentLanguage = "en-Us" Then
                SetKeyboardLanguage("en")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TxtName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            ' Key code 13 is Enter: it moves focus to the grid, so a second Enter there picks the
            ' highlighted row.
            Case 13
                DGVINVOICE.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Each keystroke in TxtName runs a fresh database query through FillGridSearch.
    ''' </summary>
    Private Sub TxtNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtName.TextChanged
        FillGridSearch()
    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub
End Class
