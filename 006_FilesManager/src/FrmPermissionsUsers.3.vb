' Builds the two permission trees from the PermissionsList and PermissionsListHR tables, and runs
' the add and save cycle for a user record. The field X carries the mode between calls.
' BTNADDRECORD sets it to False and unlocks the inputs. BtnSave then runs Validations and,
' depending on X, either SAVERECORD or UPDATERECORD. Each of those calls a stored procedure,
' writes the permission rows, relocks the form through BTNENABLEDTRUE and refreshes the search
' list. ShowDataSuper and TreeTrue switch the tree checkboxes, depending on whether TxtType marks
' a type-0 user.
Imports System.Data.SqlClient
Imports Classes
Partial Public Class FrmPermissionsUsers
    Inherits System.Windows.Forms.Form

#Region "Select Add Delete Modify"

#Region "Select"

#End Region

#End Region

#Region "TreeView"

#Region "CheckTrue"

    ''' <summary>
    ''' Recursively attaches every row whose PerParent equals parentID under parentNode, then
    ''' descends with that row's PermissionsCode as the new parent. For example, a row with code 5
    ''' and parent 0 becomes "Node5" under the header, and rows with parent 5 nest beneath it. Each
    ''' level rescans the whole table, so sibling order follows the table's row order.
    ''' </summary>
    Public Sub CreateTreeView2(ByVal parentNode As TreeNodeCollection, ByVal parentID As Integer, ByVal mytab As DataTable)

        ' Any exception is caught and discarded, so a failure leaves the tree holding only the
        ' nodes added before it.
        Try

            For Each Dr As DataRow In mytab.Rows
                ' Rows with a null parent are never placed anywhere in the tree.
                If IsDBNull(Dr.Item("PerParent")) Then
                Else
                    If Convert.ToInt32(Dr.Item("PerParent")) = parentID Then
                        ' The key "Node" plus the code lets a node be found later by its
                        ' PermissionsCode.
                        Dim Nodename As String = "Node" & Dr.Item("PermissionsCode").ToString()

                        ' Only these two culture strings add nodes; under any other value of
                        ' currentLanguage the row is skipped along with its whole subtree.
                        If currentLanguage = "ar-Sa" Then
                            Dim childNodes As TreeNodeCollection
                            Dim perName As String = Dr.Item("PerName").ToString()

                            childNodes = parentNode.Add(Nodename, perName).Nodes

                            CreateTreeView2(childNodes, Convert.ToInt32(Dr.Item("PermissionsCode")), mytab)
                        ElseIf currentLanguage = "en-Us" Then

                            ' The English branch takes its caption from the Eng column instead of
                            ' PerName.
                            Dim perName As String = Dr.Item("Eng").ToString()
                            Dim childNodes As TreeNodeCollection
                            childNodes = parentNode.Add(Nodename, perName).Nodes

                            CreateTreeView2(childNodes, Convert.ToInt32(Dr.Item("PermissionsCode")), mytab)

                        End If

                    End If

                End If

            Next
        Catch ex As Exception

        End Try
    End Sub

    Sub FillList1()
        Dim Sql As String
        ' TypeO ordering fixes the sibling order, because the tree builder walks rows in table
        ' order.
        Sql = "Select * from PermissionsList  Order By TypeO"
        Dim oda As SqlDataAdapter = New SqlDataAdapter(Sql, SqlConstring)
        Dim odt As DataTable = New DataTable
        oda.Fill(odt)
        oda.Dispose()

        ' BeginUpdate suppresses redrawing while many nodes are added; EndUpdate must follow it or
        ' the tree stays frozen.
        TreeView1.BeginUpdate() ' Begin the Update
        TreeView1.Nodes.Clear()
        Dim Header01 As TreeNode

        ' The root's caption comes from Clsmain.GetMsg, and its key "Node0" matches parent id 0,
        ' under which all top-level permissions are attached.
        Header01 = TreeView1.Nodes.Add(Clsmain.GetMsg("PermissionUser"))

        Header01.ForeColor = Color.DarkOrange
        Header01.Name = "Node" & 0
        Header01.Checked = False

        ' Top-level permission rows are the ones with PerParent 0, matching the id passed here.
        CreateTreeView1(Header01.Nodes, 0, odt)

        TreeView1.EndUpdate() ' End the Update

        TreeView1.CollapseAll()

        ' After collapsing, only the header's direct children are visible.
        TreeView1.Nodes(0).Expand()

    End Sub
    Sub FillList2()
        Dim Sql As String
        ' Same build as FillList1, but for the HR permission table, TreeView2 and the recursive
        ' CreateTreeView2 above.
        Sql = "Select * from PermissionsListHR  Order By TypeO"
        Dim oda As SqlDataAdapter = New SqlDataAdapter(Sql, SqlConstring)
        Dim odt As DataTable = New DataTable
        oda.Fill(odt)
        oda.Dispose()

        TreeView2.BeginUpdate() ' Begin the Update
        TreeView2.Nodes.Clear()
        Dim Header01 As TreeNode

        Header01 = TreeView2.Nodes.Add(Clsmain.GetMsg("PermissionUser"))

        Header01.ForeColor = Color.DarkOrange
        Header01.Name = "Node" & 0
        Header01.Checked = False

        CreateTreeView2(Header01.Nodes, 0, odt)

        TreeView2.EndUpdate() ' End the Update
        TreeView2.CollapseAll()
        TreeView2.Nodes(0).Expand()

    End Sub

    ''' <summary>
    ''' Turns checkboxes on for all three trees and shows only each root's first level. Each tree
    ''' must already hold at least one node, or Nodes(0) throws.
    ''' </summary>
    Sub TreeTrue()

        TreeView1.CheckBoxes = True
        TreeView2.CheckBoxes = True
        TreeView1.CollapseAll()
        TreeView2.CollapseAll()
        TreeView1.Nodes(0).Expand()
        TreeView2.Nodes(0).Expand()
        TreeViewAccount.CheckBoxes = True
        TreeViewAccount.CollapseAll()
        TreeViewAccount.Nodes(0).Expand()
    End Sub

    ''' <summary>
    ''' For a type-0 user, every permission position is set to "1" in both strings, and the
    ''' permission controls are locked. Any other type gets the editable checkbox trees. The
    ''' function never assigns a return value.
    ''' </summary>
    Function ShowDataSuper() As String
        Try

            ' The text is compared with the integer 0 through VB conversion, so "0" matches.
            ' Non-numeric text throws, and the exception is swallowed by the empty Catch.
            If (Me.TxtType.Text = 0) Then
                Me.TxtPermssisonString.Text = "1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111"
                Me.TxtPermssisonStringHr.Text = "111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111"

                ' Deletion, status and group choice are disabled for this user type.
                Me.BtnDelete.Enabled = False
                Me.CmbStats.Enabled = False
                Me.CmbGroupName.Enabled = False
                ' Hiding the checkboxes shows the trees as read-only while keeping their nodes.
                TreeView1.CheckBoxes = False
                TreeView2.CheckBoxes = False
                TreeView1.CollapseAll()
                TreeView2.CollapseAll()
                TreeView1.Nodes(0).Expand()
                TreeView2.Nodes(0).Expand()
                TreeViewAccount.CheckBoxes = False
                TreeViewAccount.CollapseAll()
                TreeViewAccount.Nodes(0).Expand()

            Else
                TreeTrue()
            End If
        Catch ex As Exception

        End Try

    End Function

#End Region

#End Region

#Region "NewRecord"

    ''' <summary>
    ''' Enables each toolbar button from its own position in the current user's PermissionString, as
    ''' checked by ClsPer.HasPermission.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 91)
        BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 92)
        BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 93)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 94)

    End Sub

    ''' <summary>
    ''' Clears top-level TextBoxes and ComboBoxes, plus TextBoxes that sit directly on a TabPage
    ''' inside a top-level control. Controls nested any deeper, and ComboBoxes on tab pages, keep
    ''' their values.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each c In Me.Controls
            If TypeOf c Is System.Windows.Forms.TextBox Or TypeOf c Is System.Windows.Forms.ComboBox Then
                c.Text = ""
            End If
            For Each tctl As Control In c.Controls
                If TypeOf (tctl) Is TabPage Then
                    For Each tctl1 As Control In tctl.Controls
                        If TypeOf (tctl1) Is TextBox Then
                            With tctl1
                                .Text = ""
                            End With
                        End If
                    Next
                End If
            Next
        Next
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub

    ''' <summary>
    ''' Prepares the form for a new user. X = False makes Save insert rather than update.
    ''' </summary>
    Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        ' Must run before the field defaults are set, because it also re-enables every TextBox and
        ' ComboBox on the form.
        BtnEnableFalse()

        TxtUserNo.ReadOnly = False
        ' Proposes the next UserID from Clsmain.MaxRecord2. The field stays editable, so
        ' Validations rechecks that the ID is unused.
        TxtUserNo.Text = Clsmain.MaxRecord2("UsersData", "UserID")
        ' Type 1 makes the new user editable through the checkbox trees instead of the locked
        ' type-0 view.
        TxtType.Text = 1
        TreeTrue()
        ImportPer()
        TxtDiscountCash.Text = 0
        TxtDiscountCredit.Text = 0

        CmbStats.SelectedIndex = 0
        CmbGroupName.SelectedValue = 0
        CmbNameSalesman.SelectedValue = 0

        TabControl1.SelectedIndex = 0
        TxtUserArb.Focus()

    End Sub

#Region "Disable"

    ''' <summary>
    ''' Walks the control tree depth-first and disables every TextBox and ComboBox. The search
    ''' controls and the branch combo are re-enabled at each recursion level, so browsing stays
    ''' possible.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctl As Control In root.Controls
            EnableFalseTextBox(ctl)
            If TypeOf (ctl) Is TextBox Then
                With CType(ctl, TextBox)
                    .Enabled = False
                End With
            ElseIf TypeOf (ctl) Is ComboBox Then
                With CType(ctl, ComboBox)
                    .Enabled = False
                End With

            End If
        Next

        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
        CmbBranchName.Enabled = True
    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox for edit mode: all inputs are enabled, but CmbBranchName is
    ''' disabled while a record is being edited.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctl As Control In root.Controls
            EnableTrueTextBox(ctl)
            If TypeOf (ctl) Is TextBox Then
                With CType(ctl, TextBox)
                    .Enabled = True
                End With

            ElseIf TypeOf (ctl) Is ComboBox Then
                With CType(ctl, ComboBox)
                    .Enabled = True
                End With

            End If
        Next

        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
        CmbBranchName.Enabled = False
    End Sub
    ''' <summary>
    ''' Browse mode: Save and Undo are off, navigation and record buttons are on, and the inputs are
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
        BtnFinger.Enabled = True

        EnableFalseTextBox(Me)
    End Sub
    ''' <summary>
    ''' Edit mode: only Save and Undo stay active, so the user must finish or undo before doing
    ''' anything else.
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
        BtnFinger.Enabled = False
        EnableTrueTextBox(Me)
    End Sub

#End Region

#Region "Savee"

    ''' <summary>
    ''' Nothing is written unless every validation passes. X then chooses between insert (False) and
    ''' update (True).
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
    ''' Every check runs even after an earlier one fails, so several messages can appear in turn.
    ''' Focus ends on the last failing field, and the result is True only when all checks pass.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True
        Dim checkNo As Boolean = IsNumeric(TxtUserNo.Text)
        If (checkNo = False) Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtUserNo.Focus()
            Validations = False
        Else
        End If
        If TxtUserArb.Text = "" Then
            TabControl1.SelectedIndex = 0
            MessageBox.Show(Clsmain.GetMsg("TxtUserNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtUserArb.Focus()
            Validations = False
        Else
        End If
        ' Both password pairs are compared as typed. The second pair (TxtPassEdit and
        ' TxtPassCofiEdit) is saved as UserDocPassword.
        If TxtConfirmPassword.Text <> TxtPassword.Text Then
            TabControl1.SelectedIndex = 0
            MessageBox.Show(Clsmain.GetMsg("ConfirnPasswordN"), Clsmain.GetMsg("HeaderRepN"))
            TxtConfirmPassword.Focus()
            Validations = False
        Else
        End If
        If TxtPassEdit.Text <> TxtPassCofiEdit.Text Then
            TabControl1.SelectedIndex = 0
            MessageBox.Show(Clsmain.GetMsg("ConfirnPasswordDocN"), Clsmain.GetMsg("HeaderRepN"))
            TxtPassCofiEdit.Focus()
            Validations = False
        Else
        End If
        If TxtPassword.Text.Trim <> "" Then
        Else
            TabControl1.SelectedIndex = 0
            MessageBox.Show(Clsmain.GetMsg("EnterPasword"), Clsmain.GetMsg("HeaderRepN"))
            TxtPassword.Focus()
            Validations = False
        End If
        ' The duplicate-ID check applies only to inserts; an update keeps its existing ID.
        ' GetCount3 must return the string "0".
        If X = False Then
            If Clsmain.GetCount3("UsersData", "UserID", TxtUserNo.Text) = "0" Then
            Else
                TabControl1.SelectedIndex = 0
                MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtUserNo.Focus()
                Validations = False
            End If
        End If
        ' The name check passes the current UserID too, so an update can keep its own name.
        If Clsmain.GetCountNot5("UsersData", "UserName", TxtUserArb.Text, "UserID", TxtUserNo.Text) = "0" Then
        Else
            TabControl1.SelectedIndex = 0
            MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
            TxtUserArb.Focus()
            Validations = False
        End If
    End Function

    ''' <summary>
    ''' Inserts the user through the Insert_UsersData stored procedure. The connection is opened
    ''' outside the Try block, so an open failure is not shown through the message box below.
    ''' </summary>
    Sub SAVERECORD()
        Dim Con As New SqlConnection
        Con.ConnectionString = SqlConstring
        Con.Open()
        Dim CSR As SqlCommand
        CSR = New SqlCommand
        CSR.Connection = Con
        CSR.CommandType = CommandType.StoredProcedure

        Try
            CSR.CommandText = "Insert_UsersData"

            ' Parameters are filled by index below, so the order of these Add calls must match the
            ' index order that follows.
            CSR.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@UserName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@UserPassword", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@DiscountCash", SqlDbType.Int).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@DiscountCredit", SqlDbType.Int).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@NoActive", SqlDbType.Bit).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@TypeUser", SqlDbType.Int).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@MinuteWait", SqlDbType.Int).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@UserDocPassword", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            ' CInt relies on Validations having confirmed the text is numeric.
            CSR.Parameters(0).Value = CInt(TxtUserNo.Text)
            CSR.Parameters(1).Value = TxtUserArb.Text
            ' Both passwords are stored as the output of Encr_Descr_Class.Encrypt, never as typed.
            CSR.Parameters(2).Value = Encr_Descr_Class.Encrypt(TxtPassword.Text)
            ' Val turns empty or non-numeric text into 0 instead of throwing.
            CSR.Parameters(3).Value = Val(TxtDiscountCash.Text)
            CSR.Parameters(4).Value = Val(TxtDiscountCredit.Text)
            ' Status index 0 maps to NoActive = False, and any other index maps to True.
            If CmbStats.SelectedIndex = 0 Then
                CSR.Parameters(5).Value = False
            Else
                CSR.Parameters(5).Value = True
            End If
            CSR.Parameters(6).Value = TxtNotes.Text
            CSR.Parameters(7).Value = Val(TxtType.Text)
            CSR.Parameters(8).Value = Val(TxtMinNo.Text)

            CSR.Parameters(9).Value = Encr_Descr_Class.Encrypt(TxtPassEdit.Text)
            Dim iRowsAffected As Integer = CSR.ExecuteNonQuery()
            ' The action is logged through SaveAllTransfer before the row count is checked, so it
            ' is recorded even when no row was inserted.
            Clsmain.SaveAllTransfer("إضافة مستخدم", 6, 0, TxtUserNo.Text, 0)
            If iRowsAffected > 0 Then
                ' The permission rows are written only after the user row exists, and then the
                ' form returns to browse mode with the ID locked.
                INSERTPERMISSIONUSERS()
                INSERTPERMISSIONUSERSHR()
                TxtUserNo.ReadOnly = True
                BTNENABLEDTRUE()
                SearhUser()

            End If

        Catch ex As Exception
            ' Database errors are shown to the user, and the command and connection are still
            ' released afterwards.
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        CSR.Dispose()
        Con.Close()

    End Sub
#End Region

#Region "UpadateRecord"

    ''' <summary>
    ''' Sends the same ten parameters, in the same order, to Update_UsersData. Both passwords are
    ''' re-encrypted from the current text boxes on every save.
    ''' </summary>
    Sub UPDATERECORD()
        Dim Con As New SqlConnection
        Con.ConnectionString = SqlConstring
        Con.Open()
        Dim CSR As SqlCommand
        CSR = New SqlCommand

        CSR.Connection = Con
        CSR.CommandType = CommandType.StoredProcedure

        Try

            CSR.CommandText = "Update_UsersData"

            CSR.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@UserName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@UserPassword", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@DiscountCash", SqlDbType.Int).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@DiscountCredit", SqlDbType.Int).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@NoActive", SqlDbType.Bit).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@TypeUser", SqlDbType.Int).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@MinuteWait", SqlDbType.Int).Direction = ParameterDirection.Input
            CSR.Parameters.Add("@UserDocPassword", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            CSR.Parameters(0).Value = CInt(TxtUserNo.Text)
            CSR.Parameters(1).Value = TxtUserArb.Text
            CSR.Parameters(2).Value = Encr_Descr_Class.Encrypt(TxtPassword.Text)
            CSR.Parameters(3).Value = Val(TxtDiscountCash.Text)
            CSR.Parameters(4).Value = Val(TxtDiscountCredit.Text)
            If CmbStats.SelectedIndex = 0 Then
                CSR.Parameters(5).Value = False
            Else
                CSR.Parameters(5).Value = True
            End If
            CSR.Parameters(6).Value = TxtNotes.Text
            CSR.Parameters(7).Value = Val(TxtType.Text)
            CSR.Parameters(8).Value = Val(TxtMinNo.Text)
            CSR.Parameters(9).Value = Encr_Descr_Class.Encrypt(TxtPassEdit.Text)
            Dim iRowsAffected As Integer = CSR.ExecuteNonQuery()
            ' This is logged under the same SaveAllTransfer category as an insert, distinguished
            ' by the third argument (1 instead of 0).
            Clsmain.SaveAllTransfer("تعديل مستخدم", 6, 1, TxtUserNo.Text, 0)
            If iRowsAffected > 0 Then
                ' Permission rows are rewritten on every successful update, not only when the
                ' trees changed.
                INSERTPERMISSIONUSERS()
                INSERTPERMISSIONUSERSHR()
                BTNENABLEDTRUE()
                ' The selection is captured before the list is rebuilt. If the list comes back
                ' shorter (the edit no longer matches the search), the position is not restored.
                Dim index As Integer = LisBSearch.SelectedIndex
                SearhUser()

                If index < LisBSearch.Items.Count Then LisBSearch.SelectedIndex = index

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        CSR.Dispose()
        Con.Close()

    End Sub

#End Region

#End Region

#Region "CheckStringoPermissions"

    ''' <summary>
    ''' Returns False if any of the first eight characters, or the characters at positions 282, 423
    ''' or 463, is "1". For example, a string of zeros with "1" at position 282 gives False. The
    ''' string must be at least 464 characters long, or Substring throws.
    ''' </summary>
    Function CheckForAlphaCharacters(ByVal StringToCheck As String) As Boolean

        Dim RegularExpressionGood As Boolean = True

        Dim tString As String = StringToCheck.Substring(0, 8) + StringToCheck.Substring(282, 1) + StringToCheck.Substring(423, 1) + StringToCheck.Substring(463, 1)

        For intCounter As Integer = 0 To tString.Length - 1
            If tString(intCounter) = "1" Then
                RegularExpressionGood = False
                Exit For
            End If
        Next
        Return RegularExpressionGood
    End Function

    Function CheckForAlphaCharactersHr(ByVal StringToCheck As String) As Boolean

        Dim RegularExpressionGood As Boolean = True

        ' Only the first ten HR positions are examined, so the string needs at least ten
        ' characters.
        Dim tString As String = StringToCheck.Substring(0, 10)

        For intCounter As Integer = 0 To tString.Length - 1
            If tString(intCounter) = "1" Then
                RegularExpressionGood = False
                Exit For
            End If
        Next
        Return RegularExpressionGood
    End Function

#End Region

End Class
