' Builds a per-branch report of fixed assets with their cost plus additions, depreciation, net
' book value, removal amount and gain or loss, filtered by asset number range, account,
' cost-center subtree, asset group and status. Load fills the filter combos, and Shown runs the
' first search; the Show button or F7 reruns it. FillGridSearch fills the shared DataSet Tb, then
' ADDTotal appends a separator row and a totals row, and MoveRow selects the last row. Printing
' passes that same Tb to the report class, so the printout matches the last grid load, including
' the two appended rows.
Imports System.Data.SqlClient


Public Class FrmReportOfDeprationFexidAssetsRemove
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Shared by FillGridSearch, SumTotal, ADDTotal and BTNPRINTED, always through the table name
    ''' "View_FexidAsstesDep".
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim adjuR As String = ""

    Private Sub FrmReportOfDeprationFexidAssetsRemove_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the start date is taken from the "D" setting; DTTo keeps the value set in the
        ' designer.
        DTFrom.Text = Clsmain.GetSetting("D")
        Call FillComboBoxes()
        ' Index 2 makes the first search filter on AssetStats=1; index 0 applies no status filter
        ' (see FillGridSearch).
        CmbStats.SelectedIndex = 2
    End Sub
    Sub FillComboBoxes()
        Dim dt As New DataSet
        Dim str As String
        ' Only accounts that own at least one fixed asset in the current branch are listed; the
        ' same dt is reused for all three combos.
        str = "SELECT AccID,AccName,AccNameEng FROM TreeAccount where MainOrSub=1 and AccID in (select AccID from FxiedAssets  where BranchID=" & BranchID & ")"
        Clsmain.filldataset(CmbAccountName, dt, str, "1")
        ' FillGridSearch reads a selected value of "0" as "no filter" for this combo and the two
        ' below.
        CmbAccountName.SelectedValue = 0
        str = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=11"
        Clsmain.filldataset(CmbGroupAsset, dt, str, "1")
        CmbGroupAsset.SelectedValue = 0
        str = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & ""
        Clsmain.filldataset(CmbCostCenter, dt, str, "1")
        CmbCostCenter.SelectedValue = 0
        ' When a cost center is set by CostCenterPosID, the combo is locked to it, so every search
        ' is limited to that cost center's subtree.
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If
    End Sub

    Public Function GetTypeAddjR(ByVal Addj As String)
        adjuR = Addj
    End Function

    Private Sub FillGridSearch()
        Dim Frm As New Classes.FrmPleaseWait
        Frm.Show()
        Application.DoEvents()
        Dim Qs As String
        Dim Accw As String
        Dim AccValued As String
        Dim StrVAccSuB As String
        Dim StrVAccAdd As String
        Try

            Qs = ""
            Accw = ""
            ' Picks which name column is returned as AccName; only "ar-Sa" and "en-Us" are
            ' handled, and any other value leaves Accw empty.
            If currentLanguage = "ar-Sa" Then
                Accw = " AccName"
            ElseIf currentLanguage = "en-Us" Then
                Accw = " AccNameEng"
            End If
            ' With both numbers a range is used, and with only From an exact match is used; a To
            ' value on its own is ignored. Both parameters are bound below either way.
            If Not TxtFromNo.Text = "" And Not TxtToNo.Text = "" Then
                Qs = Qs & " And AssetCode  BETWEEN @FromNo AND @ToNo"
            ElseIf Not TxtFromNo.Text = "" Then
                Qs = Qs & " And AssetCode  =@FromNo"
            End If

            If CmbAccountName.SelectedValue = "0" Then
            Else
                Qs = Qs & "  And AccID='" & CmbAccountName.SelectedValue & "'"
            End If

            If CmbCostCenter.SelectedValue = "0" Then
            Else
                ' LoadTreeCostCenter's result is placed directly inside an IN list, so it must be
                ' a comma-separated list of IDs.
                Dim StrV As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                Dim Str As String = " And CostCenterID  in (" & StrV & ") "
                Qs = Qs & Str
            End If

            If CmbGroupAsset.SelectedValue = "0" Then
            Else
                Qs = Qs & "  And GroupNo=" & CmbGroupAsset.SelectedValue & ""
            End If
            ' Index 1 maps to AssetStats=0 and index 2 to AssetStats=1; any other index adds no
            ' status condition.
            If CmbStats.SelectedIndex = 1 Then
                Qs = Qs & "  And AssetStats=0"
            ElseIf CmbStats.SelectedIndex = 2 Then
                Qs = Qs & "  And AssetStats=1"
            End If

            ' AccValued is the opening balance (credit minus debit) of the asset's depreciation
            ' account for this branch and financial year. StrVAccSuB sums depreciation entries
            ' whose ToDate falls in DTFrom..DTTo. StrVAccAdd sums all additions for the asset with
            ' no date limit. Each sum defaults to 0 when no rows match.
            AccValued = "isnull((select (StartCredit-StartDebit) as D from AccountBalance where AccountBalance.AccID=View_FexidAsstes.AccDeID  and AccountBalance.BranchID =" & BranchID & " and FinancialID=" & FinancialID & "),0)"
            StrVAccSuB = "isnull((select Sum(AccAmount*SubAmountValue) as D from View_FexidAssetsDepration where View_FexidAssetsDepration.AssetID=View_FexidAsstes.AssetID and View_FexidAssetsDepration.ToDate BETWEEN @DateFrom AND @DateTo and  View_FexidAssetsDepration.BranchID  =" & BranchID & "),0)"
            StrVAccAdd = "isnull((select Sum(PriceAdded) as D from FxiedAssetsAdded where FxiedAssetsAdded.AssetID=View_FexidAsstes.AssetID and FxiedAssetsAdded.BranchID  =" & BranchID & "),0)"
            ' As a worked example, take cost 10,000, additions 2,000, opening 3,000, period
            ' depreciation 1,000 and removal 9,000. That gives PurchasePrice 12,000, DepCurrent
            ' 4,000, BookingNet 8,000 and DeProfit 4,000+9,000-10,000-2,000 = 1,000.
            Ad = New SqlDataAdapter("Select ROW_NUMBER() OVER(ORDER BY AssetCode) as Sr,FxiNo as AssetCode," & Accw & " as AccName,(PurchasePrice+" & StrVAccAdd & ") as PurchasePrice,PerDep,DatestrartDep,DateRemove,(" & AccValued & "+" & StrVAccSuB & ") as DepCurrent,Round(PurchasePrice+" & StrVAccAdd & "-" & AccValued & "-" & StrVAccSuB & ",2) as BookingNet,AmountRemove,Round(" & AccValued & "+" & StrVAccSuB & "+AmountRemove-PurchasePrice-" & StrVAccAdd & ",2) as DeProfit ,AssetID from dbo.View_FexidAsstes where  BranchID  =" & BranchID & " " & Qs & " Order By Cast(AssetCode as int) ", SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@FromNo", TxtFromNo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@ToNo", TxtToNo.Text)
            ' The dates are bound as the pickers' display text, so SQL Server converts them from
            ' strings.
            Ad.SelectCommand.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DateTo", DTTo.Text)
            cmd = New SqlCommandBuilder(Ad)
            ' Clearing first drops the rows of the previous run, including its separator and
            ' totals rows, so totals are never summed twice.
            Tb.Clear()
            Ad.Fill(Tb, "View_FexidAsstesDep")
            DGVINVOICE.DataSource = Tb.Tables("View_FexidAsstesDep")
            ' Totals must be added after the fill, and MoveRow runs after that, so the selected
            ' last row is the totals row.
            Call ADDTotal()
            Call MoveRow()
        Catch ex As Exception

        End Try
        ' Runs whether or not the search failed, and before the wait form closes.
        Clsmain.DBOperation()

        Frm.Close()
    End Sub

    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then DGVINVOICE.CurrentCell = DGVINVOICE("AssetCode", DGVINVOICE.Rows.Count - 1)
        Catch ex As Exception
        End Try
    End Sub

    Function SumTotal(ByVal T As String)
        Try
            ' Compute sums the named column over every row present at call time. A DBNull result
            ' becomes "" and Val turns it into 0. Any error also returns 0.
            Return Math.Round(Val(Tb.Tables("View_FexidAsstesDep").Compute("Sum(" & T & ")", String.Empty).ToString), 2)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Private Sub ADDTotal()
        Dim dr As DataRow
        Try
            ' The separator row carries zeros, so it adds nothing when SumTotal runs before the
            ' totals row is added. Both added rows leave AssetID empty.
            dr = Tb.Tables("View_FexidAsstesDep").NewRow
            dr("AccName") = "--------------------"
            dr("PurchasePrice") = 0
            dr("AmountRemove") = 0
            dr("DeProfit") = 0
            dr("DepCurrent") = 0
            dr("BookingNet") = 0

            Tb.Tables("View_FexidAsstesDep").Rows.Add(dr)
            dr = Tb.Tables("View_FexidAsstesDep").NewRow
            dr("AccName") = Clsmain.GetMsg("TotalN")
            dr("PurchasePrice") = SumTotal("PurchasePrice")
            dr("AmountRemove") = SumTotal("AmountRemove")
            dr("DeProfit") = SumTotal("DeProfit")
            dr("DepCurrent") = SumTotal("DepCurrent")
            dr("BookingNet") = SumTotal("BookingNet")
            Tb.Tables("View_FexidAsstesDep").Rows.Add(dr)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter is turned into Tab so it moves focus between the filter fields.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F7 Then
            ' The F7 and F4 shortcuts honour the buttons' Enabled state, so they stay blocked
            ' whenever the buttons are blocked.
            If BtnShow.Enabled = True Then
                Call FillGridSearch()
            Else
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                Call BTNPRINTED()
            Else
            End If
        End If
        If keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function

    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try
            ' Separator and totals rows have no AssetID, so their ToString is "" and a
            ' double-click on them opens nothing.
            If Not DGVINVOICE.CurrentRow.Cells("AssetID").Value.ToString = "" Then
                Dim NewForm As New FrmFxiedAsset()
                ' The saved width for "Ass" is applied unless it is "0"; the reference derived
                ' from the asset ID is then handed to the asset form.
                If Clsmain.GetSizeWForm("Ass") <> "0" Then NewForm.Width = Clsmain.GetSizeWForm("Ass")
                NewForm.GetTypeAddjR(Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("AssetID").Value.ToString))
                NewForm.MdiParent = Me.MdiParent
                NewForm.Show()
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
        Call FillGridSearch()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Call BTNPRINTED()
    End Sub

    Function BTNPRINTED()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                Dim ReportName As String
                Dim ReportTitle As String
                Dim ReportPath As String
                Dim Frm As Reports.FrmMainReport
                Dim Rpt As Reports.ClsReport
                ReportTitle = ""
                ReportPath = ""
                ReportName = ""
                ' The report file and title both depend on language; any other language leaves
                ' ReportPath empty.
                If currentLanguage = "ar-Sa" Then
                    ReportPath = Application.StartupPath & "\RptFxiedAssetRemove.rpt"
                    ReportName = "كشف إستبعادات الاصول الثابتة من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
                ElseIf currentLanguage = "en-Us" Then
                    ReportPath = Application.StartupPath & "\RptFxiedAssetRemoveEng.rpt"
                    ReportName = "Report Of Excluded Fixed Assets From Date : " & DTFrom.Text & " To Date : " & DTTo.Text & ""
                End If
                Rpt = New Reports.ClsReport
                ' The whole DataSet is passed with the table name, so the report reads the same
                ' rows the grid shows.
                Rpt.SetvaluesForReport("", Tb, ReportPath, "View_FexidAsstesDep")
                Frm = New Reports.FrmMainReport
                Frm.GetValue(2, ReportName)
                Frm.Show()
            End If
        Catch ex As Exception
        End Try
    End Function

    Private Sub TxtFromNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFromNo.KeyPress, TxtToNo.KeyPress
        ' Only Enter (13), NUL (0), Backspace (8) and digits get through; every other typed key is
        ' discarded.
        If (Asc(e.KeyChar) <> 13) AndAlso (Asc(e.KeyChar) <> 0) AndAlso (Asc(e.KeyChar) <> 8) AndAlso (Not IsNumeric(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtFromNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFromNo.TextChanged

    End Sub

    ''' <summary>
    ''' Digits, "." and Backspace pass through; more than one "." is not prevented.
    ''' </summary>
    Private Sub TxtAmountFrom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim chr As Char = e.KeyChar
        If (((Asc(chr) >= Asc("0")) And (Asc(chr) <= Asc("9")))) Then Exit Sub
        If ((Asc(chr) = Asc(".")) Or (Asc(chr) = Asc(vbBack))) Then Exit Sub
        e.Handled = True

    End Sub

    Private Sub FrmReportOfDeprationFexidAssetsRemove_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires after Load has set the combos and DTFrom, so the first search sees those
        ' defaults.
        Call FillGridSearch()
    End Sub

    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        ' Releasing Ctrl opens the search dialog for list "1". A result of "0" means nothing was
        ' picked, so the current selection is kept; errors are skipped by On Error Resume Next.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FrmT As New BasicData.FrmSearchData
                FrmT.Frm = "1"
                FrmT.ShowDialog()
                If Not FrmT.NOR = "0" Then
                    CmbCostCenter.SelectedValue = FrmT.NOR
                End If
                CmbCostCenter.Focus()
        End Select
    End Sub

    Private Sub CmbCostCenter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCostCenter.SelectedIndexChanged

    End Sub

    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        ' Same Ctrl lookup as the cost-center combo, using list "28" for accounts.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FrmT As New BasicData.FrmSearchData
                FrmT.Frm = "28"
                FrmT.ShowDialog()
                If Not FrmT.NOR = "0" Then
                    CmbAccountName.SelectedValue = FrmT.NOR
                End If
                CmbAccountName.Focus()
        End Select
    End Sub

    Private Sub CmbAccountName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAccountName.SelectedIndexChanged

    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

End Class
