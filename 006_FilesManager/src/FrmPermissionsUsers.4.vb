Imports System.Data.SqlClient

Partial Public Class FrmPermissionsUsers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the sales/data permission row for the user in TxtUserNo and the branch in
    ''' CmbBranchName. It deletes the old row and inserts a new one inside a single transaction, so
    ''' the old row is never lost while the new one fails. If CheckForAlphaCharacters returns True
    ''' for TxtPermssisonString.Text, no insert runs, but the delete is still committed and the pair
    ''' is left with no row.
    ''' </summary>
    Public Sub INSERTPERMISSIONUSERS()
        Try
            Dim cnC As New SqlConnection
            cnC.ConnectionString = SqlConstring
            ' If opening the connection or starting the transaction throws, the outer Catch ends
            ' the method with no message and nothing written.
            cnC.Open()
            Dim cmdC As New SqlCommand
            cmdC.Connection = cnC
            Dim TR As SqlTransaction
            Dim n As Integer
            ' The delete and the insert both run on this one transaction. A failure anywhere in
            ' the inner Try rolls back the delete too.
            TR = cnC.BeginTransaction
            cmdC.Transaction = TR
            cmdC.CommandType = CommandType.Text
            Try
                cmdC.Parameters.Clear()
                cmdC.CommandText = "Delete from UserDataPermission where UserID=@UserID and BranchID=@BranchID"
                ' The ID is passed as text here, while the insert below types it as Int. Both
                ' refer to the same user.
                cmdC.Parameters.AddWithValue("@UserID", TxtUserNo.Text)
                cmdC.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
                n = cmdC.ExecuteNonQuery()
                ' The insert happens only when this check returns False. An empty permission
                ' string also reaches the insert, where the all-ones default below takes over.
                If Not CheckForAlphaCharacters(TxtPermssisonString.Text) Then
                    cmdC.CommandType = CommandType.Text
                    ' Clear is required because the delete already registered @UserID and
                    ' @BranchID. Adding them again with the same names would give duplicate
                    ' parameters.
                    cmdC.Parameters.Clear()
                    cmdC.CommandText = "INSERT INTO [dbo].[UserDataPermission]([UserID],[BranchID],[PermssisonString]" & _
                                       ",[SalesmanID],[PermssisonStringAcc],[CostCenterID],[WareHouseID],[CashierID],[BranchFromID]" & _
                                       ",[WarehouseFromID],[UserGroupID])VALUES(@UserID,@BranchID,@PermssisonString" & _
                                       ",@SalesmanID,@PermssisonStringAcc,@CostCenterID,@WareHouseID,@CashierID,@BranchFromID,@WarehouseFromID,@UserGroupID)"
                    ' Values are later assigned by index, so the order of these Add calls must
                    ' match the indexes 0 to 10 used below. Inserting a parameter in the middle
                    ' would shift every later value into the wrong column.
                    cmdC.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmdC.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmdC.Parameters.Add("@PermssisonString", SqlDbType.NText).Direction = ParameterDirection.Input
                    cmdC.Parameters.Add("@SalesmanID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmdC.Parameters.Add("@PermssisonStringAcc", SqlDbType.NText).Direction = ParameterDirection.Input
                    cmdC.Parameters.Add("@CostCenterID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmdC.Parameters.Add("@WareHouseID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmdC.Parameters.Add("@CashierID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmdC.Parameters.Add("@BranchFromID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmdC.Parameters.Add("@WarehouseFromID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmdC.Parameters.Add("@UserGroupID", SqlDbType.Int).Direction = ParameterDirection.Input
                    ' CInt throws on a non-numeric user number. The inner Catch then rolls back
                    ' the delete and shows the message.
                    cmdC.Parameters(0).Value = CInt(TxtUserNo.Text)
                    cmdC.Parameters(1).Value = CmbBranchName.SelectedValue
                    If TxtPermssisonString.Text = "" Then
                        ' An empty permission text is stored as a string made entirely of '1'
                        ' characters. Every position that the tree later reads with Mid then holds
                        ' '1', so every mapped node shows as checked.
                        cmdC.Parameters(2).Value = "1111111111111111111111111111111111111111111111111111111111111" & _
                                                    "1111111111111111111111111111111111111111111111111111111111" & _
                                                    "1111111111111111111111111111111111111111111111111111111111" & _
                                                    "1111111111111111111111111111111111111111111111111111111111" & _
                                                    "1111111111111111111111111111111111111111111111111111111111" & _
                                                    "1111111111111111111111111111111111111111111111111111111111" & _
                                                    "1111111111111111111111111111111111111111111111111111111111" & _
                                                    "1111111111111111111111111111111111111111111111111111111111" & _
                                                    "1111111111111111111111111111111111111111111111111111111111" & _
                                                    "1111111111111111111111111111111111111111111111111111111111" & _
                                                    "1111111111111111111111111111111111111111111111111111111111" & _
                                                    "1111111111111111111111111111111111111111111111111111111111" & _
                                                    "1111111111111111111111111111111111111111111111111111111111" & _
                                                    "1111111111111111111111111111111111111111111111111111111111"
                    Else
                        cmdC.Parameters(2).Value = TxtPermssisonString.Text
                    End If
                    cmdC.Parameters(3).Value = CmbNameSalesman.SelectedValue
                    ' The accounting permissions come from the PermissionStringAcc field, not from
                    ' a control. ShowUsersDetail fills that field from the previous row.
                    cmdC.Parameters(4).Value = PermissionStringAcc
                    cmdC.Parameters(5).Value = CmbCostCenter.SelectedValue
                    cmdC.Parameters(6).Value = CmbWarehouseNAme.SelectedValue
                    cmdC.Parameters(7).Value = Me.CmbFund.SelectedValue
                    cmdC.Parameters(8).Value = Me.CmbTransferBranch.SelectedValue
                    cmdC.Parameters(9).Value = Me.CmbTransferWarehouse.SelectedValue
                    cmdC.Parameters(10).Value = Me.CmbGroupName.SelectedValue
                    n = cmdC.ExecuteNonQuery()
                End If
                ' The commit covers both statements: the delete alone, or the delete and the
                ' insert together.
                TR.Commit()
            Catch ex As Exception
                ' The rollback restores the deleted row, and the exception text is shown under the
                ' HeaderRepN caption.
                TR.Rollback()
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            End Try

            ' This point is reached after both commit and rollback, because the inner Catch
            ' absorbs the exception.
            cmdC.Dispose()
            cnC.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same delete-then-insert pattern as INSERTPERMISSIONUSERS, but for the HR permission table.
    ''' The insert runs through the Insert_UsersDataPermissionHR stored procedure with only the
    ''' user, branch and permission string. The insert is skipped when the HR text is empty or when
    ''' CheckForAlphaCharactersHr returns True, yet the delete is still committed.
    ''' </summary>
    Public Sub INSERTPERMISSIONUSERSHR()
        Try
            Dim cnC As New SqlConnection
            cnC.ConnectionString = SqlConstring
            cnC.Open()
            Dim cmdC As New SqlCommand
            cmdC.Connection = cnC
            Dim n As Integer
            Dim TR As SqlTransaction
            TR = cnC.BeginTransaction
            cmdC.Transaction = TR
            cmdC.CommandType = CommandType.Text
            Try
            cmdC.Parameters.Clear()
            ' Removes the existing HR row for this user and branch first, so the procedure always
            ' inserts into an empty slot.
            cmdC.CommandText = "Delete from UserDataPermissionHR where UserID=@UserID and BranchID=@BranchID"
            cmdC.Parameters.AddWithValue("@UserID", TxtUserNo.Text)
            cmdC.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
            n = cmdC.ExecuteNonQuery()
            If TxtPermssisonStringHr.Text <> "" AndAlso Not CheckForAlphaCharactersHr(TxtPermssisonStringHr.Text) Then
                ' The command switches to stored-procedure mode. CommandText then holds the
                ' procedure name rather than SQL, and the parameters are bound by name to that
                ' procedure.
                cmdC.CommandType = CommandType.StoredProcedure
                cmdC.Parameters.Clear()
                cmdC.CommandText = "Insert_UsersDataPermissionHR"
                cmdC.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdC.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdC.Parameters.Add("@PermssisonString", SqlDbType.NText).Direction = ParameterDirection.Input
                ' CInt on a non-numeric user number throws. The inner Catch then rolls back the HR
                ' delete.
                cmdC.Parameters(0).Value = CInt(TxtUserNo.Text)
                cmdC.Parameters(1).Value = CmbBranchName.SelectedValue
                If TxtPermssisonStringHr.Text = "" Then
                    cmdC.Parameters(2).Value = "1111111111111111111111111111111111111111111111111111111111111" & _
                                                "1111111111111111111111111111111111111111111111111111111111" & _
                                                "1111111111111111111111111111111111111111111111111111111111" & _
                                                "1111111111111111111111111111111111111111111111111111111111" & _
                                                "1111111111111111111111111111111111111111111111111111111111" & _
                                                "1111111111111111111111111111111111111111111111111111111111" & _
                                                "1111111111111111111111111111111111111111111111111111111111" & _
                                                "1111111111111111111111111111111111111111111111111111111111" & _
                                                "1111111111111111111111111111111111111111111111111111111111" & _
                                                "1111111111111111111111111111111111111111111111111111111111" & _
                                                "1111111111111111111111111111111111111111111111111111111111" & _
                                                "1111111111111111111111111111111111111111111111111111111111" & _
                                                "1111111111111111111111111111111111111111111111111111111111" & _
                                                "1111111111111111111111111111111111111111111111111111111111" & _
                                                "1111111111111"
                Else
                    cmdC.Parameters(2).Value = TxtPermssisonStringHr.Text
                End If
                n = cmdC.ExecuteNonQuery()
            End If
            ' Commits either the delete alone or the delete plus the procedure call. On an
            ' exception, Rollback below restores the old HR row.
            TR.Commit()
            Catch ex As Exception
                TR.Rollback()
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            End Try
            cmdC.Dispose()
            cnC.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub

    ''' <summary>
    ''' Enters edit mode for the loaded user. A user must be selected first. Without permission 581
    ''' in PermissionString, the PIN confirmation dialog must return a nonzero P, otherwise editing
    ''' is cancelled before any state changes.
    ''' </summary>
    Public Sub BTNUPDATERECORD()
        If TxtUserNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Return
        End If
        If Not ClsPer.HasPermission(PermissionString, 581) Then
            Dim FP As New Classes.FrmConfimPasswordPIN
            FP.ShowDialog()
            If FP.P = 0 Then
                Exit Sub
            End If
        End If

        ' Editing is set before the buttons and data are refreshed, so code that runs during
        ' ShowDataSuper can see the form in edit mode.
        Editing = True
        BtnEnableFalse()
        ShowDataSuper()
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub

    ''' <summary>
    ''' Cancels editing by re-enabling the buttons, locking the user number, and reloading the user
    ''' selected in LisBSearch. Any unsaved field changes are overwritten by the stored data.
    ''' </summary>
    Public Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        TxtUserNo.ReadOnly = True
        ShowGroupUsers(CStr(LisBSearch.SelectedValue))
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub

    ''' <summary>
    ''' Turns Enter into a Tab keystroke to move between fields. Each function key runs its action
    ''' only while the matching button is enabled, so a shortcut can never bypass a disabled button.
    ''' The method returns False, so every key still goes on to normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled Then
                DELETEDRECORD()
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled Then
                BTNPRINTED()
            End If
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled Then
                BTNADDRECORD()
            End If
        End If
        If keyData = Keys.F6 Then
            If BtnUndo.Enabled Then
                BTNUNDORECORD()
            End If
        End If

        If keyData = Keys.F3 Then
            If BtnEdit.Enabled Then
                BTNUPDATERECORD()
            End If
        End If

        If keyData = Keys.F5 Then
            If BtnSave.Enabled Then
                BTNSAVEANDUPDATERECORD()
            End If
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled Then
                Close()
            End If
        End If

        Return False

    End Function

    ''' <summary>
    ''' Deletes a user only when the Clsmain.GetCount5 lookup on UsersData returns 0 for TypeUser
    ''' "0" and this UserID; otherwise NotDeleteN is shown. The user must also answer Yes and either
    ''' hold permission 581 or pass the PIN dialog.
    ''' </summary>
    Public Sub DELETEDRECORD()
        If TxtUserNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Return
        End If

        If Clsmain.GetCount5("UsersData", "TypeUser", CStr(0), "UserID", TxtUserNo.Text) = 0 Then
            ' MessageBox.Show returns a DialogResult. It is converted to Integer and then to a
            ' string, so the Yes answer (numeric value 6) becomes "6" and matches the comparison
            ' below.
            Dim a As String = CStr(CInt(MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)))
            If a = 6 Then
                If Not ClsPer.HasPermission(PermissionString, 581) Then
                    Dim FP As New Classes.FrmConfimPasswordPIN
                    FP.ShowDialog()
                    ' A P value of 0 from the PIN dialog means the confirmation failed, and the
                    ' deletion stops before any connection is opened.
                    If FP.P = 0 Then
                        Exit Sub
                    End If
                End If
            Else
                Exit Sub
            End If
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            cn.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            Dim n As Integer
            cmd.CommandType = CommandType.Text
            Try
                cmd.CommandText = "Delete from dbo.UsersData   where  UserID =@UserID"
                cmd.Parameters.AddWithValue("@UserID", TxtUserNo.Text)
                n = cmd.ExecuteNonQuery()
                ' The transfer log entry is written right after the delete and does not depend on
                ' n. If it throws, the message is NotDeleteN even though the row may already be
                ' gone, because no transaction is used here.
                Clsmain.SaveAllTransfer("حذف مستخدم", 6, ControlsType.Users, TxtUserNo.Text, CStr(0))
                ' The user list is refreshed only when a row was actually removed.
                If n > 0 Then
                    SearhUser()
                End If
            Catch ex As Exception
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try

            cmd.Dispose()
            cn.Close()
        Else
            MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Return
        End If

    End Sub

    ''' <summary>
    ''' Loads one UsersData row into the form, then fills the permission views that depend on it.
    ''' The order of the calls at the end matters: ShowUsersDetail sets TxtPermssisonString and
    ''' PermissionStringAcc, and ShowPer and AssignPermissionAcc read them afterwards. Any
    ''' exception, for example from CBool on a null NoActive, skips everything after the failing
    ''' line, including all the detail loaders.
    ''' </summary>
    Public Function ShowGroupUsers(ByVal ValueID As String)
        Try
            TxtPassword.PasswordChar = "*"c
            TxtConfirmPassword.PasswordChar = "*"c
            ' Runs before the query, so the form's own permission state is applied even when no
            ' row matches ValueID.
            SetThisFormPermissions()
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            cn.Open()
            cmd.CommandText = "select * from UsersData where UserID=@UserID "
            cmd.Parameters.AddWithValue("@UserID", ValueID)
            Dim reader As SqlDataReader = cmd.ExecuteReader
            If reader.Read Then
                TxtID.Text = reader("UID").ToString()
                TxtUserNo.Text = reader("UserID").ToString()
                TxtUserArb.Text = reader("UserName").ToString()
                ' Both the password and its confirmation receive the same decrypted value, so the
                ' pair matches while it is left unchanged. The document password pair follows the
                ' same rule.
                TxtPassword.Text = Classes.Encr_Descr_Class.Decrypt(reader("UserPassword").ToString())
                TxtConfirmPassword.Text = Classes.Encr_Descr_Class.Decrypt(reader("UserPassword").ToString())
                TxtPassEdit.Text = Classes.Encr_Descr_Class.Decrypt(reader("UserDocPassword").ToString())
                TxtPassCofiEdit.Text = Classes.Encr_Descr_Class.Decrypt(reader("UserDocPassword").ToString())
                TxtDiscountCash.Text = reader("DiscountCash").ToString
                TxtDiscountCredit.Text = reader("DiscountCredit").ToString
                TxtNotes.Text = reader("Notes").ToString
                TxtType.Text = reader("TypeUser").ToString
                ' NoActive is read as a string and converted with CBool. A true value selects
                ' index 1 of CmbStats, otherwise index 0.
                If CBool(reader("NoActive").ToString) Then
                    Me.CmbStats.SelectedIndex = 1
                Else
                    Me.CmbStats.SelectedIndex = 0

                End If

                ' Val yields 0 for empty or non-numeric text, so a missing MinuteWait shows as
                ' "0".
                TxtMinNo.Text = CStr(Val(reader("MinuteWait").ToString))


                ' BtnBrowse is hidden only when the user type evaluates to 0.
                If Val(TxtType.Text) = 0 Then
                    BtnBrowse.Visible = False
                Else
                    BtnBrowse.Visible = True
                End If
            End If
            ' The reader and connection are closed before the detail loaders run, and each loader
            ' opens its own connection.
            reader.Close()
            cmd.Dispose()
            cn.Close()
            ShowUsersDetail()
            ShowUsersDetailHR()
            ShowDataSuper()
            ShowPer()
            ShowPerHr()
            AssignPermissionAcc(PermissionStringAcc)
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Reads the UserDataPermission row for the selected branch and user. It fills the permission
    ''' text, the accounting list field and each combo box selection. When no row exists, it resets
    ''' them to a zero permission string and selection 0.
    ''' </summary>
    Public Function ShowUsersDetail()
        Try
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            cn.Open()
            cmd.CommandText = "select * from UserDataPermission where BranchID=@BranchID  and UserID=@UserID"
            cmd.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
            cmd.Parameters.AddWithValue("@UserID", TxtUserNo.Text)
            Dim reader As SqlDataReader = cmd.ExecuteReader
            If reader.Read Then
                ' The stored string passes through GetLengthPer before it is shown. ShowPer later
                ' reads each position of this text.
                TxtPermssisonString.Text = CStr(GetLengthPer(reader("PermssisonString").ToString()))
                PermissionStringAcc = reader("PermssisonStringAcc").ToString()
                ' A stored ID of "0" is mapped to the integer 0, the same value the Else branch
                ' uses, so "nothing chosen" looks the same whether the row exists or not.
                Me.CmbNameSalesman.SelectedValue = If(reader("SalesmanID").ToString() = "0", 0, reader("SalesmanID").ToString())
                CmbWarehouseNAme.SelectedValue = If(reader("WareHouseID").ToString() = "0", 0, reader("WareHouseID").ToString())
                CmbCostCenter.SelectedValue = If(reader("CostCenterID").ToString() = "0", 0, reader("CostCenterID").ToString())
                CmbFund.SelectedValue = If(reader("CashierID").ToString() = "0", 0, reader("CashierID").ToString())
                CmbTransferBranch.SelectedValue = If(reader("BranchFromID").ToString() = "0", 0, reader("BranchFromID").ToString())
                ' Called after CmbTransferBranch is set and before CmbTransferWarehouse, so the
                ' stored transfer warehouse is applied after whatever WarehouseTransfer does with
                ' the new branch.
                WarehouseTransfer()
                CmbTransferWarehouse.SelectedValue = If(reader("WarehouseFromID").ToString() = "0", 0, reader("WarehouseFromID").ToString())
                CmbGroupName.SelectedValue = If(reader("UserGroupID").ToString() = "0", 0, reader("UserGroupID").ToString())

            Else
                ' With no stored row, every position reads '0', so ShowPer unchecks every mapped
                ' node.
                TxtPermssisonString.Text = "000000000000000000000000000000000000000000000000000000000000000" & _
                                           "000000000000000000000000000000000000000000000000000000000000000" & _
                                           "000000000000000000000000000000000000000000000000000000000000000" & _
                                           "000000000000000000000000000000000000000000000000000000000000000" & _
                                           "000000000000000000000000000000000000000000000000000000000000000" & _
                                           "000000000000000000000000000000000000000000000000000000000000000" & _
                                           "000000000000000000000000000000000000000000000000000000000000000" & _
                                           "000000000000000000000000000000000000000000000000000000000000000"

                ' Every combo box falls back to value 0, matching how a stored "0" is mapped in
                ' the branch above.
                CmbCostCenter.SelectedValue = 0
                CmbWarehouseNAme.SelectedValue = 0
                CmbNameSalesman.SelectedValue = 0
                CmbFund.SelectedValue = 0
                CmbTransferBranch.SelectedValue = 0
                CmbTransferWarehouse.SelectedValue = 0
                CmbGroupName.SelectedValue = 0
            End If
            reader.Close()
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' HR counterpart of ShowUsersDetail. It reads only the permission string from
    ''' UserDataPermissionHR, passes it through GetLengthPerHr, and falls back to an all-zero string
    ''' when the user has no row for this branch.
    ''' </summary>
    Public Function ShowUsersDetailHR()
        Try
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            cn.Open()
            cmd.CommandText = "Select * from UserDataPermissionHR where BranchID=@BranchID  and UserID=@UserID"
            cmd.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
            cmd.Parameters.AddWithValue("@UserID", TxtUserNo.Text)
            Dim reader As SqlDataReader = cmd.ExecuteReader
            If reader.Read Then
                TxtPermssisonStringHr.Text = CStr(GetLengthPerHr(reader("PermssisonString").ToString()))
            Else
                TxtPermssisonStringHr.Text = "0000000000000000000000000000000000000000000000000000000000000000" & _
                                           "000000000000000000000000000000000000000000000000000000000000000" & _
                                           "000000000000000000000000000000000000000000000000000000000000000" & _
                                           "000000000000000000000000000000000000000000000000000000000000000" & _
                                           "000000000000000000000000000000000000000000000000000000000000000" & _
                                           "000000000000000000000000000000000000000000000000000000000000000" & _
                                           "000000000000000000000000000000000000000000000000000000000000000" & _
                                           "000000000000000000000000000000000000000000000000000000000000000" & _
                                           "00000000000000000000000000000000000000000000000000"

            End If
            reader.Close()
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Pushes TxtPermssisonString into TreeView1. An empty text is replaced by zeros padded to
    ''' ClsPer.PermissionStringLength, so every mapped node is unchecked rather than left in its
    ''' previous state.
    ''' </summary>
    Public Sub ShowPer()
        Try
            If TxtPermssisonString.Text <> "" Then
                Call AssignPermission(TxtPermssisonString.Text)
            Else
                Call AssignPermission(CStr(0).PadLeft(ClsPer.PermissionStringLength, "0"c))
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same as ShowPer for TreeView2, using TxtPermssisonStringHr and
    ''' ClsPer.PermissionStringLengthHR for the all-zero fallback.
    ''' </summary>
    Public Sub ShowPerHr()
        Try
            If TxtPermssisonStringHr.Text <> "" Then
                Call AssignPermissionHr(TxtPermssisonStringHr.Text)
            Else
                Call AssignPermissionHr(CStr(0).PadLeft(ClsPer.PermissionStringLengthHR, "0"c))
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only the descendants of each root node are assigned, because SetTreePer starts with the
    ''' children. The root nodes' own check state is left unchanged.
    ''' </summary>
    Private Sub AssignPermission(ByVal PermissionString As String)
        For Each nod As TreeNode In TreeView1.Nodes
            SetTreePer(nod, PermissionString)
        Next
    End Sub
    Private Sub AssignPermissionHr(ByVal PermissionString As String)
        For Each nod As TreeNode In TreeView2.Nodes
            SetTreePerHr(nod, PermissionString)
        Next
    End Sub
    ''' <summary>
    ''' Each root's descendants are set from the PermissionStringAcc field, which ShowUsersDetail
    ''' fills from the stored row.
    ''' </summary>
    Private Sub AssignPermissionAcc(ByVal PermissionString As String)
        For Each nod As TreeNode In TreeViewAccount.Nodes
            SetTreePerAcc(nod, PermissionStringAcc)
        Next
    End Sub
    ''' <summary>
    ''' Checks or unchecks each child from the character at its 1-based position, as given by
    ''' PermissionNum. For example, with "1010", a node numbered 3 reads "1" and is checked, and a
    ''' node numbered 2 reads "0" and is unchecked. The method recurses only under nodes with a
    ''' number above 0. A position past the end or a non-digit makes CInt throw, which ends the loop
    ''' for the remaining siblings.
    ''' </summary>
    Private Sub SetTreePer(ByVal nod As TreeNode, ByVal PermissionString As String)
        Try
            For Each chldnd As TreeNode In nod.Nodes
                Dim tagnum As Integer = PermissionNum(chldnd)
                If tagnum > 0 Then
                    If CInt(Mid(PermissionString, tagnum, 1)) = 0 Then
                        chldnd.Checked = False
                    Else
                        chldnd.Checked = True
                    End If
                    SetTreePer(chldnd, PermissionString)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same algorithm as SetTreePer, applied to the HR tree with the HR permission string.
    ''' </summary>
    Private Sub SetTreePerHr(ByVal nod As TreeNode, ByVal PermissionString As String)
        Try
            For Each chldnd As TreeNode In nod.Nodes
                Dim tagnum As Integer = PermissionNum(chldnd)
                If tagnum > 0 Then
                    If CInt(Mid(PermissionString, tagnum, 1)) = 0 Then
                        chldnd.Checked = False
                    Else
                        chldnd.Checked = True
                    End If
                    SetTreePerHr(chldnd, PermissionString)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Checks a node only when its Name exactly equals one of the comma-separated entries in
    ''' PermissionStringAcc. For example, "12,15" checks the nodes named 12 and 15 and unchecks all
    ''' others. An empty string unchecks everything. Unlike SetTreePer, it recurses into every
    ''' child.
    ''' </summary>
    Private Sub SetTreePerAcc(ByVal nod As TreeNode, ByVal PermissionStringR As String)
        Try
            For Each chldnd As TreeNode In nod.Nodes
                If PermissionStringR = "" Then
                    chldnd.Checked = False
                Else
                    ' The node is cleared first, so a node missing from the list ends up unchecked
                    ' even if it was checked before.
                    chldnd.Checked = False
                    Dim S As Array = PermissionStringAcc.Split(CType(",", Char))
                    For I As Integer = 0 To S.Length - 1
                        If chldnd.Name = S(I) Then
                            chldnd.Checked = True
                        End If
                    Next
                End If
                SetTreePerAcc(chldnd, PermissionStringR)
            Next
        Catch ex As Exception
        End Try
    End Sub

End Class
