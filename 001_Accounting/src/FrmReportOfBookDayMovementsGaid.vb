' Lists journal-entry movement lines from ViewMovementsEntry for the current financial year and
' branch, with debit and credit totals, and sends the loaded table to a report for printing. On
' Load, the start date and filter combos are filled. On Shown, the user's permission string is
' read, the Show and Print buttons are enabled from it, and if Show is allowed the grid fills at
' once. FillGridSearch adds the filled filters as extra conditions, loads the result into the
' form-level DataSet Tb, then appends a separator row and a totals row. Printing reuses Tb as it
' stands, so it reflects the last search including those two rows.
Imports System.Data.SqlClient
Public Class FrmReportOfBookDayMovementsGaid
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Shared by FillGridSearch, SumTotal, ADDTotal and BTNPRINTED; cleared before each fill, so it
    ''' holds only the latest search.
    ''' </summary>
    Private Tb As New DataSet
    Private Ad As SqlDataAdapter
    Private cmd As SqlCommandBuilder
    Dim adjuR As String = ""

    Private Sub FrmReportOfBookDayMovementsGaid_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the start date is preset, from setting "D".
        DTFrom.Text = Clsmain.GetSetting("D")
        FillComboBoxes()
        ' Default sort is index 1 (branch code, then numeric document number); status index 0 adds
        ' no status condition.
        DUOrder.SelectedIndex = 1
        CmbStats.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Each combo is filled by one query, reusing TbCmb, and reset to value 0, which FillGridSearch
    ''' reads as "no filter" for that combo.
    ''' </summary>
    Sub FillComboBoxes()
        Dim Str As String = ""
        Dim TbCmb As New DataSet
        ' Only accounts with MainOrSub=1 that have a balance row in the current branch are
        ' offered.
        Str = "SELECT AccID,AccName,AccNameEng FROM TreeAccount where MainOrSub=1 and AccID in (select AccID from AccountBalance  where BranchID=" & BranchID & ")"
        Clsmain.filldataset(CmbAccountName, TbCmb, Str, "1")
        CmbAccountName.SelectedValue = 0

        Str = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & ""
        Clsmain.filldataset(CmbCostCenter, TbCmb, Str, "1")
        CmbCostCenter.SelectedValue = 0
        ' A user tied to a cost center gets the combo locked on it, so every search is limited to
        ' that center.
        If CostCenterPosID <> "0" Then
            CmbCostCenter.Enabled = False
            CmbCostCenter.SelectedValue = CostCenterPosID
        End If
        Str = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue in(4,7) and MDDValueNo NOT IN (0,8,11,20)"
        Clsmain.filldataset(CmbDoc, TbCmb, Str, "1")
        CmbDoc.SelectedValue = 0

        Str = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=5 Order By MDDValueNo"
        Clsmain.filldataset(CmbGaidType, TbCmb, Str, "1")
        CmbGaidType.SelectedValue = 0
    End Sub
    ''' <summary>
    ''' Called from the Shown handler after PermissionString is loaded there, so both buttons take
    ''' their state from that string.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim Clperm As New Classes.ClsPermissions
        BtnShow.Enabled = Clperm.HasPermission(PermissionString, 268)
        BtnPrint.Enabled = Clperm.HasPermission(PermissionString, 269)
    End Sub
    Public Function GetTypeAddjR(ByVal Addj As String)
        adjuR = Addj
    End Function
    Private Sub FillGridSearch()
        Dim FrmP As New Classes.FrmPleaseWait
        FrmP.Show()
        Application.DoEvents()

        Try
            Dim Str As String = ""
            Dim STR1 As String = ""
            Dim NameOfAcc As String = ""
            Dim FilterParams As New System.Collections.Generic.List(Of SqlParameter)

            If currentLanguage = "ar-Sa" Then
                NameOfAcc = " AccName"
            ElseIf currentLanguage = "en-Us" Then
                NameOfAcc = " AccNameEng"
            End If

            ' Str is assigned here, not appended, because this is the first condition.
            If TxtAmountFrom.Text <> "" Then
                Str = " And Amount  = " & Val(TxtAmountFrom.Text) & ""
            End If
            ' The date range applies only when both ends are filled; the date texts go in as
            ' parameter values.
            If DTFrom.Text <> "" And DTTo.Text <> "" Then
                Str &= "And DateGrD  BETWEEN @DateFrom AND @DateTo"
                FilterParams.Add(New SqlParameter() With {.ParameterName = "@DateFrom", .Value = DTFrom.Text})
                FilterParams.Add(New SqlParameter() With {.ParameterName = "@DateTo", .Value = DTTo.Text})
            End If
            ' With only the To number filled, no document-number condition is added; @FromNo and
            ' @ToNo are still added to the command below either way.
            If TxtFromNo.Text <> "" And TxtToNo.Text <> "" Then
                Str &= " And DocNo  BETWEEN @FromNo AND @ToNo"
            ElseIf TxtFromNo.Text <> "" Then
                Str &= " And DocNo  =@FromNo"
            End If
            If CmbAccountName.SelectedValue = "0" Then
            Else
                Str = Str & "  And AccID=@AccID"
                FilterParams.Add(New SqlParameter() With {.ParameterName = "@AccID", .Value = CmbAccountName.SelectedValue.ToString()})
            End If
            If CmbCostCenter.SelectedValue = "0" Then
            Else
                ' The id list returned for the chosen center is placed directly inside the IN
                ' clause.
                Dim Ids As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")

                Dim STRX As String = " And CostCenterID  in (" & Ids & ") "
                Str = Str & STRX
            End If
            ' The condition is added only for non-blank notes and matches the text anywhere in
            ' Details; @Notes itself is always added below.
            If TxtNotes.Text.Trim() = "" Then
            Else
                Str = Str & "  And Details like N'%' + @Notes + N'%'"
            End If
            If CmbDoc.SelectedValue = 0 Then
            Else
                Str = Str & "  And  GaneralType= @GaneralType"
                FilterParams.Add(New SqlParameter() With {.ParameterName = "@GaneralType", .Value = CmbDoc.SelectedValue})
            End If
            If CmbGaidType.SelectedValue = "0" Then
            Else
                Str = Str & " And MoveGaidType  =@MoveGaidType"
                FilterParams.Add(New SqlParameter() With {.ParameterName = "@MoveGaidType", .Value = CmbGaidType.SelectedValue})
            End If
            ' Index 1 keeps documents whose lines balance (debit sum equals credit sum) within the
            ' same GaneralType in the branch, and index 2 keeps unbalanced ones. Both subqueries
            ' exclude GaneralType 16, so lines of that type never pass either. Index 3 keeps lines
            ' on accounts with MainOrSub=0; indexes 4 and 5 filter on Done.
            If CmbStats.SelectedIndex = 1 Then
                Str = Str & " And DocNo in (Select DocNo from ViewMovementsEntry as t  Where BranchID=" & BranchID & " and t.GaneralType=ViewMovementsEntry.GaneralType and t.GaneralType<>16 Group by docno,GaneralType HAVING  SUM(DebitLocal)=SUM(CreditLocal) ) "
            ElseIf CmbStats.SelectedIndex = 2 Then
                Str = Str & " And DocNo in (Select DocNo from ViewMovementsEntry as t  Where BranchID=" & BranchID & " and t.GaneralType=ViewMovementsEntry.GaneralType and t.GaneralType<>16 Group by docno,GaneralType HAVING  SUM(DebitLocal)<>SUM(CreditLocal)) "
            ElseIf CmbStats.SelectedIndex = 3 Then
                Str = Str & " And AccID in (select AccID from TreeAccount where MainOrSub=0)"
            ElseIf CmbStats.SelectedIndex = 4 Then
                Str = Str & " And Done ='True'"
            ElseIf CmbStats.SelectedIndex = 5 Then
                Str = Str & " And Done ='False'"
            End If

            ' Index 0 sorts by the account-name column for the current language; for index 1, the
            ' rows come out by BranchCode first while Sr follows the document number only.
            If DUOrder.SelectedIndex = 0 Then
                Str &= " Order By " & NameOfAcc
                STR1 = " Order By " & NameOfAcc
            ElseIf DUOrder.SelectedIndex = 1 Then
                Str &= " Order By BranchCode,convert(int,DocNo)"
                STR1 = " Order By convert(int,DocNo)"
            ElseIf DUOrder.SelectedIndex = 2 Then
                Str &= " ORDER BY DateGr "
                STR1 = " Order By DateGr"
            End If
            ' The shown document number is DocNo for GaneralType 16 and EntDocNo otherwise; EntNo
            ' is exposed as MoveCode, which the double-click handler uses.
            Ad = New SqlDataAdapter("Select  ROW_NUMBER() OVER(" & STR1 & ") as Sr,AccID,Case When GaneralType=16 then DocNo  else  EntDocNo End as DocNo,DateGrD," & NameOfAcc & " as AccName,Details,DebitLocal,CreditLocal ,GaneralType,EntNo as MoveCode,DateGr,CostCenter,MoveID from dbo.ViewMovementsEntry where  FinancialID= " & FinancialID & " And BranchID  =" & BranchID & " " & Str & " ", SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@FromNo", TxtFromNo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@ToNo", TxtToNo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@Notes", TxtNotes.Text)
            Ad.SelectCommand.Parameters.AddRange(FilterParams.ToArray())
            cmd = New SqlCommandBuilder(Ad)
            ' Without this, rows from the previous search, including its separator and totals
            ' rows, would pile up in the table.
            Tb.Clear()
            Ad.Fill(Tb, "ViewMovementsEntry")

            DGVINVOICE.DataSource = Tb.Tables("ViewMovementsEntry")

            ' Totals are added before MoveRow so the current cell lands on the totals row.
            ADDTotal()
            MoveRow()


        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
        ' Runs even when the query fails, because the exception above is caught, so the wait
        ' form always closes.
        Clsmain.DBOperation()
        FrmP.Close()
    End Sub
    ''' <summary>
    ''' Selects the DocNo cell of the last row, which scrolls the grid to the bottom; any failure is
    ''' ignored.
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
    ''' Compute sums the named column over every row in the table, then Val and rounding to 2 places
    ''' give the result; any error gives 0. For example, debits 100.126 and 50 give 150.13.
    ''' </summary>
    Public Function SumTotal(ByVal T As String)
        Try
            SumTotal = Math.Round(Val(Tb.Tables("ViewMovementsEntry").Compute("Sum(" & T & ")", String.Empty).ToString), 2)
        Catch ex As Exception
            SumTotal = 0
        End Try
    End Function
    ''' <summary>
    ''' Appends a dashed separator row with zero amounts, then a row labeled by message "TotalN"
    ''' holding the column sums. The separator's zeros leave the sums unchanged. Errors are
    ''' swallowed, so the grid still shows, without totals.
    ''' </summary>
    Private Sub ADDTotal()
        Try
            Dim MyRow As DataRow = Tb.Tables("ViewMovementsEntry").NewRow()
            MyRow.Item("AccName") = "----------"
            MyRow.Item("DebitLocal") = 0 : MyRow.Item("CreditLocal") = 0
            Tb.Tables("ViewMovementsEntry").Rows.Add(MyRow)
            MyRow = Tb.Tables("ViewMovementsEntry").NewRow()
            MyRow.Item("AccName") = Clsmain.GetMsg("TotalN")

            MyRow.Item("DebitLocal") = SumTotal("DebitLocal")
            MyRow.Item("CreditLocal") = SumTotal("CreditLocal")
            Tb.Tables("ViewMovementsEntry").Rows.Add(MyRow)

        Catch EX As Exception

        End Try

    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter becomes Tab for moving between fields. F7 and F4 search and print only when the
    ''' matching button is enabled, so the keys follow the same permissions. Escape closes the form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If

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
            Me.Close() : End If
    End Function


    ''' <summary>
    ''' Opens the entry form for the clicked line's MoveCode through GetInvoiceRef; the separator
    ''' and totals rows have no MoveCode, so double-clicking them opens nothing.
    ''' </summary>
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try

            If DGVINVOICE.CurrentRow.Cells("MoveCode").Value.ToString <> "" Then
                Dim Frm As New FrmMovementsEntry
                Frm.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("MoveCode").Value.ToString))
                Frm.MdiParent = Me.MdiParent
                Frm.Show()

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Handling this event keeps the grid from showing its default data-error dialog.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try
        Catch EX As Exception
            EX.ToString()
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
    ''' Picks the Arabic or English report file from the startup folder and builds a title from the
    ''' two date texts. It then hands Tb, with table name ViewMovementsEntry, to ClsReport and opens
    ''' FrmMainReport with mode 2. Errors are ignored.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim STR As String = ""
            Dim PrintRpt As String = ""
            Dim Title As String = ""
            If currentLanguage = "ar-Sa" Then
                PrintRpt = Application.StartupPath & "\ReportOfMovementEntry.rpt"
                Title = " تقرير تفاصيل حركة القيود اليوميه من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
            ElseIf currentLanguage = "en-Us" Then
                PrintRpt = Application.StartupPath & "\ReportOfMovementEntryEng.rpt"
                Title = " Report Of Daily Movement Details From Date : " & DTFrom.Text & " To Date : " & DTTo.Text & ""
            End If
            Dim R As New Reports.ClsReport
            R.SetvaluesForReport(STR, Tb, PrintRpt, "ViewMovementsEntry")
            Dim Frm As New Reports.FrmMainReport
            Frm.GetValue(2, Title) : Frm.Show()
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Shared by both number boxes: digits, Enter (13), Backspace (8) and character 0 pass, and
    ''' every other key is blocked.
    ''' </summary>
    Private Sub TxtFromNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtToNo.KeyPress, TxtFromNo.KeyPress
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub


    Private Sub TxtFromNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFromNo.TextChanged

    End Sub

    ''' <summary>
    ''' Accepts digits, '.' (46) and Backspace only; several dots can be typed, and Val then reads
    ''' the leading number, so "12.5.3" searches 12.5.
    ''' </summary>
    Private Sub TxtAmountFrom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAmountFrom.KeyPress
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then
        ElseIf Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Then
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TxtAmountFrom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmountFrom.TextChanged

    End Sub

    Private Sub FrmReportOfBookDayMovementsGaid_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Loads the permission string for the logged-in user and current branch before the buttons
        ' are set.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        If BtnShow.Enabled = True Then
            FillGridSearch()
        End If
    End Sub

    Private Sub TxtNotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNotes.TextChanged

    End Sub

    ''' <summary>
    ''' Pressing Ctrl opens search dialog mode "1"; a returned NOR other than "0" becomes the
    ''' selected cost center.
    ''' </summary>
    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FM As New BasicData.FrmSearchData
                FM.Frm = "1"
                FM.ShowDialog()
                If FM.NOR <> "0" Then
                    CmbCostCenter.SelectedValue = (FM.NOR)
                End If
                CmbCostCenter.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Same lookup for accounts with dialog mode "3", without returning focus to the combo.
    ''' </summary>
    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FM As New BasicData.FrmSearchData
                FM.Frm = "3"
                FM.ShowDialog()
                If FM.NOR <> "0" Then
                    CmbAccountName.SelectedValue = (FM.NOR)
                End If
        End Select


    End Sub

    Private Sub CmbAccountName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAccountName.SelectedIndexChanged

    End Sub
End Class
