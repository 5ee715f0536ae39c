''' <summary>
''' Maintains branch records, the BranchsAndWarehouse rows with BWType 0, in a Windows form that
''' switches between a browse mode and an edit mode. Selecting an entry in LisBSearch loads that row
''' and its logo and stamp images through ShowBranches. New or Edit moves the form into edit mode,
''' and Save runs Validations and then SAVERECORD or UPDATERECORD according to the field X. After
''' the row is written, SAVERECORDSTAMP stores the stamp in a second UPDATE, and a new branch also
''' gets a ledger account and a user permission row. The file names in OpenFileDialog1 and
''' OpenFileDialog2 carry the image choice from picking or clearing to saving: empty skips the stamp
''' and sends NotIm 1 with the logo, "-1" sends NULL, and any other value is a path to read.
''' </summary>
Public Class FrmBranches
    ''' <summary>
    ''' Used by every method here for lookups, list filling, message texts and the SaveAllTransfer
    ''' log calls, each driven by table and column names passed as strings.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Save-mode flag read by Validations and BTNSAVEANDUPDATERECORD. BTNADDRECORD sets it False,
    ''' so Save inserts and the duplicate-number check runs. BTNUPDATERECORD sets it True, so Save
    ''' updates and Validations also calls UpdateAcc. It starts as True.
    ''' </summary>
    Dim X As Boolean = True
    ''' <summary>
    ''' Tests numbered permissions against the PermissionString read in the Load handler; it drives
    ''' the button rules and the 581 check before edit and delete.
    ''' </summary>
    Dim ClsPer As New Classes.ClsPermissions
    ''' <summary>
    ''' The order matters. The list is filled before the first branch is shown. BTNENABLEDTRUE runs
    ''' last, so the form opens in browse mode, and inside it the permission and FYear rules are
    ''' applied again over its own enabling.
    ''' </summary>
    Private Sub FrmBranches_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If currentLanguage = "ar-Sa" Then
        ElseIf currentLanguage = "en-Us" Then
            ' Only the English layout is mirrored; for "ar-Sa" the designed positions are kept.
            flipflop()
        End If
        ' Index 1 makes TxtSearch filter on the branch name in the current language; index 0
        ' filters on the branch number (see TxtSearch_TextChanged).
        CmbSearch.SelectedIndex = 1
        FillCom()
        ' Reads the permission string stored for the logged-in user in the current branch;
        ' SetThisFormPermissions and the 581 checks test numbered permissions in it through
        ' ClsPer.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        ArchiveFiles()
        ' Shows whatever branch the filled list has selected; the handler swallows any exception,
        ' so an empty list leaves the fields blank.
        LisBSearch_SelectedIndexChanged(sender, e)
        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' Mirrors the horizontal position of every control placed directly on a TabPage that sits one
    ''' level under the form's own controls, for the English layout. The new Left is the page width
    ''' minus the control's right edge. Deeper nesting and controls outside TabPages are not moved.
    ''' </summary>
    Sub flipflop()
        For Each parentControl As Control In Me.Controls
            Dim Location As System.Drawing.Point
            Dim tb As Control = parentControl
            tb = Nothing
            For Each c As Control In parentControl.Controls
                If TypeOf c Is TabPage Then
                    For Each c1 As Control In c.Controls
                        Dim tb1 As Control = c1
                        ' Example: on a page 600 wide, a control at Left 50 with Width 100 moves
                        ' to Left 600 − (50 + 100) = 450, so its right edge is now 50 from the
                        ' page's right side.
                        Location = New System.Drawing.Point(Val(c.Width - (c1.Left + c1.Width)), c1.Top)
                        tb1.Location = Location
                        tb1 = Nothing
                    Next
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' When FYear is True, disables every button that changes data and leaves Print, Exit and the
    ''' list usable. It runs after the enabling code in Load and BTNENABLEDTRUE, so its lock wins
    ''' over them.
    ''' </summary>
    Sub ArchiveFiles()
        If FYear = True Then
            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' New, Edit, Delete and Print are each enabled exactly when the permission string grants the
    ''' number passed; Save, Undo and Exit are not touched here.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 97)
        BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 98)
        BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 99)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 100)
    End Sub
    ''' <summary>
    ''' Fills LisBSearch with the BWType 0 rows, showing the Arabic or English name column according
    ''' to currentLanguage, with BWCode as the value that ShowBranches looks up. Any other language
    ''' value leaves the list unfilled.
    ''' </summary>
    Sub FillCom()
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaName", "BWCode", "BWType", "0", LisBSearch)
        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaNameEng", "BWCode", "BWType", "0", LisBSearch)
        End If
    End Sub
    ''' <summary>
    ''' Blanks the text of TextBoxes and ComboBoxes placed directly on the form, and of TextBoxes
    ''' directly inside TabPages one level down. It then sets both image file names to "-1" and
    ''' clears both pictures, so a following save of a new branch sends NULL for logo and stamp
    ''' unless new images are picked.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each nextControl As Object In Me.Controls
            If TypeOf nextControl Is TextBox Or TypeOf nextControl Is ComboBox Then nextControl.Text = ""
            For Each c As Control In nextControl.Controls
                If TypeOf c Is TabPage Then
                    For Each c1 As Control In c.Controls
                        If TypeOf c1 Is TextBox Then
                            Dim tb As Control = c1
                            tb.Text = ""
                            tb = Nothing
                        End If
                    Next
                End If
            Next
        Next
        OpenFileDialog1.FileName = "-1"
        OpenFileDialog2.FileName = "-1"
        PCBLogo.Image = Nothing
        PCBStamp.Image = Nothing
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' Prepares an empty entry for a new branch. X goes False first so the save path inserts; then
    ''' the fields are cleared, edit mode starts on the first tab, and the branch number is opened
    ''' for typing.
    ''' </summary>
    Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TabControl1.SelectedIndex = 0
        TxtBranchNo.ReadOnly = False
        ' TxtBranchID gets the BWCode key from MaxRecord2. TxtBranchNo gets the highest BwCodeID
        ' cast to int, plus one: with branch numbers 1, 2 and 7 the proposal is 8.
        TxtBranchID.Text = Clsmain.MaxRecord2("BranchsAndWarehouse", "BWCode")
        TxtBranchNo.Text = Clsmain.MaxAccount("Select max(CAST(BwCodeID AS  Int)) as D from BranchsAndWarehouse where BWType=0") + 1
        ' An account number is proposed only when the parent account (MainAccountNo) of the TOP 1
        ' branch row's account is something other than 0. It is then the highest AccID under that
        ' parent plus one, for example 1204 when the highest is 1203. Otherwise TxtAccountNo stays
        ' blank after CLEARDATA, and no ledger account is created on save unless one is picked
        ' with BtnBrowse.
        If Clsmain.MaxAccount("Select MainAccountNo from TreeAccount where AccID=(select TOP 1 BWAccID as Max from BranchsAndWarehouse where BWType =0)") = 0 Then
        Else
            TxtAccountNo.Text = Clsmain.MaxAccount("Select Max(AccID) As Max  from TreeAccount where MainAccountNo=(Select MainAccountNo from TreeAccount where AccID=(select TOP 1 BWAccID as Max from BranchsAndWarehouse where BWType =0))") + 1
        End If
        TxtBranchNameArb.Focus()
    End Sub
    ''' <summary>
    ''' Recursively disables every TextBox and ComboBox at any depth below root, visiting children
    ''' first. It then re-enables the two search controls so searching still works in browse mode;
    ''' those two lines run at every level of the recursion.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableFalseTextBox(c)
            If TypeOf c Is TextBox Then
                DirectCast(c, TextBox).Enabled = False
            End If
            If TypeOf c Is ComboBox Then
                DirectCast(c, ComboBox).Enabled = False
            End If
        Next
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
    End Sub
    ''' <summary>
    ''' Counterpart of EnableFalseTextBox for edit mode: every TextBox and ComboBox below root is
    ''' enabled, and the search controls are on in both modes.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableTrueTextBox(c)
            If TypeOf c Is TextBox Then
                DirectCast(c, TextBox).Enabled = True
            End If
            If TypeOf c Is ComboBox Then
                DirectCast(c, ComboBox).Enabled = True
            End If
        Next
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
    End Sub
    ''' <summary>
    ''' Switches to browse mode: New, Edit, Exit, Delete, Print and the list are on, and all inputs
    ''' and image buttons are off. SetThisFormPermissions and ArchiveFiles run last so they can turn
    ''' off what this method just enabled; moving them earlier would hand New, Edit and Delete to
    ''' users without the permission.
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
        BtnBrowse.Enabled = False
        BtnClearLogo.Enabled = False
        BtnClearStamp.Enabled = False
        BtnAddLogo.Enabled = False
        BtnAddStamp.Enabled = False
        SetThisFormPermissions()
        ArchiveFiles()
    End Sub
    ''' <summary>
    ''' Switches to edit mode for both adding and editing. Save and Undo are on; every other command
    ''' and the branch list are off, so the selection cannot change under unsaved input; all inputs
    ''' and image buttons are on. Only BTNADDRECORD and BTNUPDATERECORD call it.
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
        BtnBrowse.Enabled = True
        BtnClearLogo.Enabled = True
        BtnClearStamp.Enabled = True
        BtnAddLogo.Enabled = True
        BtnAddStamp.Enabled = True
    End Sub
    ''' <summary>
    ''' Saves only when Validations returns True, and X chooses insert (False) or update (True). In
    ''' edit mode Validations may already have called UpdateAcc before UPDATERECORD runs.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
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
    ''' Copies the name in the current language into the other language's box when that box is blank
    ''' or whitespace, so both name columns get a value. In "ar-Sa", with an Arabic name typed and
    ''' the English box empty, the English box receives the Arabic name.
    ''' </summary>
    Sub TestLanguege()
        If currentLanguage = "ar-Sa" And TxtBranchNameEng.Text.Trim = "" Then
            TxtBranchNameEng.Text = TxtBranchNameArb.Text
        ElseIf currentLanguage = "en-Us" And TxtBranchNameArb.Text.Trim = "" Then
            TxtBranchNameArb.Text = TxtBranchNameEng.Text
        End If
    End Sub
    ''' <summary>
    ''' Checks run in this order, and the first failure shows a message, focuses the field and
    ''' returns False: branch number present, current-language name present, branch number unused
    ''' (only when adding), account number not held by another branch, and name not held by another
    ''' branch. Blank or "0" account numbers skip the account checks.
    ''' </summary>
    Function Validations() As Boolean
        TestLanguege()
        Dim R As Boolean = True
        If TxtBranchNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtBranchNo.Focus()
            R = False
            Return R
        End If
        If currentLanguage = "ar-Sa" Then
            If TxtBranchNameArb.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("SelectNameBraN"), Clsmain.GetMsg("HeaderRepN"))
                TxtBranchNameArb.Focus()
                R = False
                Return R
            End If

        ElseIf currentLanguage = "en-Us" Then
            If TxtBranchNameEng.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("SelectNameBraN"), Clsmain.GetMsg("HeaderRepN"))
                TxtBranchNameEng.Focus()
                R = False
                Return R
            End If

        End If
        ' Only for a new branch: GetCount5 must report "0" rows with this BwCodeID among the
        ' BWType 0 rows.
        If X = False Then
            If Clsmain.GetCount5("BranchsAndWarehouse", "BwCodeID", TxtBranchNo.Text, "BWType", 0) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtBranchNo.Focus()
                R = False
                Return R
            End If
        End If
        ' GetCountNot7 counts branches that use this BWAccID and whose BwCodeID differs from the
        ' current one. Keeping a branch's own account therefore passes when editing.
        If TxtAccountNo.Text = "" Then
        ElseIf TxtAccountNo.Text = "0" Then
        Else
            If Clsmain.GetCountNot7("BranchsAndWarehouse", "BWAccID", TxtAccountNo.Text, "BWType", 0, "BwCodeID", TxtBranchNo.Text) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("ReAccNoN"), Clsmain.GetMsg("HeaderRepN"))
                TxtBranchNameArb.Focus()
                R = False
                Return R
            End If
        End If
        ' Name uniqueness is tested on the current-language column only, excluding the branch
        ' being saved; the other language's name, which TestLanguege may have copied, is not
        ' checked.
        If currentLanguage = "ar-Sa" Then
            If Clsmain.GetCountNot7("BranchsAndWarehouse", "BWBrWaName", TxtBranchNameArb.Text, "BWType", 0, "BwCodeID", TxtBranchNo.Text) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtBranchNameArb.Focus()
                R = False
                Return R
            End If
        ElseIf currentLanguage = "en-Us" Then
            If Clsmain.GetCountNot7("BranchsAndWarehouse", "BWBrWaNameEng", TxtBranchNameEng.Text, "BWType", 0, "BwCodeID", TxtBranchNo.Text) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtBranchNameEng.Focus()
                R = False
                Return R
            End If
        End If
        ' A second pass over the same account condition. On failure R is set False, but the
        ' function falls through to the final Return rather than returning at once.
        If TxtAccountNo.Text = "0" Then
        Else
            If TxtAccountNo.Text.ToString <> "" Then
                If Clsmain.GetCountNot7("BranchsAndWarehouse", "BWAccID", TxtAccountNo.Text, "BWType", 0, "BwCodeID", TxtBranchNo.Text) = "0" Then
                    ' When the account number passes the check above and a branch is being edited,
                    ' this function updates the ledger account before the branch row is saved, on
                    ' every save attempt that gets this far. When adding, SAVERECORD creates the
                    ' account after the branch row is inserted.
                    If X = True Then
                        Clsmain.UpdateAcc(TxtAccountNo.Text, TxtBranchNameArb.Text, TxtBranchTax.Text, TxtBranchNameEng.Text)
                    End If
                Else
                    MessageBox.Show(Clsmain.GetMsg("ReAccNoN"), Clsmain.GetMsg("HeaderRepN"))
                    TxtBranchNameArb.Focus()
                    R = False
                End If
            Else
            End If
        End If
        Return R
    End Function
    ''' <summary>
    ''' Writes the stamp into the row whose BWCode is in TxtBranchID, so it must run after
    ''' SAVERECORD or UPDATERECORD has stored that row. An empty OpenFileDialog2 file name skips the
    ''' update and keeps the stored stamp; "-1", from CLEARDATA or BtnClearStamp, stores NULL; any
    ''' other name is read as the file. Errors are swallowed, so a stamp failure does not undo the
    ''' branch save.
    ''' </summary>
    Sub SAVERECORDSTAMP()
        If OpenFileDialog2.FileName <> "" Then
            Dim Saved As Integer
            Dim cnn As New SqlClient.SqlConnection
            cnn.ConnectionString = SqlConstring
            cnn.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = cnn
            cmd.CommandType = CommandType.Text
            Try
                cmd.CommandText = "UPDATE BranchsAndWarehouse Set  BWImageStamp=@BWImageStamp where BWCode=@BWCode"
                cmd.Parameters.Add("@BWCode", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@BWImageStamp", SqlDbType.Image).Direction = ParameterDirection.Input
                cmd.Parameters(0).Value = TxtBranchID.Text
                If OpenFileDialog2.FileName <> "-1" Then
                    Using fs As New IO.FileStream(OpenFileDialog2.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                        Dim br As New IO.BinaryReader(fs)
                        Dim pic() As Byte
                        ' The array is sized from the file length: a 2048-byte file gives ReDim
                        ' pic(2047), indices 0 to 2047, and Read asks for all 2048 bytes. CInt
                        ' limits the size to the Integer range.
                        ReDim pic(CInt(fs.Length - 1))
                        br.Read(pic, 0, CInt(fs.Length))
                        cmd.Parameters(1).Value = pic
                    End Using
                Else
                    cmd.Parameters(1).Value = DBNull.Value
                End If
                Saved = cmd.ExecuteNonQuery
            Catch ex As Exception
            End Try
            cmd.Dispose()
            cnn.Close()
        End If
    End Sub
    ''' <summary>
    ''' Inserts a new branch through the Insert_Branches procedure. Parameters are filled by index,
    ''' so each Value line must keep the position of its Add line. After a row is written, it
    ''' creates the ledger account, stores the stamp, adds the permission row, returns to browse
    ''' mode and refills the list. Any exception shows its message and leaves the form in edit mode.
    ''' </summary>
    Public Sub SAVERECORD()
        Dim cnn As New SqlClient.SqlConnection
        cnn.ConnectionString = SqlConstring
        cnn.Open()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = cnn
        cmd.CommandType = CommandType.StoredProcedure
        Try
            cmd.CommandText = "Insert_Branches"
            cmd.Parameters.Add("@BWCode", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BwCodeID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWBrWaName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWPerson", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWPhone", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWFax", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWAddress", SqlDbType.NVarChar, 250).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWType", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWMobile", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@NotIm", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWImage", SqlDbType.Image).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWVatNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWBrWaNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input

            cmd.Parameters(0).Value = TxtBranchID.Text
            cmd.Parameters(1).Value = TxtBranchNo.Text
            cmd.Parameters(2).Value = TxtAccountNo.Text
            cmd.Parameters(3).Value = TxtBranchNameArb.Text
            cmd.Parameters(4).Value = TxtBranchContactArb.Text
            cmd.Parameters(5).Value = TxtBranchPhone.Text
            cmd.Parameters(6).Value = TxtBranchFax.Text
            cmd.Parameters(7).Value = TxtBranchAddressArb.Text
            ' BWType 0 is the value every query in this form filters on, so the row written here
            ' is one the list will show.
            cmd.Parameters(8).Value = 0
            cmd.Parameters(9).Value = TxtMobile.Text
            ' NotIm is 0 whenever a logo file name is set, whether a path or "-1". It is 1 only
            ' when the name is empty, which happens after the size check in BtnAddLogo rejects a
            ' file.
            If OpenFileDialog1.FileName <> "" Then
                cmd.Parameters(10).Value = 0
            Else
                cmd.Parameters(10).Value = 1
            End If
            ' The same three-way file-name rule as SAVERECORDSTAMP: a path is read into bytes,
            ' while "-1" or an empty name sends NULL.
            If OpenFileDialog1.FileName <> "" Then
                If OpenFileDialog1.FileName <> "-1" Then
                    Using fs As New IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                        Dim br As New IO.BinaryReader(fs)
                        Dim pic() As Byte
                        ReDim pic(CInt(fs.Length - 1))
                        br.Read(pic, 0, CInt(fs.Length))
                        cmd.Parameters(11).Value = pic
                    End Using
                Else
                    cmd.Parameters(11).Value = DBNull.Value
                End If
            Else
                cmd.Parameters(11).Value = DBNull.Value
            End If
            cmd.Parameters(12).Value = TxtBranchTax.Text
            cmd.Parameters(13).Value = TxtBranchNameEng.Text
            ' The parent account is taken from the account of one existing branch, the TOP 1
            ' BWAccID row, using the same lookup as BTNADDRECORD. It is read before the insert.
            Dim MainAccNo As Object = Clsmain.MaxAccount("Select MainAccountNo from TreeAccount where AccID=(select TOP 1 BWAccID as Max from BranchsAndWarehouse where BWType =0)")
            ' SaveAllTransfer logs the action with the branch number whatever the row count; the
            ' steps after it run only when the insert reported at least one row.
            Dim Saved As Integer = cmd.ExecuteNonQuery
            Clsmain.SaveAllTransfer("إضافة فرع", 0, 0, TxtBranchNo.Text, 0)
            If Saved > 0 Then
                ' A ledger account is created only for a non-blank, non-"0" number, under the
                ' MainAccNo read before the insert.
                If TxtAccountNo.Text <> "" AndAlso TxtAccountNo.Text <> "0" Then
                    Clsmain.SaveAcc(TxtAccountNo.Text, TxtBranchNameArb.Text, MainAccNo, "True", TxtBranchTax.Text, TxtBranchNameEng.Text, 0, 0)
                End If
                SAVERECORDSTAMP()
                ' Gives user ID 1000 a permission row for the new BWCode; see
                ' INSERTPERMISSIONUSERS.
                INSERTPERMISSIONUSERS()
                TxtBranchNo.ReadOnly = True
                ' X stays False here; the next New or Edit sets it again before any further save.
                BTNENABLEDTRUE()
                FillCom()
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        cnn.Close()
    End Sub
    ''' <summary>
    ''' Inserts one UserDataPermission row for user ID 1000 and the branch key in TxtBranchID, with
    ''' a fixed permission string, an empty accounting permission string and 0 in every other ID
    ''' column, then logs it with SaveAllTransfer. Any error, including a failed connection, is
    ''' swallowed, so the branch stays saved without this row.
    ''' </summary>
    Sub INSERTPERMISSIONUSERS()
        Try
            Dim Saved As Integer
            Dim cnn As New SqlClient.SqlConnection
            cnn.ConnectionString = SqlConstring
            cnn.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = cnn
            cmd.CommandType = CommandType.Text

            cmd.Parameters.Clear()
            cmd.CommandText = "INSERT INTO [dbo].[UserDataPermission]([UserID],[BranchID],[PermssisonString],[SalesmanID],[PermssisonStringAcc],[CostCenterID],[WareHouseID],[CashierID],[BranchFromID],[WarehouseFromID],[UserGroupID])VALUES(@UserID,@BranchID,@PermssisonString,@SalesmanID,@PermssisonStringAcc,@CostCenterID,@WareHouseID,@CashierID,@BranchFromID,@WarehouseFromID,@UserGroupID)"
            cmd.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PermssisonString", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@SalesmanID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PermssisonStringAcc", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CostCenterID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@WareHouseID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CashierID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BranchFromID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@WarehouseFromID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@UserGroupID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(0).Value = 1000
            cmd.Parameters(1).Value = TxtBranchID.Text
            cmd.Parameters(2).Value = "1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111"
            cmd.Parameters(3).Value = 0
            cmd.Parameters(4).Value = ""
            cmd.Parameters(5).Value = 0
            cmd.Parameters(6).Value = 0
            cmd.Parameters(7).Value = 0
            cmd.Parameters(8).Value = 0
            cmd.Parameters(9).Value = 0
            cmd.Parameters(10).Value = 0
            Saved = cmd.ExecuteNonQuery
            Clsmain.SaveAllTransfer("تعديل مستخدم", 6, 1, 1000, 0)
            cmd.Dispose()
            cnn.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Updates the branch through Update_Branches with the same fourteen parameters, in the same
    ''' index order, as SAVERECORD. The ledger account is not touched here, because Validations has
    ''' already called UpdateAcc. BTNUPDATERECORD empties OpenFileDialog1.FileName, so unless a logo
    ''' is picked or cleared, the update is sent NotIm 1 with a NULL BWImage.
    ''' </summary>
    Public Sub UPDATERECORD()
        Dim cnn As New SqlClient.SqlConnection
        cnn.ConnectionString = SqlConstring
        cnn.Open()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = cnn
        cmd.CommandType = CommandType.StoredProcedure
        Try
            cmd.CommandText = "Update_Branches"
            cmd.Parameters.Add("@BWCode", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BwCodeID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWBrWaName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWPerson", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWPhone", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWFax", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWAddress", SqlDbType.NVarChar, 250).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWType", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWMobile", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@NotIm", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWImage", SqlDbType.Image).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWVatNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BWBrWaNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input

            cmd.Parameters(0).Value = TxtBranchID.Text
            cmd.Parameters(1).Value = TxtBranchNo.Text
            cmd.Parameters(2).Value = TxtAccountNo.Text
            cmd.Parameters(3).Value = TxtBranchNameArb.Text
            cmd.Parameters(4).Value = TxtBranchContactArb.Text
            cmd.Parameters(5).Value = TxtBranchPhone.Text
            cmd.Parameters(6).Value = TxtBranchFax.Text
            cmd.Parameters(7).Value = TxtBranchAddressArb.Text
            cmd.Parameters(8).Value = 0
            cmd.Parameters(9).Value = TxtMobile.Text
            If OpenFileDialog1.FileName <> "" Then
                cmd.Parameters(10).Value = 0
            Else
                cmd.Parameters(10).Value = 1
            End If
            If OpenFileDialog1.FileName <> "" Then
                If OpenFileDialog1.FileName <> "-1" Then
                    Using fs As New IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                        Dim br As New IO.BinaryReader(fs)
                        Dim pic() As Byte
                        ReDim pic(CInt(fs.Length - 1))
                        br.Read(pic, 0, CInt(fs.Length))
                        cmd.Parameters(11).Value = pic
                    End Using
                Else
                    cmd.Parameters(11).Value = DBNull.Value
                End If
            Else
                cmd.Parameters(11).Value = DBNull.Value
            End If
            cmd.Parameters(12).Value = TxtBranchTax.Text
            cmd.Parameters(13).Value = TxtBranchNameEng.Text
            Dim Saved As Integer = cmd.ExecuteNonQuery

            ' Logged whatever the row count, as in SAVERECORD; the refresh below runs only when a
            ' row was updated.
            Clsmain.SaveAllTransfer("تعديل فرع", 0, 1, TxtBranchNo.Text, 0)
            If Saved > 0 Then
                SAVERECORDSTAMP()
                TxtBranchNo.ReadOnly = True
                BTNENABLEDTRUE()
                ' The list position is saved before FillCom refills the list and restored
                ' afterwards, selecting by index rather than by BWCode.
                Dim S As Integer = LisBSearch.SelectedIndex
                FillCom()
                LisBSearch.SelectedIndex = S
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        cnn.Close()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Needs a loaded branch number. Without permission 581 the user must pass
    ''' FrmConfimPasswordPIN, and a P of 0 from that dialog cancels. X then becomes True, and both
    ''' image file names become "", so the stored stamp is kept unless a new one is picked or
    ''' cleared.
    ''' </summary>
    Sub BTNUPDATERECORD()
        If TxtBranchNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
        Else

            If ClsPer.HasPermission(PermissionString, 581) = False Then
                Dim Frm As New Classes.FrmConfimPasswordPIN
                Frm.ShowDialog()
                If Frm.P = 0 Then
                    Exit Sub
                End If
            End If
            X = True
            OpenFileDialog1.FileName = ""
            OpenFileDialog2.FileName = ""
            BtnEnableFalse()
        End If
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Discards unsaved input by returning to browse mode and reloading from the database the
    ''' branch selected in the list; after an abandoned New this shows the branch that was selected
    ''' before.
    ''' </summary>
    Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        TxtBranchNo.ReadOnly = True
        ShowBranches(LisBSearch.SelectedValue)
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    'By Prassed Enter as tap
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            ' Enter is sent on as a Tab keystroke so it moves focus to the next field.
            SendKeys.Send("{TAB}")
        End If

        If keyData = Keys.F8 Then
            If BtnDelete.Enabled Then
                DELETEDRECORD()
            Else
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled Then
                BTNPRINTED()
            Else
            End If
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled Then
                BTNADDRECORD()
            Else
            End If
        End If
        If keyData = Keys.F6 Then
            If BtnUndo.Enabled Then
                BTNUNDORECORD()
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
                BTNSAVEANDUPDATERECORD()
            Else
            End If
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled Then
                Close()
            Else
            End If

        End If
    End Function

    ''' <summary>
    ''' Refuses when no branch number is loaded, or when GetCount3 reports exactly one BWType 0 row,
    ''' so the last branch cannot be deleted. Otherwise it asks for confirmation with No as the
    ''' default, applies the same 581 or PIN rule as Edit, and deletes.
    ''' </summary>
    Sub DELETEDRECORD()
        If TxtBranchNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        ElseIf Clsmain.GetCount3("BranchsAndWarehouse", "BWType", 0) = 1 Then
            MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        Else
            Dim C As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If C = vbYes Then
                If ClsPer.HasPermission(PermissionString, 581) = False Then
                    Dim Frm As New Classes.FrmConfimPasswordPIN
                    Frm.ShowDialog()
                    If Frm.P = 0 Then
                        Exit Sub
                    End If
                End If
                Dim Saved As Integer
                Dim cnn As New SqlClient.SqlConnection
                cnn.ConnectionString = SqlConstring
                cnn.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = cnn
                cmd.CommandType = CommandType.Text
                Try
                    ' Deletes by branch number and type, not by BWCode. A database error is
                    ' reported with the NotDeleteN message instead of the exception text.
                    cmd.CommandText = "Delete from dbo.BranchsAndWarehouse   where  BwCodeID =@BwCodeID And BWType=0"
                    cmd.Parameters.Add("@BwCodeID", SqlDbType.NVarChar, 50).Value = TxtBranchNo.Text
                    Saved = cmd.ExecuteNonQuery
                    Clsmain.SaveAllTransfer("حذف فرع", 0, 2, TxtBranchNo.Text, 0)
                    ' On success the fields and pictures are cleared and the list is refilled; the
                    ' deletion is logged above whatever the row count.
                    If Saved > 0 Then
                        CLEARDATA()
                        FillCom()
                    End If
                Catch ex As Exception
                    MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
                End Try
                cmd.Dispose()
                cnn.Close()
            Else
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each selection change reloads the chosen branch; errors, such as a SelectedValue that cannot
    ''' convert to Int, are ignored.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ShowBranches(LisBSearch.SelectedValue)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads one BWType 0 row by BWCode into the fields, then both images. When no row matches, the
    ''' fields keep their previous values and the images are fetched for whatever BWCode TxtBranchID
    ''' still holds. Any exception stops the load silently, and Finally closes the connection in
    ''' every case.
    ''' </summary>
    Function ShowBranches(ByVal ValueID As String)
        Dim cnn As New SqlClient.SqlConnection
        Try
            cnn.ConnectionString = SqlConstring
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = cnn
            cnn.Open()
            cmd.CommandText = "select * from BranchsAndWarehouse where BWCode =@BWCode And BWType=0"
            cmd.Parameters.Add("@BWCode", SqlDbType.Int).Value = ValueID
            Dim myReaderBraName As SqlClient.SqlDataReader
            myReaderBraName = cmd.ExecuteReader
            If myReaderBraName.Read Then
                TxtBranchID.Text = myReaderBraName("BWCode").ToString
                TxtBranchNo.Text = myReaderBraName("BwCodeID").ToString
                TxtBranchNameArb.Text = myReaderBraName("BWBrWaName").ToString
                TxtBranchNameEng.Text = myReaderBraName("BWBrWaNameEng").ToString
                TxtBranchContactArb.Text = myReaderBraName("BWPerson").ToString
                TxtBranchAddressArb.Text = myReaderBraName("BWAddress").ToString
                TxtBranchFax.Text = myReaderBraName("BWFax").ToString
                TxtAccountNo.Text = myReaderBraName("BWAccID").ToString
                TxtBranchPhone.Text = myReaderBraName("BWPhone").ToString
                TxtMobile.Text = myReaderBraName("BWMobile").ToString
                TxtBranchTax.Text = myReaderBraName("BWVatNo").ToString
            End If
            myReaderBraName.Close()
            cnn.Close()
            ' The images are read after TxtBranchID has been set from the row, because both image
            ' queries take their key from it.
            SHOWPHOTOLOG()
            SHOWPHOTOSTAMP()
        Catch ex As Exception
        Finally
            cnn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Loads the logo for the BWCode in TxtBranchID into PCBLogo; any failure, such as bytes that
    ''' are not an image, clears the picture.
    ''' </summary>
    Private Sub SHOWPHOTOLOG()
        Try
            Dim conn As New SqlClient.SqlConnection
            conn.ConnectionString = SqlConstring
            Dim Str As String
            Str = "Select BWImage from BranchsAndWarehouse where BWCode =@BWCode And BWType=0"
            If conn.State = ConnectionState.Open Then
                conn.Close()
            End If
            conn.Open()
            Dim Cmd As New SqlClient.SqlCommand(Str, conn)
            Cmd.Parameters.Add("@BWCode", SqlDbType.Int).Value = TxtBranchID.Text
            ' A NULL column or no row leaves PicBytes Nothing, and the picture is cleared.
            Dim PicBytes As Byte() = TryCast(Cmd.ExecuteScalar, Byte())
            If PicBytes IsNot Nothing AndAlso PicBytes.Length > 0 Then
                Dim Mstr As New System.IO.MemoryStream(PicBytes, True)
                Mstr.Write(PicBytes, 0, PicBytes.Length)
                PCBLogo.Image = New System.Drawing.Bitmap(Mstr)
                Mstr.Close()
            Else
                PCBLogo.Image = Nothing
            End If
            conn.Close()
        Catch ex As Exception
            PCBLogo.Image = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as SHOWPHOTOLOG, for the BWImageStamp column and PCBStamp.
    ''' </summary>
    Private Sub SHOWPHOTOSTAMP()
        Try
            Dim conn As New SqlClient.SqlConnection
            conn.ConnectionString = SqlConstring
            Dim Str As String
            Str = "Select BWImageStamp from BranchsAndWarehouse where BWCode =@BWCode And BWType=0"
            If conn.State = ConnectionState.Open Then
                conn.Close()
            End If
            conn.Open()
            Dim Cmd As New SqlClient.SqlCommand(Str, conn)
            Cmd.Parameters.Add("@BWCode", SqlDbType.Int).Value = TxtBranchID.Text
            ' A NULL stamp or a missing row leaves PicBytes Nothing, which clears the picture.
            Dim PicBytes As Byte() = TryCast(Cmd.ExecuteScalar, Byte())
            If PicBytes IsNot Nothing AndAlso PicBytes.Length > 0 Then
                Dim Mstr As New System.IO.MemoryStream(PicBytes, True)
                Mstr.Write(PicBytes, 0, PicBytes.Length)
                PCBStamp.Image = New System.Drawing.Bitmap(Mstr)
                Mstr.Close()
            Else
                PCBStamp.Image = Nothing
            End If
            conn.Close()
        Catch ex As Exception
            PCBStamp.Image = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 filters the list by branch number (BwCodeID) while still showing names; index 1
    ''' filters by the name column of the current language. The matching itself is done in
    ''' SearchTabNo8.
    ''' </summary>
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        If CmbSearch.SelectedIndex = 0 Then
            Clsmain.SearchTabNo8("BranchsAndWarehouse", "BWBrWaName", "BWCode", "BwCodeID", TxtSearch.Text, "BWType", 0, LisBSearch)
        ElseIf CmbSearch.SelectedIndex = 1 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo8("BranchsAndWarehouse", "BWBrWaName", "BWCode", "BWBrWaName", TxtSearch.Text, "BWType", 0, LisBSearch)
            ElseIf currentLanguage = "en-Us" Then
                Clsmain.SearchTabNo8("BranchsAndWarehouse", "BWBrWaNameEng", "BWCode", "BWBrWaNameEng", TxtSearch.Text, "BWType", 0, LisBSearch)
            End If
        End If
    End Sub
    ''' <summary>
    ''' After FrmTreeAccount closes, an AccNoR other than "0" is taken as the chosen account. It
    ''' fills the account number and overwrites both branch names with that account's names. AccNoR
    ''' is then reset to 0, so a later browse that picks nothing changes nothing.
    ''' </summary>
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        Dim Frm As New FrmTreeAccount
        Frm.ShowDialog()
        If AccNoR <> "0" Then
            TxtAccountNo.Text = AccNoR
            ShowDataReady(AccNoR)
            TxtBranchNameArb.Focus()
        End If
        AccNoR = 0
    End Sub
    ''' <summary>
    ''' Copies AccName and AccNameEng of the given account into the branch name boxes; no match
    ''' leaves them unchanged, and errors are ignored.
    ''' </summary>
    Function ShowDataReady(ByVal AccIDR As String)
        Try
            Dim cnn As New SqlClient.SqlConnection
            cnn.ConnectionString = SqlConstring
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = cnn
            cnn.Open()
            cmd.CommandText = "Select AccName,AccNameEng from TreeAccount where AccID =@AccID"
            cmd.Parameters.Add("@AccID", SqlDbType.NVarChar).Value = AccIDR
            Dim myReaderBraName As SqlClient.SqlDataReader
            myReaderBraName = cmd.ExecuteReader
            If myReaderBraName.Read Then
                TxtBranchNameArb.Text = myReaderBraName("AccName").ToString()
                TxtBranchNameEng.Text = myReaderBraName("AccNameEng").ToString()
            End If
            myReaderBraName.Close()
            cnn.Close()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Lets through Enter (13), NUL (0), Backspace (8) and the characters IsNumeric accepts, which
    ''' are the digits; every other key is marked handled and dropped.
    ''' </summary>
    Private Sub TxtBranchNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBranchNo.KeyPress
        If Asc(e.KeyChar) = 13 OrElse Asc(e.KeyChar) = 0 OrElse Asc(e.KeyChar) = 8 OrElse IsNumeric(e.KeyChar) Then Exit Sub Else e.Handled = True
    End Sub
    Private Sub TxtBranchNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBranchNo.TextChanged
    End Sub
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Builds the report query from the current search. With no text it selects all BWType 0 rows;
    ''' otherwise it uses a prefix LIKE on the column that CmbSearch selects. Single quotes are
    ''' doubled first, so O'Hara becomes the pattern N'O''Hara%'. The report file is chosen by
    ''' language and passed with the query and DSReport to ClsReport before the report form opens.
    ''' Errors are ignored.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim ReportStr As String = ""
            Dim Ds As New Reports.DSReport
            If TxtSearch.Text = "" Then
                ReportStr = "Select * from BranchsAndWarehouse where BWType=0"
            ElseIf CmbSearch.SelectedIndex = 0 Then
                ReportStr = "Select * from BranchsAndWarehouse where BWType=0 and BwCodeID  like N'" & TxtSearch.Text.Replace("'", "''") & "%'"
            ElseIf CmbSearch.SelectedIndex = 1 Then
                If currentLanguage = "ar-Sa" Then
                    ReportStr = "Select * from BranchsAndWarehouse where BWType=0 and BWBrWaName  like N'" & TxtSearch.Text.Replace("'", "''") & "%'"
                ElseIf currentLanguage = "en-Us" Then
                    ReportStr = "Select * from BranchsAndWarehouse where BWType=0 and BWBrWaNameEng  like N'" & TxtSearch.Text.Replace("'", "''") & "%'"
                End If
            End If
            Dim ReportName As String = ""
            If currentLanguage = "ar-Sa" Then
                ReportName = Application.StartupPath & "\Branches.rpt"
            ElseIf currentLanguage = "en-Us" Then
                ReportName = Application.StartupPath & "\BranchesEng.rpt"
            End If

            Dim Report As New Reports.ClsReport
            Report.SetvaluesForReport(ReportStr, Ds, ReportName, "BranchsAndWarehouse")
            Dim Frm As New Reports.FrmMainReport
            Frm.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' The same digit-only rule as the branch number, shared by phone, fax and mobile.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBranchPhone.KeyPress, TxtBranchFax.KeyPress, TxtMobile.KeyPress
        If Asc(e.KeyChar) = 13 OrElse Asc(e.KeyChar) = 0 OrElse Asc(e.KeyChar) = 8 OrElse IsNumeric(e.KeyChar) Then Exit Sub Else e.Handled = True
    End Sub

    Private Sub TxtBranchPhone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBranchPhone.TextChanged

    End Sub
    ''' <summary>
    ''' Only Backspace gets through, so typing cannot enter an account number. It comes from
    ''' BTNADDRECORD, BtnBrowse or a loaded row, and Backspace can only shorten or clear it.
    ''' </summary>
    Private Sub TxtAccountNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAccountNo.KeyPress
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub TxtAccountNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAccountNo.TextChanged
    End Sub

    Private Sub TxtBranchNameArb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBranchNameArb.GotFocus
        ' Switches the keyboard layout to Arabic for the Arabic name box; the English name box
        ' does the same with "en".
        SetKeyboardLanguage("ar-SA")
    End Sub

    Private Sub TxtBranchNameArb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBranchNameArb.TextChanged

    End Sub

    Private Sub PCBLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCBLogo.Click

    End Sub

    ''' <summary>
    ''' Marks the logo for removal: "-1" makes the next save send NULL for BWImage.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearLogo.Click
        OpenFileDialog1.FileName = "-1"
        PCBLogo.Image = Nothing
    End Sub

    Private Sub CmbSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSearch.SelectedIndexChanged

    End Sub

    Private Sub TxtBranchNameEng_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBranchNameEng.GotFocus
        SetKeyboardLanguage("en")
    End Sub

    Private Sub TxtBranchNameEng_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBranchNameEng.TextChanged

    End Sub

    ''' <summary>
    ''' Works only in edit mode. It shows the picked file, copies it into an Images folder under the
    ''' startup path (created if missing), and leaves the relative path in TxtImageLogo. The save
    ''' reads the original file named in OpenFileDialog1.FileName, not the copy.
    ''' </summary>
    Private Sub BtnAddLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddLogo.Click
        Try
            If BtnSave.Enabled = False Then Exit Sub
            Dim FileDirectory As String
            FileDirectory = ""
            OpenFileDialog1.Filter = "JPEGFILES(*.jpg)|*.jpg |ALLFILES(*.*)|*.*"
            With OpenFileDialog1
                .FilterIndex = 1
                .Title = Clsmain.GetMsg("SelectImageN")
                .ShowDialog()
            End With
            If Len(OpenFileDialog1.FileName) > 0 Then
                PCBLogo.Image = System.Drawing.Image.FromFile(OpenFileDialog1.FileName)
                TxtImageLogo.Text = OpenFileDialog1.FileName
            End If
            If System.IO.Directory.Exists(System.Windows.Forms.Application.StartupPath & "\Images") Then
            Else
                System.IO.Directory.CreateDirectory(System.Windows.Forms.Application.StartupPath & "\Images")
            End If
            Dim DMain As String = System.Windows.Forms.Application.StartupPath & "\Images\"
            Dim FS As New Scripting.FileSystemObjectClass
            FS.CopyFile(TxtImageLogo.Text, DMain, True)
            FS = Nothing
            ' The loop keeps the last piece after splitting on backslashes, the bare file name:
            ' C:\Pics\logo.jpg gives logo.jpg, and TxtImageLogo ends as \Images\logo.jpg.
            Dim PathSplit() As String = TxtImageLogo.Text.Split("\")
            Dim D As String = ""
            Dim I As Integer
            For I = 0 To PathSplit.Length - 1
                D = PathSplit(I)
            Next

            TxtImageLogo.Text = D
            FileDirectory = "\Images\" & D
            If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Images\" & TxtImageLogo.Text) Then
                PCBLogo.Image = System.Drawing.Image.FromFile(DMain & TxtImageLogo.Text)
            End If
            ' The limit is in bytes: 153600 = 150 × 1024. Above it the preview and the file choice
            ' are cleared and the message is shown.
            If New System.IO.FileInfo(OpenFileDialog1.FileName).Length > 153600 Then
                PCBLogo.Image = Nothing
                OpenFileDialog1.FileName = ""
                MessageBox.Show(Clsmain.GetMsg("SelectImageSize"), Clsmain.GetMsg("HeaderRep"))
            End If
            D = DMain & D
            TxtImageLogo.Text = FileDirectory
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as BtnAddLogo for the stamp, using OpenFileDialog2, PCBStamp and TxtImageStamp.
    ''' </summary>
    Private Sub BtnAddStamp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddStamp.Click
        Try
            If BtnSave.Enabled = False Then Exit Sub
            Dim FileDirectory As String
            FileDirectory = ""
            OpenFileDialog2.Filter = "JPEGFILES(*.jpg)|*.jpg |ALLFILES(*.*)|*.*"
            With OpenFileDialog2
                .FilterIndex = 1
                .Title = Clsmain.GetMsg("SelectImageN")
                .ShowDialog()
            End With
            If Len(OpenFileDialog2.FileName) > 0 Then
                PCBStamp.Image = System.Drawing.Image.FromFile(OpenFileDialog2.FileName)
                TxtImageStamp.Text = OpenFileDialog2.FileName
            End If
            If System.IO.Directory.Exists(System.Windows.Forms.Application.StartupPath & "\Images") Then
            Else
                System.IO.Directory.CreateDirectory(System.Windows.Forms.Application.StartupPath & "\Images")
            End If
            Dim DMain As String = System.Windows.Forms.Application.StartupPath & "\Images\"
            Dim FS As New Scripting.FileSystemObjectClass
            FS.CopyFile(TxtImageStamp.Text, DMain, True)
            FS = Nothing
            Dim PathSplit() As String = TxtImageStamp.Text.Split("\")
            Dim D As String = ""
            Dim I As Integer
            For I = 0 To PathSplit.Length - 1
                D = PathSplit(I)
            Next

            TxtImageStamp.Text = D
            FileDirectory = "\Images\" & D
            If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Images\" & TxtImageStamp.Text) Then
                PCBStamp.Image = System.Drawing.Image.FromFile(DMain & TxtImageStamp.Text)
            End If
            ' The same 153600-byte limit as the logo. A rejected stamp leaves
            ' OpenFileDialog2.FileName empty, so SAVERECORDSTAMP skips the stamp and the stored
            ' one is kept.
            If New System.IO.FileInfo(OpenFileDialog2.FileName).Length > 153600 Then
                PCBStamp.Image = Nothing
                OpenFileDialog2.FileName = ""
                MessageBox.Show(Clsmain.GetMsg("SelectImageSize"), Clsmain.GetMsg("HeaderRep"))
            End If
            D = DMain & D
            TxtImageStamp.Text = FileDirectory
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Marks the stamp for removal: "-1" makes SAVERECORDSTAMP write NULL on the next save.
    ''' </summary>
    Private Sub BtnClearStamp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearStamp.Click
        OpenFileDialog2.FileName = "-1"
        PCBStamp.Image = Nothing
    End Sub
End Class
