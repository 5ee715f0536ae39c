' Searches promissory vouchers (FrmValueVoucher=3) for the current branch and financial year and
' shows them in a grid. The grid can be filtered by amount, voucher date, due date, voucher number
' and account name, and ends with a separator row and a totals row. Load presets dates, sort order
' and the cost-center combo. Shown loads permissions and may run the first search. FillGridSearch
' builds a WHERE suffix and one ORDER BY text, fills the form-level DataSet, then ADDTotal appends
' rows summed by SumTotal. Printing hands that same DataSet, totals rows included, to the report
' as last filled.
Imports Reports
Public Class FrmReportOfVouchersPromissory
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Shared by FillGridSearch, ADDTotal, SumTotal and BTNPRINTED; it is cleared and refilled on
    ''' each search, never recreated, so the grid binding to its "ViewAllVouchers" table survives.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' Set through GetTypeAddjR before the form is shown; the value "1" lets Shown run the first
    ''' search even when the show button is disabled.
    ''' </summary>
    Dim adjuR As String = ""

    Private Sub FrmReportOfVouchersPromissory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The due-from date defaults to the value stored under FinancialYear/BeginingFYGr, and the
        ' voucher-from date to setting "D".
        Dim BeginingFYGr As String = Clsmain.GetEnter2("FinancialYear", "BeginingFYGr")
        DTDueFrom.Text = BeginingFYGr
        DTFrom.Text = Clsmain.GetSetting("D")
        ' Index 4 is the DateGr sort in FillGridSearch.
        DUOrder.SelectedIndex = 4
        FillComboBoxes()
    End Sub

    Sub FillComboBoxes()
        Dim Ds As New DataSet
        Dim Sql As String
        ' Cost centers are the MainData rows with MFrmValue=5 for the current branch.
        Sql = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & ""

        Clsmain.filldataset(CmbCostCenter, Ds, Sql, "1")
        CmbCostCenter.SelectedValue = 0
        ' When CostCenterPosID is anything other than "0" the combo is locked to that value.
        If Not (CostCenterPosID = "0") Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If
    End Sub
    Private Sub SetThisFormPermissions()
        Dim C As New Classes.ClsPermissions

        ' Codes 685 and 686 gate the show and print buttons; the F7 and F4 keys check the same
        ' Enabled flags, so they follow these rights too.
        BtnShow.Enabled = C.HasPermission(PermissionString, 685)
        BtnPrint.Enabled = C.HasPermission(PermissionString, 686)
    End Sub

    ''' <summary>
    ''' Only records the flag read in Shown; it returns nothing.
    ''' </summary>
    Public Function GetTypeAddjR(ByVal Addj As String)
        adjuR = Addj

    End Function
    Private Sub FillGridSearch()
        Dim Fr As New Classes.FrmPleaseWait
        ' DoEvents lets the wait form paint before the blocking query runs.
        Fr.Show()
        Application.DoEvents()
        Try

            Dim S As String = ""
            Dim OrderBy As String = ""
            Dim NO As String = ""
            Dim Params As New List(Of SqlClient.SqlParameter)
            ' NO holds the Arabic or English account-name column and is reused for the name
            ' filter, sort option 0 and the AccName alias.
            If currentLanguage = "ar-Sa" Then
                NO = " AccName"
            ElseIf currentLanguage = "en-Us" Then
                NO = " AccNameEng"
            End If

            ' The amount filter applies only when both bounds are filled; Val turns "100" and
            ' "250.5" into "BETWEEN 100 AND 250.5".
            If Not (TxtAmountFrom.Text = "") And Not (TxtAmountTo.Text = "") Then
                S = S & " And VoucherTotal  BETWEEN " & Val(TxtAmountFrom.Text) & " AND " & Val(TxtAmountTo.Text) & ""
            End If
            ' An empty masked date box reads "/  /", so each date range applies only when both
            ' ends are filled; the values go in as varchar parameters.
            If Not (DTFrom.Text.Trim = "/  /") And (Not DTTo.Text.Trim = "/  /") Then
                S = S & " And DateGr  BETWEEN @DateFrom AND @DateTo"
                Params.Add(New SqlClient.SqlParameter("@DateFrom", SqlDbType.VarChar) With {.Value = DTFrom.Text})
                Params.Add(New SqlClient.SqlParameter("@DateTo", SqlDbType.VarChar) With {.Value = DTTo.Text})
            End If
            If Not (DTDueFrom.Text.Trim = "/  /") And (Not DTDueTo.Text.Trim = "/  /") Then
                S = S & " And RefDocDate  BETWEEN @DueFrom AND @DueTo"
                Params.Add(New SqlClient.SqlParameter("@DueFrom", SqlDbType.VarChar) With {.Value = DTDueFrom.Text})
                Params.Add(New SqlClient.SqlParameter("@DueTo", SqlDbType.VarChar) With {.Value = DTDueTo.Text})
            End If
            ' Both numbers give a range, only From gives an exact match, and only To is ignored.
            If Not (TxtFromNo.Text = "") And Not (TxtToNo.Text = "") Then
                S = S & " And VoucherCode  BETWEEN " & Val(TxtFromNo.Text) & " AND " & Val(TxtToNo.Text) & ""
            ElseIf Not (TxtFromNo.Text = "") Then
                S = S & " And VoucherCode  =" & Val(TxtFromNo.Text) & ""
            Else
            End If

            If (CmbNameCustomers.Text = "") Then
            Else
                ' Contains match: "Ali" finds any account name with "Ali" anywhere in it.
                S = S & " And  " & NO & " like N'%' + @Name + '%'"
                Params.Add(New SqlClient.SqlParameter("@Name", SqlDbType.NVarChar) With {.Value = CmbNameCustomers.Text.Trim})
            End If
            ' The ORDER BY text is used twice: inside ROW_NUMBER OVER, so Sr numbers follow the
            ' chosen sort, and at the end, so rows come back in that order.
            If DUOrder.SelectedIndex = 0 Then
                OrderBy = OrderBy & " Order By " & NO
            ElseIf DUOrder.SelectedIndex = 1 Then
                OrderBy = OrderBy & " ORDER BY VoucherTotal  DESC "
            ElseIf DUOrder.SelectedIndex = 2 Then
                OrderBy = OrderBy & " Order By VoucherTotal ASC"
            ElseIf DUOrder.SelectedIndex = 3 Then
                ' Cast to int so voucher "10" sorts after "9" instead of before it.
                OrderBy = OrderBy & " Order By Cast(VoucherCode as int)"
            ElseIf DUOrder.SelectedIndex = 4 Then
                OrderBy = OrderBy & " Order By DateGr"

            End If

            ' VouNo is aliased VoucherCode, which the grid and double-click read. Mobile is the
            ' smallest mobile among the account's ProviderCustomers in the branch. TaxAmountExp is
            ' the count of detail lines per voucher.
            Ad = New SqlClient.SqlDataAdapter("Select  ROW_NUMBER() OVER(" & OrderBy & ") as Sr,VouNo as VoucherCode,VoucherID,DateGr,RefDocDate,FromAccID," & NO & " as AccName,(Select Min(Mobile) from ProviderCustomers Where AccID=ViewAllVouchers.FromAccID and BranchID=ViewAllVouchers.BranchID) as Mobile,(Select Count(*) from AllVouchersDetails where VoucherID=dbo.ViewAllVouchers.VoucherID) as TaxAmountExp, VoucherTotal from dbo.ViewAllVouchers where BranchID =" & BranchID & " And FinancialID= " & FinancialID & " And FrmValueVoucher=3" & S & " " & OrderBy & " ", SqlConstring)
            Ad.SelectCommand.Parameters.AddRange(Params.ToArray())
            ' Nothing in this form calls Update on the adapter.
            cmd = New SqlClient.SqlCommandBuilder(Ad)
            ' Clear drops the previous rows, including old totals rows, while keeping the schema
            ' the grid is bound to.
            Tb.Clear()
            Ad.Fill(Tb, "ViewAllVouchers")
            DGVINVOICE.DataSource = Tb.Tables("ViewAllVouchers")
            ADDTotal()
            ' After ADDTotal the last row is the totals row, so this scrolls the grid to it.
            MoveRow()


        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
        Clsmain.DBOperation()
        Fr.Close()
    End Sub
    Private Sub MoveRow()
        Try
            If (Me.DGVINVOICE.Rows.Count > 0) Then
                Me.DGVINVOICE.CurrentCell = DGVINVOICE("VoucherCode", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Function SumTotal(ByVal T As String)
        Dim S As Object
        Try
            ' Compute sums the column over every row present, so it runs before the totals row is
            ' added, and the zeroed separator row adds nothing; for 100.5 and 49.25 it returns
            ' 149.75. Any failure yields 0.
            S = Math.Round(Val(Tb.Tables("ViewAllVouchers").Compute("Sum(" & T & ")", String.Empty).ToString), 2)
        Catch ex As Exception
            S = 0
        End Try
        Return S
    End Function

    Private Sub ADDTotal()
        Try
            ' The separator row carries text in display columns and zeros in the summed ones.
            Dim Dr1 As DataRow = Tb.Tables("ViewAllVouchers").NewRow()
            Dr1("AccName") = "================"
            Dr1("DateGr") = "======="
            Dr1("FromAccID") = "=========="
            Dr1("VoucherTotal") = 0
            Dr1("TaxAmountExp") = 0
            Tb.Tables("ViewAllVouchers").Rows.Add(Dr1)

            Dr1 = Tb.Tables("ViewAllVouchers").NewRow()
            ' The label comes from message "TotalN", and both sums are taken before this row joins
            ' the table. Any error is swallowed, leaving the grid without totals.
            Dr1("AccName") = Clsmain.GetMsg("TotalN")
            Dr1("TaxAmountExp") = SumTotal("TaxAmountExp")
            Dr1("VoucherTotal") = SumTotal("VoucherTotal")
            Tb.Tables("ViewAllVouchers").Rows.Add(Dr1)

        Catch ex As Exception

        End Try

    End Sub



    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' F7 searches and F4 prints only while the matching button is enabled; Escape closes.
        ' Every key still reaches the base handler.
        If keyData = Keys.F7 Then
            If BtnShow.Enabled = True Then
                FillGridSearch()
            Else

            End If

        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then

                BTNPRINTED()
            Else

            End If

        End If

        If keyData = Keys.Escape Then
            Me.Close()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function



    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Dim Sim As FrmPromissoryVouchers
        ' Separator and totals rows hold DBNull in VoucherCode, which ToString turns into "", so
        ' double-clicking them opens nothing.
        If Not (DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString = "") Then
            Sim = New FrmPromissoryVouchers
            ' A stored width of "0" keeps the voucher form's own width.
            If Clsmain.GetSizeWForm("Vou") <> "0" Then
                Sim.Width = Clsmain.GetSizeWForm("Vou")
            End If
            ' Passes 0 and the reference GetInvoiceRef finds for the row's code.
            Sim.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString))
            Sim.MdiParent = Me.MdiParent
            Sim.Show()

        End If
    End Sub

    ''' <summary>
    ''' Having a handler stops the grid's default error dialog, for example when "=======" sits in
    ''' the DateGr column.
    ''' </summary>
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
    Function BTNPRINTED()

        Try

            Dim S As String = ""

            Dim photo As String = ""

            Dim Title As String = ""
            If currentLanguage = "ar-Sa" Then
                ' The report file is chosen by language from the startup folder. The title quotes
                ' the date boxes even when the search used no date filter.
                photo = Application.StartupPath & "\ReportOfPromissoryVouchers.rpt"
                Title = " كشف سندات الامر تجميعي  من تاريخ : " + DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
            ElseIf currentLanguage = "en-Us" Then
                photo = Application.StartupPath & "\ReportOfPromissoryVouchersEng.rpt"
                Title = "Report Promissory Vouchers Summary From Date : " + DTFrom.Text & " To Date : " & DTTo.Text & ""

            End If
            Dim Cls = New Reports.ClsReport()
            ' The empty S and the DataSet as last filled, totals rows included, go to the report.
            Cls.SetvaluesForReport(S, Tb, photo, "ViewAllVouchers")
            Dim FrmTest As New Reports.FrmMainReport()
            FrmTest.GetValue(2, Title)
            FrmTest.Show()


        Catch ex As Exception

        End Try

    End Function

    Private Sub TxtFromNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFromNo.KeyPress, TxtToNo.KeyPress
        ' Number boxes accept digits, Enter (13), backspace (8) and character 0; all other keys
        ' are dropped.
        If Not (Asc(e.KeyChar) = 13 OrElse Asc(e.KeyChar) = 0 OrElse Asc(e.KeyChar) = 8 OrElse IsNumeric(e.KeyChar) = True) Then
            e.Handled = True
        Else
            Exit Sub
        End If
    End Sub

    Private Sub TxtFromNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFromNo.TextChanged

    End Sub

    Private Sub TxtAmountFrom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAmountFrom.KeyPress, TxtAmountTo.KeyPress
        ' Amount boxes accept digits, '.' and backspace. Several dots can be typed; Val then reads
        ' "12.5.3" as 12.5.
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
            Exit Sub
        End If

        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8) Then
            Exit Sub
        End If
        e.Handled = True
    End Sub

    Private Sub TxtAmountFrom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmountFrom.TextChanged

    End Sub

    Private Sub FrmReportOfVouchersPromissory_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The permission string is loaded here, before SetThisFormPermissions reads it, so the
        ' buttons are set before any first search.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        ' Without the show right the first search runs only for a voucher form's Find (adjuR "1").
        If BtnShow.Enabled = True OrElse adjuR = "1" Then
            FillGridSearch()
        End If

    End Sub

    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        ' Any error in the search dialog is ignored.
        On Error Resume Next

        Select Case e.KeyCode
            ' Ctrl opens the search dialog with Frm "1"; any NOR other than "0" becomes the
            ' selected cost center.
            Case Keys.ControlKey

                Dim NewSearch As New BasicData.FrmSearchData
                NewSearch.Frm = "1"

                NewSearch.ShowDialog()
                If NewSearch.NOR <> "0" Then
                    CmbCostCenter.SelectedValue = NewSearch.NOR
                End If
                CmbCostCenter.Focus()
        End Select



    End Sub

    Private Sub CmbCostCenter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCostCenter.SelectedIndexChanged

    End Sub
End Class
