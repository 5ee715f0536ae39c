' Supplies date and lookup helpers for the ClsClasses partial class. They produce a default
' start-date string chosen by a stored setting, localized Gregorian month, Hijri month and weekday
' names, and the day count of the month holding a date, and they fill a combo box from a table.
' The name helpers all branch on the shared currentLanguage value, choosing Arabic text only when
' it equals "ar-Sa" exactly and English for anything else. GetAnyDays writes the shared myCals
' field, and the combo helper reads the shared SqlConstring connection string. The helpers are
' independent, and none needs another to be called first.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Globalization
Imports System.Linq
Partial Public Class ClsClasses
#Region "SearchDataGrid"

    ''' <summary>
    ''' Returns an untyped value. With Ty "D" it returns a yyyy/MM/dd string chosen by
    ''' My.Settings.FromData, and with Ty "SD" it returns the raw setting code itself. Any other Ty,
    ''' or a FromData outside "0" to "4", returns Nothing, and any exception yields today's date
    ''' string.
    ''' </summary>
    Function GetSetting(ByVal Ty As String)
        Try
            Dim TDate As Date
            Dim x As String
            If Ty = "D" Then
                ' Today's formatted string is converted back to a Date, so TDate holds today at
                ' midnight, and only its year and month are used below.
                TDate = Format(Now, "yyyy/MM/dd")
                If My.Settings.FromData = "0" Then
                    Return Format(Now, "yyyy/MM/dd")
                ElseIf My.Settings.FromData = "1" Then
                    ' Setting "1" gives the first of the current month. A one-digit month gets a
                    ' zero pad so the string matches yyyy/MM/dd: month 3 yields the year followed
                    ' by "/03/01", while month 11 yields the year followed by "/11/01".
                    Dim TMonth As Integer = TDate.Month
                    If Len(TMonth.ToString) = 1 Then
                        Dim TYear As Integer = TDate.Year
                        x = TYear.ToString + "/0" + TDate.Month.ToString + "/01"
                        Return x
                    Else
                        ' TDay holds the year despite its name, and the month already has two
                        ' digits in this branch.
                        Dim TDay As Integer = TDate.Year
                        x = TDay.ToString + "/" + TDate.Month.ToString + "/01"
                        Return x
                    End If
                ElseIf My.Settings.FromData = "2" Then
                    Dim TYear As Integer = TDate.Year
                    x = TYear.ToString + "/01/01"
                    Return x
                ElseIf My.Settings.FromData = "3" Then
                    ' Settings "3" and "4" step back one and twelve months from now. DateAdd keeps
                    ' the day number but clamps it to the last day when the target month is
                    ' shorter.
                    Return Format(DateAdd("M", -1, Now), "yyyy/MM/dd")
                ElseIf My.Settings.FromData = "4" Then
                    Return Format(DateAdd("M", -12, Now), "yyyy/MM/dd")
                End If
            ElseIf Ty = "SD" Then
                Return My.Settings.FromData
            End If
        Catch ex As Exception
            Return Format(Now, "yyyy/MM/dd")
        End Try

    End Function
    ''' <summary>
    ''' Maps a date's Gregorian month to its name. A case such as "03" Or "3" converts both strings
    ''' to the number 3 and bit-ORs them, which leaves 3, so each case matches exactly month n.
    ''' Month is always 1 to 12, so the empty default is never returned.
    ''' </summary>
    Function GetMonthGogre(ByVal MyDate As DateTime) As String
        Dim x As String = ""
        If currentLanguage = "ar-Sa" Then
            Select Case MyDate.Month
                Case "01" Or "1"
                    x = "يناير"
                Case "02" Or "2"
                    x = "فبراير"
                Case "03" Or "3"
                    x = "مارس"
                Case "04" Or "4"
                    x = "أبريل"
                Case "05" Or "5"
                    x = "مايو"
                Case "06" Or "6"
                    x = "يونيو"
                Case "07" Or "7"
                    x = "يوليو"
                Case "08" Or "8"
                    x = "أغسطس"
                Case "09" Or "9"
                    x = "سبتمبر"
                Case "10"
                    x = "أكتوبر"
                Case "11"
                    x = "نوفمبر"
                Case "12"
                    x = "ديسمبر"
            End Select
        Else
            Select Case MyDate.Month
                Case "01" Or "1"
                    x = "January"
                Case "02" Or "2"
                    x = "February"
                Case "03" Or "3"
                    x = "March"
                Case "04" Or "4"
                    x = "April"
                Case "05" Or "5"
                    x = "May"
                Case "06" Or "6"
                    x = "June"
                Case "07" Or "7"
                    x = "July"
                Case "08" Or "8"
                    x = "August"
                Case "09" Or "9"
                    x = "September"
                Case "10"
                    x = "October"
                Case "11"
                    x = "November"
                Case "12"
                    x = "December"
            End Select
        End If

        Return x
    End Function
    ''' <summary>
    ''' Converts the date to its Hijri month number (1 to 12) with HijriCalendar before doing the
    ''' same kind of name lookup as GetMonthGogre. The Hijri month usually differs from the
    ''' Gregorian one for the same date, and the "01" Or "1" cases resolve to single numbers as they
    ''' do there.
    ''' </summary>
    Function GetMonthHig(ByVal MyDate As DateTime) As String
        Dim x As String = ""
        Dim HCal As New HijriCalendar()
        Dim HMonth As Integer = HCal.GetMonth(MyDate)
        If currentLanguage = "ar-Sa" Then
            Select Case HMonth
                Case "01" Or "1"
                    x = "محرم"
                Case "02" Or "2"
                    x = "صفر"
                Case "03" Or "3"
                    x = "ربيع الاول"
                Case "04" Or "4"
                    x = "ربيع الثاني"
                Case "05" Or "5"
                    x = "جماد الاول"
                Case "06" Or "6"
                    x = "جماد الثاني"
                Case "07" Or "7"
                    x = "رجب"
                Case "08" Or "8"
                    x = "شعبان"
                Case "09" Or "9"
                    x = "رمضان"
                Case "10"
                    x = "شوال"
                Case "11"
                    x = "ذو القعدة"
                Case "12"
                    x = "ذو الحجة"
            End Select
        Else
            Select Case HMonth
                Case "01" Or "1"
                    x = "Muharram"
                Case "02" Or "2"
                    x = "Safar"
                Case "03" Or "3"
                    x = "Rabi' I"
                Case "04" Or "4"
                    x = "Rabi' II"
                Case "05" Or "5"
                    x = "Jumada I"
                Case "06" Or "6"
                    x = "Jumada II"
                Case "07" Or "7"
                    x = "Rajab"
                Case "08" Or "8"
                    x = "Sha'aban"
                Case "09" Or "9"
                    x = "Ramadan"
                Case "10"
                    x = "Shawwal"
                Case "11"
                    x = "Dhu al-Qi'dah"
                Case "12"
                    x = "Dhu al-Hijjah"
            End Select
        End If
        Return x
    End Function
    ''' <summary>
    ''' Gets the weekday name from DayOfWeek, and all seven values are covered. English names come
    ''' back in upper case, unlike the mixed-case month names.
    ''' </summary>
    Function GetDayName(ByVal MyDate As DateTime) As String
        Dim X As String = ""

        If currentLanguage = "ar-Sa" Then
            Select Case MyDate.DayOfWeek
                Case DayOfWeek.Saturday
                    X = "السبت"
                Case DayOfWeek.Sunday
                    X = "الأحد"
                Case DayOfWeek.Monday
                    X = "الاثنين"
                Case DayOfWeek.Tuesday
                    X = "الثلاثاء"
                Case DayOfWeek.Wednesday
                    X = "الأربعاء"
                Case DayOfWeek.Thursday
                    X = "الخميس"
                Case DayOfWeek.Friday
                    X = "الجمعة"
            End Select
        Else
            Select Case MyDate.DayOfWeek
                Case DayOfWeek.Saturday
                    X = "SATURDAY"
                Case DayOfWeek.Sunday
                    X = "SUNDAY"
                Case DayOfWeek.Monday
                    X = "MONDAY"
                Case DayOfWeek.Tuesday
                    X = "TUESDAY"
                Case DayOfWeek.Wednesday
                    X = "WEDNESDAY"
                Case DayOfWeek.Thursday
                    X = "THURSDAY"
                Case DayOfWeek.Friday
                    X = "FRIDAY"
            End Select
        End If

        Return X
    End Function
#End Region
    ''' <summary>
    ''' Returns the number of days in the month containing Dt. Val turns T into a number, so "0", an
    ''' empty string or text without leading digits (all giving 0) select the Gregorian calendar,
    ''' and anything else selects the Hijri one. For example, T "1" with a date in a 29-day Hijri
    ''' month returns 29.
    ''' </summary>
    Function GetAnyDays(ByVal Dt As DateTime, ByVal T As String) As Object
        Try
            ' The chosen calendar is stored in the shared myCals field, replacing whatever any
            ' other member left there.
            If Val(T) = "0" Then
                myCals = New GregorianCalendar()
            Else
                myCals = New HijriCalendar()
            End If
            ' Presetting 0 means that a failure inside GetDaysInMonth, whose exception is
            ' swallowed, still leaves the result at 0.
            GetAnyDays = 0
            GetAnyDays = myCals.GetDaysInMonth(myCals.GetYear(Dt), myCals.GetMonth(Dt))
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Binds COMBO to distinct pairs of FIELD and FIELD1 from TABLE, displaying FIELD and using
    ''' FIELD1 as the value. COMBO is late bound, so any control exposing DataSource, DisplayMember
    ''' and ValueMember works. The adapter opens and closes its own connection from SqlConstring
    ''' during Fill, and any error is swallowed, so callers get no signal that the list was not
    ''' loaded.
    ''' </summary>
    Sub FILLCOMBOBOXORDER4(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal COMBO As Object)
        Try
            Dim CS As SqlDataAdapter
            Dim D As New DataSet
            Dim SQL As String
            ' Rows come back ordered by the table's ID column, not by the displayed text.
            SQL = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " Order By ID"
            CS = New SqlDataAdapter(SQL, SqlConstring)
            CS.Fill(D, "TBL")
            COMBO.DataSource = D.Tables("TBL")
            COMBO.DisplayMember = FIELD
            COMBO.ValueMember = FIELD1
            CS.Dispose()
        Catch exp As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns the same Hijri names as GetMonthHig, but from a month number given as text. The
    ''' comma-separated cases accept both zero-padded and plain forms such as "07" and "7". Anything
    ''' else, such as "13", " 7" or an empty string, returns an empty string.
    ''' </summary>
    Function GetMonthHG(ByVal M As String) As String
        Dim H As String = ""
        If currentLanguage = "ar-Sa" Then
            Select Case M
                Case "01", "1"
                    H = "محرم"
                Case "02", "2"
                    H = "صفر"
                Case "03", "3"
                    H = "ربيع الاول"
                Case "04", "4"
                    H = "ربيع الثاني"
                Case "05", "5"
                    H = "جماد الاول"
                Case "06", "6"
                    H = "جماد الثاني"
                Case "07", "7"
                    H = "رجب"
                Case "08", "8"
                    H = "شعبان"
                Case "09", "9"
                    H = "رمضان"
                Case "10"
                    H = "شوال"
                Case "11"
                    H = "ذو القعدة"
                Case "12"
                    H = "ذو الحجة"
            End Select
        Else
            Select Case M
                Case "01", "1"
                    H = "Muharram"
                Case "02", "2"
                    H = "Safar"
                Case "03", "3"
                    H = "Rabi' I"
                Case "04", "4"
                    H = "Rabi' II"
                Case "05", "5"
                    H = "Jumada I"
                Case "06", "6"
                    H = "Jumada II"
                Case "07", "7"
                    H = "Rajab"
                Case "08", "8"
                    H = "Sha'aban"
                Case "09", "9"
                    H = "Ramadan"
                Case "10"
                    H = "Shawwal"
                Case "11"
                    H = "Dhu al-Qi'dah"
                Case "12"
                    H = "Dhu al-Hijjah"
            End Select
        End If

        Return H
    End Function

End Class
