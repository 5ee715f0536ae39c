Imports System.Data.SqlClient

''' <summary>
''' Account picker over the chart of accounts (TreeAccount). The caller may set Frmv before showing
''' it and reads AccNoR after it closes; the pick is also left in ModBaiscData.AccNoR, where the
''' basic-data forms read it. "0" means no account was picked.
''' </summary>
Public Class FrmTreeAccount
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' "1" lets only posting accounts (MainOrSub 1) be picked; "" lets any account be picked.
    ''' </summary>
    Public Frmv As String = ""
    Public AccNoR As String = "0"

    Private Sub FrmTreeAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AccNoR = "0"
        ModBaiscData.AccNoR = "0"
        FillTree()
    End Sub

    Sub FillTree()
        Try
            Dim SqlDapter As New SqlDataAdapter("Select AccID,MainAccountNo,AccName,AccNameEng,MainOrSub from TreeAccount where AccID<>'0' Order By AccID", SqlConstring)
            Dim Datatab As New DataTable
            SqlDapter.Fill(Datatab)
            SqlDapter.Dispose()
            ' Accounts grouped under their parent's number; top-level accounts carry MainAccountNo 0.
            ' MainAccountNo links must form a tree.
            Dim Children As New Dictionary(Of String, List(Of DataRow))
            For Each Row As DataRow In Datatab.Rows
                Dim Parent As String = Row("MainAccountNo").ToString
                If Not Children.ContainsKey(Parent) Then Children(Parent) = New List(Of DataRow)
                Children(Parent).Add(Row)
            Next
            TreeViewAccount.BeginUpdate()
            TreeViewAccount.Nodes.Clear()
            Dim MainNode As TreeNode = TreeViewAccount.Nodes.Add("0", Clsmain.GetMsg("ChartAccountsN"))
            MainNode.ForeColor = Color.DarkOrange
            CreateTreeView(MainNode.Nodes, "0", Children)
            TreeViewAccount.EndUpdate()
            ' Collapse first so only the root's direct children stay visible.
            TreeViewAccount.CollapseAll()
            MainNode.Expand()
        Catch ex As Exception
        End Try
    End Sub

    Sub CreateTreeView(ByVal ParentNodes As TreeNodeCollection, ByVal ParentID As String, ByVal Children As Dictionary(Of String, List(Of DataRow)))
        If Not Children.ContainsKey(ParentID) Then Exit Sub
        For Each Row As DataRow In Children(ParentID)
            Dim AccID As String = Row("AccID").ToString
            ' Only the exact culture name "ar-Sa" shows Arabic names; any other language shows English.
            Dim Name As String = If(currentLanguage = "ar-Sa", Row("AccName").ToString, Row("AccNameEng").ToString)
            Dim Node As TreeNode = ParentNodes.Add(AccID, AccID & " - " & Name)
            ' The tag says whether the account is a posting account (MainOrSub 1 or True).
            Node.Tag = (Row("MainOrSub").ToString = "1" OrElse Row("MainOrSub").ToString.ToLower = "true")
            If Not CBool(Node.Tag) Then Node.ForeColor = Color.Maroon
            CreateTreeView(Node.Nodes, AccID, Children)
        Next
    End Sub

    ''' <summary>
    ''' Takes the selected account and closes. The root and, with Frmv "1", main accounts are not
    ''' taken.
    ''' </summary>
    Sub ShowAccount()
        Dim Node As TreeNode = TreeViewAccount.SelectedNode
        If Node Is Nothing OrElse Node.Parent Is Nothing Then Exit Sub
        If Frmv = "1" AndAlso Not CBool(Node.Tag) Then Exit Sub
        AccNoR = Node.Name
        ModBaiscData.AccNoR = Node.Name
        Me.Close()
    End Sub

    Private Sub TreeViewAccount_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeViewAccount.NodeMouseDoubleClick
        TreeViewAccount.SelectedNode = e.Node
        ShowAccount()
    End Sub

    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            ShowAccount()
            Return True
        End If
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
