' Maintains user groups stored in the UsersGroups table. It lists the groups in LisBSearch, shows
' the selected group's names and two permission strings, and lets the user add, edit, delete and
' print groups. Each permission string is a run of digits in which the digit at 1-based position N
' holds the check state of the tree node named "NodeN". TreeView1 is tied to PermssisonString
' through TxtPermssisonString, and TreeView2 is tied to PermssisonStringHr through
' TxtPermssisonStringHr. Loading a group pushes its strings into the trees, checking nodes writes
' digits back into those text boxes, and Save sends the text boxes to the database.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports FilesManager.ModFilesvb
Imports Classes

Public Class FrmUsersGroups
    ''' <summary>
    ''' Shared helper used here for message text, lookups, the next record number, filling the list
    ''' and writing audit entries.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    Dim ClsPer As New ClsPermissions
    ''' <summary>
    ''' Mode flag read by BTNSAVEANDUPDATERECORD. BTNADDRECORD sets it to False, so Save inserts. It
    ''' starts as True and BTNUPDATERECORD sets it to True, so Save updates. Validations checks for
    ''' a duplicate number only while it is False.
    ''' </summary>
    Dim X As Boolean = True



    ''' <summary>
    ''' The order of these steps matters. BTNENABLEDTRUE first enables every button, and
    ''' SetThisFormPermissions then narrows that set. Both trees are built before the final
    ''' selection call, so ShowPer has nodes to mark. Any exception is swallowed, which can leave
    ''' the form only partly set up.
    ''' </summary>
    Private Sub FrmUsersGroups_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The Arabic layout is the designed one, so only English mirrors the controls.
            If currentLanguage = "ar-Sa" Then
            ElseIf currentLanguage = "en-Us" Then
                flipflop()
            End If

            FillData()
            ' Reads the PermssisonString column of UserDataPermission for the logged-in user and
            ' branch. The result feeds every HasPermission check on this form.
            PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
            Me.BTNENABLEDTRUE()
            SetThisFormPermissions()
            FillList1()
            FillList2()

            ' Runs after SetThisFormPermissions, so when FYear is True it overrides whatever
            ' buttons the permission codes enabled. Print and Exit stay available.
            ArchiveFiles()
            ' Re-shows the selected group now that both trees have nodes. Any selection change
            ' raised during FillData ran before the trees were built.
            Me.LisBSearch_SelectedIndexChanged(sender, e)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirrors horizontally only those controls that sit directly on a TabPage, where the TabPage
    ''' is itself a child of a top-level control. The new Left equals the page width minus the old
    ''' right edge. For example, with a page width of 500, Left 20 and Width 100, the new Left is
    ''' 380. Controls at other depths are not moved.
    ''' </summary>
    Public Sub flipflop()
        For Each ctl As Control In Me.Controls
            With ctl
            End With
            For Each sub_ctl As Control In ctl.Controls
                If TypeOf sub_ctl Is TabPage Then
                    For Each sub_sub_ctrl As Control In sub_ctl.Controls
                        With sub_sub_ctrl
                            .Location = New Point(Val(sub_ctl.Width - (sub_sub_ctrl.Left + sub_sub_ctrl.Width)), sub_sub_ctrl.Top)
                        End With
                    Next
                End If
            Next
        Next
    End Sub

    Public Sub ArchiveFiles()
        If FYear = True Then
            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub


#Region "Functions"

    ''' <summary>
    ''' Builds the tree recursively. For each row whose PerParent equals parentID, it adds a node
    ''' keyed "Node" plus PermissionsCode, then recurses with that code as the new parent. The first
    ''' call passes 0, which selects the top-level rows. The node key is what PermissionNum later
    ''' turns into a digit position. Precondition: parent links must not form a cycle, because the
    ''' recursion follows them without tracking visited rows.
    ''' </summary>
    Public Sub CreateTreeView1(ByVal parentNode As TreeNodeCollection, ByVal parentID As Integer, ByVal mytab As DataTable)
        Try
            For Each dr As DataRow In mytab.Rows
                ' Rows with a NULL parent never appear in the tree.
                If IsDBNull(dr.Item("PerParent")) Then Continue For
                If Convert.ToInt32(dr.Item("PerParent")) = parentID Then

                    Dim ParentNodeName As String = ("Node" & dr.Item("PermissionsCode").ToString)
                    ' The label column follows the UI language. Under any other language no node
                    ' is added, so none of that row's descendants are added either.
                    If currentLanguage = "ar-Sa" Then
                        Dim parent As String = dr.Item("PerName").ToString
                        Dim nodes = parentNode.Add(ParentNodeName, parent).Nodes
                        CreateTreeView1(nodes, Convert.ToInt32(dr.Item("PermissionsCode")), mytab)
                    ElseIf currentLanguage = "en-Us" Then
                        Dim parent As String = dr.Item("PerNameEng").ToString
                        Dim nodes = parentNode.Add(ParentNodeName, parent).Nodes
                        CreateTreeView1(nodes, Convert.ToInt32(dr.Item("PermissionsCode")), mytab)
                    End If

                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same walk as CreateTreeView1, used for the HR tree. Here the English label is read from the
    ''' column named Eng.
    ''' </summary>
    Public Sub CreateTreeView2(ByVal parentNode As TreeNodeCollection, ByVal parentID As Integer, ByVal mytab As DataTable)
        Try
            For Each dr As DataRow In mytab.Rows

                If IsDBNull(dr.Item("PerParent")) Then Continue For

                If Convert.ToInt32(dr.Item("PerParent")) = parentID Then

                    Dim ParentNodeName As String = ("Node" & dr.Item("PermissionsCode").ToString)
                    If currentLanguage = "ar-Sa" Then
                        Dim parent As String = dr.Item("PerName").ToString
                        Dim nodes = parentNode.Add(ParentNodeName, parent).Nodes
                        CreateTreeView2(nodes, Convert.ToInt32(dr.Item("PermissionsCode")), mytab)
                    ElseIf currentLanguage = "en-Us" Then
                        Dim parent As String = dr.Item("Eng").ToString

                        Dim nodes = parentNode.Add(ParentNodeName, parent).Nodes
                        CreateTreeView2(nodes, Convert.ToInt32(dr.Item("PermissionsCode")), mytab)

                    End If
                End If

            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds TreeView1 from PermissionsList. Ordering by TypeO fixes the order of siblings.
    ''' Clearing the nodes first means repeated calls do not duplicate them.
    ''' </summary>
    Public Sub FillList1()
        Dim sqlvr = "Select * from PermissionsList  Order By TypeO"
        Dim da As New SqlDataAdapter(sqlvr, SqlConstring)
        Dim dt As New DataTable
        da.Fill(dt)
        da.Dispose()

        ' BeginUpdate and EndUpdate suppress repainting while many nodes are added.
        Me.TreeView1.BeginUpdate()
        Me.TreeView1.Nodes.Clear()
        Dim ParentNode = Me.TreeView1.Nodes.Add(Clsmain.GetMsg("PermissionUser"))
        ParentNode.ForeColor = Color.DarkOrange
        ' The name "Node0" makes PermissionNum return 0. SetTreePer and SetPerStr treat 0 as "no
        ' digit", so the root never writes into the string.
        ParentNode.Name = "Node0"
        ParentNode.Checked = False
        CreateTreeView1(ParentNode.Nodes, 0, dt)
        Me.TreeView1.EndUpdate()
        ' Collapsing everything and then expanding the root leaves only the first level visible.
        TreeView1.CollapseAll()
        Me.TreeView1.Nodes(0).Expand()
    End Sub

    ''' <summary>
    ''' Same as FillList1, but builds TreeView2 from PermissionsListHR.
    ''' </summary>
    Public Sub FillList2()
        Dim sqlvr = "Select * from PermissionsListHR  Order By TypeO"
        Dim da As New SqlDataAdapter(sqlvr, SqlConstring)
        Dim dt As New DataTable
        da.Fill(dt)
        da.Dispose()

        Me.TreeView2.BeginUpdate()
        Me.TreeView2.Nodes.Clear()
        Dim ParentNode = Me.TreeView2.Nodes.Add(Clsmain.GetMsg("PermissionUser"))
        ParentNode.ForeColor = Color.DarkOrange
        ParentNode.Name = "Node0"
        ParentNode.Checked = False
        CreateTreeView2(ParentNode.Nodes, 0, dt)
        Me.TreeView2.EndUpdate()
        TreeView2.CollapseAll()
        Me.TreeView2.Nodes(0).Expand()

    End Sub

    ''' <summary>
    ''' Turns on checkboxes in both trees and resets their expansion, ready for a new group.
    ''' </summary>
    Public Sub TreeTrue()
        Me.TreeView1.CheckBoxes = True
        Me.TreeView2.CheckBoxes = True

        TreeView1.CollapseAll()
        TreeView2.CollapseAll()
        Me.TreeView1.Nodes(0).Expand()
        Me.TreeView2.Nodes(0).Expand()
    End Sub
    ''' <summary>
    ''' Each button is enabled only if the logged-in user's PermissionString grants the numeric code
    ''' passed with it.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Me.BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 817)
        Me.BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 818)
        Me.BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 819)
        Me.BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 820)

    End Sub

    ''' <summary>
    ''' Blanks TextBoxes and ComboBoxes that sit directly on the form. Inside tab pages it blanks
    ''' only TextBoxes, and only one level down. The loop variable is typed Object, so the Controls
    ''' and Text accesses are late-bound.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each ctl As Object In Me.Controls
            If TypeOf ctl Is TextBox Or TypeOf ctl Is ComboBox Then
                ctl.Text = ""
            End If
            For Each sub_ctl As Control In ctl.Controls
                If TypeOf sub_ctl Is TabPage Then
                    For Each sub_sub_ctrl As Control In sub_ctl.Controls
                        If TypeOf sub_sub_ctrl Is TextBox Then
                            With sub_sub_ctrl
                                .Text = ""
                            End With
                        End If
                    Next
                End If
            Next
        Next
    End Sub

#End Region

#Region "ADD RECORD"
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub


    ''' <summary>
    ''' Enters add mode. It sets X to False, clears the inputs, unlocks the number box and proposes
    ''' the next GroupUserNo taken from MaxRecord2. It then switches to the first tab with the
    ''' Arabic name box focused.
    ''' </summary>
    Sub BTNADDRECORD()
        X = False ' ===================Add New
        Me.CLEARDATA()
        Me.BtnEnableFalse()
        Me.TxtUserNo.ReadOnly = False
        Me.TxtUserNo.Text = Clsmain.MaxRecord2("UsersGroups", "GroupUserNo")
        TreeTrue()
        Me.TxtUserGArb.Focus()
        TabControl1.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Depth-first: it recurses into each child before testing the child's type, so TextBoxes and
    ''' ComboBoxes at any nesting depth are disabled.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctl As Control In root.Controls


            EnableFalseTextBox(ctl)
            If TypeOf ctl Is TextBox Then
                CType(ctl, TextBox).Enabled = False
            End If

            If TypeOf ctl Is ComboBox Then
                CType(ctl, ComboBox).Enabled = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mirror of EnableFalseTextBox that enables inputs at every depth.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctl As Control In root.Controls


            EnableTrueTextBox(ctl)
            If TypeOf ctl Is TextBox Then
                CType(ctl, TextBox).Enabled = True
            End If

            If TypeOf ctl Is ComboBox Then
                CType(ctl, ComboBox).Enabled = True
            End If
        Next
    End Sub


    ''' <summary>
    ''' Browse state: Save and Undo are off, the other buttons and the list are on, and every input
    ''' is disabled.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        Me.BtnUndo.Enabled = False
        Me.BtnSave.Enabled = False
        Me.BtnNew.Enabled = True
        Me.BtnEdit.Enabled = True
        Me.BtnExit.Enabled = True
        Me.BtnDelete.Enabled = True
        Me.BtnPrint.Enabled = True
        Me.LisBSearch.Enabled = True
        EnableFalseTextBox(Me)

    End Sub
    ''' <summary>
    ''' Editing state: only Save and Undo are on, the list is locked so the selection cannot change
    ''' mid-edit, and the inputs are enabled.
    ''' </summary>
    Private Sub BtnEnableFalse()
        Me.BtnSave.Enabled = True
        Me.BtnUndo.Enabled = True
        Me.BtnNew.Enabled = False
        Me.BtnEdit.Enabled = False
        Me.BtnExit.Enabled = False
        Me.BtnDelete.Enabled = False
        Me.BtnPrint.Enabled = False
        Me.LisBSearch.Enabled = False
        EnableTrueTextBox(Me)

    End Sub
#End Region


#Region "SAVE AND UPDATE"
    ''' <summary>
    ''' Nothing is written unless Validations passes. X then decides between an insert and an
    ''' update.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If (Validations()) Then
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
    ''' Fills the other language's name from the current one when the other is blank, so both name
    ''' columns get a value. For example, in the Arabic UI with the English box blank, the English
    ''' name becomes the Arabic text.
    ''' </summary>
    Sub TestLanguege()
        If currentLanguage = "ar-Sa" And TxtUserGEng.Text.Trim() = "" Then
            TxtUserGEng.Text = TxtUserGArb.Text
        ElseIf currentLanguage = "en-Us" And TxtUserGArb.Text.Trim() = "" Then
            TxtUserGArb.Text = TxtUserGEng.Text
        End If
    End Sub
    ''' <summary>
    ''' Most checks only set the flag to False and keep going, so several messages can appear in a
    ''' row. An empty name in the current language stops at once.
    ''' </summary>
    Function Validations() As Boolean
        TestLanguege()
        Dim ValidationsFlage As Boolean = True

        If Not IsNumeric(TxtUserNo.Text) Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtUserNo.Focus()
            ValidationsFlage = False
        Else

        End If

        If currentLanguage = "ar-Sa" Then
            If TxtUserGArb.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
                TxtUserGArb.Focus()
                ValidationsFlage = False
                ' Exit Function returns the function's default value, False, so an empty name
                ' fails validation.
                Exit Function
            End If
        ElseIf currentLanguage = "en-Us" Then
            If TxtUserGEng.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
                TxtUserGEng.Focus()
                ValidationsFlage = False
                Exit Function
            End If
        End If

        ' The duplicate-number check runs only when adding. GetCount3 returns a string, so the
        ' test compares it with "0".
        If X <> True Then
            If Clsmain.GetCount3("UsersGroups", "GroupUserNo", TxtUserNo.Text) = "0" Then
            Else
                TabControl1.SelectedIndex = 0

                MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtUserNo.Focus()
                ValidationsFlage = False
            End If
        End If

        If currentLanguage = "ar-Sa" Then
            ' A result other than "0" is treated as a name clash in the current language. The
            ' record number is passed alongside the name for the lookup.
            If Clsmain.GetCountNot5("UsersGroups", "GroupUserName", TxtUserGArb.Text, "GroupUserNo", TxtUserNo.Text) = "0" Then
            Else
                TabControl1.SelectedIndex = 0
                MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtUserGArb.Focus()
                ValidationsFlage = False
            End If
        ElseIf currentLanguage = "en-Us" Then
            If Clsmain.GetCountNot5("UsersGroups", "GroupUserNameEng", TxtUserGEng.Text, "GroupUserNo", TxtUserNo.Text) = "0" Then
            Else
                TabControl1.SelectedIndex = 0
                MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtUserGEng.Focus()
                ValidationsFlage = False
            End If
        Else

        End If

        Return ValidationsFlage
    End Function
    ''' <summary>
    ''' Inserts a new group. The connection opens before the Try block, so a failure to open is not
    ''' caught here. Parameters are filled by index, so their order must match the Add calls.
    ''' </summary>
    Sub SAVERECORD()
        Dim Sqlcon As New SqlClient.SqlConnection
        Sqlcon.ConnectionString = SqlConstring
        Sqlcon.Open()
        Dim Sqlcmd As New SqlClient.SqlCommand
        Sqlcmd.Connection = Sqlcon
        Sqlcmd.CommandType = CommandType.Text


        Dim RowsCount As Integer
        Try
            Sqlcmd.CommandText = "INSERT INTO UsersGroups(GroupUserNo,GroupUserName,GroupUserNameEng,PermssisonString,PermssisonStringHr,FrmValue) VALUES (@GroupUserNo,@GroupUserName,@GroupUserNameEng,@PermssisonString,@PermssisonStringHr,@FrmValue)"
            Sqlcmd.Parameters.Add("@GroupUserNo", SqlDbType.Int).Direction = ParameterDirection.Input
            Sqlcmd.Parameters.Add("@GroupUserName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Sqlcmd.Parameters.Add("@GroupUserNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Sqlcmd.Parameters.Add("@PermssisonString", SqlDbType.NText).Direction = ParameterDirection.Input
            Sqlcmd.Parameters.Add("@PermssisonStringHr", SqlDbType.NText).Direction = ParameterDirection.Input
            Sqlcmd.Parameters.Add("@FrmValue", SqlDbType.Int).Direction = ParameterDirection.Input

            ' IsNumeric accepts decimals, and CInt rounds them. For example, "7.6" is stored as 8.
            Sqlcmd.Parameters(0).Value = CInt(TxtUserNo.Text)
            Sqlcmd.Parameters(1).Value = TxtUserGArb.Text
            Sqlcmd.Parameters(2).Value = TxtUserGEng.Text

            ' An empty string means the tree was never touched. The group is then saved with every
            ' digit set to '1'.
            If TxtPermssisonString.Text = "" Then

                Sqlcmd.Parameters(3).Value = "111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111"

            Else
                Sqlcmd.Parameters(3).Value = TxtPermssisonString.Text
            End If

            If TxtPermssisonStringHr.Text = "" Then

                Sqlcmd.Parameters(4).Value = "111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111"

            Else
                Sqlcmd.Parameters(4).Value = TxtPermssisonStringHr.Text
            End If
            ' FrmValue 1 marks the rows that FillData lists and that the print query selects.
            Sqlcmd.Parameters(5).Value = 1
            RowsCount = Sqlcmd.ExecuteNonQuery()

            ' Writes an audit entry after the command, whether or not a row was affected. The
            ' third argument is 0 here, 1 in UPDATERECORD and 2 in DELETEDRECORD.
            Clsmain.SaveAllTransfer("إضافة مجموعة مستخدم", 223, 0, TxtUserNo.Text, "0")

            ' On success it locks the number, returns to browse state and reloads the list so the
            ' new group appears.
            If RowsCount > 0 Then
                Me.TxtUserNo.ReadOnly = True
                Me.BTNENABLEDTRUE()

                FillData()

            End If
        Catch Ex As Exception
            MessageBox.Show(Ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        Sqlcmd.Dispose()
        Sqlcon.Close()
    End Sub

    ''' <summary>
    ''' Updates the names and both permission strings of the row matched by GroupUserNo. FrmValue is
    ''' left unchanged.
    ''' </summary>
    Sub UPDATERECORD()
        Dim Sqlcon As New SqlClient.SqlConnection
        Sqlcon.ConnectionString = SqlConstring
        Sqlcon.Open()
        Dim Sqlcmd As New SqlClient.SqlCommand
        Sqlcmd.Connection = Sqlcon
        Sqlcmd.CommandType = CommandType.Text
        Dim RowsCount As Integer
        Dim S As Integer
        Try
            Sqlcmd.CommandText = "Update UsersGroups set GroupUserName=@GroupUserName,GroupUserNameEng=@GroupUserNameEng,PermssisonString=@PermssisonString,PermssisonStringHr=@PermssisonStringHr where GroupUserNo=@GroupUserNo"
            Sqlcmd.Parameters.Add("@GroupUserNo", SqlDbType.Int).Direction = ParameterDirection.Input
            Sqlcmd.Parameters.Add("@GroupUserName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Sqlcmd.Parameters.Add("@GroupUserNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Sqlcmd.Parameters.Add("@PermssisonString", SqlDbType.NText).Direction = ParameterDirection.Input
            Sqlcmd.Parameters.Add("@PermssisonStringHr", SqlDbType.NText).Direction = ParameterDirection.Input

            Sqlcmd.Parameters(0).Value = CInt(TxtUserNo.Text)
            Sqlcmd.Parameters(1).Value = TxtUserGArb.Text
            Sqlcmd.Parameters(2).Value = TxtUserGEng.Text
            ' Uses the same all-'1' default as SAVERECORD when the text box is empty.
            If TxtPermssisonString.Text = "" Then
                Sqlcmd.Parameters(3).Value = "111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111"
            Else
                Sqlcmd.Parameters(3).Value = TxtPermssisonString.Text
            End If

            If TxtPermssisonStringHr.Text = "" Then
                Sqlcmd.Parameters(4).Value = "111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111" _
                & "11111111111111111111111111111111111111111111111111111111111111111111111111111111"
            Else
                Sqlcmd.Parameters(4).Value = TxtPermssisonStringHr.Text
            End If
            RowsCount = Sqlcmd.ExecuteNonQuery()

            Clsmain.SaveAllTransfer("تعديل مجموعة مستخدم", 223, 1, TxtUserNo.Text, "0")

            If RowsCount > 0 Then
                Me.BTNENABLEDTRUE()
                ' Keeps the list index across the reload. Assigning it again raises
                ' SelectedIndexChanged, which reloads the edited group from the database.
                S = LisBSearch.SelectedIndex
                FillData()
                LisBSearch.SelectedIndex = S
            End If
        Catch Ex As Exception
            MessageBox.Show(Ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        Sqlcmd.Dispose()
        Sqlcon.Close()
    End Sub



#End Region

#Region "CheckForAlphaCharacters"

    ''' <summary>
    ''' Returns True only when none of the 0-based positions 0 to 7, 282, 423 and 463 holds '1'. The
    ''' string must have at least 464 characters, or Substring throws ArgumentOutOfRangeException.
    ''' For example, a string that starts with "00000001" returns False.
    ''' </summary>
    Public Function CheckForAlphaCharacters(ByVal StringToCheck As String) As Boolean
        Dim Valid As Boolean = True
        Dim Str As String
        Str = StringToCheck.Substring(0, 8)
        Str = Str & StringToCheck.Substring(282, 1)
        Str = Str & StringToCheck.Substring(423, 1)
        Str = Str & StringToCheck.Substring(463, 1)
        For i As Integer = 0 To Str.Length - 1
            If Str(i) = "1" Then
                Valid = False
                Exit For
            End If
        Next
        Return Valid
    End Function
    ''' <summary>
    ''' Returns True only when none of the first ten characters is '1'. Shorter input makes
    ''' Substring throw.
    ''' </summary>
    Public Function CheckForAlphaCharactersHr(ByVal StringToCheck As String) As Boolean
        Dim Valid As Boolean = True
        Dim Str As String
        Str = StringToCheck.Substring(0, 10)
        For i As Integer = 0 To Str.Length - 1
            If Str(i) = "1" Then
                Valid = False
                Exit For
            End If
        Next
        Return Valid
    End Function

#End Region


#Region "UPDATE RECORD"
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub


    ''' <summary>
    ''' Editing needs a group on screen. A user lacking code 581 must pass the PIN dialog, and a P
    ''' value of 0 cancels the edit. Only after that does X become True and the inputs open.
    ''' </summary>
    Sub BTNUPDATERECORD()
        If Me.TxtUserNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        If Not ClsPer.HasPermission(PermissionString, 581) Then

            Dim FrmConfimPasswordPIN As New Classes.FrmConfimPasswordPIN
            FrmConfimPasswordPIN.ShowDialog()
            If FrmConfimPasswordPIN.P = 0 Then
                Exit Sub
            End If
        End If

        X = True  'edit
        Me.BtnEnableFalse()

    End Sub
#End Region


#Region "UNDO RECORD"
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()

    End Sub
    ''' <summary>
    ''' Discards edits by reloading the list's selected group from the database. After an abandoned
    ''' New, the previously selected group comes back.
    ''' </summary>
    Sub BTNUNDORECORD()
        Me.BTNENABLEDTRUE()
        Me.TxtUserNo.ReadOnly = True
        Me.ShowGroupUsers(LisBSearch.SelectedValue)
    End Sub
#End Region


#Region "EXIT RECORD"

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub


#End Region

#Region "DELETE RECORD"
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub

#End Region

#Region "ProcessCmdKey"
    ''' <summary>
    ''' Maps keys to the same routines as the buttons. Each shortcut is gated on its button's
    ''' Enabled state, so it does nothing when the button could not be clicked. Enter is turned into
    ''' Tab to move focus. The function never assigns a result, so it returns False and every key
    ''' still goes through normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else

            End If
        End If

        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                Me.BTNPRINTED()
            Else

            End If
        End If

        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            Else

            End If
        End If


        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else

            End If
        End If
        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            Else

            End If
        End If


        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else

            End If
        End If

        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
            Else

            End If
        End If

    End Function

    ''' <summary>
    ''' Asks for confirmation, with No as the default button. Users lacking code 581 must then pass
    ''' the PIN dialog. Any exception from the delete shows only the generic NotDeleteN message.
    ''' </summary>
    Sub DELETEDRECORD()
        If Me.TxtUserNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Dim DELmassage1 As String
        DELmassage1 = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If DELmassage1 = vbYes Then

            If Not ClsPer.HasPermission(PermissionString, 581) Then
                Dim FrmConfimPasswordPIN As New Classes.FrmConfimPasswordPIN
                FrmConfimPasswordPIN.ShowDialog()
                If FrmConfimPasswordPIN.P = 0 Then
                    Exit Sub
                End If
            End If


            Dim sqlcon As New SqlClient.SqlConnection
            sqlcon.ConnectionString = SqlConstring
            sqlcon.Open()
            Dim sqlcmd As New SqlClient.SqlCommand
            sqlcmd.Connection = sqlcon
            sqlcmd.CommandType = CommandType.Text

            Dim RowsCount As Integer

            Try
                sqlcmd.CommandText = "Delete from dbo.UsersGroups  where  GroupUserNo =@GroupUserNo"
                ' The number is passed as text, and SQL Server converts it when comparing it with
                ' GroupUserNo.
                sqlcmd.Parameters.AddWithValue("@GroupUserNo", Me.TxtUserNo.Text)
                RowsCount = sqlcmd.ExecuteNonQuery()

                ' Logged as operation 2 even when no row matched.
                Clsmain.SaveAllTransfer("حذف مجموعة مستخدم", 223, 2, TxtUserNo.Text, "0")

                If RowsCount > 0 Then
                    FillData()
                End If
            Catch ex As Exception
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            sqlcmd.Dispose()
            sqlcon.Close()
        Else : Exit Sub
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Loads one group by number. If no row matches, the text boxes keep their previous values, and
    ''' ShowPer and ShowPerHr re-apply them. Errors are swallowed.
    ''' </summary>
    Public Function ShowGroupUsers(ByVal ValueID As String)
        Try
            Dim sqlcon As New SqlClient.SqlConnection
            sqlcon.ConnectionString = SqlConstring
            Dim sqlcmd As New SqlClient.SqlCommand
            sqlcmd.Connection = sqlcon

            Dim sqldr As SqlDataReader
            sqlcon.Open()
            sqlcmd.CommandText = "Select * from UsersGroups where GroupUserNo=@GroupUserNo "
            sqlcmd.Parameters.AddWithValue("@GroupUserNo", ValueID)
            sqldr = sqlcmd.ExecuteReader()
            If sqldr.Read() Then
                Me.TxtID.Text = sqldr("ID").ToString
                Me.TxtUserNo.Text = sqldr("GroupUserNo").ToString
                Me.TxtUserGArb.Text = sqldr("GroupUserName").ToString
                Me.TxtUserGEng.Text = sqldr("GroupUserNameEng").ToString
                ' Fitting the string to the configured length keeps later Mid lookups within range
                ' for every node number up to that length.
                Me.TxtPermssisonString.Text = GetLengthPer(sqldr("PermssisonString").ToString)
                Me.TxtPermssisonStringHr.Text = GetLengthPerHr(sqldr("PermssisonStringHr").ToString)

            End If
            sqldr.Close()
            sqlcon.Close()

            ShowPer()
            ShowPerHr()

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Pushes the stored string into TreeView1. An empty string becomes all zeros at the configured
    ''' length, which unchecks every node.
    ''' </summary>
    Sub ShowPer()
        Try

            If Me.TxtPermssisonString.Text <> "" Then
                AssignPermission(Me.TxtPermssisonString.Text)
            Else
                AssignPermission("0".PadLeft(ClsPer.PermissionStringLength, "0"))
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' HR counterpart of ShowPer, using PermissionStringLengthHR and TreeView2.
    ''' </summary>
    Sub ShowPerHr()
        Try


            If Me.TxtPermssisonStringHr.Text <> "" Then
                AssignPermissionHr(Me.TxtPermssisonStringHr.Text)
            Else
                AssignPermissionHr("0".PadLeft(ClsPer.PermissionStringLengthHR, "0"))
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The tree has only the Node0 root. SetTreePer handles all the real permission nodes beneath
    ''' it.
    ''' </summary>
    Private Sub AssignPermission(ByVal PermissionString As String)

        For Each Nod As TreeNode In TreeView1.Nodes
            SetTreePer(Nod, PermissionString)
        Next
    End Sub

    Private Sub AssignPermissionHr(ByVal PermissionString As String)

        For Each Nod As TreeNode In TreeView2.Nodes
            SetTreePerHr(Nod, PermissionString)
        Next
    End Sub
    ''' <summary>
    ''' Sets each descendant's check state from its digit, then recurses. When a Checked assignment
    ''' fires AfterCheck, NodesState cascades to that node's children and rewrites their digits in
    ''' the text box. The recursion that follows resets each child from the PermissionString
    ''' argument, so the final state matches that argument. A node numbered past the string's end
    ''' makes CInt("") throw, and the Catch then skips its remaining siblings.
    ''' </summary>
    Private Sub SetTreePer(ByVal nod As TreeNode, ByVal PermissionString As String)
        Try
            Dim PFMNum As Integer
            For Each Nod1 As TreeNode In nod.Nodes
                PFMNum = PermissionNum(Nod1)
                If PFMNum > 0 Then
                    ' Mid is 1-based. With "0110", Node2 reads "1" and is checked, while Node4
                    ' reads "0" and is unchecked.
                    If CInt(Mid(PermissionString, PFMNum, 1)) = 0 Then
                        Nod1.Checked = False
                    Else
                        Nod1.Checked = True
                    End If
                    SetTreePer(Nod1, PermissionString)
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same walk as SetTreePer, applied to TreeView2.
    ''' </summary>
    Private Sub SetTreePerHr(ByVal nod As TreeNode, ByVal PermissionString As String)
        Try
            Dim PFMNum As Integer
            For Each Nod1 As TreeNode In nod.Nodes
                PFMNum = PermissionNum(Nod1)
                If PFMNum > 0 Then
                    If CInt(Mid(PermissionString, PFMNum, 1)) = 0 Then
                        Nod1.Checked = False
                    Else
                        Nod1.Checked = True
                    End If
                    SetTreePerHr(Nod1, PermissionString)
                End If
            Next
        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Mid from character 5 drops the four-letter "Node" prefix, so "Node12" gives 12 and the root
    ''' "Node0" gives 0. A non-numeric suffix throws inside Try, and the function returns its
    ''' default value, 0.
    ''' </summary>
    Private Function PermissionNum(ByVal Nod As TreeNode) As Integer
        Try
            PermissionNum = CInt(Mid(Nod.Name, 5))
        Catch ex As Exception
        End Try
        Return PermissionNum
    End Function
    ''' <summary>
    ''' Writes this node's check state into its digit in TxtPermssisonString. An empty box starts
    ''' from all zeros, and the text is rewritten only when the digit actually changes. For example,
    ''' with "0000" and Node3 checked, the result is "0010".
    ''' </summary>
    Private Sub SetPerStr(ByVal nod As TreeNode)


        Try

            Dim Num As Integer
            Num = PermissionNum(nod)
            If Num > 0 Then
                ' This local X is the digit position. It hides the form-level mode flag inside
                ' this method.
                Dim X As Integer
                Dim PermissionString As String
                Dim Per As String
                X = PermissionNum(nod)

                Num = 0
                If nod.Checked = True Then Num = 1
                PermissionString = Me.TxtPermssisonString.Text
                If PermissionString = "" Then
                    PermissionString = "0".PadLeft(ClsPer.PermissionStringLength, "0")
                End If
                If Num <> CInt(Mid(PermissionString, X, 1)) Then
                    ' Splices one digit in place: the characters before position X, the new digit,
                    ' then everything after X.
                    Per = Mid(PermissionString, 1, X - 1) + Num.ToString + Mid(PermissionString, X + 1)
                    Me.TxtPermssisonString.Text = Per
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' HR counterpart of SetPerStr, writing into TxtPermssisonStringHr with the HR length.
    ''' </summary>
    Private Sub SetPerStrHR(ByVal nod As TreeNode)
        Try
            Dim Num As Integer

            Num = PermissionNum(nod)
            If Num > 0 Then
                Dim X As Integer
                Dim PermissionString As String
                Dim Per As String
                X = PermissionNum(nod)

                Num = 0
                If nod.Checked = True Then Num = 1
                PermissionString = Me.TxtPermssisonStringHr.Text
                If PermissionString = "" Then
                    PermissionString = "0".PadLeft(ClsPer.PermissionStringLengthHR, "0")
                End If
                If Num <> CInt(Mid(PermissionString, X, 1)) Then
                    Per = Mid(PermissionString, 1, X - 1) + Num.ToString + Mid(PermissionString, X + 1)
                    Me.TxtPermssisonStringHr.Text = Per
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Fits a stored string to PermissionStringLength. With a length of 10, "101" is padded to
    ''' "1010000000", and a 12-character string keeps its first 10 characters.
    ''' </summary>
    Function GetLengthPer(ByVal PerSa As String)
        Dim LenDiff, S As Integer
        LenDiff = 0
        S = 0
        If Len(PerSa) = ClsPer.PermissionStringLength Then
            PerSa = PerSa
        ElseIf Len(PerSa) > ClsPer.PermissionStringLength Then
            PerSa = PerSa.Substring(0, ClsPer.PermissionStringLength)
        ElseIf Len(PerSa) < ClsPer.PermissionStringLength Then
            LenDiff = ClsPer.PermissionStringLength - (Len(PerSa))
            For i = 1 To LenDiff
                PerSa = PerSa & "0"
            Next
        End If
        Return PerSa
    End Function

    ''' <summary>
    ''' Same as GetLengthPer, using PermissionStringLengthHR.
    ''' </summary>
    Function GetLengthPerHr(ByVal PerSa As String)
        Dim LenDiff, S As Integer
        LenDiff = 0
        S = 0
        If Len(PerSa) = ClsPer.PermissionStringLengthHR Then
            PerSa = PerSa
        ElseIf Len(PerSa) > ClsPer.PermissionStringLengthHR Then
            PerSa = PerSa.Substring(0, ClsPer.PermissionStringLengthHR)
        ElseIf Len(PerSa) < ClsPer.PermissionStringLengthHR Then
            LenDiff = ClsPer.PermissionStringLengthHR - (Len(PerSa))
            For i = 1 To LenDiff
                PerSa = PerSa & "0"
            Next
        End If
        Return PerSa
    End Function
    ''' <summary>
    ''' Fills the list with the name column for the current language and GroupUserNo as the value,
    ''' passing FrmValue and "1" as the filter pair.
    ''' </summary>
    Sub FillData()


        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("UsersGroups", "GroupUserName", "GroupUserNo", "FrmValue", "1", LisBSearch)
        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX6("UsersGroups", "GroupUserNameEng", "GroupUserNo", "FrmValue", "1", LisBSearch)

        End If

    End Sub
    ''' <summary>
    ''' Every selection change reloads that group's fields and tree checks. ShowGroupUsers catches
    ''' its own errors, so this Try adds no further handling.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ShowGroupUsers(LisBSearch.SelectedValue)
        Catch ex As Exception
        End Try

    End Sub
#Region "versions"

    ''' <summary>
    ''' AfterCheck fires for user clicks and for the programmatic changes made in SetTreePerHr and
    ''' NodesStateHr.
    ''' </summary>
    Private Sub TreeView2_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView2.AfterCheck
        NodesStateHr(e.Node, e.Node.Checked)
    End Sub
    Private Sub TreeView1_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterCheck
        NodesState(e.Node, e.Node.Checked)
    End Sub

    ''' <summary>
    ''' Recurses into grandchildren before setting each child, so the deepest nodes are set first.
    ''' Each child's Checked assignment can raise AfterCheck and repeat the cascade for its subtree.
    ''' Finally it records the node's own digit. For example, checking Node10 with children Node11
    ''' and Node12 sets digits 10 to 12 to '1'.
    ''' </summary>
    Private Sub NodesState(ByVal Nod As TreeNode, ByVal NodCheckValue As Boolean)
        If Nod.Nodes.Count > 0 Then
            For Each Nod_Child As TreeNode In Nod.Nodes
                NodesState(Nod_Child, NodCheckValue)
                Nod_Child.Checked = NodCheckValue
            Next
        End If
        SetPerStr(Nod)
    End Sub
    ''' <summary>
    ''' HR counterpart of NodesState, writing digits through SetPerStrHR.
    ''' </summary>
    Private Sub NodesStateHr(ByVal Nod As TreeNode, ByVal NodCheckValue As Boolean)
        If Nod.Nodes.Count > 0 Then
            For Each Nod_Child As TreeNode In Nod.Nodes
                NodesStateHr(Nod_Child, NodCheckValue)
                Nod_Child.Checked = NodCheckValue
            Next
        End If
        SetPerStrHR(Nod)
    End Sub

#End Region

    ''' <summary>
    ''' Accepts digits, Enter, Backspace and the NUL character, and swallows every other keypress.
    ''' </summary>
    Private Sub TxtUserNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtUserNo.KeyPress
        If Asc(e.KeyChar) <> CInt(Keys.Enter) AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> CInt(Keys.Back) AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Switches the input language to match the UI language when the Arabic name box gets focus.
    ''' </summary>
    Private Sub TxtUserArb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUserGArb.GotFocus
        If currentLanguage = "ar-Sa" Then
            SetKeyboardLanguage("ar-SA")
        ElseIf currentLanguage = "en-Us" Then
            SetKeyboardLanguage("en")


        End If

    End Sub

    Private Sub BtnPrint_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()

    End Sub
    ''' <summary>
    ''' Prints every FrmValue=1 group. The query returns, under the alias FrmValue, a count of users
    ''' whose UserDataPermission row has UserGroupID equal to the group number. The report file
    ''' comes from the startup folder and depends on the language; any other language leaves the
    ''' path empty. Errors are swallowed.
    ''' </summary>
    Function BTNPRINTED()

        Try
            Dim strSQL As String = ""


            '=================================

            Dim DSReport As New Reports.DSReport


            strSQL = "Select GroupUserNo,GroupUserName,GroupUserNameEng,(Select Count(*) from UsersData where UserID in (Select UserID from UserDataPermission where UserGroupID=UsersGroups.GroupUserNo)) as FrmValue from UsersGroups Where FrmValue=1"

            Dim rptstr As String = ""
            If currentLanguage = "ar-Sa" Then
                rptstr = Application.StartupPath & "\GroupUsers.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptstr = Application.StartupPath & "\GroupUsersEng.rpt"
            End If

            Dim clsrep As New Reports.ClsReport
            clsrep.SetvaluesForReport(strSQL, DSReport, rptstr, "UsersGroups")

            Dim FrmMainReport As New Reports.FrmMainReport
            FrmMainReport.Show()
        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' The English name box always switches to English input, whatever the UI language.
    ''' </summary>
    Private Sub TxtUserGEng_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUserGEng.GotFocus
        SetKeyboardLanguage("en")
    End Sub

    Private Sub TxtUserGEng_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtUserGEng.TextChanged

    End Sub
End Class
