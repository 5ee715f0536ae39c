' Lists active users with their login date, time, server and status in grid D2, and refreshes it
' when the form is first shown, on the details button or on F7. FillGridSearch fills table
' CountsData of the shared DataSet Tb and binds it. The cell painting handler then colors the
' status column from the numeric flag StatsUser1 in that same table.
Imports Classes

Public Class FrmCurrentUsers
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Reused on every refresh and cleared first so rows are not appended twice.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommandBuilder
    Dim SqlConFrom As String = ""
    Private Sub FrmCurrentUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub FillGridSearch()
        Dim Frm As New FrmPleaseWait
        Frm.Show()
        ' Lets the wait form paint before the blocking query runs.
        Application.DoEvents()
        Try
            Tb.Clear()
            ' Each subquery must return one value, so a user with several UsersLogin rows makes
            ' the query fail. Users with no row get '=====' and flag 0, which selects the Con2
            ' text.
            Ad = New SqlClient.SqlDataAdapter("Select ROW_NUMBER() OVER(ORDER BY UserID) as S,UserName,isnull((Select DateLogin from UsersLogin where UsersLogin.UserID=UsersData.UserID),'=====') as DateLogin,isnull((Select TimeLogin from UsersLogin where UsersLogin.UserID=UsersData.UserID),'=====') as TimeLogin,isnull((Select ServerName from UsersLogin where UsersLogin.UserID=UsersData.UserID),'=====') as ServerName,isnull((Select StatsUser from UsersLogin where UsersLogin.UserID=UsersData.UserID),0) as StatsUser1,case when isnull((Select StatsUser from UsersLogin where UsersLogin.UserID=UsersData.UserID),0)=1 then @Con1 else @Con2 end as StatsUser from UsersData where NoActive='False' ", SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@Con1", If(Clsmain.GetMsg("Con1"), ""))
            Ad.SelectCommand.Parameters.AddWithValue("@Con2", If(Clsmain.GetMsg("Con2"), ""))
            cmd = New SqlClient.SqlCommandBuilder(Ad)
            Ad.Fill(Tb, "CountsData")
            D2.DataSource = Tb.Tables("CountsData")
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        ' Runs after the Try block, so this call and closing the wait form happen even when
        ' loading failed.
        Clsmain.DBOperation()
        Frm.Close()
    End Sub
    ''' <summary>
    ''' Returns the default False, so every key still goes on to normal handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F7 Then
            If BtnDetails.Enabled = True Then
                Call FillGridSearch()
            Else

            End If
        End If
        If keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function

    Private Sub BtnDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetails.Click
        Call FillGridSearch()
    End Sub

    Private Sub DataGridView1_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles D2.CellPainting
        Try
            Dim Color As System.Drawing.Color = Color.Green
            ' Only the StatsUser column is custom painted: green for flag 1, red for 0. A
            ' swallowed exception, such as when there is no current row, leaves the default
            ' drawing.
            If e.ColumnIndex = D2.CurrentRow.Cells("StatsUser").ColumnIndex Then
                If Val(D2.Rows(e.RowIndex).Cells("StatsUser1").Value) = 0 Then
                    Color = Drawing.Color.Red
                End If
                e.Handled = True
                Call Bar.PintaDegradado(Color, e, 100)
            End If
            
        Catch ex As Exception

        End Try

    End Sub


    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub D2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles D2.CellContentClick

    End Sub

    Private Sub FrmCurrentUsers_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Call FillGridSearch()
    End Sub
End Class
