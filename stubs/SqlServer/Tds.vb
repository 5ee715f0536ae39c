' Stand-in for SQL Server: the TDS 7.4 protocol as the managed SqlClient (Mono's System.Data) speaks
' it: PRELOGIN (encryption not supported), LOGIN7 with any SQL login, SQL batches, RPC
' (sp_executesql and procedures by name), transaction manager requests and attention.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

''' <summary>A column of a result set, with the browse-mode facts SqlCommandBuilder asks for.</summary>
Public Class OutCol
    Public Name As String
    Public Type As SqlT
    Public BaseTable As TableInfo
    Public BaseCol As String
    Public IsKey, IsHidden, IsExpr, IsIdentity, NotNull As Boolean
    Public AssignVar As String
End Class

''' <summary>Builds the tokens of one response.</summary>
Public Class TokenWriter
    Public ReadOnly Buf As New MemoryStream
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub B(x As Integer)
        Buf.WriteByte(CByte(x And &HFF))
    End Sub
    Public Sub U16(x As Integer)
        B(x) : B(x >> 8)
    End Sub
    Public Sub I32(x As Integer)
        Bytes(BitConverter.GetBytes(x))
    End Sub
    Public Sub I64(x As Long)
        Bytes(BitConverter.GetBytes(x))
    End Sub
    Public Sub Bytes(b As Byte())
        Buf.Write(b, 0, b.Length)
    End Sub
    Public Sub UStr(s As String)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub BVar(s As String)
        s = If(s, "")
        If s.Length > 255 Then s = s.Substring(0, 255)
        B(s.Length) : UStr(s)
    End Sub
    Public Sub USVar(s As String)
        s = If(s, "")
        U16(s.Length) : UStr(s)
    End Sub

    ''' <summary>A token whose body starts with its 2-byte length.</summary>
    Private Sub Sized(token As Integer, body As Action(Of TokenWriter))
        Dim t As New TokenWriter
        body(t)
        B(token) : U16(CInt(t.Buf.Length)) : Bytes(t.Buf.ToArray())
    End Sub

    Public Sub EnvChange(type As Integer, newV As String, oldV As String)
        Sized(&HE3, Sub(t)
                        t.B(type) : t.BVar(newV) : t.BVar(oldV)
                    End Sub)
    End Sub
    Public Sub EnvChangeBin(type As Integer, newV As Byte(), oldV As Byte())
        Sized(&HE3, Sub(t)
                        t.B(type)
                        t.B(newV.Length) : t.Bytes(newV)
                        t.B(oldV.Length) : t.Bytes(oldV)
                    End Sub)
    End Sub
    Public Sub LoginAck()
        Sized(&HAD, Sub(t)
                        t.B(1) : t.Bytes({&H74, 0, 0, 4})
                        t.BVar("Microsoft SQL Server") : t.Bytes({15, 0, 7, &HD0})
                    End Sub)
    End Sub
    Public Sub Message(isError As Boolean, number As Integer, state As Integer, cls As Integer, msg As String, Optional proc As String = "", Optional line As Integer = 1)
        Sized(If(isError, &HAA, &HAB), Sub(t)
                                           t.I32(number) : t.B(state) : t.B(cls)
                                           t.USVar(msg) : t.BVar("STANDIN") : t.BVar(proc) : t.I32(line)
                                       End Sub)
    End Sub

    Public Const DoneToken As Integer = &HFD, DoneProc As Integer = &HFE, DoneInProc As Integer = &HFF
    Public Const DoneMore As Integer = 1, DoneError As Integer = 2, DoneCount As Integer = &H10, DoneAttn As Integer = &H20
    Public Sub Done(token As Integer, status As Integer, cmd As Integer, count As Long)
        B(token) : U16(status) : U16(cmd) : I64(count)
    End Sub
    Public Sub ReturnStatus(n As Integer)
        B(&H79) : I32(n)
    End Sub
    Public Sub ReturnValue(ordinal As Integer, name As String, t As SqlT, v As Object)
        B(&HAC) : U16(ordinal) : BVar(name) : B(1) : I32(0) : U16(1)
        TypeInfo(t) : Value(t, v)
    End Sub

    Public Sub ColMetadata(cols As List(Of OutCol))
        B(&H81) : U16(cols.Count)
        For Each c In cols
            I32(0)
            U16(If(c.NotNull, 0, 1) Or If(c.IsExpr OrElse c.IsIdentity, 0, 8) Or If(c.IsIdentity, &H10, 0))
            TypeInfo(c.Type)
            BVar(c.Name)
        Next
    End Sub

    ''' <summary>TABNAME and COLINFO: the base tables and, for each column, its table, key and
    ''' hidden flags and its base name.</summary>
    Public Sub BrowseInfo(cols As List(Of OutCol))
        Dim tables = cols.Where(Function(c) c.BaseTable IsNot Nothing).Select(Function(c) c.BaseTable).Distinct().ToList()
        If tables.Count = 0 Then Return
        Sized(&HA4, Sub(t)
                        For Each x In tables
                            t.B(1) : t.USVar(x.Name)
                        Next
                    End Sub)
        Sized(&HA5, Sub(t)
                        For i = 0 To cols.Count - 1
                            Dim c = cols(i)
                            Dim diff = c.BaseCol IsNot Nothing AndAlso Not String.Equals(c.BaseCol, c.Name, StringComparison.Ordinal)
                            t.B(i + 1) : t.B(If(c.BaseTable Is Nothing, 0, tables.IndexOf(c.BaseTable) + 1))
                            t.B(If(c.IsExpr OrElse c.BaseTable Is Nothing, 4, 0) Or If(c.IsKey, 8, 0) Or If(c.IsHidden, &H10, 0) Or If(diff, &H20, 0))
                            If diff Then t.BVar(c.BaseCol)
                        Next
                    End Sub)
    End Sub

    Public Sub Row(cols As List(Of OutCol), values As Object())
        B(&HD1)
        For i = 0 To cols.Count - 1
            Value(cols(i).Type, values(i), cols(i).NotNull)
        Next
    End Sub

    Private Shared Function DecLen(prec As Integer) As Integer
        Return If(prec <= 9, 5, If(prec <= 19, 9, If(prec <= 28, 13, 17)))
    End Function

    Public Sub TypeInfo(t As SqlT)
        Select Case t.Name
            Case "int" : B(&H26) : B(4)
            Case "bigint" : B(&H26) : B(8)
            Case "smallint" : B(&H26) : B(2)
            Case "tinyint" : B(&H26) : B(1)
            Case "bit" : B(&H68) : B(1)
            Case "float" : B(&H6D) : B(8)
            Case "real" : B(&H6D) : B(4)
            Case "money" : B(&H6E) : B(8)
            Case "smallmoney" : B(&H6E) : B(4)
            Case "decimal", "numeric" : B(If(t.Name = "decimal", &H6A, &H6C)) : B(DecLen(t.Prec)) : B(t.Prec) : B(t.Scale)
            Case "datetime" : B(&H6F) : B(8)
            Case "smalldatetime" : B(&H6F) : B(4)
            Case "date" : B(&H28)
            Case "time" : B(&H29) : B(7)
            ' datetimeoffset columns go out with the datetime2 type code and no offset bytes,
            ' unlike SQL Server, which describes them as type 0x2B and sends a two-byte offset in
            ' minutes after the date.
            Case "datetime2", "datetimeoffset" : B(&H2A) : B(7)
            Case "uniqueidentifier" : B(&H24) : B(16)
            ' binary and image columns are described as varbinary here, unlike SQL Server, which
            ' gives binary and image their own type codes in the metadata.
            Case "varbinary", "binary", "image" : B(&HA5) : U16(If(t.Len < 0 OrElse t.Len > 8000, &HFFFF, Math.Max(1, t.Len)))
            ' Every other type, varchar, char and text included, is described as nvarchar with the
            ' fixed Collation bytes, unlike SQL Server, which sends varchar and char as
            ' single-byte types carrying the column's own collation.
            Case Else : B(&HE7) : U16(If(t.Len < 0 OrElse t.Len > 4000, &HFFFF, Math.Max(1, t.Len) * 2)) : Bytes(Collation)
        End Select
    End Sub

    ''' <summary>A value as TDS lays it out. The client reads a NOT NULL int, bit, float, money or
    ''' datetime column as the fixed-length type, without the length byte.</summary>
    Public Sub Value(t As SqlT, v As Object, Optional notNull As Boolean = False)
        If notNull Then
            Dim fixedSize = 0
            Select Case t.Name
                Case "tinyint", "bit" : fixedSize = 1
                Case "smallint" : fixedSize = 2
                Case "int", "real", "smallmoney", "smalldatetime" : fixedSize = 4
                Case "bigint", "float", "money", "datetime" : fixedSize = 8
            End Select
            If fixedSize > 0 Then
                Dim tmp As New TokenWriter
                tmp.Value(t, v)
                Dim b = tmp.Buf.ToArray()
                If b.Length = 1 + fixedSize Then Bytes(b.Skip(1).ToArray()) Else Bytes(New Byte(fixedSize - 1) {})
                Return
            End If
        End If
        Select Case t.Name
            Case "int", "bigint", "smallint", "tinyint", "bit"
                Dim n = If(v Is Nothing, Nothing, CType(CastValue(v, New SqlT("bigint")), Long?))
                Dim size = If(t.Name = "bigint", 8, If(t.Name = "int", 4, If(t.Name = "smallint", 2, 1)))
                If Not n.HasValue Then B(0) : Return
                B(size)
                If t.Name = "bit" Then B(If(n.Value <> 0, 1, 0)) : Return
                Bytes(BitConverter.GetBytes(n.Value).Take(size).ToArray())
            Case "float", "real"
                Dim d = ToDbl(v)
                If v Is Nothing OrElse Not d.HasValue Then B(0) : Return
                If t.Name = "real" Then B(4) : Bytes(BitConverter.GetBytes(CSng(d.Value))) Else B(8) : Bytes(BitConverter.GetBytes(d.Value))
            Case "money", "smallmoney"
                Dim d = ToDbl(v)
                If v Is Nothing OrElse Not d.HasValue Then B(0) : Return
                Dim m = CLng(Math.Round(CDec(d.Value) * 10000D, MidpointRounding.AwayFromZero))
                If t.Name = "smallmoney" Then B(4) : I32(CInt(m)) Else B(8) : I32(CInt(m >> 32)) : Bytes(BitConverter.GetBytes(CUInt(m And &HFFFFFFFFL)))
            Case "decimal", "numeric"
                Dim d = ToDbl(v)
                If v Is Nothing OrElse Not d.HasValue Then B(0) : Return
                Dim x = Math.Round(CDec(d.Value), Math.Min(t.Scale, 28), MidpointRounding.AwayFromZero)
                Dim scaled = Decimal.Truncate(Math.Abs(x) * CDec(Math.Pow(10, t.Scale)))
                Dim bits = Decimal.GetBits(scaled)
                Dim ln = DecLen(t.Prec)
                B(ln) : B(If(x < 0, 0, 1))
                Dim mag(15) As Byte
                For i = 0 To 2
                    BitConverter.GetBytes(bits(i)).CopyTo(mag, i * 4)
                Next
                Bytes(mag.Take(ln - 1).ToArray())
            Case "datetime", "smalldatetime", "date", "time", "datetime2", "datetimeoffset"
                Dim dd = If(v Is Nothing, Nothing, ParseDate(v))
                If Not dd.HasValue Then B(0) : Return
                Dim d = dd.Value
                Select Case t.Name
                    Case "datetime"
                        B(8) : I32(CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays))
                        I32(CInt(Math.Round((d - d.Date).TotalMilliseconds * 0.3)))
                    Case "smalldatetime"
                        B(4) : U16(CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays)) : U16(CInt((d - d.Date).TotalMinutes))
                    Case "date"
                        B(3) : Bytes(BitConverter.GetBytes(CInt((d.Date - DateTime.MinValue).TotalDays)).Take(3).ToArray())
                    Case "time"
                        B(5) : Bytes(BitConverter.GetBytes((d - d.Date).Ticks).Take(5).ToArray())
                    Case Else
                        B(8) : Bytes(BitConverter.GetBytes((d - d.Date).Ticks).Take(5).ToArray())
                        Bytes(BitConverter.GetBytes(CInt((d.Date - DateTime.MinValue).TotalDays)).Take(3).ToArray())
                End Select
            Case "uniqueidentifier"
                Dim g As Guid
                If v Is Nothing OrElse Not Guid.TryParse(ToText(v, Nothing), g) Then B(0) : Return
                B(16) : Bytes(g.ToByteArray())
            Case "varbinary", "binary", "image"
                Dim data = If(v Is Nothing, Nothing, CType(CastValue(v, t), Byte()))
                VarBytes(data, t.Len < 0 OrElse t.Len > 8000)
            Case Else
                Dim s = If(v Is Nothing, Nothing, ToText(v, Nothing))
                VarBytes(If(s Is Nothing, Nothing, Encoding.Unicode.GetBytes(s)), t.Len < 0 OrElse t.Len > 4000)
        End Select
    End Sub

    Private Sub VarBytes(data As Byte(), plp As Boolean)
        If Not plp Then
            If data Is Nothing Then U16(&HFFFF) Else U16(data.Length) : Bytes(data)
            Return
        End If
        If data Is Nothing Then I64(-1) : Return
        I64(data.Length)
        If data.Length > 0 Then I32(data.Length) : Bytes(data)
        I32(0)
    End Sub
End Class

''' <summary>A parameter of an RPC request: its name, TDS type and value.</summary>
Public Class RpcParam
    Public Name As String
    Public Type As SqlT
    Public Value As Object
    Public IsOutput As Boolean
    Public IsDefault As Boolean
    Public Table As List(Of Object())     ' rows of a table-valued parameter
    Public TableType As String
End Class

''' <summary>One client connection.</summary>
Public Class TdsConnection
    Private ReadOnly Sock As TcpClient
    Private ReadOnly Net As NetworkStream
    Private PacketSize As Integer = 4096
    Private ReadOnly S As New Session
    Private Data As Byte()
    Private Pos As Integer

    Public Sub New(c As TcpClient)
        Sock = c : Net = c.GetStream()
    End Sub

    Public Sub Run()
        Try
            Do
                Dim msg = ReadMessage()
                If msg Is Nothing Then Exit Do
                Data = msg.Item3 : Pos = 0
                Dim w As New TokenWriter
                Select Case msg.Item1
                    Case &H12 : Prelogin(w)
                    Case &H10 : If Not Login(w) Then Send(w) : Exit Do
                    Case 6 : w.Done(TokenWriter.DoneToken, TokenWriter.DoneAttn, 0, 0)
                    Case 1, 3, 14
                        ' Requests from all connections run one at a time under Server.Lock,
                        ' unlike SQL Server, which runs sessions concurrently.
                        SyncLock Server.Lock
                            Engine.Current = S
                            S.Db = Server.Live(S.Db)
                            If (msg.Item2 And &H18) <> 0 Then S.Reset((msg.Item2 And &H10) <> 0, w)
                            Try
                                If msg.Item1 = 1 Then
                                    SkipHeaders()
                                    Engine.ExecBatch(S, Encoding.Unicode.GetString(Data, Pos, Data.Length - Pos), w)
                                ElseIf msg.Item1 = 3 Then
                                    Rpc(w)
                                Else
                                    TransactionRequest(w)
                                End If
                            Catch ex As SqlError
                                w.Message(True, ex.Number, ex.State, ex.Severity, ex.Message)
                                w.Done(TokenWriter.DoneToken, TokenWriter.DoneError, 0, 0)
                            Catch ex As Exception When Not TypeOf ex Is IOException
                                Console.Error.WriteLine("request failed: " & ex.ToString())
                                w = New TokenWriter
                                w.Message(True, 50000, 1, 16, "SQL Server stand-in: " & ex.Message)
                                w.Done(TokenWriter.DoneToken, TokenWriter.DoneError, 0, 0)
                            End Try
                        End SyncLock
                    Case Else : Exit Do
                End Select
                Send(w)
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As Exception
            Console.Error.WriteLine("connection " & S.Id & ": " & ex.ToString())
        Finally
            SyncLock Server.Lock
                Try
                    S.Reset(False, Nothing)
                Catch
                End Try
            End SyncLock
            Sock.Close()
        End Try
    End Sub

    Private Function ReadMessage() As Tuple(Of Byte, Byte, Byte())
        Dim all As New MemoryStream
        Dim h(7) As Byte
        Dim type As Byte = 0, status As Byte = 0
        Do
            If Not ReadFully(h, 8) Then Return Nothing
            type = h(0) : status = status Or h(1)
            Dim n = (CInt(h(2)) << 8 Or h(3)) - 8
            Dim body(Math.Max(0, n) - 1) As Byte
            If n > 0 AndAlso Not ReadFully(body, n) Then Return Nothing
            all.Write(body, 0, body.Length)
        Loop Until (h(1) And 1) = 1
        Return Tuple.Create(type, status, all.ToArray())
    End Function

    Private Function ReadFully(b As Byte(), n As Integer) As Boolean
        Dim got = 0
        While got < n
            Dim r = Net.Read(b, got, n - got)
            If r <= 0 Then Return False
            got += r
        End While
        Return True
    End Function

    Private Sub Send(w As TokenWriter)
        Dim payload = w.Buf.ToArray()
        If Environment.GetEnvironmentVariable("STANDIN_TRACE") = "1" Then Console.Error.WriteLine("-> " & Convert.ToHexString(payload))
        Dim max = PacketSize - 8, off = 0, id = 1
        Do
            Dim n = Math.Min(max, payload.Length - off)
            Dim p(n + 7) As Byte
            p(0) = 4 : p(1) = CByte(If(off + n >= payload.Length, 1, 0))
            p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And &HFF)
            ' Only the low byte of the session id goes into the header, in the second SPID byte
            ' with the first left zero; SQL Server writes the SPID as two big-endian bytes, so the
            ' two agree only for ids below 256.
            p(5) = CByte(S.Id And &HFF) : p(6) = CByte(id And &HFF)
            Array.Copy(payload, off, p, 8, n)
            Net.Write(p, 0, p.Length)
            off += n : id += 1
        Loop While off < payload.Length
    End Sub

    Private Sub Prelogin(w As TokenWriter)
        ' VERSION, ENCRYPTION (2 = not supported), INSTOPT, THREADID, MARS
        Dim opts As (Byte, Byte())() = {(CByte(0), New Byte() {15, 0, 7, &HD0, 0, 0}), (CByte(1), New Byte() {2}), (CByte(2), New Byte() {0}),
                                         (CByte(3), New Byte() {}), (CByte(4), New Byte() {0})}
        Dim off = opts.Length * 5 + 1
        For Each o In opts
            w.B(o.Item1) : w.B(off >> 8) : w.B(off And &HFF) : w.B(0) : w.B(o.Item2.Length)
            off += o.Item2.Length
        Next
        w.B(&HFF)
        For Each o In opts
            w.Bytes(o.Item2)
        Next
    End Sub

    Private Function Str(offset As Integer, chars As Integer) As String
        Return Encoding.Unicode.GetString(Data, offset, chars * 2)
    End Function

    Private Function Login(w As TokenWriter) As Boolean
        Dim size = BitConverter.ToInt32(Data, 8)
        Dim dbName = Str(BitConverter.ToUInt16(Data, 68), BitConverter.ToUInt16(Data, 70))
        If dbName = "" Then dbName = "master"
        Try
            SyncLock Server.Lock
                ' A database named at login that does not exist is created here (create:=True),
                ' unlike SQL Server, which fails such a login with error 4060; the catch below
                ' sees only errors that GetDb still raises.
                S.Db = Server.GetDb(dbName, create:=True)
            End SyncLock
        Catch ex As SqlError
            w.Message(True, 4060, 1, 11, "Cannot open database """ & dbName & """ requested by the login. The login failed. (" & ex.Message & ")")
            w.Done(TokenWriter.DoneToken, TokenWriter.DoneError, 0, 0)
            Return False
        End Try
        S.LoginDb = S.Db.Name
        If size >= 512 AndAlso size <= 32767 Then PacketSize = size
        w.EnvChange(1, S.Db.Name, "master")
        w.Message(False, 5701, 2, 0, "Changed database context to '" & S.Db.Name & "'.")
        w.EnvChange(2, "us_english", "")
        w.EnvChangeBin(7, TokenWriter.Collation, {})
        w.EnvChange(4, PacketSize.ToString(), PacketSize.ToString())
        w.LoginAck()
        w.Done(TokenWriter.DoneToken, 0, 0, 0)
        Return True
    End Function

    Private Sub SkipHeaders()
        If Data.Length >= 4 Then
            Dim total = BitConverter.ToInt32(Data, 0)
            If total >= 4 AndAlso total <= Data.Length Then Pos = total
        End If
    End Sub

    Private Function RB() As Byte
        Pos += 1 : Return Data(Pos - 1)
    End Function
    Private Function RU16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function
    Private Function RI32() As Integer
        Pos += 4 : Return BitConverter.ToInt32(Data, Pos - 4)
    End Function
    Private Function RBytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(Data, Pos, b, 0, n) : Pos += n
        Return b
    End Function
    Private Function RBVar() As String
        Dim n = RB()
        Pos += n * 2
        Return Str(Pos - n * 2, n)
    End Function

    ''' <summary>TYPE_INFO of a parameter: the T-SQL type plus how its value is laid out.</summary>
    Private Class TInfo
        Public Tds As Byte
        Public T As SqlT
        Public MaxLen As Integer
        Public Ansi As Boolean
        Public TvpCols As List(Of TInfo)
        Public TvpType As String
    End Class

    Private Function ReadTypeInfo() As TInfo
        Dim ti As New TInfo With {.Tds = RB()}
        Select Case ti.Tds
            Case &H30 : ti.T = New SqlT("tinyint") : ti.MaxLen = 1
            Case &H32 : ti.T = New SqlT("bit") : ti.MaxLen = 1
            Case &H34 : ti.T = New SqlT("smallint") : ti.MaxLen = 2
            Case &H38 : ti.T = New SqlT("int") : ti.MaxLen = 4
            Case &H7F : ti.T = New SqlT("bigint") : ti.MaxLen = 8
            Case &H3B : ti.T = New SqlT("real") : ti.MaxLen = 4
            Case &H3E : ti.T = New SqlT("float") : ti.MaxLen = 8
            Case &H3C : ti.T = New SqlT("money") : ti.MaxLen = 8
            Case &H7A : ti.T = New SqlT("smallmoney") : ti.MaxLen = 4
            Case &H3D : ti.T = New SqlT("datetime") : ti.MaxLen = 8
            Case &H3A : ti.T = New SqlT("smalldatetime") : ti.MaxLen = 4
            Case &H1F : ti.T = Nothing : ti.MaxLen = 0
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                ti.MaxLen = RB()
                Select Case ti.Tds
                    Case &H26 : ti.T = New SqlT(If(ti.MaxLen = 8, "bigint", If(ti.MaxLen = 2, "smallint", If(ti.MaxLen = 1, "tinyint", "int"))))
                    Case &H68 : ti.T = New SqlT("bit")
                    Case &H6D : ti.T = New SqlT(If(ti.MaxLen = 4, "real", "float"))
                    Case &H6E : ti.T = New SqlT(If(ti.MaxLen = 4, "smallmoney", "money"))
                    Case &H6F : ti.T = New SqlT(If(ti.MaxLen = 4, "smalldatetime", "datetime"))
                    Case Else : ti.T = New SqlT("uniqueidentifier")
                End Select
            Case &H6A, &H6C
                ti.MaxLen = RB()
                Dim p = RB(), sc = RB()
                ti.T = New SqlT("decimal", 0, p, sc)
            Case &H28 : ti.T = New SqlT("date")
            Case &H29, &H2A, &H2B
                Dim sc = RB()
                ti.T = New SqlT(If(ti.Tds = &H29, "time", If(ti.Tds = &H2A, "datetime2", "datetimeoffset")), 0, 0, sc)
            Case &HA7, &HAF, &HE7, &HEF
                ti.MaxLen = RU16() : Pos += 5
                ti.Ansi = ti.Tds = &HA7 OrElse ti.Tds = &HAF
                Dim nm = If(ti.Tds = &HA7, "varchar", If(ti.Tds = &HAF, "char", If(ti.Tds = &HE7, "nvarchar", "nchar")))
                ti.T = New SqlT(nm, If(ti.MaxLen = &HFFFF, -1, If(ti.Ansi, ti.MaxLen, ti.MaxLen \ 2)))
            Case &HA5, &HAD
                ti.MaxLen = RU16()
                ti.T = New SqlT(If(ti.Tds = &HA5, "varbinary", "binary"), If(ti.MaxLen = &HFFFF, -1, ti.MaxLen))
            Case &H23, &H63
                ti.MaxLen = RI32() : Pos += 5
                ti.Ansi = ti.Tds = &H23
                ti.T = New SqlT(If(ti.Ansi, "text", "ntext"))
            Case &H22
                ti.MaxLen = RI32()
                ti.T = New SqlT("image")
            Case &HF3
                RBVar()
                Dim schema = RBVar()
                ti.TvpType = RBVar()
                ti.T = New SqlT("table")
                ti.TvpCols = New List(Of TInfo)
                Dim n = RU16()
                If n <> &HFFFF Then
                    For i = 1 To n
                        Pos += 6
                        ti.TvpCols.Add(ReadTypeInfo())
                        RBVar()
                    Next
                End If
                Do
                    Dim tok = RB()
                    If tok = 0 Then Exit Do
                    If tok = &H10 Then Pos += RU16() * 2
                    If tok = &H11 Then Pos += RU16() * 3
                Loop
            Case Else
                Throw New SqlError(8009, "The stand-in does not read TDS type 0x" & ti.Tds.ToString("X2") & ".")
        End Select
        Return ti
    End Function

    Private Function ReadPlp() As Byte()
        Dim total = BitConverter.ToInt64(Data, Pos) : Pos += 8
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = RI32()
            If n = 0 Then Exit Do
            ms.Write(Data, Pos, n) : Pos += n
        Loop
        Return ms.ToArray()
    End Function

    Private Function ReadValue(ti As TInfo) As Object
        Dim raw As Byte()
        Select Case ti.Tds
            Case &H1F : Return Nothing
            Case &H30, &H32, &H34, &H38, &H7F, &H3B, &H3E, &H3C, &H7A, &H3D, &H3A : raw = RBytes(ti.MaxLen)
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD
                If ti.MaxLen = &HFFFF Then
                    raw = ReadPlp()
                Else
                    Dim n = RU16()
                    raw = If(n = &HFFFF, Nothing, RBytes(n))
                End If
            Case &H23, &H63, &H22
                Dim n = RI32()
                raw = If(n < 0, Nothing, RBytes(n))
            Case &HF3
                Dim rows As New List(Of Object())
                Do
                    Dim tok = RB()
                    If tok = 0 Then Exit Do
                    Dim r(ti.TvpCols.Count - 1) As Object
                    For i = 0 To r.Length - 1
                        r(i) = ReadValue(ti.TvpCols(i))
                    Next
                    rows.Add(r)
                Loop
                Return rows
            Case Else
                Dim n = RB()
                raw = If(n = 0, Nothing, RBytes(n))
        End Select
        If raw Is Nothing Then Return Nothing
        Select Case ti.T.Name
            Case "tinyint" : Return CLng(raw(0))
            Case "bit" : Return CLng(If(raw(0) <> 0, 1, 0))
            Case "smallint" : Return CLng(BitConverter.ToInt16(raw, 0))
            Case "int" : Return CLng(BitConverter.ToInt32(raw, 0))
            Case "bigint" : Return BitConverter.ToInt64(raw, 0)
            Case "real" : Return CDbl(BitConverter.ToSingle(raw, 0))
            Case "float" : Return BitConverter.ToDouble(raw, 0)
            Case "money" : Return CDbl(((CLng(BitConverter.ToInt32(raw, 0)) << 32) Or BitConverter.ToUInt32(raw, 4)) / 10000D)
            Case "smallmoney" : Return CDbl(BitConverter.ToInt32(raw, 0) / 10000D)
            Case "decimal"
                Dim mag(15) As Byte
                Array.Copy(raw, 1, mag, 0, Math.Min(raw.Length - 1, 12))
                Dim x = New Decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), raw(0) = 0, CByte(Math.Min(ti.T.Scale, 28)))
                ' decimal and numeric parameters, like money above, end up as Double, so digits
                ' beyond about 15 significant ones are lost, unlike SQL Server, which keeps up to
                ' 38 digits exactly.
                Return CDbl(x)
            Case "datetime"
                Return FmtDT(New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(raw, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(raw, 4) / 0.3)))
            Case "smalldatetime"
                Return FmtDT(New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(raw, 0)).AddMinutes(BitConverter.ToUInt16(raw, 2)))
            Case "date" : Return DateTime.MinValue.AddDays(CInt(raw(0)) Or CInt(raw(1)) << 8 Or CInt(raw(2)) << 16).ToString("yyyy-MM-dd", Inv)
            Case "time", "datetime2", "datetimeoffset"
                Dim tl = If(ti.T.Scale <= 2, 3, If(ti.T.Scale <= 4, 4, 5))
                Dim units = 0L
                For i = tl - 1 To 0 Step -1
                    units = units << 8 Or raw(i)
                Next
                Dim ts = TimeSpan.FromTicks(units * CLng(Math.Pow(10, 7 - ti.T.Scale)))
                If ti.T.Name = "time" Then Return (DateTime.MinValue + ts).ToString("HH:mm:ss", Inv)
                ' For datetimeoffset the two trailing offset bytes are not read, so the value
                ' comes back as its stored UTC date and time with no offset, unlike SQL Server,
                ' which keeps the offset with the value.
                Return FmtDT(DateTime.MinValue.AddDays(CInt(raw(tl)) Or CInt(raw(tl + 1)) << 8 Or CInt(raw(tl + 2)) << 16) + ts)
            Case "uniqueidentifier" : Return New Guid(raw).ToString().ToUpperInvariant()
            Case "varbinary", "binary", "image" : Return raw
            Case Else
                ' The five collation bytes skipped in ReadTypeInfo play no part here: single-byte
                ' strings are always decoded as Latin-1, unlike SQL Server, which decodes them
                ' with the code page of the collation the client sent.
                Return If(ti.Ansi, Encoding.Latin1.GetString(raw), Encoding.Unicode.GetString(raw))
        End Select
    End Function

    Private Shared ReadOnly ProcIds As New Dictionary(Of Integer, String) From {{10, "sp_executesql"}, {11, "sp_prepare"}, {12, "sp_execute"}, {13, "sp_prepexec"}, {15, "sp_unprepare"}}

    Private Sub Rpc(w As TokenWriter)
        SkipHeaders()
        While Pos < Data.Length
            Dim nameLen = RU16()
            Dim name As String
            If nameLen = &HFFFF Then
                Dim id = RU16()
                If Not ProcIds.TryGetValue(id, name) Then name = "proc#" & id
            Else
                name = Str(Pos, nameLen) : Pos += nameLen * 2
            End If
            RU16()
            Dim ps As New List(Of RpcParam)
            While Pos < Data.Length AndAlso Data(Pos) <> &H80 AndAlso Data(Pos) <> &HFF AndAlso Data(Pos) <> &HFE
                Dim p As New RpcParam With {.Name = RBVar().TrimEnd()}
                Dim st = RB()
                p.IsOutput = (st And 1) <> 0 : p.IsDefault = (st And 2) <> 0
                Dim ti = ReadTypeInfo()
                p.Type = ti.T
                Dim v = ReadValue(ti)
                If ti.TvpCols IsNot Nothing Then p.Table = CType(v, List(Of Object())) : p.TableType = ti.TvpType Else p.Value = v
                ps.Add(p)
            End While
            If Pos < Data.Length Then Pos += 1
            Engine.ExecRpc(S, name, ps, w, more:=Pos < Data.Length)
        End While
    End Sub

    Private Sub TransactionRequest(w As TokenWriter)
        SkipHeaders()
        Dim req = RU16()
        Select Case req
            Case 5
                ' The isolation-level byte and the transaction name of a begin request are read
                ' past and not applied, unlike SQL Server, which starts the new transaction at the
                ' requested isolation level.
                RB() : RBVar()
                Engine.TxBegin(S, w)
            Case 7, 8
                Dim nm = If(Pos < Data.Length, RBVar(), "")
                Dim flags = If(Pos < Data.Length, RB(), CByte(0))
                If req = 8 AndAlso nm <> "" Then
                    S.Db.L.Exec("ROLLBACK TO " & Db.Q(nm))
                Else
                    If S.TranCount = 0 Then
                        w.EnvChangeBin(If(req = 7, 9, 10), {}, BitConverter.GetBytes(S.TxId))
                    ElseIf req = 7 Then
                        S.TranCount = 1 : Engine.TxCommit(S, w)
                    Else
                        Engine.TxRollback(S, w)
                    End If
                    If (flags And 1) <> 0 Then Engine.TxBegin(S, w)
                End If
            Case 9
                S.Db.L.Exec("SAVEPOINT " & Db.Q(RBVar()))
        End Select
        w.Done(TokenWriter.DoneToken, 0, 0, 0)
    End Sub
End Class
