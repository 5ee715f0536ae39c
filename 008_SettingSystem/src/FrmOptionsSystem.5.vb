' Handlers for a system options form: picking a folder for a backup, restricting several text
' boxes to numeric input, capping the sales tax value, and listing user databases on the
' configured SQL Server. The archive button passes the chosen folder to BackupBath. The database
' list depends on the shared AppTyp, DbPath and remote credential values being set beforehand.
Imports Classes
Imports Microsoft.Win32
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class FrmOptionsSystem
    Inherits System.Windows.Forms.Form

    Private Sub BtnArchive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnArchive.Click

        Try
            ' Only an OK result passes the chosen path to BackupBath, along with "1". Cancelling
            ' does nothing, and any exception is shown in a message box.
            Dim folderDialog As New FolderBrowserDialog

            With folderDialog
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = "c:\windows"
                .Description = Clsmain.GetMsg("SelectPlasecopyN")

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    BackupBath(.SelectedPath, "1")
                End If
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub TxtSalesTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSalesTax.KeyPress
        ' Digits (48–57), the period (46) and backspace (8) pass through. Any other key is marked
        ' handled and dropped, so typing "a" (97) has no effect.
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
            Exit Sub
        ElseIf (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8) Then
            Exit Sub
        End If
        e.Handled = True
    End Sub

    Private Sub TxtSalesTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSalesTax.Leave
        ' Val reads the leading number, so "150" resets to 0 while "100" or "12.5" stays.
        If Val(TxtSalesTax.Text) > 100 Then TxtSalesTax.Text = 0
    End Sub

    Private Sub BindDatabaseNames(ByVal SqlAuth As Boolean, ByVal cmbDataBase1 As Object)
        ListBoxNameDataBase.Items.Clear()
        ListBoxNameDataBase.Items.Remove(ListBoxNameDataBase.DisplayMember)
        Try
            Dim databaseCon = New SqlConnection

            ' AppTyp 0 uses Windows authentication and 1 uses the remote user and password. Any
            ' other value leaves the connection string empty, so Fill throws and the message box
            ' shows the error.
            If AppTyp = 0 Then
                databaseCon = New SqlConnection("Server=" & DbPath & ";DataBase=;Integrated Security=True;")
            ElseIf AppTyp = 1 Then
                databaseCon = New SqlConnection("Server=" & DbPath & ";DataBase=;User ID=" + UserIdRemote + ";Password=" + UserPasswordRemote + ";")
            End If

            Dim query As String = ""
            Dim data = New DataSet()
            Dim datadatabase As SqlDataAdapter
            Dim Sel As String = ""
            ' database_id > 4 skips the SQL Server system databases (master, tempdb, model, msdb).
            Sel = "SELECT * FROM sys.databases d WHERE d.database_id > 4 order by name"
            datadatabase = New SqlDataAdapter(Sel, databaseCon)
            data.Clear()
            ' Fill opens and closes the connection itself. Each row's name goes into the control
            ' passed as cmbDataBase1.
            datadatabase.Fill(data, "T")
            For i = 0 To data.Tables("T").Rows.Count - 1
                cmbDataBase1.Items.Add(data.Tables("T").Rows(i)("name"))
            Next
            datadatabase.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This is the same key filter as TxtSalesTax, shared by all four opening and closing boxes.
    ''' </summary>
    Private Sub TxtOpOne_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOpOne.KeyPress, TxtOpTwo.KeyPress, TxtCloOne.KeyPress, TxtCloTwo.KeyPress
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
            Exit Sub
        ElseIf (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8) Then
            Exit Sub
        End If
        e.Handled = True
    End Sub

    Private Sub TabPage7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage7.Click

    End Sub
End Class
