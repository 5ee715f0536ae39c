Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' The documents archived with a voucher or journal entry. The caller sets DocNoR (the entry
''' number) and FrmR (the kind of document: 1 journal entry, 2 payment, 3 receipt, 4 discount,
''' 7 promissory, 10 bank deposit) before showing it. There is no scanner here: a scanned or any
''' other document is attached from a file, which is copied into the archive folder the system
''' options keep (SettingSystem.PathArchiveDoc), under branch, financial year, kind and number.
''' </summary>
Public Class FrmScanerDoc
    Dim Clsmain As New Classes.ClsClasses
    Public DocNoR As String = ""
    Public FrmR As String = ""

    Private Sub FrmScanerDoc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillList()
    End Sub

    ''' <summary>
    ''' The folder of this document's files. With no archive path set, the program folder's
    ''' ArchiveDoc folder is used.
    ''' </summary>
    Function GetDocFolder() As String
        Dim Root As String = ""
        Try
            Using Con As New SqlConnection(SqlConstring)
                Using Cmd As New SqlCommand("Select PathArchiveDoc from SettingSystem", Con)
                    Con.Open()
                    Root = Cmd.ExecuteScalar() & ""
                End Using
            End Using
        Catch ex As Exception
        End Try
        If Root.Trim = "" Then Root = Path.Combine(Application.StartupPath, "ArchiveDoc")
        Return Path.Combine(Root, BranchID & "", FinancialID & "", FrmR & "", DocNoR & "")
    End Function

    Sub FillList()
        LstDocuments.Items.Clear()
        Try
            Dim Folder As String = GetDocFolder()
            If Not Directory.Exists(Folder) Then Exit Sub
            For Each FileName As String In Directory.GetFiles(Folder)
                LstDocuments.Items.Add(Path.GetFileName(FileName))
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the file into the document's folder, replacing an attached file of the same name.
    ''' </summary>
    Public Sub AddDocument(ByVal FileName As String)
        Dim Folder As String = GetDocFolder()
        Directory.CreateDirectory(Folder)
        File.Copy(FileName, Path.Combine(Folder, Path.GetFileName(FileName)), True)
        FillList()
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        Try
            If OpenFileDialog1.ShowDialog() = DialogResult.OK AndAlso OpenFileDialog1.FileName <> "" Then
                AddDocument(OpenFileDialog1.FileName)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Sub

    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        If LstDocuments.SelectedItem Is Nothing Then Exit Sub
        Try
            Process.Start(Path.Combine(GetDocFolder(), LstDocuments.SelectedItem.ToString))
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Sub

    Private Sub LstDocuments_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstDocuments.DoubleClick
        BtnOpen.PerformClick()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        If LstDocuments.SelectedItem Is Nothing Then Exit Sub
        If MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Try
            File.Delete(Path.Combine(GetDocFolder(), LstDocuments.SelectedItem.ToString))
        Catch ex As Exception
        End Try
        FillList()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
