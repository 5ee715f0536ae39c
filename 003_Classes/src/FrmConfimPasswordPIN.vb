Imports System.Data.SqlClient
''' <summary>
''' Asks for a supervisor's PIN: the document password of a user who holds permission 581 (the
''' PIN override) in the current branch. P is 1 once a matching PIN is entered and stays 0 when
''' the dialog is closed without one.
''' </summary>
Public Class FrmConfimPasswordPIN
    Public P As Integer = 0

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim Cls As New ClsClasses
        If TxtPIN.Text = "" Then
            MessageBox.Show(Cls.GetMsg("EnterPasword"), Cls.GetMsg("HeaderRepN"))
            TxtPIN.Focus()
            Exit Sub
        End If
        If CheckPIN(TxtPIN.Text) Then
            P = 1
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show(Cls.GetMsg("PINNotValid"), Cls.GetMsg("HeaderRepN"))
            TxtPIN.SelectAll()
            TxtPIN.Focus()
        End If
    End Sub

    Private Function CheckPIN(ByVal PIN As String) As Boolean
        Dim Per As New ClsPermissions
        Dim Tb As New DataTable
        Try
            Dim Ad As New SqlDataAdapter("Select UsersData.UserDocPassword,UserDataPermission.PermssisonString from UsersData inner join UserDataPermission on UserDataPermission.UserID=UsersData.UserID where UserDataPermission.BranchID=@BranchID", SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@BranchID", If(BranchID, ""))
            Ad.Fill(Tb)
        Catch ex As Exception
            Return False
        End Try
        For Each R As DataRow In Tb.Rows
            If Per.HasPermission(R("PermssisonString").ToString, 581) Then
                Try
                    If Encr_Descr_Class.Decrypt(R("UserDocPassword").ToString) = PIN Then
                        Return True
                    End If
                Catch ex As Exception
                End Try
            End If
        Next
        Return False
    End Function
End Class
