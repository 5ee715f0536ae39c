' Maintains the Job table through a Windows Forms screen, with browsing from a list, searching,
' adding, editing and deleting. On load the form fills the list, reads the user's permission
' string, shows the selected job and switches to browse mode. The shared flag X tells the save
' path whether to insert (False, set by add) or update (True, set by edit). BtnEnableFalse and
' BTNENABLEDTRUE switch between edit mode and browse mode. Each database method opens its own
' connection from SqlConstring and refreshes the list after a successful change, and ProcessCmdKey
' maps function keys onto the buttons only while each button is enabled.
Imports Classes
Imports System.Data.SqlClient

Public Class FrmJobsNoEmp
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Decides what Save does: False after BTNADDRECORD means insert, and True after
    ''' BTNUPDATERECORD means update. It starts as True.
    ''' </summary>
    Dim X As Boolean = True
    Dim PermData As New ClsPermissions
    Private Sub FrmJobsNoEmp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbSearch.SelectedIndex = 0
        FillCom()

        ' The permission string has to be loaded before BTNENABLEDTRUE, because that method ends
        ' in SetThisFormPermissions, which reads it. FillCom runs first so the list has a selected
        ' value for the call that shows the first job.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        LisBSearch_SelectedIndexChanged(sender, e)
        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' Runs after BTNENABLEDTRUE has switched New, Edit and Delete on, so it can only turn them
    ''' off. Each button stays enabled only if HasPermission accepts its code in the loaded
    ''' permission string.
    ''' </summary>
    Private Sub SetThisFormPermissions()

        Dim formPerm As New ClsPermissions
        BtnNew.Enabled = formPerm.HasPermission(PermissionString, 145)
        BtnEdit.Enabled = formPerm.HasPermission(PermissionString, 327)
        BtnDelete.Enabled = formPerm.HasPermission(PermissionString, 146)

    End Sub
    Sub FillCom()
        ' The culture must match "ar-Sa" exactly to use the Arabic name column. Any other value,
        ' including "en-Us", fills the list with English names, with JobID as the value behind
        ' each entry.
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("Job", "JobNameA", "JobID", LisBSearch)
        Else
            Clsmain.FILLCOMBOBOX4("Job", "JobNameE", "JobID", LisBSearch)
        End If
    End Sub
    ''' <summary>
    ''' Blanks TextBox and ComboBox controls sitting directly on the form and one container level
    ''' below it. Controls nested deeper keep their text.
    ''' </summary>
    Private Sub CLEARDATA()
        Dim c As Object
        Dim obj As Object
        Dim ctl As Control
        For Each c In Me.Controls
            obj = c
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then
                c.Text = ""
            End If
            obj = Nothing

            For Each ctl In c.Controls
                If TypeOf ctl Is TextBox Or TypeOf ctl Is ComboBox Then
                    ctl.Text = ""
                End If
            Next
        Next
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub

    ''' <summary>
    ''' Proposes the next id from MaxRecord2 but leaves it editable. Validations later rejects an id
    ''' that already exists, because X is False here.
    ''' </summary>
    Public Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtDepNo.ReadOnly = False
        TxtDepNo.Text = Clsmain.MaxRecord2("Job", "JobID")
        TxtNameArb.Focus()
    End Sub


    ''' <summary>
    ''' Recurses first, so TextBox and ComboBox controls at every depth are disabled. It then
    ''' re-enables the two search controls so the user can still search while browsing.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        Dim ctrl As Control
        For Each ctrl In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                DirectCast(ctrl, TextBox).Enabled = False
            End If
            If TypeOf ctrl Is ComboBox Then
                DirectCast(ctrl, ComboBox).Enabled = False
            End If
        Next
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox for edit mode. It enables every input and disables the search
    ''' box and its selector, so a search cannot refill the list mid-edit.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)
        Dim ctrl As Control
        For Each ctrl In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                DirectCast(ctrl, TextBox).Enabled = True
            End If
            If TypeOf ctrl Is ComboBox Then
                DirectCast(ctrl, ComboBox).Enabled = True
            End If
        Next
        TxtSearch.Enabled = False
        CmbSearch.Enabled = False
    End Sub
    ''' <summary>
    ''' Browse mode: Save and Undo are off and inputs are locked. SetThisFormPermissions runs last
    ''' so the permission check has the final say over New, Edit and Delete.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        LisBSearch.Enabled = True
        EnableFalseTextBox(Me)
        SetThisFormPermissions()
    End Sub
    Private Sub BtnEnableFalse()
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        LisBSearch.Enabled = False
        EnableTrueTextBox(Me)
    End Sub
    ''' <summary>
    ''' Nothing is written unless Validations returns True. X then picks insert or update.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() Then
            If Not X Then
                SAVERECORD()
            ElseIf X Then
                UPDATERECORD()
            End If
        End If
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub


    ''' <summary>
    ''' Fills a blank name from the other language so both columns get a value. For example, under
    ''' "ar-Sa" with an empty English box, the Arabic text is copied into TxtNameEng before saving.
    ''' </summary>
    Sub TestLanguege()
        If currentLanguage = "ar-Sa" And TxtNameEng.Text.Trim = "" Then
            TxtNameEng.Text = TxtNameArb.Text
        ElseIf currentLanguage = "en-Us" And TxtNameArb.Text.Trim = "" Then
            TxtNameArb.Text = TxtNameEng.Text
        End If
    End Sub
    ''' <summary>
    ''' Checks run in this order and stop at the first failure, which shows a message and focuses
    ''' the field: id present, name in the current language present, id unused (only for a new
    ''' record), then name unique. A culture other than "ar-Sa" or "en-Us" skips both name checks.
    ''' If nothing fails, the initial True is returned.
    ''' </summary>
    Function Validations() As Boolean
        TestLanguege()

        Validations = True
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtDepNo.Focus()
            Return False
        ElseIf currentLanguage = "ar-Sa" Then
            If TxtNameArb.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
                TxtNameArb.Focus()
                Return False
            End If
        ElseIf currentLanguage = "en-Us" Then
            If TxtNameEng.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
                TxtNameEng.Focus()
                Return False
            End If
        End If
        If Not X Then
            ' The empty Then branch is the passing case: a count of "0" means no job has this id
            ' yet.
            If Clsmain.GetCount3("Job", "JobID", TxtDepNo.Text) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtDepNo.Focus()
                Return False
            End If

        End If
        If currentLanguage = "ar-Sa" Then

            ' Besides the name, the check receives the JobID column and the current id, and it
            ' passes only when it returns "0".
            If Clsmain.GetCountNot5("Job", "JobNameA", TxtNameArb.Text, "JobID", TxtDepNo.Text) = "0" Then

            Else
                MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtNameArb.Focus()
                Return False
            End If
        ElseIf currentLanguage = "en-Us" Then
            If Clsmain.GetCountNot5("Job", "JobNameE", TxtNameEng.Text, "JobID", TxtDepNo.Text) = "0" Then

            Else
                MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtNameEng.Focus()
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Errors from switching the keyboard layout are swallowed so that focusing a name box never
    ''' raises.
    ''' </summary>
    Private Sub TxtNameArb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNameArb.GotFocus
        Try
            SetKeyboardLanguage("ar-SA")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TxtNameEng_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNameEng.GotFocus
        Try
            SetKeyboardLanguage("en")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The INSERT has no column list, so the four values must match the Job table's column order.
    ''' The text id is sent to an Int parameter. If the text is not numeric, execution throws and
    ''' the catch shows the message.
    ''' </summary>
    Sub SAVERECORD()
        Dim SqlConnection1 As New SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand

        SqlConnection1.ConnectionString = SqlConstring
        SqlConnection1.Open()
        cmd = New SqlClient.SqlCommand
        cmd.Connection = SqlConnection1
        cmd.CommandType = CommandType.Text
        Try
            cmd.CommandText = "Insert into dbo.Job values (@JobID,@JobNameA,@JobNameE,@JobDescription)"
            cmd.Parameters.Add("@JobID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@JobNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@JobNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@JobDescription", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters(0).Value = TxtDepNo.Text
            cmd.Parameters(1).Value = TxtNameArb.Text
            cmd.Parameters(2).Value = TxtNameEng.Text
            cmd.Parameters(3).Value = TxtJobDescription.Text
            Dim RES As Integer = cmd.ExecuteNonQuery
            ' The audit entry is written as soon as the command runs, whatever the row count. The
            ' third argument is 0 here, 1 for edit and 2 for delete.
            Clsmain.SaveAllTransfer("إضافة وظيفة", 100, 0, TxtDepNo.Text, "0")
            ' Any exception shows its message. The form then stays in edit mode and the user can
            ' retry or undo.
            If RES > 0 Then
                ' The form locks the id and returns to browse mode only when a row was actually
                ' inserted.
                TxtDepNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        SqlConnection1.Close()
    End Sub

    ''' <summary>
    ''' Updates by JobID. BTNUPDATERECORD does not clear ReadOnly on TxtDepNo, so the id shown is
    ''' the one being matched. If no row matches, RES is 0 and the form stays in edit mode.
    ''' </summary>
    Sub UPDATERECORD()
        Dim SqlConnection1 As New SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand

        SqlConnection1.ConnectionString = SqlConstring
        SqlConnection1.Open()
        cmd = New SqlClient.SqlCommand
        cmd.Connection = SqlConnection1
        cmd.CommandType = CommandType.Text
        Try
            cmd.CommandText = "UPDATE dbo.Job SET  JobNameA = @JobNameA,JobNameE=@JobNameE, JobDescription=@JobDescription where JobID=@JobID"
            cmd.Parameters.Add("@JobID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@JobNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@JobNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@JobDescription", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters(0).Value = TxtDepNo.Text
            cmd.Parameters(1).Value = TxtNameArb.Text
            cmd.Parameters(2).Value = TxtNameEng.Text
            cmd.Parameters(3).Value = TxtJobDescription.Text
            Dim RES As Integer = cmd.ExecuteNonQuery
            Clsmain.SaveAllTransfer("تعديل وظيفة", 100, 1, TxtDepNo.Text, "0")
            If RES > 0 Then
                TxtDepNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        SqlConnection1.Close()
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub

    ''' <summary>
    ''' A job must be shown before editing can start. Setting X to True sends the next save to
    ''' UPDATERECORD.
    ''' </summary>
    Public Sub BTNUPDATERECORD()
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        X = True
        BtnEnableFalse()
        TxtNameArb.Focus()
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()

    End Sub

    ''' <summary>
    ''' Discards typed changes by reloading the job still selected in the list. After an abandoned
    ''' add, this puts that job's values back in place of the cleared fields.
    ''' </summary>
    Public Sub BTNUNDORECORD()

        BTNENABLEDTRUE()
        TxtDepNo.ReadOnly = True
        ShowBranches(LisBSearch.SelectedValue)

    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' Enter is turned into Tab to step between fields. No return value is assigned, so the
    ''' function returns False for every key.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = System.Windows.Forms.Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else
            End If
        ElseIf keyData = System.Windows.Forms.Keys.F2 Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            Else
            End If
        ElseIf keyData = System.Windows.Forms.Keys.F6 Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else
            End If
        ElseIf keyData = System.Windows.Forms.Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            Else
            End If
        ElseIf keyData = System.Windows.Forms.Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
            End If
        ElseIf keyData = System.Windows.Forms.Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
            Else
            End If
        End If
    End Function
    ''' <summary>
    ''' The confirmation defaults to No (Button2). Any failure while deleting shows the generic
    ''' NotDeleteN message rather than the exception text. The audit entry is written once the
    ''' command executes, whatever the row count.
    ''' </summary>
    Public Sub DELETEDRECORD()

        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Dim D As String
        D = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If D = vbYes Then

            Dim SqlConnection1 As New SqlClient.SqlConnection
            Dim cmd As SqlClient.SqlCommand

            SqlConnection1.ConnectionString = SqlConstring
            SqlConnection1.Open()
            cmd = New SqlClient.SqlCommand
            cmd.Connection = SqlConnection1

            cmd.CommandType = CommandType.Text
            Try

                cmd.CommandText = "Delete from dbo.Job   where  JobID =@JobID"
                cmd.Parameters.AddWithValue("@JobID", TxtDepNo.Text)
                Dim res As Integer = cmd.ExecuteNonQuery
                Clsmain.SaveAllTransfer("حذف وظيفة", 100, 2, TxtDepNo.Text, "0")
                If res > 0 Then
                    ' Only the list is refilled. The text boxes keep showing the deleted job until
                    ' another selection is made.
                    FillCom()

                End If
            Catch ex As Exception
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            cmd.Dispose()
            SqlConnection1.Close()
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Any error while loading the selected job is ignored, so changing the selection never raises.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ShowBranches(LisBSearch.SelectedValue)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads at most one job by id into the four text boxes. If no row matches, or the query
    ''' throws, the boxes keep their previous contents. No return value is assigned.
    ''' </summary>
    Public Function ShowBranches(ByVal ValueID As String)
        Dim SqlConnection As New SqlClient.SqlConnection
        Dim sqlcommand As New SqlClient.SqlCommand
        Try


            SqlConnection.ConnectionString = SqlConString
            sqlcommand.Connection = SqlConnection
            SqlConnection.Open()

            sqlcommand.CommandText = "select * from Job where JobID =@JobID"
            sqlcommand.Parameters.AddWithValue("@JobID", ValueID)

            Dim sqlreader1 As SqlClient.SqlDataReader = sqlcommand.ExecuteReader
            If sqlreader1.Read() Then
                TxtDepNo.Text = sqlreader1("JobID").ToString
                TxtNameArb.Text = sqlreader1("JobNameA").ToString
                TxtNameEng.Text = sqlreader1("JobNameE").ToString
                TxtJobDescription.Text = sqlreader1("JobDescription").ToString
            End If
            sqlreader1.Close()
            SqlConnection.Close()

        Catch ex As Exception
            SqlConnection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Selector index 0 filters by JobID and index 1 by the name column of the current language.
    ''' Any other index leaves the list unchanged. The list always shows names and carries JobID as
    ''' its value.
    ''' </summary>
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        If CmbSearch.SelectedIndex = 0 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("Job", "JobNameA", "JobID", "JobID", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("Job", "JobNameE", "JobID", "JobID", TxtSearch.Text, LisBSearch)
            End If
        ElseIf CmbSearch.SelectedIndex = 1 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("Job", "JobNameA", "JobID", "JobNameA", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("Job", "JobNameE", "JobID", "JobNameE", TxtSearch.Text, LisBSearch)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Lets through Enter (13), the null character (0), Backspace (8) and digits, and discards
    ''' everything else. For example, "7" is accepted and "a" is dropped.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDepNo.KeyPress
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Changing the search field does nothing by itself. The list is filtered again only when
    ''' TxtSearch text changes.
    ''' </summary>
    Private Sub CmbSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSearch.SelectedIndexChanged

    End Sub


End Class
