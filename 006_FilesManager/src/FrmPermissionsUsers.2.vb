' Sets up a permissions form: on load it fills the branch and user-group combos, mirrors the
' layout for English, reads the logged-in user's permission string for the current branch, and
' builds a checkbox tree of accounts from the TreeAccount table. Checking a tree node checks or
' unchecks all of its descendants. When the tree loses focus, the account IDs of every checked
' node are gathered into the comma-separated PermissionStringAcc. Other helpers fill the
' branch-dependent combos, disable the editing buttons when FYear is set, and build a permission
' tree recursively from a DataTable.
Imports System.Data.SqlClient
Imports Classes

Partial Public Class FrmPermissionsUsers
    Inherits System.Windows.Forms.Form

#Region "Permissions form"
    ''' <summary>
    ''' Any exception in this sequence shows its message and closes the form. With a language other
    ''' than "ar-Sa" or "en-Us", the branch combo is left unfilled.
    ''' </summary>
    Private Sub FrmPermissionsUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If currentLanguage = "ar-Sa" Then
                Clsmain.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaName", "BWCode", "BWType", 0, Me.CmbBranchName)
            ElseIf currentLanguage = "en-Us" Then
                Clsmain.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaNameEng", "BWCode", "BWType", 0, Me.CmbBranchName)
                ' Mirroring runs only for English, after the branch combo is filled.
                Call flipflop()
            End If
            Call FillGroupsName()
            CmbSearch.SelectedIndex = 1
            Sup = Clsmain.GetEnter4("UsersData", "TypeUser", "UserID", UserLoginID)
            ' Selecting BranchID needs the branch combo to be filled first, so the value can exist
            ' in its list.
            Me.CmbBranchName.SelectedValue = CInt(BranchID)
            Call SearhUser()
            '_______________________User Permission Logic____________________________________'
            PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
            Call SetThisFormPermissions()
            Call BTNENABLEDTRUE()
            Call FillList1()
            Call FillList2()
            Call ArchiveFiles()
            Call ShowTree()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the tree from empty, so repeated calls don't duplicate nodes. Only the root node
    ''' added by FillGridSearch is left expanded.
    ''' </summary>
    Public Sub ShowTree()
        Me.TreeViewAccount.CheckBoxes = True
        Me.TreeViewAccount.Nodes.Clear()
        BuildTheTree(Me.TreeViewAccount)
        Me.TreeViewAccount.CollapseAll()
        Me.TreeViewAccount.Nodes.Item(0).Expand()
    End Sub
    Public Sub BuildTheTree(ByRef TrVw As TreeView)
        Dim MyNode As New TreeNode
        Call FillGridSearch()
    End Sub
    ''' <summary>
    ''' Walks depth-first below nod, so nod itself is never collected. Node text has the form "
    ''' AccID||Name", and the trimmed part before the first '|' is prepended. For example, checking
    ''' " 101||Cash" and then " 102||Bank" gives "102,101,".
    ''' </summary>
    Private Sub SetDgBundleAcc(ByVal nod As TreeNode)
        Dim n1 As TreeNode
        For Each n1 In nod.Nodes
            If n1.Checked Then
                Dim s As String
                s = n1.Text
                Me.strArr = s.Split("|"c)

                PermissionStringAcc = "" + strArr(0).Trim() + "," + PermissionStringAcc

            End If
            SetDgBundleAcc(n1)
        Next
    End Sub
    ''' <summary>
    ''' Setting a child's Checked raises AfterCheck again for that child, which is how the change
    ''' cascades down to every level.
    ''' </summary>
    Private Sub TreeViewAccount_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewAccount.AfterCheck


        Dim tn As TreeNode
        For Each tn In e.Node.Nodes
            tn.Checked = e.Node.Checked
        Next
    End Sub
    Private Sub TreeViewAccount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeViewAccount.LostFocus
        ' Cleared first so the IDs are rebuilt from the current checks rather than appended to old
        ' ones.
        PermissionStringAcc = ""
        Dim n As TreeNode

        For Each n In TreeViewAccount.Nodes
            SetDgBundleAcc(n)
        Next

    End Sub
    ''' <summary>
    ''' Adds a root node with key "0", then adds accounts one level at a time, from 1 up to the
    ''' highest level. Each account is placed under the node whose key equals its MainAccountNo,
    ''' found anywhere in the tree. Parents sit at lower levels, so they already exist when their
    ''' children are added. A row whose parent is not found makes Find return an empty array, and
    ''' the silent Catch skips that row.
    ''' </summary>
    Private Sub FillGridSearch()
        Dim sqlConaction As New SqlConnection
        Try
            Dim savecommand As New SqlCommand
            Dim sqlreader As SqlDataReader
            Dim NodeMain As TreeNode
            Dim NoVar1 As String
            Dim NoVar2 As String
            sqlConaction.ConnectionString = SqlConstring
            sqlConaction.Open()
            savecommand = sqlConaction.CreateCommand
            savecommand.CommandType = CommandType.Text
            savecommand.CommandText = "Select * from TreeAccount where AccID <>'0'"
            ' These are strings, so 0 becomes the key "0" that matches the root and top-level
            ' parents.
            NoVar1 = 0
            NoVar2 = 0
            TreeViewAccount.Nodes.Add(NoVar2, Clsmain.GetMsg("AccountActive"), 0, 3).Tag = 0
            NodeMain = CType(TreeViewAccount.Nodes.Find(NoVar2, True).GetValue(0), TreeNode)
            NodeMain.ForeColor = Color.Navy
            Dim NoStart As Integer = 1
            ' If GETMAXLEVEL fails it returns 0, the loop runs zero times, and only the root is
            ' shown.
            Dim NoEnd As Integer = GETMAXLEVEL()
            For NoInt As Integer = NoStart To NoEnd
                ' The full query runs once per level. Each reader must be closed before the next
                ' ExecuteReader on the same connection.
                sqlreader = savecommand.ExecuteReader()
                While sqlreader.Read
                    Try
                        If sqlreader("LevelAccount") = NoInt Then
                            NoVar1 = sqlreader("MainAccountNo")
                            NoVar2 = sqlreader("AccID")
                            Try
                                NodeMain = CType(TreeViewAccount.Nodes.Find(NoVar1, True).GetValue(0), TreeNode)

                                If currentLanguage = "ar-Sa" Then
                                    NodeMain.Nodes.Add(NoVar2, " " & sqlreader("AccID") & "||" & sqlreader("AccName"), 0, 3).Tag = sqlreader("AccID")
                                ElseIf currentLanguage = "en-Us" Then
                                    NodeMain.Nodes.Add(NoVar2, " " & sqlreader("AccID") & "||" & sqlreader("AccNameEng"), 0, 3).Tag = sqlreader("AccID")
                                End If
                                ' NodeMain moves to the new node, so the colour below applies to
                                ' it and not to its parent.
                                NodeMain = NodeMain.Nodes(NoVar2)

                                ' MainFinalAccount 0 gives maroon, 1 black and 2 dark green; any
                                ' other value keeps the default colour.
                                If Val(sqlreader("MainFinalAccount").ToString) = 0 Then
                                    NodeMain.ForeColor = Color.Maroon
                                ElseIf Val(sqlreader("MainFinalAccount").ToString) = 1 Then
                                    NodeMain.ForeColor = Color.Black
                                ElseIf Val(sqlreader("MainFinalAccount").ToString) = 2 Then
                                    NodeMain.ForeColor = Color.DarkGreen
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Catch ex As Exception
                    End Try
                End While
                sqlreader.Close()
            Next
            sqlConaction.Close()
        Catch ex As Exception
        Finally
            sqlConaction.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Returns the highest LevelAccount as read from the reader, or 0 if any step throws.
    ''' </summary>
    Function GETMAXLEVEL()
        Dim RetrunValue
        Try
            RetrunValue = 0
            Dim savecommand As SqlCommand
            Dim sqlConaction As New SqlConnection
            sqlConaction.ConnectionString = SqlConstring
            savecommand = New SqlCommand
            savecommand.Connection = sqlConaction
            sqlConaction.Open()
            savecommand.CommandText = "Select Max(LevelAccount) as LevelAccount from TreeAccount"
            Dim sqlreader As SqlDataReader = savecommand.ExecuteReader()
            If sqlreader.Read Then
                RetrunValue = sqlreader("LevelAccount").ToString
            End If
            sqlreader.Close()
            sqlConaction.Close()
        Catch Ex As Exception
        End Try
        Return RetrunValue
    End Function
    ''' <summary>
    ''' Reloads the salesman, cost-centre, fund and warehouse combos for the selected branch. The
    ''' transfer-branch combo lists every row with BWType=0, whatever branch is selected. The
    ''' selected value is put straight into the SQL text, and each combo's selection is reset to 0
    ''' afterwards.
    ''' </summary>
    Public Sub fillcombox()
        'فرع آخر
        Dim strsql As String = ""
        Dim ds As New DataSet
        strsql = "SELECT SalesManCode,SalName,SalNameEng FROM SalesManInfo where BranchID=" & Me.CmbBranchName.SelectedValue & ""
        Clsmain.filldataset(Me.CmbNameSalesman, ds, strsql, "2")
        Me.CmbNameSalesman.SelectedValue = 0
        strsql = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & Me.CmbBranchName.SelectedValue & ""
        Clsmain.filldataset(Me.CmbCostCenter, ds, strsql, "2")
        Me.CmbCostCenter.SelectedValue = 0
        strsql = "SELECT MDCode,MName,MNameEng FROM MainData where MBranchID=" & Me.CmbBranchName.SelectedValue & " AND MFrmValue=0"
        Clsmain.filldataset(Me.CmbFund, ds, strsql, "2")
        Me.CmbFund.SelectedValue = 0
        '_______________Warhouse____________________
        strsql = "SELECT WarehouseID,BWBrWaName,BWBrWaNameEng FROM ViewWarwHouseRelted where  BranchID=" & Me.CmbBranchName.SelectedValue & ""
        Clsmain.filldataset(Me.CmbWarehouseNAme, ds, strsql, "2")
        Me.CmbWarehouseNAme.SelectedValue = 0
        strsql = "SELECT BWCode,BWBrWaName,BWBrWaNameEng FROM BranchsAndWarehouse where BWType=0"
        Clsmain.filldataset(CmbTransferBranch, ds, strsql, "2")
        Me.CmbTransferBranch.SelectedValue = 0

    End Sub
    Sub FillGroupsName()
        Dim strsql As String = ""
        Dim ds As New DataSet

        ' Only groups with FrmValue=1 are listed.
        strsql = "SELECT GroupUserNo,GroupUserName,GroupUserNameEng FROM UsersGroups where FrmValue=1 "
        Clsmain.filldataset(Me.CmbGroupName, ds, strsql, "2")
        Me.CmbGroupName.SelectedValue = 0
    End Sub
    ''' <summary>
    ''' Mirrors horizontally only the controls inside TabPages that are direct children of the
    ''' form's top-level controls.
    ''' </summary>
    Public Sub flipflop()
        For Each controlX As Control In Me.Controls
            Dim controlY As Control
            For Each controlY In controlX.Controls

                If TypeOf controlY Is TabPage Then

                    Dim controlZ As Control
                    For Each controlZ In controlY.Controls

                        ' New left edge = tab width − (left + width). For example, a tab 500 wide
                        ' with a control at left 20 and width 100 moves the control to left 380.
                        controlZ.Location = New Point(CInt(Val(controlY.Width - (controlZ.Left + controlZ.Width))), controlZ.Top)
                    Next controlZ

                End If

            Next controlY

        Next controlX
    End Sub
    ''' <summary>
    ''' When FYear is True, the five editing buttons are disabled; nothing in this file enables them
    ''' again.
    ''' </summary>
    Public Sub ArchiveFiles()
        If FYear = True Then
            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Adds each row whose PerParent equals parentID under parentNode with key
    ''' "Node"+PermissionsCode, then recurses with that code as the new parent. Rows with a null
    ''' PerParent are never added. Every call scans the whole table, and any error is swallowed,
    ''' leaving the tree partly built.
    ''' </summary>
    Public Sub CreateTreeView1(ByVal parentNode As TreeNodeCollection, ByVal parentID As Integer, ByVal mytab As DataTable)
        Try
            Dim myrow As DataRow
            For Each myrow In mytab.Rows
                If (IsDBNull(myrow("PerParent")) = True) Then

                ElseIf Convert.ToInt32(myrow("PerParent")) = parentID Then

                    Dim this_ID As String = "Node" + myrow("PermissionsCode").ToString()
                    If (currentLanguage = "ar-Sa") Then
                        Dim Node_Name As String = myrow("PerName").ToString
                        Dim newparentNode As TreeNodeCollection = parentNode.Add(this_ID, Node_Name).Nodes
                        CreateTreeView1(newparentNode, Convert.ToInt32(myrow("PermissionsCode")), mytab)
                    ElseIf (currentLanguage = "en-Us") Then
                        Dim Node_Name As String = myrow("PerNameEng").ToString
                        Dim newparentNode As TreeNodeCollection = parentNode.Add(this_ID, Node_Name).Nodes
                        CreateTreeView1(newparentNode, Convert.ToInt32(myrow("PermissionsCode")), mytab)

                    End If

                End If
            Next
        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
