' Shows the chart of accounts as a checkable tree and passes the checked accounts, with
' FinancialID and BranchID, to Clsmain for saving. On load, ShowTree clears the tree and
' FillGridSearch fills it level by level from TreeAccount, up to the level that GETMAXLEVEL
' reports. Checking a node cascades to its descendants. When the tree loses focus, the checked
' account numbers are gathered into the Sql field, which the copy button splits and saves one at a
' time, so it uses the checks as they stood when the tree last lost focus.
Imports System.Data.SqlClient
Public Class FrmTreeAccountCopyBranch
    Dim Clsmain As New Classes.ClsClasses
    Dim strArr() As String
    ''' <summary>
    ''' Despite its name, Sql holds no query but the comma-separated checked account IDs, for
    ''' example "101,10102,", with a trailing comma.
    ''' </summary>
    Dim Sql As String = ""
    Dim AccALL As Array

    Public Sub New()
        InitializeComponent()
    End Sub



    Private Sub FrmTreeAccountCopyBranch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowTree()
    End Sub
    ''' <summary>
    ''' Returns 0 if the query fails or gives no row. For an empty table Max gives NULL, whose text
    ''' is "", and Val("") is 0, so no levels are loaded.
    ''' </summary>
    Public Function GETMAXLEVEL()
        Dim Cn As New SqlConnection
        Try
            GETMAXLEVEL = 0

            Cn.ConnectionString = SqlConstring
            Dim Cm As New SqlCommand
            Cm.Connection = Cn
            Cn.Open()
            Cm.CommandText = "Select Max(LevelAccount) as LevelAccount from TreeAccount"
            Dim Drd As SqlDataReader = Cm.ExecuteReader
            If Drd.Read = True Then
                GETMAXLEVEL = Drd("LevelAccount").ToString
            End If
            Drd.Close()
            Cn.Close()
        Catch ex As Exception
        Finally
            Cn.Close()
        End Try
    End Function
    Private Sub FillGridSearch()
        Dim Cn As New SqlConnection
        Try
            Dim Cm As New SqlCommand
            Cn.ConnectionString = SqlConstring
            Cn.Open()
            Cm = Cn.CreateCommand
            Cm.CommandType = CommandType.Text

            Cm.CommandText = "Select * from TreeAccount where AccID <>'0'"
            Dim ParentAcc As String = 0
            Dim AccID As String = 0
            Dim ParentNode As TreeNode
            Dim Node As TreeNode

            ' The root is keyed "0", so accounts whose MainAccountNo is 0 attach directly under
            ' it.
            Node = TreeViewAccount.Nodes.Add(AccID, Clsmain.GetMsg("ChartAccountsN"), 0, 3)
            Node.Tag = 0

            ParentNode = TreeViewAccount.Nodes.Find(AccID, True)(0)
            ParentNode.ForeColor = Color.Navy
            ' Re-reads the whole table once per level so every parent node exists before its
            ' children are added. With a maximum level of 3, the query runs three times.
            For ii As Integer = 1 To Val(GETMAXLEVEL())
                Dim Drd As SqlDataReader = Cm.ExecuteReader
                While Drd.Read
                    Try
                        If Drd("LevelAccount") = ii Then
                            ParentAcc = Drd("MainAccountNo")
                            AccID = Drd("AccID")
                            Try
                                ' If no node has the parent's key, Find returns an empty array and
                                ' indexing it throws. The catch then skips that account.
                                ParentNode = TreeViewAccount.Nodes.Find(ParentAcc, True)(0)
                                ' A node is added only for these two language codes.
                                If currentLanguage = "ar-Sa" Then
                                    ParentNode.Nodes.Add(AccID, " " & Drd("AccID") & "||" & Drd("AccName"), 0, 3).Tag = Drd("AccID")
                                ElseIf currentLanguage = "en-Us" Then
                                    ParentNode.Nodes.Add(AccID, " " & Drd("AccID") & "||" & Drd("AccNameEng"), 0, 3).Tag = Drd("AccID")
                                End If
                                ' MainFinalAccount values 0, 1 and 2 pick the colour, and any
                                ' other value leaves the default.
                                If Val(Drd("MainFinalAccount").ToString) = 0 Then
                                    ParentNode.Nodes(AccID).ForeColor = Color.Maroon
                                ElseIf Val(Drd("MainFinalAccount").ToString) = 1 Then
                                    ParentNode.Nodes(AccID).ForeColor = Color.Black
                                ElseIf Val(Drd("MainFinalAccount").ToString) = 2 Then
                                    ParentNode.Nodes(AccID).ForeColor = Color.DarkGreen
                                End If

                            Catch ex As Exception

                            End Try

                        End If
                    Catch
                    End Try
                End While
                Drd.Close()


            Next
            Cn.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Cn.Close()
        End Try
    End Sub
    Sub ShowTree()
        TreeViewAccount.CheckBoxes = True
        TreeViewAccount.Nodes.Clear()
        BuildTheTree(TreeViewAccount)

        TreeViewAccount.CollapseAll()
        ' Nodes(0) is the root added by FillGridSearch.
        TreeViewAccount.Nodes(0).Expand()

    End Sub


    Sub BuildTheTree(ByRef TrVw As TreeView)
        Dim objBinder As TreeNode = New TreeNode()
        FillGridSearch()
    End Sub
    ''' <summary>
    ''' Walks the tree depth-first and appends each checked child's ID. Text " 101||Cash" splits on
    ''' "|" into " 101", "" and "Cash", so the trimmed first part, "101", is added as "101,".
    ''' </summary>
    Private Sub SetDgBundle1(ByVal nod As TreeNode)
        Dim AccText As String
        For Each dn As TreeNode In nod.Nodes
            If dn.Checked Then
                AccText = dn.Text
                strArr = AccText.Split("|")
                Sql = Sql & "" & strArr(0).Trim() & ","
            End If

            SetDgBundle1(dn)
        Next
    End Sub
    ''' <summary>
    ''' Setting Checked on a child raises AfterCheck for it too, so the cascade reaches every level
    ''' below.
    ''' </summary>
    Private Sub TreeViewAccount_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewAccount.AfterCheck
        For Each dn As TreeNode In e.Node.Nodes
            dn.Checked = e.Node.Checked
        Next
    End Sub
    Private Sub TreeViewAccount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeViewAccount.LostFocus
        ' Cleared first so the list holds only the current checks. The top nodes are passed as
        ' parents, so the root's own check is never collected.
        Sql = ""
        For Each nod As TreeNode In TreeViewAccount.Nodes
            SetDgBundle1(nod)
        Next
    End Sub
    ''' <summary>
    ''' Turns Enter into Tab and closes on Escape. The function returns the default False, so keys
    ''' are still handled as usual.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function

    Private Sub BtnCopyAcc_Click(sender As System.Object, e As System.EventArgs) Handles BtnCopyAcc.Click
        Dim i As Integer
        ' Splitting "101,102," gives "101", "102" and a trailing "", which the check below skips.
        AccALL = Sql.Split(",")

        ' With nothing checked, nothing is saved and no message is shown.
        If Sql <> "" Then
            For i = 0 To AccALL.Length - 1
                If AccALL(i).ToString <> "" Then
                    Clsmain.SAVERECORDBALANCE(AccALL(i).ToString, FinancialID, BranchID, Clsmain.GetMainNo(AccALL(i).ToString))
                End If
            Next
            MessageBox.Show(Clsmain.GetMsg("FinishCopay"), Clsmain.GetMsg("HeaderRepN"))
        End If
    End Sub

    Private Sub TreeViewAccount_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewAccount.AfterSelect

    End Sub
End Class
