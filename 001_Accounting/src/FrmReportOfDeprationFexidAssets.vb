' Builds a fixed-asset depreciation report for the current branch and shows it in a grid.
' FillGridSearch runs when the form is shown, when the show button is clicked and on F7. It builds
' a WHERE clause from the number range, the combos and the status choice, then runs one query
' whose correlated subqueries compute added cost, opening depreciation and period depreciation for
' each asset. The result is held in the shared DataSet Tb, and ADDTotal appends a separator row
' and a totals row to it. BTNPRINTED later passes that same Tb, totals included, to the report
' viewer.
Imports System.Data.SqlClient
Imports Classes
Imports BasicData

Public Class FrmReportOfDeprationFexidAssets

#Region " Fields "
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Shared by FillGridSearch, SumTotal, ADDTotal and BTNPRINTED; the report prints whatever rows
    ''' this table holds at that moment.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim adjuR As String = ""
#End Region
    ''' <summary>
    ''' Runs before Shown, so the start date, the combos and the status index are set before the
    ''' first FillGridSearch call reads them.
    ''' </summary>
    Private Sub FrmReportOfDeprationFexidAssets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DTFrom.Text = Clsmain.GetSetting("D")
        FillComboBoxes()
        CmbStats.SelectedIndex = 0
    End Sub

#Region "FillComboBoxes"
    ''' <summary>
    ''' Each combo is set to SelectedValue 0, which FillGridSearch reads as "no filter". The account
    ''' list only offers accounts with MainOrSub=1 that have assets in FxiedAssets for this branch.
    ''' </summary>
    Public Sub FillComboBoxes()
        Dim TbCombo As New DataSet
        'AccountName
        Clsmain.filldataset(Me.CmbAccountName, TbCombo, "SELECT AccID,AccName,AccNameEng FROM TreeAccount where MainOrSub=1 and AccID in (select AccID from FxiedAssets  where BranchID=" & BranchID & ")", "1")
        CmbAccountName.SelectedValue = 0
        'Group Assets
        Clsmain.filldataset(Me.CmbGroupAsset, TbCombo, "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=11", "1")
        CmbGroupAsset.SelectedValue = 0
        'CostCenter
        Clsmain.filldataset(Me.CmbCostCenter, TbCombo, "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & "", "1")
        CmbCostCenter.SelectedValue = 0
        'if some users joined to Section
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Only stores the argument in adjuR and returns nothing.
    ''' </summary>
    Public Function GetTypeAddjR(ByVal Addj As String)
        adjuR = Addj
    End Function

    Private Sub FillGridSearch()
        ' DoEvents lets the wait form paint before the query blocks the UI thread.
        Dim FrmPW As New FrmPleaseWait
        FrmPW.Show()
        Application.DoEvents()
        Try

            Dim C As String
            Dim T, tadj As String

            Dim Q As String
            C = ""
            T = ""
            If currentLanguage = "ar-Sa" Then
                T = " AccName"
            ElseIf currentLanguage = "en-Us" Then
                T = " AccNameEng"
            End If

            ' When both boxes are filled, the range is inclusive. When only From is filled, the
            ' filter is an exact match, e.g. From 5 gives AssetCode = 5. When only To is filled,
            ' no number filter is added.
            If TxtFromNo.Text <> "" And TxtToNo.Text <> "" Then
                C = C & " And AssetCode  BETWEEN @FromNo AND @ToNo"
            ElseIf TxtFromNo.Text <> "" Then
                C = C & " And AssetCode  =CAST(@FromNo AS int)"
            End If

            ' For each combo, a value of "0" leaves the rows unfiltered by that field.
            If CmbAccountName.SelectedValue = "0" Then
            Else
                C = C & "  And AccID='" & CmbAccountName.SelectedValue & "'"
            End If


            If CmbCostCenter.SelectedValue = "0" Then
            Else
                ' The returned text is placed inside IN (...), so it must be a comma-separated
                ' list of cost-center IDs.
                tadj = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                Q = " And CostCenterID  in (" & tadj & ") "
                C = C & Q
            End If

            If CmbGroupAsset.SelectedValue = "0" Then
            Else
                C = C & "  And GroupNo=" & CmbGroupAsset.SelectedValue & ""
            End If
            ' Index 0 adds no status filter, index 1 keeps AssetStats=0 and index 2 keeps
            ' AssetStats=1.
            If CmbStats.SelectedIndex = 1 Then
                C = C & "  And AssetStats=0"
            ElseIf CmbStats.SelectedIndex = 2 Then
                C = C & "  And AssetStats=1"
            End If

            Dim Dep, DepMonthCurr, AddPrice As String

            ' Opening depreciation is the credit-minus-debit opening balance of the asset's
            ' depreciation account (AccDeID) for this branch and financial year, or 0 when no
            ' balance row exists.
            Dep = "isnull((Select (StartCredit-StartDebit) as D from AccountBalance where AccountBalance.AccID=View_FexidAsstes.AccDeID  and AccountBalance.BranchID =" & BranchID & " and FinancialID=" & FinancialID & "),0)"

            ' Period depreciation sums AccAmount*SubAmountValue over depreciation rows whose
            ' ToDate lies between the two dates, inclusive.
            DepMonthCurr = "isnull((Select Sum(AccAmount*SubAmountValue) as D from View_FexidAssetsDepration where View_FexidAssetsDepration.AssetID=View_FexidAsstes.AssetID and View_FexidAssetsDepration.ToDate BETWEEN @DateFrom AND @DateTo and  View_FexidAssetsDepration.BranchID  =" & BranchID & "),0)"
            'current period

            AddPrice = "isnull((Select Sum(PriceAdded) as D from FxiedAssetsAdded where FxiedAssetsAdded.AssetID=View_FexidAsstes.AssetID and FxiedAssetsAdded.BranchID  =" & BranchID & "),0)"

            ' PurchasePrice includes added cost, DepCurrent is opening plus period, and BookingNet
            ' is cost minus both. For example, a price of 10000 with 2000 added, 3000 opening and
            ' 1000 period depreciation gives 12000, 4000 and 8000. The final ORDER BY casts
            ' AssetCode to int so that 2 sorts before 10.
            Ad = New SqlDataAdapter("Select  ROW_NUMBER() OVER(ORDER BY AssetCode) as Sr,FxiNo as AssetCode," & T & " as AccName,(PurchasePrice+" & AddPrice & ") as PurchasePrice,PerDep,DatestrartDep," & Dep & " as DepOpen," & DepMonthCurr & " as DepPeriod,(" & Dep & "+" & DepMonthCurr & ") as DepCurrent,Round(PurchasePrice+" & AddPrice & "-" & Dep & "-" & DepMonthCurr & ",2) as BookingNet,DateRemove ,AssetID from dbo.View_FexidAsstes where  BranchID  =" & BranchID & " " & C & " Order By Cast(AssetCode as int)", SqlConstring)
            ' All four parameters are always added, even when the WHERE clause does not use them;
            ' the values go in as the raw text of the controls.
            Ad.SelectCommand.Parameters.AddWithValue("@FromNo", TxtFromNo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@ToNo", TxtToNo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DateTo", DTTo.Text)
            cmd = New SqlCommandBuilder(Ad)
            ' Clearing first keeps repeated searches from appending to the previous result and its
            ' total rows.
            Tb.Clear()
            Ad.Fill(Tb, "View_FexidAsstesDep")
            DGVINVOICE.DataSource = Tb.Tables("View_FexidAsstesDep")
            'add total row
            ADDTotal()

            ' After ADDTotal, the last row is the totals row, so focus lands there.
            MoveRow()
        Catch ex As Exception

        End Try
        Clsmain.DBOperation()
        FrmPW.Close()
    End Sub

    Private Sub MoveRow()
        Try
            If Me.DGVINVOICE.Rows.Count > 0 Then
                Me.DGVINVOICE.CurrentCell = DGVINVOICE.Item("AssetCode", Me.DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Compute sums the column over every row in the table, skipping nulls. The result is converted
    ''' with Val and rounded to 2 places, and any failure, such as a missing table, yields 0.
    ''' </summary>
    Public Function SumTotal(ByVal T As String)
        Try
            SumTotal = Math.Round(Val(Tb.Tables("View_FexidAsstesDep").Compute("Sum(" & T & ")", String.Empty).ToString), 2)

        Catch ex As Exception
            SumTotal = 0
        End Try
    End Function

    ''' <summary>
    ''' The separator row carries zeros, so the sums taken for the totals row that follows are
    ''' unchanged. Neither added row has an AssetID, which is why double-clicking them opens
    ''' nothing.
    ''' </summary>
    Private Sub ADDTotal()
        Try

            Dim dr As DataRow
            dr = Tb.Tables("View_FexidAsstesDep").NewRow()
            dr("AccName") = "--------------------"
            dr("PurchasePrice") = 0
            dr("DepOpen") = 0
            dr("DepPeriod") = 0
            dr("DepCurrent") = 0
            dr("BookingNet") = 0
            Tb.Tables("View_FexidAsstesDep").Rows.Add(dr)
            dr = Tb.Tables("View_FexidAsstesDep").NewRow()
            dr("AccName") = Clsmain.GetMsg("TotalN")
            dr("PurchasePrice") = SumTotal("PurchasePrice")
            dr("DepOpen") = SumTotal("DepOpen")
            dr("DepPeriod") = SumTotal("DepPeriod")
            dr("DepCurrent") = SumTotal("DepCurrent")
            dr("BookingNet") = SumTotal("BookingNet")
            Tb.Tables("View_FexidAsstesDep").Rows.Add(dr)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Enter is turned into Tab to move focus. F7 and F4 act only when their buttons are enabled.
    ''' The function never assigns a result, so it returns False.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F7 Then
            If Me.BtnShow.Enabled = True Then
                FillGridSearch()
            Else
                Exit Function
            End If
        End If
        'F4 Print
        If keyData = Keys.F4 Then
            If Me.BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.Escape Then
            Me.Close()
        End If

    End Function
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try
            ' Data rows carry an AssetID; the separator and totals rows hold DBNull there, whose
            ' text is empty, so they are skipped.
            If Me.DGVINVOICE.CurrentRow.Cells("AssetID").Value.ToString <> "" Then
                Dim FrmExpenses As New FrmFxiedAsset
                ' A stored width of "0" keeps the asset form's own width.
                If Clsmain.GetSizeWForm("Ass") <> "0" Then
                    FrmExpenses.Width = Clsmain.GetSizeWForm("Ass")
                End If
                FrmExpenses.GetTypeAddjR(Clsmain.GetInvoiceRef(Me.DGVINVOICE.CurrentRow.Cells("AssetID").Value.ToString))
                FrmExpenses.MdiParent = Me.MdiParent
                FrmExpenses.Show()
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

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Returns nothing. With an empty grid nothing happens; otherwise the report file and header
    ''' text are chosen by language, and Tb with its total rows is passed under the table name the
    ''' query used.
    ''' </summary>
    Function BTNPRINTED()
        Try
            If Me.DGVINVOICE.Rows.Count > 0 Then
                Dim C, RptName, RptHeader As String
                C = ""
                RptName = ""
                RptHeader = ""

                If currentLanguage = "ar-Sa" Then
                    RptName = Application.StartupPath & "\RptFxiedAssetDepration.rpt"
                    RptHeader = "كشف إهلاكات الاصول الثابتة من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
                ElseIf currentLanguage = "en-Us" Then
                    RptName = Application.StartupPath & "\RptFxiedAssetDeprationEng.rpt"
                    RptHeader = "Report Of Depreciation Fixed Assets From Date : " & DTFrom.Text & " To Date: " & DTTo.Text & ""
                End If

                Dim ClsRpt As New Reports.ClsReport
                ClsRpt.SetvaluesForReport(C, Tb, RptName, "View_FexidAsstesDep")

                Dim frm As New Reports.FrmMainReport
                frm.GetValue(2, RptHeader)
                frm.Show()
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Handles both number boxes. Enter (13), NUL (0), Backspace (8) and digits pass; any other key
    ''' is swallowed, so a range bound cannot contain letters or signs.
    ''' </summary>
    Private Sub TxtFromNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFromNo.KeyPress, TxtToNo.KeyPress
        If Asc(e.KeyChar) = 13 OrElse Asc(e.KeyChar) = 0 OrElse Asc(e.KeyChar) = 8 OrElse IsNumeric(e.KeyChar) Then Return
        e.Handled = True
    End Sub
    Private Sub TxtFromNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFromNo.TextChanged

    End Sub
    ''' <summary>
    ''' Lets through digits (48–57), the period (46) and Backspace (8) and blocks everything else,
    ''' so more than one period can still be typed.
    ''' </summary>
    Private Sub TxtAmountFrom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
            Return
        End If

        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Then
            Return
        End If

        e.Handled = True
    End Sub
    ''' <summary>
    ''' Runs the first search with the defaults set during Load, once the form is visible.
    ''' </summary>
    Private Sub FrmReportOfDeprationFexidAssets_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        FillGridSearch()
    End Sub

    Private Sub CmbCostCenter_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        ' With errors ignored, a failure in the dialog or in assigning the value leaves the combo
        ' as it was.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FrmSearch As New FrmSearchData
                FrmSearch.Frm = "1"
                FrmSearch.ShowDialog()
                ' NOR equal to "0" means nothing was picked, so the current selection is kept.
                If FrmSearch.NOR <> "0" Then
                    Me.CmbCostCenter.SelectedValue = FrmSearch.NOR
                End If
                Me.CmbCostCenter.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Same lookup pattern as the cost-center combo, opening the search dialog with Frm "28" to
    ''' pick an account.
    ''' </summary>
    Private Sub CmbAccountName_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FrmSearch As New FrmSearchData
                FrmSearch.Frm = "28"
                FrmSearch.ShowDialog()
                If FrmSearch.NOR <> "0" Then
                    Me.CmbAccountName.SelectedValue = FrmSearch.NOR
                End If
                Me.CmbAccountName.Focus()
        End Select
    End Sub

End Class
