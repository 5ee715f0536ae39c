' Lists journal entries from the ViewGaidEntry view for the current financial year and branch,
' filtered by date range, entry number, entry type, document type, debit amount and balance or
' posting status, in a chosen order. When the form is shown it loads the user's permission string,
' enables the Show and Print buttons, and runs the search at once if Show is allowed.
' FillGridSearch rebuilds the shared DataSet Tb, binds it to the grid, appends a separator row and
' a debit total row, and moves to the last row. Printing sends that same Tb to a report, and
' multi-print opens one voucher report per listed entry.
Imports System.Data.SqlClient
Imports Accounting.ModAccounting
Imports Classes
Public Class FrmReportOfMovementsGaid
    Private Clsmain As New ClsClasses
    ''' <summary>
    ''' Shared result set: filled by FillGridSearch and then read by SumTotal, ADDTotal and
    ''' BTNPRINTED, so printing shows whatever the last search loaded.
    ''' </summary>
    Private Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim adjuR As String = ""
    Private Sub FrmReportOfMovementsGaid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DTFrom.Text = Clsmain.GetSetting("D")
        ' Index 0 sorts by branch code and then by numeric entry code, and index 0 of CmbStats
        ' adds no status filter.
        DUOrder.SelectedIndex = 0
        CmbStats.SelectedIndex = 0

        FillComboBoxes()

    End Sub
    Sub FillComboBoxes()
        Dim tablea As New DataSet
        Dim sqla As String
        ' Entry types come from rows with MDDFrmValue 5; a selected value of 0 is treated as "all
        ' types" by FillGridSearch.
        sqla = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=5 Order By MDDValueNo"
        Clsmain.filldataset(CmbGaidType, tablea, sqla, "1")
        CmbGaidType.SelectedValue = 0

        ' Document types come from groups 4 and 7; a selected value of 0 means no document filter
        ' is applied.
        sqla = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue in(4,7) and MDDValueNo NOT IN (0,8,11,20)"
        Clsmain.filldataset(CmbDoc, tablea, sqla, "1")
        CmbDoc.SelectedValue = 0
    End Sub
    Private Sub SetThisFormPermissions()
        Dim clsPrev As New ClsPermissions
        ' These Enabled flags also gate the F7 and F4 shortcuts and the automatic search on Shown,
        ' so they must be set before those paths run.
        BtnShow.Enabled = clsPrev.HasPermission(PermissionString, 268)
        BtnPrint.Enabled = clsPrev.HasPermission(PermissionString, 269)
    End Sub
    Private Sub FillGridSearch()
        Dim fr As New FrmPleaseWait
        fr.Show()
        Application.DoEvents()
        Try
            Dim strSearch As String = ""
            Dim strSearchN As String = ""
            Dim LangFieldMDD As String = ""
            ' Picks the Arabic or English name column for the entry-type text shown in the grid.
            If currentLanguage = "ar-Sa" Then
                LangFieldMDD = " MDDName"
            ElseIf currentLanguage = "en-Us" Then
                LangFieldMDD = " MDDNameEng"
            End If
            ' Each fragment starts with "And" because the base query already has a WHERE on
            ' FinancialID; the date range is always applied.
            strSearch &= "And DateGr  BETWEEN @DateFrom AND @DateTo "
            ' Both numbers give a range; only From gives an exact match (From 5, To empty gives
            ' MoveCode = 5); only To gives no number filter.
            If TxtFromNo.Text <> "" And TxtToNo.Text <> "" Then
                strSearch &= "And MoveCode  BETWEEN @FromNo AND @ToNo "
            ElseIf TxtFromNo.Text <> "" And TxtToNo.Text = "" Then
                strSearch &= " And MoveCode  =@FromNoValue"
            End If
            If CmbGaidType.SelectedValue = "0" Then

            Else
                strSearch &= " And MoveGaidType  =" & CmbGaidType.SelectedValue & ""
            End If
            strSearch &= " And BranchID  =" & BranchID & ""
            If TxtBalance.Text.Trim = "" Then


            Else
                ' Matches the entry's debit total exactly; Val reads the leading number, so
                ' "150.5" filters on 150.5.
                strSearch &= " And DebitGaid  =" & Val(TxtBalance.Text) & ""
            End If
            If CmbDoc.SelectedValue = 0 Then

            Else
                ' Keeps entries that have at least one detail line of the chosen document type.
                strSearch &= "  And MoveID in (Select MovementID from MoveGaidDetails where GaneralType= " & CmbDoc.SelectedValue & ")"
            End If
            ' Index 1 keeps balanced entries, 2 unbalanced ones, 3 entries with a line on an
            ' account whose MainOrSub is 0, 4 and 5 filter on Done; 0 adds nothing.
            If CmbStats.SelectedIndex = 1 Then
                strSearch &= " And DebitGaid  = CreditGaid "
            ElseIf CmbStats.SelectedIndex = 2 Then
                strSearch &= " And DebitGaid <> CreditGaid "
            ElseIf CmbStats.SelectedIndex = 3 Then
                strSearch &= "  And MoveID in (Select MovementID from MoveGaidDetails where AccID in (select AccID from TreeAccount where MainOrSub=0))"
            ElseIf CmbStats.SelectedIndex = 4 Then
                strSearch &= " And Done ='True'"
            ElseIf CmbStats.SelectedIndex = 5 Then
                strSearch &= " And Done ='False'"
            End If
            Dim langID As String = ""
            If currentLanguage = "ar-Sa" Then
                langID = 0
            ElseIf currentLanguage = "en-Us" Then
                langID = 1
            End If
            Dim strOrderBy As String = ""
            ' The same ORDER BY goes into the filter and into ROW_NUMBER so the Sr numbers follow
            ' display order; casting MoveCode to int sorts "10" after "9".
            If DUOrder.SelectedIndex = 0 Then
                strSearch &= " Order By BranchCode,Cast(MoveCode as int)"
                strOrderBy = " Order By BranchCode,Cast(MoveCode as int)"
            ElseIf DUOrder.SelectedIndex = 1 Then
                strSearch &= " Order By DateGr"
                strOrderBy = " Order By DateGr"
            Else
                strSearch &= " Order By DebitGaid DESC"
                strOrderBy = " Order By DebitGaid DESC"
            End If
            ' EntNo is aliased as MoveCode because the grid, MoveRow and the double-click handler
            ' read that column name.
            Ad = New SqlDataAdapter("Select  ROW_NUMBER() OVER(" & strOrderBy & ") as Sr,MoveID,EntNo as MoveCode,DateGr,DateHi," & LangFieldMDD & " as MDDName,UserName,DebitGaid,CreditGaid from dbo.ViewGaidEntry where FinancialID= " & FinancialID & " " & strSearch & " ", SqlConstring)
            ' All five parameters are added on every search whether or not the filter uses them;
            ' Val turns an empty box into 0.
            Ad.SelectCommand.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DateTo", DTTo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@FromNo", Val(TxtFromNo.Text))
            Ad.SelectCommand.Parameters.AddWithValue("@ToNo", Val(TxtToNo.Text))
            Ad.SelectCommand.Parameters.AddWithValue("@FromNoValue", Val(TxtFromNo.Text))
            cmd = New SqlCommandBuilder(Ad)
            ' Clearing first stops rows from an earlier search from piling up under the new result
            ' and its totals.
            Tb.Clear()
            Ad.Fill(Tb, "ViewGaidEntry")
            DGVINVOICE.DataSource = Tb.Tables("ViewGaidEntry")
            ADDTotal()
            MoveRow()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Clsmain.DBOperation()
        fr.Close()
    End Sub
    ''' <summary>
    ''' After ADDTotal the last row is the total row, so the grid scrolls to the bottom; errors here
    ''' are ignored.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                DGVINVOICE.CurrentCell = DGVINVOICE("MoveCode", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Renumbers column GG over every row on each add, so the separator and total rows also get
    ''' numbers.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim i As Integer = 1
            For Each Row As DataGridViewRow In DGVINVOICE.Rows
                If Not Row.IsNewRow Then
                    Row.Cells("GG").Value = i
                    i += 1
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sums column T with DataTable.Compute and rounds to 2 places; an empty table yields DBNull,
    ''' whose text Val reads as 0, and any error returns 0.
    ''' </summary>
    Public Function SumTotal(ByVal T As String)
        Try
            Return Math.Round(Val(Tb.Tables("ViewGaidEntry").Compute("Sum(" & T & ")", String.Empty).ToString), 2)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Private Sub ADDTotal()
        Try
            Dim MyRow As DataRow

            ' Separator row has no MoveID or MoveCode, so the double-click and multi-print
            ' handlers skip it; its DebitGaid of 0 leaves the sum unchanged.
            MyRow = Tb.Tables("ViewGaidEntry").NewRow
            MyRow.Item("UserName") = "----------"
            MyRow.Item("DebitGaid") = 0
            Tb.Tables("ViewGaidEntry").Rows.Add(MyRow)

            MyRow = Tb.Tables("ViewGaidEntry").NewRow
            ' Only debits are totalled; the total row's CreditGaid stays empty.
            MyRow.Item("UserName") = Clsmain.GetMsg("TotalN")
            MyRow.Item("DebitGaid") = SumTotal("DebitGaid")
            Tb.Tables("ViewGaidEntry").Rows.Add(MyRow)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter moves focus like Tab; F7 and F4 run Show and Print only when their buttons are
    ''' enabled, and Escape closes the form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")

        ElseIf keyData = Keys.F7 Then
            If BtnShow.Enabled = True Then
                FillGridSearch()
            Else
            End If
        ElseIf keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
            End If
        ElseIf keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function


    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try
            ' Separator and total rows have an empty MoveCode, so double-clicking them opens
            ' nothing.
            If DGVINVOICE.CurrentRow.Cells("MoveCode").Value.ToString <> "" Then
                Dim frm As New FrmMovementsEntry
                frm.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("MoveCode").Value.ToString))
                frm.MdiParent = Me.MdiParent
                frm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handling this event keeps the grid from showing its default error dialog.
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
    ''' <summary>
    ''' Chooses the report file by language and passes the already-filled Tb with an empty query
    ''' string, so the printout includes the separator and total rows.
    ''' </summary>
    Public Function BTNPRINTED()
        Try

            Dim SqlSearch As String = ""
            Dim RPTFile As String = ""

            If currentLanguage = "ar-Sa" Then
                RPTFile = Application.StartupPath + "\ReportOfDetialsMovementEntry.rpt"
            ElseIf currentLanguage = "en-Us" Then
                RPTFile = Application.StartupPath + "\ReportOfDetialsMovementEntryEng.rpt"
            End If
            Dim ObjRep As New Reports.ClsReport
            ObjRep.SetvaluesForReport(SqlSearch, Tb, RPTFile, "ViewGaidEntry")
            Dim frm As New Reports.FrmMainReport
            Dim Header As String = ""

            If currentLanguage = "ar-Sa" Then
                Header = " كشف القيود اليوميه من تاريخ : " & Me.DTFrom.Text & " إلى تاريخ : " & Me.DTTo.Text & ""
            Else
                Header = "Report Of Journal Entry From Date : " & Me.DTFrom.Text & " To Date : " & Me.DTTo.Text & ""
            End If
            frm.GetValue(2, Header)
            frm.Show()
        Catch ex As Exception

        End Try
    End Function
    Public Function BTNPRINTEDGIDDOC(DocNo As String)
        Try

            Dim SqlSearch As String = ""

            Dim TbPL As New Reports.DSReport
            ' Builds the query for a single entry; DocNo is taken from the DocNo column when
            ' GaneralType is 16 and from EntDocNo otherwise, with lines in ID order.
            SqlSearch = "Select EntNo as MoveCode,Case When GaneralType=16 then DocNo  else  EntDocNo End as DocNo,* from ViewMovementsEntry where MoveID=" & DocNo & " Order By ID"
            Dim RPTFile As String = ""

            If currentLanguage = "ar-Sa" Then
                RPTFile = Application.StartupPath + "\MovementGaid.rpt"
            ElseIf currentLanguage = "en-Us" Then
                RPTFile = Application.StartupPath + "\MovementGaidEng.rpt"
            End If
            Dim ObjRep As New Reports.ClsReport
            ObjRep.SetvaluesForReport(SqlSearch, TbPL, RPTFile, "ViewMovementsEntry")
            Dim frm As New Reports.FrmMainReport
            frm.Perview = 1
            frm.Show()
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Shared by both number boxes: allows digits, Enter (13), Backspace (8) and character 0, and
    ''' blocks every other key.
    ''' </summary>
    Private Sub TxtFromNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFromNo.KeyPress, TxtToNo.KeyPress
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) AndAlso Asc(e.KeyChar) <> 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub FrmReportOfMovementsGaid_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' PermissionString must be loaded before SetThisFormPermissions reads it; Shown runs after
        ' Load, so the combo boxes are already filled when the search starts.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        If BtnShow.Enabled = True Then FillGridSearch()
    End Sub

    ''' <summary>
    ''' Opens one voucher report window per listed entry; rows without a MoveID, such as the
    ''' separator and total, are skipped.
    ''' </summary>
    Private Sub BtnPrintMult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintMult.Click
        If Me.DGVINVOICE.Rows.Count > 0 Then
            For Each row As DataGridViewRow In DGVINVOICE.Rows
                If row.IsNewRow = False Then
                    If IsDBNull(row.Cells("MoveID").Value) = True Then
                    Else
                        BTNPRINTEDGIDDOC(row.Cells("MoveID").Value)
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub TxtBalance_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBalance.KeyPress
        ' Allows digits, '.' and Backspace only; more than one dot can be typed, and Val then
        ' stops at the second dot, so "1.2.3" reads as 1.2.
        Select Case Asc(e.KeyChar)
            Case 48 To 57 : Exit Sub
            Case 46, 8 : Exit Sub
            Case Else : e.Handled = True
        End Select
    End Sub

    Private Sub TxtBalance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBalance.TextChanged

    End Sub

    Private Sub TxtFromNo_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtFromNo.TextChanged

    End Sub
End Class
