' A Windows form for browsing, adding, editing and deleting rows of the Qualifications table, each
' with an ID, an Arabic name and an English name. The list box LisBSearch drives browsing:
' changing its selection calls ShowBranches, which loads that row into the text boxes. New and
' Edit switch the form into input mode by setting the X flag and enabling the inputs. Save checks
' the input with Validations and then runs SAVERECORD or UPDATERECORD according to X, and a
' successful write returns the form to browse mode and refreshes the list. Permission codes
' checked after every return to browse mode decide which buttons are usable.
Imports Classes

Public Class FrmQualification
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Mode flag read by Validations and BTNSAVEANDUPDATERECORD: False while adding a new row and
    ''' True while editing an existing one.
    ''' </summary>
    Dim X As Boolean = True
    Dim PermData As New ClsPermissions
    Private Sub FrmQualification_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 makes the search box match on the ID column until the user picks another mode.
        CmbSearch.SelectedIndex = 0
        FillCom()
        ' PermissionString must be loaded before BTNENABLEDTRUE runs, because that call ends in
        ' SetThisFormPermissions, which reads it.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", ModBaiscData.UserLoginID, "BranchID", BranchID)
        ' Called by hand so the row selected after FillCom is shown at once, without waiting for
        ' the user to change the selection.
        LisBSearch_SelectedIndexChanged(sender, e)
        BTNENABLEDTRUE()
    End Sub
    Private Sub SetThisFormPermissions()
        Dim PermData As New ClsPermissions
        ' Runs after BTNENABLEDTRUE has switched New, Edit and Delete on, so a missing permission
        ' code (159, 161 or 160) turns the matching button back off. If the order were reversed,
        ' the buttons would stay enabled.
        BtnNew.Enabled = PermData.HasPermission(PermissionString, 159)
        BtnEdit.Enabled = PermData.HasPermission(PermissionString, 161)
        BtnDelete.Enabled = PermData.HasPermission(PermissionString, 160)
    End Sub
    Sub FillCom()
        ' Only the exact string "ar-Sa" picks the Arabic name column for the list text. Every
        ' other language value falls back to the English column, and QualificationID is the value
        ' behind each item.
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("Qualifications", "QualificationNameA", "QualificationID", LisBSearch)
        Else
            Clsmain.FILLCOMBOBOX4("Qualifications", "QualificationNameE", "QualificationID", LisBSearch)
        End If
    End Sub
    Private Sub CLEARDATA()
        ' Clears text boxes and combo boxes that sit directly on the form or one container level
        ' below it. Controls nested deeper keep their text.
        For Each ctl As Object In Me.Controls
            Dim ctlG As Object = ctl
            If TypeOf ctl Is TextBox Or TypeOf ctl Is ComboBox Then
                ctl.Text = ""
            End If
            ctlG = Nothing
            For Each ctl1 As Control In ctl.Controls
                If TypeOf ctl1 Is TextBox Or TypeOf ctl1 Is ComboBox Then
                    With ctl1
                        .Text = ""
                    End With
                End If
            Next
        Next
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    Sub BTNADDRECORD()
        ' Setting X to False first makes the later save go through the duplicate-ID check and the
        ' INSERT path.
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtDepNo.ReadOnly = False
        ' Proposes the next ID from the table's current maximum, and the user may still overwrite
        ' it while the field is writable.
        TxtDepNo.Text = Clsmain.MaxRecord2("Qualifications", "QualificationID")
        TxtNameArb.Focus()
    End Sub
    Public Sub EnableFalseTextBox(ByVal root As System.Windows.Forms.Control)
        ' Recurses depth-first into every container before handling the control itself, so inputs
        ' at any nesting depth are disabled.
        For Each ctl As Control In root.Controls
            EnableFalseTextBox(ctl)
            If TypeOf ctl Is TextBox Then
                DirectCast(ctl, TextBox).Enabled = False
            End If
            If TypeOf ctl Is ComboBox Then
                DirectCast(ctl, ComboBox).Enabled = False
            End If
        Next
        ' Runs at every recursion level, so the search box and its mode combo end up enabled even
        ' though the loop above disabled them as combo or text boxes.
        TxtSearch.Enabled = True : CmbSearch.Enabled = True
    End Sub
  
    Public Sub EnableTrueTextBox(ByVal root As System.Windows.Forms.Control)
        For Each ctl As Control In root.Controls
            EnableTrueTextBox(ctl)

            If TypeOf ctl Is TextBox Then
                DirectCast(ctl, TextBox).Enabled = True
            End If
            If TypeOf ctl Is ComboBox Then
                DirectCast(ctl, ComboBox).Enabled = True
            End If
        Next
        ' The mirror of EnableFalseTextBox: search is switched off while the form is in input
        ' mode, so the selection cannot move under an unsaved record.
        TxtSearch.Enabled = False : CmbSearch.Enabled = False
    End Sub
    ''' <summary>
    ''' Returns the form to browse mode: only the navigation and command buttons are usable, the
    ''' inputs are locked, and the permission checks have the last word on New, Edit and Delete.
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
    ''' Puts the form into input mode for both add and edit. Save and Undo become the only exits,
    ''' and Exit and the list are locked until one of them runs.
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
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() Then
            ' Nothing is written when Validations returns False. Otherwise X picks INSERT (False)
            ' or UPDATE (True).
            If X = False Then
                SAVERECORD()
            ElseIf X = True Then
                UPDATERECORD()
            End If
        End If
    End Sub
 
    Private Sub TxtNameArb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNameArb.GotFocus
        ' Failures to switch the keyboard layout are ignored, so focusing the field never raises
        ' an error.
        Try : ModBaiscData.SetKeyboardLanguage("ar-SA") : Catch ex As Exception : End Try
    End Sub
    Private Sub TxtNameEng_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNameEng.GotFocus
        Try : ModBaiscData.SetKeyboardLanguage("en") : Catch ex As Exception : End Try
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub

    Public Sub TestLanguege()
        ' Fills a blank name from the other language before validation. For example, with
        ' currentLanguage "ar-Sa", an Arabic name "X" and a blank English name, the English name
        ' becomes "X". Language values other than the two exact strings copy nothing.
        If currentLanguage = "ar-Sa" And TxtNameEng.Text.Trim = "" Then
            TxtNameEng.Text = TxtNameArb.Text
        ElseIf currentLanguage = "en-Us" And TxtNameArb.Text.Trim = "" Then
            TxtNameArb.Text = TxtNameEng.Text
        End If
    End Sub
    Public Function Validations() As Boolean
        TestLanguege()
        ' Stays True only if none of the checks below returns False early.
        Validations = True
        If TxtDepNo.Text = "" Then : MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN")) : TxtDepNo.Focus() : Return False
        ElseIf currentLanguage = "ar-Sa" Then
            If TxtNameArb.Text = "" Then : MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN")) : TxtNameArb.Focus() : Return False
            End If
        ElseIf currentLanguage = "en-Us" Then
            If TxtNameEng.Text = "" Then : MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN")) : TxtNameEng.Focus() : Return False
            End If
        End If
        ' The ID must be unused only when adding. GetCount3 returning the string "0" means no row
        ' has that ID, and any other result blocks the save.
        If X = False Then
            If Clsmain.GetCount3("Qualifications", "QualificationID", TxtDepNo.Text) = "0" Then
            Else : MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN")) : TxtDepNo.Focus() : Return False
            End If
        End If
        If currentLanguage = "ar-Sa" Then
            ' GetCountNot5 receives both the name and the current ID. Any result other than "0" is
            ' treated as a duplicate name and blocks the save. Only the name column of the current
            ' language is checked, and other language values skip the check.
            If Clsmain.GetCountNot5("Qualifications", "QualificationNameA", TxtNameArb.Text, "QualificationID", TxtDepNo.Text) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN")) : TxtNameArb.Focus() : Return False
            End If
        ElseIf currentLanguage = "en-Us" Then
            If Clsmain.GetCountNot5("Qualifications", "QualificationNameE", TxtNameEng.Text, "QualificationID", TxtDepNo.Text) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN")) : TxtNameEng.Focus() : Return False
            End If
        Else
        End If
    End Function

    Public Sub SAVERECORD()
        Dim Cmda As SqlClient.SqlCommand, c As SqlClient.SqlConnection, r As Integer
        c = New SqlClient.SqlConnection : c.ConnectionString = ModBaiscData.SqlConstring : c.Open()
        Cmda = New SqlClient.SqlCommand : Cmda.Connection = c : Cmda.CommandType = CommandType.Text
        Try
            ' The INSERT has no column list, so the values must follow the table's column order:
            ' ID, Arabic name, English name.
            Cmda.CommandText = "Insert into dbo.Qualifications values (@QualificationID,@QualificationNameA,@QualificationNameE)"
            ' Parameters are added by name but filled by position below, so the Add order must
            ' match the indexes 0 to 2.
            Cmda.Parameters.Add("@QualificationID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmda.Parameters.Add("@QualificationNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Cmda.Parameters.Add("@QualificationNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Cmda.Parameters(0).Value = TxtDepNo.Text
            Cmda.Parameters(1).Value = TxtNameArb.Text
            Cmda.Parameters(2).Value = TxtNameEng.Text

            r = Cmda.ExecuteNonQuery
            ' Only an affected row moves the form back to browse mode and refreshes the list. With
            ' zero rows the form stays in input mode with the data intact.
            If r > 0 Then
                ' The numeric arguments of SaveAllTransfer differ by operation: 0 here for an
                ' insert, 1 for an update and 2 for a delete, all under the same 102.
                Clsmain.SaveAllTransfer("إضافة مؤهلات", 102, 0, TxtDepNo.Text, 0)
                TxtDepNo.ReadOnly = True : BTNENABLEDTRUE() : FillCom() : Beep()
            Else
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        Cmda.Dispose() : c.Close()
    End Sub
    Public Sub UPDATERECORD()
        Dim Cmda As SqlClient.SqlCommand, c As SqlClient.SqlConnection, r As Integer
        c = New SqlClient.SqlConnection : c.ConnectionString = ModBaiscData.SqlConstring : c.Open()
        Cmda = New SqlClient.SqlCommand : Cmda.Connection = c : Cmda.CommandType = CommandType.Text
        Try
            ' The WHERE uses the ID in the text box, so the row edited is the one loaded by
            ' ShowBranches when Edit was pressed.
            Cmda.CommandText = "UPDATE dbo.Qualifications SET  QualificationNameA = @QualificationNameA,QualificationNameE=@QualificationNameE where QualificationID=@QualificationID"
            Cmda.Parameters.Add("@QualificationID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmda.Parameters.Add("@QualificationNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Cmda.Parameters.Add("@QualificationNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Cmda.Parameters(0).Value = TxtDepNo.Text
            Cmda.Parameters(1).Value = TxtNameArb.Text
            Cmda.Parameters(2).Value = TxtNameEng.Text
            r = Cmda.ExecuteNonQuery
            If r > 0 Then
                Clsmain.SaveAllTransfer("تعديل مؤهلات", 102, 1, TxtDepNo.Text, 0)
                TxtDepNo.ReadOnly = True : BTNENABLEDTRUE() : FillCom()
            Else
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        Cmda.Dispose() : c.Close()

    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    Public Sub BTNUPDATERECORD()
        ' Editing needs a loaded record. With an empty ID the form stays in browse mode.
        If TxtDepNo.Text = "" Then : MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        Else : X = True : BtnEnableFalse() : TxtNameArb.Focus()
        End If
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    Public Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        TxtDepNo.ReadOnly = True
        ' Reloads the row still selected in the list, which throws away any unsaved typing in the
        ' text boxes.
        ShowBranches(LisBSearch.SelectedValue)
    End Sub
    
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter becomes Tab so the user can move between fields with Enter. Each function key acts
        ' only if its matching button is currently enabled, so shortcuts follow the same mode and
        ' permission rules as the buttons.
        If keyData = Keys.Enter Then
            ' No value is ever assigned to the function, so it returns False and the key is also
            ' passed on to normal handling.
            SendKeys.Send("{TAB}")
        ElseIf keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else
            End If
        ElseIf keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            Else

            End If
        ElseIf keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else
            End If
        ElseIf keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            Else
            End If
        ElseIf keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
            End If
        ElseIf keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
            Else
            End If
        End If
    End Function
    Public Sub DELETEDRECORD()
        If TxtDepNo.Text = "" Then : MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
            Exit Sub
        End If
        Dim Msg As String
        ' The second button, No, is the default, so pressing Enter on this prompt does not delete.
        Msg = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If Msg = vbYes Then
            Dim Cmda As SqlClient.SqlCommand, c As SqlClient.SqlConnection, r As Integer
            c = New SqlClient.SqlConnection : c.ConnectionString = ModBaiscData.SqlConstring : c.Open()
            Cmda = New SqlClient.SqlCommand : Cmda.Connection = c : Cmda.CommandType = CommandType.Text
            Try
                Cmda.CommandText = "Delete from dbo.Qualifications   where  QualificationID = @QualificationID"
                Cmda.Parameters.Add("@QualificationID", SqlDbType.NVarChar, 50).Value = TxtDepNo.Text
                r = Cmda.ExecuteNonQuery
                If r > 0 Then
                    Clsmain.SaveAllTransfer("حذف مؤهلات", 102, 2, TxtDepNo.Text, 0)
                    ' Refreshes the list after a successful delete. On an exception, the user sees
                    ' a generic could-not-delete message instead of the exception text.
                    FillCom()
                Else
                End If
            Catch ex As Exception : MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            Cmda.Dispose() : c.Close()
        Else
            Exit Sub
        End If
    End Sub
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ' Errors during loading are swallowed, for example when the list has no selection.
            ShowBranches(LisBSearch.SelectedValue)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads one row by ID into the three text boxes. If no row matches, the boxes keep their
    ''' previous text. The function sets no return value, and the Finally block closes the
    ''' connection even when the query fails.
    ''' </summary>
    Public Function ShowBranches(ByVal ValueID As String)
        Dim Cmda As SqlClient.SqlCommand, Con As SqlClient.SqlConnection = Nothing
        Try
            Con = New SqlClient.SqlConnection : Con.ConnectionString = ModBaiscData.SqlConstring : Cmda = New SqlClient.SqlCommand : Cmda.Connection = Con : Con.Open()
            Cmda.CommandText = "select * from Qualifications where QualificationID = @ValueID"
            Cmda.Parameters.AddWithValue("@ValueID", ValueID)
            Dim dr As SqlClient.SqlDataReader = Cmda.ExecuteReader()
            If dr.Read() Then
                TxtDepNo.Text = dr("QualificationID").ToString
                TxtNameArb.Text = dr("QualificationNameA").ToString
                TxtNameEng.Text = dr("QualificationNameE").ToString
            End If
            dr.Close()
            Con.Close()
        Catch ex As Exception
        Finally
            If Con IsNot Nothing Then Con.Close()
        End Try
    End Function
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        ' Search mode 0 matches on the ID column and mode 1 on the name column of the current
        ' language. The fourth argument picks the column to search, while the second keeps the
        ' list text in the current language.
        If CmbSearch.SelectedIndex = 0 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("Qualifications", "QualificationNameA", "QualificationID", "QualificationID", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("Qualifications", "QualificationNameE", "QualificationID", "QualificationID", TxtSearch.Text, LisBSearch)
            End If
        ElseIf CmbSearch.SelectedIndex = 1 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("Qualifications", "QualificationNameA", "QualificationID", "QualificationNameA", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("Qualifications", "QualificationNameE", "QualificationID", "QualificationNameE", TxtSearch.Text, LisBSearch)
            End If
        End If
    End Sub
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDepNo.KeyPress
        ' Lets through only digits, Enter, Backspace and character code 0, so only digits can be
        ' typed into the ID box.
        If Not (Asc(e.KeyChar) = Keys.Return) AndAlso Not (Asc(e.KeyChar) = 0) AndAlso Not (Asc(e.KeyChar) = Keys.Back) AndAlso Not (IsNumeric(e.KeyChar)) Then e.Handled() = True
    End Sub
End Class
