' Lets the user view and change which account ID is assigned to each entry of two settings tables,
' MainAccCompany and MainAccCompanyHR. Both are shown together in DataGridView1, and a second grid
' lists the MainAccPurExp accounts. Load fills the account combos for the current language and
' loads the rows, and Shown then copies each ID into its combo cell and sets the row headers. Edit
' switches the buttons to edit mode and arms SyncPending, the shared flag that lets the
' CellValueChanged handlers keep the ID and combo columns matched. Save writes each row back to
' the table its Ty value names, and saves the second grid only while that grid is visible.
Imports System.Data.SqlClient
Imports Classes
Public Class FrmMainAccount
    ''' <summary>
    ''' Shared helper used to fill the combos, look up existing MainAccPurExp IDs and record the
    ''' settings change after a save.
    ''' </summary>
    Dim Clsmain As New ClsClasses

    ''' <summary>
    ''' The combo columns are filled here, but the grid's combo values and row headers are set
    ''' later, by FillData in the Shown handler.
    ''' </summary>
    Private Sub FrmMainAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If currentLanguage matches neither string, no combo is filled, but the grid rows are
        ' still loaded.
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("TreeAccount", "AccName", "AccID", CmbAccountName)
            Clsmain.FILLCOMBOBOX6("TreeAccount", "AccName", "AccID", "MainOrSub", "1", CmbAccountName1)
        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX4("TreeAccount", "AccNameEng", "AccID", CmbAccountName)
            Clsmain.FILLCOMBOBOX6("TreeAccount", "AccNameEng", "AccID", "MainOrSub", "1", CmbAccountName1)
        End If

        LoadDisplayMainAccount()
    End Sub

    ''' <summary>
    ''' Both queries fill the same DataTable name, so the HR rows are appended after the company
    ''' rows. The literal Ty column (0 or 1) records each row's source table for the save and the
    ''' click handler. For example, 3 company rows and 2 HR rows give 5 grid rows, and only the
    ''' first 3 have Ty 0.
    ''' </summary>
    Private Sub LoadDisplayMainAccount()
        Dim ConMain As New SqlConnection
        Try

            Dim dsMain As New DataSet
            ConMain.ConnectionString = SqlConstring
            If ConMain.State = ConnectionState.Closed Then
                ConMain.Open()
            End If

            Dim Str As String = "SELECT AccountID,AccountValue,NameValue,NameValueEng,0 as Ty FROM MainAccCompany"
            Dim poscat As New SqlDataAdapter(Str, ConMain)
            Dim Str3 As String = "SELECT AccountID,AccountValue,NameValue,NameValueEng,1 as Ty FROM MainAccCompanyHR"
            Dim pat As New SqlDataAdapter(Str3, ConMain)

            dsMain.Clear()
            poscat.Fill(dsMain, "MainAccCompany")
            pat.Fill(dsMain, "MainAccCompany")

            DataGridView1.DataSource = dsMain.Tables("MainAccCompany")

            poscat.Dispose()
            pat.Dispose()
            ConMain.Close()
            ' Restores view mode (Edit and Exit on, Save and Undo off). This also runs in the
            ' Catch block, so a failed load does not leave the form in edit mode.
            BTNENABLEDTRUE()
        Catch ex As Exception
            MsgBox(ex.Message)
            BTNENABLEDTRUE()
        Finally
            ConMain.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Aliases AccPurchasesID as AccountID1 so it binds to the second grid's ID column. FillData1
    ''' then copies each ID into that row's combo cell. Any failure here is dropped without a
    ''' message.
    ''' </summary>
    Private Sub LoadDisplayMainAccountExpress()
        Dim ConMain As New SqlConnection
        Try
            Dim dsMain As New DataSet
            ConMain.ConnectionString = SqlConstring
            If ConMain.State = ConnectionState.Closed Then
                ConMain.Open()
            End If
            Dim Str As String = "SELECT AccPurchasesID as AccountID1 FROM MainAccPurExp"
            Dim poscat As New SqlDataAdapter(Str, ConMain)
            dsMain.Clear()
            poscat.Fill(dsMain, "MainAccPurExp")
            DataGridView2.DataSource = dsMain.Tables("MainAccPurExp")
            poscat.Dispose()
            ConMain.Close()
            FillData1()
        Catch ex As Exception
        Finally
            ConMain.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Copies each row's AccountID into its CmbAccountName combo cell so the combo shows the
    ''' matching account. It also labels each committed row's header with the Arabic or English
    ''' name. Because the Try wraps the whole loop, an exception on one row skips all the rows after
    ''' it.
    ''' </summary>
    Private Sub FillData()
        Try
            For Each row As DataGridViewRow In DataGridView1.Rows
                row.Cells("CmbAccountName").Value = row.Cells("AccountID").Value
                If Not row.IsNewRow Then
                    If currentLanguage = "ar-Sa" Then
                        row.HeaderCell.Value = row.Cells("NameValue").Value.ToString
                    ElseIf currentLanguage = "en-Us" Then
                        row.HeaderCell.Value = row.Cells("NameValueEng").Value.ToString
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FillData1()
        Try
            For Each row As DataGridViewRow In DataGridView2.Rows
                row.Cells("CmbAccountName1").Value = row.Cells("AccountID1").Value
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reacts only in edit mode, which is while Save is enabled. Arming SyncPending here means the
    ''' AccountID write after the dialog fires CellValueChanged, which copies the IDs into the combo
    ''' cells and clears the flag.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If BtnSave.Enabled = True Then
            Dim frm As FrmTreeAccount
            SyncPending = 1

            If e.ColumnIndex = DataGridView1.Columns.Item("AddAcc").Index.ToString Then
                If DataGridView1.CurrentRow.IsNewRow Then Exit Sub
                ' Rows whose AccountValue is 20 show the second grid instead of opening the
                ' account dialog.
                If DataGridView1.CurrentRow.Cells("AccountValue").Value = 20 Then
                    DataGridView2.Visible = True
                    LoadDisplayMainAccountExpress()
                Else
                    frm = New FrmTreeAccount
                    ' Frmv is "" for Ty 0 rows whose AccountValue is 22 or 23, and for Ty 1 rows
                    ' whose AccountValue is 21, 23, 24 or 27. Every other row gets "1". For
                    ' example, an HR row with value 23 gets "", and a company row with value 21
                    ' gets "1".
                    If DataGridView1.CurrentRow.Cells("Ty").Value.ToString = "0" Then
                        If DataGridView1.CurrentRow.Cells("AccountValue").Value = 22 Or DataGridView1.CurrentRow.Cells("AccountValue").Value = 23 Then
                            frm.Frmv = ""
                        Else
                            frm.Frmv = "1"
                        End If
                    ElseIf DataGridView1.CurrentRow.Cells("Ty").Value.ToString = "1" Then
                        If DataGridView1.CurrentRow.Cells("AccountValue").Value = 21 Or DataGridView1.CurrentRow.Cells("AccountValue").Value = 23 Or DataGridView1.CurrentRow.Cells("AccountValue").Value = 24 Or DataGridView1.CurrentRow.Cells("AccountValue").Value = 27 Then
                            frm.Frmv = ""
                        Else
                            frm.Frmv = "1"
                        End If
                    End If
                    frm.ShowDialog()
                    ' The account returned by the dialog replaces both the ID cell and the combo
                    ' cell of the clicked row.
                    DataGridView1.CurrentRow.Cells("AccountID").Value = frm.AccNoR
                    DataGridView1.CurrentRow.Cells("CmbAccountName").Value = frm.AccNoR
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The sync direction follows the edited column. An AccountID edit copies IDs into the combos,
    ''' and a combo edit copies combo values into the IDs. In both cases the copy runs for every
    ''' committed row, not only the edited one.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If SyncPending = 1 Then
            Try
                ' Cleared before the rows are synchronised: Mono raises CellValueChanged for each value set here.
                SyncPending = 0
                For Each row As DataGridViewRow In DataGridView1.Rows
                    If Not row.IsNewRow Then
                        If e.ColumnIndex = DataGridView1.Columns.Item("AccountID").Index.ToString Then
                            row.Cells("CmbAccountName").Value = row.Cells("AccountID").Value
                        ElseIf e.ColumnIndex = DataGridView1.Columns.Item("CmbAccountName").Index.ToString Then
                            row.Cells("AccountID").Value = row.Cells("CmbAccountName").Value

                        End If
                    End If
                Next
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Empties MainAccPurExp and inserts each committed row's AccountID1 for which GetEnter4
    ''' returns an empty string. The success check uses only the last ExecuteNonQuery count. For
    ''' example, if the table held 3 rows and the grid is empty, the delete returns 3, so the grid
    ''' is hidden; if both are empty, the count is 0 and the grid stays visible.
    ''' </summary>
    Private Sub SAVERECORD()
        Dim ConMain As New SqlConnection
        ConMain.ConnectionString = SqlConstring
        ConMain.Open()

        Dim cmdMain As New SqlCommand
        cmdMain.Connection = ConMain
        cmdMain.CommandType = CommandType.Text
        Try
            cmdMain.Parameters.Clear()
            cmdMain.CommandText = "Delete from MainAccPurExp"
            Dim xrReturnValueMain As Integer = cmdMain.ExecuteNonQuery()
            cmdMain.Parameters.Clear()
            For Each row As DataGridViewRow In DataGridView2.Rows
                If Not row.IsNewRow Then
                    If Clsmain.GetEnter4("MainAccPurExp", "AccPurchasesID", "AccPurchasesID", row.Cells("AccountID1").Value) = "" Then
                        cmdMain.CommandText = "INSERT INTO  MainAccPurExp (AccPurchasesID) values (@AccPurchasesID)"
                        cmdMain.Parameters.Clear()
                        ' Concatenating with "" sends the ID as a string, and an empty cell
                        ' becomes "".
                        cmdMain.Parameters.AddWithValue("@AccPurchasesID", "" & row.Cells("AccountID1").Value)
                        xrReturnValueMain = cmdMain.ExecuteNonQuery()
                    End If
                End If
            Next

            If xrReturnValueMain > 0 Then
                DataGridView2.Visible = False
                SyncPending = 0
            End If
        Catch ex As Exception
        End Try
        cmdMain.Dispose()
        ConMain.Close()
    End Sub

    ''' <summary>
    ''' Writes each row's AccountID to the table chosen by its Ty value, matched on AccountValue.
    ''' Only the affected-row count of the last executed update decides the outcome. When that count
    ''' is 0, nothing is logged and the form stays in edit mode.
    ''' </summary>
    Private Sub UPDATERECORD()
        Dim ConMain As New SqlConnection
        ConMain.ConnectionString = SqlConstring
        ConMain.Open()
        Dim cmdMain As New SqlCommand
        cmdMain.Connection = ConMain
        cmdMain.CommandType = CommandType.Text
        Dim xrReturnValueMain As Integer
        Try
            cmdMain.Parameters.Clear()
            For Each row As DataGridViewRow In DataGridView1.Rows
                If Not row.IsNewRow Then
                    If row.Cells("Ty").Value = "0" Then
                        ' Val turns the cell text into a number, so "1203" becomes 1203 and an
                        ' empty cell becomes 0.
                        cmdMain.CommandText = "Update MainAccCompany set AccountID =" & Val(row.Cells("AccountID").Value) & " where AccountValue=@AccountValue"
                        cmdMain.Parameters.Clear()
                        cmdMain.Parameters.AddWithValue("@AccountValue", row.Cells("AccountValue").Value)
                    ElseIf row.Cells("Ty").Value = "1" Then
                        cmdMain.CommandText = "Update MainAccCompanyHR set AccountID =" & Val(row.Cells("AccountID").Value) & " where AccountValue=@AccountValue"
                        cmdMain.Parameters.Clear()
                        cmdMain.Parameters.AddWithValue("@AccountValue", row.Cells("AccountValue").Value)
                    End If
                    xrReturnValueMain = cmdMain.ExecuteNonQuery()
                End If
            Next
            If xrReturnValueMain > 0 Then
                ' Logs the change with a fixed label and codes and returns to view mode. The
                ' purchases grid is saved only when it is visible, which happens after an
                ' AccountValue 20 row was clicked.
                Clsmain.SaveAllTransfer("تعديل الاعدادات الاوليه", 36, 1, 0, 0)
                BTNENABLEDTRUE()
                If DataGridView2.Visible = True Then
                    SAVERECORD()
                End If
                SyncPending = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        cmdMain.Dispose()
        ConMain.Close()
    End Sub

    ''' <summary>
    ''' Handling DataError stops the grid from showing its default error dialog, for example when a
    ''' combo value is not in its list.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        Try

        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    Private Sub FrmMainAccount_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        FillData()
    End Sub

    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        UPDATERECORD()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub

    ''' <summary>
    ''' SyncPending set to 1 arms a single sync pass in the CellValueChanged handlers, which set it back to
    ''' 0, so each later edit has to re-arm it.
    ''' </summary>
    Dim SyncPending As Integer = 0

    ''' <summary>
    ''' Enters edit mode: Save and Undo are enabled, Edit and Exit are disabled, and SyncPending is
    ''' armed so the first cell change is synced.
    ''' </summary>
    Sub BTNUPDATERECORD()
        DataGridView1.Columns("AddAcc").ReadOnly = True
        BtnEnableFalse()
        SyncPending = 1

    End Sub

    ''' <summary>
    ''' Drops unsaved edits by reloading from the database and reapplying the combo values and
    ''' headers. The second grid is hidden without being saved.
    ''' </summary>
    Sub BTNUNDORECORD()

        BTNENABLEDTRUE()
        DataGridView2.Visible = False
        DataGridView1.Columns("AddAcc").ReadOnly = False
        SyncPending = 0
        LoadDisplayMainAccount()
        FillData()
    End Sub

    ''' <summary>
    ''' Enter is turned into Tab to move the focus onward. F6, F3 and Escape act as Undo, Edit and
    ''' Exit, but only while those buttons are enabled. The function returns no value, so it yields
    ''' False and each key is still processed as usual.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then

            SendKeys.Send("{TAB}")
        End If
        '================================================================================================================

        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else
            End If
        End If
        '================================================================================================================
        If keyData.Equals(Keys.F3) Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            Else
            End If
        End If
        '================================================================================================================
        If keyData.Equals(Keys.Escape) Then
            If BtnExit.Enabled = True Then
                Me.Close()
            Else
            End If
        End If
    End Function

    Private Sub BtnUndo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub

    ''' <summary>
    ''' View mode, where only Edit and Exit are available.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
    End Sub

    ''' <summary>
    ''' Edit mode; with Exit disabled, neither the button nor Escape can close the form until Save
    ''' or Undo.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Works only in edit mode. AddAcc1 removes the clicked row, and BtnAcc opens the account
    ''' dialog with Frmv "1" and writes the chosen account into the current row. Removing the
    ''' uncommitted new row, or clicking a header (RowIndex -1), raises an exception, which the Try
    ''' absorbs.
    ''' </summary>
    Private Sub DataGridView2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        Try
            If BtnSave.Enabled = True Then
                Dim frm As FrmTreeAccount
                SyncPending = 1
                If e.ColumnIndex = DataGridView2.Columns.Item("AddAcc1").Index.ToString Then
                    DataGridView2.Rows.RemoveAt(e.RowIndex)
                ElseIf e.ColumnIndex = DataGridView2.Columns.Item("BtnAcc").Index.ToString Then
                    frm = New FrmTreeAccount
                    frm.Frmv = "1"
                    frm.ShowDialog()
                    DataGridView2.CurrentRow.Cells("AccountID1").Value = frm.AccNoR
                    DataGridView2.CurrentRow.Cells("CmbAccountName1").Value = frm.AccNoR
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    ''' <summary>
    ''' Unlike the first grid, this handler clears the flag only after the loop. Writing AccountID1
    ''' re-raises this event while the flag is still 1, but that nested call is for the ID column,
    ''' so it changes nothing before it clears the flag.
    ''' </summary>
    Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        If SyncPending = 1 Then
            Try
                For Each row As DataGridViewRow In DataGridView2.Rows
                    If Not row.IsNewRow Then
                        ' The ID is taken from the combo only for the row whose combo changed, so
                        ' other rows' IDs are never overwritten.
                        If row.Index = e.RowIndex AndAlso e.ColumnIndex = DataGridView2.Columns.Item("CmbAccountName1").Index Then
                            row.Cells("AccountID1").Value = row.Cells("CmbAccountName1").Value
                        Else
                        End If
                    End If
                Next
                SyncPending = 0
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Like the first grid's handler, this suppresses the default error dialog for the purchases
    ''' grid.
    ''' </summary>
    Private Sub DataGridView2_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView2.DataError
        Try

        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub
End Class
