' Edits the SMS gateway settings and the per-document automatic SMS flags on one form. On load it
' fills the type combo list in the current language and reads the stored sender, user name,
' password and type into the text boxes. When the form is shown, it binds the grid to a fixed set
' of document rows, labels each row with its localized name and copies the stored SMS type into
' the combo column. OK saves the grid rows first and replaces the settings row only if no row
' update failed; the autoSmsFailed field carries that outcome between the two save methods.
Imports System.Data
Imports System.Data.SqlClient

Public Class FrmSMS_Email_Task
    Dim cls As New Classes.ClsClasses
    ''' <summary>
    ''' BtnOk_Click clears this flag, and SAVERECORDAUTOSMS sets it when any exception occurs;
    ''' SAVERECORD runs only while it stays False.
    ''' </summary>
    Dim autoSmsFailed As Boolean

    Private Sub FrmSMS_Email_Task_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The language is matched exactly against two codes, so any other value leaves CmbType
        ' without items.
        If currentLanguage = "ar-Sa" Then
            cls.FILLCOMBOBOX6("MainDataDefault", "MDDName", "MDDValueNo", "MDDFrmValue", "11", "Order by MDDValueNo", CmbType)
        ElseIf currentLanguage = "en-Us" Then
            cls.FILLCOMBOBOX6("MainDataDefault", "MDDNameEng", "MDDValueNo", "MDDFrmValue", "11", "Order by MDDValueNo", CmbType)
        End If
        SelectDataSMS()

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter moves focus forward as Tab would, but the key still goes on to the base handler.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then
            Me.Close()
            ' Returning True marks Escape as handled after the form closes.
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub FillDataSMS()
        ' Each row's stored TypeSMSAuto goes into the CmbType cell, which SAVERECORDAUTOSMS later
        ' reads back as the type to save.
        For Each row As DataGridViewRow In DGVPOST.Rows
            If Not row.IsNewRow Then
                row.Cells("CmbType").Value = row.Cells("TypeSMSAuto").Value
            End If
        Next
    End Sub

    Private Sub FillData()
        ' The empty Catch stops the loop quietly on a missing column, leaving later row headers
        ' unset.
        Try
            For Each row As DataGridViewRow In DGVPOST.Rows
                If Not row.IsNewRow Then
                    If currentLanguage = "ar-Sa" Then
                        row.HeaderCell.Value = row.Cells("MDDName").Value.ToString()
                    ElseIf currentLanguage = "en-Us" Then
                        row.HeaderCell.Value = row.Cells("MDDNameEng").Value.ToString()
                    End If
                End If
            Next
        Catch ex As Exception
        End Try

    End Sub

    Private Sub LoadDisplayDocument()

        ' Any failure here leaves the grid unbound with no message, so FillData and FillDataSMS
        ' find no rows.
        Try

            Dim strSQL As String
            Dim DaDocument As SqlDataAdapter
            Dim DsDocument As New DataSet
            Dim con As New SqlConnection
            con.ConnectionString = SqlConstring
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If
            ' The alias gives the grid a CmbType column that starts out holding the same value as
            ' TypeSMSAuto.
            strSQL = "SELECT MDDCode,MDDValueNo,MDDName,MDDNameEng,AddSMSAuto,UpdateSMSAuto,TypeSMSAuto,TypeSMSAuto as CmbType FROM MainDataDefault where  MDDFrmValue=4 and MDDValueNo in (9,10,12,13,14,15,17,30,31,35,37)"
            DaDocument = New SqlDataAdapter(strSQL, con)
            DsDocument.Clear()
            DaDocument.Fill(DsDocument, "MainDataDefault")
            ' Edits go into this DataTable, but they are saved by SAVERECORDAUTOSMS reading the
            ' cells, not through the adapter.
            DGVPOST.DataSource = DsDocument.Tables("MainDataDefault")
            DaDocument.Dispose()
            con.Close()

        Catch ex As Exception
        End Try

    End Sub

    Public Function SelectDataSMS()
        Dim cn As New SqlConnection
        Try
            Dim com As New SqlCommand
            cn.ConnectionString = SqlConstring
            com.Connection = cn
            cn.Open()

            com.CommandText = "Select * from SMSSettings"
            Dim dr As SqlDataReader
            dr = com.ExecuteReader
            ' Only the first row is read. An empty table clears the fields and selects the first
            ' DUCalendar item.
            If dr.Read Then
                TxtSender.Text = dr("SenderName").ToString
                TxtUserName.Text = dr("UserName").ToString
                TxtPassword.Text = dr("Password").ToString
                ' TypeID stores a list index, so it maps back correctly only while DUCalendar
                ' keeps its item order.
                DUCalendar.SelectedIndex = CInt(dr("TypeID").ToString)

            Else
                TxtSender.Text = ""
                TxtUserName.Text = ""
                TxtPassword.Text = ""
                DUCalendar.SelectedIndex = 0
            End If
            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        autoSmsFailed = False
        ' The grid rows are saved first, so a failed row update leaves the settings row untouched.
        SAVERECORDAUTOSMS()
        If Not autoSmsFailed Then
            SAVERECORD()
        End If
    End Sub

    Private Sub SAVERECORD()
        Dim con As New SqlConnection
        con.ConnectionString = SqlConstring
        con.Open()

        Dim cmd As New SqlCommand
        cmd.Connection = con
        cmd.CommandType = CommandType.Text
        ' Delete and insert share one transaction, so a failed insert rolls back the delete and
        ' the old settings row stays.
        Dim tr As SqlTransaction = con.BeginTransaction()
        cmd.Transaction = tr
        Try
            Dim isexec As Integer
            cmd.Parameters.Clear()
            cmd.CommandText = "Delete From SMSSettings"
            isexec = cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            cmd.CommandText = "Insert INTO SMSSettings  (SenderName,UserName,Password,TypeID) VALUES (@SenderName,@UserName,@Password,@TypeID) "
            cmd.Parameters.AddWithValue("@SenderName", TxtSender.Text)
            cmd.Parameters.AddWithValue("@UserName", TxtUserName.Text)
            cmd.Parameters.AddWithValue("@Password", TxtPassword.Text)
            cmd.Parameters.AddWithValue("@TypeID", DUCalendar.SelectedIndex)
            isexec = cmd.ExecuteNonQuery()
            tr.Commit()
            ' isexec holds the insert count here, so the form closes only after the new row is
            ' written.
            If isexec > 0 Then
                Me.Close()
            End If
        Catch ex As Exception
            ' A finished transaction has no Connection, which keeps Rollback from running on one
            ' that has already completed.
            If tr.Connection IsNot Nothing Then
                tr.Rollback()
            End If
            MessageBox.Show(ex.Message)
        End Try
        cmd.Dispose()
        con.Close()
    End Sub

    Private Sub SAVERECORDAUTOSMS()
        Dim con As New SqlConnection
        con.ConnectionString = SqlConstring
        con.Open()

        Dim cmd As New SqlCommand
        cmd.Connection = con
        cmd.CommandType = CommandType.Text
        ' There is no transaction here, so rows updated before an exception stay saved and the
        ' loop stops at the failing row.
        Try
            Dim isexec As Integer
            cmd.Parameters.Clear()
            For Each row As DataGridViewRow In DGVPOST.Rows
                If Not row.IsNewRow Then
                    cmd.Parameters.Clear()
                    cmd.CommandText = "Update dbo.MainDataDefault set AddSMSAuto =@AddSMSAuto,UpdateSMSAuto =@UpdateSMSAuto,TypeSMSAuto=@TypeSMSAuto where MDDCode=@MDDCode"
                    ' Appending "" turns an empty cell into an empty string before it is sent.
                    cmd.Parameters.AddWithValue("@AddSMSAuto", row.Cells("AddSMSAuto").Value & "")
                    cmd.Parameters.AddWithValue("@UpdateSMSAuto", row.Cells("UpdateSMSAuto").Value & "")
                    ' Val yields 0 for empty or non-numeric text, so a blank combo cell saves type
                    ' 0.
                    cmd.Parameters.AddWithValue("@TypeSMSAuto", Val(row.Cells("CmbType").Value))
                    cmd.Parameters.AddWithValue("@MDDCode", row.Cells("MDDCode").Value)
                    isexec = cmd.ExecuteNonQuery()
                End If
            Next
        Catch ex As Exception
            autoSmsFailed = True
            MessageBox.Show(ex.Message)
        End Try
        cmd.Dispose()
        con.Close()
    End Sub

    Private Sub FrmSMS_Email_Task_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Binding must come first, because the header and combo steps work on the bound rows.
        LoadDisplayDocument()
        FillData()
        FillDataSMS()
    End Sub

    ''' <summary>
    ''' Handling this event replaces the grid's default error dialog, for example when a stored type
    ''' is not in the combo list.
    ''' </summary>
    Private Sub DGVPOST_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVPOST.DataError
        Try
        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub
End Class
