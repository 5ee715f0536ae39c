' Lets the user view and edit the colors stored in the SettingColor table. On load, every row is
' read into DataGridView1, and each row's NameColor text is painted as the back color of its
' NameColorShow cell. On Shown, the row headers get the Arabic or English name. Clicking the
' AddColor column opens a color picker, and the default button resets every row to a light gray.
' Whatever the grid holds is written back by ID when the form closes, however it is closed.
Imports System.Data.SqlClient

Public Class FrmColorSetting
    ''' <summary>
    ''' Enter is turned into Tab and Escape closes the form. Escape is handled here; every other
    ''' key, Enter included, still goes on to normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        If keyData = Keys.Escape Then
            Close()
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#Region "EVENTS"

    Private Sub FrmColorSetting_FormClosing(ByVal sender As Object, _
                                           ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                           Handles Me.FormClosing

        ' This runs on every close, including Escape, so picks and resets are saved without a
        ' separate save step.
        UPDATERECORD()
    End Sub
    Private Sub UPDATERECORD()

        Dim rowseffected As Integer
        Dim sqlconnection1 As New SqlConnection()
        Dim sqlcmd1 As SqlCommand
        sqlconnection1.ConnectionString = SqlConstring
        ' The connection is opened outside the Try, so a failure to open is not caught here and
        ' escapes from the FormClosing handler.
        sqlconnection1.Open()
        sqlcmd1 = New SqlCommand()
        sqlcmd1.Connection = sqlconnection1
        sqlcmd1.CommandType = CommandType.Text


        Try
            sqlcmd1.Parameters.Clear()
            ' The single command is reused, and its parameters are cleared before each row. An
            ' exception stops the loop at that row; rows already updated stay written.
            For Each U As DataGridViewRow In Me.DataGridView1.Rows
                If Not U.IsNewRow Then
                    sqlcmd1.CommandText = "Update SettingColor set " & _
                                          "NameColor =@NameColor" & _
                                          " where ID=@ID"
                    sqlcmd1.Parameters.Clear()
                    ' Appending "" turns an empty cell into an empty string rather than a null
                    ' value.
                    sqlcmd1.Parameters.AddWithValue("@NameColor", U.Cells("NameColor").Value & "")
                    sqlcmd1.Parameters.AddWithValue("@ID", U.Cells("ID").Value)
                    rowseffected = sqlcmd1.ExecuteNonQuery()
                End If
            Next
        Catch ex As Exception
        End Try


        sqlcmd1.Dispose()
        sqlconnection1.Close()
    End Sub
    Private Sub FrmColorSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadDisplayColor()
    End Sub
    Private Sub LoadDisplayColor()

        Try
            Dim dataset1 As New DataSet
            Dim sqlda1 As SqlDataAdapter
            Dim sqlConnect As New SqlClient.SqlConnection
            Dim strSQL As String
            sqlConnect.ConnectionString = SqlConstring
            If sqlConnect.State = ConnectionState.Closed Then
                sqlConnect.Open()
            End If

            strSQL = "SELECT * FROM SettingColor"

            sqlda1 = New SqlDataAdapter(strSQL, sqlConnect)
            dataset1.Clear()
            sqlda1.Fill(dataset1, "SettingColor")
            ' The grid binds to the filled table, so its column names must match those used
            ' elsewhere, such as NameColor, ID and NameValue.
            Me.DataGridView1.DataSource = dataset1.Tables(0)
            ' Mono's grid raises no RowsAdded for a bound table, so the swatches are colored here.
            DataGridView1_RowsAdded(DataGridView1, Nothing)
            sqlda1.Dispose()
            sqlConnect.Close()

        Catch ex As Exception


        End Try

    End Sub

    Private Sub FillData()
        Try


            ' The header labels rows by their stored name. Only the exact strings "ar-Sa" and
            ' "en-Us" match; any other language leaves the headers as they are.
            For Each ulDetail As DataGridViewRow In Me.DataGridView1.Rows
                If Not ulDetail.IsNewRow Then
                    If currentLanguage = "ar-Sa" Then
                        ulDetail.HeaderCell.Value = ulDetail.Cells("NameValue").Value.ToString
                    ElseIf currentLanguage = "en-Us" Then
                        ulDetail.HeaderCell.Value = ulDetail.Cells("NameValueEng").Value.ToString
                    End If
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub
    Private Sub FrmColorSetting_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires after Load, so the rows are already bound when the headers are filled.
        Call FillData()
    End Sub
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.ColumnIndex = DataGridView1.Columns("AddColor").Index.ToString Then
            ' On Cancel, the row keeps its color.
            If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Else
                Dim cc As New ColorConverter()
                ' Clicking a cell makes its row current, so the chosen color goes to the clicked
                ' row. The text is stored first and then converted back to paint the swatch, so
                ' the swatch shows what will be saved.
                DataGridView1.CurrentRow.Cells("NameColor").Value = cc.ConvertToString(ColorDialog1.Color)
                DataGridView1.CurrentRow.Cells("NameColorShow").Style.BackColor = cc.ConvertFromString(DataGridView1.CurrentRow.Cells("NameColor").Value)
            End If
        End If
    End Sub


    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    End Sub

    Private Sub DataGridView1_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        Try


            Dim cc As New ColorConverter()
            For Each row As DataGridViewRow In Me.DataGridView1.Rows
                If Not row.IsNewRow Then
                    ' A null cell gives "" here, so rows with no stored color also get the 224,
                    ' 224, 224 gray.
                    If row.Cells("NameColor").Value.ToString <> "" Then
                        row.Cells("NameColorShow").Style.BackColor = cc.ConvertFromString(row.Cells("NameColor").Value.ToString)
                    Else
                        row.Cells("NameColorShow").Style.BackColor = Color.FromArgb(224, 224, 224)
                    End If
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub
    Private Sub BtnDefualt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefualt.Click
        ' Every existing row is reset to the same gray used for empty colors. Nothing is written
        ' to the table until the form closes.
        For Each row As DataGridViewRow In Me.DataGridView1.Rows
            If Not row.IsNewRow Then
                Dim cc As New ColorConverter()
                ' The converter writes the gray with the machine's list separator ("224; 224; 224" on
                ' Arabic Windows), so the text reads back on any machine.
                row.Cells("NameColor").Value = cc.ConvertToString(Color.FromArgb(224, 224, 224))
                row.Cells("NameColorShow").Style.BackColor = cc.ConvertFromString(row.Cells("NameColor").Value.ToString)
            End If
        Next

    End Sub
#End Region

End Class
