' Turns Hijri month numbers into month names and reads HR attendance settings from SQL Server into
' shared fields of the class. GetMonthHig1 picks Arabic or English names from currentLanguage.
' GetPeriodSetting fills PO1, PO2, PC1 and PC2 from the settings table. GetAttandancePriod finds
' an employee's shift for a period on a date's weekday, puts its times into the shared Obj array
' and returns the start time. Both queries use the connection string in SqlConstring.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Data
Partial Public Class ClsClasses
    Public Function GetMonthHig1(ByVal M As String) As String
        ' Any value outside the cases, such as "13" or "001", returns this empty string.
        GetMonthHig1 = ""
        ' Only this exact value selects Arabic; any other language gets the English names.
        If currentLanguage = "ar-Sa" Then
            Select Case M
                ' Months 1 to 9 accept both "1" and "01", while 10 to 12 have only the two-digit
                ' form.
                Case "01", "1"
                    GetMonthHig1 = "محرم"
                Case "02", "2"
                    GetMonthHig1 = "صفر"
                Case "03", "3"
                    GetMonthHig1 = "ربيع الاول"
                Case "04", "4"
                    GetMonthHig1 = "ربيع الثاني"
                Case "05", "5"
                    GetMonthHig1 = "جماد الاول"
                Case "06", "6"
                    GetMonthHig1 = "جماد الثاني"
                Case "07", "7"
                    GetMonthHig1 = "رجب"
                Case "08", "8"
                    GetMonthHig1 = "شعبان"
                Case "09", "9"
                    GetMonthHig1 = "رمضان"
                Case "10"
                    GetMonthHig1 = "شوال"
                Case "11"
                    GetMonthHig1 = "ذو القعدة"
                Case "12"
                    GetMonthHig1 = "ذو الحجة"
            End Select
        Else
            Select Case M
                Case "01", "1"
                    GetMonthHig1 = "Muharram"
                Case "02", "2"
                    GetMonthHig1 = "Safar"
                Case "03", "3"
                    GetMonthHig1 = "Rabi' I"
                Case "04", "4"
                    GetMonthHig1 = "Rabi' II"
                Case "05", "5"
                    GetMonthHig1 = "Jumada I"
                Case "06", "6"
                    GetMonthHig1 = "Jumada II"
                Case "07", "7"
                    GetMonthHig1 = "Rajab"
                Case "08", "8"
                    GetMonthHig1 = "Sha'aban"
                Case "09", "9"
                    GetMonthHig1 = "Ramadan"
                Case "10"
                    GetMonthHig1 = "Shawwal"
                Case "11"
                    GetMonthHig1 = "Dhu al-Qi'dah"
                Case "12"
                    GetMonthHig1 = "Dhu al-Hijjah"

            End Select
        End If

    End Function
    Public Sub GetPeriodSetting()
        Using CN As New SqlConnection
        CN.ConnectionString = SqlConstring
        Dim cmd As New SqlCommand
        cmd.Connection = CN
        If CN.State = ConnectionState.Closed Then CN.Open()
        ' With no filter, only the first row returned is used; if the table is empty, PO1 to PC2
        ' keep their earlier values.
        cmd.CommandText = "SELECT OpenPeriodOne,OpenPeriodTwo,ClosePeriodOne,ClosePeriodTwo FROM SettingSystemHR "

        Dim rdr As SqlDataReader = cmd.ExecuteReader
        If rdr.Read Then
            ' Val reads the leading number, and a null column becomes an empty string, so it
            ' yields 0.
            PO1 = Val(rdr("OpenPeriodOne").ToString)
            PO2 = Val(rdr("OpenPeriodTwo").ToString)
            PC1 = Val(rdr("ClosePeriodOne").ToString)
            PC2 = Val(rdr("ClosePeriodTwo").ToString)
        End If
        cmd.Dispose()
        rdr.Close()
        CN.Close()
        End Using
    End Sub
    Public Function GetAttandancePriod(ByVal EmpID As String, ByVal PeriodNo As String, ByVal DateDayIn As String)
        ' Any failure is caught and ignored, so the caller gets "" and Obj may be partly filled.
        Try
            GetAttandancePriod = ""
            Using CN As New SqlConnection
            CN.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = CN
            If CN.State = ConnectionState.Closed Then CN.Open()
            ' DayID is compared with SQL Server's datepart(dw), which depends on the server's
            ' DATEFIRST setting, e.g. Sunday is 1 under the default US English setting.
            cmd.CommandText = "Select FromTime,ToTime,MuLeat,FromTime24,ToTime24 from EmployessPeriod where EmployeeCode=@EmpID and PeriodNo=@PeriodNo and DayID=(Select datepart (dw, (@DateDayIn)))"
            ' Nothing arguments are sent as empty strings, which match no row.
            cmd.Parameters.AddWithValue("@EmpID", If(EmpID, ""))
            cmd.Parameters.AddWithValue("@PeriodNo", If(PeriodNo, ""))
            cmd.Parameters.AddWithValue("@DateDayIn", If(DateDayIn, ""))
            Dim rdr As SqlDataReader = cmd.ExecuteReader
            If rdr.Read Then
                ' Obj is shared and is written only on a match; otherwise it keeps the previous
                ' call's values. Slots 0 and 1 hold text, and slots 2 to 4 hold numbers.
                Obj(0) = rdr("FromTime").ToString
                Obj(1) = rdr("ToTime").ToString
                Obj(2) = Val(rdr("MuLeat").ToString)
                Obj(3) = Val(rdr("FromTime24").ToString)
                Obj(4) = Val(rdr("ToTime24").ToString)
                GetAttandancePriod = Obj(0)
            End If
            cmd.Dispose()
            rdr.Close()
            CN.Close()
            End Using
        Catch ex As Exception

        End Try
    End Function

End Class
