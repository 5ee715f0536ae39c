' Builds a check movement report by querying two database views, vouchers and invoices, with
' matching filters taken from the same input controls. The voucher rows go into Tb and the invoice
' rows into Tb1, and Tb is merged into Tb1. The merged rows are sorted by the chosen order and
' copied into TbN. TbN is bound to the grid and gets a separator row and a total row. Printing
' copies TbN back into Tb1 for the report viewer, and double-clicking a voucher row opens its
' voucher form. The search runs when the form is shown, on F7 and from BtnShow.
Imports Classes
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlClient.SqlException
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Math
Public Class FrmReportOfChecks

    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Holds the sorted rows shown in the grid, with the separator and total rows added at the end;
    ''' SumTotal and the print both read from it.
    ''' </summary>
    Dim TbN As New DataTable
    ''' <summary>
    ''' Receives the voucher query result, which is later merged into Tb1.
    ''' </summary>
    Dim Tb As New DataSet

    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder

    ''' <summary>
    ''' Receives the invoice query result and then the merged result; the print clears it and
    ''' refills it from TbN.
    ''' </summary>
    Dim Tb1 As New DataSet
    Dim Ad1 As SqlDataAdapter
    Dim cmd1 As SqlCommandBuilder
    Dim adjuR As String = ""
    ''' <summary>
    ''' The combos must be filled here, because the Shown handler runs the search right after Load
    ''' and reads their selected values.
    ''' </summary>
    Private Sub FrmReportOfChecks_Load(sender As Object, e As EventArgs) Handles Me.Load


        Me.DTFrom.Text = Clsmain.GetSetting("D")

        FillComboBoxes()
        CmbType.SelectedIndex = 0
        ' Index 4 maps to "DateGr Asc" in FillGridSearch1, so the first report is sorted by date.
        DUOrder.SelectedIndex = 4


    End Sub
    ''' <summary>
    ''' Both combos are limited to the current BranchID. A selected value of 0 means "no filter" to
    ''' FillGridSearch1.
    ''' </summary>
    Public Sub FillComboBoxes()
        Dim Loadds As New DataSet
        Dim SS As String

        SS = "SELECT MAccID,MName,MNameEng FROM MainData where MBranchID=" & BranchID & " AND MFrmValue=0"
        Clsmain.filldataset(CmbFund, Loadds, SS, "1")
        CmbFund.SelectedValue = 0
        '********************Cost Center*****************
        SS = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & ""
        Clsmain.filldataset(CmbCostCenter, Loadds, SS, "1")
        CmbCostCenter.SelectedValue = 0
        ' When CostCenterPosID is not "0", the cost center is fixed to it and cannot be changed,
        ' so every search is limited to that cost center's tree.
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID

        End If

    End Sub
    Public Function GetTypeAddjR(Addj As String)
        adjuR = Addj
    End Function
    ''' <summary>
    ''' Both queries get the same eight parameters, including ones their filter text does not use.
    ''' The values are the raw control text, so SQL Server converts them to the column types when
    ''' comparing.
    ''' </summary>
    Private Sub AddFilterParameters(ByVal Command As SqlCommand)
        Command.Parameters.AddWithValue("@AmountFrom", Me.TxtAmountFrom.Text)
        Command.Parameters.AddWithValue("@AmountTo", Me.TxtAmountTo.Text)
        Command.Parameters.AddWithValue("@DateFrom", Me.DTFrom.Text)
        Command.Parameters.AddWithValue("@DateTo", Me.DTTo.Text)
        Command.Parameters.AddWithValue("@FromNo", Me.TxtFromNo.Text)
        Command.Parameters.AddWithValue("@ToNo", Me.TxtToNo.Text)
        Command.Parameters.AddWithValue("@CheckNo", Me.TxtChekNo.Text)
        Command.Parameters.AddWithValue("@Name", Me.CmbNameCustomers.Text)
    End Sub
    ''' <summary>
    ''' Builds two parallel filter strings, one per view, and fills Tb and Tb1. It merges them,
    ''' sorts them into TbN, then adds the total rows and moves to the last row.
    ''' </summary>
    Private Sub FillGridSearch1()
        ' DoEvents lets the wait form paint before the blocking queries run. The Catch shows the
        ' error without rethrowing, so the wait form is closed either way.
        Dim WaitForm As New FrmPleaseWait
        WaitForm.Show()
        Application.DoEvents()

        Try
            Dim CC As String = ""
            Dim filter As String = ""
            Dim filter1 As String = ""
            Dim filterN As String = "", CNO As String = "", NCO As String = ""
            Dim AccountN As String = ""
            Dim AccountG As String = ""
            Dim CNN As String = ""
            If currentLanguage = "ar-Sa" Then
                AccountG = " ToAccount"
                AccountN = " FromAccount"
            ElseIf currentLanguage = "en-Us" Then
                AccountG = " ToAccountEng"
                AccountN = " FromAccountEng"
            End If

            ' The amount range is applied only when both bounds are filled; a single bound adds no
            ' condition.
            If Me.TxtAmountFrom.Text <> "" And Me.TxtAmountTo.Text <> "" Then
                filter = filter + "And VoucherAmount  BETWEEN @AmountFrom AND @AmountTo"
            Else

            End If
            ' A date range is applied only when neither date box trims to the bare "/  /" mask
            ' text.
            If Me.DTFrom.Text.Trim <> "/  /" And Me.DTTo.Text.Trim <> "/  /" Then
                filter = filter + " And DateGr  BETWEEN @DateFrom AND @DateTo"

            End If
            ' Both numbers give a range, FromNo alone gives an exact match, and ToNo alone is
            ' ignored.
            If Me.TxtFromNo.Text <> "" And Me.TxtToNo.Text <> "" Then
                filter = filter + " And VoucherCode  BETWEEN @FromNo AND @ToNo"
            ElseIf Me.TxtFromNo.Text <> "" Then
                filter = filter + " And VoucherCode  =@FromNo"
            End If
            ' Index 0 keeps vouchers with FrmValueVoucher 0 and any other index keeps 1. The
            ' double-click handler opens payment forms for 0 and receipt forms for 1.
            If CmbType.SelectedIndex = 0 Then
                filter = filter & "  And FrmValueVoucher=0 AND TypeDoc=2"
            Else
                filter = filter & "  And FrmValueVoucher=1 AND TypeDoc=2"
            End If
            If Me.CmbCostCenter.SelectedValue = "0" Then
            Else
                ' The selected cost center is expanded by LoadTreeCostCenter into a list for the
                ' IN clause, so the filter also covers the entries that call returns.
                Dim ListCC As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                CC = " And CostCenterID  in (" & ListCC & ") "
                filter += CC

            End If
            If TxtChekNo.Text.Trim = "" Then
            Else
                filter = filter & " And CheckNo  =@CheckNo"
            End If

            If Me.CmbNameCustomers.Text = "" Then
            Else

                ' Matches the typed text anywhere in either the Arabic or the English account
                ' name; for example "ab" matches "Cabin".
                filter = filter & "  And (ToAccount like N'%' + @Name + N'%' OR ToAccountEng like N'%' + @Name + N'%')"
            End If

            If Me.CmbFund.SelectedValue = 0 Then

            Else

                filter = filter & "  And FromAccID = " & CmbFund.SelectedValue & ""

            End If

            ' CNO counts each voucher's detail rows, and the double-click handler uses it to
            ' choose between the single and composite forms. CheckNo is cast to Int so that the
            ' "CheckNo Asc" sort is numeric.
            Ad = New SqlDataAdapter("Select VoucherCode,VoucherID,CAST(CheckNo AS Int) as CheckNo,DateGr ," + AccountN + " as FromAccount," & AccountG & " as AccName,VoucherDetails,VoucherAmount as VoucherTotal,FrmValueVoucher,(Select Count(*) from AllVouchersDetails where  AllVouchersDetails.VoucherID=ViewAllVouchers_VouchersDetails.VoucherID) as CNO from dbo.ViewAllVouchers_VouchersDetails where BranchID =" & BranchID & " And FinancialID= " & FinancialID & " " & filter & " ", SqlConstring)
            AddFilterParameters(Ad.SelectCommand)
            cmd = New SqlCommandBuilder(Ad)
            ' Clearing first keeps a repeated search from adding rows on top of the previous
            ' result.
            Tb.Clear()
            Ad.Fill(Tb, "ViewAllVouchers")


            ' This filter repeats the voucher filter on the invoice view's own columns:
            ' AmountVBank for the amount, PCName for the name, and MAccID for the fund.
            If Me.TxtAmountFrom.Text <> "" And Me.TxtAmountTo.Text <> "" Then
                filter1 = filter1 + "And AmountVBank  BETWEEN @AmountFrom AND @AmountTo"
            Else

            End If
            If Me.DTFrom.Text.Trim <> "/  /" And Me.DTTo.Text.Trim <> "/  /" Then
                filter1 = filter1 + " And DateGr  BETWEEN @DateFrom AND @DateTo"

            End If
            If Me.TxtFromNo.Text <> "" And Me.TxtToNo.Text <> "" Then
                filter1 = filter1 + " And VoucherCode  BETWEEN @FromNo AND @ToNo"
            ElseIf Me.TxtFromNo.Text <> "" Then
                filter1 = filter1 + " And VoucherCode  =@FromNo"
            End If

            If TxtChekNo.Text.Trim = "" Then
            Else
                filter1 = filter1 & " And CheckNo  =@CheckNo"
            End If
            ' Invoice rows carry FrmValue 12 or 9 into FrmValueVoucher. The double-click handler
            ' only reacts to 0 or 1, so it opens nothing for these rows.
            If CmbType.SelectedIndex = 0 Then
                filter1 = filter1 & "  And FrmValue=12 and QutationID=1"
            ElseIf CmbType.SelectedIndex = 1 Then
                filter1 = filter1 & "  And FrmValue=9 and AmountVBank<>0"
            End If
            If Me.CmbNameCustomers.Text = "" Then
            Else
                filter1 = filter1 & "  And (PCName like N'%' + @Name + N'%' OR PCNameEng like N'%' + @Name + N'%')"

            End If
            If Me.CmbCostCenter.SelectedValue = "0" Then
            Else
                Dim ListCC2 As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
                CC = " And CostCenterID  in (" & ListCC2 & ") "
                filter1 += CC
            End If
            If Me.CmbFund.SelectedValue = 0 Then

            Else
                filter1 = filter1 & "  And MAccID = " & CmbFund.SelectedValue & ""
            End If
            Dim AccFrom As String = ""
            Dim AccBank As String = ""
            If currentLanguage = "ar-Sa" Then
                AccFrom = " MName"
                AccBank = " PCName"
            ElseIf currentLanguage = "en-Us" Then
                AccFrom = " MNameEng"
                AccBank = " PCNameEng"
            End If
            ' The aliases match the voucher query's column names so both results merge into the
            ' same columns. This query has no CNO column, so the merge adds CNO and leaves it null
            ' on invoice rows.
            Ad1 = New SqlDataAdapter("Select InvoiceCode as VoucherCode,InvoiceID as  VoucherID,CAST(CheckNo AS Int) as CheckNo,DateGr," + AccFrom + " as FromAccount," + AccBank + " as AccName,Note as VoucherDetails,AmountVBank as VoucherTotal,FrmValue as FrmValueVoucher from dbo.ViewAllInvoice where BranchID =" & BranchID & " And FinancialID= " & FinancialID & " " & filter1 & "  ", SqlConstring)
            AddFilterParameters(Ad1.SelectCommand)
            cmd1 = New SqlCommandBuilder(Ad1)
            Tb1.Clear()

            Ad1.Fill(Tb1, "ViewAllVouchers")
            ' After this merge the invoice table holds both result sets. Its order does not matter
            ' because the view sorts it next.
            Tb1.Tables("ViewAllVouchers").Merge(Tb.Tables("ViewAllVouchers"))

            Dim view As New DataView

            view = Tb1.Tables("ViewAllVouchers").DefaultView


            ' An index outside 0 to 4 leaves the view unsorted, so the invoice rows come before
            ' the voucher rows.
            If DUOrder.SelectedIndex = 0 Then
                view.Sort = "AccName Asc"
            ElseIf DUOrder.SelectedIndex = 1 Then
                view.Sort = "VoucherTotal DESC"
            ElseIf DUOrder.SelectedIndex = 2 Then
                view.Sort = "VoucherTotal Asc"
            ElseIf DUOrder.SelectedIndex = 3 Then
                view.Sort = "CheckNo Asc"

            ElseIf DUOrder.SelectedIndex = 4 Then
                view.Sort = "DateGr Asc"

            End If
            ' ToTable copies the rows in sorted order. The separator and total rows that ADDTotal
            ' appends after this therefore stay at the bottom and are never sorted in among the
            ' data.
            ' Named as the source table (as .NET's ToTable names it; Mono names it Table1), so the print finds its rows.
            TbN = view.ToTable("ViewAllVouchers")
            ' ADDTotal runs after binding and adds its rows to TbN, so the bound grid shows them
            ' without being bound again.
            DGVINVOICE.DataSource = TbN
            ADDTotal()
            Call MoveRow()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Runs whether or not the search succeeded.
        Call Clsmain.DBOperation()
        WaitForm.Close()
    End Sub
    ''' <summary>
    ''' Puts the current cell on the last grid row, which is the total row after a search, so the
    ''' grid scrolls to the totals. Any error is ignored.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If (DGVINVOICE.Rows.Count > 0) Then
                Me.DGVINVOICE.CurrentCell = Me.DGVINVOICE.Item("VoucherCode", DGVINVOICE.Rows.Count - 1)

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Renumbers Sr from 1 over every row each time rows are added, and stops at the separator row.
    ''' For example, three data rows get 1, 2 and 3, while the separator and total rows stay
    ''' unnumbered.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim i As Integer = 1
            For Each DGRN As DataGridViewRow In Me.DGVINVOICE.Rows
                If Not (DGRN.IsNewRow) Then
                    If DGRN.Cells("AccName").Value = "========" Then
                        Exit Sub

                    End If
                    DGRN.Cells("Sr").Value = i

                    i = i + 1
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sums the named column of TbN through DataTable.Compute, converts it with Val and rounds it
    ''' to 2 places; for example, 12.5 and 7.25 give 19.75. Any failure returns 0.
    ''' </summary>
    Public Function SumTotal(ByVal T As String)
        Try
            SumTotal = Math.Round(Val(TbN.Compute("Sum(" & T & ")", String.Empty).ToString), 2)
        Catch ex As Exception
            SumTotal = 0
        End Try
    End Function
    ''' <summary>
    ''' The separator row is added before the total is computed and the total row after it. The sum
    ''' therefore covers the data rows plus the separator's zero, and not the total itself. Errors
    ''' are ignored.
    ''' </summary>
    Private Sub ADDTotal()

        Try
            Dim NewrowN As DataRow
            NewrowN = TbN.NewRow()

            NewrowN("AccName") = "========"
            NewrowN("DateGr") = "========"

            NewrowN("FromAccount") = "========"
            NewrowN("VoucherDetails") = "========"

            ' Setting the separator's VoucherTotal to 0 keeps the column numeric and leaves the
            ' sum unchanged.
            NewrowN("VoucherTotal") = "0"
            TbN.Rows.Add(NewrowN)

            NewrowN = TbN.NewRow()

            NewrowN("AccName") = Clsmain.GetMsg("TotalN")
            NewrowN("VoucherTotal") = SumTotal("VoucherTotal")
            TbN.Rows.Add(NewrowN)

        Catch ex As Exception

        End Try
    End Sub
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()


    End Sub

    ''' <summary>
    ''' F7 searches and F4 prints only when their buttons are enabled, and Escape closes the form.
    ''' Nothing is assigned to the return value, so it is False and every key still goes on to
    ''' normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F7 Then
            If BtnShow.Enabled Then
                FillGridSearch1()
            Else
            End If
        ElseIf keyData = Keys.F4 Then
            If BtnPrint.Enabled Then
                BTNPRINTED()
            Else
            End If

        ElseIf keyData = Keys.Escape Then
            Me.Close()

        End If
    End Function

    Private Sub DGVINVOICE_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try

            ' The separator and total rows have an empty FrmValueVoucher and are skipped. A CNO of
            ' exactly 1 opens the single voucher form; any other count, null included, opens the
            ' composite form.
            If DGVINVOICE.CurrentRow.Cells("FrmValueVoucher").Value.ToString <> "" Then

                If DGVINVOICE.CurrentRow.Cells("FrmValueVoucher").Value.ToString = 0 Then
                    If Val(DGVINVOICE.CurrentRow.Cells("CNO").Value.ToString) = 1 Then

                        Dim F As New FrmPaymentVouchers
                        ' A stored width of "0" means no saved size, so the form keeps its default
                        ' width.
                        If Clsmain.GetSizeWForm("Vou") <> "0" Then
                            F.Width = Clsmain.GetSizeWForm("Vou")
                        End If
                        F.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString)
                        F.MdiParent = Me.MdiParent
                        F.Show()
                    Else

                        Dim F As New FrmPaymentVouchersComposite
                        If Clsmain.GetSizeWForm("Vou") <> "0" Then
                            F.Width = Clsmain.GetSizeWForm("Vou")
                        End If
                        F.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString)
                        F.MdiParent = Me.MdiParent
                        F.Show()
                    End If

                    Exit Sub
                ElseIf DGVINVOICE.CurrentRow.Cells("FrmValueVoucher").Value.ToString = 1 Then
                    If Val(DGVINVOICE.CurrentRow.Cells("CNO").Value.ToString) = 1 Then
                        Dim F As New FrmReceiptVouchers
                        If Clsmain.GetSizeWForm("Vou") <> "0" Then
                            F.Width = Clsmain.GetSizeWForm("Vou")
                        End If
                        F.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString)
                        F.MdiParent = Me.MdiParent
                        F.Show()
                    Else

                        Dim F As New FrmReceiptVouchersComposite
                        If Clsmain.GetSizeWForm("Vou") <> "0" Then
                            F.Width = Clsmain.GetSizeWForm("Vou")
                        End If
                        F.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("VoucherCode").Value.ToString)
                        F.MdiParent = Me.MdiParent
                        F.Show()
                    End If

                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub DGVINVOICE_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try


        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    Private Sub BtnShow_Click(sender As Object, e As EventArgs) Handles BtnShow.Click

        Call Me.FillGridSearch1()

    End Sub

    Private Sub DGVINVOICE_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        Call Me.BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Chooses the Arabic or English report file and subtitle by language. It gives the report
    ''' exactly the rows shown, including the separator and total rows, under the table name
    ''' "ViewAllVouchers". Errors are ignored.
    ''' </summary>
    Public Function BTNPRINTED()
        Try

            Dim RPath As String = ""


            Dim TitleR As String = ""


            Dim SubTitleR As String = ""

            If currentLanguage = "ar-Sa" Then
                RPath = Application.StartupPath + "\ReportOfCheckVouchers.rpt"
                SubTitleR = "كشف حركة الشيكات " + " من تاريخ : " + Me.DTFrom.Text + " إلى تاريخ : " + Me.DTTo.Text + ""

            ElseIf currentLanguage = "en-Us" Then
                RPath = Application.StartupPath + "\ReportOfCheckVouchersEng.rpt"
                SubTitleR = "Report Of Movement Checks" + " From Date : " + Me.DTFrom.Text + " To Date : " + Me.DTTo.Text + ""
            End If

            Dim Report As New Reports.ClsReport
            ' Clear empties the rows but keeps the tables, so TbN's rows merge into the existing
            ' "ViewAllVouchers" table.
            Tb1.Clear()
            Tb1.Merge(TbN)
            Report.SetvaluesForReport(TitleR, Tb1, RPath, "ViewAllVouchers")
            Dim FR As New Reports.FrmMainReport
            FR.GetValue(2, SubTitleR)
            FR.Show()
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Allows only digits, Enter (13), code 0 and Backspace (8) in the number boxes; every other
    ''' key is marked handled and dropped.
    ''' </summary>
    Private Sub TxtFromNo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtFromNo.KeyPress, TxtToNo.KeyPress
        If (Not (Asc(e.KeyChar) = 13) AndAlso Not (Asc(e.KeyChar) = 0) AndAlso Not (Asc(e.KeyChar) = 8) AndAlso Not IsNumeric(e.KeyChar)) Then
            e.Handled = True

        End If
    End Sub

    Private Sub TxtFromNo_TextChanged(sender As Object, e As EventArgs) Handles TxtFromNo.TextChanged

    End Sub

    ''' <summary>
    ''' The amount boxes accept digits, "." and Backspace; any other key is dropped.
    ''' </summary>
    Private Sub TxtAmountFrom_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAmountFrom.KeyPress, TxtAmountTo.KeyPress
        If (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Then
            Return
        End If
        If (Asc(e.KeyChar) = Asc(".") Or Asc(e.KeyChar) = 8) Then
            Return
        End If
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Runs the first search once the form is visible, after Load has filled the combos and set the
    ''' defaults.
    ''' </summary>
    Private Sub FrmReportOfChecks_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        FillGridSearch1()
    End Sub


    ''' <summary>
    ''' Pressing Ctrl opens the search dialog with Frm "1". A returned NOR other than "0" becomes
    ''' the selected cost center. On Error Resume Next skips any failing step.
    ''' </summary>
    Private Sub CmbCostCenter_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbCostCenter.KeyUp
        On Error Resume Next
        Select Case e.KeyCode

            Case Keys.ControlKey
                Dim F As New BasicData.FrmSearchData

                F.Frm = "1"

                F.ShowDialog()
                If F.NOR <> "0" Then
                    Me.CmbCostCenter.SelectedValue = F.NOR
                End If
                CmbCostCenter.Focus()
        End Select
    End Sub

    Private Sub CmbCostCenter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCostCenter.SelectedIndexChanged

    End Sub
    Private Sub CmbFund_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbFund.SelectedIndexChanged

    End Sub

    Private Sub TxtAmountFrom_TextChanged(sender As Object, e As EventArgs) Handles TxtAmountFrom.TextChanged

    End Sub
End Class
