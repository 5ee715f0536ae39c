Imports Classes
Imports BasicData
Public Class FrmOpeningBalance

    Dim Clsmain As New ClsClasses
    Dim ClsPer As New ClsPermissions
    Dim X As Boolean = True
    ''' <summary>
    ''' Holds the grid's data for every load. FillGridSearch fills table "ViewChartOfAccount" and
    ''' FillGridMan fills "OpeBa"; SumTotal, ADDTotal and the report all read this same set, so
    ''' Tb.Clear before each fill empties every table in it.
    ''' </summary>
    Dim Tb As New DataSet

    ''' <summary>
    ''' The adapter and command builder are rebuilt on each grid load. Saving does not go through
    ''' them: UpdateBalance writes AccountBalance directly.
    ''' </summary>
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' When set to a non-empty account ID before the form loads, Load switches to report type index
    ''' 2 and the first level entry. It then puts that account's name, in the current language, into
    ''' the account box.
    ''' </summary>
    Public AccRID As String = ""

    ''' <summary>
    ''' Order matters here. The branch combo must be filled and its handler run before the account
    ''' name is set, because that handler reloads the account list and resets its selection to 0.
    ''' The grid is first filled in Shown, after all these selections are made.
    ''' </summary>
    Private Sub FrmOeningBalance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDName", "MDDValueNo", "MDDFrmValue", "2", CmbMainFinalAccount)
        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDNameEng", "MDDValueNo", "MDDFrmValue", "2", CmbMainFinalAccount)
        End If
        CmbOrder.SelectedIndex = 0
        CmbTypeRport.SelectedIndex = 0

        FillComboBoxes()
        ' Setting SelectedValue in code does not raise SelectionChangeCommitted, so the handler is
        ' called directly. It loads the permission string, button states and account list for the
        ' default branch.
        CmbBranchName_SelectionChangeCommitted(sender, e)

        If AccRID <> "" Then
            CmbTypeRport.SelectedIndex = 2
            CmbLevel.SelectedIndex = 0
            If currentLanguage = "ar-Sa" Then
                CmbAccountName.Text = Clsmain.GetEnter4("TreeAccount", "AccName", "AccID", AccRID)
            ElseIf currentLanguage = "en-Us" Then
                CmbAccountName.Text = Clsmain.GetEnter4("TreeAccount", "AccNameEng", "AccID", AccRID)
            End If

        End If
        GetSetting()
    End Sub
    ''' <summary>
    ''' Reads the first SettingSystem row to set the calendar-type and price-decimal globals and the
    ''' number format of the two balance columns. Any error is swallowed, and the grid keeps its
    ''' existing formats.
    ''' </summary>
    Public Sub GetSetting()
        Try
            Dim MyConnection As New SqlClient.SqlConnection
            MyConnection.ConnectionString = SqlConstring
            Dim SQLCMD As SqlClient.SqlCommand = New SqlClient.SqlCommand
            SQLCMD.Connection = MyConnection

            MyConnection.Open()

            SQLCMD.CommandText = "SELECT * FROM  SettingSystem"

            Dim MyReader As SqlClient.SqlDataReader
            MyReader = SQLCMD.ExecuteReader()
            If MyReader.Read Then

                CalnderID = Val(MyReader("TypeCalendarNo"))
                Price3 = (MyReader("PriceDeci"))
                ' The decimal count is the length of PriceDeci minus two. For example, a setting
                ' of "0.000" (length 5) gives 3 and the format "N3". Price3T puts "##,##" in front
                ' of the same setting.
                Price3D = Val(Len(Price3)) - 2
                Price3T = "##,##" & Price3

                DGVINVOICE.Columns("StartDebit").DefaultCellStyle.Format = "N" & Price3D
                DGVINVOICE.Columns("StartCredit").DefaultCellStyle.Format = "N" & Price3D


            End If
            SQLCMD.Dispose()
            MyReader.Close()
            MyConnection.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the level, final-account and branch filters that FillGridSearch later reads back as
    ''' SQL conditions.
    ''' </summary>
    Public Sub FillComboBoxes()
        Dim DT As New DataSet
        Dim SqlText As String

        SqlText = "SELECT Distinct LevelAccount,LevelAccount,LevelAccount FROM TreeAccount where LevelAccount<>0"
        Clsmain.filldataset(CmbLevel, DT, SqlText, "11")
        ' Only distinct non-zero levels are offered, and index 1 selects the second of them.
        CmbLevel.SelectedIndex = 1

        Dim Dmd1 As New DataSet
        SqlText = "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=2"
        Clsmain.filldataset(CmbFininName, Dmd1, SqlText, "10")
        ' -1 is the value FillGridSearch treats as no final-account filter.
        CmbFininName.SelectedValue = -1


        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaName", "BWCode", "BWType", "0", CmbBranchName)

        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaNameEng", "BWCode", "BWType", "0", CmbBranchName)

        End If
        ' Starts on the user's logged-in branch, taken from the global BranchID.
        CmbBranchName.SelectedValue = CInt(BranchID)

    End Sub

    ''' <summary>
    ''' Permission 376 lets the user switch branches and permission 261 allows printing.
    ''' CmbBranchName_SelectionChangeCommitted reloads PermissionString for the branch before this
    ''' runs.
    ''' </summary>
    Private Sub SetThisFormPermissions()

        CmbBranchName.Enabled = ClsPer.HasPermission(PermissionString, 376)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 261)

    End Sub
    ''' <summary>
    ''' Enters edit mode. Users with permission 581 go straight in; others must pass the PIN dialog,
    ''' where a P value of 0 cancels. The filters are then forced to final-account index 3 and the
    ''' first level before the grid is reloaded in edit form.
    ''' </summary>
    Public Sub BTNUPDATERECORD()
        If ClsPer.HasPermission(PermissionString, 581) Then

        Else
            Dim FrmConfim As New Classes.FrmConfimPasswordPIN
            FrmConfim.ShowDialog()
            If FrmConfim.P = 0 Then
                Exit Sub
            End If
        End If
        CmbFininName.SelectedIndex = 3
        CmbLevel.SelectedIndex = 0
        X = True
        ' BtnEnableFalse must run before FillGridSearch, because the fill reads BtnSave.Enabled to
        ' choose the edit query (MainOrSub=1 rows only, no totals rows).
        BtnEnableFalse()
        FillGridSearch()
    End Sub
    ''' <summary>
    ''' Returns the form to view mode: saving is off, balances are read-only and printing follows
    ''' permission 261. Maintenance is offered only to users whose TypeUser is 0. Clearing every E
    ''' mark leaves no row queued for saving.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 261)
        BtnMantOpen.Enabled = (Clsmain.GetEnter4("UsersData", "TypeUser", "UserID", UserLoginID) = 0)
        DGVINVOICE.Columns("StartDebit").ReadOnly = True
        DGVINVOICE.Columns("StartCredit").ReadOnly = True
        For i As Integer = 0 To DGVINVOICE.Rows.Count - 1
            DGVINVOICE.Rows(i).Cells("E").Value = 0
        Next
    End Sub
    ''' <summary>
    ''' Switches to edit mode. BtnSave.Enabled acts as the form's mode flag: FillGridSearch, the
    ''' CellValueChanged marker and the F5 key all test it, so it must be set here before the grid
    ''' is refilled.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnSave.Enabled = True
        BtnEdit.Enabled = False
        BtnPrint.Enabled = False
        BtnMantOpen.Enabled = False
        DGVINVOICE.Columns("StartDebit").ReadOnly = False
        DGVINVOICE.Columns("StartCredit").ReadOnly = False

        For i As Integer = 0 To DGVINVOICE.Rows.Count - 1
            DGVINVOICE.Rows(i).Cells("E").Value = 0
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from ViewChartOfAccount for the chosen branch, adding one SQL condition
    ''' for each active filter. It then binds the result, appends totals in view mode, maps
    ''' final-account codes and moves to the last row. A wait form shows while it runs; errors are
    ''' swallowed and the grid keeps whatever was already bound.
    ''' </summary>
    Private Sub FillGridSearch()
        Dim frmmm As New Classes.FrmPleaseWait
        frmmm.Show()
        Application.DoEvents()
        Try

            Dim SqlSelect As String
            Dim OrderBy1, SqlWhere, WhereSQL1, SqlOrderby As String
            Dim OrderBy As String

            Dim SqlCommon As String
            Dim CodeHav As String
            SqlCommon = ""
            WhereSQL1 = ""
            SqlWhere = ""
            OrderBy = ""
            If currentLanguage = "ar-Sa" Then
                OrderBy = " AccName"
            ElseIf currentLanguage = "en-Us" Then
                OrderBy = " AccNameEng"
            End If

            ' Final-account filter: -1 adds nothing, 3 stands for both codes 0 and 1, and any
            ' other value is matched exactly.
            If CmbFininName.SelectedValue = -1 Then

            Else
                If CmbFininName.SelectedValue = 3 Then
                    SqlCommon = SqlCommon & "  And MainFinalAccount in (0,1)"
                Else
                    SqlCommon = SqlCommon & "  And MainFinalAccount=" & CmbFininName.SelectedValue & ""
                End If

            End If

            ' Report type index 0 shows all accounts, index 1 only MainOrSub=0 rows and index 2
            ' only MainOrSub=1 rows.
            If CmbTypeRport.SelectedIndex = 1 Then
                SqlCommon = SqlCommon & "  And MainOrSub=0 "
            ElseIf CmbTypeRport.SelectedIndex = 2 Then
                SqlCommon = SqlCommon & "  And MainOrSub=1 "
            End If

            ' When an account is chosen, the result of LoadTreeDate, built from the level text and
            ' that account, becomes the list inside the AccID IN clause.
            If CmbAccountName.SelectedValue <> "0" Then
                CodeHav = Clsmain.LoadTreeDate(CmbLevel.Text, CmbAccountName.SelectedValue, "")
                SqlCommon = SqlCommon & " And AccID  in (" & CodeHav & ")"
            End If
            ' Any level value other than "0" keeps accounts from level 0 up to the chosen level.
            ' For example, choosing 3 drops every account deeper than level 3.
            If CmbLevel.SelectedValue = "0" Then
            Else

                SqlCommon = SqlCommon & "  And LevelAccount between  0 and " & CmbLevel.Text & ""
            End If

            ' SqlWhere feeds ROW_NUMBER so the Sr column follows the chosen order, and WhereSQL1
            ' orders the result set the same way. Index 0 orders by account ID; index 1 orders by
            ' the name column of the current language.
            If CmbOrder.SelectedIndex = 0 Then
                WhereSQL1 = WhereSQL1 & " Order By AccID"
                SqlWhere = " Order By AccID"
            ElseIf CmbOrder.SelectedIndex = 1 Then

                WhereSQL1 = WhereSQL1 & " ORDER BY " & OrderBy & ""
                SqlWhere = " Order By " & OrderBy

            End If
            ' Both queries sum StartDebit and StartCredit per account and branch, round to three
            ' decimals, and return E as 0 so that no row starts marked. Edit mode keeps only
            ' MainOrSub=1 accounts, so only those rows can be changed and saved. View mode keeps
            ' every account except ID '0'.
            If BtnSave.Enabled = True Then
                Ad = New SqlClient.SqlDataAdapter("Select  ROW_NUMBER() OVER(" & SqlWhere & ") as Sr,AccID," & OrderBy & " as AccName,MainFinalAccount,Round(SUM(StartDebit),3) AS StartDebit ,Round(SUM(StartCredit),3) AS StartCredit,BranchID as BranchIDR,LevelAccount,0 as E,MainOrSub from dbo.ViewChartOfAccount where  MainOrSub =1 and BranchID=" & CmbBranchName.SelectedValue & " " & SqlCommon & " Group By AccID," & OrderBy & ",MainFinalAccount,BranchID,LevelAccount,MainOrSub " & WhereSQL1, SqlConstring)
            Else

                Ad = New SqlClient.SqlDataAdapter("Select  ROW_NUMBER() OVER(" & SqlWhere & ") as Sr,AccID," & OrderBy & " as AccName,MainFinalAccount,Round(SUM(StartDebit),3) AS StartDebit ,Round(SUM(StartCredit),3) AS StartCredit,BranchID as BranchIDR,LevelAccount,0 as E,MainOrSub from dbo.ViewChartOfAccount where  AccID <>'0' and BranchID=" & CmbBranchName.SelectedValue & "  " & SqlCommon & " Group By AccID," & OrderBy & ",MainFinalAccount,BranchID,LevelAccount,MainOrSub " & WhereSQL1, SqlConstring)
            End If
            cmd = New SqlClient.SqlCommandBuilder(Ad)
            ' Clears rows left from the previous fill, including the maintenance table "OpeBa", so
            ' that Fill does not append duplicates.
            Tb.Clear()
            Ad.Fill(Tb, "ViewChartOfAccount")
            DGVINVOICE.DataSource = Tb.Tables("ViewChartOfAccount")

            ' Totals rows are added only in view mode, where nothing can be saved, so they never
            ' reach UpdateBalance.
            If BtnSave.Enabled = False Then
                ADDTotal()
            End If
            FillData()
            Call MoveRow()

        Catch ex As Exception

        End Try
        ' Runs after the Try block whether or not the fill succeeded; the wait form is closed
        ' last.
        Clsmain.DBOperation()
        frmmm.Close()

    End Sub 'Fillgrid

    ''' <summary>
    ''' Puts the cursor on the last row's AccID cell; in view mode that is the difference row added
    ''' by ADDTotal. Any error is ignored.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                DGVINVOICE.CurrentCell = DGVINVOICE("AccID", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception

        End Try

    End Sub 'MoveRow

    ''' <summary>
    ''' Sums one column of the loaded table for the totals rows, rounded to three places. With
    ''' report type index 2, every MainOrSub=1 row counts. With no account chosen, only level-1 rows
    ''' count: UpdateBalance rolls each change into every parent, so summing all levels would count
    ''' a balance once per level. Otherwise only the selected account's row counts. Any error gives
    ''' 0.
    ''' </summary>
    Public Function SumTotal(ByVal T As String)
        Dim SumTot

        Try
            If CmbTypeRport.SelectedIndex = 2 Then
                SumTot = Math.Round(Val(Tb.Tables("ViewChartOfAccount").Compute("Sum(" & T & ")", "MainOrSub=1").ToString), 3)
            ElseIf CmbAccountName.SelectedValue = "0" Then
                SumTot = Math.Round(Val(Tb.Tables("ViewChartOfAccount").Compute("Sum(" & T & ")", "LevelAccount=1").ToString), 3)

            Else
                SumTot = Math.Round(Val(Tb.Tables("ViewChartOfAccount").Compute("Sum(" & T & ")", "AccID='" & CmbAccountName.SelectedValue & "'").ToString), 3)
            End If


        Catch ex As Exception
            SumTot = 0

        End Try

        Return SumTot

    End Function
    ''' <summary>
    ''' Appends three unsaved rows to the bound table. The first is a dashed separator at level 0
    ''' with zero amounts; the second holds the debit and credit totals from SumTotal; the third is
    ''' a difference row labelled by the message "Defi".
    ''' </summary>
    Private Sub ADDTotal()
        Dim DSume As String
        Dim CSume As String
        Try
            DSume = SumTotal("StartDebit")
            CSume = SumTotal("StartCredit")

            Dim Rowww As DataRow

            Rowww = Tb.Tables("ViewChartOfAccount").NewRow()
            Rowww("AccName") = "----------"
            Rowww("StartDebit") = 0
            Rowww("StartCredit") = 0
            Rowww("LevelAccount") = 0
            Tb.Tables("ViewChartOfAccount").Rows.Add(Rowww)

            Rowww = Tb.Tables("ViewChartOfAccount").NewRow()
            Rowww("AccName") = Clsmain.GetMsg("TotalN")
            Rowww("StartDebit") = Math.Round(Val(DSume), 3)
            Rowww("StartCredit") = Math.Round(Val(CSume), 3)
            Tb.Tables("ViewChartOfAccount").Rows.Add(Rowww)

            Rowww = Tb.Tables("ViewChartOfAccount").NewRow()
            Rowww("AccName") = Clsmain.GetMsg("Defi")
            ' The difference goes on the opposite side so that the two sides would balance. Debits
            ' of 1500 and credits of 1200 give a credit of 300; credits of 1500 and debits of 1200
            ' give a debit of 300. Equal sides fall to the Else branch and give 0 on both.
            If Val(DSume) > Val(CSume) Then
                Rowww("StartDebit") = 0
                Rowww("StartCredit") = Math.Round(Val(DSume) - Val(CSume), 3)
            Else
                Rowww("StartDebit") = Math.Round(Val(CSume) - Val(DSume), 3)
                Rowww("StartCredit") = 0
            End If

            Tb.Tables("ViewChartOfAccount").Rows.Add(Rowww)
        Catch ex As Exception

        End Try
    End Sub 'ADDTotal()

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maps keys to the toolbar actions: Enter moves to the next control, F7 shows, F4 prints, F3
    ''' edits, F5 saves and Escape closes. Each action runs only when its button is enabled, so the
    ''' keys obey the same mode and permissions as the buttons. No return value is set, so the
    ''' function returns False.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F7 Then
            If BtnShow.Enabled Then
                FillGridSearch()
            Else
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled Then
                BTNPRINTED()
            Else
            End If
        End If
        If keyData = Keys.F3 Then
            If BtnEdit.Enabled Then
                BTNUPDATERECORD()
            Else
            End If
        End If
        If keyData = Keys.F5 Then
            If BtnSave.Enabled Then
                ' Moving focus off the grid ends the cell being edited. Its new value is then
                ' committed and the row marked before the save loop reads the E column.
                BtnShow.Focus()
                Call UPDATARECORDBALANCECARDACCOUNT()
            Else
            End If
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled Then
                Me.Close()
            Else
            End If
        End If
    End Function 'ProcessCmdKey

    ''' <summary>
    ''' In edit mode, a change to any cell other than E marks the current row with E=1.
    ''' UPDATARECORDBALANCECARDACCOUNT saves only rows marked this way.
    ''' </summary>
    Private Sub DGVINVOICE_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellValueChanged

        Try
            ' Mono raises CellValueChanged again for the mark's own (unchanged) value, so the mark column is skipped.
            If BtnSave.Enabled = True AndAlso e.ColumnIndex <> DGVINVOICE.Columns("E").Index Then
                DGVINVOICE.CurrentRow.Cells("E").Value = 1
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Handling this event stops DataGridView from showing its default error dialog for input the
    ''' grid cannot accept.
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

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Call BTNPRINTED()
    End Sub 'BtnPrint_Click
    ''' <summary>
    ''' Picks the Arabic or English report file from the application folder according to the current
    ''' language. It hands the report the whole of Tb with the table name "ViewChartOfAccount" (in
    ''' view mode that includes the totals rows), then opens the report viewer. Errors are
    ''' swallowed.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim Report As String
            Report = ""
            If currentLanguage = "ar-Sa" Then
                Report = Application.StartupPath & "\CardAccountStartBalance.rpt"
            ElseIf currentLanguage = "en-Us" Then
                Report = Application.StartupPath & "\CardAccountStartBalanceEng.rpt"
            End If
            Dim Mainrep As New Reports.ClsReport
            Mainrep.SetvaluesForReport("", Tb, Report, "ViewChartOfAccount")
            Dim Frmreport As New Reports.FrmMainReport
            Frmreport.Show()
        Catch ex As Exception

        End Try
    End Function 'BtnPrint()

    ''' <summary>
    ''' Copies each row's MainFinalAccount code into the CmbMainFinalAccount column, which Load
    ''' filled from MainDataDefault entries with MDDFrmValue 2. The grid's placeholder new row is
    ''' skipped.
    ''' </summary>
    Private Sub FillData()
        For Each row As DataGridViewRow In DGVINVOICE.Rows
            If Not row.IsNewRow Then
                row.Cells("CmbMainFinalAccount").Value = row.Cells("MainFinalAccount").Value
            End If
        Next

    End Sub 'FillData()

    ''' <summary>
    ''' The first grid fill waits until the form is visible and Load has set every filter, so the
    ''' wait form appears over it.
    ''' </summary>
    Private Sub FrmOeningBalance_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        FillGridSearch()

    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        Call BTNUPDATERECORD()

    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        Call UPDATARECORDBALANCECARDACCOUNT()
    End Sub
    ''' <summary>
    ''' Saves every row marked E=1 through UpdateBalance, with both amounts rounded to three places.
    ''' Each attempt is logged with SaveAllTransfer (operation 54), whether or not it succeeded. If
    ''' any account failed, the form stays in edit mode with its marks kept so the user can retry.
    ''' Otherwise it returns to view mode, beeps and reloads the grid with totals.
    ''' </summary>
    Private Sub UPDATARECORDBALANCECARDACCOUNT()
        Dim Failed As Boolean = False
        For Each row As DataGridViewRow In DGVINVOICE.Rows
            If Not row.IsNewRow Then

                If row.Cells("E").Value.ToString = "1" Then
                    If Not UpdateBalance(Math.Round(Val(row.Cells("StartDebit").Value.ToString()), 3), Math.Round(Val(row.Cells("StartCredit").Value.ToString()), 3), row.Cells("AccID").Value.ToString(), row.Cells("BranchIDR").Value.ToString()) Then
                        Failed = True
                    End If
                    Clsmain.SaveAllTransfer("تعديل الرصيد الافتتاحي للحسابات", 54, 1, row.Cells("AccID").Value.ToString(), CmbBranchName.SelectedValue)
                End If
            End If

        Next

        If Failed Then
            Exit Sub
        End If
        BTNENABLEDTRUE()
        Beep()
        FillGridSearch()

    End Sub 'UPDATARECORDBALANCECARDACCOUNT

    ''' <summary>
    ''' Writes one account's new opening debit and credit and carries the change up through its
    ''' parents, opening one connection per level. On the first pass it takes the difference between
    ''' the entered and stored amounts, then stores the entered amounts. Each later pass adds that
    ''' difference to the parent's stored amounts. Example: stored debit 100 and entered 250 give a
    ''' difference of 150, so the account gets 250, a parent at 1000 gets 1150, and its parent at
    ''' 5000 gets 5150. Returns False if any step raised an error.
    ''' </summary>
    Public Function UpdateBalance(ByVal SDebit As String, ByVal SCredit As String, ByVal AccID As String, ByVal BranID As String)

        Dim MainNo As String = 0

        Dim DEbit, ARebit As String
        Dim ResultAfect As Integer

        DEbit = 0
        ARebit = 0
        Dim AccChil As String
        AccChil = AccID
        Dim RowEffected As Integer = 0
        Dim Saved As Boolean = True

        Do While RowEffected = 0
            Dim command As SqlClient.SqlCommand
            Dim connection As New SqlClient.SqlConnection
            connection.ConnectionString = SqlConstring
            If connection.State = ConnectionState.Closed Then
                connection.Open()
            End If
            command = New SqlClient.SqlCommand

            command.Connection = connection
            command.CommandType = CommandType.Text
            Try

                command.Parameters.Clear()
                ' DEbit and ARebit hold the differences found on the first pass. On later passes,
                ' SDebit and SCredit are reused to hold the parent's new totals.
                If AccChil = AccID Then
                    DEbit = Val(SDebit) - Val(Clsmain.GetBalance(AccChil, "StartDebit", BranID))
                    ARebit = Val(SCredit) - Val(Clsmain.GetBalance(AccChil, "StartCredit", BranID))
                Else
                    SDebit = Val(DEbit) + Val(Clsmain.GetBalance(AccChil, "StartDebit", BranID))
                    SCredit = Val(ARebit) + Val(Clsmain.GetBalance(AccChil, "StartCredit", BranID))
                End If
                command.CommandText = "Update  AccountBalance  Set [StartDebit]=@StartDebit ,[StartCredit]=@StartCredit  where AccID= @AccID  and BranchID= @BranchID and FinancialID=@FinancialID"
                command.Parameters.AddWithValue("@StartDebit", Val(SDebit))
                command.Parameters.AddWithValue("@StartCredit", Val(SCredit))
                command.Parameters.AddWithValue("@AccID", AccChil)
                command.Parameters.AddWithValue("@BranchID", BranID)
                command.Parameters.AddWithValue("@FinancialID", FinancialID)

                ResultAfect = command.ExecuteNonQuery()

                MainNo = Clsmain.GetMainNo(AccChil)
                ' No balance row exists yet for this account, branch and financial year. One is
                ' inserted with the parent number from GetMainNo and zero running balances.
                If ResultAfect = 0 Then
                    Try
                        command.Parameters.Clear()
                        command.CommandText = "INSERT INTO AccountBalance ([AccID] ,[FinancialID] ,[BranchID] ,[StartDebit] ,[StartCredit],[BalanceDebit] ,[BalanceCredit],[MainAccountNo],[VirualBalance])   VALUES(@AccID,@FinancialID,@BranchID,@StartDebit,@StartCredit,0,0,@MainNo,0)"
                        command.Parameters.AddWithValue("@AccID", AccChil)
                        command.Parameters.AddWithValue("@FinancialID", FinancialID)
                        command.Parameters.AddWithValue("@BranchID", BranID)
                        command.Parameters.AddWithValue("@StartDebit", Val(SDebit))
                        command.Parameters.AddWithValue("@StartCredit", Val(SCredit))
                        command.Parameters.AddWithValue("@MainNo", MainNo)
                        ResultAfect = command.ExecuteNonQuery()
                    Catch ex As Exception
                        Saved = False
                        MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
                    End Try
                End If

                ' After a successful write, the walk moves to the parent and stops when the parent
                ' number is 0. If nothing was written, or an error was raised, the loop ends
                ' rather than repeating on the same account.
                If ResultAfect > 0 Then
                    AccChil = MainNo
                    If Val(AccChil) = 0 Then
                        RowEffected = 1
                    Else
                        RowEffected = 0
                    End If
                End If
                If ResultAfect = 0 Then
                    RowEffected = 1
                End If
            Catch ex As Exception
                Saved = False
                RowEffected = 1
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            End Try
            command.Dispose()
            connection.Close()
        Loop
        Return Saved
    End Function
    ''' <summary>
    ''' Colours rows by account level: levels 1 to 5 each have their own colour, and rows at other
    ''' levels, such as the level-0 separator, keep the default style. The Sr column is always dark
    ''' blue with white text. Errors are ignored so painting carries on.
    ''' </summary>
    Private Sub DGVINVOICE_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting

        Try

            If Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 1 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Brown

            ElseIf Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 2 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightCyan
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Navy
            ElseIf Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 3 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.MistyRose
            ElseIf Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 4 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.MintCream
            ElseIf Val(DGVINVOICE.Rows(e.RowIndex).Cells("LevelAccount").Value) = 5 Then
                DGVINVOICE.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Lavender
            End If

            DGVINVOICE(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(11, 67, 123)
            DGVINVOICE(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.ForeColor = Color.White

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the user's branch choice and once from Load. It reloads and applies the user's
    ''' permission string for the branch, then reloads the account list; for a branch other than 0,
    ''' only accounts with an AccountBalance row in that branch are offered. The selection is reset
    ''' to 0, which FillGridSearch treats as "no account". The maintenance button is enabled for
    ''' users whose TypeUser is 0.
    ''' </summary>
    Private Sub CmbBranchName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranchName.SelectionChangeCommitted
        Try
            PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", CmbBranchName.SelectedValue)
            SetThisFormPermissions()

            Dim SqlSearch As String
            SqlSearch = ""
            Dim DT As New DataSet

            If CmbBranchName.SelectedValue <> 0 Then
                SqlSearch = SqlSearch & " And AccID in (select AccID from AccountBalance  where BranchID=" & CmbBranchName.SelectedValue & ")"
            End If
            SqlSearch = "SELECT AccID,AccName,AccNameEng FROM TreeAccount where AccID<>'0'" & SqlSearch
            Clsmain.filldataset(CmbAccountName, DT, SqlSearch, "1")
            CmbAccountName.SelectedValue = 0


            If Clsmain.GetEnter4("UsersData", "TypeUser", "UserID", UserLoginID) = 0 Then
                BtnMantOpen.Enabled = True
                Exit Sub
            End If
        Catch ex As Exception


        End Try

    End Sub
    ''' <summary>
    ''' Loads the ungrouped MainOrSub=1 rows of the selected branch into table "OpeBa" and binds
    ''' them. Every filter except the order used for Sr is ignored. BtnMantOpen_Click relies on this
    ''' grid to rebuild the parents' balances.
    ''' </summary>
    Private Sub FillGridMan()
        Try
            Dim SqlWhere, OrderBy As String
            Dim SqlSelect, CMbKisimType As String

            SqlWhere = ""
            OrderBy = ""

            If currentLanguage = "ar-Sa" Then
                OrderBy = " AccName"
            ElseIf currentLanguage = "en-Us" Then
                OrderBy = " AccNameEng"
            End If

            If CmbOrder.SelectedIndex = 0 Then

                SqlWhere = " Order By AccID"
            ElseIf CmbOrder.SelectedIndex = 1 Then
                SqlWhere = " Order By " & OrderBy

            End If

            Ad = New SqlClient.SqlDataAdapter("Select ROW_NUMBER() OVER(" & SqlWhere & ") as Sr,AccID," & OrderBy & " as AccName,MainFinalAccount,Round(StartDebit,3) as StartDebit, Round(StartCredit,3) as StartCredit,BranchID as BranchIDR,LevelAccount,0 as E,MainOrSub from dbo.ViewChartOfAccount where   BranchID=" & CmbBranchName.SelectedValue & " and MainOrSub=1", SqlConstring)
            cmd = New SqlClient.SqlCommandBuilder(Ad)
            Tb.Clear()
            Ad.Fill(Tb, "OpeBa")
            DGVINVOICE.DataSource = Tb.Tables("OpeBa")

            FillData()
        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, rebuilds the opening balances in a fixed order. FillGridMan loads the
    ''' MainOrSub=1 balances into the grid, and UpdateAndDelete zeroes the MainOrSub=0 accounts and
    ''' rounds the branch's rows. InsertTrans then adds each grid row into all its parents, and
    ''' UpdateDC nets each row to one side. Zeroing must come before adding, or the parents' old
    ''' totals would be counted twice. The grid is reloaded at the end.
    ''' </summary>
    Private Sub BtnMantOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMantOpen.Click


        Dim Result As String

        Result = MessageBox.Show("هل تريد بالتأكيد عمل صيانه الارصدة الافتتاحية للحسابات" & vbNewLine & "الرجاء الانتظار حتى تكتمل الصيانه ", Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If Result = vbYes Then
            FillGridMan()
            UpdateAndDelete()
            Call InsertTrans()
            Call UpdateDC()
            MessageBox.Show("تم عملية صيانة الارصدة الافتتاحية للحسابات", Clsmain.GetMsg("HeaderRepN"))
            FillGridSearch()
        End If
    End Sub
    ''' <summary>
    ''' Nets each row's opening balance to a single side. Debit 300 and credit 500 become credit 200
    ''' and debit 0, and equal sides become 0 and 0. These statements have no branch or
    ''' financial-year condition, so they act on every row of AccountBalance. Because the first
    ''' statement leaves the debit at 0, the second never matches the same row again.
    ''' </summary>
    Public Sub UpdateDC()
        Try
            Dim MyConnection As New SqlClient.SqlConnection
            MyConnection.ConnectionString = SqlConstring
            Dim SQLCMD As SqlClient.SqlCommand = New SqlClient.SqlCommand
            SQLCMD.Connection = MyConnection

            MyConnection.Open()

            SQLCMD.CommandText = "Update AccountBalance set StartCredit =StartCredit-StartDebit,StartDebit=0  where StartCredit >StartDebit "
            SQLCMD.ExecuteNonQuery()

            SQLCMD.CommandText = "Update AccountBalance set StartDebit =StartDebit-StartCredit,StartCredit=0  where StartDebit >StartCredit "
            SQLCMD.ExecuteNonQuery()

            SQLCMD.CommandText = "Update AccountBalance set StartDebit =0,StartCredit=0  where StartDebit =StartCredit "
            SQLCMD.ExecuteNonQuery()

            SQLCMD.Dispose()
            MyConnection.Close()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Both statements share the branch and financial-year parameters, added once before the
    ''' command text is set. The first clears MainOrSub=0 accounts so that InsertTrans can rebuild
    ''' them; the second rounds every balance in that branch and year to three places.
    ''' </summary>
    Public Sub UpdateAndDelete()

        Try
            Dim MyConnection As New SqlClient.SqlConnection
            MyConnection.ConnectionString = SqlConstring
            Dim SQLCMD As SqlClient.SqlCommand = New SqlClient.SqlCommand
            SQLCMD.Connection = MyConnection

            MyConnection.Open()

            SQLCMD.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
            SQLCMD.Parameters.AddWithValue("@FinancialID", FinancialID)

            SQLCMD.CommandText = "Update  AccountBalance set  StartDebit=0,StartCredit=0 where BranchID=@BranchID and FinancialID=@FinancialID  and  accID in (select AccID from  TreeAccount where MainOrSub=0) "
            SQLCMD.ExecuteNonQuery()

            SQLCMD.CommandText = "Update  AccountBalance set  StartDebit=Round(StartDebit,3),StartCredit=Round(StartCredit,3) where BranchID=@BranchID and FinancialID=@FinancialID"
            SQLCMD.ExecuteNonQuery()

            SQLCMD.Dispose()
            MyConnection.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sends each grid row's account and amounts to UpdateOpenBalance, which adds them to every
    ''' parent of that account.
    ''' </summary>
    Private Sub InsertTrans()
        For Each row As DataGridViewRow In DGVINVOICE.Rows
            UpdateOpenBalance(row.Cells("AccID").Value, Val(row.Cells("StartDebit").Value), Val(row.Cells("StartCredit").Value))
        Next
    End Sub

    ''' <summary>
    ''' Walks upward from an account, adding the given debit and credit to each parent's stored
    ''' opening balance for the form's branch and financial year. On the first pass the account
    ''' itself is not updated; ResultAfect is still 0, so an INSERT is tried for it and any error
    ''' from that INSERT is ignored. Example: leaves of 250 and 100 under a parent zeroed by
    ''' UpdateAndDelete leave that parent at 350.
    ''' </summary>
    Public Function UpdateOpenBalance(ByVal AccID As String, ByVal Debit As String, ByVal Credit As String)

        Dim MainNo As String = 0

        Dim ResultAfect As Integer

        Dim AccChil As String
        AccChil = AccID
        Dim RowEffected As Integer = 0

        Do While RowEffected = 0
            Dim command As SqlClient.SqlCommand
            Dim connection As New SqlClient.SqlConnection
            connection.ConnectionString = SqlConstring
            If connection.State = ConnectionState.Closed Then
                connection.Open()
            End If
            command = New SqlClient.SqlCommand

            command.Connection = connection
            command.CommandType = CommandType.Text
            Try

                If Not AccChil = AccID Then
                    command.CommandText = " Update  [dbo].[AccountBalance] Set [StartCredit]=@StartCredit ,[StartDebit]=@StartDebit  where AccID=@AccID  and BranchID=@BranchID and FinancialID=@FinancialID"
                    command.Parameters.AddWithValue("@StartCredit", Val(GetBalance(AccChil, 0)) + Val(Credit))
                    command.Parameters.AddWithValue("@StartDebit", Val(GetBalance(AccChil, 1)) + Val(Debit))
                    command.Parameters.AddWithValue("@AccID", AccChil)
                    command.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
                    command.Parameters.AddWithValue("@FinancialID", FinancialID)
                    ResultAfect = command.ExecuteNonQuery()
                End If

                MainNo = GetPerentNo(AccChil)
                If ResultAfect = 0 Then
                    Try
                        command.Parameters.Clear()
                        command.CommandText = "INSERT INTO AccountBalance ([AccID] ,[FinancialID] ,[BranchID] ,[StartDebit] ,[StartCredit],[BalanceDebit] ,[BalanceCredit],[MainAccountNo],[VirualBalance])   VALUES(@AccID,@FinancialID,@BranchID,@StartDebit,@StartCredit,0,0,@MainNo,0)"
                        command.Parameters.AddWithValue("@AccID", AccChil)
                        command.Parameters.AddWithValue("@FinancialID", FinancialID)
                        command.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
                        command.Parameters.AddWithValue("@StartDebit", Val(GetBalance(AccChil, 1)) + Val(Debit))
                        command.Parameters.AddWithValue("@StartCredit", Val(GetBalance(AccChil, 0)) + Val(Credit))
                        command.Parameters.AddWithValue("@MainNo", MainNo)
                        ResultAfect = command.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try
                End If

                ' The parent from GetPerentNo becomes the next account. A result of "0" ends the
                ' loop.
                AccChil = MainNo
                If AccChil = 0 Then
                    RowEffected = 1
                Else
                    RowEffected = 0
                End If

            Catch ex As Exception
                RowEffected = 1
            End Try
            command.Dispose()
            connection.Close()
        Loop
    End Function
    ''' <summary>
    ''' Returns the stored StartDebit when Type is 1 and StartCredit otherwise, for the form's
    ''' selected branch and the current financial year. A missing row or any error gives 0, so
    ''' UpdateOpenBalance treats an absent balance as empty.
    ''' </summary>
    Public Function GetBalance(ByVal AccID As String, ByVal Type As String)

        Dim Balance As Double

        Dim SQLcmd As SqlClient.SqlCommand
        Dim MyConnectionn As SqlClient.SqlConnection
        Dim MyReader As SqlClient.SqlDataReader
        Try
            Balance = 0

            MyConnectionn = New SqlClient.SqlConnection
            MyConnectionn.ConnectionString = SqlConstring

            SQLcmd = New SqlClient.SqlCommand
            SQLcmd.Connection = MyConnectionn

            If MyConnectionn.State = ConnectionState.Closed Then
                MyConnectionn.Open()
            End If

            If Type = 1 Then
                SQLcmd.CommandText = "SELECT StartDebit FROM AccountBalance Where AccID =@AccID  and BranchID=@BranchID and FinancialID=@FinancialID"
            Else
                SQLcmd.CommandText = "SELECT StartCredit FROM AccountBalance Where AccID =@AccID  and BranchID=@BranchID and FinancialID=@FinancialID"
            End If
            SQLcmd.Parameters.AddWithValue("@AccID", AccID)
            SQLcmd.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
            SQLcmd.Parameters.AddWithValue("@FinancialID", FinancialID)
            MyReader = SQLcmd.ExecuteReader()
            If MyReader.Read Then
                Balance = Val(MyReader(0).ToString)
            End If
            SQLcmd.Dispose()
            MyReader.Close()
            MyConnectionn.Close()

        Catch ex As Exception

        End Try
        Return Balance

    End Function

    ''' <summary>
    ''' Reads the account's parent number from TreeAccount. It returns "0" when no row is found or
    ''' the query fails, and UpdateOpenBalance takes that as the end of its walk.
    ''' </summary>
    Public Function GetPerentNo(ByVal AccID As String)

        Dim MainNo As String
        Dim MyReader As SqlClient.SqlDataReader
        Try
            MainNo = 0
            Dim SQLcmd As SqlClient.SqlCommand
            Dim MyConnectionn As New SqlClient.SqlConnection
            MyConnectionn.ConnectionString = SqlConstring

            SQLcmd = New SqlClient.SqlCommand
            SQLcmd.Connection = MyConnectionn


            MyConnectionn.Open()

            SQLcmd.CommandText = "SELECT Distinct(MainAccountNo) FROM TreeAccount Where AccID =@AccID "
            SQLcmd.Parameters.AddWithValue("@AccID", AccID)

            MyReader = SQLcmd.ExecuteReader()
            If MyReader.Read Then
                MainNo = MyReader("MainAccountNo").ToString
            End If
            SQLcmd.Dispose()
            MyReader.Close()
            MyConnectionn.Close()


        Catch ex As Exception

        End Try
        Return MainNo

    End Function 'GetPerentNo

    ''' <summary>
    ''' Pressing Ctrl opens the account search form in mode 3; any result other than "0" becomes the
    ''' selected account. On Error Resume Next hides any failure.
    ''' </summary>
    Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode

            Case Keys.ControlKey

                Dim fo As New FrmSearchData
                fo.Frm = 3
                fo.ShowDialog()
                If fo.NOR <> "0" Then
                    CmbAccountName.SelectedValue = fo.NOR
                    e.Handled = True
                Else
                End If


        End Select

    End Sub

    ''' <summary>
    ''' Runs the same search in mode 16 for branches and sets the chosen code as the branch
    ''' selection.
    ''' </summary>
    Private Sub CmbBranchName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBranchName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode

            Case Keys.ControlKey

                Dim fo As New FrmSearchData
                fo.Frm = 16
                fo.ShowDialog()
                If fo.NOR <> "0" Then
                    CmbBranchName.SelectedValue = fo.NOR
                    e.Handled = True
                Else
                End If


        End Select


    End Sub

    Private Sub CmbBranchName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranchName.SelectedIndexChanged

    End Sub


End Class
