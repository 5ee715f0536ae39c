' A Windows Forms screen for maintaining rows of the EmpStatus table, each holding an ID, an
' Arabic name, an English name and an Active value taken from the CmbType index. The list box
' LisBSearch holds the rows. Choosing an entry loads that row into the fields through
' ShowBranches. New and Edit switch the form into edit mode, and the X flag records which of the
' two started it. Save runs Validations and then either SAVERECORD or UPDATERECORD, which return
' to browse mode and refill the list on success. Each database call opens its own SqlConnection
' from SqlConstring, and the keys in ProcessCmdKey mirror the buttons.
Imports System.Data.SqlClient
Imports BasicData.ModBaiscData
Public Class FrmEmpStatus
    Dim Clsmain As New Classes.ClsClasses


    ''' <summary>
    ''' Holds False while a new record is being entered (set by BTNADDRECORD) and True while an
    ''' existing one is edited (set by BTNUPDATERECORD). Save picks insert or update from it, and
    ''' Validations checks ID duplication only when it is False.
    ''' </summary>
    Dim X As Boolean = True
    Dim PermData As New Classes.ClsPermissions

    ''' <summary>
    ''' The order matters: the list is filled before the first entry is shown, and PermissionString
    ''' must be fetched before BTNENABLEDTRUE, because its call to SetThisFormPermissions reads it.
    ''' </summary>
    Private Sub FrmEmpStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbSearch.SelectedIndex = 0
        Call FillCom()
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        ' Called directly so the entry selected after filling is loaded into the fields.
        LisBSearch_SelectedIndexChanged(sender, e)
        Call BTNENABLEDTRUE()

    End Sub

    ''' <summary>
    ''' Runs last in BTNENABLEDTRUE, so HasPermission on each button's code replaces the blanket
    ''' enabling done just before it.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim MyPermissions As New Classes.ClsPermissions()
        BtnNew.Enabled = MyPermissions.HasPermission(PermissionString, 142)
        BtnEdit.Enabled = MyPermissions.HasPermission(PermissionString, 144)
        BtnDelete.Enabled = MyPermissions.HasPermission(PermissionString, 143)
    End Sub

    ''' <summary>
    ''' The list shows names in the current language, and StTypeID is its value member, so
    ''' SelectedValue is the row ID. Any language other than "ar-Sa" gets English names.
    ''' </summary>
    Sub FillCom()
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("EmpStatus", "StTypeNameA", "StTypeID", LisBSearch)
        Else
            Clsmain.FILLCOMBOBOX4("EmpStatus", "StTypeNameE", "StTypeID", LisBSearch)
        End If
    End Sub

    ''' <summary>
    ''' Empties TextBox and ComboBox text only among direct children and their own children, two
    ''' levels deep; controls nested any deeper keep their text.
    ''' </summary>
    Private Sub CLEARDATA()

        For Each k In Me.Controls
            If TypeOf (k) Is TextBox Or TypeOf (k) Is ComboBox Then
                k.Text = ""
            End If
            For Each Kk As Control In k.Controls
                If TypeOf (Kk) Is TextBox Or TypeOf (Kk) Is ComboBox Then
                    With Kk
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
    ''' Starts an insert: marks X as False, clears and unlocks the fields, and pre-fills an editable
    ''' ID from MaxRecord2. Index 0 of CmbType is what SAVERECORD stores as Active unless the user
    ''' changes it.
    ''' </summary>
    Sub BTNADDRECORD()
        X = False
        Call CLEARDATA()
        Call BtnEnableFalse()

        TxtDepNo.ReadOnly = False
        TxtDepNo.Text = Clsmain.MaxRecord2("EmpStatus", "StTypeID")
        TxtNameArb.Focus()
        CmbType.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Recurses depth-first, disabling every nested TextBox and ComboBox. It re-enables TxtSearch
    ''' and CmbSearch at the end of each call, so searching stays available in browse mode.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableFalseTextBox(c)
            If TypeOf c Is TextBox Then CType(c, TextBox).Enabled = False
            If TypeOf c Is ComboBox Then CType(c, ComboBox).Enabled = False
        Next
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True

    End Sub

    ''' <summary>
    ''' The mirror of EnableFalseTextBox: all fields are editable and the search controls are locked
    ''' while a record is being edited.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableTrueTextBox(c)
            If TypeOf c Is TextBox Then CType(c, TextBox).Enabled = True
            If TypeOf c Is ComboBox Then CType(c, ComboBox).Enabled = True
        Next
        TxtSearch.Enabled = False
        CmbSearch.Enabled = False
    End Sub

    ''' <summary>
    ''' Browse mode: Save and Undo are off, the list and the other buttons are on, and the fields
    ''' are locked; permissions then decide New, Edit and Delete.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()

        BtnUndo.Enabled = False
        BtnSave.Enabled = False

        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True

        LisBSearch.Enabled = True
        Call EnableFalseTextBox(Me)
        Call SetThisFormPermissions()
    End Sub

    ''' <summary>
    ''' Edit mode: only Save and Undo work, and the list is disabled so the selection cannot change
    ''' while fields are being edited.
    ''' </summary>
    Private Sub BtnEnableFalse()

        BtnSave.Enabled = True
        BtnUndo.Enabled = True

        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False

        LisBSearch.Enabled = False
        Call EnableTrueTextBox(Me)


    End Sub

    Private Sub BTNSAVEANDUPDATERECORD()

        ' Nothing is written unless every check in Validations passes.
        If Validations() Then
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
    ''' Copies the filled name into an empty name in the other language, so both columns get a
    ''' value. With any language besides "ar-Sa" and "en-Us", nothing is copied.
    ''' </summary>
    Sub TestLanguege()
        If currentLanguage = "ar-Sa" And TxtNameEng.Text.Trim = "" Then
            TxtNameEng.Text = TxtNameArb.Text
        ElseIf currentLanguage = "en-Us" And TxtNameArb.Text.Trim = "" Then
            TxtNameArb.Text = TxtNameEng.Text
        End If
    End Sub

    ''' <summary>
    ''' Checks in order: the ID is not empty, the name in the current language is not empty, for
    ''' inserts the ID count is "0", and the name duplicate count is "0". The first failure shows a
    ''' message, focuses the field and returns False; otherwise the initial True stands.
    ''' </summary>
    Function Validations() As Boolean
        Call TestLanguege()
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


        Dim MM As Object
        If X = False Then
            MM = Clsmain.GetCount3("EmpStatus", "StTypeID", TxtDepNo.Text)
            ' The empty Then branch is the passing case: a count of "0" means the new ID is not
            ' yet used.
            If MM = "0" Then

            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtDepNo.Focus()
                Return False
            End If
        End If


        ' GetCountNot5 gets both the name and the row ID; any count other than "0" blocks the
        ' save. Languages other than "ar-Sa" and "en-Us" skip this check and the empty-name check.
        If currentLanguage = "ar-Sa" Then

            MM = Clsmain.GetCountNot5("EmpStatus", "StTypeNameA", TxtNameArb.Text, "StTypeID", TxtDepNo.Text)
            If MM = "0" Then

            Else
                MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtNameArb.Focus()
                Return False
            End If

        ElseIf currentLanguage = "en-Us" Then

            MM = Clsmain.GetCountNot5("EmpStatus", "StTypeNameE", TxtNameEng.Text, "StTypeID", TxtDepNo.Text)
            If MM = "0" Then

            Else
                MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtNameEng.Focus()
                Return False
            End If

        Else
        End If

    End Function


    Sub SAVERECORD()
        Dim Con As New SqlClient.SqlConnection
        Con.ConnectionString = SqlConstring
        Con.Open()
        Dim Com As New SqlClient.SqlCommand
        Dim n As Integer
        Com.Connection = Con
        Com.CommandType = CommandType.Text

        Try
            ' The column list is omitted, so the values must follow the table's column order: ID,
            ' Arabic name, English name, Active.
            Com.CommandText = "Insert into dbo.EmpStatus values (@StTypeID,@StTypeNameA,@StTypeNameE,@Active)"

            Com.Parameters.Add("@StTypeID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Com.Parameters.Add("@StTypeNameA", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Com.Parameters.Add("@StTypeNameE", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Com.Parameters.Add("@Active", SqlDbType.Int).Direction = ParameterDirection.Input


            Com.Parameters(0).Value = TxtDepNo.Text
            Com.Parameters(1).Value = TxtNameArb.Text
            Com.Parameters(2).Value = TxtNameEng.Text
            ' The Active value is the selected position in CmbType, e.g. the second entry stores
            ' 1; ShowBranches maps it back the same way.
            Com.Parameters(3).Value = CmbType.SelectedIndex


            n = Com.ExecuteNonQuery
            ' A count of zero leaves the form in edit mode with no message.
            If n > 0 Then
                ' The third argument is 0 here, 1 in UPDATERECORD and 2 in DELETEDRECORD,
                ' separating add, edit and delete in the log.
                Clsmain.SaveAllTransfer("إضافة حالات الوظيفة", 103, 0, TxtDepNo.Text, 0)
                TxtDepNo.ReadOnly = True
                Call BTNENABLEDTRUE()
                Call FillCom()
                Beep()
            End If
        Catch myerror As Exception
            ' After an error the form stays in edit mode, so the user can correct the fields and
            ' save again.
            MessageBox.Show(myerror.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        Com.Dispose()
        Con.Close()
    End Sub




    Sub UPDATERECORD()
        Dim Con As New SqlClient.SqlConnection
        Con.ConnectionString = SqlConstring
        Con.Open()
        Dim Com As New SqlClient.SqlCommand
        Dim n As Integer
        Com.Connection = Con
        Com.CommandType = CommandType.Text

        Try

            ' The row is found by the ID in TxtDepNo, and the other three columns are overwritten
            ' from the fields.
            Com.CommandText = "UPDATE dbo.EmpStatus SET  StTypeNameA = @StTypeNameA,StTypeNameE=@StTypeNameE,Active=@Active where StTypeID=@StTypeID"

            Com.Parameters.Add("@StTypeID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Com.Parameters.Add("@StTypeNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Com.Parameters.Add("@StTypeNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Com.Parameters.Add("@Active", SqlDbType.Int).Direction = ParameterDirection.Input

            Com.Parameters(0).Value = TxtDepNo.Text
            Com.Parameters(1).Value = TxtNameArb.Text
            Com.Parameters(2).Value = TxtNameEng.Text
            Com.Parameters(3).Value = CmbType.SelectedIndex

            n = Com.ExecuteNonQuery

            ' If no row matched the ID, nothing is logged and the form stays in edit mode.
            If n > 0 Then
                Clsmain.SaveAllTransfer("تعديل حالات الوظيفة", 103, 1, TxtDepNo.Text, 0)
                TxtDepNo.ReadOnly = True
                Call BTNENABLEDTRUE()
                Call FillCom()
            End If

        Catch myerror As Exception
            MessageBox.Show(myerror.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try

        Com.Dispose()
        Con.Close()
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub

    ''' <summary>
    ''' Needs a loaded ID. It sets X to True so Save updates, and unlike BTNADDRECORD it leaves
    ''' TxtDepNo's ReadOnly state as it is.
    ''' </summary>
    Sub BTNUPDATERECORD()
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
        Else
            X = True
            TxtNameArb.Focus()
            Call BtnEnableFalse()
        End If
    End Sub


    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub

    ''' <summary>
    ''' Discards edits by reloading the row selected in the list. After an abandoned add, this puts
    ''' that row back into the cleared fields.
    ''' </summary>
    Sub BTNUNDORECORD()
        Call BTNENABLEDTRUE()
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
    ''' Enter is turned into Tab to move between fields. Each shortcut acts only when its button is
    ''' enabled. No return value is set, so the function returns False and every key also goes on to
    ''' the focused control.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        ElseIf keyData = Keys.F8 Then
            If BtnDelete.Enabled Then Call DELETEDRECORD() Else Exit Function
        ElseIf keyData = Keys.F2 Then
            If BtnNew.Enabled Then Call BTNADDRECORD() Else Exit Function
        ElseIf keyData = Keys.F6 Then
            If BtnUndo.Enabled Then Call BTNUNDORECORD() Else Exit Function
        ElseIf keyData = Keys.F3 Then
            If BtnEdit.Enabled Then Call BTNUPDATERECORD() Else Exit Function
        ElseIf keyData = Keys.F5 Then
            If BtnSave.Enabled Then Call BTNSAVEANDUPDATERECORD() Else Exit Function
        ElseIf keyData = Keys.Escape Then
            If BtnExit.Enabled Then Call Me.Close() Else Exit Function
        End If
    End Function
    ''' <summary>
    ''' Asks for confirmation with No as the default button. On success it logs the delete and
    ''' refills the list. Any exception shows the generic NotDeleteN message instead of the
    ''' exception text.
    ''' </summary>
    Sub DELETEDRECORD()
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        Else
            Dim MM As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If MM = vbYes Then

                Dim Con As New SqlClient.SqlConnection
                Con.ConnectionString = SqlConstring
                Con.Open()
                Dim Com As New SqlClient.SqlCommand
                Dim n As Integer
                Com.Connection = Con
                Com.CommandType = CommandType.Text
                Try
                    Com.CommandText = "Delete from dbo.EmpStatus   where  StTypeID =@StTypeID"
                    Com.Parameters.AddWithValue("@StTypeID", TxtDepNo.Text)

                    n = Com.ExecuteNonQuery
                    If n > 0 Then
                        Clsmain.SaveAllTransfer("حذف حالات الوظيفة", 103, 2, TxtDepNo.Text, 0)
                        Call FillCom()
                    End If
                Catch myerror As Exception
                    MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
                End Try
                Com.Dispose()
                Con.Close()
            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any exception that escapes ShowBranches is ignored, so a selection change never stops the
    ''' form.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ShowBranches(LisBSearch.SelectedValue)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Loads the row whose StTypeID matches ValueID into the fields. If there is no match, the
    ''' fields keep their current values. The stored Active value becomes the CmbType index, e.g. 1
    ''' selects the second entry.
    ''' </summary>
    Function ShowBranches(ByVal ValueID As String)
        Dim Con1 As New SqlClient.SqlConnection
        Dim dataread As SqlClient.SqlDataReader = Nothing
        Try
            Con1.ConnectionString = SqlConstring
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Con1
            Dim dt As DataTable

            Con1.Open()
            cmd.CommandText = "select * from EmpStatus where StTypeID =@StTypeID"
            cmd.Parameters.AddWithValue("@StTypeID", ValueID)
            dataread = cmd.ExecuteReader
            If dataread.Read Then

                TxtDepNo.Text = dataread("StTypeID").ToString
                TxtNameArb.Text = dataread("StTypeNameA").ToString
                TxtNameEng.Text = dataread("StTypeNameE").ToString
                CmbType.SelectedIndex = dataread("Active").ToString

            End If
            ' The reader must be closed before the connection. The Catch branch repeats both
            ' closes because this path is skipped after an exception.
            dataread.Close()
            Con1.Close()
        Catch ex As Exception
            If dataread IsNot Nothing Then dataread.Close()
            Con1.Close()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try

    End Function

    ''' <summary>
    ''' CmbSearch index 0 matches on StTypeID and index 1 on the name in the current language; that
    ''' column is the fourth argument. The list always shows names in the current language with
    ''' StTypeID as the value.
    ''' </summary>
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        If CmbSearch.SelectedIndex = 0 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("EmpStatus", "StTypeNameA", "StTypeID", "StTypeID", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("EmpStatus", "StTypeNameE", "StTypeID", "StTypeID", TxtSearch.Text, LisBSearch)
            End If

        ElseIf CmbSearch.SelectedIndex = 1 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("EmpStatus", "StTypeNameA", "StTypeID", "StTypeNameA", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("EmpStatus", "StTypeNameE", "StTypeID", "StTypeNameE", TxtSearch.Text, LisBSearch)
            End If

        End If
    End Sub


    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDepNo.KeyPress
        ' Lets through only digits, Enter (13), Backspace (8) and character 0; any other key is
        ' dropped.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtNameArb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNameArb.GotFocus
        Try
            ' Switches the input language to Arabic while this field has focus; failures are
            ' ignored.
            SetKeyboardLanguage("ar-SA")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TxtNameEng_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNameEng.GotFocus
        Try
            ' Switches the input language to English while this field has focus; failures are
            ' ignored.
            SetKeyboardLanguage("en")
        Catch ex As Exception
        End Try
    End Sub
End Class
