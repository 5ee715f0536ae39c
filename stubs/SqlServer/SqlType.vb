' Stand-in for SQL Server: the T-SQL data types and the conversions between them. Values are kept
' as SQLite keeps them: Long, Double, String (dates as 'yyyy-MM-dd HH:mm:ss.fff'), Byte() or Nothing.
Imports System.Globalization
Imports System.Text.RegularExpressions

Public Class SqlT
    Public Name As String
    Public Len As Integer       ' characters for character types, bytes for binary; -1 = max
    Public Prec As Integer
    Public Scale As Integer

    Public Sub New(name As String, Optional len As Integer = 0, Optional prec As Integer = 0, Optional scale As Integer = 0)
        Me.Name = name.ToLowerInvariant() : Me.Len = len : Me.Prec = prec : Me.Scale = scale
        Select Case Me.Name
            Case "sysname" : Me.Name = "nvarchar" : Me.Len = 128
            Case "integer" : Me.Name = "int"
            Case "character" : Me.Name = "char"
            Case "rowversion", "timestamp" : Me.Name = "binary" : Me.Len = 8
            Case "decimal", "numeric"
                If Me.Prec = 0 Then Me.Prec = 18
            Case "money" : Me.Prec = 19 : Me.Scale = 4
            Case "smallmoney" : Me.Prec = 10 : Me.Scale = 4
            Case "nvarchar", "varchar", "nchar", "char", "varbinary", "binary"
                ' A type written without a length gets 4000 (n types) or 8000 bytes or characters
                ' here, whereas SQL Server gives length 1 in a declaration and 30 in CAST or
                ' CONVERT.
                If Me.Len = 0 Then Me.Len = If(Me.Name.StartsWith("n"), 4000, 8000)
            Case "ntext", "text", "image", "xml" : Me.Len = -1
        End Select
    End Sub

    ''' <summary>Reads a type as written in T-SQL, e.g. "nvarchar(50)", "decimal(18, 2)", "nvarchar(max)".</summary>
    Public Shared Function Parse(text As String) As SqlT
        If String.IsNullOrWhiteSpace(text) Then Return Nothing
        Dim m = Regex.Match(text.Trim(), "^(?:\[?\w+\]?\.)?\[?([A-Za-z_][\w ]*?)\]?\s*(?:\(\s*(max|\d+)\s*(?:,\s*(\d+)\s*)?\))?(\s.*)?$", RegexOptions.IgnoreCase)
        ' A type name SQL Server does not know raises an error there, but here text that fails
        ' this pattern quietly becomes nvarchar(4000).
        If Not m.Success Then Return New SqlT("nvarchar", 4000)
        Dim n = m.Groups(1).Value.Trim().ToLowerInvariant()
        If n = "double precision" Then n = "float"
        If n = "national character varying" OrElse n = "nchar varying" Then n = "nvarchar"
        Dim a = m.Groups(2).Value, b = m.Groups(3).Value
        Select Case n
            Case "decimal", "numeric"
                Return New SqlT(n, 0, If(a = "", 18, CInt(a)), If(b = "", 0, CInt(b)))
            Case "float"
                Return New SqlT(If(a <> "" AndAlso CInt(a) <= 24, "real", "float"))
            Case "time", "datetime2", "datetimeoffset"
                Return New SqlT(n, 0, 0, If(a = "", 7, CInt(a)))
            Case Else
                Return New SqlT(n, If(a = "", 0, If(a.ToLowerInvariant() = "max", -1, CInt(a))))
        End Select
    End Function

    Public ReadOnly Property IsStr As Boolean
        Get
            Return Name = "nvarchar" OrElse Name = "varchar" OrElse Name = "nchar" OrElse Name = "char" OrElse Name = "ntext" OrElse Name = "text" OrElse Name = "xml"
        End Get
    End Property
    Public ReadOnly Property IsInt As Boolean
        Get
            Return Name = "int" OrElse Name = "bigint" OrElse Name = "smallint" OrElse Name = "tinyint"
        End Get
    End Property
    Public ReadOnly Property IsExact As Boolean
        Get
            Return Name = "decimal" OrElse Name = "numeric" OrElse Name = "money" OrElse Name = "smallmoney"
        End Get
    End Property
    Public ReadOnly Property IsFloat As Boolean
        Get
            Return Name = "float" OrElse Name = "real"
        End Get
    End Property
    Public ReadOnly Property IsNum As Boolean
        Get
            Return IsInt OrElse IsExact OrElse IsFloat OrElse Name = "bit"
        End Get
    End Property
    Public ReadOnly Property IsDate As Boolean
        Get
            Return Name = "datetime" OrElse Name = "smalldatetime" OrElse Name = "datetime2" OrElse Name = "date" OrElse Name = "datetimeoffset"
        End Get
    End Property
    Public ReadOnly Property IsBin As Boolean
        Get
            Return Name = "varbinary" OrElse Name = "binary" OrElse Name = "image"
        End Get
    End Property
    Public ReadOnly Property IsLong As Boolean
        Get
            Return Len = -1
        End Get
    End Property

    Public Overrides Function ToString() As String
        Select Case Name
            Case "decimal", "numeric" : Return Name & "(" & Prec & "," & Scale & ")"
            Case "nvarchar", "varchar", "nchar", "char", "varbinary", "binary"
                Return Name & "(" & If(Len < 0, "max", Len.ToString()) & ")"
            Case "time", "datetime2", "datetimeoffset" : Return Name & "(" & Scale & ")"
            Case Else : Return Name
        End Select
    End Function

    ''' <summary>Type of a SQLite value when nothing else is known.</summary>
    Public Shared Function OfValue(v As Object) As SqlT
        If TypeOf v Is Long Then Return New SqlT("int")
        If TypeOf v Is Double Then Return New SqlT("float")
        If TypeOf v Is Byte() Then Return New SqlT("varbinary", -1)
        If TypeOf v Is String Then Return New SqlT("nvarchar", If(CStr(v).Length > 4000, -1, 4000))
        Return Nothing
    End Function

    ''' <summary>The type of a + b, a * b … by SQL Server's precedence rules (approximately).</summary>
    Public Shared Function Arith(a As SqlT, b As SqlT, op As String) As SqlT
        If a Is Nothing Then Return b
        If b Is Nothing Then Return a
        ' Here real combined with real also yields float, whereas SQL Server keeps real.
        If a.IsFloat OrElse b.IsFloat Then Return New SqlT("float")
        ' Two strings always combine as nvarchar, even two varchar operands, which SQL Server
        ' keeps as varchar.
        If a.IsStr AndAlso b.IsStr Then Return New SqlT("nvarchar", If(a.IsLong OrElse b.IsLong, -1, Math.Min(4000, Math.Max(1, a.Len) + Math.Max(1, b.Len))))
        If a.IsStr Then Return b
        If b.IsStr Then Return a
        If a.IsDate Then Return a
        If b.IsDate Then Return b
        If a.Name = "money" AndAlso b.Name = "money" Then Return a
        If a.IsExact OrElse b.IsExact Then
            Dim p1 = If(a.IsExact, a.Prec, 10), s1 = If(a.IsExact, a.Scale, 0)
            Dim p2 = If(b.IsExact, b.Prec, 10), s2 = If(b.IsExact, b.Scale, 0)
            Dim p, s As Integer
            Select Case op
                Case "*" : s = s1 + s2 : p = p1 + p2 + 1
                Case "/" : s = Math.Max(6, s1 + p2 + 1) : p = p1 - s1 + s2 + s
                Case Else : s = Math.Max(s1, s2) : p = Math.Max(p1 - s1, p2 - s2) + s + 1
            End Select
            If p > 38 Then s = Math.Max(Math.Min(s, 6), s - (p - 38)) : p = 38
            Return New SqlT("decimal", 0, p, s)
        End If
        If a.Name = "bigint" OrElse b.Name = "bigint" Then Return New SqlT("bigint")
        Return New SqlT("int")
    End Function
End Class

''' <summary>Conversions with SQL Server's meaning, used by CAST/CONVERT, by assignments to typed
''' variables and columns, and when values go out to the client.</summary>
Public Module Conv
    Public ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Public Const DateTimeFormat As String = "yyyy-MM-dd HH:mm:ss.fff"

    Public Function FmtDT(d As DateTime) As String
        Return d.ToString(DateTimeFormat, Inv)
    End Function

    ''' <summary>Reads a date as SQL Server reads a string (us_english: month/day/year unless the
    ''' year comes first, or the style says otherwise).</summary>
    Public Function ParseDate(v As Object, Optional style As Integer = -1) As DateTime?
        If v Is Nothing Then Return Nothing
        If TypeOf v Is DateTime Then Return CType(v, DateTime)
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return New DateTime(1900, 1, 1).AddDays(CDbl(v))
        If TypeOf v Is Byte() Then Return Nothing
        Dim s = CStr(v).Trim()
        If s = "" Then Return New DateTime(1900, 1, 1)
        Dim m = Regex.Match(s, "^(\d{1,4})[-/.](\d{1,2})[-/.](\d{1,4})(?:[ T]+(.*))?$")
        Dim y, mo, d As Integer
        Dim rest As String = ""
        If m.Success Then
            Dim a = m.Groups(1).Value, b = m.Groups(2).Value, c = m.Groups(3).Value
            rest = m.Groups(4).Value
            If a.Length >= 3 Then
                y = CInt(a) : mo = CInt(b) : d = CInt(c)
            ElseIf style = 3 OrElse style = 103 OrElse style = 4 OrElse style = 104 OrElse style = 5 OrElse style = 105 Then
                d = CInt(a) : mo = CInt(b) : y = CInt(c)
            Else
                mo = CInt(a) : d = CInt(b) : y = CInt(c)
            End If
            If y < 100 Then y += If(y < 50, 2000, 1900)
        Else
            m = Regex.Match(s, "^(\d{4})(\d{2})(\d{2})(?:[ T]+(.*))?$")
            If m.Success Then
                y = CInt(m.Groups(1).Value) : mo = CInt(m.Groups(2).Value) : d = CInt(m.Groups(3).Value) : rest = m.Groups(4).Value
            ElseIf Regex.IsMatch(s, "^\d{1,2}:\d{2}") Then
                y = 1900 : mo = 1 : d = 1 : rest = s
            Else
                Dim r As DateTime
                If DateTime.TryParse(s, Inv, DateTimeStyles.AllowWhiteSpaces, r) Then Return r
                Return Nothing
            End If
        End If
        If mo < 1 OrElse mo > 12 OrElse d < 1 OrElse y < 1 OrElse y > 9999 OrElse d > DateTime.DaysInMonth(y, mo) Then Return Nothing
        Dim dt = New DateTime(y, mo, d)
        If rest <> "" Then
            Dim t = Regex.Match(rest.Trim(), "^(\d{1,2}):(\d{1,2})(?::(\d{1,2})(?:[.:](\d+))?)?\s*([AaPp][Mm])?")
            If Not t.Success Then Return Nothing
            Dim h = CInt(t.Groups(1).Value)
            If t.Groups(5).Success Then
                Dim pm = t.Groups(5).Value.ToUpperInvariant() = "PM"
                If h = 12 Then h = 0
                If pm Then h += 12
            End If
            dt = dt.AddHours(h).AddMinutes(CInt(t.Groups(2).Value))
            If t.Groups(3).Success Then dt = dt.AddSeconds(CInt(t.Groups(3).Value))
            If t.Groups(4).Success Then dt = dt.AddMilliseconds(Double.Parse("0." & t.Groups(4).Value, Inv) * 1000)
        End If
        Return dt
    End Function

    Public Function ToDbl(v As Object) As Double?
        If v Is Nothing Then Return Nothing
        If TypeOf v Is Long Then Return CType(v, Long)
        If TypeOf v Is Double Then Return CType(v, Double)
        If TypeOf v Is Decimal Then Return CDbl(CType(v, Decimal))
        If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
        If TypeOf v Is String Then
            Dim s = CStr(v).Trim()
            If s = "" Then Return 0
            Dim r As Double
            If Double.TryParse(s.Replace("$", ""), NumberStyles.Float Or NumberStyles.AllowThousands, Inv, r) Then Return r
        End If
        Return Nothing
    End Function

    ''' <summary>SQL Server's text for a value of the given type (CAST … AS nvarchar, CONVERT with a style).</summary>
    Public Function ToText(v As Object, src As SqlT, Optional style As Integer = -1) As String
        If v Is Nothing Then Return Nothing
        If src IsNot Nothing AndAlso (src.IsDate OrElse src.Name = "time") AndAlso Not TypeOf v Is Byte() Then
            Dim d = ParseDate(v)
            If d.HasValue Then Return FmtStyle(d.Value, src, style)
        End If
        ' Bytes are always decoded as UTF-16, even when the target is varchar, which SQL Server
        ' decodes as single-byte text.
        If TypeOf v Is Byte() Then Return Text.Encoding.Unicode.GetString(CType(v, Byte()))
        If TypeOf v Is String Then Return CStr(v)
        If TypeOf v Is Long Then
            If src IsNot Nothing AndAlso src.IsExact Then Return CDec(CLng(v)).ToString("F" & If(src.Name.Contains("money"), 2, src.Scale), Inv)
            Return CLng(v).ToString(Inv)
        End If
        Dim x = ToDbl(v).GetValueOrDefault()
        If src IsNot Nothing AndAlso src.IsExact Then Return Math.Round(CDec(x), If(src.Name.Contains("money"), 2, src.Scale), MidpointRounding.AwayFromZero).ToString("F" & If(src.Name.Contains("money"), 2, src.Scale), Inv)
        If src IsNot Nothing AndAlso src.IsInt Then Return Math.Truncate(x).ToString(Inv)
        If src IsNot Nothing AndAlso src.Name = "bit" Then Return If(x <> 0, "1", "0")
        If x = Math.Floor(x) AndAlso Math.Abs(x) < 1000000.0 Then Return x.ToString("0", Inv)
        Dim g = x.ToString("G6", Inv)
        Dim e = g.IndexOf("E"c)
        If e > 0 Then g = g.Substring(0, e) & "e" & g(e + 1) & g.Substring(e + 2).PadLeft(3, "0"c)
        Return g
    End Function

    Private Function FmtStyle(d As DateTime, src As SqlT, style As Integer) As String
        Dim st = style Mod 100
        Dim y4 = style >= 100 OrElse style = -1
        Dim yy = If(y4, "yyyy", "yy")
        ' Here datetime2 without a style prints only three fractional digits, whereas SQL Server
        ' prints as many as the type's scale, seven by default.
        Select Case If(style = -1, If(src.Name = "date", 23, If(src.Name = "time", 8, If(src.Name = "datetime2", 121, 0))), style)
            Case 0, 100 : Return d.ToString("MMM", Inv) & " " & d.Day.ToString().PadLeft(2) & " " & d.Year & " " & (If(d.Hour Mod 12 = 0, 12, d.Hour Mod 12)).ToString().PadLeft(2) & ":" & d.ToString("mmtt", Inv)
            Case 8, 108 : Return d.ToString("HH:mm:ss", Inv)
            Case 20, 120 : Return d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
            Case 21, 121, 25 : Return d.ToString(DateTimeFormat, Inv)
            Case 23 : Return d.ToString("yyyy-MM-dd", Inv)
            Case 126, 127 : Return d.ToString("yyyy-MM-ddTHH:mm:ss.fff", Inv)
            Case 112, 12 : Return d.ToString(yy & "MMdd", Inv)
            Case 114, 14 : Return d.ToString("HH:mm:ss:fff", Inv)
        End Select
        Select Case st
            Case 1 : Return d.ToString("MM/dd/" & yy, Inv)
            Case 2 : Return d.ToString(yy & ".MM.dd", Inv)
            Case 3 : Return d.ToString("dd/MM/" & yy, Inv)
            Case 4 : Return d.ToString("dd.MM." & yy, Inv)
            Case 5 : Return d.ToString("dd-MM-" & yy, Inv)
            Case 6 : Return d.ToString("dd MMM " & yy, Inv)
            Case 7 : Return d.ToString("MMM dd, " & yy, Inv)
            Case 9 : Return d.ToString("MMM dd yyyy hh:mm:ss:ffftt", Inv)
            Case 10 : Return d.ToString("MM-dd-" & yy, Inv)
            Case 11 : Return d.ToString(yy & "/MM/dd", Inv)
            Case 13 : Return d.ToString("dd MMM yyyy HH:mm:ss:fff", Inv)
        End Select
        Return d.ToString(DateTimeFormat, Inv)
    End Function

    ''' <summary>CAST/CONVERT: the value (of type src, Nothing = as stored) as type dst.</summary>
    Public Function CastValue(v As Object, dst As SqlT, Optional style As Integer = -1, Optional src As SqlT = Nothing) As Object
        If v Is Nothing OrElse dst Is Nothing Then Return v
        If TypeOf v Is Boolean Then v = If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal Then v = CDbl(CType(v, Decimal))
        If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then v = CLng(v)
        If TypeOf v Is Single Then v = CDbl(CType(v, Single))
        If TypeOf v Is DateTime Then v = FmtDT(CType(v, DateTime))
        If TypeOf v Is Guid Then v = CType(v, Guid).ToString().ToUpperInvariant()
        Select Case True
            Case dst.IsStr
                Dim s = ToText(v, src, style)
                If dst.Len > 0 AndAlso s.Length > dst.Len Then s = s.Substring(0, dst.Len)
                If (dst.Name = "nchar" OrElse dst.Name = "char") AndAlso dst.Len > 0 Then s = s.PadRight(dst.Len)
                Return s
            Case dst.Name = "bit"
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim().ToLowerInvariant()
                    If s = "true" Then Return 1L
                    If s = "false" Then Return 0L
                End If
                Dim x = ToDbl(v)
                If Not x.HasValue Then Throw New SqlError(245, "Conversion failed when converting the value '" & CStr(v) & "' to data type bit.")
                Return If(x.Value <> 0, 1L, 0L)
            Case dst.IsInt
                If TypeOf v Is Long Then Return v
                If src IsNot Nothing AndAlso src.IsDate Then
                    Dim dd = ParseDate(v)
                    If dd.HasValue Then Return CLng((dd.Value.Date - New DateTime(1900, 1, 1)).TotalDays)
                End If
                ' Strings are read as doubles and truncated, so '2.5' becomes 2 here, where SQL
                ' Server raises error 245 for such a string.
                Dim x = ToDbl(v)
                If Not x.HasValue Then Throw New SqlError(245, "Conversion failed when converting the nvarchar value '" & CStr(v) & "' to data type " & dst.Name & ".")
                ' The range is never checked, so 300 cast to tinyint gives 300 here, where SQL
                ' Server raises an arithmetic overflow.
                Return CLng(Math.Truncate(x.Value))
            Case dst.IsExact OrElse dst.IsFloat
                Dim x = ToDbl(v)
                If Not x.HasValue Then
                    If src IsNot Nothing AndAlso src.IsDate Then
                        Dim dd = ParseDate(v)
                        If dd.HasValue Then Return (dd.Value - New DateTime(1900, 1, 1)).TotalDays
                    End If
                    Throw New SqlError(8114, "Error converting data type nvarchar to " & dst.Name & ".")
                End If
                ' The result comes back as a Double rounded only to the scale, and the precision
                ' is never checked, whereas SQL Server raises an overflow for a value that does
                ' not fit.
                If dst.IsExact Then Return CDbl(Math.Round(CDec(x.Value), dst.Scale, MidpointRounding.AwayFromZero))
                If dst.Name = "real" Then Return CDbl(CSng(x.Value))
                Return x.Value
            Case dst.IsDate OrElse dst.Name = "time"
                Dim d = ParseDate(v, style)
                If Not d.HasValue Then Throw New SqlError(241, "Conversion failed when converting date and/or time from character string.")
                Select Case dst.Name
                    Case "date" : Return d.Value.ToString("yyyy-MM-dd", Inv)
                    ' Fractional seconds are dropped here, but SQL Server's time keeps them up to
                    ' the type's scale.
                    Case "time" : Return d.Value.ToString("HH:mm:ss", Inv)
                    Case "smalldatetime"
                        Dim r = New DateTime(d.Value.Year, d.Value.Month, d.Value.Day, d.Value.Hour, d.Value.Minute, 0)
                        If d.Value.Second >= 30 Then r = r.AddMinutes(1)
                        Return FmtDT(r)
                    ' Milliseconds are kept exactly here, whereas SQL Server's datetime rounds
                    ' them to steps of 1/300 second.
                    Case Else : Return FmtDT(d.Value)
                End Select
            Case dst.Name = "uniqueidentifier"
                Dim g As Guid
                If TypeOf v Is Byte() AndAlso CType(v, Byte()).Length = 16 Then Return New Guid(CType(v, Byte())).ToString().ToUpperInvariant()
                If Guid.TryParse(CStr(v), g) Then Return g.ToString().ToUpperInvariant()
                Throw New SqlError(8169, "Conversion failed when converting from a character string to uniqueidentifier.")
            Case dst.IsBin
                If TypeOf v Is Byte() Then Return v
                If TypeOf v Is String Then Return If(src IsNot Nothing AndAlso (src.Name = "varchar" OrElse src.Name = "char"), Text.Encoding.Latin1.GetBytes(CStr(v)), Text.Encoding.Unicode.GetBytes(CStr(v)))
                ' Every integer becomes four big-endian bytes, whereas SQL Server gives eight
                ' bytes for a bigint.
                If TypeOf v Is Long Then Dim b = BitConverter.GetBytes(CInt(v)) : Array.Reverse(b) : Return b
                Return v
        End Select
        Return v
    End Function
End Module

''' <summary>An error that goes to the client as an ERROR token (and so a SqlException).</summary>
Public Class SqlError
    Inherits Exception
    Public Number As Integer
    Public Severity As Byte = 16
    Public State As Byte = 1
    Public Sub New(number As Integer, message As String, Optional severity As Byte = 16, Optional state As Byte = 1)
        MyBase.New(message)
        Me.Number = number : Me.Severity = severity : Me.State = state
    End Sub
End Class
