''' <summary>
''' Loads the branch's cost-center rows from MainData, arranges them into a tree under a localized
''' root node, and lets the user pick one. Each row becomes a node named "Node" plus its MDCode,
''' nested under the node whose code equals the row's PerNo. Selecting a node stores the code part
''' of that name in CostNo. Double-click, Enter or F7 closes the form with that value kept, while
''' Escape clears it first.
''' </summary>
Public Class FrmTreeCostCenter
    ''' <summary>
    ''' Stays empty until a node is selected, and is reset to empty on Escape.
    ''' </summary>
    Public CostNo As String = ""
    Dim Clsmain As New Classes.ClsClasses
    Dim nod As String = ""
    Private Sub FrmTreeCostCenter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillList()
    End Sub

    Sub FillList()
        Dim Sqlstr As String = "select * from MainData where MFrmValue=5 and MBranchID=@BranchID"
        Dim SqlDapter As New SqlClient.SqlDataAdapter(Sqlstr, SqlConstring)
        SqlDapter.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
        Dim Datatab As New DataTable
        SqlDapter.Fill(Datatab)
        SqlDapter.Dispose()
     
        TreeViewAccount.BeginUpdate()
        TreeViewAccount.Nodes.Clear()
        Dim mainnode As System.Windows.Forms.TreeNode
        mainnode = TreeViewAccount.Nodes.Add(Clsmain.GetMsg("TreeCostCenter"))
        mainnode.ForeColor = Color.DarkOrange
        ' Named this way so the selection handler yields "0" for the root.
        mainnode.Name = "Node" & "0"
        mainnode.Checked = False
        ' Top-level rows are those whose PerNo is 0.
        CreateTreeView(mainnode.Nodes, 0, Datatab)

        TreeViewAccount.EndUpdate()
        TreeViewAccount.CollapseAll()
        ' Leaves only the first level of the tree visible.
        TreeViewAccount.Nodes(0).Expand()

    End Sub

    ''' <summary>
    ''' Scans the whole table once for each parent, adding every row whose PerNo matches parentID
    ''' and recursing with that row's MDCode as the new parent. A row whose PerNo is null or not
    ''' numeric is skipped, because errors are swallowed row by row.
    ''' </summary>
    Sub CreateTreeView(ByVal parentNode As TreeNodeCollection, ByVal parentID As Integer, ByVal mytab As DataTable)
        For Each xxx As DataRow In mytab.Rows
            Try
                If IsDBNull(xxx("PerNo")) Then Continue For
                If Convert.ToInt32(xxx("PerNo")) = parentID Then
                    Dim name As String = "Node" & xxx("MDCode").ToString
                    If currentLanguage = "ar-Sa" Then
                        Dim MNodename As String
                        MNodename = xxx("MName").ToString()

                        Dim nd As TreeNodeCollection = parentNode.Add(name, MNodename).Nodes

                        CreateTreeView(nd, Convert.ToInt32(xxx("MDCode")), mytab)

                    Else
                        Dim ENodename As String
                        ENodename = xxx("MNameEng").ToString()

                        Dim nd As TreeNodeCollection = parentNode.Add(name, ENodename).Nodes

                        CreateTreeView(nd, Convert.ToInt32(xxx("MDCode")), mytab)
                    End If
               
                End If
            Catch ex As Exception
            End Try
        Next xxx
    End Sub

    Private Sub TreeViewAccount_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewAccount.AfterSelect
        Try
            nod = TreeViewAccount.SelectedNode.Name.ToString
            ' Drops the four-letter "Node" prefix, so "Node17" gives "17".
            CostNo = Mid(nod, 5)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub TreeViewAccount_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeViewAccount.MouseDoubleClick
        ShowAccount()
    End Sub

    Sub ShowAccount()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Enter Then
            ShowAccount()
        End If
        If keyData = Keys.F7 Then
            ShowAccount()
        End If
        If keyData = Keys.Escape Then
            CostNo = ""
            Me.Close()
        End If
        ' Returning False lets every key continue through normal processing.
        Return False
    End Function

End Class
