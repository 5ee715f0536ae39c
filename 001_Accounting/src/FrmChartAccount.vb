Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' The chart of accounts, opened from the journal entry (FrmAddAcc) to add a posting account under
''' a main account. The caller refills its account lists once the dialog closes.
''' </summary>
Public Class FrmChartAccount
    Dim Clsmain As New ClsClasses

    Private Sub FrmChartAccount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillTree()
    End Sub

    ''' <summary>
    ''' Builds the tree level by level, so each parent exists before its children are added.
    ''' </summary>
    Private Sub FillTree()
        TreeViewAccount.Nodes.Clear()
        Dim Root As TreeNode = TreeViewAccount.Nodes.Add("0", Clsmain.GetMsg("ChartAccountsN"))
        Root.Tag = "0"
        Try
            Dim Tb As New DataTable
            Dim Ad As New SqlDataAdapter("Select AccID,AccName,AccNameEng,MainAccountNo,MainOrSub from TreeAccount where AccID <>'0' Order By LevelAccount,AccID", SqlConstring)
            Ad.Fill(Tb)
            For Each Row As DataRow In Tb.Rows
                Dim Parent() As TreeNode = TreeViewAccount.Nodes.Find(Row("MainAccountNo").ToString, True)
                Dim Owner As TreeNodeCollection = If(Parent.Length > 0, Parent(0).Nodes, Root.Nodes)
                Dim Name As String = If(currentLanguage = "en-Us", Row("AccNameEng").ToString, Row("AccName").ToString)
                Dim Nod As TreeNode = Owner.Add(Row("AccID").ToString, Row("AccID").ToString & " - " & Name)
                Nod.Tag = Row("MainOrSub").ToString
            Next
        Catch ex As Exception
        End Try
        Root.Expand()
    End Sub

    ''' <summary>
    ''' A new account takes the next number among the chosen main account's children, or the
    ''' main account's number followed by 01 when it has none.
    ''' </summary>
    Private Sub TreeViewAccount_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewAccount.AfterSelect
        TxtParentNo.Text = e.Node.Name
        Dim cn As New SqlConnection(SqlConstring)
        Try
            cn.Open()
            Dim cmd As New SqlCommand("Select Max(AccID) from TreeAccount where MainAccountNo=@MainAccountNo", cn)
            cmd.Parameters.AddWithValue("@MainAccountNo", e.Node.Name)
            Dim MaxNo As String = cmd.ExecuteScalar().ToString
            If Val(MaxNo) > 0 Then
                TxtAccountNo.Text = Val(MaxNo) + 1
            Else
                TxtAccountNo.Text = e.Node.Name & "01"
            End If
        Catch ex As Exception
        End Try
        cn.Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Accounts are added under a main account only (MainOrSub 0 or the root).
        If TreeViewAccount.SelectedNode Is Nothing OrElse TreeViewAccount.SelectedNode.Tag.ToString = "True" OrElse TreeViewAccount.SelectedNode.Tag.ToString = "1" Then
            MessageBox.Show(Clsmain.GetMsg("TxtAccountNameN"), Clsmain.GetMsg("HeaderRepN"))
            TreeViewAccount.Focus()
            Exit Sub
        End If
        If TxtNameArb.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("TxtAccountNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Exit Sub
        End If
        If Clsmain.GetEnter4("TreeAccount", "AccID", "AccID", TxtAccountNo.Text).ToString <> "" Then
            MessageBox.Show(Clsmain.GetMsg("ReAccNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAccountNo.Focus()
            Exit Sub
        End If
        If TxtNameEng.Text.Trim = "" Then TxtNameEng.Text = TxtNameArb.Text
        Clsmain.SaveAcc(TxtAccountNo.Text, TxtNameArb.Text, TxtParentNo.Text, "True", TxtTaxNo.Text, TxtNameEng.Text, 0, 0)
        TxtNameArb.Text = ""
        TxtNameEng.Text = ""
        TxtTaxNo.Text = ""
        FillTree()
        Beep()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
