' Maintains department records (numeric ID, Arabic name, English name and an optional manager) in
' the Departments table through one form that switches between browse mode and edit mode. The list
' box LisBSearch drives browsing: selecting an item calls ShowBranches, which loads that row into
' the text boxes. New and Edit both enter edit mode and differ only in the X flag, which Save
' reads to choose between an INSERT and an UPDATE after Validations passes. The global
' currentLanguage picks which name column is used for listing, searching, validation and manager
' lookups.
Imports Classes
Imports Classes.ClsClasses
Public Class FrmDepartment
    ''' <summary>
    ''' Shared helper object used for every lookup, list fill, message text and audit call on this
    ''' form.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Save mode flag: False means the next Save inserts a new row (set by BTNADDRECORD), True
    ''' means it updates the loaded row (set by BTNUPDATERECORD).
    ''' </summary>
    Dim X As Boolean = True
    Dim PermData As New ClsPermissions
    Private Sub FrmDepartment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Arabic keeps the designed layout; English mirrors it, and any other language gets
        ' neither.
        If currentLanguage = "ar-Sa" Then
        ElseIf currentLanguage = "en-Us" Then
            Call flipflop()
        Else
        End If
        ' Index 0 makes the search box match on department ID; see TxtSearch_TextChanged.
        CmbSearch.SelectedIndex = 0
        FillManager()
        Call FillCom()
        ' PermissionString must be loaded before BTNENABLEDTRUE runs, because that method ends in
        ' SetThisFormPermissions, which reads it.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        ' Called directly so the record selected in the freshly filled list is shown as soon as
        ' the form opens.
        LisBSearch_SelectedIndexChanged(sender, e)
        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' Mirrors each group box's children horizontally for left-to-right display. For example, a
    ''' 400-wide group with a control at Left 10 and Width 100 moves it to Left 400 - 110 = 290.
    ''' Only direct children of group boxes on the form move.
    ''' </summary>
    Sub flipflop()
        For Each c As Control In Me.Controls
            If TypeOf c Is GroupBox Then
                For Each d As Control In c.Controls
                    With d
                        .Location = New Point(Val(c.Width - (d.Left + d.Width)), d.Top)
                    End With
                Next
            End If
        Next
    End Sub
    Sub FillManager()
        Dim DA As New DataSet
        Dim Str As String
        Str = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM ViewEmployessStatus"
        ' Fills the manager combo with employees from the status view; SelectedValue 0 is then
        ' used across the form to mean no manager.
        Clsmain.filldataset(CmbDepartmentManager, DA, Str, 13)
        CmbDepartmentManager.SelectedValue = 0
    End Sub

    ''' <summary>
    ''' Narrows the buttons that BTNENABLEDTRUE has just switched on: P1 controls New, P3 Edit and
    ''' P2 Delete.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim ClsPermission As New ClsPermissions
        BtnNew.Enabled = ClsPermission.HasPermission(PermissionString, enuPermissions.P1)
        BtnEdit.Enabled = ClsPermission.HasPermission(PermissionString, enuPermissions.P3)
        BtnDelete.Enabled = ClsPermission.HasPermission(PermissionString, enuPermissions.P2)
    End Sub

    ''' <summary>
    ''' Reloads the browse list with the department name column for the current language, with
    ''' DepartmentID as each item's value.
    ''' </summary>
    Sub FillCom()
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("Departments", "DepartmentNameA", "DepartmentID", LisBSearch)
        Else
            Clsmain.FILLCOMBOBOX4("Departments", "DepartmentNameE", "DepartmentID", LisBSearch)
        End If
    End Sub
    ''' <summary>
    ''' Blanks text boxes and combo boxes that sit on the form itself or one level down, such as
    ''' inside a group box; controls nested deeper keep their text.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each c In Me.Controls
            Dim c2 = c
            'For text boxes or combobox controls 
            If (TypeOf c Is TextBox) Or (TypeOf c Is ComboBox) Then
                c.text = ""
            End If
            For Each c3 As Control In c2.Controls
                If (TypeOf c3 Is TextBox) Or (TypeOf c3 Is ComboBox) Then
                    With c3
                        .Text = ""
                    End With
                End If
            Next
        Next
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Call BTNADDRECORD()
    End Sub
    Sub BTNADDRECORD()
        ' Entering add mode: Save will insert, and the ID box becomes editable, prefilled with the
        ' value MaxRecord2 proposes.
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtDepNo.ReadOnly = False
        TxtDepNo.Text = Clsmain.MaxRecord2("Departments", "DepartmentID")
        TxtNameArb.Focus()
    End Sub
    ''' <summary>
    ''' Recurses first, so text boxes and combos at any depth are disabled. The search box and
    ''' search combo are then switched back on, because browsing must stay possible while nothing is
    ''' being edited.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableFalseTextBox(c)
            If TypeOf c Is TextBox Then
                CType(c, TextBox).Enabled = False
            End If
            If TypeOf c Is ComboBox Then
                CType(c, ComboBox).Enabled = False
            End If
        Next
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
    End Sub
    ''' <summary>
    ''' Inverse of EnableFalseTextBox. The search controls are turned off so the user cannot move to
    ''' another record while an edit is open.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableTrueTextBox(c)
            If TypeOf c Is TextBox Then
                CType(c, TextBox).Enabled = True
            End If
            If TypeOf c Is ComboBox Then
                CType(c, ComboBox).Enabled = True
            End If
        Next
        TxtSearch.Enabled = False
        CmbSearch.Enabled = False
    End Sub

    ''' <summary>
    ''' Browse mode. Every button is enabled first and permissions are applied last; reversing the
    ''' order would let the blanket enable override a denied permission.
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
    ''' Edit mode: only Save and Undo stay usable, and the list is locked to the record being
    ''' edited.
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
    ''' The X flag set on entry to edit mode picks the statement; nothing is written when validation
    ''' fails.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            If X = False Then
                Call SAVERECORD()
            Else
                If X = True Then
                    Call UPDATERECORD()
                End If
            End If
        End If
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Call BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Copies the name across when the other-language box is blank. For example, with an Arabic UI
    ''' and an empty English box, the Arabic text is used for both columns.
    ''' </summary>
    Sub TestLanguege()
        If (currentLanguage = "ar-Sa" And TxtNameEng.Text.Trim = "") Then
            TxtNameEng.Text = TxtNameArb.Text
        ElseIf (currentLanguage = "en-Us" And TxtNameArb.Text.Trim = "") Then
            TxtNameArb.Text = TxtNameEng.Text
        End If
    End Sub
    ''' <summary>
    ''' The result starts as True and turns False at the first failed check, after a message and
    ''' focus on the offending box. Only the name for the current language is required. The ID
    ''' duplicate check runs only in add mode.
    ''' </summary>
    Function Validations() As Boolean
        TestLanguege()
        Validations = True
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtDepNo.Focus()
            Validations = False
        Else
            If currentLanguage = "ar-Sa" Then
                If TxtNameArb.Text = "" Then
                    MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
                    TxtNameArb.Focus()
                    Validations = False
                    Exit Function
                End If
            ElseIf currentLanguage = "en-Us" Then
                If TxtNameEng.Text = "" Then
                    MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
                    TxtNameEng.Focus()
                    Validations = False
                    Exit Function
                End If
            Else
            End If
            If X = False Then
                ' A count other than "0" means the ID is already taken, so the insert is refused.
                If (Clsmain.GetCount3("Departments", "DepartmentID", TxtDepNo.Text) = "0") Then
                Else
                    MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                    TxtDepNo.Focus()
                    Validations = False
                    Exit Function
                End If
            End If
            If currentLanguage = "ar-Sa" Then
                ' The current department ID is passed along with the name, so a clash is checked
                ' against the other departments. This is the last check, so no early exit is
                ' needed.
                If (Clsmain.GetCountNot5("Departments", "DepartmentNameA", TxtNameArb.Text, "DepartmentID", TxtDepNo.Text) = "0") Then
                Else
                    MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
                    TxtNameArb.Focus()
                    Validations = False
                End If
            ElseIf currentLanguage = "en-Us" Then
                If (Clsmain.GetCountNot5("Departments", "DepartmentNameE", TxtNameEng.Text, "DepartmentID", TxtDepNo.Text) = "0") Then
                Else
                    MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
                    TxtNameEng.Focus()
                    Validations = False
                End If
            Else
            End If
        End If
    End Function
    ''' <summary>
    ''' Inserts the form values as a new Departments row on its own connection. On success it logs
    ''' the action, returns to browse mode, refreshes the list and beeps.
    ''' </summary>
    Sub SAVERECORD()
        Dim CMD As SqlClient.SqlCommand
        Dim SqlConn As New SqlClient.SqlConnection
        Dim recAffect As Integer
        SqlConn.ConnectionString = SqlConstring
        SqlConn.Open()
        CMD = New SqlClient.SqlCommand
        CMD.Connection = SqlConn
        CMD.CommandType = CommandType.Text
        Try
            ' VALUES gives no column list, so the parameters must follow the table's column order:
            ' ID, Arabic name, English name, manager code.
            CMD.CommandText = "Insert into dbo.Departments values (@DepartmentID,@DepartmentNameA,@DepartmentNameE,@ManagerCode)"
            CMD.Parameters.Add("@DepartmentID", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@DepartmentNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@DepartmentNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@ManagerCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters(0).Value = TxtDepNo.Text
            CMD.Parameters(1).Value = TxtNameArb.Text
            CMD.Parameters(2).Value = TxtNameEng.Text
            ' SelectedValue 0 stores NULL. Otherwise the manager's employee code is found from the
            ' name shown in the combo, searching the name column for the current language.
            If CmbDepartmentManager.SelectedValue = 0 Then
                CMD.Parameters(3).Value = DBNull.Value
            ElseIf currentLanguage = "ar-Sa" Then
                CMD.Parameters(3).Value = Clsmain.GetEnter4("EmployeesDetails", "EmployeeCode", "EmployeeNameA", CmbDepartmentManager.Text)
            ElseIf currentLanguage = "en-Us" Then
                CMD.Parameters(3).Value = Clsmain.GetEnter4("EmployeesDetails", "EmployeeCode", "EmployeeNameE", CmbDepartmentManager.Text)
            End If
            ' If the command throws, the error message is shown. The form stays in edit mode with
            ' Save enabled, so the user can correct and retry.
            recAffect = CMD.ExecuteNonQuery()
            If recAffect > 0 Then
                ' The audit entry is written only when a row was actually inserted; 0 here versus
                ' 1 for update and 2 for delete tells the three actions apart.
                Clsmain.SaveAllTransfer("إضافة قسم", 101, 0, TxtDepNo.Text, 0)
                TxtDepNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        CMD.Dispose()
        SqlConn.Close()
    End Sub
    ''' <summary>
    ''' Same flow as SAVERECORD, but the row is found by DepartmentID, which stays read-only during
    ''' an edit, so the key itself cannot change.
    ''' </summary>
    Sub UPDATERECORD()
        Dim CMD As SqlClient.SqlCommand
        Dim SqlConn As New SqlClient.SqlConnection
        Dim recAffect As Integer
        SqlConn.ConnectionString = SqlConstring
        SqlConn.Open()
        CMD = New SqlClient.SqlCommand
        CMD.Connection = SqlConn
        CMD.CommandType = CommandType.Text
        Try
            CMD.CommandText = "UPDATE dbo.Departments SET  DepartmentNameA = @DepartmentNameA,DepartmentNameE=@DepartmentNameE, ManagerCode=@ManagerCode where DepartmentID=@DepartmentID"
            CMD.Parameters.Add("@DepartmentID", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@DepartmentNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@DepartmentNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@ManagerCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters(0).Value = TxtDepNo.Text
            CMD.Parameters(1).Value = TxtNameArb.Text
            CMD.Parameters(2).Value = TxtNameEng.Text
            If CmbDepartmentManager.SelectedValue = 0 Then
                CMD.Parameters(3).Value = DBNull.Value
            ElseIf currentLanguage = "ar-Sa" Then
                CMD.Parameters(3).Value = Clsmain.GetEnter4("EmployeesDetails", "EmployeeCode", "EmployeeNameA", CmbDepartmentManager.Text)
            ElseIf currentLanguage = "en-Us" Then
                CMD.Parameters(3).Value = Clsmain.GetEnter4("EmployeesDetails", "EmployeeCode", "EmployeeNameE", CmbDepartmentManager.Text)
            End If
            recAffect = CMD.ExecuteNonQuery()
            ' A count of zero, for example when the row was deleted elsewhere, leaves the form in
            ' edit mode without a message.
            If recAffect > 0 Then
                Clsmain.SaveAllTransfer("تعديل قسم", 101, 1, TxtDepNo.Text, 0)
                TxtDepNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        CMD.Dispose()
        SqlConn.Close()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        Call BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Editing needs a loaded record. The X flag is set before switching modes, so Save will issue
    ''' an UPDATE.
    ''' </summary>
    Sub BTNUPDATERECORD()
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        X = True
        TxtNameArb.Focus()
        BtnEnableFalse()
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        Call BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Drops unsaved changes by reloading the list's current selection from the database.
    ''' </summary>
    Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        TxtDepNo.ReadOnly = True
        Call ShowBranches(LisBSearch.SelectedValue)
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Call DELETEDRECORD()

    End Sub
    ''' <summary>
    ''' Enter moves focus like Tab. Each function key runs the same routine as its button, but only
    ''' while that button is enabled, so keyboard shortcuts follow the same mode and permission
    ''' rules: F2 New, F3 Edit, F5 Save, F6 Undo, F8 Delete, Escape Exit.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If (keyData = Keys.F8) Then
            If BtnDelete.Enabled Then
                Call DELETEDRECORD()

            Else
                Exit Function
            End If
        End If
        If (keyData = Keys.F2) Then
            If BtnNew.Enabled Then
                Call BTNADDRECORD()

            Else
                Exit Function
            End If
        End If

        If (keyData = Keys.F6) Then

            If BtnUndo.Enabled Then
                Call BTNUNDORECORD()

            Else
                Exit Function
            End If
        End If
        If (keyData = Keys.F3) Then
            If BtnEdit.Enabled Then
                Call BTNUPDATERECORD()

            Else
                Exit Function
            End If
        End If
        If (keyData = Keys.F5) Then

            If BtnSave.Enabled Then
                Call BTNSAVEANDUPDATERECORD()

            Else
                Exit Function
            End If
        End If

        If (keyData = Keys.Escape) Then
            If BtnExit.Enabled Then
                Me.Close()
            Else
                Exit Function
            End If
        End If

    End Function


    ''' <summary>
    ''' Asks for confirmation with No as the default button and deletes by ID. A database error,
    ''' such as a rule that blocks the delete, shows a generic cannot-delete message rather than the
    ''' exception text.
    ''' </summary>
    Sub DELETEDRECORD()
        Dim AskDel As String
        Dim CMD As SqlClient.SqlCommand
        Dim SqlConn As SqlClient.SqlConnection
        Dim recAffect As Integer
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If

        AskDel = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, _
                  MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        ' 6 is DialogResult.Yes.
        If AskDel = 6 Then
            SqlConn = New SqlClient.SqlConnection
            SqlConn.ConnectionString = SqlConstring
            SqlConn.Open()
            CMD = New SqlClient.SqlCommand
            CMD.Connection = SqlConn
            CMD.CommandType = CommandType.Text
            Try
                CMD.CommandText = "Delete from dbo.Departments   where  DepartmentID = @DepartmentID"
                CMD.Parameters.AddWithValue("@DepartmentID", TxtDepNo.Text)
                recAffect = CMD.ExecuteNonQuery()
                If recAffect > 0 Then
                    Call Clsmain.SaveAllTransfer("حذف قسم", 101, 2, TxtDepNo.Text, 0)
                    ' Only the list is refreshed; the text boxes keep showing the removed record
                    ' until another item is selected.
                    FillCom()
                End If

            Catch ex As Exception
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            CMD.Dispose()
            SqlConn.Close()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Any exception from loading the selected item is ignored, so a change of selection never
    ''' raises an error to the user.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            Call ShowBranches(LisBSearch.SelectedValue)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads at most one row by ID into the text boxes. The manager combo is first reset to no
    ''' manager and then given the manager's name, looked up from the stored code. The reader and
    ''' connection are closed in Finally whether or not the load succeeds.
    ''' </summary>
    Function ShowBranches(ByVal ValueID As String)
        Dim Sqlcmd As SqlClient.SqlCommand
        Dim Sqlcon As SqlClient.SqlConnection
        Dim DR As SqlClient.SqlDataReader
        Try
            Sqlcon = New SqlClient.SqlConnection
            Sqlcon.ConnectionString = SqlConstring
            Sqlcmd = New SqlClient.SqlCommand
            Sqlcmd.Connection = Sqlcon
            Sqlcon.Open()

            Sqlcmd.CommandText = "select * from Departments where DepartmentID = @DepartmentID"
            Sqlcmd.Parameters.Add("@DepartmentID", SqlDbType.Int).Value = ValueID
            DR = Sqlcmd.ExecuteReader()
            If DR.Read Then
                TxtDepNo.Text = DR("DepartmentID").ToString
                TxtNameArb.Text = DR("DepartmentNameA").ToString
                TxtNameEng.Text = DR("DepartmentNameE").ToString
                CmbDepartmentManager.SelectedValue = 0
                If currentLanguage = "ar-Sa" Then
                    CmbDepartmentManager.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameA", "EmployeeCode", DR("ManagerCode").ToString)
                ElseIf currentLanguage = "en-Us" Then
                    CmbDepartmentManager.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameE", "EmployeeCode", DR("ManagerCode").ToString)
                End If
            End If
        Catch ex As Exception
        Finally
            If DR IsNot Nothing Then DR.Close()
            If Sqlcon IsNot Nothing Then Sqlcon.Close()
        End Try
    End Function

    ''' <summary>
    ''' Search index 0 matches on DepartmentID and any other index matches on the name column for
    ''' the current language; the matches replace the contents of LisBSearch.
    ''' </summary>
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        If CmbSearch.SelectedIndex = 0 Then
            If (currentLanguage = "ar-Sa") Then
                Clsmain.SearchTabNo6("Departments", "DepartmentNameA", "DepartmentID", "DepartmentID", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("Departments", "DepartmentNameE", "DepartmentID", "DepartmentID", TxtSearch.Text, LisBSearch)
            End If
        Else
            If (currentLanguage = "ar-Sa") Then
                Clsmain.SearchTabNo6("Departments", "DepartmentNameA", "DepartmentID", "DepartmentNameA", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("Departments", "DepartmentNameE", "DepartmentID", "DepartmentNameE", TxtSearch.Text, LisBSearch)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lets only digits, Enter (13), NUL (0) and Backspace (8) reach the ID box; any other key is
    ''' swallowed.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDepNo.KeyPress
        If Not (Asc(e.KeyChar) = 13 OrElse Asc(e.KeyChar) = 0 OrElse Asc(e.KeyChar) = 8 OrElse IsNumeric(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Switches the input keyboard to Arabic whenever the Arabic name box gains focus.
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
    Private Sub TxtNameEng_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNameEng.KeyUp
        Try
            ' Also switches back to English on key release in the English name box.
            SetKeyboardLanguage("en")
        Catch ex As Exception
        End Try
    End Sub
End Class
