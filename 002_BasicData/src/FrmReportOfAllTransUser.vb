' Searches a per-user transaction log view and shows the matching rows in a grid, colouring each
' before/after value pair and printing the result as a report. Load fills the user and branch
' lists, mirrors the layout and sets the start date; Shown then runs a first search and applies
' the branch permission, and later searches run from the details button or F7. FillGridSearch
' builds a parameterized WHERE clause from the date range, the optional form type and number in
' FrmTypeID and FrmInINo, and the combo filters, then refills the shared DataSet Tb. The grid is
' bound to Tb, and printing hands the same Tb to the report, so a print shows the rows of the last
' search.
Imports System.Windows.Forms
Imports Classes

Public Class FrmReportOfAllTransUser

    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Shared result set: FillGridSearch clears and refills it, the grid binds to its table, and
    ''' BTNPRINTED passes it to the report.
    ''' </summary>
    Dim Tb As New DataSet
    ''' <summary>
    ''' Rebuilt on every search, together with the command builder below, for the query of that
    ''' search.
    ''' </summary>
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' "0" means the report covers all forms; any other value limits the search to this TypeForm
    ''' and the number in FrmInINo, and makes the start date the financial year's beginning.
    ''' </summary>
    Public FrmTypeID As String = "0"
    Public FrmInINo As String = "0"

    ''' <summary>
    ''' CmbType index 0 adds no type filter and CmbOrderBy index 2 sorts by DateCreate; the combos
    ''' are filled here, before Shown runs the first search that reads them.
    ''' </summary>
    Private Sub FrmReportOfAllTransUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CmbType.SelectedIndex = 0
        CmbOrderBy.SelectedIndex = 2
        FillComboBoxes()
        flipflop()
        If FrmTypeID <> "0" Then
            DTFrom.Text = Clsmain.GetEnter2("FinancialYear", "BeginingFYGr")
        Else
            DTFrom.Text = Clsmain.GetSetting("D")
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides the six before/after columns together, following the details check box.
    ''' </summary>
    Public Sub ShowDetails()
        If ChShowDetials.Checked Then
            DGVINVOICE.Columns("BeforAmountDoc").Visible = True
            DGVINVOICE.Columns("BeforDateDoc").Visible = True
            DGVINVOICE.Columns("BeforCountReDoc").Visible = True
            DGVINVOICE.Columns("AfterAmountDoc").Visible = True
            DGVINVOICE.Columns("AfterDateDoc").Visible = True
            DGVINVOICE.Columns("AfterCountReDoc").Visible = True

        Else
            DGVINVOICE.Columns("BeforAmountDoc").Visible = False
            DGVINVOICE.Columns("BeforDateDoc").Visible = False
            DGVINVOICE.Columns("BeforCountReDoc").Visible = False
            DGVINVOICE.Columns("AfterAmountDoc").Visible = False
            DGVINVOICE.Columns("AfterDateDoc").Visible = False
            DGVINVOICE.Columns("AfterCountReDoc").Visible = False

        End If

    End Sub
    ''' <summary>
    ''' Mirrors controls three levels deep (inside the containers placed on the form) horizontally
    ''' within their parent; controls at shallower levels keep their positions.
    ''' </summary>
    Public Sub flipflop()
        'This procedure allows the components align to the right direction in the screen according to the language.
        For Each X As Control In Me.Controls
            For Each C As Control In X.Controls
                For Each cc As Control In C.Controls
                    Dim Maincontrl As Control
                    Maincontrl = cc

                    ' New left = parent width minus the control's right edge; e.g. parent width
                    ' 500, left 20, width 100 gives left 380, and a second call moves it back to
                    ' 20.
                    Maincontrl.Location = New Point(Val(C.Width - (cc.Left + cc.Width)), cc.Top)
                Next
            Next
        Next
    End Sub

    Public Sub FillComboBoxes()
        Dim dtbrn As New DataSet
        Dim cmdstrbrn As String = "SELECT UserID,UserName,UserName FROM UsersData "

        Clsmain.filldataset(CmbUserName, dtbrn, cmdstrbrn, "1")
        ' SelectedValue 0 is what FillGridSearch reads as "no user filter", so the first search
        ' covers every user.
        CmbUserName.SelectedValue = 0

        Dim dtcurr As New DataSet

        cmdstrbrn = "SELECT BWCode,BWBrWaName,BWBrWaNameEng FROM BranchsAndWarehouse where BWType=0"
        Clsmain.filldataset(CmbBranchName, dtcurr, cmdstrbrn, "1")
        ' The branch list holds only BWType=0 rows and starts on the logged-in branch, so the
        ' first search is limited to that branch unless the user changes it.
        CmbBranchName.SelectedValue = BranchID
    End Sub

    ''' <summary>
    ''' Each selected filter appends an "And" clause and its parameter; user, branch and date values
    ''' reach SQL only as parameters, and the type and sort options add fixed text.
    ''' </summary>
    Private Sub FillGridSearch()
        Dim frm As New FrmPleaseWait

        frm.Show()
        ' Lets the wait form paint before the query blocks the UI thread.
        Application.DoEvents()

        Try
            Dim Where As String = ""
            Dim OrderBy As String = ""
            Dim Params As New List(Of SqlClient.SqlParameter)

            Where &= " DateCreate  BETWEEN @DateFrom AND @DateTo"
            Params.Add(New SqlClient.SqlParameter("@DateFrom", DTFrom.Text))
            Params.Add(New SqlClient.SqlParameter("@DateTo", DTTo.Text))

            ' Set when the form is opened for one document, narrowing the log to that form type
            ' and number.
            If FrmTypeID <> "0" Then
                Where &= " And TypeForm = @TypeForm and No=@No"
                Params.Add(New SqlClient.SqlParameter("@TypeForm", FrmTypeID))
                Params.Add(New SqlClient.SqlParameter("@No", FrmInINo))
            End If
            ' A selected value of 0 skips the clause, so the list's 0 entry acts as "all".
            If CmbUserName.SelectedValue = 0 Then
            Else
                Where &= "  And UserID = @UserID"
                Params.Add(New SqlClient.SqlParameter("@UserID", CmbUserName.SelectedValue))
            End If
            If CmbBranchName.SelectedValue = 0 Then
            Else
                Where &= "  And BranchID = @BranchID"
                Params.Add(New SqlClient.SqlParameter("@BranchID", CmbBranchName.SelectedValue))
            End If
            ' Index 0 adds nothing; indexes 1 and 4 both select NameButton = 0 and are told apart
            ' only by TypeForm being -1 or not.
            If CmbType.SelectedIndex = 0 Then
            ElseIf CmbType.SelectedIndex = 1 Then
                Where &= "  And NameButton = 0 and TypeForm<>-1"
            ElseIf CmbType.SelectedIndex = 2 Then
                Where &= "  And NameButton = 1"
            ElseIf CmbType.SelectedIndex = 3 Then
                Where &= "  And NameButton = 2"
            ElseIf CmbType.SelectedIndex = 4 Then
                Where &= "  And NameButton = 0 and TypeForm=-1"

            End If

            ' The same clause is used in ROW_NUMBER() OVER(...) and at the end of the query, so
            ' the Sr numbers follow the displayed order; e.g. index 1 numbers and lists rows by
            ' UserName descending.
            If CmbOrderBy.SelectedIndex = 0 Then
                OrderBy = " Order By No"
            ElseIf CmbOrderBy.SelectedIndex = 1 Then
                OrderBy = " Order By UserName DESC"
            ElseIf CmbOrderBy.SelectedIndex = 2 Then
                OrderBy = " Order By DateCreate"
            End If

            Ad = New SqlClient.SqlDataAdapter("Select ROW_NUMBER() OVER(" & OrderBy & ") as Sr,ID,UserName,DateCreate,TimeCreate,No,DisForm,PcName,BeforAmountDoc,BeforDateDoc,BeforCountReDoc,AfterAmountDoc,AfterDateDoc,AfterCountReDoc from ViewAllTranUser where " & Where & OrderBy & " ", SqlConstring)
            Ad.SelectCommand.Parameters.AddRange(Params.ToArray())

            cmd = New SqlClient.SqlCommandBuilder(Ad)
            ' Clearing first makes a repeated search replace the rows instead of adding them to
            ' the previous result.
            Tb.Clear()
            Ad.Fill(Tb, "ViewAllTranUser")

            DGVINVOICE.DataSource = Tb.Tables("ViewAllTranUser")

            ' Puts the current cell on the last row after every refill.
            MoveRow()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Clsmain.DBOperation()
        ' The wait form closes even when the query fails, because the Catch above handles the
        ' error.
        frm.Close()
    End Sub
    ''' <summary>
    ''' Runs for each cell being drawn and restyles all three pairs of its row: equal before/after
    ''' values turn both cells PaleGreen, different ones Gold; e.g. amounts 100 and 100 give green,
    ''' 100 and 120 give gold.
    ''' </summary>
    Private Sub DGVINVOICE_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try

            ' A DBNull before-value leaves that pair uncoloured; for dates a DBNull on either side
            ' does the same.
            If IsDBNull(Me.DGVINVOICE.Rows(e.RowIndex).Cells("BeforAmountDoc").Value) Then
            ElseIf Me.DGVINVOICE.Rows(e.RowIndex).Cells("BeforAmountDoc").Value = Me.DGVINVOICE.Rows(e.RowIndex).Cells("AfterAmountDoc").Value Then
                Me.DGVINVOICE.Item(DGVINVOICE.Columns.Item("BeforAmountDoc").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.PaleGreen
                Me.DGVINVOICE.Item(DGVINVOICE.Columns.Item("AfterAmountDoc").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.PaleGreen
            ElseIf Me.DGVINVOICE.Rows(e.RowIndex).Cells("BeforAmountDoc").Value <> Me.DGVINVOICE.Rows(e.RowIndex).Cells("AfterAmountDoc").Value Then
                Me.DGVINVOICE.Item(DGVINVOICE.Columns.Item("BeforAmountDoc").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Gold
                Me.DGVINVOICE.Item(DGVINVOICE.Columns.Item("AfterAmountDoc").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Gold
            End If
            If IsDBNull(Me.DGVINVOICE.Rows(e.RowIndex).Cells("BeforDateDoc").Value) OrElse IsDBNull(Me.DGVINVOICE.Rows(e.RowIndex).Cells("AfterDateDoc").Value) Then
            ElseIf Me.DGVINVOICE.Rows(e.RowIndex).Cells("BeforDateDoc").Value = Me.DGVINVOICE.Rows(e.RowIndex).Cells("AfterDateDoc").Value Then
                Me.DGVINVOICE.Item(Me.DGVINVOICE.Columns.Item("BeforDateDoc").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.PaleGreen
                Me.DGVINVOICE.Item(Me.DGVINVOICE.Columns.Item("AfterDateDoc").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.PaleGreen
            ElseIf Me.DGVINVOICE.Rows(e.RowIndex).Cells("BeforDateDoc").Value <> Me.DGVINVOICE.Rows(e.RowIndex).Cells("AfterDateDoc").Value Then
                Me.DGVINVOICE.Item(Me.DGVINVOICE.Columns.Item("BeforDateDoc").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Gold
                Me.DGVINVOICE.Item(Me.DGVINVOICE.Columns.Item("AfterDateDoc").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Gold
            End If
            If IsDBNull(Me.DGVINVOICE.Rows(e.RowIndex).Cells("BeforCountReDoc").Value) Then
            ElseIf Me.DGVINVOICE.Rows(e.RowIndex).Cells("BeforCountReDoc").Value = Me.DGVINVOICE.Rows(e.RowIndex).Cells("AfterCountReDoc").Value Then
                Me.DGVINVOICE.Item(Me.DGVINVOICE.Columns.Item("BeforCountReDoc").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.PaleGreen
                Me.DGVINVOICE.Item(Me.DGVINVOICE.Columns.Item("AfterCountReDoc").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.PaleGreen
            ElseIf Me.DGVINVOICE.Rows(e.RowIndex).Cells("BeforCountReDoc").Value <> Me.DGVINVOICE.Rows(e.RowIndex).Cells("AfterCountReDoc").Value Then
                Me.DGVINVOICE.Item(Me.DGVINVOICE.Columns.Item("BeforCountReDoc").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Gold
                Me.DGVINVOICE.Item(Me.DGVINVOICE.Columns.Item("AfterCountReDoc").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Gold
            End If
            ' Any exception while comparing is swallowed, so the pairs after the failing one keep
            ' their previous style for that call.
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Errors are ignored, so a grid without a UserName column just keeps its current cell.
    ''' </summary>
    Private Sub MoveRow()

        Try
            If DGVINVOICE.Rows.Count > 0 Then
                DGVINVOICE.CurrentCell = DGVINVOICE("UserName", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' F7 searches and F4 prints, each only when its button is enabled; Escape closes the form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F7 Then
            If BtnDetails.Enabled Then
                FillGridSearch()
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled Then
                BTNPRINTED()
            End If
        End If
        If keyData = Keys.Escape Then
            Close()
        End If
        ' Returning False lets every key, handled or not, go on to normal processing.
        Return False
    End Function

    ''' <summary>
    ''' Looks through this form's own MDI children for a case-insensitive name match, brings the
    ''' first one to the front and returns True; returns False when none matches.
    ''' </summary>
    Private Function NOtOpen(ByVal frm As String) As Boolean
        Dim F As Boolean = False
        For Each child As Form In Me.MdiChildren
            If UCase(child.Name) = UCase(frm) Then
                F = True
                child.Show()
                child.BringToFront()
                Exit For
            End If
        Next
        Return F
    End Function
    Private Sub DGVINVOICE_ColumnHeaderCellChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DGVINVOICE.ColumnHeaderCellChanged
    End Sub
    ''' <summary>
    ''' Having a handler at all stops the grid from showing its default error dialog for bad cell
    ''' values.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try
        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' The report file is chosen by the current language; for any language other than "ar-Sa" or
    ''' "en-Us" the path stays empty. Errors are swallowed, so a failed print shows nothing.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim Rpt As New Reports.DSReport
            Dim Rpath As String = ""
            If currentLanguage = "ar-Sa" Then
                Rpath = Application.StartupPath & "\RptAllTransUser.rpt"
            ElseIf currentLanguage = "en-Us" Then
                Rpath = Application.StartupPath & "\RptAllTransUserEng.rpt"
            End If
            Dim NewRpt As New Reports.ClsReport
            ' Passes Tb itself, so the report gets whatever the last search loaded, or an empty
            ' table before any search.
            NewRpt.SetvaluesForReport("", Tb, Rpath, "ViewAllTranUser")
            Dim print_Rpt As New Reports.FrmMainReport
            print_Rpt.Show()

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' The first search runs once the form is visible, so the wait form can show over it;
    ''' permissions are applied after that search.
    ''' </summary>
    Private Sub FrmReportOfAllTransUser_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        FillGridSearch()

        ' Reads the permission string for the logged-in user in the current branch into the shared
        ' PermissionString that SetThisFormPermissions checks.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
    End Sub

    ''' <summary>
    ''' The branch combo stays editable only with the matching permission; without it the search
    ''' keeps the default branch set in FillComboBoxes.
    ''' </summary>
    Private Sub SetThisFormPermissions()

        Dim PermissionsProvider As New ClsPermissions()

        CmbBranchName.Enabled = PermissionsProvider.HasPermission(PermissionString, enuListOfPermissions.ContorlDisabledBranchName)
    End Sub
    Private Sub BtnDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetails.Click
        FillGridSearch()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub PPurchases_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbType.SelectedIndexChanged

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    ''' <summary>
    ''' Pressing Ctrl in the branch combo opens the search dialog; On Error Resume Next ignores any
    ''' failure there.
    ''' </summary>
    Private Sub CmbBranchName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBranchName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim VndFrm As New FrmSearchData
                VndFrm.Frm = "16"
                VndFrm.ShowDialog()
                ' "0" from the dialog leaves the current branch unchanged.
                If VndFrm.NOR <> "0" Then
                    CmbBranchName.SelectedValue = VndFrm.NOR
                End If
        End Select
    End Sub

    Private Sub CmbBranchName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranchName.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same Ctrl lookup as the branch combo, using its own search code, for the user list; a result
    ''' of "0" keeps the current user.
    ''' </summary>
    Private Sub CmbUserName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbUserName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim VndFrm As New FrmSearchData
                VndFrm.Frm = "24"
                VndFrm.ShowDialog()
                If VndFrm.NOR <> "0" Then
                    CmbUserName.SelectedValue = VndFrm.NOR
                End If
        End Select
    End Sub

    Private Sub CmbUserName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbUserName.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Double-clicking a column header switches the grid between filling its container and its
    ''' designed size.
    ''' </summary>
    Private Sub DGVINVOICE_ColumnHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGVINVOICE.ColumnHeaderMouseDoubleClick
        Try

            If DGVINVOICE.Dock = DockStyle.Fill Then
                DGVINVOICE.Dock = DockStyle.None
            Else
                DGVINVOICE.Dock = DockStyle.Fill

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Renumbers Sr from 1 over every non-new row each time rows are added, so the grid's numbers
    ''' are rewritten in displayed row order after the query's own values arrive.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim count As Integer = 1
            For Each row As DataGridViewRow In DGVINVOICE.Rows
                If Not row.IsNewRow Then
                    row.Cells("Sr").Value = count
                    count += 1
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Called on each change so the detail columns follow the check box straight away, without a
    ''' new search.
    ''' </summary>
    Private Sub ChShowDetials_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChShowDetials.CheckedChanged
        ShowDetails()
    End Sub
End Class
