' Searches rows of ViewGaidEntry for the current FinancialID and BranchID and lists them in a
' grid. Rows can be filtered by date range, MoveCode range, entry type and document type. On load
' the start date and the two combo boxes are filled. On Shown the permissions are applied and a
' first search runs with the default filters. Choosing a row by double-click, F9 or the transfer
' button closes the form. Enter acts as Tab, F7 searches and Escape closes.
Imports Classes
Imports System.Data
Imports System.Data.SqlClient
Public Class FrmReportOfSearchGaid
    Dim Clsmain As New ClsClasses
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Holds the value passed to GetTypeAddjR.
    ''' </summary>
    Dim adjuR As String = ""

    Private Sub FrmReportOfSearchGaidLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the start date is preset from the "D" setting; DTTo is left as it is.
        Me.DTFrom.Text = Clsmain.GetSetting("D")
        FillComboBoxes()
    End Sub
    Sub FillComboBoxes()
        Dim CountryDt As New DataSet
        Dim str As String
        ' Rows with MDDFrmValue 5 fill the entry-type combo; selecting value 0 makes
        ' FillGridSearch skip the type filter.
        str = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=5 Order By MDDValueNo"
        Clsmain.filldataset(Me.CmbGaidType, CountryDt, str, "1")
        Me.CmbGaidType.SelectedValue = 0
        ' The document combo draws from groups 4 and 7 minus the listed values; value 0 again
        ' means no document filter.
        str = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue in(4,7) and MDDValueNo NOT IN (0,8,11,20)"
        Clsmain.filldataset(Me.CmbDoc, CountryDt, str, "1")
        Me.CmbDoc.SelectedValue = 0
    End Sub

    Private Sub SetThisFormPermissions()
        Dim objPerm As New ClsPermissions()

        ' ProcessCmdKey checks Enabled before F9 calls MoveDoc, so permission 269 governs the key
        ' as well as the button.
        Me.BtnTransfer.Enabled = objPerm.HasPermission(PermissionString, 269)
    End Sub
    Function GetTypeAddjR(ByVal Addj As String)
        adjuR = Addj
    End Function

    Private Sub FillGridSearch()
        Dim Frm As New FrmPleaseWait
        ' DoEvents lets the wait form paint before the blocking query runs.
        Frm.Show()
        Application.DoEvents()
        Try
            Dim SelectStatement As String = ""
            Dim Params As New List(Of SqlParameter)

            ' Every fragment begins with "And" because it is appended after the FinancialID
            ' condition of the final query; the date range is always applied.
            SelectStatement = "" & SelectStatement & "And DateGr  BETWEEN @DateFrom AND @DateTo"
            Params.Add(New SqlParameter("@DateFrom", CObj(Me.DTFrom.Text)))
            Params.Add(New SqlParameter("@DateTo", CObj(Me.DTTo.Text)))
            ' Both numbers give a range and From alone gives an exact match, while To alone is
            ' ignored: From 10 and To 25 yield MoveCode BETWEEN 10 AND 25, and From 10 alone
            ' yields MoveCode = 10.
            If Me.TxtFromNo.Text <> "" And Me.TxtToNo.Text <> "" Then
                SelectStatement = "" & SelectStatement & " And MoveCode  BETWEEN @FromNo AND @ToNo"
                Params.Add(New SqlParameter("@FromNo", CObj(Me.TxtFromNo.Text)))
                Params.Add(New SqlParameter("@ToNo", CObj(Me.TxtToNo.Text)))
            ElseIf Me.TxtFromNo.Text <> "" Then
                SelectStatement = "" & SelectStatement & " And MoveCode  = @FromNo"
                Params.Add(New SqlParameter("@FromNo", CObj(Me.TxtFromNo.Text)))
            End If

            If Me.CmbGaidType.SelectedValue = "0" Then
            Else
                SelectStatement = "" & SelectStatement & " And MoveGaidType  = @GaidType"
                Params.Add(New SqlParameter("@GaidType", CObj(Me.CmbGaidType.SelectedValue)))
            End If
            SelectStatement = "" & SelectStatement & " And BranchID  = @BranchID"
            Params.Add(New SqlParameter("@BranchID", CObj(BranchID)))
            If Me.CmbDoc.SelectedValue = 0 Then
            Else
                ' Keeps only entries that have at least one MoveGaidDetails row whose GaneralType
                ' equals the chosen document type.
                SelectStatement = "" & SelectStatement & "  And MoveID in (select MovementID from MoveGaidDetails where GaneralType= @DocType)"
                Params.Add(New SqlParameter("@DocType", CObj(Me.CmbDoc.SelectedValue)))
            End If

            ' Sr numbers the rows 1, 2, 3 in MoveCode order, the same order as the final sort.
            Ad = New SqlDataAdapter("Select  ROW_NUMBER() OVER(ORDER BY MoveCode) as Sr,MoveID,MoveCode,DateGr,DebitGaid from dbo.ViewGaidEntry where FinancialID= @FinancialID " & SelectStatement & " Order By  MoveCode", SqlConstring)
            Params.Add(New SqlParameter("@FinancialID", CObj(FinancialID)))
            Ad.SelectCommand.Parameters.AddRange(Params.ToArray())
            cmd = New SqlCommandBuilder(Ad)

            ' Tb is shared across searches, so clearing it makes each search replace the grid rows
            ' instead of appending to them.
            Tb.Clear()
            Ad.Fill(Tb, "ViewGaidEntry")
            Me.DGVINVOICE.DataSource = Tb.Tables("ViewGaidEntry")
        Catch ex As Exception
            ' The error is only shown, and the steps after the Try still run, so the wait form is
            ' closed either way.
            MsgBox(ex.Message)
        End Try
        Clsmain.DBOperation()
        Frm.Close()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = System.Windows.Forms.Keys.Enter Then
            ' Enter is turned into Tab so the user moves through the filter fields.
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
        If keyData = System.Windows.Forms.Keys.F7 Then
            If Me.BtnShow.Enabled = True Then
                FillGridSearch()
            Else
            End If
        ElseIf keyData = System.Windows.Forms.Keys.F9 Then
            If Me.BtnTransfer.Enabled = True Then
                MoveDoc()
            Else
            End If
        End If
        If (keyData = System.Windows.Forms.Keys.Escape) Then Me.Close()
    End Function


    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        MoveDoc()
    End Sub
    Sub MoveDoc()
        Try
            ' A row with an empty MoveID leaves the form open; any exception, such as when there
            ' is no current row, is swallowed.
            If Me.DGVINVOICE.CurrentRow.Cells("MoveID").Value.ToString = "" Then
            Else
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try

        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        FillGridSearch()
    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub TxtFromNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFromNo.KeyPress, TxtToNo.KeyPress
        ' Allows Enter (13), code 0, Backspace (8) and digits in both number boxes; any other key
        ' is discarded.
        If Not (Asc(e.KeyChar) = 13 OrElse Asc(e.KeyChar) = 0 OrElse Asc(e.KeyChar) = 8 OrElse IsNumeric(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtFromNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFromNo.TextChanged

    End Sub


    Private Sub TxtAmountFrom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Digits 48 to 57, the period (46) and Backspace (8) pass; every other key is discarded.
        If (Asc(e.KeyChar) >= 48) And (Asc(e.KeyChar) <= 57) Then Return
        If (Asc(e.KeyChar) = 46) Or (Asc(e.KeyChar) = 8) Then Return
        e.Handled = True
    End Sub

    Private Sub FrmReportOfSearchGaid_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Permissions are set before the first search so that BtnTransfer's state is in place when
        ' the grid fills.
        SetThisFormPermissions()
        FillGridSearch()
    End Sub

    Private Sub BtnTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTransfer.Click
        MoveDoc()
    End Sub
End Class
