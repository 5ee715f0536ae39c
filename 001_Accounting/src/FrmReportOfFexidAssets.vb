' Builds a filtered list of the current branch's fixed assets in a grid, adds a separator row and
' a totals row, and can pass the same data set to a report viewer for printing. Load fills the
' filter combos and presets the start date, and Shown then runs the first search, so the grid has
' data before the user does anything. FillGridSearch turns each non-empty filter into an "And ..."
' clause, refills the shared data set Tb, then calls ADDTotal and MoveRow. BTNPRINTED reads that
' same Tb, so a printout shows the last search, total rows included. Enter, F7, F4 and Escape act
' as Tab, search, print and close.
Imports System.Data
Imports System.Data.SqlClient
Imports System
Imports Reports
Imports BasicData
Imports Classes


Public Class FrmReportOfFexidAssets
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Shared by the search and print paths: FillGridSearch clears and refills it, ADDTotal appends
    ''' rows to its table, and BTNPRINTED hands it to the report.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim adjuR As String = ""

    Private Sub FrmReportOfFexidAssets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the start of the date range is preset, from the setting read with key "D".
        DTFrom.Text = Clsmain.GetSetting("D")
        Call FillComboBoxes()
        ' Index 0 adds no status filter in FillGridSearch, while indices 1 and 2 filter on
        ' AssetStats 0 and 1.
        CmbStats.SelectedIndex = 0
    End Sub

    Sub FillComboBoxes()
        Dim Sql As String
        Dim ds As New DataSet
        ' Lists only accounts with MainOrSub=1 whose AccID appears in FxiedAssets for the current
        ' branch.
        Sql = "SELECT AccID,AccName,AccNameEng FROM TreeAccount where MainOrSub=1 and AccID in (select AccID from FxiedAssets  where BranchID=" & BranchID & ")"
        Clsmain.filldataset(CmbAccountName, ds, Sql, "1")
        ' SelectedValue 0 is the no-filter value, which FillGridSearch tests for as "0".
        CmbAccountName.SelectedValue = 0
        Sql = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=11"
        Clsmain.filldataset(CmbGroupAsset, ds, Sql, "1")
        CmbGroupAsset.SelectedValue = 0
        Sql = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & ""
        Clsmain.filldataset(CmbCostCenter, ds, Sql, "1")
        CmbCostCenter.SelectedValue = 0
        ' When CostCenterPosID is set, the combo is locked to it, so every search is limited to
        ' that cost center.
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If
    End Sub

    Function GetTypeAddjR(ByVal Addj As String) As Object
        adjuR = Addj
    End Function

    ''' <summary>
    ''' User-typed text is passed as SqlParameters, while combo values and BranchID are joined into
    ''' the SQL text. The DBOperation call and closing the wait form run after the Try, whether or
    ''' not the search succeeds.
    ''' </summary>
    Private Sub FillGridSearch()
        Dim frm As Classes.FrmPleaseWait
        frm = New Classes.FrmPleaseWait
        frm.Show()
        ' DoEvents lets the wait form paint before the query blocks the UI thread.
        Application.DoEvents()
        Try
            Dim Temp As String = ""
            Dim StrName As String = ""
            Dim StrCostCenter As String = "", XCostCenter As String = ""
            Dim Params As New List(Of SqlParameter)
            If currentLanguage = "ar-Sa" Then
                StrName = " AccName"
            ElseIf currentLanguage = "en-Us" Then
                StrName = " AccNameEng"
            End If
            If TxtPlanNo.Text <> "" Then
                ' Uses = rather than &= because this is the first clause that can be set. Every
                ' later clause appends to it.
                Temp = " And AssetNo  = @AssetNo"
                Params.Add(New SqlParameter("@AssetNo", TxtPlanNo.Text))
            End If

            ' The date range applies only when both dates are filled. One date on its own is
            ' ignored.
            If DTFrom.Text <> "" And DTTo.Text <> "" Then
                Temp &= " And PurchaseDate  BETWEEN @DateFrom AND @DateTo"
                Params.Add(New SqlParameter("@DateFrom", DTFrom.Text))
                Params.Add(New SqlParameter("@DateTo", DTTo.Text))
            End If
            ' Example: From 5 and To 9 give AssetCode BETWEEN 5 AND 9. From 5 with To empty gives
            ' AssetCode = 5. To on its own adds nothing.
            If TxtFromNo.Text <> "" And TxtToNo.Text <> "" Then
                Temp &= " And AssetCode  BETWEEN @FromNo AND @ToNo"
                Params.Add(New SqlParameter("@FromNo", TxtFromNo.Text))
                Params.Add(New SqlParameter("@ToNo", TxtToNo.Text))
            ElseIf TxtFromNo.Text <> "" Then
                Temp &= " And AssetCode  =@FromNo"
                Params.Add(New SqlParameter("@FromNo", TxtFromNo.Text))
            End If
            If CmbAccountName.SelectedValue = "0" Then
            Else
                Temp = Temp & "  And AccID='" & CmbAccountName.SelectedValue & "'"
            End If
            If CmbCostCenter.SelectedValue = "0" Then
            Else
                ' The string from LoadTreeCostCenter is placed inside IN (...), so it must be
                ' valid there.
                StrCostCenter = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                XCostCenter = " And CostCenterID  in (" & StrCostCenter & ") "
                Temp &= XCostCenter
            End If
            If CmbGroupAsset.SelectedValue = "0" Then
            Else
                Temp = Temp & "  And GroupNo=" & CmbGroupAsset.SelectedValue & ""
            End If
            If TxtProvider.Text.Trim = "" Then
            Else
                ' The wildcards are joined around the parameter in SQL, so the typed text matches
                ' anywhere in ProviderName.
                Temp = Temp & "  And ProviderName like N'%' + @Provider + N'%'"
                Params.Add(New SqlParameter("@Provider", TxtProvider.Text))
            End If
            If TxtNotes.Text.Trim = "" Then
            Else
                Temp = Temp & "  And Notes like N'%' + @Notes + N'%'"
                Params.Add(New SqlParameter("@Notes", TxtNotes.Text))
            End If
            If CmbStats.SelectedIndex = 1 Then
                Temp &= "  And AssetStats=0"
            ElseIf CmbStats.SelectedIndex = 2 Then
                Temp &= "  And AssetStats=1"
            End If
            ' ROW_NUMBER supplies Sr, and FxiNo is exposed as AssetCode, the column name MoveRow
            ' relies on. Casting AssetCode to int sorts the codes numerically (9 before 10), which
            ' requires every AssetCode in the result to convert to int.
            Ad = New SqlClient.SqlDataAdapter("Select  " & _
                                              "ROW_NUMBER() OVER(ORDER BY AssetCode) as Sr,FxiNo as AssetCode," & StrName & " as AccName,ProviderName,AssetNo,PerDep,DatestrartDep,PurchaseDate,PurchasePrice,AssetID,AmountAdded,Location,Notes " & _
                                              "from dbo.View_FexidAsstes where  BranchID  =" & BranchID & " " & _
                                              Temp & " Order By Cast(AssetCode as int)", SqlConstring)
            Ad.SelectCommand.Parameters.AddRange(Params.ToArray())
            cmd = New SqlClient.SqlCommandBuilder(Ad)
            ' Clearing first drops the previous results and total rows, so repeated searches don't
            ' pile up rows.
            Tb.Clear()
            Ad.Fill(Tb, "View_FexidAsstes")
            DGVINVOICE.DataSource = Tb.Tables("View_FexidAsstes")
            ' ADDTotal must follow Fill so the sums cover the fetched rows. MoveRow then selects
            ' the last row, which is the totals row.
            ADDTotal()
            MoveRow()
        Catch ex As Exception

        End Try
        Call Clsmain.DBOperation()
        frm.Close()
    End Sub

    ''' <summary>
    ''' Setting CurrentCell to the AssetCode cell of the last row brings the totals row into view.
    ''' An empty grid is left alone.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                DGVINVOICE.CurrentCell = DGVINVOICE("AssetCode", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sums column T over the whole table with DataTable.Compute and rounds to 2 places, e.g.
    ''' 1000.456 + 250 = 1250.456 gives 1250.46. A null sum turns into "", which Val reads as 0, and
    ''' any error also returns 0.
    ''' </summary>
    Function SumTotal(ByVal T As String)
        Dim tR As String
        Try
            tR = Tb.Tables("View_FexidAsstes").Compute("Sum(" + T + ")", String.Empty).ToString
            SumTotal = Math.Round(Val(tR), 2)
        Catch ex As Exception
            SumTotal = 0
        End Try
    End Function

    Private Sub ADDTotal()
        Try
            ' The separator row holds 0 in both summed columns, so adding it before the sums
            ' leaves the totals unchanged.
            Dim DR2 As DataRow = Tb.Tables("View_FexidAsstes").NewRow()
            DR2.Item("AccName") = "--------------------"
            DR2.Item("PurchasePrice") = 0
            DR2.Item("AmountAdded") = 0
            DR2.Item("AssetNo") = ""
            Tb.Tables("View_FexidAsstes").Rows.Add(DR2)
            Dim DR As DataRow = Tb.Tables("View_FexidAsstes").NewRow()
            ' The label is the message keyed "TotalN". The totals are computed before this row is
            ' added, so it never counts itself.
            DR.Item("AccName") = Clsmain.GetMsg("TotalN")
            DR.Item("PurchasePrice") = SumTotal("PurchasePrice")
            DR.Item("AmountAdded") = SumTotal("AmountAdded")
            Tb.Tables("View_FexidAsstes").Rows.Add(DR)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Enter is sent on as Tab to move between the filter fields. F7 and F4 run search and print
    ''' only while their buttons are enabled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F7 Then
            If BtnShow.Enabled = True Then
                FillGridSearch()
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            End If
        End If
        If keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function

    ''' <summary>
    ''' The separator and totals rows have a DBNull AssetID, which ToString turns into "", so
    ''' double-clicking them opens nothing.
    ''' </summary>
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try
            If DGVINVOICE.CurrentRow.Cells("AssetID").Value.ToString <> "" Then
                Dim Frm As New FrmFxiedAsset
                ' The stored width for key "Ass" is applied only when it isn't "0".
                If Clsmain.GetSizeWForm("Ass") <> "0" Then Frm.Width = Clsmain.GetSizeWForm("Ass")
                ' The reference looked up from AssetID is passed to the asset form before Show.
                Frm.GetTypeAddjR(Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("AssetID").Value.ToString))
                Frm.MdiParent = Me.MdiParent
                Frm.Show()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Handling DataError stops the grid from showing its default error dialog for bad cell values.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try

        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        Call FillGridSearch()
    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Picks the Arabic or English report file by the current language and passes the
    ''' already-loaded Tb with an empty strCondition. The printout is therefore exactly the last
    ''' search, with the separator and totals rows.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim strCondition As String = ""
            Dim PathRpt As String = ""

            If currentLanguage = "ar-Sa" Then
                PathRpt = Application.StartupPath & "\RptFxiedAsset.rpt"
            ElseIf currentLanguage = "en-Us" Then
                PathRpt = Application.StartupPath & "\RptFxiedAssetEng.rpt"
            End If
            Dim MyClsReport As New Reports.ClsReport
            MyClsReport.SetvaluesForReport(strCondition, Tb, PathRpt, "View_FexidAsstes")
            Dim MyClsReportForm As New Reports.FrmMainReport
            MyClsReportForm.GetValue(2, "")
            MyClsReportForm.Show()
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Shared by both code boxes. It allows digits plus Enter (13), NUL (0) and Backspace (8), and
    ''' blocks every other key.
    ''' </summary>
    Private Sub TxtFromNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtToNo.KeyPress, TxtFromNo.KeyPress
        If (Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8) AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtFromNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFromNo.TextChanged

    End Sub

    ''' <summary>
    ''' Allows digits (48-57), '.' (46) and Backspace (8). Every other key is blocked, Enter
    ''' included.
    ''' </summary>
    Private Sub TxtAmountFrom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPlanNo.KeyPress
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
            Exit Sub
        End If
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8) Then
            Exit Sub
        End If
        e.Handled = True
    End Sub

    Private Sub TxtAmountFrom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPlanNo.TextChanged

    End Sub

    ''' <summary>
    ''' The first search runs once the form is shown, using the date and combo defaults set in Load.
    ''' </summary>
    Private Sub FrmReportOfFexidAssets_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Call FillGridSearch()
    End Sub

    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        ' On Error Resume Next skips any failure in opening the dialog or setting the value.
        On Error Resume Next
        Select Case e.KeyCode
            ' Releasing Ctrl opens the search dialog in mode "1". A NOR result other than "0" is
            ' selected in the combo.
            Case Keys.ControlKey
                Dim FrmSearch As New FrmSearchData
                FrmSearch.Frm = "1"
                FrmSearch.ShowDialog()
                If FrmSearch.NOR <> "0" Then CmbCostCenter.SelectedValue = FrmSearch.NOR
                CmbCostCenter.Focus()
        End Select
    End Sub

    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            ' Same pattern as the cost center combo, with dialog mode "28" for accounts.
            Case Keys.ControlKey
                Dim FrmSearch As New FrmSearchData
                FrmSearch.Frm = "28"
                FrmSearch.ShowDialog()
                If FrmSearch.NOR <> "0" Then CmbAccountName.SelectedValue = FrmSearch.NOR
                CmbAccountName.Focus()
        End Select
    End Sub

    Private Sub CmbCostCenter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCostCenter.SelectedIndexChanged

    End Sub
End Class
