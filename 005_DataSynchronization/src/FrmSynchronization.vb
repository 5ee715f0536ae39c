' Edits one row of synchronization settings in the Synchronization table, and starts or resets
' synchronization. On load, LoadDisplay reads the row into the text boxes, radio buttons and check
' box, and decides whether the synchronize button is enabled. Saving runs Validations and then
' UPDATERECORD, which deletes every row and inserts a new one built from the form, so the table
' ends up with one row. The delete button asks for confirmation and then runs Updatesynchronize,
' which resets the related tables. Each database routine opens its own connection from the shared
' SqlConstring.
Imports System.Data.SqlClient
Public Class FrmSynchronization
    ''' <summary>
    ''' Supplies the localized message texts through GetMsg and the internet check used before
    ''' synchronizing.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses


    Private Sub FrmSynchronization_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call LoadDisplay()
    End Sub

    ''' <summary>
    ''' Enter is turned into a Tab so it moves focus to the next control, and Escape closes the
    ''' form. Nothing is returned, so the result is False and the key still goes on to normal
    ''' processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function
    Public Sub LoadDisplay()
        Try
            Dim CnnConnectiontable As New SqlConnection
            With CnnConnectiontable
                .ConnectionString = SqlConstring
            End With

            Dim Cmd As New SqlCommand
            With Cmd
                .Connection = CnnConnectiontable
            End With
            CnnConnectiontable.Open()
            Cmd.CommandText = "select * from Synchronization"
            Dim dr As SqlDataReader
            dr = Cmd.ExecuteReader
            ' Only the first row is read. UPDATERECORD keeps the table to a single row.
            If dr.Read Then

                Me.TxtID.Text = dr("ID").ToString
                Me.TxtServerName.Text = dr("NameServerM").ToString
                TxtPublication.Text = dr("NameServerPc").ToString
                Me.txtwebuserurl.Text = dr("WebSyncUrl_Login").ToString
                Me.txtwebpasswordurl.Text = dr("WebSyncUrl_Password").ToString
                ' The column value is turned into a string and compared with an integer, so VB
                ' converts it: "1" selects manual, "3" the other mode and "0" no synchronization.
                ' Any other value leaves the radio buttons as they were.
                If dr("Manual").ToString = 1 Then
                    Me.RBManual.Checked = True
                ElseIf dr("Manual").ToString = 3 Then
                    Me.RbExitRep.Checked = True
                ElseIf dr("Manual").ToString = 0 Then
                    Me.RbNotSy.Checked = True
                    Me.BtnSynchronization.Enabled = False
                Else
                End If
                ' This runs after the mode check, so it decides the button's final state. A row
                ' whose BranchID matches the global BranchID enables the button even when mode 0
                ' disabled it above.
                If BranchID = dr("BranchID").ToString Then
                    BtnSynchronization.Enabled = True
                Else
                    BtnSynchronization.Enabled = False
                End If
                ' The column text, for example "True", is converted to Boolean. Any exception in
                ' this block ends the loading and leaves the fields filled so far.
                ChGaid.Checked = dr("SynGaidEntry").ToString

            Else
            End If
            dr.Close()
            CnnConnectiontable.Close()
        Catch ex As Exception
        End Try

    End Sub
    Private Sub UPDATERECORD()
        Dim CnnConnectiontable As New SqlConnection
        With CnnConnectiontable
            .ConnectionString = SqlConstring
        End With
        CnnConnectiontable.Open()
        Dim Cmd As New SqlCommand
        With Cmd
            .Connection = CnnConnectiontable
            .CommandType = CommandType.Text
            Try
                .Parameters.Clear()
                ' Every existing row is removed first, so the insert below leaves exactly one
                ' settings row. The delete and the insert run as separate statements with no
                ' transaction, so a failed insert leaves the table empty.
                .CommandText = "Delete from Synchronization"
                Dim b As Integer = .ExecuteNonQuery

                .Parameters.Clear()
                .CommandText = "INSERT INTO Synchronization " & _
                                "([ID],[NameServerM],[PasswordSeM],[Notes],[LoginNameM],[Manual],[NameServerPc]," & _
                               "[PasswordSePc] ,[LoginNamePc] ,[SyncKind]  ,[WebSyncUrl] " & _
                                                     ",[WebSyncUrl_Login]  ,[WebSyncUrl_Password] ,[AltSnapshotFolder_Path]," & _
                                                     "[AltSnapshotFolder_User] ,[AltSnapshotFolder_Password],[RepEvrey],[BranchID],[PC_Name],[SynGaidEntry])" & _
                                        "VALUES(@ID,@NameServerM,@PasswordSeM,@Notes,@LoginNameM,@Manual,@NameServerPc,@PasswordSePc,@LoginNamePc,@SyncKind," & _
                                                       "@WebSyncUrl ,@WebSyncUrl_Login,@WebSyncUrl_Password,@AltSnapshotFolder_Path,@AltSnapshotFolder_User ," & _
                                                       "@AltSnapshotFolder_Password,@RepEvrey,@BranchID,@PC_Name,@SynGaidEntry)"
                ' SqlClient binds parameters by name, so the column order in the INSERT text does
                ' not matter. The index order of these Add calls does matter, because the values
                ' below are set by position: index 0 is @NameServerM, 4 is @Manual, 16 is @ID and
                ' 19 is @SynGaidEntry.
                .Parameters.Add("@NameServerM", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                .Parameters.Add("@PasswordSeM", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                .Parameters.Add("@LoginNameM", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                .Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
                .Parameters.Add("@Manual", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters.Add("@NameServerPc", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                .Parameters.Add("@PasswordSePc", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input


                .Parameters.Add("@LoginNamePc", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input

                .Parameters.Add("@SyncKind", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters.Add("@WebSyncUrl", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Input
                .Parameters.Add("@WebSyncUrl_Login", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                .Parameters.Add("@WebSyncUrl_Password", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                .Parameters.Add("@AltSnapshotFolder_Path", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Input
                .Parameters.Add("@AltSnapshotFolder_User", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                .Parameters.Add("@AltSnapshotFolder_Password", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                .Parameters.Add("@RepEvrey", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters.Add("@ID", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters.Add("@PC_Name", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                .Parameters.Add("@SynGaidEntry", SqlDbType.Bit).Direction = ParameterDirection.Input

                ' Only the server name, database name, mode, web login, web password, ID, branch,
                ' machine name and the check box come from the form. The other text columns are
                ' saved as empty strings and the integer ones as 0.
                .Parameters(0).Value = TxtServerName.Text
                .Parameters(1).Value = ""
                .Parameters(2).Value = ""
                .Parameters(3).Value = ""
                ' These are the same codes that LoadDisplay reads back: 1, 3 or 0.
                If RBManual.Checked = True Then
                    .Parameters(4).Value = 1
                ElseIf RbExitRep.Checked = True Then
                    .Parameters(4).Value = 3
                ElseIf RbNotSy.Checked = True Then
                    .Parameters(4).Value = 0
                End If
                .Parameters(5).Value = TxtPublication.Text
                .Parameters(6).Value = ""
                .Parameters(7).Value = ""
                .Parameters(8).Value = 0
                .Parameters(9).Value = ""
                .Parameters(10).Value = txtwebuserurl.Text.Trim
                .Parameters(11).Value = txtwebpasswordurl.Text.Trim
                .Parameters(12).Value = ""
                .Parameters(13).Value = ""
                .Parameters(14).Value = ""
                .Parameters(15).Value = 0
                ' The text is converted to Int when the command runs. Non-numeric text raises an
                ' exception, which is shown by the Catch below.
                .Parameters(16).Value = TxtID.Text
                .Parameters(17).Value = BranchID
                ' Records which machine saved the settings.
                .Parameters(18).Value = My.Computer.Name
                .Parameters(19).Value = ChGaid.Checked
                Dim r As Integer = .ExecuteNonQuery

                ' The confirmation is shown only if the insert added a row. A failed save shows
                ' the error instead.
                If r > 0 Then
                    MessageBox.Show(Clsmain.GetMsg("SaveRecord"), Clsmain.GetMsg("HeaderRepN"))
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            End Try
        End With
        Cmd.Dispose()
        CnnConnectiontable.Close()
    End Sub

    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        If Validations() = True Then
            UPDATERECORD()
        End If
    End Sub
    ''' <summary>
    ''' When "no synchronization" is selected, every check is skipped and True is returned.
    ''' Otherwise the fields are checked in order, and only the first empty one (after trimming) is
    ''' reported and focused, returning False.
    ''' </summary>
    Function Validations() As Boolean
        Dim Result As Boolean = True

        If RbNotSy.Checked = True Then
        ElseIf TxtServerName.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("ServerMain"), Clsmain.GetMsg("HeaderRepN"))
            TxtServerName.Focus()
            Result = False

        ElseIf txtwebuserurl.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("TxtUserNameN"), Clsmain.GetMsg("HeaderRepN"))
            txtwebuserurl.Focus()
            Result = False
        ElseIf txtwebpasswordurl.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("TxtUserPasswordSN"), Clsmain.GetMsg("HeaderRepN"))
            txtwebpasswordurl.Focus()
            Result = False
        ElseIf TxtPublication.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("NameDataBase"), Clsmain.GetMsg("HeaderRepN"))
            TxtPublication.Focus()
            Result = False
        Else

        End If

        Return Result
    End Function

    Private Sub BtnSynchronization_Click(sender As System.Object, e As System.EventArgs) Handles BtnSynchronization.Click
        ' The synchronization form is opened modally, and only when the internet check succeeds.
        ' Otherwise nothing happens.
        If Clsmain.ConnectToInternet = True Then
            Dim Syn As New Synchroniz
            Syn.TypeSyn = "1"
            Syn.ShowDialog()
        End If
    End Sub

    Private Sub BtnAddDataBase_Click(sender As System.Object, e As System.EventArgs) Handles BtnAddDataBase.Click
        ' Fills the database name from the global DBName instead of typing it.
        TxtPublication.Text = DBName
    End Sub

    ''' <summary>
    ''' Unlike LoadDisplay, this does not compare BranchID, so picking any other mode enables the
    ''' button whatever the branch.
    ''' </summary>
    Private Sub RbNotSy_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbNotSy.CheckedChanged
        If RbNotSy.Checked = True Then
            BtnSynchronization.Enabled = False
        Else
            BtnSynchronization.Enabled = True
        End If
    End Sub


    Private Sub BtnDeleteSynchronization_Click(sender As System.Object, e As System.EventArgs) Handles BtnDeleteSynchronization.Click
        Dim resp As String


        ' The default button is No (Button2), so pressing Enter does not reset. The returned
        ' DialogResult is stored as a string and then compared with vbYes through VB conversion.
        resp = MessageBox.Show(Clsmain.GetMsg("SynIns"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)

        If resp = vbYes Then


            Updatesynchronize()

        End If
    End Sub
    ''' <summary>
    ''' Marks InitializationDate as 'True' on every AllTransUser row, then empties
    ''' SynchronizationConflicts, SynchronizationCount and SynchronizationUpdate. The statements run
    ''' one after another with no transaction.
    ''' </summary>
    Private Sub Updatesynchronize()
        Dim CnnConnectiontable As New SqlConnection
        With CnnConnectiontable
            .ConnectionString = SqlConstring
        End With
        CnnConnectiontable.Open()
        Dim Cmd As New SqlCommand
        With Cmd
            .Connection = CnnConnectiontable
            .CommandType = CommandType.Text
            Try
                .Parameters.Clear()
                .CommandText = "Update AllTransUser Set InitializationDate='True'"
                Dim b As Integer = .ExecuteNonQuery

                .Parameters.Clear()
                .CommandText = "Delete from SynchronizationConflicts"
                b = .ExecuteNonQuery

                .Parameters.Clear()
                .CommandText = "Delete from SynchronizationCount"
                b = .ExecuteNonQuery
                .Parameters.Clear()
                .CommandText = "Delete from SynchronizationUpdate"
                b = .ExecuteNonQuery
                ' The delete button is disabled only when all four statements succeed. An
                ' exception skips this line and leaves the button enabled.
                Me.BtnDeleteSynchronization.Enabled = False

            Catch ex As Exception

            End Try
        End With
        Cmd.Dispose()
        CnnConnectiontable.Close()
    End Sub
End Class
