' Maintains the asset-group records, which are the MainData rows whose MFrmValue is 11, through a
' browse/edit toolbar form. Load fills the list LisBSearch, reads the user's permission string and
' sets the buttons. Picking a list entry runs ShowBranches, which copies the matching row into the
' text boxes. New and Edit switch to edit mode and set the X flag. Save validates, then calls the
' insert or update stored procedure by X. After every change the form calls the same steps in the
' same order: browse mode, then permissions, then the archive lock, then a list refill.
Imports Classes
Imports Reports

Public Class FrmGroupsAsset
    ''' <summary>
    ''' Shared helper for list filling, lookups, counts, messages and the action log used throughout
    ''' the form.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Mode flag read by Save and Validations: False means the fields hold a new record to insert,
    ''' True means an existing record being edited. It starts True, BTNADDRECORD sets it False and
    ''' BTNUPDATERECORD sets it True.
    ''' </summary>
    Dim X As Boolean = True
    Dim ClsPer As New ClsPermissions
    Private Sub FrmGroupsAsset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Arabic keeps the designer layout. English mirrors the group boxes.
        If currentLanguage = "ar-Sa" Then

        ElseIf currentLanguage = "en-Us" Then
            flipflop()
        End If
        ' Index 1 makes the default search match on the name rather than the number.
        CmbSearch.SelectedIndex = 1
        FillCom()
        ' PermissionString must be loaded before SetThisFormPermissions, which reads it, and
        ' before any later permission check in Edit or Delete.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        ' Browse mode turns every toolbar button on, so the permission and archive steps that
        ' follow must come after it to switch buttons off again.
        BTNENABLEDTRUE()
        SetThisFormPermissions()
        ArchiveFiles()
        ' Loads whatever record the freshly filled list has selected, so the fields are not empty
        ' on open.
        LisBSearch_SelectedIndexChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Mirrors each control inside a top-level GroupBox horizontally by putting its right edge
    ''' where its left edge was. For example, a box 400 wide with a child at Left 20 and Width 100
    ''' moves the child to Left 280. Controls placed directly on the form, or nested deeper than one
    ''' box, are not moved.
    ''' </summary>
    Sub flipflop()
        For Each obj As Control In Me.Controls
            If (TypeOf obj Is GroupBox) Then
                For Each control As Control In DirectCast(obj, GroupBox).Controls
                    With control
                        .Location = New Point((obj.Width - (control.Left + control.Width)), control.Top)
                    End With
                Next
            End If
        Next
    End Sub
    Sub ArchiveFiles()
        ' When FYear is True the editing buttons are forced off whatever the permissions allow,
        ' which leaves only browsing, printing and exit.
        If FYear = True Then
            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub
    Private Sub SetThisFormPermissions()

        ' Each toolbar button is enabled only when the permission string holds its own number. The
        ' shortcut keys in ProcessCmdKey check these Enabled states, so they follow the same
        ' rules.
        BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 385)
        BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 386)
        BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 387)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 388)
    End Sub
    Sub FillCom()
        If currentLanguage = "ar-Sa" Then
            ' The list displays the name in the current language and carries MDCode as its value,
            ' and that value is what ShowBranches looks up.
            Clsmain.FILLCOMBOBOX6("MainData", "MName", "MDCode", "MFrmValue", "11", LisBSearch)
        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX6("MainData", "MNameEng", "MDCode", "MFrmValue", "11", LisBSearch)
        End If
    End Sub
    ''' <summary>
    ''' Blanks TextBox and ComboBox text on the form itself and one level down, inside each
    ''' top-level container. Controls nested two or more levels deep keep their text.
    ''' </summary>
    Private Sub CLEARDATA()

        For Each c As Object In Me.Controls
            Dim ctl As Object = c

            Dim ctrl As Control
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then
                c.Text = ""

            End If
            ctl = Nothing
            For Each ctrl In c.Controls
                If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Then

                    With ctrl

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
        ' X must be False before Save so that Validations checks the number for duplicates and the
        ' insert path runs.
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtUnitNo.ReadOnly = False
        ' Both keys are proposed by the helper. The number is scoped to MFrmValue 11, so it is
        ' counted among asset groups only. The user may still overwrite it because the number box
        ' is made editable here.
        TxtUnitID.Text = Clsmain.MaxRecord2("MainData", "MDCode")
        TxtUnitNo.Text = Clsmain.MaxRecord4("MainData", "MDCodeID", "MFrmValue", (11))
        TxtUnitArb.Focus()
    End Sub
    ''' <summary>
    ''' Recurses depth-first, so TextBoxes, ComboBoxes and Panels at every nesting depth are
    ''' disabled. The search box and search mode are re-enabled after each level so browsing keeps
    ''' working while the fields are locked.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each obj As Control In root.Controls
            EnableFalseTextBox(obj)
            If (TypeOf obj Is TextBox) Then CType(obj, TextBox).Enabled = False
            If (TypeOf obj Is ComboBox) Then CType(obj, ComboBox).Enabled = False
            If (TypeOf obj Is Panel) Then CType(obj, Panel).Enabled = False

        Next
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox that unlocks the same control types at every depth for entry.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each obj As Control In root.Controls
            EnableTrueTextBox(obj)
            If (TypeOf obj Is TextBox) Then CType(obj, TextBox).Enabled = True
            If (TypeOf obj Is ComboBox) Then CType(obj, ComboBox).Enabled = True
            If (TypeOf obj Is Panel) Then CType(obj, Panel).Enabled = True

        Next
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
    End Sub
    ''' <summary>
    ''' Browse mode: Save and Undo off, the other buttons and the list on, and the data fields
    ''' locked.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True
        LisBSearch.Enabled = True
        EnableFalseTextBox(Me)
    End Sub
    ''' <summary>
    ''' Edit mode: only Save and Undo stay usable. The list is disabled so a selection change cannot
    ''' reload the fields over unsaved input.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        BtnPrint.Enabled = False
        LisBSearch.Enabled = False
        EnableTrueTextBox(Me)
    End Sub
    Private Sub BTNSAVEANDUPDATERECORD()
        ' Nothing is written unless every validation passes. X then picks insert or update.
        If Validations() = True Then
            If X = False Then
                SAVERECORD()
            ElseIf X = True Then
                UPDATERECORD()
            End If
        End If
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Fills a blank name in the other language from the current one. For example, under ar-Sa with
    ''' the English box empty, the Arabic name is copied into it. This runs first, so both name
    ''' columns get a value even when only one was typed.
    ''' </summary>
    Sub TestLanguege()
        If currentLanguage = "ar-Sa" And TxtUnitEng.Text.Trim = "" Then
            TxtUnitEng.Text = TxtUnitArb.Text
        ElseIf currentLanguage = "en-Us" And TxtUnitArb.Text.Trim = "" Then
            TxtUnitArb.Text = TxtUnitEng.Text
        End If
    End Sub
    Function Validations() As Boolean
        TestLanguege()
        Validations = True
        ' Each failed check shows its message, focuses the offending box and returns False at
        ' once. The final name check sets False without exiting, which has the same effect because
        ' it is the last check.
        If TxtUnitNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtUnitNo.Focus()
            Validations = False
            Exit Function
        End If
        If currentLanguage = "ar-Sa" Then
            If TxtUnitArb.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))

                TxtUnitArb.Focus()

                Validations = False
                Exit Function

            End If
        ElseIf currentLanguage = "en-Us" Then
            If TxtUnitEng.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
                TxtUnitEng.Focus()
                Validations = False
                Exit Function
            End If
        End If
        ' Only for a new record: the helper count must be "0", meaning no asset group already uses
        ' this number.
        If X = False Then
            If Clsmain.GetCount5("MainData", "MDCodeID", TxtUnitNo.Text, "MFrmValue", "11") = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtUnitNo.Focus()
                Validations = False
                Exit Function
            End If
        End If
        If currentLanguage = "ar-Sa" Then
            ' Name uniqueness among asset groups, excluding the row with the current number. The
            ' excluded row lets an edit keep its own name while a clash with any other group is
            ' still rejected.
            If Clsmain.GetCountNot7("MainData", "MName", TxtUnitArb.Text, "MFrmValue", "11", "MDCodeID", TxtUnitNo.Text) = "0" Then

            Else
                MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))

                TxtUnitArb.Focus()

                Validations = False
            End If
        ElseIf currentLanguage = "en-Us" Then
            If Clsmain.GetCountNot7("MainData", "MNameEng", TxtUnitEng.Text, "MFrmValue", "11", "MDCodeID", TxtUnitNo.Text) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtUnitEng.Focus()
                Validations = False
            End If
        Else

        End If
    End Function
    Sub SAVERECORD()
        Dim cmd As SqlClient.SqlCommand
        Dim con As New SqlClient.SqlConnection
        con.ConnectionString = SqlConstring
        con.Open()
        cmd = New SqlClient.SqlCommand
        cmd.Connection = con
        cmd.CommandType = CommandType.StoredProcedure
        Try
            cmd.CommandText = "Insert_MainDataBasic"
            ' Parameters are later filled by position, so their order here must match the value
            ' assignments below. Text box strings go into Int parameters and are converted when
            ' the command runs, so a non-numeric ID fails there and ends up in the Catch.
            cmd.Parameters.Add("@MDCode", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MDCodeID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MBranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MNotes", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MFrmValue", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MAccID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input

            cmd.Parameters(0).Value = TxtUnitID.Text
            cmd.Parameters(1).Value = TxtUnitNo.Text
            cmd.Parameters(2).Value = BranchID
            cmd.Parameters(3).Value = TxtUnitArb.Text
            cmd.Parameters(4).Value = TxtUnitNotes.Text
            ' MFrmValue 11 tags the row as an asset group, the same value every query and check in
            ' this form filters on. MAccID is always sent as 0.
            cmd.Parameters(5).Value = 11
            cmd.Parameters(6).Value = 0
            cmd.Parameters(7).Value = TxtUnitEng.Text
            Dim i As Integer = cmd.ExecuteNonQuery
            ' The log entry uses action 0 for add, 1 for edit and 2 for delete, all under 85. It
            ' is written before the row count is checked. An exception skips both the log and the
            ' mode reset, and its message is shown.
            Clsmain.SaveAllTransfer("إضافة مجموعة أصل", 85, 0, TxtUnitNo.Text, 0)
            If i > 0 Then
                ' Only an affected row returns the form to browse mode with the number locked
                ' again and the list rebuilt to include the new group. When no row is affected the
                ' form stays in edit mode.
                TxtUnitNo.ReadOnly = True
                BTNENABLEDTRUE()
                SetThisFormPermissions()
                ArchiveFiles()

                FillCom()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        con.Close()
    End Sub
    Sub UPDATERECORD()
        Dim cmd As SqlClient.SqlCommand
        Dim con As New SqlClient.SqlConnection
        con.ConnectionString = SqlConstring
        con.Open()
        cmd = New SqlClient.SqlCommand
        cmd.Connection = con
        cmd.CommandType = CommandType.StoredProcedure
        Try
            ' Uses the same eight parameters and positional values as the insert, so any change to
            ' one parameter list has to be made in the other as well.
            cmd.CommandText = "Update_MainDataBasic"

            cmd.Parameters.Add("@MDCode", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MDCodeID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MBranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MNotes", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MFrmValue", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MAccID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input

            cmd.Parameters(0).Value = TxtUnitID.Text
            cmd.Parameters(1).Value = TxtUnitNo.Text
            cmd.Parameters(2).Value = BranchID
            cmd.Parameters(3).Value = TxtUnitArb.Text
            cmd.Parameters(4).Value = TxtUnitNotes.Text
            cmd.Parameters(5).Value = 11
            cmd.Parameters(6).Value = 0
            cmd.Parameters(7).Value = TxtUnitEng.Text
            Dim i As Integer = cmd.ExecuteNonQuery
            Clsmain.SaveAllTransfer("تعديل مجموعة أصل", 85, 1, TxtUnitNo.Text, 0)
            If i > 0 Then
                TxtUnitNo.ReadOnly = True
                BTNENABLEDTRUE()
                SetThisFormPermissions()
                ArchiveFiles()
                ' FillCom rebuilds the list. Restoring the value reselects that record, which
                ' raises SelectedIndexChanged and reloads the fields from the database.
                Dim A As Object = LisBSearch.SelectedValue
                FillCom()
                LisBSearch.SelectedValue = A
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        con.Close()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()

    End Sub
    Sub BTNUPDATERECORD()
        ' Editing requires a loaded record. An empty number box means nothing is selected.
        If TxtUnitNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        ' Users without permission 581 must pass the PIN dialog. A P value of 0 on return cancels
        ' the edit and leaves the form in browse mode.
        If Not (ClsPer.HasPermission(PermissionString, 581)) Then
            Dim frm As New FrmConfimPasswordPIN
            frm.ShowDialog()
            If frm.P = 0 Then
                Exit Sub
            End If
        End If
        X = True
        BtnEnableFalse()
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Discards unsaved input by returning to browse mode and re-reading the selected record from
    ''' the database. It does not restore field values kept in memory.
    ''' </summary>
    Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        SetThisFormPermissions()
        ArchiveFiles()

        TxtUnitNo.ReadOnly = True

        ShowBranches(LisBSearch.SelectedValue)

    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()

    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Enter is turned into Tab so that it moves to the next field. Nothing is assigned to the
        ' function result, so it returns False and every key, Enter included, still goes on to
        ' normal processing.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        ' Each function key stands in for one toolbar button and acts only while that button is
        ' enabled, so mode, permission and archive rules apply to shortcuts as well.
        If keyData = (Keys.F8) Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else

            End If
        End If
        If keyData = (Keys.F4) Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else

            End If
        End If
        If keyData = (Keys.F2) Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            Else

            End If
        End If
        If keyData = (Keys.F6) Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else

            End If
        End If
        If keyData = (Keys.F3) Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            Else

            End If
        End If
        If keyData = (Keys.F5) Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else

            End If
        End If
        If keyData = (Keys.Escape) Then
            If BtnExit.Enabled = True Then
                Me.Close()
            Else

            End If
        End If

    End Function
    Sub DELETEDRECORD()

        If TxtUnitNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        ' The question box defaults to the second button (No), so pressing Enter does not delete.
        Dim TheMessage As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)

        Select Case TheMessage

            Case vbYes
                ' The same 581 permission and PIN fallback as Edit protects deletion. It is asked
                ' only after the user has confirmed.
                If Not (ClsPer.HasPermission(PermissionString, 581)) Then
                    Dim Frmpass As New FrmConfimPasswordPIN
                    Frmpass.ShowDialog()

                    If Frmpass.P = 0 Then
                        Exit Sub
                    End If
                End If
                Dim con As New SqlClient.SqlConnection
                con.ConnectionString = SqlConstring
                Dim cmd As SqlClient.SqlCommand
                con.Open()
                cmd = New SqlClient.SqlCommand
                cmd.Connection = con
                cmd.CommandType = CommandType.Text
                Try
                    ' Deletes by the group number within MFrmValue 11. The list and ShowBranches
                    ' key on MDCode instead, so the two key columns must stay consistent for the
                    ' right row to go.
                    cmd.CommandText = "Delete from dbo.MainData   where  MDCodeID =@MDCodeID And MFrmValue=11"
                    cmd.Parameters.AddWithValue("@MDCodeID", TxtUnitNo.Text)
                    Dim i As Integer = cmd.ExecuteNonQuery
                    Clsmain.SaveAllTransfer("حذف مجموعة أصل", 85, 2, TxtUnitNo.Text, 0)
                    ' After a successful delete the fields are cleared and the list is rebuilt
                    ' without the removed group. The toolbar mode is left as it was.
                    If i > 0 Then

                        CLEARDATA()

                        FillCom()
                    End If
                Catch ex As Exception
                    ' Any database error, including one raised because the row is still referenced
                    ' elsewhere, shows the same generic not-deleted message rather than the
                    ' exception text.
                    MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
                End Try
                cmd.Dispose()
                con.Close()
            Case Else
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Also fires while FillCom or a search rebuilds the list. Errors are swallowed so that a list
    ''' with no valid selection cannot break loading.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ShowBranches(LisBSearch.SelectedValue)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reads one asset group by its MDCode. It fills the five fields only when a row is found, so
    ''' an unmatched value leaves the previous contents on screen. It returns no value, and every
    ''' caller ignores the result. Errors just close the connection.
    ''' </summary>
    Function ShowBranches(ByVal ValueID As String)
        Dim con As New SqlClient.SqlConnection
        Try
            Dim cmd As SqlClient.SqlCommand
            con.ConnectionString = SqlConstring
            cmd = New SqlClient.SqlCommand
            cmd.Connection = con
            Dim DR As SqlClient.SqlDataReader

            con.Open()
            cmd.CommandText = "select * from MainData where MDCode =@MDCode And MFrmValue=11"
            cmd.Parameters.AddWithValue("@MDCode", ValueID)

            DR = cmd.ExecuteReader()
            If DR.Read Then
                TxtUnitID.Text = DR("MDCode").ToString
                TxtUnitNo.Text = DR("MDCodeID").ToString
                TxtUnitArb.Text = DR("MName").ToString
                TxtUnitEng.Text = DR("MNameeng").ToString
                TxtUnitNotes.Text = DR("MNotes").ToString

            End If
            DR.Close()
            con.Close()

        Catch ex As Exception
            con.Close()
        End Try
    End Function

    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        ' Refilters the list on each keystroke. Mode 0 filters by group number and mode 1 by the
        ' name column of the current language, always within MFrmValue 11.
        If CmbSearch.SelectedIndex = 0 Then
            Clsmain.SearchTabNo8("MainData", "MName", "MDCode", "MDCodeID", TxtSearch.Text, "MFrmValue", 11, LisBSearch)
        ElseIf CmbSearch.SelectedIndex = 1 Then

            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo8("MainData", "MName", "MDCode", "MName", TxtSearch.Text, "MFrmValue", 11, LisBSearch)
            ElseIf currentLanguage = "en-Us" Then
                Clsmain.SearchTabNo8("MainData", "MNameEng", "MDCode", "MNameEng", TxtSearch.Text, "MFrmValue", 11, LisBSearch)

            End If

        End If
    End Sub

    Private Sub TxtUnitNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtUnitNo.KeyPress
        ' Lets through only Enter (13), NUL (0), Backspace (8) and characters that IsNumeric
        ' accepts. For example, "7" is typed while "a" is dropped.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtUnitNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtUnitNo.TextChanged
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click

        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Builds the report query from the same search box and mode as the list, using a prefix LIKE.
    ''' For example, searching "ab" by name under ar-Sa gives MName like N'ab%'. Single quotes are
    ''' doubled, so "O'Ne" becomes O''Ne inside the literal. The report file is chosen by language.
    ''' Any error, including a missing report file, is swallowed silently.
    ''' </summary>
    Function BTNPRINTED()

        Try
            Dim mystr As String = ""
            Dim Ds12 As New DSReport
            If TxtSearch.Text = "" Then

                mystr = "Select * from ViewMainData where MFrmValue=11"
            Else
                If CmbSearch.SelectedIndex = 0 Then
                    mystr = "Select * from ViewMainData where MFrmValue=11 and MDCodeID  like N'" & TxtSearch.Text.Replace("'", "''") & "%'"

                ElseIf CmbSearch.SelectedIndex = 1 Then

                    If currentLanguage = "ar-Sa" Then
                        mystr = "Select * from ViewMainData where MFrmValue=11 and MName  like N'" & TxtSearch.Text.Replace("'", "''") & "%'"
                    ElseIf currentLanguage = "en-Us" Then
                        mystr = "Select * from ViewMainData where MFrmValue=11 and MNameEng  like N'" & TxtSearch.Text.Replace("'", "''") & "%'"
                    End If
                End If
            End If
            Dim RptP As String = ""
            If currentLanguage = "ar-Sa" Then
                RptP = Application.StartupPath & "\GroupsAssets.rpt"
            ElseIf currentLanguage = "en-Us" Then
                RptP = Application.StartupPath & "\GroupsAssetsEng.rpt"
            End If
            Dim objRep As New ClsReport
            ' ClsReport receives the query, dataset, report path and table name. FrmMainReport is
            ' then opened to display the result.
            objRep.SetvaluesForReport(mystr, Ds12, RptP, "ViewMainData")
            Dim Rep As New FrmMainReport
            Rep.Show()

        Catch ex As Exception

        End Try
    End Function
    Private Sub TxtUnitArb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUnitArb.GotFocus
        ' Switches the keyboard layout to match the box's language, so users need not change it by
        ' hand when moving between the Arabic and English name fields.
        SetKeyboardLanguage("ar-SA")
    End Sub

    Private Sub TxtUnitEng_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtUnitArb.TextChanged

    End Sub

    Private Sub TxtUnitEng_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUnitEng.GotFocus
        SetKeyboardLanguage("en")
    End Sub
End Class
