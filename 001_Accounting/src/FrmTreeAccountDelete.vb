' Shows the chart of accounts as a checkbox tree and deletes the checked accounts. The tree is
' built one level at a time from TreeAccount, so a parent node exists before its children are
' attached. Checking a node also checks every node below it. When the tree loses focus, the
' checked IDs are gathered into the Sql field. The delete button then removes those IDs in reverse
' order, so children go before their parents, and it stops at the first failure.
Imports System.Data.SqlClient
Public Class FrmTreeAccountDelete
    Dim Clsmain As New Classes.ClsClasses
    Private Sub FrmTreeAccountDelete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ShowTree()
    End Sub

    ''' <summary>
    ''' Returns 0 if the query throws. On an empty table Max gives NULL, which becomes "", and
    ''' Val("") is 0, so the caller's level loop never runs.
    ''' </summary>
    Function GETMAXLEVEL()
        Try
            GETMAXLEVEL = 0
            Using cnn As New SqlConnection
            cnn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cnn
            cnn.Open()
            cmd.CommandText = "Select Max(LevelAccount) as LevelAccount from TreeAccount"
            Dim str As SqlDataReader = cmd.ExecuteReader
            If str.Read Then
                GETMAXLEVEL = str("LevelAccount").ToString
            End If
            str.Close()
            cnn.Close()
            End Using
        Catch ex As Exception
            Exit Function
        End Try
    End Function

    Private Sub FillGridSearch()
        Dim connection As SqlConnection = Nothing
        Try
            Dim command As SqlCommand
            connection = New SqlConnection()
            command = New SqlCommand()
            connection.ConnectionString = SqlConstring
            connection.Open()
            command = connection.CreateCommand()

            command.CommandType = CommandType.Text
            ' The same query is re-run once per level, so the table is scanned as many times as
            ' the highest level number.
            command.CommandText = "Select * from TreeAccount where AccID <>'0'"

            Dim MainAccN As String = 0
            Dim GroupID As String = 0
            ' The root is keyed "0", so level-1 rows whose MainAccountNo is 0 attach to it by the
            ' Find below.
            TreeViewAccount.Nodes.Add(GroupID, Clsmain.GetMsg("ChartAccountsN"), 0, 3).Tag = 0
            Dim node As TreeNode = TreeViewAccount.Nodes.Find(GroupID, True).GetValue(0)
            node.ForeColor = Color.Navy

            ' Levels are processed in ascending order, so a parent's key is in the tree before its
            ' children look it up; for example, 1101 under parent 11 is added only after 11
            ' itself.
            For Level As Integer = 1 To CInt(Val(GETMAXLEVEL()))
                Dim str As SqlDataReader
                str = command.ExecuteReader
                While str.Read()

                    Try

                        If str("LevelAccount") = Level Then
                            MainAccN = str("MainAccountNo")
                            GroupID = str("AccID")
                            Try
                                ' If no node has the parent's key, GetValue(0) throws and the
                                ' inner Catch skips the row without a message.
                                node = TreeViewAccount.Nodes.Find(MainAccN, True).GetValue(0)
                                If currentLanguage = "ar-Sa" Then
                                    ' The text " ID||Name" is later split on "|" by SetDgBundle1,
                                    ' which takes the first piece as the account ID.
                                    node.Nodes.Add(GroupID, " " & str("AccID") & "||" & str("AccName"), 0, 3).Tag = str("AccID")
                                ElseIf currentLanguage = "en-Us" Then
                                    node.Nodes.Add(GroupID, " " & str("AccID") & "||" & str("AccNameEng"), 0, 3).Tag = str("AccID")
                                End If
                                node = node.Nodes(GroupID)
                                ' The colour comes from MainFinalAccount: 0 is maroon, 1 is black
                                ' and 2 is dark green. Other values keep the default colour.
                                If Val(str("MainFinalAccount").ToString) = 0 Then
                                    node.ForeColor = Color.Maroon
                                ElseIf Val(str("MainFinalAccount").ToString) = 1 Then
                                    node.ForeColor = Color.Black
                                ElseIf Val(str("MainFinalAccount").ToString) = 2 Then
                                    node.ForeColor = Color.DarkGreen
                                End If

                            Catch ex As Exception

                            End Try
                        End If
                    Catch ex As Exception

                    End Try

                End While
                str.Close()

            Next
            connection.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If connection IsNot Nothing Then connection.Close()
        End Try

    End Sub
    Public Sub ShowTree()
        TreeViewAccount.CheckBoxes = True
        TreeViewAccount.Nodes.Clear()
        BuildTheTree(TreeViewAccount)
        TreeViewAccount.CollapseAll()
        ' Nodes(0) is the root added first in FillGridSearch, so only the top level stays visible.
        TreeViewAccount.Nodes(0).Expand()

    End Sub

    Public Sub BuildTheTree(ByRef TrVw As TreeView)
        Dim MainNode As New TreeNode
        FillGridSearch()
    End Sub

    ''' <summary>
    ''' Walks the tree depth-first. Only the children of the node passed in are tested, so the root
    ''' itself is never added to Sql.
    ''' </summary>
    Private Sub SetDgBundle1(ByVal nod As TreeNode)
        For Each chdNode As TreeNode In nod.Nodes
            If chdNode.Checked Then
                Dim BlordAllorestr As String = chdNode.Text
                strArr = BlordAllorestr.Split("|")
                ' IDs are added parent before child, giving e.g. "11,1101,1102," with a trailing
                ' comma; a parent is listed before its children.
                Sql += "" & strArr(0).Trim & ","
            End If
            SetDgBundle1(chdNode)
        Next
    End Sub


    Private Sub TreeViewAccount_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewAccount.AfterCheck
        For Each chdNode As TreeNode In e.Node.Nodes
            ' Setting Checked raises AfterCheck again for each child, so the state cascades down
            ' through all descendants.
            chdNode.Checked = e.Node.Checked
        Next
    End Sub

    Private Sub TreeViewAccount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeViewAccount.LostFocus
        ' Sql is rebuilt from scratch on each focus loss. Clicking the delete button moves focus,
        ' so the list is current before BtnCopyAcc_Click reads it.
        Sql = ""
        For Each Node As TreeNode In TreeViewAccount.Nodes
            SetDgBundle1(Node)
        Next
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Enter is turned into Tab, so it moves focus to the next control. The function returns
        ' False, so normal key processing still continues.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function


    Private Sub BtnCopyAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCopyAcc.Click

        ' The trailing comma leaves an empty last element, which the loop below skips.
        AccALL = Sql.Split(",")

        If Sql <> "" Then

            Dim st As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3, MessageBoxOptions.RightAlign)
            ' 6 is the numeric value of DialogResult.Yes. Answering No still reaches Me.Close.
            If st = 6 Then

                DeleteFailed = False
                ' Going backwards deletes children first; for example, "11,1101,1102," is
                ' processed as 1102, 1101, then 11, so 11 has no children left when its turn
                ' comes.
                For i = AccALL.Length - 1 To 0 Step -1
                    If AccALL(i).ToString <> "" Then
                        Call DELETEDRECORD(AccALL(i).ToString, Clsmain.GetMainNo(AccALL(i).ToString))
                        ' On a failure the form stays open, and any IDs not yet processed are left
                        ' alone.
                        If DeleteFailed Then Exit Sub
                    End If
                Next
            End If

            Me.Close()
        End If

    End Sub
    Dim strArr As String()
    ''' <summary>
    ''' Holds the comma-separated IDs that the LostFocus handler writes and the delete button reads.
    ''' </summary>
    Dim Sql As String = ""
    Dim AccALL As Array
    ''' <summary>
    ''' Set by DELETEDRECORD when a delete throws, so the caller's loop can stop.
    ''' </summary>
    Dim DeleteFailed As Boolean = False
    Sub DELETEDRECORD(ByRef AccID As String, ByRef AccMainID As String)
        Dim cnn As SqlConnection = Nothing
        Try
            ' The delete runs only when GetCount3 on MainAccountNo for this ID yields 0. Otherwise
            ' the account is silently skipped.
            If Val(Clsmain.GetCount3("TreeAccount", "MainAccountNo", AccID)) = 0 Then
                Dim com As SqlCommand
                cnn = New SqlConnection
                cnn.ConnectionString = SqlConstring
                cnn.Open()
                com = New SqlCommand
                com.Connection = cnn
                com.CommandType = CommandType.StoredProcedure
                com.Parameters.Clear()
                com.CommandText = "Delete_CardAcc"
                com.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                com.Parameters.Add("@FinancialID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

                com.Parameters(0).Value = AccID
                com.Parameters(1).Value = FinancialID
                Dim RCount As Integer = com.ExecuteNonQuery()

                ' The follow-up update and log entry run only when the stored procedure reports
                ' affected rows.
                If RCount > 0 Then
                    Call Clsmain.UpadteMainAccNo(AccID, AccMainID)
                    Call Clsmain.SaveAllTransfer("حذف حساب", 9, 2, AccID, 0)
                End If
                com.Dispose()
                cnn.Close()
            End If
        Catch ex As Exception
            ' The exception is caught here instead of propagating, so this flag is the only way
            ' the caller learns of the failure.
            DeleteFailed = True
            MessageBox.Show(ex.Message)
            Exit Sub
        Finally
            If cnn IsNot Nothing Then cnn.Close()
        End Try
    End Sub

    Private Sub TreeViewAccount_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewAccount.AfterSelect

    End Sub
End Class
