' Handles adding, editing, saving and deleting journal entries, each stored as a MoveGaid header
' row with MoveGaidDetails lines taken from the DGVINVOICE grid. NEWRECORD or NEWRECORD1 prepares
' a blank or copied entry. BTNEDITRECORD sets X to True and records the entry's date, debit total
' and row count. Validations must pass before SaveRecord runs. SaveRecord and DeleteRecord run all
' their SQL inside one transaction on a fresh connection and, after committing, log the action and
' move the form to the last record. The flag X selects between insert behaviour (False) and
' delete-then-reinsert behaviour (True) throughout.
Imports System.Data.SqlClient
Partial Public Class FrmMovementsEntry
    Inherits Form

    ''' <summary>
    ''' Starts a blank entry. It clears the form's direct text and combo controls and the grid's
    ''' table, then assigns a new MoveID and entry number. Any exception is swallowed, so a failing
    ''' step leaves the form only partly reset.
    ''' </summary>
    Private Sub NEWRECORD()
        Try
            X = False
            CLEARDATA()
            Tb.Clear()
            TxtID.Text = Clsmain.MaxRecord2("MoveGaid", "MoveID")

            ' When GaidSerialNo is "True", the entry number comes from ViewMovementsEntry and is
            ' also filtered by GaneralType 16. Otherwise it is computed from MoveGaid per branch
            ' and financial year only.
            If GaidSerialNo = "True" Then
                TxtEntryNo.Text = Clsmain.MaxRecord8("ViewMovementsEntry", "MoveCode", "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", "16")
            Else
                TxtEntryNo.Text = Clsmain.MaxRecord6("MoveGaid", "MoveCode", "BranchID", BranchID, "FinancialID", FinancialID)

            End If


            TxtTime.Text = Format(Now(), "HH:mm")
            DTInvoice.Text = Format(Now(), "yyyy/MM/dd")
            ' The entry number stays editable for a new entry. Validations and SaveRecord both
            ' check ReadOnly to tell a user-typed number from one assigned by the system.
            TxtEntryNo.ReadOnly = False
            BtnEnableFalse()

            CmbGaidType.SelectedIndex = 2
            CmbAccountName.Text = ""
            TxtEntryNo.Focus()
            TxtEntryNo.SelectAll()
            CmbCostCenter.SelectedValue = 0
            TxtCenterNo.Text = 0
            TxtGT.Text = 16
            ChPost.Checked = True
            PostGaid(UserLoginID)

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Same as NEWRECORD except that neither the controls nor Tb are cleared and the gaid type is
    ''' left as is. The current grid lines become a new entry, with each line restamped as type 16.
    ''' </summary>
    Private Sub NEWRECORD1()
        Try
            X = False
            TxtID.Text = Clsmain.MaxRecord2("MoveGaid", "MoveID")

            If GaidSerialNo = "True" Then
                TxtEntryNo.Text = Clsmain.MaxRecord8("ViewMovementsEntry", "MoveCode", "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", "16")
            Else
                TxtEntryNo.Text = Clsmain.MaxRecord6("MoveGaid", "MoveCode", "BranchID", BranchID, "FinancialID", FinancialID)

            End If


            TxtTime.Text = Format(Now(), "HH:mm")
            DTInvoice.Text = Format(Now(), "yyyy/MM/dd")
            TxtEntryNo.ReadOnly = False
            BtnEnableFalse()

            CmbAccountName.Text = ""
            TxtEntryNo.Focus()
            TxtEntryNo.SelectAll()
            CmbCostCenter.SelectedValue = 0
            TxtCenterNo.Text = 0
            TxtGT.Text = 16
            ChPost.Checked = True
            TypeGaidRepet()
            PostGaid(UserLoginID)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Sets the GaneralType cell of every grid row to 16, so copied lines are saved as this form's
    ''' entry type. Errors are ignored.
    ''' </summary>
    Public Sub TypeGaidRepet()
        Try

            For Each row As DataGridViewRow In DGVINVOICE.Rows
                row.Cells("GaneralType").Value = 16

            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Walks only the form's own Controls collection, so text boxes and combo boxes nested inside
    ''' panels or group boxes are not cleared here.
    ''' </summary>
    Private Sub CLEARDATA()

        For Each c As Control In Me.Controls

                If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then
                    c.Text = ""
                End If
        Next
    End Sub
    ''' <summary>
    ''' Recomputes the footer totals from the grid's DebitLocal and CreditLocal columns. For
    ''' example, debits 100 and 50 against credit 150 give a difference of 0. The difference is
    ''' taken from the raw sums before GetDis formats the three boxes for display.
    ''' </summary>
    Private Sub SUMTotal()
        TxtDebitNet.Text = 0
        TxtCreditNet.Text = 0
        For Each row As DataGridViewRow In DGVINVOICE.Rows
            ' The running total is kept in the text box itself and read back with Val on each
            ' pass. This only works while the box holds a plain number, which is why formatting
            ' waits until after the loop.
            TxtDebitNet.Text = Val(row.Cells("DebitLocal").Value) + Val(TxtDebitNet.Text)
            TxtCreditNet.Text = Val(row.Cells("CreditLocal").Value) + Val(TxtCreditNet.Text)
        Next
        TxtDifBalance.Text = Math.Round(Val(TxtDebitNet.Text) - Val(TxtCreditNet.Text), 3)

        TxtDebitNet.Text = Clsmain.GetDis(Val(TxtDebitNet.Text))
        TxtCreditNet.Text = Clsmain.GetDis(Val(TxtCreditNet.Text))
        TxtDifBalance.Text = Clsmain.GetDis(Val(TxtDifBalance.Text))
        ' TxtNo shows the grid's row count, which includes the new-row placeholder if the grid has
        ' one.
        TxtNo.Text = DGVINVOICE.Rows.Count

    End Sub
    ''' <summary>
    ''' Sums any named grid column with Val, so empty or non-numeric cells count as 0, and rounds to
    ''' 4 decimals. For example, 10.5 and 4.25 return 14.75. It has no declared return type, so it
    ''' returns Object, and Validations compares its debit and credit results.
    ''' </summary>
    Public Function SUMTotal(ByVal T As String)
        SUMTotal = 0
        For Each row As DataGridViewRow In DGVINVOICE.Rows
            SUMTotal = Val(row.Cells(T).Value) + Val(SUMTotal)
        Next
        SUMTotal = Math.Round(Val(SUMTotal), 4)
    End Function
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub

    ''' <summary>
    ''' Saving requires Validations to pass and at least one grid row. An empty grid shows a message
    ''' instead.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then

            If DGVINVOICE.Rows.Count > 0 Then
                SaveRecord()

            Else
                MessageBox.Show(Clsmain.GetMsg("AccLessNoN"), Clsmain.GetMsg("HeaderRepN"))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Asks for confirmation, defaulting to No. Users without permission 581 must also pass the PIN
    ''' dialog, and a P value of 0 from that dialog abandons the delete.
    ''' </summary>
    Private Sub DELETERECORDmESSGE()
        If TxtID.Text <> "" Then
            Dim str As String
            ' MessageBox.Show returns a DialogResult, which is converted to a string here and
            ' compared back to vbYes.
            str = MessageBox.Show(Clsmain.GetMsg("DeleteDocN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If str = vbYes Then
                If Not ClsPer.HasPermission(PermissionString, 581) Then
                    Dim F As New Classes.FrmConfimPasswordPIN
                    F.ShowDialog()
                    If F.P = 0 Then
                        Exit Sub
                    End If
                End If
                DeleteRecord()
            Else
                Exit Sub
            End If
        Else
            MessageBox.Show(Clsmain.GetMsg("GaidDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        End If

    End Sub
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        DELETERECORDmESSGE()
    End Sub
    ''' <summary>
    ''' Deletes each detail line by its grid ID and then the header by MoveID in one transaction, so
    ''' a failure on any line leaves the entry intact.
    ''' </summary>
    Private Sub DeleteRecord()
        Dim Con As New SqlConnection
        With Con
            .ConnectionString = SqlConstring
            If .State = ConnectionState.Closed Then
                .Open()
            End If
        End With
        Dim cmd As New SqlCommand
        Dim RowsAffected As Integer
        With cmd
            .Connection = Con
            Dim Trans As SqlTransaction
            Trans = Con.BeginTransaction
            .Transaction = Trans
            .CommandType = CommandType.Text
            Try
                .Parameters.Clear()
                .CommandText = "Delete from MoveGaidDetails    Where  ID=@ID"
                .Parameters.Add("@ID", SqlDbType.Int).Direction = ParameterDirection.Input
                ' The new-row placeholder is skipped because its ID cell is empty and would fail
                ' on ToString.
                For Each Row As DataGridViewRow In DGVINVOICE.Rows
                    If Not Row.IsNewRow Then
                        .Parameters(0).Value = Row.Cells("ID").Value.ToString
                        RowsAffected = .ExecuteNonQuery()
                    End If
                Next
                .Parameters.Clear()
                .CommandText = "Delete from MoveGaid   Where  MoveID=@MoveID"
                .Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters(0).Value = TxtID.Text
                RowsAffected = .ExecuteNonQuery()
                ' After a commit the transaction's Connection is Nothing. The Rollback guard in
                ' the Catch therefore skips rollback if the logging or refresh calls below throw.
                Trans.Commit()
                ' Logs the deletion with the entry number, the debit total converted back by
                ' GetDisNo, and the grid row count.
                Clsmain.SaveAllTransferDoc("حذف سند قيد", 35, 2, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(TxtDebitNet.Text), 0, DGVINVOICE.Rows.Count, 0, DTInvoice.Text, "")
                Clsmain.FILLCOMBOBOXUSER6("MoveGaid", "MoveCode", "MoveID", "BranchID", BranchID, LisNo, "", PermissionString)
                BTNLASTRECORD()
                Beep()
            Catch ex As Exception
                If Trans.Connection IsNot Nothing Then Trans.Rollback()
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            End Try
        End With
        cmd.Dispose()
        Con.Close()
    End Sub
    ''' <summary>
    ''' Writes the header through Insert_MoveGaid and then one Insert_MoveGaidDetail call per grid
    ''' line, all in one transaction. In edit mode (X True) the old entry is first removed with
    ''' Delete_MoveGaid and reinserted under the same MoveID.
    ''' </summary>
    Public Sub SaveRecord()
        Dim Con As New SqlConnection
        With Con
            .ConnectionString = SqlConstring
            If .State = ConnectionState.Closed Then
                .Open()
            End If
        End With
        Dim cmd As New SqlCommand
        Dim RowsAffected As Integer
        With cmd
            .Connection = Con
            Dim Trans As SqlTransaction
            Trans = Con.BeginTransaction
            .Transaction = Trans
            .CommandType = CommandType.StoredProcedure
            Try
                If X Then
                    .Parameters.Clear()
                    .CommandText = "Delete_MoveGaid"
                    .Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    .Parameters(0).Value = TxtID.Text
                    RowsAffected = .ExecuteNonQuery()
                ElseIf Not X Then
' Jump target for retry. When a new-entry header insert affects no rows and the entry number is
' system-assigned, control returns here to fetch a fresh MoveID and entry number before inserting
' again.
Err:


                    TxtID.Text = Clsmain.MaxRecord2("MoveGaid", "MoveID")
                    ' A user-typed entry number (ReadOnly False) is kept as typed. Only a
                    ' system-assigned number is recalculated.
                    If TxtEntryNo.ReadOnly Then
                        TxtEntryNo.Text = Clsmain.MaxRecord6("MoveGaid", "MoveCode", "BranchID", BranchID, "FinancialID", FinancialID)
                    End If

                End If

                ' Clearing here matters on the retry path, where the previous attempt's header
                ' parameters are still in the collection.
                .Parameters.Clear()

                .CommandText = "Insert_MoveGaid"

                ' Parameters are filled by position, so the order of the Add calls must match the
                ' indexes used for the values.
                .Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters(0).Value = TxtID.Text
                .Parameters.Add("@MoveCode", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters(1).Value = TxtEntryNo.Text
                .Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters(2).Value = BranchID
                .Parameters.Add("@TimeGa", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                .Parameters(3).Value = TxtTime.Text
                .Parameters.Add("@DateGr", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                .Parameters(4).Value = DTInvoice.Text
                .Parameters.Add("@MoveGaidType", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters(5).Value = CmbGaidType.SelectedValue
                .Parameters.Add("@Done ", SqlDbType.Bit).Direction = ParameterDirection.Input
                .Parameters(6).Value = ChPost.Checked
                .Parameters.Add("@UserID ", SqlDbType.Int).Direction = ParameterDirection.Input
                ' A new entry is always stamped with the current user. An edited entry keeps
                ' UserOldNo only when ChangeUserNo is "True".
                If Not X Then
                    .Parameters(7).Value = UserLoginID
                Else
                    If ChangeUserNo = "True" Then
                        .Parameters(7).Value = UserOldNo
                    Else
                        .Parameters(7).Value = UserLoginID
                    End If

                End If

                .Parameters.Add("@DebitGaid", SqlDbType.Money).Direction = ParameterDirection.Input
                ' The totals boxes hold display-formatted text from SUMTotal, so GetDisNo converts
                ' them back before they are bound as Money.
                .Parameters(8).Value = Clsmain.GetDisNo(TxtDebitNet.Text)
                .Parameters.Add("@CreditGaid", SqlDbType.Money).Direction = ParameterDirection.Input
                .Parameters(9).Value = Clsmain.GetDisNo(TxtCreditNet.Text)
                .Parameters.Add("@FinancialID", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters(10).Value = FinancialID
                .Parameters.Add("@DateHi", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                ' CalnderID decides which conversion produces the stored DateHi from the entry
                ' date. A non-date DTInvoice would throw in CDate, but Validations rejects that
                ' first.
                If CalnderID = 0 Then
                    .Parameters(11).Value = Clsmain.ConvertDateCalendarH(CDate(DTInvoice.Text))
                Else
                    .Parameters(11).Value = Clsmain.ConvertDateCalendarG(CDate(DTInvoice.Text))
                End If
                RowsAffected = .ExecuteNonQuery

                ' When a new header insert writes no rows, a system-numbered entry is retried from
                ' Err. A user-numbered one is rolled back and the save ends silently. In edit mode
                ' the method carries on to the details.
                If RowsAffected <= 0 Then
                    If Not X Then
                        If TxtEntryNo.ReadOnly Then
                            GoTo err
                        Else
                            Trans.Rollback()
                            cmd.Dispose()
                            Con.Close()
                            Exit Sub
                        End If
                    End If
                End If


                ' Each detail row rebuilds its parameter list from scratch. Cells read with
                ' .Value.ToString must be non-empty, or the exception rolls back the whole entry.
                For Each Row As DataGridViewRow In DGVINVOICE.Rows
                    If Not Row.IsNewRow Then
                        .Parameters.Clear()
                        .CommandText = "Insert_MoveGaidDetail"
                        .Parameters.Add("@MovementID", SqlDbType.Int).Direction = ParameterDirection.Input
                        .Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                        .Parameters.Add("@DocNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                        .Parameters.Add("@DateGr", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                        .Parameters.Add("@Details", SqlDbType.NText).Direction = ParameterDirection.Input
                        .Parameters.Add("@DebitLocal", SqlDbType.Money).Direction = ParameterDirection.Input
                        .Parameters.Add("@CreditLocal", SqlDbType.Money).Direction = ParameterDirection.Input
                        .Parameters.Add("@GaneralType", SqlDbType.Int).Direction = ParameterDirection.Input
                        .Parameters.Add("@DateHi", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                        .Parameters.Add("@CostCenterID", SqlDbType.Int).Direction = ParameterDirection.Input

                        ' Every line is linked to the header through TxtID, which may have been
                        ' reassigned at Err during this same call.
                        .Parameters(0).Value = TxtID.Text
                        .Parameters(1).Value = Row.Cells("AccID").Value.ToString
                        .Parameters(2).Value = Row.Cells("DocNo").Value.ToString
                        .Parameters(3).Value = Row.Cells("DateGr").Value.ToString
                        .Parameters(4).Value = Row.Cells("Details").Value.ToString
                        .Parameters(5).Value = Val(Row.Cells("DebitLocal").Value.ToString)
                        .Parameters(6).Value = Val(Row.Cells("CreditLocal").Value.ToString)
                        .Parameters(7).Value = Val(Row.Cells("GaneralType").Value.ToString)
                        If CalnderID = 0 Then
                            .Parameters(8).Value = Clsmain.ConvertDateCalendarH(CDate(Row.Cells("DateGr").Value.ToString))
                        Else
                            .Parameters(8).Value = Clsmain.ConvertDateCalendarG(CDate(Row.Cells("DateGr").Value.ToString))
                        End If

                        .Parameters(9).Value = Row.Cells("CostCenterID").Value.ToString

                        RowsAffected = .ExecuteNonQuery()
                    End If
                Next
                ' The commit happens before the result check. RowsAffected at this point reflects
                ' the last detail insert, or the header insert if the grid had no real rows.
                Trans.Commit()
                If RowsAffected > 0 Then
                    BtnNew.Focus()
                    TxtEntryNo.ReadOnly = True
                    BTNENABLEDTRUE()
                    ' A new entry is logged as an addition, and the entry list is refilled with
                    ' the new number selected. An edit is logged with the date, amount and row
                    ' count that BTNEDITRECORD captured before the change, so an edit must start
                    ' there for the log to be meaningful.
                    If Not X Then
                        Clsmain.SaveAllTransfer("إضافة سند قيد", 35, 0, TxtEntryNo.Text, BranchID)
                        Clsmain.FILLCOMBOBOXUSER6("MoveGaid", "MoveCode", "MoveID", "BranchID", BranchID, LisNo, TxtEntryNo.Text, PermissionString)
                        BTNLASTRECORD()
                    Else
                        Clsmain.SaveAllTransferDoc("تعديل سند قيد", 35, 1, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(AmountBefer), Clsmain.GetDisNo(TxtDebitNet.Text), RecordBefer, DGVINVOICE.Rows.Count, DateBefer, DTInvoice.Text)
                        LisNo.Text = TxtEntryNo.Text
                        ListNoShow()
                        GetDeleteOREdit()
                    End If
                    Beep()
                End If

            Catch ex As Exception
                ' Same post-commit rule as in DeleteRecord: rollback is attempted only while the
                ' transaction still holds its connection.
                If Trans.Connection IsNot Nothing Then Trans.Rollback()
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            End Try
        End With
        cmd.Dispose()
        Con.Close()


    End Sub
    Sub ListNoShow()
        LoadDispayInvoices()
        RecordCount()
    End Sub
    ''' <summary>
    ''' Enters edit mode. Users without permission 581 must pass the PIN dialog. It then captures
    ''' the pre-edit date, debit total and row count that SaveRecord later logs against the new
    ''' values.
    ''' </summary>
    Private Sub BTNEDITRECORD()
        If TxtEntryNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("GaidEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If

        If Not ClsPer.HasPermission(PermissionString, 581) Then
            Dim F As New Classes.FrmConfimPasswordPIN
            F.ShowDialog()
            If F.P = 0 Then
                Exit Sub
            End If
        End If
        X = True
        BtnEnableFalse()
        DGVINVOICE.Dock = DockStyle.Bottom
        DateBefer = DTInvoice.Text
        AmountBefer = TxtDebitNet.Text
        RecordBefer = DGVINVOICE.Rows.Count

    End Sub

    ''' <summary>
    ''' Starts as True, and each failing check sets False. The number and balance checks do not
    ''' stop, so more than one message can appear. The date checks return at once.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True
        If Not IsNumeric(TxtEntryNo.Text) Then
            MessageBox.Show(Clsmain.GetMsg("GaidNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtEntryNo.Focus()
            Validations = False
        End If

        ' The debit and credit sums must match exactly after SUMTotal's rounding to 4 decimals.
        If Val(SUMTotal("DebitLocal")) <> Val(SUMTotal("CreditLocal")) Then
            MessageBox.Show(Clsmain.GetMsg("DebitNotCreditN"), Clsmain.GetMsg("HeaderRepN"))
            Validations = False
        End If
        If Not IsDate(DTInvoice.Text) Then
            DTInvoice.Focus()
            Validations = False
            Exit Function
        End If
        ' The year bounds come from FinancialYear for the current FinancialID. The comparison is
        ' between text values, not dates.
        If DTInvoice.Text > Clsmain.GetEnter4("FinancialYear", "EndingFYGr", "FinancialID", FinancialID) Or DTInvoice.Text < Clsmain.GetEnter4("FinancialYear", "BeginingFYGr", "FinancialID", FinancialID) Then
            MessageBox.Show(Clsmain.GetMsg("DateNotInYearN"), Clsmain.GetMsg("HeaderRepN"))
            DTInvoice.Focus()
            Return False
        End If
        ' The duplicate check runs only for a user-editable number. It looks for the same MoveCode
        ' within this branch and financial year, and GetCount7 must return "0" to pass.
        If Not TxtEntryNo.ReadOnly Then
            If Clsmain.GetCount7("MoveGaid", "BranchID", BranchID, "FinancialID", FinancialID, "MoveCode", TxtEntryNo.Text) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("GaidFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtEntryNo.Focus()
                Validations = False
            End If
        End If

    End Function
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        BTNEDITRECORD()
    End Sub
    ''' <summary>
    ''' Undo asks for confirmation, defaulting to No. On Yes it leaves edit mode and reloads the
    ''' last record, which discards unsaved changes on screen. On No nothing changes.
    ''' </summary>
    Private Sub BTNUNDORECORD()
        Dim str As String
        str = MessageBox.Show(Clsmain.GetMsg("UndoDocNo"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If str = vbYes Then
            X = False
            BTNENABLEDTRUE()
            BTNLASTRECORD()
        Else

        End If
    End Sub
    Private Sub BtnUndo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Resets the line-entry inputs after a line is added. When RepDis is true the document number,
    ''' note and cost center are kept, so they carry over to the next line.
    ''' </summary>
    Sub ClearText()
        TxtCredit.Text = ""
        TxtDebit.Text = ""
        TxtGT.Text = 16
        If Not CBool(RepDis) Then
            TxtDocNo.Text = ""
            TxtNote.Text = ""
            CmbCostCenter.SelectedValue = 0
        End If

        CmbAccountName.Text = ""


    End Sub
    ''' <summary>
    ''' Copies each row's AccID and CostCenterID into the AccountName and CostCenter cells, so those
    ''' columns hold the same keys as the stored IDs. The new-row placeholder is skipped.
    ''' </summary>
    Private Sub FillData()


        For Each row As DataGridViewRow In DGVINVOICE.Rows
            If Not row.IsNewRow Then
                row.Cells("AccountName").Value = row.Cells("AccID").Value
                row.Cells("CostCenter").Value = row.Cells("CostCenterID").Value
            End If
        Next

    End Sub

End Class
