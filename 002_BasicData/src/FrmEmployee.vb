Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' The employee card opened from the employees map: the caller sets EmpID (the employee code)
''' before showing it, and the form shows that employee's record and picture.
''' </summary>
Public Class FrmEmployee
    Public EmpID As String = ""

    Private Sub FrmEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowEmployee()
    End Sub

    ''' <summary>
    ''' One grid row a column of the EmployeesDetails row; the picture column goes to the picture box.
    ''' Nothing is shown when the code is not found.
    ''' </summary>
    Sub ShowEmployee()
        Try
            Dim Datatab As New DataTable
            Using Ad As New SqlDataAdapter("Select * from EmployeesDetails where EmployeeCode=@EmployeeCode", SqlConstring)
                Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", EmpID)
                Ad.Fill(Datatab)
            End Using
            DGData.Rows.Clear()
            PicEmp.Image = Nothing
            If Datatab.Rows.Count = 0 Then Exit Sub
            Dim Row As DataRow = Datatab.Rows(0)
            For Each Col As DataColumn In Datatab.Columns
                If TypeOf Row(Col) Is Byte() Then
                    Dim Picture() As Byte = DirectCast(Row(Col), Byte())
                    ' A picture that is not an image leaves the box empty and the record still shows.
                    Try
                        If Picture.Length > 0 Then PicEmp.Image = Image.FromStream(New MemoryStream(Picture))
                    Catch ex As Exception
                    End Try
                Else
                    DGData.Rows.Add(Col.ColumnName, Row(Col).ToString)
                End If
            Next
            ' Only the exact culture name "ar-Sa" shows the Arabic name; any other shows English.
            If currentLanguage = "ar-Sa" Then
                Me.Text = EmpID & " - " & Row("EmployeeNameA").ToString
            Else
                Me.Text = EmpID & " - " & Row("EmployeeNameE").ToString
            End If
        Catch ex As Exception
        End Try
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
