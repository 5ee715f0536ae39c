' Stand-in for SQL Server: the databases. Each database is one SQLite file in the data folder; the
' T-SQL types, keys and identity columns of its tables and the text of its procedures, functions
' and table types are kept in two tables of that file (__tsql_cols, __tsql_modules).
Imports System.IO
Imports SQLitePCL

Public Class ColInfo
    Public Name As String
    Public Type As SqlT
    Public IsKey As Boolean
    Public IsIdentity As Boolean
    Public NotNull As Boolean
    Public BaseTable As String       ' for a view's column: the table and column it shows
    Public BaseCol As String
End Class

Public Class TableInfo
    Public Name As String            ' as T-SQL names it
    Public SqlName As String         ' as SQLite names it (quoted)
    Public Cols As New List(Of ColInfo)
    Public IsView As Boolean
    Public Home As Db                ' for temporary tables: the database whose connection holds them
    Public Function Col(name As String) As ColInfo
        Return Cols.FirstOrDefault(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
    End Function
    Public ReadOnly Property Identity As ColInfo
        Get
            Return Cols.FirstOrDefault(Function(c) c.IsIdentity)
        End Get
    End Property
End Class

''' <summary>One SQLite connection.</summary>
Public Class Lite
    Public H As sqlite3
    <ThreadStatic> Public Shared PendingError As SqlError

    Shared Sub New()
        Batteries_V2.Init()
    End Sub

    Public Sub New(path As String)
        If raw.sqlite3_open(path, H) <> raw.SQLITE_OK Then Throw New SqlError(5120, "Unable to open the physical file """ & path & """.")
        raw.sqlite3_busy_timeout(H, 5000)
        Exec("PRAGMA journal_mode=WAL; PRAGMA synchronous=OFF; PRAGMA case_sensitive_like=OFF")
    End Sub

    Public Sub Exec(sql As String)
        Dim msg As String = Nothing
        If raw.sqlite3_exec(H, sql, msg) <> raw.SQLITE_OK Then Throw Fail(msg)
    End Sub

    Public Function Fail(Optional msg As String = Nothing) As SqlError
        If PendingError IsNot Nothing Then Dim e = PendingError : PendingError = Nothing : Return e
        If msg Is Nothing Then msg = raw.sqlite3_errmsg(H).utf8_to_string()
        Dim code = raw.sqlite3_extended_errcode(H)
        Dim m = Text.RegularExpressions.Regex.Match(msg, "(?:no such (?:table|view|column|function)|has no column named): ?(\S+)")
        Select Case True
            ' A UNIQUE violation (2067) is reported as a PRIMARY KEY violation here, and the
            ' message carries SQLite's text, not the constraint and object names SQL Server gives.
            Case code = 1555 OrElse code = 2067
                Return New SqlError(2627, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key (" & msg & ").", 14)
            Case code = 1299 : Return New SqlError(515, "Cannot insert the value NULL into column (" & msg & "); column does not allow nulls.")
            Case code = 787 : Return New SqlError(547, "The statement conflicted with a FOREIGN KEY constraint (" & msg & ").")
            Case msg.StartsWith("no such table") OrElse msg.StartsWith("no such view")
                Return New SqlError(208, "Invalid object name '" & m.Groups(1).Value.Trim(""""c) & "'.")
            Case msg.StartsWith("no such column") OrElse msg.Contains("has no column named")
                Return New SqlError(207, "Invalid column name '" & m.Groups(1).Value & "'.")
            Case msg.StartsWith("no such function")
                Return New SqlError(195, "'" & m.Groups(1).Value & "' is not a recognized built-in function name.", 15)
            Case msg.Contains("ambiguous column") : Return New SqlError(209, "Ambiguous column name (" & msg & ").")
            Case msg.Contains("syntax error") : Return New SqlError(102, "Incorrect syntax (" & msg & ").", 15)
        End Select
        ' Any other failure becomes 50000, which SQL Server uses for user-raised messages, not for
        ' engine errors.
        Return New SqlError(50000, msg)
    End Function

    ''' <summary>Runs one statement. Parameters are asked for by name (with their @); rows and
    ''' column names are filled; returns the rows changed.</summary>
    Public Function Run(sql As String, param As Func(Of String, Object), Optional rows As List(Of Object()) = Nothing,
                        Optional names As List(Of String) = Nothing, Optional decl As List(Of String) = Nothing,
                        Optional schemaOnly As Boolean = False) As Integer
        Dim st As sqlite3_stmt = Nothing
        PendingError = Nothing
        If raw.sqlite3_prepare_v2(H, sql, st) <> raw.SQLITE_OK Then Throw Fail()
        Try
            For i = 1 To raw.sqlite3_bind_parameter_count(st)
                Dim v = param(raw.sqlite3_bind_parameter_name(st, i).utf8_to_string())
                Bind(st, i, v)
            Next
            Dim cc = raw.sqlite3_column_count(st)
            For i = 0 To cc - 1
                names?.Add(raw.sqlite3_column_name(st, i).utf8_to_string())
                decl?.Add(raw.sqlite3_column_decltype(st, i).utf8_to_string())
            Next
            If schemaOnly Then Return 0
            Do
                Dim rc = raw.sqlite3_step(st)
                If rc = raw.SQLITE_DONE Then Exit Do
                If rc <> raw.SQLITE_ROW Then Throw Fail()
                If rows IsNot Nothing Then
                    Dim r(cc - 1) As Object
                    For i = 0 To cc - 1
                        r(i) = ColumnValue(st, i)
                    Next
                    rows.Add(r)
                End If
            Loop
            Return If(cc = 0, raw.sqlite3_changes(H), 0)
        Finally
            raw.sqlite3_finalize(st)
        End Try
    End Function

    Public Function Scalar(sql As String, Optional param As Func(Of String, Object) = Nothing) As Object
        Dim rows As New List(Of Object())
        Run(sql, If(param, Function(n) Nothing), rows)
        Return If(rows.Count > 0 AndAlso rows(0).Length > 0, rows(0)(0), Nothing)
    End Function

    Private Shared Sub Bind(st As sqlite3_stmt, i As Integer, v As Object)
        If TypeOf v Is Boolean Then v = If(CBool(v), 1L, 0L)
        If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then v = CLng(v)
        ' Decimals are stored as doubles, so values beyond about 15 significant digits lose
        ' precision, unlike SQL Server's exact decimal.
        If TypeOf v Is Decimal Then v = CDbl(CType(v, Decimal))
        If TypeOf v Is DateTime Then v = FmtDT(CType(v, DateTime))
        Select Case True
            Case v Is Nothing : raw.sqlite3_bind_null(st, i)
            Case TypeOf v Is Long : raw.sqlite3_bind_int64(st, i, CLng(v))
            Case TypeOf v Is Double : raw.sqlite3_bind_double(st, i, CDbl(v))
            Case TypeOf v Is Byte() : raw.sqlite3_bind_blob(st, i, CType(v, Byte()))
            Case Else : raw.sqlite3_bind_text(st, i, v.ToString())
        End Select
    End Sub

    Private Shared Function ColumnValue(st As sqlite3_stmt, i As Integer) As Object
        Select Case raw.sqlite3_column_type(st, i)
            Case raw.SQLITE_INTEGER : Return raw.sqlite3_column_int64(st, i)
            Case raw.SQLITE_FLOAT : Return raw.sqlite3_column_double(st, i)
            Case raw.SQLITE_TEXT : Return raw.sqlite3_column_text(st, i).utf8_to_string()
            Case raw.SQLITE_BLOB : Return raw.sqlite3_column_blob(st, i).ToArray()
        End Select
        Return Nothing
    End Function

    Public Shared Function ArgValue(v As sqlite3_value) As Object
        Select Case raw.sqlite3_value_type(v)
            Case raw.SQLITE_INTEGER : Return raw.sqlite3_value_int64(v)
            Case raw.SQLITE_FLOAT : Return raw.sqlite3_value_double(v)
            Case raw.SQLITE_TEXT : Return raw.sqlite3_value_text(v).utf8_to_string()
            Case raw.SQLITE_BLOB : Return raw.sqlite3_value_blob(v).ToArray()
        End Select
        Return Nothing
    End Function

    ''' <summary>Registers a function that SQL can call; f gets the argument values.</summary>
    Public Sub Fn(name As String, nArg As Integer, f As Func(Of Object(), Object), Optional deterministic As Boolean = True)
        raw.sqlite3_create_function(H, name, nArg, raw.SQLITE_UTF8 Or If(deterministic, raw.SQLITE_DETERMINISTIC, 0), Nothing,
            Sub(ctx As sqlite3_context, ud As Object, args As sqlite3_value())
                Try
                    Dim a(args.Length - 1) As Object
                    For i = 0 To args.Length - 1
                        a(i) = ArgValue(args(i))
                    Next
                    Dim r = f(a)
                    If TypeOf r Is Boolean Then r = If(CBool(r), 1L, 0L)
                    If TypeOf r Is Integer Then r = CLng(r)
                    Select Case True
                        Case r Is Nothing : raw.sqlite3_result_null(ctx)
                        Case TypeOf r Is Long : raw.sqlite3_result_int64(ctx, CLng(r))
                        Case TypeOf r Is Double : raw.sqlite3_result_double(ctx, CDbl(r))
                        Case TypeOf r Is Byte() : raw.sqlite3_result_blob(ctx, CType(r, Byte()))
                        Case Else : raw.sqlite3_result_text(ctx, r.ToString())
                    End Select
                Catch ex As SqlError
                    PendingError = ex
                    raw.sqlite3_result_error(ctx, ex.Message)
                Catch ex As Exception
                    raw.sqlite3_result_error(ctx, ex.Message)
                End Try
            End Sub)
    End Sub

    Public Sub Close()
        If H IsNot Nothing Then raw.sqlite3_close_v2(H) : H = Nothing
    End Sub
End Class

''' <summary>A procedure, scalar function or table type, kept as its T-SQL text.</summary>
Public Class ModuleDef
    Public Name As String
    Public Kind As String      ' P, FN, TT
    Public Text As String
    Public Parsed As Object    ' the parsed CREATE statement, made when first used
End Class

''' <summary>One database: its SQLite connection, shared by every session that uses it.</summary>
Public Class Db
    Public Name As String
    Public Path As String
    Public Conn As Lite
    Public Offline As Boolean
    Public TxOwners As New HashSet(Of Session)
    Private ReadOnly Tables As New Dictionary(Of String, TableInfo)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly Modules As New Dictionary(Of String, ModuleDef)(StringComparer.OrdinalIgnoreCase)

    Public Sub New(name As String, path As String)
        Me.Name = name : Me.Path = path
    End Sub

    ''' <summary>The SQLite connection; an error when the database is offline.</summary>
    Public ReadOnly Property L As Lite
        Get
            If Conn Is Nothing Then Throw New SqlError(942, "Database '" & Name & "' cannot be opened because it is offline.", 14)
            Return Conn
        End Get
    End Property

    Public Sub Open()
        Conn = New Lite(Path)
        L.Exec("CREATE TABLE IF NOT EXISTS __tsql_cols (tbl TEXT COLLATE NOCASE, ord INT, col TEXT, type TEXT, pk INT, ident INT, nn INT, isview INT, btbl TEXT, bcol TEXT);" &
               "CREATE TABLE IF NOT EXISTS __tsql_modules (name TEXT COLLATE NOCASE PRIMARY KEY, kind TEXT, def TEXT)")
        Tables.Clear() : Modules.Clear()
        BuiltIns.Register(Me)
        Dim rows As New List(Of Object())
        L.Run("SELECT name, kind, def FROM __tsql_modules", Function(n) Nothing, rows)
        For Each r In rows
            Dim m As New ModuleDef With {.Name = CStr(r(0)), .Kind = CStr(r(1)), .Text = CStr(r(2))}
            Modules(m.Name) = m
            If m.Kind = "FN" Then Engine.RegisterFunction(Me, m)
        Next
    End Sub

    Public Sub Close()
        Conn?.Close() : Conn = Nothing
        TxOwners.Clear()
    End Sub

    ''' <summary>A table or view of this database, or Nothing.</summary>
    Public Function GetTable(name As String) As TableInfo
        Dim t As TableInfo = Nothing
        If Tables.TryGetValue(name, t) Then Return t
        Dim rows As New List(Of Object())
        L.Run("SELECT col, type, pk, ident, nn, isview, btbl, bcol FROM __tsql_cols WHERE tbl = @t ORDER BY ord", Function(n) name, rows)
        If rows.Count = 0 Then
            Dim real = L.Scalar("SELECT name FROM sqlite_master WHERE type IN ('table','view') AND name = @t COLLATE NOCASE", Function(n) name)
            If real Is Nothing Then Return Nothing
            L.Run("SELECT name, type, pk, 0, ""notnull"", 0, NULL, NULL FROM pragma_table_info(@t)", Function(n) real, rows)
            name = CStr(real)
        End If
        t = New TableInfo With {.Name = name, .SqlName = Q(name), .IsView = rows.Count > 0 AndAlso CLng(If(rows(0)(5), 0L)) = 1}
        For Each r In rows
            t.Cols.Add(New ColInfo With {.Name = CStr(r(0)), .Type = If(SqlT.Parse(CStr(If(r(1), ""))), New SqlT("nvarchar", 4000)),
                                          .IsKey = CLng(If(r(2), 0L)) <> 0, .IsIdentity = CLng(If(r(3), 0L)) <> 0, .NotNull = CLng(If(r(4), 0L)) <> 0,
                                          .BaseTable = CStr(r(6)), .BaseCol = CStr(r(7))})
        Next
        Tables(name) = t
        Return t
    End Function

    Public Sub SaveTable(t As TableInfo)
        Forget(t.Name)
        Dim i = 0
        For Each c In t.Cols
            i += 1
            Dim vals As Object() = {t.Name, CLng(i), c.Name, c.Type.ToString(), If(c.IsKey, 1L, 0L), If(c.IsIdentity, 1L, 0L), If(c.NotNull, 1L, 0L), If(t.IsView, 1L, 0L), c.BaseTable, c.BaseCol}
            L.Run("INSERT INTO __tsql_cols VALUES (@v0, @v1, @v2, @v3, @v4, @v5, @v6, @v7, @v8, @v9)", Function(n) vals(CInt(n.Substring(2))))
        Next
    End Sub

    Public Sub Forget(name As String)
        Tables.Remove(name)
        L.Run("DELETE FROM __tsql_cols WHERE tbl = @t", Function(n) name)
    End Sub

    Public Function GetModule(name As String) As ModuleDef
        Dim m As ModuleDef = Nothing
        Modules.TryGetValue(name, m)
        Return m
    End Function

    Public Sub SaveModule(m As ModuleDef)
        L.Run("INSERT OR REPLACE INTO __tsql_modules VALUES (@n, @k, @d)", Function(n) If(n = "@n", m.Name, If(n = "@k", m.Kind, m.Text)))
        Modules(m.Name) = m
    End Sub

    Public Sub DropModule(name As String)
        L.Run("DELETE FROM __tsql_modules WHERE name = @n", Function(n) name)
        Modules.Remove(name)
    End Sub

    Public Shared Function Q(name As String) As String
        Return """" & name.Replace("""", """""") & """"
    End Function
End Class

''' <summary>The server: its data folder, its databases, and what the files manager asks of them
''' (create, backup, restore, offline, online, drop).</summary>
Public Module Server
    Public DataDir As String
    Public SchemaPath As String
    Public ReadOnly Lock As New Object
    Private ReadOnly Dbs As New Dictionary(Of String, Db)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly SystemDbs As String() = {"master", "tempdb", "model", "msdb"}

    Private Function FileOf(name As String) As String
        For Each f In Directory.GetFiles(DataDir, "*.sqlite")
            If String.Equals(IO.Path.GetFileNameWithoutExtension(f), name, StringComparison.OrdinalIgnoreCase) Then Return f
        Next
        Return Nothing
    End Function

    ''' <summary>The names of the databases, system ones first (as database ids 1-4), then the others.</summary>
    Public Function Names() As List(Of String)
        Dim l = SystemDbs.ToList()
        ' Database ids come from the position in this list, so dropping a database shifts the ids
        ' of later ones, where SQL Server keeps each id fixed.
        For Each f In Directory.GetFiles(DataDir, "*.sqlite").OrderBy(Function(x) File.GetCreationTimeUtc(x)).ThenBy(Function(x) x)
            Dim n = IO.Path.GetFileNameWithoutExtension(f)
            If Not l.Contains(n, StringComparer.OrdinalIgnoreCase) Then l.Add(n)
        Next
        Return l
    End Function

    Public Function Exists(name As String) As Boolean
        Return SystemDbs.Contains(name, StringComparer.OrdinalIgnoreCase) OrElse FileOf(name) IsNot Nothing
    End Function

    Public Function IsOnline(name As String) As Boolean
        Dim d As Db = Nothing
        Return Exists(name) AndAlso Not (Dbs.TryGetValue(name, d) AndAlso d.Offline)
    End Function

    ''' <summary>The database, opened; made from the schema when create is set and it doesn't exist.</summary>
    Public Function GetDb(name As String, Optional create As Boolean = False) As Db
        Dim d As Db = Nothing
        If Dbs.TryGetValue(name, d) Then
            If d.Offline Then Throw New SqlError(942, "Database '" & name & "' cannot be opened because it is offline.", 14)
            Return d
        End If
        Dim f = FileOf(name)
        If f Is Nothing Then
            If SystemDbs.Contains(name, StringComparer.OrdinalIgnoreCase) Then
                ' A system database without a file gets an empty one, with none of the system
                ' objects SQL Server keeps in master or msdb.
                f = IO.Path.Combine(DataDir, name.ToLowerInvariant() & ".sqlite")
            ElseIf create Then
                f = CreateDb(name)
            Else
                Throw New SqlError(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
            End If
        End If
        d = New Db(IO.Path.GetFileNameWithoutExtension(f), f)
        d.Open()
        Dbs(name) = d
        Return d
    End Function

    ''' <summary>The database object now serving that name (a restore replaces it), offline or not.</summary>
    Public Function Live(d As Db) As Db
        Dim x As Db = Nothing
        If d IsNot Nothing AndAlso Dbs.TryGetValue(d.Name, x) Then Return x
        Return d
    End Function

    ''' <summary>Makes a database from database/schema.sql. The first one is built by running the
    ''' script; it is kept as a template and copied for the next ones.</summary>
    Public Function CreateDb(name As String) As String
        If Exists(name) Then Throw New SqlError(1801, "Database '" & name & "' already exists. Choose a different database name.")
        Dim target = IO.Path.Combine(DataDir, name & ".sqlite")
        ' A new database starts from database/schema.sql, not as a copy of model as in SQL Server.
        Dim script = If(SchemaPath IsNot Nothing AndAlso File.Exists(SchemaPath), File.ReadAllText(SchemaPath), "")
        Dim key = Convert.ToHexString(Security.Cryptography.SHA1.HashData(Text.Encoding.UTF8.GetBytes(script & GetType(Server).Assembly.ManifestModule.ModuleVersionId.ToString()))).Substring(0, 16)
        Dim template = IO.Path.Combine(IO.Path.GetTempPath(), "sqlserver-standin-" & key & ".sqlite")
        If Not File.Exists(template) Then
            Dim tmp = template & "." & Environment.ProcessId & ".building"
            If File.Exists(tmp) Then File.Delete(tmp)
            Dim d As New Db(name, tmp)
            d.Open()
            Dim errors = Engine.RunScript(d, script)
            d.L.Exec("PRAGMA journal_mode=DELETE")
            d.Close()
            If errors = 0 Then File.Move(tmp, template, True) Else File.Copy(tmp, target) : File.Delete(tmp) : Return target
        End If
        File.Copy(template, target)
        Return target
    End Function

    Public Sub DropDb(name As String)
        Dim f = FileOf(name)
        If f Is Nothing Then Throw New SqlError(3701, "Cannot drop the database '" & name & "', because it does not exist or you do not have permission.", 11)
        Dim d As Db = Nothing
        ' The connection is closed even while sessions use it, where SQL Server refuses to drop a
        ' database in use.
        If Dbs.TryGetValue(name, d) Then d.Close() : Dbs.Remove(name)
        For Each x In {f, f & "-wal", f & "-shm"}
            If File.Exists(x) Then File.Delete(x)
        Next
    End Sub

    Public Sub SetOffline(name As String, off As Boolean)
        Dim d As Db = Nothing
        If Not Exists(name) Then Throw New SqlError(5011, "User does not have permission to alter database '" & name & "', the database does not exist, or the database is not in a state that allows access checks.", 14)
        If Not Dbs.TryGetValue(name, d) Then d = GetDb(name)
        ' Going offline closes the connection at once, and Db.Close forgets the open transactions
        ' in TxOwners; SQL Server waits for other users unless told to roll them back.
        If off Then d.Close() Else If d.Conn Is Nothing Then d.Open()
        d.Offline = off
    End Sub

    ''' <summary>Backs the database up to a file (Windows paths as Mono's MONO_IOMAP reads them).</summary>
    Public Sub Backup(name As String, path As String)
        Dim d = GetDb(name)
        path = HostPath(path)
        Dim dir = IO.Path.GetDirectoryName(IO.Path.GetFullPath(path))
        If Not Directory.Exists(dir) Then Throw New SqlError(3201, "Cannot open backup device '" & path & "'. Operating system error 3(The system cannot find the path specified.).")
        ' An existing backup file is replaced, where SQL Server's BACKUP by default appends a new
        ' backup set to it.
        If File.Exists(path) Then File.Delete(path)
        ' The file is an SQLite copy of the database, not a SQL Server backup, so only Restore
        ' here can read it.
        d.L.Run("VACUUM INTO @p", Function(n) path)
    End Sub

    Public Sub Restore(name As String, path As String)
        path = HostPath(path)
        If Not File.Exists(path) Then Throw New SqlError(3201, "Cannot open backup device '" & path & "'. Operating system error 2(The system cannot find the file specified.).")
        Dim d As Db = Nothing
        Dim f = If(FileOf(name), IO.Path.Combine(DataDir, name & ".sqlite"))
        Dim wasOffline = False
        ' The current connection is closed even if sessions use it, where SQL Server needs
        ' exclusive access to the database to restore it.
        If Dbs.TryGetValue(name, d) Then wasOffline = d.Offline : d.Close() : Dbs.Remove(name)
        For Each x In {f & "-wal", f & "-shm"}
            If File.Exists(x) Then File.Delete(x)
        Next
        File.Copy(path, f, True)
        d = New Db(name, f)
        d.Open()
        d.Offline = wasOffline
        If wasOffline Then d.Close()
        Dbs(name) = d
    End Sub

    ''' <summary>A backup file on this host; a relative path is in the default backup folder
    ''' (DATA_FOLDER/Backup), as SQL Server keeps it in its own.</summary>
    Public Function HostPath(p As String) As String
        p = p.Replace("\"c, "/"c)
        ' The drive letter is dropped, so the same path on two drives names one file here.
        If p.Length >= 2 AndAlso p(1) = ":"c AndAlso Char.IsLetter(p(0)) Then p = p.Substring(2)
        If Not IO.Path.IsPathRooted(p) Then p = IO.Path.Combine(Directory.CreateDirectory(IO.Path.Combine(DataDir, "Backup")).FullName, p)
        Return p
    End Function
End Module
