' Stand-in for SQL Server: the T-SQL built-in functions that SQLite lacks or means otherwise,
' registered on each database's SQLite connection under tsql_* names (see Translator.vb).
Imports System.Globalization

Public Module BuiltIns
    Private Function S(v As Object) As String
        Return If(v Is Nothing, Nothing, If(TypeOf v Is String, CStr(v), ToText(v, Nothing)))
    End Function
    Private Function N(v As Object) As Long
        Return CLng(Math.Truncate(If(ToDbl(v), 0)))
    End Function

    Public Sub Register(db As Db)
        Dim L = db.L
        L.Fn("tsql_cast", 4, Function(a)
                                 Dim style = If(a(3) Is Nothing, -1, CInt(N(a(3))))
                                 If style <> -99 Then Return CastValue(a(0), SqlT.Parse(S(a(2))), style, SqlT.Parse(S(a(1))))
                                 Try
                                     Return CastValue(a(0), SqlT.Parse(S(a(2))), -1, SqlT.Parse(S(a(1))))
                                 Catch ex As SqlError
                                     Return Nothing
                                 End Try
                             End Function)
        L.Fn("tsql_len", 1, Function(a) If(a(0) Is Nothing, Nothing, CObj(CLng(S(a(0)).TrimEnd(" "c).Length))))
        ' Strings count two bytes per character and other non-binary values eight, where SQL
        ' Server gives one byte per varchar character and the size of the type, such as 4 for int.
        L.Fn("tsql_datalength", 1, Function(a) If(a(0) Is Nothing, Nothing, CObj(CLng(If(TypeOf a(0) Is Byte(), CType(a(0), Byte()).Length, If(TypeOf a(0) Is String, S(a(0)).Length * 2, 8))))))
        L.Fn("tsql_substring", 3, Function(a)
                                      If a(0) Is Nothing OrElse a(1) Is Nothing OrElse a(2) Is Nothing Then Return Nothing
                                      Dim t = S(a(0)), st = N(a(1)), ln = N(a(2))
                                      If ln < 0 Then Throw New SqlError(537, "Invalid length parameter passed to the LEFT or SUBSTRING function.")
                                      Dim e = Math.Min(t.Length + 1L, st + ln)
                                      st = Math.Max(1L, st)
                                      Return If(e <= st, "", t.Substring(CInt(st - 1), CInt(e - st)))
                                  End Function)
        ' A negative length gives an empty string here, where SQL Server raises an invalid length
        ' error for LEFT and RIGHT.
        L.Fn("tsql_left", 2, Function(a) If(a(0) Is Nothing OrElse a(1) Is Nothing, Nothing, Left(S(a(0)), CInt(Math.Max(0, N(a(1)))))))
        L.Fn("tsql_right", 2, Function(a) If(a(0) Is Nothing OrElse a(1) Is Nothing, Nothing, Right(S(a(0)), CInt(Math.Max(0, N(a(1)))))))
        ' The search always ignores case, while SQL Server follows the collation.
        L.Fn("tsql_charindex", -1, Function(a)
                                       If a(0) Is Nothing OrElse a(1) Is Nothing Then Return Nothing
                                       Dim st = If(a.Length > 2, Math.Max(1, N(a(2))), 1)
                                       Dim h = S(a(1))
                                       If st > h.Length Then Return 0L
                                       Return CLng(h.IndexOf(S(a(0)), CInt(st - 1), StringComparison.OrdinalIgnoreCase) + 1)
                                   End Function)
        L.Fn("tsql_replace", 3, Function(a) If(a(0) Is Nothing OrElse a(1) Is Nothing OrElse a(2) Is Nothing, Nothing,
                                      If(S(a(1)) = "", S(a(0)), S(a(0)).Replace(S(a(1)), S(a(2)), StringComparison.OrdinalIgnoreCase))))
        L.Fn("tsql_replicate", 2, Function(a) If(a(0) Is Nothing OrElse a(1) Is Nothing OrElse N(a(1)) < 0, Nothing, String.Concat(Enumerable.Repeat(S(a(0)), CInt(N(a(1)))))))
        L.Fn("tsql_reverse", 1, Function(a) If(a(0) Is Nothing, Nothing, StrReverse(S(a(0)))))
        L.Fn("tsql_concat", -1, Function(a) String.Concat(a.Select(Function(x) If(S(x), ""))))
        L.Fn("tsql_str", -1, Function(a)
                                 If a(0) Is Nothing Then Return Nothing
                                 Dim ln = If(a.Length > 1, CInt(N(a(1))), 10), dec = If(a.Length > 2, CInt(N(a(2))), 0)
                                 Dim t = Math.Round(If(ToDbl(a(0)), 0), Math.Min(dec, 15), MidpointRounding.AwayFromZero).ToString("F" & dec, Inv)
                                 Return If(t.Length > ln, New String("*"c, ln), t.PadLeft(ln))
                             End Function)
        L.Fn("tsql_round", -1, Function(a)
                                   If a(0) Is Nothing Then Return Nothing
                                   Dim x = CDec(If(ToDbl(a(0)), 0)), p = If(a.Length > 1, CInt(N(a(1))), 0)
                                   Dim trunc = a.Length > 2 AndAlso N(a(2)) <> 0
                                   Dim f = CDec(Math.Pow(10, p))
                                   Dim r = If(trunc, Math.Truncate(x * f) / f, If(p >= 0, Math.Round(x, Math.Min(p, 28), MidpointRounding.AwayFromZero), Math.Round(x * f, MidpointRounding.AwayFromZero) / f))
                                   ' Any input that is not an integer comes back as a double,
                                   ' where SQL Server keeps the input's type, such as decimal or
                                   ' money.
                                   Return If(TypeOf a(0) Is Long, CObj(CLng(r)), CObj(CDbl(r)))
                               End Function)
        ' The result is always a double, where SQL Server returns the type of the input, an int
        ' for an int.
        L.Fn("tsql_ceiling", 1, Function(a) If(a(0) Is Nothing, Nothing, CObj(Math.Ceiling(If(ToDbl(a(0)), 0)))))
        L.Fn("tsql_floor", 1, Function(a) If(a(0) Is Nothing, Nothing, CObj(Math.Floor(If(ToDbl(a(0)), 0)))))
        L.Fn("tsql_power", 2, Function(a) If(a(0) Is Nothing OrElse a(1) Is Nothing, Nothing, CObj(Math.Pow(If(ToDbl(a(0)), 0), If(ToDbl(a(1)), 0)))))
        L.Fn("tsql_sqrt", 1, Function(a) If(a(0) Is Nothing, Nothing, CObj(Math.Sqrt(If(ToDbl(a(0)), 0)))))
        L.Fn("tsql_sign", 1, Function(a) If(a(0) Is Nothing, Nothing, CObj(CLng(Math.Sign(If(ToDbl(a(0)), 0))))))
        L.Fn("tsql_isnumeric", 1, Function(a)
                                      If a(0) Is Nothing Then Return 0L
                                      If Not TypeOf a(0) Is String Then Return 1L
                                      Dim r As Double
                                      Dim t = S(a(0)).Trim()
                                      Return If(t <> "" AndAlso t <> "." AndAlso Double.TryParse(t, NumberStyles.Float Or NumberStyles.AllowThousands Or NumberStyles.AllowCurrencySymbol, Inv, r), 1L, 0L)
                                  End Function)
        L.Fn("tsql_isdate", 1, Function(a) If(a(0) IsNot Nothing AndAlso TypeOf a(0) Is String AndAlso ParseDate(a(0)).HasValue, 1L, 0L))
        L.Fn("tsql_getdate", 0, Function(a) FmtDT(DateTime.Now), False)
        L.Fn("tsql_getutcdate", 0, Function(a) FmtDT(DateTime.UtcNow), False)
        L.Fn("tsql_newid", 0, Function(a) Guid.NewGuid().ToString().ToUpperInvariant(), False)
        L.Fn("tsql_dateadd", 4, Function(a)
                                    Dim d = ParseDate(a(2))
                                    If Not d.HasValue OrElse a(1) Is Nothing Then Return Nothing
                                    Dim r = DateAdd(S(a(0)), If(ToDbl(a(1)), 0), d.Value)
                                    Return If(N(a(3)) = 1, r.ToString("yyyy-MM-dd", Inv), FmtDT(r))
                                End Function)
        L.Fn("tsql_datediff", 3, Function(a)
                                     Dim x = ParseDate(a(1)), y = ParseDate(a(2))
                                     If Not x.HasValue OrElse Not y.HasValue Then Return Nothing
                                     Return DateDiff(S(a(0)), x.Value, y.Value)
                                 End Function)
        L.Fn("tsql_datepart", 2, Function(a)
                                     Dim d = ParseDate(a(1))
                                     If Not d.HasValue Then Return Nothing
                                     Return DatePart(S(a(0)), d.Value)
                                 End Function)
        L.Fn("tsql_datename", 2, Function(a)
                                     Dim d = ParseDate(a(1))
                                     If Not d.HasValue Then Return Nothing
                                     ' Names come from the invariant culture, so they are always
                                     ' English, where SQL Server uses the session's language.
                                     Select Case Part(S(a(0)))
                                         Case "month" : Return d.Value.ToString("MMMM", Inv)
                                         Case "weekday" : Return d.Value.ToString("dddd", Inv)
                                         Case Else : Return DatePart(S(a(0)), d.Value).ToString()
                                     End Select
                                 End Function)
        L.Fn("tsql_eomonth", -1, Function(a)
                                     Dim d = ParseDate(a(0))
                                     If Not d.HasValue Then Return Nothing
                                     Dim m = New DateTime(d.Value.Year, d.Value.Month, 1).AddMonths(1 + If(a.Length > 1, CInt(N(a(1))), 0)).AddDays(-1)
                                     Return m.ToString("yyyy-MM-dd", Inv)
                                 End Function)
        L.Fn("tsql_format", -1, Function(a)
                                    If a(0) Is Nothing OrElse a(1) Is Nothing Then Return Nothing
                                    Dim c = If(a.Length > 3 AndAlso a(3) IsNot Nothing, CultureInfo.GetCultureInfo(S(a(3))), Inv)
                                    If SqlT.Parse(S(a(2)))?.IsDate Then Return ParseDate(a(0))?.ToString(S(a(1)), c)
                                    If TypeOf a(0) Is Long Then Return CLng(a(0)).ToString(S(a(1)), c)
                                    Return If(ToDbl(a(0)), 0).ToString(S(a(1)), c)
                                End Function)
        ' Only whether the database exists and is online is checked; SQL Server also checks that
        ' the user may access it.
        L.Fn("tsql_has_dbaccess", 1, Function(a) If(a(0) IsNot Nothing AndAlso Server.IsOnline(S(a(0))), 1L, 0L), False)
        L.Fn("tsql_object_id", -1, Function(a)
                                       If a(0) Is Nothing Then Return Nothing
                                       Dim nm = S(a(0)).Split("."c).Last().Trim("["c, "]"c)
                                       ' The id is a hash of the name, which can differ between
                                       ' runs, not an id from a catalog as SQL Server returns.
                                       If nm.StartsWith("#") Then Return If(Engine.Current?.Temp(nm) IsNot Nothing, CObj(CLng(Math.Abs(nm.GetHashCode()))), Nothing)
                                       If db.GetTable(nm) IsNot Nothing OrElse db.GetModule(nm) IsNot Nothing Then Return CLng(Math.Abs(nm.ToLowerInvariant().GetHashCode()) Mod 1000000000)
                                       Return Nothing
                                   End Function, False)
        L.Fn("tsql_bitand", 2, Function(a) If(a(0) Is Nothing OrElse a(1) Is Nothing, Nothing, CObj(N(a(0)) And N(a(1)))))
        L.Fn("tsql_bitor", 2, Function(a) If(a(0) Is Nothing OrElse a(1) Is Nothing, Nothing, CObj(N(a(0)) Or N(a(1)))))
        L.Fn("tsql_bitxor", 2, Function(a) If(a(0) Is Nothing OrElse a(1) Is Nothing, Nothing, CObj(N(a(0)) Xor N(a(1)))))
    End Sub

    Public Function Part(p As String) As String
        Select Case p.ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return "year"
            Case "quarter", "qq", "q" : Return "quarter"
            Case "month", "mm", "m" : Return "month"
            Case "dayofyear", "dy", "y" : Return "dayofyear"
            Case "day", "dd", "d" : Return "day"
            Case "week", "wk", "ww" : Return "week"
            Case "weekday", "dw", "w" : Return "weekday"
            Case "hour", "hh" : Return "hour"
            Case "minute", "mi", "n" : Return "minute"
            Case "second", "ss", "s" : Return "second"
            Case "millisecond", "ms" : Return "millisecond"
        End Select
        ' Parts that SQL Server also accepts, such as microsecond, nanosecond and iso_week, raise
        ' this error here.
        Throw New SqlError(155, "'" & p & "' is not a recognized datepart option.", 15)
    End Function

    Private Function DateAdd(p As String, n As Double, d As DateTime) As DateTime
        Dim k = CInt(Math.Truncate(n))
        Select Case Part(p)
            Case "year" : Return d.AddYears(k)
            Case "quarter" : Return d.AddMonths(3 * k)
            Case "month" : Return d.AddMonths(k)
            Case "week" : Return d.AddDays(7 * k)
            Case "hour" : Return d.AddHours(k)
            Case "minute" : Return d.AddMinutes(k)
            Case "second" : Return d.AddSeconds(k)
            Case "millisecond" : Return d.AddMilliseconds(k)
            Case Else : Return d.AddDays(k)
        End Select
    End Function

    Private Function DateDiff(p As String, a As DateTime, b As DateTime) As Long
        Select Case Part(p)
            Case "year" : Return b.Year - a.Year
            Case "quarter" : Return (b.Year - a.Year) * 4 + (b.Month - 1) \ 3 - (a.Month - 1) \ 3
            Case "month" : Return (b.Year - a.Year) * 12 + b.Month - a.Month
            Case "week" : Return CLng((b.Date.AddDays(-CInt(b.DayOfWeek)) - a.Date.AddDays(-CInt(a.DayOfWeek))).TotalDays) \ 7
            Case "hour" : Return CLng(Math.Floor((b - a.Date).TotalHours) - Math.Floor((a - a.Date).TotalHours))
            Case "minute" : Return CLng(Math.Floor((b - a.Date).TotalMinutes) - Math.Floor((a - a.Date).TotalMinutes))
            Case "second" : Return CLng(Math.Floor((b - a.Date).TotalSeconds) - Math.Floor((a - a.Date).TotalSeconds))
            Case "millisecond" : Return CLng((b - a).TotalMilliseconds)
            Case Else : Return CLng((b.Date - a.Date).TotalDays)
        End Select
    End Function

    Private Function DatePart(p As String, d As DateTime) As Long
        Select Case Part(p)
            Case "year" : Return d.Year
            Case "quarter" : Return (d.Month - 1) \ 3 + 1
            Case "month" : Return d.Month
            Case "dayofyear" : Return d.DayOfYear
            Case "week" : Return (d.DayOfYear + CInt(New DateTime(d.Year, 1, 1).DayOfWeek) - 1) \ 7 + 1
            ' Sunday is always 1 here, as with SQL Server's default DATEFIRST of 7; SQL Server
            ' follows SET DATEFIRST.
            Case "weekday" : Return CInt(d.DayOfWeek) + 1
            Case "hour" : Return d.Hour
            Case "minute" : Return d.Minute
            Case "second" : Return d.Second
            Case "millisecond" : Return d.Millisecond
            Case Else : Return d.Day
        End Select
    End Function
End Module
