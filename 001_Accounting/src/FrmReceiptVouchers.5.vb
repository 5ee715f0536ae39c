' Computes a bank commission for the receipt voucher form and handles Enter-key focus moves
' between its fields. ShowComm reads the first ComissionBank row matching the selected card type,
' branch and account, then applies its percentage to the net amount, capped at that row's
' ToAmount. Committing a new account reruns the calculation.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class FrmReceiptVouchers
    Inherits System.Windows.Forms.Form

    Public Sub ShowComm()
        Try
            ' A card type value of "0" means no card, so the commission is zero.
            If CmbTypeCard.SelectedValue <> "0" Then
                Dim Amount1 As String
                Dim Comm As String
                ' These "0" defaults make a missing row give zero commission, because both the cap
                ' and the rate stay zero.
                Amount1 = "0"
                Comm = "0"
                Using cons As New SqlConnection
                cons.ConnectionString = SqlConstring
                Dim com1 As New SqlCommand
                com1.Connection = cons
                cons.Open()
                com1.CommandText = "Select * from ComissionBank where TypeCash =@TypeCash and BranchID=@BranchID and AccID=@AccID"
                com1.Parameters.AddWithValue("@TypeCash", CmbTypeCard.SelectedValue)
                com1.Parameters.AddWithValue("@BranchID", BranchID)
                com1.Parameters.AddWithValue("@AccID", Convert.ToString(CmbAccountName.SelectedValue))
                Using Rd6 As SqlDataReader = com1.ExecuteReader
                If Rd6.Read Then
                    Amount1 = Math.Round(Val(Rd6.Item("ToAmount").ToString), 2)
                    Comm = Math.Round(Val(Rd6.Item("Comiss").ToString), 2)
                End If
                Rd6.Close()
                End Using
                cons.Close()
                End Using
                ' Commission is Comm percent of the net amount, capped at ToAmount. For example,
                ' with net 500, ToAmount 1000 and Comm 2 the result is 10, while net 1500 gives
                ' 20.
                If Val(TxtNet.Text) <= Val(Amount1) Then
                    TxtCommAmount.Text = Math.Round(Val(TxtNet.Text) * Val(Comm) * 0.01, 2)
                Else
                    TxtCommAmount.Text = Math.Round(Val(Amount1) * Val(Comm) * 0.01, 2)
                End If

            Else
                TxtCommAmount.Text = 0
            End If
        Catch ex As Exception
            ' Any failure, such as a lookup error, resets the commission to zero before the
            ' message is shown.
            TxtCommAmount.Text = 0
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Sub
    Private Sub TxtCommAmount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCommAmount.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter : BtnSave.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Commission depends on the account, so it is recomputed whenever the user commits a new
    ''' account.
    ''' </summary>
    Private Sub CmbAccountName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbAccountName.SelectionChangeCommitted
        ShowComm()
    End Sub
    Private Sub CmbType_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbType.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter : CmbAccountName.Focus()
        End Select
    End Sub

    Private Sub BtnBrowseGaid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseGaid.Click
        ' The browse button reuses the label's click handler.
        Call LblGaidNo_Click(sender, e)
    End Sub
End Class
