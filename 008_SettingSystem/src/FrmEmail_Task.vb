' Edits the mail-sending settings and the automatic-email flags for a fixed set of documents. On
' load, the first EmailSettings row fills the sender, user name and password boxes, with the
' stored password passed through Encr_Descr_Class.Decrypt. Once the form is shown, selected
' MainDataDefault rows are bound to DGVPOST, and each row header gets the name that matches
' currentLanguage. BtnOk stores the printer value, checks the user name against a few mail
' domains, and then writes the grid flags back. Only if that write succeeds does SAVERECORD
' replace the EmailSettings row and close the form, with AutoSaveFailed carrying the result
' between the two saves.
Imports BasicData
Imports System.Data.SqlClient
Imports Classes

Public Class FrmEmail_Task
    Dim cls As New ClsClasses
    Private AutoSaveFailed As Boolean
    ''' <summary>
    ''' Enter is sent on as a Tab keystroke so focus moves to the next control, and the key still
    ''' reaches the base handling. Escape closes the form and is consumed by returning True.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If (keyData = Keys.Escape) Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub FrmEmail_Task_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SelectDataEmail()
    End Sub
    ''' <summary>
    ''' Declared as a Function but returns no value. On any error the message is shown and the boxes
    ''' keep their previous text.
    ''' </summary>
    Function SelectDataEmail()
        Try
            Using Sql As New SqlClient.SqlConnection
            Sql.ConnectionString = SqlConstring
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Sql
            Sql.Open()
            Cmd.CommandText = "Select * from EmailSettings"
            Using dr As SqlClient.SqlDataReader = Cmd.ExecuteReader
            ' Only the first row returned is used. When the table is empty, all three boxes are
            ' cleared.
            If dr.Read Then
                TxtSender.Text = dr("SenderName").ToString
                TxtUserName.Text = dr("UserName").ToString
                TxtPassword.Text = Encr_Descr_Class.Decrypt(dr("Password").ToString)
            Else
                TxtSender.Text = ""
                TxtUserName.Text = ""
                TxtPassword.Text = ""
            End If
            dr.Close()
            End Using
            Sql.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    Private Sub FillData()
        Try

            For Each dgvRow As DataGridViewRow In DGVPOST.Rows
                If Not dgvRow.IsNewRow Then

                    ' The culture strings are compared exactly and case-sensitively, so any other
                    ' value leaves the headers unchanged. Any exception silently ends the loop.
                    If currentLanguage = "ar-Sa" Then
                        dgvRow.HeaderCell.Value = dgvRow.Cells("MDDName").Value.ToString
                    ElseIf currentLanguage = "en-Us" Then
                        dgvRow.HeaderCell.Value = dgvRow.Cells("MDDNameEng").Value.ToString
                    End If

                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LoadDisplayDocument()
        Try
            Dim ds As New DataSet()
            Dim Sql As New SqlClient.SqlConnection
            Sql.ConnectionString = SqlConstring
            If Sql.State = ConnectionState.Closed Then Call Sql.Open()
            ' The column names selected here are the ones FillData and SAVERECORDAUTOEMAIL read by
            ' name.
            Dim str As String = "SELECT MDDCode,MDDValueNo,MDDName,MDDNameEng,AddEmailAuto,UpdateEmailAuto FROM MainDataDefault where  MDDFrmValue=4 and MDDValueNo in (9,10,12,13,14,15,17,30,31,35,37)"
            Dim adpt As New SqlDataAdapter(str, Sql)
            ds.Clear()
            adpt.Fill(ds, "MainDataDefault")
            DGVPOST.DataSource = ds.Tables("MainDataDefault")
            adpt.Dispose()
            Sql.Close()

        Catch ex As Exception
        End Try

    End Sub
    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' The printer value is stored before validation, so it is kept even when the user name is
        ' rejected.
        cls.SetCommCurrentUserVar(cls.GetApplicationName(), "EPrinter", TxtEPrinter.Text)
        Dim useremail As String = TxtUserName.Text.Trim

        If useremail.Contains("yahoo.com") Then
        ElseIf useremail.Contains("hotmail.com") OrElse _
                 useremail.Contains("gmail.com") OrElse _
                 useremail.Contains("outlook.com") OrElse _
                 useremail.Contains("live.com") Then

        Else
            MessageBox.Show(cls.GetMsg("EnterEmail"), cls.GetMsg("HeaderRepN"))
            Exit Sub
        End If


        ' Reset on every click so that an earlier failure does not block a retry.
        AutoSaveFailed = False
        SAVERECORDAUTOEMAIL()
        If AutoSaveFailed Then Exit Sub
        SAVERECORD()
    End Sub
    Private Sub SAVERECORDAUTOEMAIL()
        Dim cn As New SqlClient.SqlConnection
        cn.ConnectionString = SqlConstring
        Call cn.Open()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = cn
        cmd.CommandType = CommandType.Text
        Dim Rowsaffected As Integer
        Try

            cmd.Parameters.Clear()
            ' Each grid row is updated by MDDCode in its own statement, with no transaction. If
            ' row three fails, rows one and two stay updated.
            For Each DR As DataGridViewRow In DGVPOST.Rows
                If Not DR.IsNewRow Then
                    cmd.CommandText = "Update dbo.MainDataDefault set AddEmailAuto =@AddEmailAuto,UpdateEmailAuto =@UpdateEmailAuto where MDDCode=@MDDCode"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@AddEmailAuto", DR.Cells("AddEmailAuto").Value)
                    cmd.Parameters.AddWithValue("@UpdateEmailAuto", DR.Cells("UpdateEmailAuto").Value)
                    cmd.Parameters.AddWithValue("@MDDCode", DR.Cells("MDDCode").Value)
                    Rowsaffected = cmd.ExecuteNonQuery

                End If

            Next

        Catch ex As Exception
            AutoSaveFailed = True
            MessageBox.Show(ex.Message)
        End Try
        cmd.Dispose()
        cn.Close()
    End Sub
    Private Sub SAVERECORD()
        Dim cn As New SqlClient.SqlConnection
        cn.ConnectionString = SqlConstring
        Call cn.Open()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = cn
        cmd.CommandType = CommandType.Text
        Dim Rowsaffected As Integer
        Try
            ' Delete and insert share one transaction, so a failed insert rolls back to the
            ' previous row.
            cmd.Transaction = cn.BeginTransaction()
            cmd.Parameters.Clear()
            ' EmailSettings is cleared before the insert, so it holds one row. SelectDataEmail reads
            ' only the first row it finds.
            cmd.CommandText = "Delete From EmailSettings"
            Rowsaffected = cmd.ExecuteNonQuery
            cmd.Parameters.Clear()
            cmd.CommandText = "Insert INTO EmailSettings  (SenderName,UserName,Password) VALUES (@SenderName,@UserName,@Password) "
            cmd.Parameters.AddWithValue("@SenderName", TxtSender.Text)
            cmd.Parameters.AddWithValue("@UserName", TxtUserName.Text)
            cmd.Parameters.AddWithValue("@Password", Encr_Descr_Class.Encrypt(TxtPassword.Text))
            Rowsaffected = cmd.ExecuteNonQuery
            cmd.Transaction.Commit()
            ' The form closes only when the insert reports an affected row.
            If Rowsaffected > 0 Then
                Me.Close()
            End If

        Catch ex As Exception
            If cmd.Transaction IsNot Nothing Then cmd.Transaction.Rollback()
            MessageBox.Show(ex.Message)
        End Try
        cmd.Dispose()
        cn.Close()
    End Sub
    Private Sub TxtEPrinter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEPrinter.TextChanged

    End Sub
    ''' <summary>
    ''' FillData must run after LoadDisplayDocument, because the headers are read from the freshly
    ''' bound rows.
    ''' </summary>
    Private Sub FrmEmail_Task_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        LoadDisplayDocument()
        FillData()
    End Sub
End Class
