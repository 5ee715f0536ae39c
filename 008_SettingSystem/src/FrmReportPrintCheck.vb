' Lists vouchers of the current branch and financial year, filtered by date range, voucher number
' range, source account and destination account, and lets the user pick one. Load fills the start
' date and both account combo boxes. Shown, the Show button and F7 all run FillGridSearch, which
' builds a parameterized filter, refills the shared DataSet Tb, binds it to DGVINVOICE and moves
' to the last row. Double-clicking a row stores its VoucherID in VouID and closes the form, so a
' caller reads VouID after the form closes.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports BasicData
Imports System.Data
Public Class FrmReportPrintCheck
    Dim Clsmain As New Classes.ClsClasses
    Private Tb As New DataSet
    Private Ad As SqlDataAdapter
    Private cmd As SqlCommandBuilder
    ''' <summary>
    ''' Result for the caller; it stays "" if the form is closed without double-clicking a row.
    ''' </summary>
    Public VouID As String = ""

    Private Sub FrmReportPrintCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only the start date is preset from the stored setting; DTTo keeps whatever value it
        ' already has.
        Me.DTFrom.Text = Clsmain.GetSetting("D")
        FillComboBoxes()

    End Sub

    Sub FillComboBoxes()
        Dim SqlSelect As String
        Dim DS As DataSet

        DS = New DataSet
        ' Source accounts are MainData rows of this branch with MFrmValue 0. FillGridSearch skips
        ' this filter while SelectedValue is "0".
        SqlSelect = "SELECT MAccID,MName,MNameEng FROM MainData where MBranchID=" & BranchID & " AND MFrmValue=" & 0
        Clsmain.filldataset(Me.CmbAccountNameFund, DS, SqlSelect, "1")
        Me.CmbAccountNameFund.SelectedValue = 0

        DS = New DataSet
        ' Destination accounts are sub accounts (MainOrSub=1) that have a balance row in this
        ' branch.
        SqlSelect = "SELECT AccID,AccName,AccNameEng FROM TreeAccount where MainOrSub=1 and AccID in " &
                    "(select AccID from AccountBalance  where BranchID=" & BranchID & ")"
        Clsmain.filldataset(Me.CmbAccountName, DS, SqlSelect, "1")
        Me.CmbAccountName.SelectedValue = 0

    End Sub


    Private Sub FillGridSearch()


        ' DoEvents lets the wait form paint before the query blocks the UI thread. The Catch does
        ' not rethrow, so the form is closed even after an error.
        Dim dpw As Classes.FrmPleaseWait
        dpw = New Classes.FrmPleaseWait
        dpw.Show()
        Application.DoEvents()

        Try

            Dim WhereStr As String = ""
            Dim Params As New List(Of SqlParameter)
            ' "/  /" is the empty masked text. The date filter is added only when both ends are
            ' filled. Every clause starts with "And" because it is appended after the FinancialID
            ' condition of the base query.
            If Not Me.DTFrom.Text.Trim = "/  /" And Not Me.DTTo.Text.Trim = "/  /" Then
                WhereStr += "And DateGr  BETWEEN @DateFrom AND @DateTo "
                Params.Add(New SqlParameter("@DateFrom", Me.DTFrom.Text))
                Params.Add(New SqlParameter("@DateTo", Me.DTTo.Text))
            End If

            ' With both numbers filled, the code builds a BETWEEN range. With only the start
            ' number, it matches that voucher exactly. A lone end number is ignored. Val turns
            ' "12" into 12.
            If Me.TxtFromNo.Text <> "" And Me.TxtToNo.Text <> "" Then
                WhereStr += "And VoucherCode  BETWEEN @FromNo AND @ToNo"
                Params.Add(New SqlParameter("@FromNo", Val(Me.TxtFromNo.Text)))
                Params.Add(New SqlParameter("@ToNo", Val(Me.TxtToNo.Text)))
            ElseIf Me.TxtFromNo.Text <> "" Then
                WhereStr += "And VoucherCode  =@FromNo"
                Params.Add(New SqlParameter("@FromNo", Val(Me.TxtFromNo.Text)))
            End If

            ' This clause is always appended. Its leading spaces keep the SQL valid even though
            ' the number clause above has no trailing space.
            WhereStr += "  And FrmValueVoucher=0 And  VoucherID in " &
                        "(Select VoucherID from AllVouchersDetails where  TypeDoc=2)"

            If Me.CmbAccountNameFund.SelectedValue = "0" Then
            Else
                WhereStr += "  And FromAccID=@FromAccID"
                Params.Add(New SqlParameter("@FromAccID", Convert.ToString(Me.CmbAccountNameFund.SelectedValue)))
            End If

            If Me.CmbAccountName.SelectedValue = "0" Then
            Else
                WhereStr += "  And VoucherID in (Select VoucherID from ViewAllVouchers_VouchersDetails where  ToAccount=@ToAccount)"
                Params.Add(New SqlParameter("@ToAccount", Me.CmbAccountName.SelectedValue))
            End If

            ' Sr numbers the rows in VoucherCode order. The AccName column holds the smallest
            ' ToAccount among the voucher's details, so a voucher with several destinations shows
            ' only one of them.
            Ad = New SqlDataAdapter("Select ROW_NUMBER() OVER(Order by VoucherCode)" &
                                    " as Sr,VoucherCode,VoucherID,DateGr,AccName as FromAccount,(Select min(ToAccount) " &
                                    " from ViewAllVouchers_VouchersDetails where ViewAllVouchers_VouchersDetails.VoucherID=ViewAllVouchers.VoucherID) " &
                                    " as AccName, " & _
                                    "VoucherTotal from dbo.ViewAllVouchers where BranchID =" & BranchID & " And FinancialID= " & FinancialID & " " & WhereStr &
                                    "  Order By VoucherCode ", SqlConstring)
            Ad.SelectCommand.Parameters.AddRange(Params.ToArray())

            cmd = New SqlCommandBuilder(Ad)
            ' Tb is kept between searches. Clearing it stops a new search from appending rows to
            ' the previous results.
            Tb.Clear()

            Ad.Fill(Tb, "ViewAllVouchers")

            DGVINVOICE.DataSource = Tb.Tables("ViewAllVouchers")

            MoveRow()


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Clsmain.DBOperation()
        dpw.Close()

    End Sub

    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                ' Selecting a cell in the last row scrolls the grid to the end. Any failure here
                ' is ignored.
                DGVINVOICE.CurrentCell = DGVINVOICE.Item("VoucherCode", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click

        Close()

    End Sub

    ''' <summary>
    ''' F7 and Escape are handled here; other keys go on to normal processing. F7 searches only while
    ''' BtnShow is enabled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.F7 Then

            ' When BtnShow is disabled, F7 is not consumed and falls through to the base
            ' processing below.
            If BtnShow.Enabled = True Then
                FillGridSearch()
                Return True
            Else
            End If

        ElseIf keyData = Keys.Escape Then

            Close()
            Return True
        End If


        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub DGVINVOICE_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        ' RowIndex is -1 for a double-click on the column header row.
        If e.RowIndex < 0 Then Exit Sub
        VouID = Convert.ToString(DGVINVOICE.Rows(e.RowIndex).Cells("VoucherID").Value)


        Close()


    End Sub

    ''' <summary>
    ''' Handling the event, even with an empty body, keeps the grid from showing its default
    ''' data-error dialog.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try

        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    Private Sub BtnShow_Click(sender As Object, e As EventArgs) Handles BtnShow.Click
        FillGridSearch()
    End Sub

    Private Sub TxtFromNo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtFromNo.KeyPress, TxtToNo.KeyPress

        ' Only digits are accepted. Enter (13), Backspace (8) and character 0 are let through
        ' unchanged.
        If Not (Asc(e.KeyChar) = Keys.Enter) Then
            If Not (Asc(e.KeyChar) = Keys.Back) Then
                If Not (Asc(e.KeyChar) = 0) Then
                    e.Handled = Not IsNumeric(e.KeyChar)
                End If
            End If
        End If

    End Sub


    Private Sub TxtFromNo_TextChanged(sender As Object, e As EventArgs) Handles TxtFromNo.TextChanged

    End Sub

    Private Sub FrmReportPrintCheck_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        FillGridSearch()
    End Sub

    Private Sub DGVINVOICE_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub CmbAccountNameFund_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbAccountNameFund.KeyUp
        ' Releasing the Ctrl key opens the search form in mode "0". A returned NOR other than "0"
        ' becomes the selection. Errors anywhere in this handler are skipped.
        On Error Resume Next
        'Select Case
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim frm As BasicData.FrmSearchData
                frm = New BasicData.FrmSearchData
                frm.Frm = "0"
                frm.ShowDialog()
                If frm.NOR <> "0" Then Me.CmbAccountNameFund.SelectedValue = frm.NOR
                frm.Dispose()

        End Select
    End Sub

    Private Sub CmbAccountNameFund_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbAccountNameFund.SelectedIndexChanged

    End Sub

    Private Sub CmbAccountName_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbAccountName.KeyUp
        On Error Resume Next
        'Select Case
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim frm As BasicData.FrmSearchData
                frm = New BasicData.FrmSearchData
                ' This is the same Ctrl-key search as for the source account, but in mode "3".
                frm.Frm = "3"     'GetAllAccount
                frm.ShowDialog()
                If frm.NOR <> "0" Then Me.CmbAccountName.SelectedValue = frm.NOR
                frm.Dispose()

        End Select
    End Sub

    Private Sub CmbAccountName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbAccountName.SelectedIndexChanged

    End Sub


End Class
