' Binds lookup query results to combo boxes with a leading header row, reads an item's opening
' quantity, formats dates in the Hijri calendar or in one picked by a setting, records automated
' attendance rows, sums a column and loads system settings into shared fields. Each database
' helper builds its own SqlConnection from SqlConstring. SAVERECORD fills its day column through
' GetDayID, which in turn uses ConvertDateCalendar. Most methods swallow exceptions and fall back
' to a default, while SAVERECORD and GetDayID let them reach the caller.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data
Imports System.Globalization
Imports System.Resources


Partial Public Class ClsClasses
    ''' <summary>
    ''' Builds a new three-column table from the query result with a header row first, then binds it
    ''' to CobBox through late binding. valFrm picks the header: "1", "10" and "11" give AllN, "2"
    ''' and "13" give NoneN, "3" gives Items, and "4" and "12" give PleaseSelect. Only "10" uses
    ''' code -1 and the rest use 0. Any other valFrm still adds a header row, but with every field
    ''' empty. Any failure, such as a query with fewer than three columns, is swallowed without a
    ''' message.
    ''' </summary>
    Sub filldataset(ByRef CobBox As Object, ByRef MyDataSet As DataSet, ByVal sql As String, ByVal valFrm As String)
        Try
            Dim cnn As New SqlConnection(SqlConstring)
            Dim da As New SqlDataAdapter(sql, cnn)
            Dim ds As New DataSet
            ' Fill opens and closes the connection itself. The table is named "Codes", and the
            ' later lookups by "codes" still find it because DataSet table lookup falls back to a
            ' case-insensitive match.
            da.Fill(ds, "Codes")
            Dim tabl As New DataTable
            ' The query must return at least three columns in this order: code, Arabic name,
            ' English name. Only the name column for the current language is filled; the other
            ' stays empty. Mono's ListControl finds a SelectedValue only among values of its own
            ' type: the header row keeps its number (the forms set SelectedValue = 0 or -1) and the
            ' codes their text (set from text: BranchID, a search's NOR).
            tabl.Columns.Add(ds.Tables("codes").Columns(0).ColumnName, GetType(Object))
            tabl.Columns.Add(ds.Tables("codes").Columns(1).ColumnName)
            tabl.Columns.Add(ds.Tables("codes").Columns(2).ColumnName)
            Dim dr2 As DataRow
            dr2 = tabl.NewRow
            If valFrm = "1" Then
                dr2(ds.Tables("codes").Columns(0).ColumnName) = 0
                ' The language checks are exact, case-sensitive string comparisons, so a value
                ' such as "ar-SA" takes the English branch.
                If currentLanguage = "ar-Sa" Then
                    dr2(ds.Tables("codes").Columns(1).ColumnName) = GetMsg("AllN")
                Else
                    dr2(ds.Tables("codes").Columns(2).ColumnName) = GetMsg("AllN")
                End If

            ElseIf valFrm = "2" Then
                dr2(ds.Tables("codes").Columns(0).ColumnName) = 0
                If currentLanguage = "ar-Sa" Then
                    dr2(ds.Tables("codes").Columns(1).ColumnName) = GetMsg("NoneN")
                ElseIf currentLanguage = "en-Us" Then
                    ' Unlike the other branches, this one tests for "en-Us" explicitly, so under
                    ' any third language value the "2" header row gets a code but no name.
                    dr2(ds.Tables("codes").Columns(2).ColumnName) = GetMsg("NoneN")
                End If
            ElseIf valFrm = "3" Then
                dr2(ds.Tables("codes").Columns(0).ColumnName) = 0
                If currentLanguage = "ar-Sa" Then
                    dr2(ds.Tables("codes").Columns(1).ColumnName) = GetMsg("Items")
                Else

                    dr2(ds.Tables("codes").Columns(2).ColumnName) = GetMsg("Items")

                End If
            ElseIf valFrm = "10" Then
                dr2(ds.Tables("codes").Columns(0).ColumnName) = -1
                If currentLanguage = "ar-Sa" Then
                    dr2(ds.Tables("codes").Columns(1).ColumnName) = GetMsg("AllN")
                Else
                    dr2(ds.Tables("codes").Columns(2).ColumnName) = GetMsg("AllN")
                End If


            ElseIf valFrm = "4" Then

                dr2(ds.Tables("codes").Columns(0).ColumnName) = 0
                If currentLanguage = "ar-Sa" Then
                    dr2(ds.Tables("codes").Columns(1).ColumnName) = GetMsg("PleaseSelect")
                Else

                    dr2(ds.Tables("codes").Columns(2).ColumnName) = GetMsg("PleaseSelect")

                End If
            ElseIf valFrm = "11" Then

                dr2(ds.Tables("codes").Columns(0).ColumnName) = 0
                If currentLanguage = "ar-Sa" Then
                    dr2(ds.Tables("codes").Columns(1).ColumnName) = GetMsg("AllN")
                Else
                    dr2(ds.Tables("codes").Columns(2).ColumnName) = GetMsg("AllN")
                End If
            ElseIf valFrm = "12" Then

                dr2(ds.Tables("codes").Columns(0).ColumnName) = 0
                If currentLanguage = "ar-Sa" Then
                    dr2(ds.Tables("codes").Columns(1).ColumnName) = GetMsg("PleaseSelect")
                Else

                    dr2(ds.Tables("codes").Columns(2).ColumnName) = GetMsg("PleaseSelect")

                End If
            ElseIf valFrm = "13" Then

                dr2(ds.Tables("codes").Columns(0).ColumnName) = 0
                If currentLanguage = "ar-Sa" Then
                    dr2(ds.Tables("codes").Columns(1).ColumnName) = GetMsg("NoneN")
                Else
                    dr2(ds.Tables("codes").Columns(2).ColumnName) = GetMsg("NoneN")
                End If
            End If

            ' The header row is added before any data row, so it always sits at index 0 of the
            ' bound list.
            tabl.Rows.Add(dr2)

            Dim row As DataRow
            For Each row In ds.Tables("Codes").Rows
                dr2 = tabl.NewRow
                dr2(ds.Tables("codes").Columns(0).ColumnName) = row(ds.Tables("codes").Columns(0).ColumnName).ToString
                If currentLanguage = "ar-Sa" Then
                    dr2(ds.Tables("codes").Columns(1).ColumnName) = row(ds.Tables("codes").Columns(1).ColumnName)

                Else
                    dr2(ds.Tables("codes").Columns(2).ColumnName) = row(ds.Tables("codes").Columns(2).ColumnName)
                End If
                tabl.Rows.Add(dr2)
            Next
            With CobBox
                ' For "11", "12" and "13" the DataSource is assigned before DisplayMember and
                ' ValueMember. For every other valFrm the members are set first and the DataSource
                ' last, so the list is bound with its members already in place.
                If valFrm = "11" Or valFrm = "12" Or valFrm = "13" Then
                    .DataSource = tabl
                    If currentLanguage = "ar-Sa" Then
                        .DisplayMember = ds.Tables("codes").Columns(1).ColumnName
                    Else

                        .DisplayMember = ds.Tables("codes").Columns(2).ColumnName
                    End If

                    .ValueMember = ds.Tables("codes").Columns(0).ColumnName
                Else
                    If currentLanguage = "ar-Sa" Then
                        .DisplayMember = ds.Tables("codes").Columns(1).ColumnName
                    Else

                        .DisplayMember = ds.Tables("codes").Columns(2).ColumnName
                    End If

                    .ValueMember = ds.Tables("codes").Columns(0).ColumnName
                    .DataSource = tabl

                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the QuantityIn of the first Quantity row matching item, warehouse and branch,
    ''' converted with Val, so "12.5" gives 12.5 and a null or non-numeric value gives 0. When no
    ''' row matches, or any error occurs, the result is the string "0", since that value is set
    ''' before anything else runs.
    ''' </summary>
    Function GetQuantityOpen(ByVal ItemNo As String, ByVal WareNo As String, ByVal BraNo As String)
        Dim Cnn1 As SqlConnection = Nothing
        Try
            GetQuantityOpen = "0"
            Dim cmd As SqlCommand
            Dim read As SqlDataReader
            Cnn1 = New SqlConnection
            Cnn1.ConnectionString = SqlConstring
            cmd = New SqlCommand
            cmd.Connection = Cnn1
            If Cnn1.State = ConnectionState.Closed Then
                Cnn1.Open()
            End If
            cmd.CommandText = "SELECT QuantityIn FROM  Quantity WHERE ItemID = @ItemID And  WareHouseID = @WareHouseID  And BranchID= @BranchID"
            cmd.Parameters.AddWithValue("@ItemID", ItemNo)
            cmd.Parameters.AddWithValue("@WareHouseID", WareNo)
            cmd.Parameters.AddWithValue("@BranchID", BraNo)
            read = cmd.ExecuteReader
            If read.Read = True Then
                GetQuantityOpen = Val(read.Item(0).ToString)
            End If
            cmd.Dispose()
            read.Close()
            Cnn1.Close()
        Catch ex As Exception
        Finally
            ' Closes the connection on every path, including a failure after Open. Calling Close
            ' on an already closed connection raises no error.
            If Cnn1 IsNot Nothing Then Cnn1.Close()
        End Try
    End Function

    ''' <summary>
    ''' Formats the date part of dt as year/month/day in the Hijri calendar, using an ar-SA culture
    ''' without user overrides so local settings do not change the result. ToString receives the
    ''' pattern directly, so the ShortDatePattern set below does not shape the output. Returns
    ''' Nothing if anything fails.
    ''' </summary>
    Function ConvertDateCalendarH(ByVal dt As Date) As String
        Try
            Dim cult As New System.Globalization.CultureInfo("ar-sa", False)
            Dim dtf As System.Globalization.DateTimeFormatInfo
            dtf = cult.DateTimeFormat
            dtf.Calendar = New System.Globalization.HijriCalendar()
            dtf.ShortDatePattern = "yyyy/MM/dd"
            ConvertDateCalendarH = dt.Date.ToString("yyyy/MM/dd", dtf)
            Return ConvertDateCalendarH
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' A TypeCalendarNo of 1 gives Gregorian output through en-US. Any other value goes through
    ''' ar-SA, whose default calendar is not Gregorian, so the same dt yields a different year. This
    ''' includes an empty or non-numeric setting, which Val turns into 0. Returns Nothing on error.
    ''' </summary>
    Public Function ConvertDateCalendarG(ByVal dt As Date) As String


        Try
            If Val(GetEnter2("SettingSystem", "TypeCalendarNo")) = 1 Then
                Dim CultirInfo As New System.Globalization.CultureInfo("en-US")
                ConvertDateCalendarG = dt.ToString("yyyy/MM/dd", CultirInfo)

            Else
                Dim CultirInfo As New System.Globalization.CultureInfo("ar-SA")
                ConvertDateCalendarG = dt.ToString("yyyy/MM/dd", CultirInfo)
            End If
            Return ConvertDateCalendarG
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Inserts one attendance row for EmpID with Done set to False and DayID taken from
    ''' GetDayID(DataIN). Date and time are stored as the given text in parameters declared as
    ''' NVarChar(20). Any failure closes the connection and is rethrown, and nothing is returned on
    ''' success.
    ''' </summary>
    Function SAVERECORD(ByVal EmpID As String, ByVal DataIN As String, ByVal TimeIn As String, ByVal TypeAtt As Integer)
        Try
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            Dim CMD As New SqlCommand
            CMD.Connection = cn
            CMD.CommandType = CommandType.Text

            Dim Reslt As Integer
            Try
                CMD.CommandText = "INSERT INTO [dbo].[AttendanceEmployessAutomated] ([EmployeeCode] ,[DateInsert],[TimeInsert],[Type],[Done],[DayID]) VALUES(@EmployeeCode,@DateInsert,@TimeInsert,@Type,@Done,@DayID)"
                CMD.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                CMD.Parameters.Add("@DateInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                CMD.Parameters.Add("@TimeInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                CMD.Parameters.Add("@Type", SqlDbType.Int).Direction = ParameterDirection.Input
                CMD.Parameters.Add("@Done", SqlDbType.Bit).Direction = ParameterDirection.Input
                CMD.Parameters.Add("@DayID", SqlDbType.Int).Direction = ParameterDirection.Input
                ' Values are assigned by position, so they must stay in the same order as the Add
                ' calls above.
                CMD.Parameters(0).Value = EmpID
                CMD.Parameters(1).Value = DataIN
                CMD.Parameters(2).Value = TimeIn
                CMD.Parameters(3).Value = TypeAtt
                CMD.Parameters(4).Value = False
                ' GetDayID opens a second connection while cn is still open. DataIN must be text
                ' that CDate can parse under the current culture, or the exception stops the
                ' insert before it runs.
                CMD.Parameters(5).Value = GetDayID(DataIN)
                Reslt = CMD.ExecuteNonQuery()
                If Reslt > 0 Then
                End If
            Catch ex As Exception
                CMD.Dispose()
                cn.Close()
                Throw
            End Try
            CMD.Dispose()
            cn.Close()
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function


    ''' <summary>
    ''' Returns the LeaveDays.DayValue equal to the SQL Server weekday number of DT, or the string
    ''' "0" when that weekday is not listed. Because DATEPART(dw) is 1 to 7, only listed weekdays
    ''' get a nonzero id. That number depends on the session's DATEFIRST setting. With no Catch,
    ''' parse or query errors reach the caller after the Finally closes the connection.
    ''' </summary>
    Function GetDayID(ByVal DT As String)
        Dim Cnn1 As SqlConnection = Nothing
        Try
            GetDayID = "0"
            Dim cmd As SqlCommand
            Dim read As SqlDataReader
            Cnn1 = New SqlConnection
            Cnn1.ConnectionString = SqlConstring
            cmd = New SqlCommand
            cmd.Connection = Cnn1
            If Cnn1.State = ConnectionState.Closed Then
                Cnn1.Open()
            End If
            ' DT is parsed with CDate, rewritten as Gregorian text through ConvertDateCalendar and
            ' placed inside the query string, so the server must be able to read that text as a
            ' date.
            cmd.CommandText = "Select  DayValue  from LeaveDays where  DayValue=(Select datepart (dw, ('" & ConvertDateCalendar(CDate(DT), "Gregorian", "ar-Sa") & "')))"
            read = cmd.ExecuteReader
            If read.Read = True Then
                GetDayID = read.Item("DayValue")
            End If
            cmd.Dispose()
            read.Close()
            Cnn1.Close()
        Finally
            If Cnn1 IsNot Nothing Then Cnn1.Close()
        End Try
    End Function


    ''' <summary>
    ''' Sums column T over all rows through Compute with an empty filter, converts the result text
    ''' with Val and rounds to two decimals. Math.Round uses banker's rounding by default, so 2.125
    ''' becomes 2.12. An empty or non-numeric result gives 0, and any exception also returns 0.
    ''' </summary>
    Function SumTotal(ByVal T As String)
        Try
            SumTotal = Math.Round(Val(Tb1.Compute("Sum(" & T & ")", String.Empty).ToString), 2)

        Catch ex As Exception
            SumTotal = 0
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Loads SerialInvoiceNo into CoDetialDon and TypeCalendarNo into CalnderID from the first
    ''' SettingSystem row. If the table is empty or any error occurs, both fields keep their earlier
    ''' values and no error is reported.
    ''' </summary>
    Public Sub GetSettingSystem()
        Dim Cnn1 As SqlConnection = Nothing
        Try
            Dim cmd As SqlCommand
            Dim read As SqlDataReader
            Cnn1 = New SqlConnection
            Cnn1.ConnectionString = SqlConstring
            cmd = New SqlCommand
            cmd.Connection = Cnn1
            If Cnn1.State = ConnectionState.Closed Then
                Cnn1.Open()
            End If
            cmd.CommandText = "SELECT ChCostCenter,SerialInvoiceNo,TypeCalendarNo,GaidCostTransfer FROM SettingSystem"
            read = cmd.ExecuteReader

            If read.Read = True Then
                CoDetialDon = read.Item("SerialInvoiceNo")
                CalnderID = read.Item("TypeCalendarNo")
            End If
            cmd.Dispose()
            read.Close()
            Cnn1.Close()
        Catch ex As Exception
        Finally
            If Cnn1 IsNot Nothing Then Cnn1.Close()
        End Try
    End Sub

End Class
