' Lets the user tick accounts in a checkbox tree of the chart of accounts and collects the ticked
' account IDs into the public SqlAcc string. On load, ShowTree clears the tree and BuildTheTree
' hands off to FillGridSearch, which reads the TreeAccount table once per account level so that
' parents exist before their children. Ticking a node cascades to its whole subtree through
' AfterCheck. Each time the tree loses focus, SqlAcc is rebuilt by walking every node, and the
' copy button then closes the form with SqlAcc still holding the result.
Imports Classes

Public Class FrmTreeAccountSelect
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Holds the ticked IDs as a quoted, comma-separated list that always ends in the seed '0'. For
    ''' example, ticking 11 and then 12 gives '12','11','0'.
    ''' </summary>
    Public SqlAcc As String = "'0'"
    Private Sub FrmTreeAccountSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
          Handles MyBase.Load
        SqlAcc = "'0'"
        ShowTree()
    End Sub
    ''' <summary>
    ''' Returns the highest LevelAccount as an untyped value. It stays 0 when the reader gets no row
    ''' or any exception is thrown.
    ''' </summary>
    Function GETMAXLEVEL()
        Try
            GETMAXLEVEL = 0
            Using cn As New SqlClient.SqlConnection
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = cn
            cn.Open()
            cmd.CommandText = "Select Max(LevelAccount) as LevelAccount from TreeAccount"
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader()
            If dr.Read Then
                GETMAXLEVEL = dr("LevelAccount").ToString
            End If
            dr.Close()
            cn.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Adds a root node with key "0", then makes one query pass per level from 1 to GETMAXLEVEL. On
    ''' pass k, only rows at level k are attached under the node whose key equals their
    ''' MainAccountNo, so a parent from level k-1 is already in the tree.
    ''' </summary>
    Private Sub FillGridSearch()
        Try
            Using cn As New SqlClient.SqlConnection
            Dim cmd As New SqlClient.SqlCommand
            cn.ConnectionString = SqlConstring
            cn.Open()
            cmd = cn.CreateCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "Select * from TreeAccount where AccID <>'0'"
            Dim MainNo As String = 0
            Dim AccNo As String = 0
            Dim Nnod As TreeNode
            Dim dr As SqlClient.SqlDataReader
            TreeViewAccount.Nodes.Add(AccNo, Clsmain.GetMsg("ChartAccountsN"), 0, 3).Tag = 0
            Nnod = TreeViewAccount.Nodes.Find(AccNo, True).GetValue(0)
            Nnod.ForeColor = Color.Navy
            For k As Integer = 1 To GETMAXLEVEL()
                ' Runs the same query again on every pass, because the reader must be closed
                ' before the next ExecuteReader on this connection.
                dr = cmd.ExecuteReader
                Do While dr.Read
                    Try
                        If dr("LevelAccount") = k Then
                            MainNo = dr("MainAccountNo")
                            AccNo = dr("AccID")
                            Try
                                ' If no node has this parent key, GetValue(0) throws and the inner
                                ' Catch skips the row. Any descendants of that row are then
                                ' skipped too.
                                Nnod = TreeViewAccount.Nodes.Find(MainNo, True).GetValue(0)
                                If currentLanguage = "ar-Sa" Then
                                    ' The node text has the form " ID||Name". SetDgBundle1 relies
                                    ' on this format to read the ID back. If the language is
                                    ' neither value, no child is added, and the lookup that
                                    ' follows yields Nothing and the row is skipped.
                                    Nnod.Nodes.Add(AccNo, " " & dr("AccID") & "||" & dr("AccName"), 0, 3).Tag = dr("AccID")

                                ElseIf currentLanguage = "en-Us" Then
                                    Nnod.Nodes.Add(AccNo, " " & dr("AccID") & "||" & dr("AccNameEng"), 0, 3).Tag = dr("AccID")

                                End If
                                Nnod = Nnod.Nodes(AccNo)


                                ' The colour goes on the added child node.
                                If Val(dr("MainFinalAccount").ToString) = 0 Then
                                    Nnod.ForeColor = Color.Maroon
                                ElseIf Val(dr("MainFinalAccount").ToString) = 1 Then

                                    Nnod.ForeColor = Color.Black
                                ElseIf Val(dr("MainFinalAccount").ToString) = 2 Then

                                    Nnod.ForeColor = Color.DarkGreen
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Catch ex As Exception
                    End Try

                Loop
                dr.Close()
            Next k
            cn.Close()
            End Using
        Catch ex As Exception
        End Try
    End Sub
    Public Sub ShowTree()
        ' Collapses the whole tree after building it, then expands only the root, so that the
        ' first level of accounts is visible.
        Me.TreeViewAccount.CheckBoxes = True
        Me.TreeViewAccount.Nodes.Clear()
        Me.BuildTheTree(Me.TreeViewAccount)
        TreeViewAccount.CollapseAll()
        If TreeViewAccount.Nodes.Count > 0 Then TreeViewAccount.Nodes(0).Expand()

    End Sub
    Public Sub BuildTheTree(ByRef TrVw As TreeView)
        Dim aTrNd As TreeNode
        aTrNd = New TreeNode()

        FillGridSearch()
    End Sub
    Dim strArr() As String
    ''' <summary>
    ''' Looks only at the children of nod, recursing depth-first, so the node passed in is never
    ''' itself added. Splitting " 12||Cash" on "|" gives " 12" first, which trims to 12. That ID is
    ''' prepended as '12', to SqlAcc.
    ''' </summary>
    Private Sub SetDgBundle1(ByVal nod As TreeNode)
        ' Start at the indicated node.
        For Each tn As TreeNode In nod.Nodes
            If tn.Checked = True Then
                ' Process this node.
                Dim myStr As String = tn.Text
                strArr = myStr.Split("|")
                SqlAcc = "'" & strArr(0).Trim & "'," & SqlAcc

            End If

            SetDgBundle1(tn)
        Next tn
    End Sub
    Private Sub TreeViewAccount_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewAccount.AfterCheck
        ' Setting Checked on each child raises AfterCheck for that child in turn, so a tick or
        ' untick spreads through every level below.
        For Each nod As TreeNode In e.Node.Nodes
            nod.Checked = e.Node.Checked
        Next nod
    End Sub
    ''' <summary>
    ''' SqlAcc is reset to the seed here, so each loss of focus rebuilds it from the checked IDs.
    ''' </summary>
    Private Sub TreeViewAccount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeViewAccount.LostFocus
        SqlAcc = "'0'"
        For Each nod As TreeNode In TreeViewAccount.Nodes

            SetDgBundle1(nod)
        Next nod
    End Sub
    ''' <summary>
    ''' Enter is turned into Tab so that focus moves to the next control, and Escape closes the
    ''' form. The function returns False, so the key is not marked as handled.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then
            Close()
        End If
    End Function

    Private Sub BtnCopyAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCopyAcc.Click

        ' SqlAcc is seeded with '0' on load and on each LostFocus rebuild, so once the form has
        ' loaded this test passes and the form closes.
        If SqlAcc <> "" Then
            Close()
        End If

    End Sub

    Private Sub TreeViewAccount_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewAccount.AfterSelect

    End Sub
End Class
