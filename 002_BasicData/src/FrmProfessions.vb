' Maintains the Professions table, where each row has a numeric ID, an Arabic name and an English
' name. A list box filled in the current language drives browsing, and picking an entry loads that
' row into the three text boxes through ShowBranches. New and Edit switch the form into edit mode,
' with fields enabled and browsing disabled. Save validates and then inserts or updates depending
' on the shared flag X, and Undo reloads the selected row. After each successful write the list is
' refilled and the buttons are reset, with permissions reapplied. Function-key shortcuts run the
' same routines, but only while the matching button is enabled.
Imports System.Data.SqlClient
Imports Classes
Public Class FrmProfessions

    ''' <summary>
    ''' Helper object used for list filling, searching, counts, messages, the next free ID and the
    ''' SaveAllTransfer call made after each write.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Mode flag shared by Save and Validations. False after BTNADDRECORD makes Save insert and
    ''' check that the ID is unused. True (the initial value, and the value after BTNUPDATERECORD)
    ''' makes Save update.
    ''' </summary>
    Dim X As Boolean = True
    Dim PermData As New ClsPermissions

    ''' <summary>
    ''' Order matters. The search mode is set to its first option, the list is filled, and the
    ''' permission string is fetched for the logged-in user and branch before BTNENABLEDTRUE runs
    ''' SetThisFormPermissions. The selection handler is called so the first selected row is shown.
    ''' </summary>
    Private Sub FrmProfessions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        CmbSearch.SelectedIndex = 0
        FillCom()
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        LisBSearch_SelectedIndexChanged(sender, e)
        BTNENABLEDTRUE()
    End Sub

    Private Sub SetThisFormPermissions()
        ' Runs last inside BTNENABLEDTRUE, so it overrides the unconditional enabling there: New,
        ' Edit and Delete stay enabled only when HasPermission returns true for their codes.
        BtnNew.Enabled = PermData.HasPermission(BasicData.PermissionString, 156)
        BtnEdit.Enabled = PermData.HasPermission(BasicData.PermissionString, 158)
        BtnDelete.Enabled = PermData.HasPermission(BasicData.PermissionString, 157)

    End Sub

    Private Sub TxtNameArb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNameArb.GotFocus
        Try
            ' Switches the input language while the Arabic name has focus. Any failure is ignored
            ' so focusing the box still works.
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

    Sub FillCom()
        ' Only the display column changes with the language. The value member is always
        ' IDProfessions, which ShowBranches receives through SelectedValue.
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("Professions", "NameProfessionsA", "IDProfessions", LisBSearch)
        Else
            Clsmain.FILLCOMBOBOX4("Professions", "NameProfessionsE", "IDProfessions", LisBSearch)
        End If

    End Sub


        ''' <summary>
        ''' Blanks TextBox and ComboBox text on the form itself and one container level down.
        ''' Controls nested deeper are not touched.
        ''' </summary>
        Private Sub CLEARDATA()

            Dim ctrl As Control
            For Each ctrl In Me.Controls


            If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Then
                ctrl.Text = ""

            End If
            Dim ctrchild As Control
            For Each ctrchild In ctrl.Controls
                If TypeOf ctrchild Is TextBox Or TypeOf ctrchild Is ComboBox Then
                    With ctrchild
                        .Text = ""
                    End With
                End If
            Next
            Next
        End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click

        BTNADDRECORD()

    End Sub

    ''' <summary>
    ''' Sets X to False so the next Save inserts. It clears the fields, enters edit mode and
    ''' proposes the next ID from MaxRecord2. The ID box is made editable only here, so the user can
    ''' change the proposed number.
    ''' </summary>
    Sub BTNADDRECORD()


        X = False

        Call CLEARDATA()

        BtnEnableFalse()
        TxtDepNo.Text = Clsmain.MaxRecord2("Professions", "IDProfessions")
        TxtDepNo.ReadOnly = False
        TxtNameArb.Focus()


    End Sub

    ''' <summary>
    ''' Recurses through all nested containers, so every TextBox and ComboBox at any depth is
    ''' disabled. The search box and search combo are then re-enabled so browsing still works.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each obj As Control In root.Controls
            EnableFalseTextBox(obj)
            If TypeOf obj Is TextBox Then
                obj.Enabled = False
            End If
            If TypeOf obj Is ComboBox Then
                obj.Enabled = False
            End If
        Next obj
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True

    End Sub

    ''' <summary>
    ''' Mirror of EnableFalseTextBox for edit mode. The search controls are disabled so the list
    ''' cannot be filtered while a record is being edited.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each obj As Control In root.Controls
            EnableTrueTextBox(obj)
            If TypeOf obj Is TextBox Then
                obj.Enabled = True
            End If
            If TypeOf obj Is ComboBox Then
                obj.Enabled = True
            End If
        Next obj
        TxtSearch.Enabled = False
        CmbSearch.Enabled = False
    End Sub

    ''' <summary>
    ''' Browse mode: Save and Undo are off, the list is usable and input fields are locked, then
    ''' permissions trim the action buttons.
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

    ''' <summary>
    ''' Edit mode. The list is disabled so a selection change cannot reload the fields over unsaved
    ''' input, and Exit is disabled until Save or Undo.
    ''' </summary>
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
    ''' Nothing is written unless Validations passes. X then picks insert (False) or update (True).
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()


        If Validations() = True Then

            If X = False Then
                Call SAVERECORD()
            ElseIf X = True Then
                Call UPDATERECORD()

            End If
        End If

    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        BTNSAVEANDUPDATERECORD()

    End Sub

    ''' <summary>
    ''' Checks stop at the first failure: the message is shown, focus moves to the offending box and
    ''' False is returned. Either name is first filled from the other when blank, so entering only
    ''' English "Nurse" saves "Nurse" in both columns. When both are blank, the Arabic-name check
    ''' rejects the record.
    ''' </summary>
    Function Validations() As Boolean
        Dim Valid As Boolean
        If TxtNameArb.Text.Trim = "" Then
            TxtNameArb.Text = TxtNameEng.Text
        End If

        If TxtNameEng.Text.Trim = "" Then
            TxtNameEng.Text = TxtNameArb.Text
        End If

        Valid = True
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtDepNo.Focus()
            Valid = False
            Return Valid
        ElseIf TxtNameArb.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Valid = False
            Return Valid
        End If

        ' Only a new record must have an unused ID. GetCount3 has to return "0" for that ID.
        If X = False Then

            If Clsmain.GetCount3("Professions", "IDProfessions", TxtDepNo.Text) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtDepNo.Focus()
                Valid = False
                Return Valid
            End If
        End If

        ' The Arabic name must not belong to any other ID. The current ID is excluded, so an
        ' edited row can keep its own name.
        If Clsmain.GetCountNot5("Professions", "NameProfessionsA", TxtNameArb.Text, "IDProfessions", TxtDepNo.Text) = "0" Then
        Else
            MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Valid = False
            Return Valid

        End If

        Return Valid
    End Function

    ''' <summary>
    ''' Inserts values in positional order, which must match the table's column order: ID, Arabic
    ''' name, English name. The ID text is bound to an Int parameter, and the KeyPress filter keeps
    ''' that box to digits. SaveAllTransfer runs once ExecuteNonQuery returns, whatever the row
    ''' count. Only when a row was added does the form return to browse mode, refresh the list and
    ''' beep. Errors are shown in a message box, and the command and connection are released
    ''' afterwards either way.
    ''' </summary>
    Sub SAVERECORD()

        Dim sqlcon As New SqlConnection

        sqlcon.ConnectionString() = SqlConstring
        sqlcon.Open()
        Dim sqlcmd As New SqlCommand
        sqlcmd.Connection = sqlcon
        sqlcmd.CommandType = CommandType.Text
        Try
            sqlcmd.CommandText = "Insert into dbo.Professions " & _
            "values (@IDProfessions,@NameProfessionsA,@NameProfessionsE)"

            sqlcmd.Parameters.Add("@IDProfessions", SqlDbType.Int).Direction = ParameterDirection.Input
            sqlcmd.Parameters.Add("@NameProfessionsA", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            sqlcmd.Parameters.Add("@NameProfessionsE", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input


            sqlcmd.Parameters(0).Value = TxtDepNo.Text
            sqlcmd.Parameters(1).Value = TxtNameArb.Text
            sqlcmd.Parameters(2).Value = TxtNameEng.Text


            Dim RowsAff As Integer = sqlcmd.ExecuteNonQuery()
            Clsmain.SaveAllTransfer("إضافة مهنة", 105, 0, TxtDepNo.Text, 0)
            If RowsAff > 0 Then
                TxtDepNo.ReadOnly = True
                Call BTNENABLEDTRUE()
                FillCom()
                Beep()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))

        End Try

        sqlcmd.Dispose()
        sqlcon.Close()

    End Sub

    ''' <summary>
    ''' Rewrites both names of the row matching the ID, and the ID itself is never changed.
    ''' SaveAllTransfer is called with 1 here, where insert passes 0 and delete passes 2. Browse
    ''' mode and the list refresh follow only when a row matched.
    ''' </summary>
    Sub UPDATERECORD()

        Dim sqlcon As New SqlConnection
        sqlcon.ConnectionString() = SqlConstring
        sqlcon.Open()
        Dim sqlcmd As New SqlCommand
        sqlcmd.Connection = sqlcon
        sqlcmd.CommandType = CommandType.Text
        Try
            sqlcmd.CommandText = "UPDATE dbo.Professions SET  NameProfessionsA = @NameProfessionsA,NameProfessionsE=@NameProfessionsE where IDProfessions=@IDProfessions"

            sqlcmd.Parameters.Add("@IDProfessions", SqlDbType.Int).Direction = ParameterDirection.Input
            sqlcmd.Parameters.Add("@NameProfessionsA", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            sqlcmd.Parameters.Add("@NameProfessionsE", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            sqlcmd.Parameters(0).Value = TxtDepNo.Text
            sqlcmd.Parameters(1).Value = TxtNameArb.Text
            sqlcmd.Parameters(2).Value = TxtNameEng.Text

            Dim RowsAff As Integer = sqlcmd.ExecuteNonQuery()
            Clsmain.SaveAllTransfer("تعديل مهنة", 105, 1, TxtDepNo.Text, 0)
            If RowsAff > 0 Then
                TxtDepNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()
            End If
        Catch ex As Exception

        End Try
        sqlcmd.Dispose()
        sqlcon.Close()

    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()

    End Sub

    ''' <summary>
    ''' Editing needs a loaded record. Unlike BTNADDRECORD, it leaves the ID box's ReadOnly state
    ''' alone, so the key being edited is not made editable here.
    ''' </summary>
    Sub BTNUPDATERECORD()


        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        Else
            X = True
            BtnEnableFalse()
            TxtNameArb.Focus()
        End If


    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()


    End Sub
    ''' <summary>
    ''' Returns to browse mode and reloads the fields from the list's current selection. This
    ''' discards typed changes or the proposed new ID.
    ''' </summary>
    Sub BTNUNDORECORD()

        Call BTNENABLEDTRUE()
        TxtDepNo.ReadOnly = True
        ShowBranches(Me.LisBSearch.SelectedValue)

    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()


    End Sub

    ''' <summary>
    ''' Enter is turned into Tab to move between fields. F8 deletes, F2 adds, F6 undoes, F3 edits,
    ''' F5 saves and Escape closes. Each runs only when its button is enabled, so the mode and
    ''' permission rules also govern the shortcuts.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = (Keys.F8) Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = (Keys.F2) Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()

            Else
                Exit Function
            End If
        End If
        If keyData = (Keys.F6) Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()

            Else
                Exit Function
            End If
        End If
        If keyData = (Keys.F3) Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()

            Else
                Exit Function
            End If
        End If
        If keyData = (Keys.F5) Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()

            Else
                Exit Function
            End If
        End If
        If keyData = (Keys.Escape) Then
            If BtnExit.Enabled = True Then
                Me.Close()
            Else
                Exit Function
            End If
        End If
    End Function

    ''' <summary>
    ''' Asks for confirmation with No as the default button, and deletes by the shown ID only on
    ''' Yes. The list is refilled when a row was removed. Any database error shows a generic
    ''' cannot-delete message instead of the exception text.
    ''' </summary>
    Sub DELETEDRECORD()

        Dim MsgResult As String
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        Else
            MsgResult = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If CDbl(MsgResult) <> MsgBoxResult.Yes Then Exit Sub
        End If
        Dim sqlcon1 As New SqlConnection
        sqlcon1.ConnectionString() = SqlConstring
        sqlcon1.Open()
        Dim sqlcmd1 As New SqlCommand
        sqlcmd1.Connection = sqlcon1
        sqlcmd1.CommandType = CommandType.Text

        Try


            sqlcmd1.CommandText = "Delete from dbo.Professions  " & _
                 " where  IDProfessions =@IDProfessions"
            sqlcmd1.Parameters.Add("@IDProfessions", SqlDbType.Int).Value = TxtDepNo.Text

            Dim RowsAff1 As Integer = sqlcmd1.ExecuteNonQuery()
            Clsmain.SaveAllTransfer("حذف مهنة", 105, 2, TxtDepNo.Text, 0)
            If RowsAff1 > 0 Then
                FillCom()
            End If
        Catch ex As Exception
            MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        End Try
        sqlcmd1.Dispose()
        sqlcon1.Close()
    End Sub

    ''' <summary>
    ''' Every selection change, including the one forced at load, reloads the fields. Exceptions are
    ''' swallowed so an unusable selection leaves the form as it was.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ShowBranches(Me.LisBSearch.SelectedValue)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reads the row with the given ID into the three text boxes. When no row matches, the boxes
    ''' keep their previous values. On an error the connection is closed and the fields are left
    ''' unchanged.
    ''' </summary>
    Function ShowBranches(ByVal ValueID As String)

        Dim SQLConn1 As New SqlConnection

        Try

            SQLConn1.ConnectionString = SqlConstring
            Dim SqlComm As New SqlCommand
            SqlComm.Connection = SQLConn1
            SQLConn1.Open()


            SqlComm.CommandText = "select * from Professions where IDProfessions =@IDProfessions"
            SqlComm.Parameters.Add("@IDProfessions", SqlDbType.Int).Value = ValueID

            Dim DRes As SqlDataReader
            DRes = SqlComm.ExecuteReader
            If DRes.Read Then
                TxtDepNo.Text = DRes.Item("IDProfessions").ToString
                TxtNameArb.Text = DRes.Item("NameProfessionsA").ToString
                TxtNameEng.Text = DRes.Item("NameProfessionsE").ToString

            End If
            DRes.Close()
            SQLConn1.Close()

        Catch ex As Exception
            SQLConn1.Close()
        End Try

    End Function


    ''' <summary>
    ''' Search mode 0 matches on the ID column and mode 1 on the name column of the current
    ''' language. The list always shows names in that language with IDs as values.
    ''' </summary>
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged

        If CmbSearch.SelectedIndex = 0 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("Professions", "NameProfessionsA", "IDProfessions", "IDProfessions", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("Professions", "NameProfessionsE", "IDProfessions", "IDProfessions", TxtSearch.Text, LisBSearch)
            End If


        ElseIf CmbSearch.SelectedIndex = 1 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("Professions", "NameProfessionsA", "IDProfessions", "NameProfessionsA", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("Professions", "NameProfessionsE", "IDProfessions", "NameProfessionsE", TxtSearch.Text, LisBSearch)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Attached to the ID box. It lets through digits, Enter (13), Backspace (8) and character 0,
    ''' and swallows every other key so the text stays numeric for the Int parameters.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDepNo.KeyPress
        If Not IsNumeric(e.KeyChar) AndAlso Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub
End Class
