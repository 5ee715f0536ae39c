' Stand-in for SQL Server: runs T-SQL. Batches are parsed with ScriptDom and run statement by
' statement; queries and data changes become SQLite statements (Translator.vb), while variables,
' IF/WHILE, procedures, functions, transactions and the database commands are carried out here.
Imports Microsoft.SqlServer.TransactSql.ScriptDom
Imports SQLitePCL

Public Class Var
    Public Type As SqlT
    Public Value As Object
    Public Table As TableInfo
End Class

Public Class Frame
    Public ReadOnly Vars As New Dictionary(Of String, Var)(StringComparer.OrdinalIgnoreCase)
End Class

''' <summary>What one client connection has: its database, SET options, transaction, temp tables.</summary>
Public Class Session
    Private Shared NextId As Integer = 50
    Public ReadOnly Id As Integer = Threading.Interlocked.Increment(NextId)
    Public Db As Db
    Public LoginDb As String
    Public NoCount, FmtOnly, Browse As Boolean
    Public TranCount As Integer
    Public TxId As Long
    Public LastIdentity As Object
    Public RowCount As Long
    Public ErrorNo As Integer
    Public ReadOnly Temps As New Dictionary(Of String, TableInfo)(StringComparer.OrdinalIgnoreCase)
    Private TempNo As Integer

    Public Function Temp(name As String) As TableInfo
        Dim t As TableInfo = Nothing
        Temps.TryGetValue(name, t)
        Return t
    End Function

    Public Function NewTempName() As String
        TempNo += 1
        Return "temp." & Db.Q("__t" & Id & "_" & TempNo)
    End Function

    ''' <summary>sp_reset_connection, and the end of the connection.</summary>
    Public Sub Reset(keepTx As Boolean, w As TokenWriter)
        If Not keepTx AndAlso TranCount > 0 Then Engine.TxRollback(Me, w)
        For Each t In Temps.Values
            Try
                t.Home.Conn?.Exec("DROP TABLE IF EXISTS " & t.SqlName)
            Catch
            End Try
        Next
        Temps.Clear()
        NoCount = False : FmtOnly = False : Browse = False
        If Db IsNot Nothing AndAlso LoginDb IsNot Nothing AndAlso Not String.Equals(Db.Name, LoginDb, StringComparison.OrdinalIgnoreCase) Then
            Try
                Dim old = Db.Name
                Db = Server.GetDb(LoginDb)
                w?.EnvChange(1, Db.Name, old)
            Catch
            End Try
        End If
    End Sub
End Class

''' <summary>The running of one batch, procedure or function body.</summary>
Public Class Ctx
    Public S As Session
    Public Frame As New Frame
    Public Out As TokenWriter
    Public InProc As Boolean
    Public ScopeIdentity As Object
    Public Returned, BreakLoop, ContinueLoop As Boolean
    Public ReturnValue As Object
    Public Capture As List(Of Object())
    Public Silent As Boolean
    Public ErrorMsg As String
    Public ErrorNo As Integer
    Public ProcName As String = ""
    Public TryDepth As Integer
    Public Trigger As String           ' in a trigger's body: the table whose inserted and deleted it reads
    Public ReadOnly Drops As New List(Of TableInfo)
    Public ReadOnly Property Db As Db
        Get
            Return S.Db
        End Get
    End Property
End Class

Public Module Engine
    <ThreadStatic> Public Current As Session
    Private NextTx As Long = 1

    Public Function Parse(text As String) As TSqlScript
        Dim p As New TSql160Parser(True)
        Dim errs As IList(Of ParseError) = Nothing
        Dim f = p.Parse(New IO.StringReader(text), errs)
        If errs.Count > 0 Then Throw New SqlError(102, "Incorrect syntax: " & errs(0).Message & " (line " & errs(0).Line & ")", 15)
        Return DirectCast(f, TSqlScript)
    End Function

    Private Sub Run(script As TSqlScript, c As Ctx)
        ' ScriptDom splits the text at GO lines, so one request containing GO runs here as several
        ' batches sharing one Ctx. SQL Server does not know GO and reports a syntax error for it.
        For Each b In script.Batches
            For Each st In b.Statements
                ExecOne(st, c)
                If c.Returned Then Return
            Next
        Next
    End Sub

    ''' <summary>One statement. As in SQL Server, a constraint violation ends only its statement
    ''' (the error goes to the client and the batch goes on); other errors end the batch.</summary>
    Private Sub ExecOne(st As TSqlStatement, c As Ctx)
        Try
            Exec(st, c)
            c.S.ErrorNo = 0
        Catch ex As SqlError When c.TryDepth = 0 AndAlso (ex.Number = 2627 OrElse ex.Number = 2601 OrElse ex.Number = 547 OrElse ex.Number = 515 OrElse ex.Number = 8152)
            c.S.ErrorNo = ex.Number
            If c.Silent Then Throw
            LogError(ex, Tr.TextOf(st))
            c.Out.Message(True, ex.Number, ex.State, ex.Severity, ex.Message, c.ProcName)
            c.Out.Done(If(c.InProc, TokenWriter.DoneInProc, TokenWriter.DoneToken), TokenWriter.DoneMore Or TokenWriter.DoneError, 0, 0)
        End Try
    End Sub

    Private Sub Cleanup(c As Ctx)
        For Each t In c.Drops
            Try
                t.Home.Conn?.Exec("DROP TABLE IF EXISTS " & t.SqlName)
            Catch
            End Try
        Next
        c.Drops.Clear()
    End Sub

    Public Sub ExecBatch(s As Session, text As String, w As TokenWriter)
        Dim c As New Ctx With {.S = s, .Out = w}
        Try
            Run(Parse(text), c)
            w.Done(TokenWriter.DoneToken, 0, 0, 0)
        Catch ex As SqlError
            LogError(ex, text)
            w.Message(True, ex.Number, ex.State, ex.Severity, ex.Message)
            w.Done(TokenWriter.DoneToken, TokenWriter.DoneError, 0, 0)
        Finally
            Cleanup(c)
        End Try
    End Sub

    ''' <summary>Each error sent to a client is also written to stderr, with what caused it.</summary>
    Public Sub LogError(ex As SqlError, what As String)
        what = Text.RegularExpressions.Regex.Replace(If(what, ""), "\s+", " ").Trim()
        If what.Length > 400 Then what = what.Substring(0, 400) & "…"
        Console.Error.WriteLine("error " & ex.Number & ": " & ex.Message & " | " & what)
    End Sub

    Public Sub ExecRpc(s As Session, name As String, ps As List(Of RpcParam), w As TokenWriter, more As Boolean)
        Dim status = 0, failed = False
        Try
            status = CallProc(s, w, name, ps, Nothing)
        Catch ex As SqlError
            LogError(ex, name & " " & If(ps.Count > 0 AndAlso String.IsNullOrEmpty(ps(0).Name), TryCast(ps(0).Value, String), ""))
            w.Message(True, ex.Number, ex.State, ex.Severity, ex.Message, name)
            failed = True
        End Try
        If Not failed Then
            w.ReturnStatus(status)
            For i = 0 To ps.Count - 1
                If ps(i).IsOutput AndAlso ps(i).Type IsNot Nothing Then w.ReturnValue(i, ps(i).Name, ps(i).Type, ps(i).Value)
            Next
        End If
        w.Done(TokenWriter.DoneProc, If(failed, TokenWriter.DoneError, 0) Or If(more, TokenWriter.DoneMore, 0), 0, 0)
    End Sub

    ''' <summary>Runs schema.sql on a new database; each batch (between GO lines) on its own, so one
    ''' failing statement is reported on stderr and the rest still runs. Returns the errors.</summary>
    Public Function RunScript(d As Db, script As String) As Integer
        Dim s As New Session With {.Db = d}
        Dim saved = Current
        Current = s
        Dim errors = 0, line = 1
        d.L.Exec("BEGIN")
        Try
            For Each chunk In Text.RegularExpressions.Regex.Split(script, "^[ \t]*GO[ \t]*\r?$", Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
                Dim c As New Ctx With {.S = s, .Out = New TokenWriter, .Silent = True}
                Try
                    For Each st In Parse(chunk).Batches.SelectMany(Function(b) b.Statements)
                        Try
                            Exec(st, c)
                        Catch ex As SqlError
                            errors += 1
                            Console.Error.WriteLine("schema.sql line " & (line + st.StartLine - 1) & ": " & ex.Message)
                        End Try
                    Next
                Catch ex As SqlError
                    errors += 1
                    Console.Error.WriteLine("schema.sql near line " & line & ": " & ex.Message)
                End Try
                Cleanup(c)
                line += chunk.Split(ChrW(10)).Length
            Next
        Finally
            d.L.Exec("COMMIT")
            Current = saved
        End Try
        Return errors
    End Function

    ' ------------------------------------------------------------------ modules

    Public Function ParsedModule(m As ModuleDef) As TSqlStatement
        If m.Parsed Is Nothing Then m.Parsed = Parse(m.Text).Batches(0).Statements(0)
        Return DirectCast(m.Parsed, TSqlStatement)
    End Function

    Public Function FunctionReturnType(m As ModuleDef) As SqlT
        Dim rt = TryCast(DirectCast(ParsedModule(m), FunctionStatementBody).ReturnType, ScalarFunctionReturnType)
        Return If(rt Is Nothing, Nothing, SqlT.Parse(Tr.TextOf(rt.DataType)))
    End Function

    Public Sub RegisterFunction(d As Db, m As ModuleDef)
        Dim f = TryCast(ParsedModule(m), FunctionStatementBody)
        If f Is Nothing Then Return
        d.L.Fn("udf_" & m.Name, f.Parameters.Count, Function(args) CallFunction(d, m, args), False)
    End Sub

    Private Function CallFunction(d As Db, m As ModuleDef, args As Object()) As Object
        Dim f = DirectCast(ParsedModule(m), FunctionStatementBody)
        Dim s = If(Current IsNot Nothing AndAlso Current.Db Is d, Current, New Session With {.Db = d})
        Dim c As New Ctx With {.S = s, .Out = New TokenWriter, .Silent = True, .ProcName = m.Name}
        For i = 0 To f.Parameters.Count - 1
            Dim t = SqlT.Parse(Tr.TextOf(f.Parameters(i).DataType))
            c.Frame.Vars(f.Parameters(i).VariableName.Value) = New Var With {.Type = t, .Value = CastValue(args(i), t)}
        Next
        ExecList(f.StatementList, c)
        Cleanup(c)
        Return CastValue(c.ReturnValue, FunctionReturnType(m))
    End Function

    Private Function TableTypeOf(dt As DataTypeReference, c As Ctx) As TableDefinition
        If dt Is Nothing OrElse TypeOf dt Is SqlDataTypeReference OrElse dt.Name Is Nothing Then Return Nothing
        Return TableTypeNamed(dt.Name.BaseIdentifier.Value, c)
    End Function

    Private Function TableTypeNamed(name As String, c As Ctx) As TableDefinition
        Dim m = c.Db.GetModule(If(name, "").Split("."c).Last().Trim("["c, "]"c))
        If m Is Nothing OrElse m.Kind <> "TT" Then Return Nothing
        Return DirectCast(ParsedModule(m), CreateTypeTableStatement).Definition
    End Function

    ''' <summary>A table variable (or table-valued parameter) as a temporary table, with its rows.</summary>
    Private Function MakeTableVar(c As Ctx, def As TableDefinition, rows As List(Of Object())) As TableInfo
        Dim ti = CreateTable(c, "@table", def, c.S.NewTempName())
        c.Drops.Add(ti)
        If rows IsNot Nothing Then
            Dim sql = "INSERT INTO " & ti.SqlName & " VALUES (" & String.Join(", ", ti.Cols.Select(Function(x, i) "@v" & i)) & ")"
            For Each r In rows
                Dim row = r
                c.Db.L.Run(sql, Function(n) CastValue(row(CInt(n.Substring(2))), ti.Cols(CInt(n.Substring(2))).Type))
            Next
        End If
        Return ti
    End Function

    ''' <summary>Calls a stored procedure (or sp_executesql) with the arguments; output values are
    ''' put back into the arguments. Returns the procedure's return status.</summary>
    Public Function CallProc(s As Session, w As TokenWriter, name As String, args As List(Of RpcParam), capture As List(Of Object())) As Integer
        Dim nm = name.Split("."c).Last().Trim("["c, "]"c)
        If String.Equals(nm, "sp_executesql", StringComparison.OrdinalIgnoreCase) Then Return ExecuteSql(s, w, args, capture)
        Dim m = s.Db.GetModule(nm)
        If m Is Nothing OrElse m.Kind <> "P" Then Throw New SqlError(2812, "Could not find stored procedure '" & name & "'.")
        Dim p = DirectCast(ParsedModule(m), ProcedureStatementBody)
        Dim c As New Ctx With {.S = s, .Out = w, .InProc = True, .Capture = capture, .ProcName = m.Name}
        Dim saved = (s.FmtOnly, s.Browse, s.NoCount)
        Try
            Dim positional = args.Where(Function(a) String.IsNullOrEmpty(a.Name)).ToList()
            Dim bound As New Dictionary(Of RpcParam, String)
            For Each a In args.Where(Function(x) Not String.IsNullOrEmpty(x.Name))
                If Not p.Parameters.Any(Function(pp) String.Equals(pp.VariableName.Value, a.Name, StringComparison.OrdinalIgnoreCase)) Then
                    Throw New SqlError(8145, a.Name & " is not a parameter for procedure " & m.Name & ".")
                End If
            Next
            For i = 0 To p.Parameters.Count - 1
                Dim pp = p.Parameters(i)
                Dim pn = pp.VariableName.Value
                Dim a = args.FirstOrDefault(Function(x) String.Equals(x.Name, pn, StringComparison.OrdinalIgnoreCase))
                ' Unnamed arguments beyond the procedure's parameter count are silently ignored.
                ' SQL Server rejects them with error 8144, too many arguments.
                If a Is Nothing AndAlso i < positional.Count Then a = positional(i)
                If a IsNot Nothing Then bound(a) = pn
                Dim tdef = TableTypeOf(pp.DataType, c)
                If tdef IsNot Nothing Then
                    c.Frame.Vars(pn) = New Var With {.Table = MakeTableVar(c, tdef, a?.Table)}
                    Continue For
                End If
                Dim t = SqlT.Parse(Tr.TextOf(pp.DataType))
                Dim v As Object = Nothing
                If a Is Nothing OrElse a.IsDefault Then
                    If pp.Value IsNot Nothing Then
                        v = EvalScalar(pp.Value, c).Item1
                    ElseIf a Is Nothing OrElse Not a.IsOutput Then
                        Throw New SqlError(201, "Procedure or function '" & m.Name & "' expects parameter '" & pn & "', which was not supplied.")
                    End If
                Else
                    v = a.Value
                End If
                c.Frame.Vars(pn) = New Var With {.Type = t, .Value = CastValue(v, t, -1, a?.Type)}
            Next
            ExecList(p.StatementList, c)
            For Each kv In bound
                If kv.Key.IsOutput Then kv.Key.Value = c.Frame.Vars(kv.Value).Value
            Next
        Finally
            s.FmtOnly = saved.FmtOnly : s.Browse = saved.Browse : s.NoCount = saved.NoCount
            Cleanup(c)
        End Try
        Return If(c.ReturnValue Is Nothing, 0, CInt(CLng(CastValue(c.ReturnValue, New SqlT("int")))))
    End Function

    Private Function ExecuteSql(s As Session, w As TokenWriter, ps As List(Of RpcParam), capture As List(Of Object())) As Integer
        If ps.Count = 0 OrElse ps(0).Value Is Nothing Then Return 0
        Dim c As New Ctx With {.S = s, .Out = w, .InProc = True, .Capture = capture}
        Dim saved = (s.FmtOnly, s.Browse, s.NoCount)
        Try
            ' The second argument, the parameter declaration list, is never read. Each later
            ' argument becomes a variable under its own name and RPC type. Values are therefore
            ' not converted to the declared types, and a declared but unsupplied parameter is
            ' simply undeclared. SQL Server would raise 8178 for that.
            For Each p In ps.Skip(2)
                If p.Table IsNot Nothing OrElse (p.Type IsNot Nothing AndAlso p.Type.Name = "table") Then
                    Dim def = TableTypeNamed(p.TableType, c)
                    If def Is Nothing Then Throw New SqlError(2715, "Column, parameter, or variable " & p.Name & ": Cannot find data type " & p.TableType & ".")
                    c.Frame.Vars(p.Name) = New Var With {.Table = MakeTableVar(c, def, p.Table)}
                Else
                    c.Frame.Vars(p.Name) = New Var With {.Type = p.Type, .Value = p.Value}
                End If
            Next
            Run(Parse(CStr(ps(0).Value)), c)
            For Each p In ps.Skip(2)
                If p.IsOutput Then p.Value = c.Frame.Vars(p.Name).Value
            Next
        Finally
            s.FmtOnly = saved.FmtOnly : s.Browse = saved.Browse : s.NoCount = saved.NoCount
            Cleanup(c)
        End Try
        Return If(c.ReturnValue Is Nothing, 0, CInt(CLng(CastValue(c.ReturnValue, New SqlT("int")))))
    End Function

    ' ------------------------------------------------------------------ evaluation

    Public Function EvalScalar(e As ScalarExpression, c As Ctx) As (Object, SqlT)
        Dim vr = TryCast(e, VariableReference)
        Dim v As Var = Nothing
        If vr IsNot Nothing AndAlso c.Frame.Vars.TryGetValue(vr.Name, v) AndAlso v.Table Is Nothing Then Return (v.Value, v.Type)
        Dim tr As New Tr(c)
        Dim t As SqlT = Nothing
        Dim sql = "SELECT " & tr.Expr(e, Nothing, t)
        Return (If(c.Db.Conn, Server.GetDb("master").L).Scalar(sql, tr.Getter()), t)
    End Function

    Public Function EvalPred(b As BooleanExpression, c As Ctx) As Boolean
        Dim tr As New Tr(c)
        Dim sql = "SELECT CASE WHEN " & tr.Pred(b, Nothing) & " THEN 1 ELSE 0 END"
        Return CLng(c.Db.L.Scalar(sql, tr.Getter())) = 1
    End Function

    Private Sub Done(c As Ctx, cmd As Integer, count As Long)
        If c.Silent OrElse c.Capture IsNot Nothing AndAlso cmd = &HC1 Then Return
        c.Out.Done(If(c.InProc, TokenWriter.DoneInProc, TokenWriter.DoneToken), TokenWriter.DoneMore Or If(c.S.NoCount, 0, TokenWriter.DoneCount), cmd, count)
    End Sub

    Public Sub ExecList(l As StatementList, c As Ctx)
        If l Is Nothing Then Return
        For Each st In l.Statements
            ExecOne(st, c)
            If c.Returned OrElse c.BreakLoop OrElse c.ContinueLoop Then Exit For
        Next
    End Sub

    ' ------------------------------------------------------------------ statements

    Public Sub Exec(st As TSqlStatement, c As Ctx)
        Select Case True
            Case TypeOf st Is SelectStatement : ExecSelect(DirectCast(st, SelectStatement), c)
            Case TypeOf st Is InsertStatement : ExecInsert(DirectCast(st, InsertStatement), c)
            Case TypeOf st Is UpdateStatement : ExecUpdate(DirectCast(st, UpdateStatement), c)
            Case TypeOf st Is DeleteStatement : ExecDelete(DirectCast(st, DeleteStatement), c)
            Case TypeOf st Is DeclareVariableStatement
                For Each d In DirectCast(st, DeclareVariableStatement).Declarations
                    Dim tdef = TableTypeOf(d.DataType, c)
                    If tdef IsNot Nothing Then
                        c.Frame.Vars(d.VariableName.Value) = New Var With {.Table = MakeTableVar(c, tdef, Nothing)}
                        Continue For
                    End If
                    Dim t = SqlT.Parse(Tr.TextOf(d.DataType))
                    Dim v As Object = Nothing
                    If d.Value IsNot Nothing Then
                        Dim r = EvalScalar(d.Value, c)
                        v = CastValue(r.Item1, t, -1, r.Item2)
                    End If
                    c.Frame.Vars(d.VariableName.Value) = New Var With {.Type = t, .Value = v}
                Next
            Case TypeOf st Is DeclareTableVariableStatement
                Dim body = DirectCast(st, DeclareTableVariableStatement).Body
                c.Frame.Vars(body.VariableName.Value) = New Var With {.Table = MakeTableVar(c, body.Definition, Nothing)}
            Case TypeOf st Is SetVariableStatement
                Dim sv = DirectCast(st, SetVariableStatement)
                Dim v As Var = Nothing
                If Not c.Frame.Vars.TryGetValue(sv.Variable.Name, v) Then Throw New SqlError(137, "Must declare the scalar variable """ & sv.Variable.Name & """.", 15)
                If sv.Expression Is Nothing Then Throw Tr.NotSupported(st)
                Dim r = EvalScalar(sv.Expression, c)
                Dim val = r.Item1
                If sv.AssignmentKind <> AssignmentKind.Equals Then
                    If v.Value Is Nothing OrElse val Is Nothing Then
                        val = Nothing
                    ElseIf v.Type.IsStr Then
                        val = ToText(v.Value, v.Type) & ToText(val, r.Item2)
                    Else
                        ' Compound assignment on a non-string variable is computed in Double and
                        ' only then cast back. For decimal values this can lose digits that SQL
                        ' Server's exact arithmetic keeps.
                        Dim a = If(ToDbl(v.Value), 0), b = If(ToDbl(val), 0)
                        Select Case sv.AssignmentKind
                            Case AssignmentKind.AddEquals : val = a + b
                            Case AssignmentKind.SubtractEquals : val = a - b
                            Case AssignmentKind.MultiplyEquals : val = a * b
                            Case AssignmentKind.DivideEquals : val = a / b
                            Case Else : Throw Tr.NotSupported(st)
                        End Select
                    End If
                End If
                v.Value = CastValue(val, v.Type, -1, r.Item2)
            Case TypeOf st Is PredicateSetStatement
                Dim ps = DirectCast(st, PredicateSetStatement)
                If ps.Options.HasFlag(SetOptions.NoCount) Then c.S.NoCount = ps.IsOn
                If ps.Options.HasFlag(SetOptions.FmtOnly) Then c.S.FmtOnly = ps.IsOn
                If ps.Options.HasFlag(SetOptions.NoBrowsetable) Then c.S.Browse = ps.IsOn
            ' These SET statements are accepted and ignored. SET ROWCOUNT, for instance, does not
            ' limit rows here, unlike SQL Server.
            Case TypeOf st Is SetOnOffStatement, TypeOf st Is SetTransactionIsolationLevelStatement, TypeOf st Is SetRowCountStatement,
                 TypeOf st Is SetCommandStatement, TypeOf st Is SetTextSizeStatement, TypeOf st Is SetErrorLevelStatement
            Case TypeOf st Is IfStatement
                Dim i = DirectCast(st, IfStatement)
                If EvalPred(i.Predicate, c) Then
                    Exec(i.ThenStatement, c)
                ElseIf i.ElseStatement IsNot Nothing Then
                    Exec(i.ElseStatement, c)
                End If
            Case TypeOf st Is WhileStatement
                Dim wh = DirectCast(st, WhileStatement)
                Dim n = 0
                While EvalPred(wh.Predicate, c)
                    Exec(wh.Statement, c)
                    If c.Returned Then Exit While
                    If c.BreakLoop Then c.BreakLoop = False : Exit While
                    c.ContinueLoop = False
                    n += 1
                    If n > 10000000 Then Throw New SqlError(50000, "WHILE loop ran too long in the stand-in.")
                End While
            Case TypeOf st Is BeginEndBlockStatement : ExecList(DirectCast(st, BeginEndBlockStatement).StatementList, c)
            Case TypeOf st Is ReturnStatement
                Dim e = DirectCast(st, ReturnStatement).Expression
                c.ReturnValue = If(e Is Nothing, Nothing, EvalScalar(e, c).Item1)
                c.Returned = True
            Case TypeOf st Is BreakStatement : c.BreakLoop = True
            Case TypeOf st Is ContinueStatement : c.ContinueLoop = True
            Case TypeOf st Is ExecuteStatement : ExecExecute(DirectCast(st, ExecuteStatement), c, c.Capture)
            Case TypeOf st Is PrintStatement
                Dim r = EvalScalar(DirectCast(st, PrintStatement).Expression, c)
                If Not c.Silent Then c.Out.Message(False, 0, 1, 0, If(ToText(r.Item1, r.Item2), ""), c.ProcName)
            Case TypeOf st Is RaiseErrorStatement
                Dim re = DirectCast(st, RaiseErrorStatement)
                ' The first argument is always used as message text. SQL Server treats an integer
                ' there as a message number and looks it up in sys.messages.
                Dim msg = ToText(EvalScalar(re.FirstParameter, c).Item1, Nothing)
                For Each op In re.OptionalParameters
                    Dim r = EvalScalar(op, c)
                    ' Each argument's text replaces the next % specification whole. Width,
                    ' precision and flags are dropped, and %% is left as two signs. SQL Server
                    ' formats these printf-style.
                    Dim m = Text.RegularExpressions.Regex.Match(msg, "%[-+ 0#]*\d*(?:\.\d+)?[dislux]")
                    If m.Success Then msg = msg.Substring(0, m.Index) & ToText(r.Item1, r.Item2) & msg.Substring(m.Index + m.Length)
                Next
                Dim sev = CInt(CLng(CastValue(EvalScalar(re.SecondParameter, c).Item1, New SqlT("int"))))
                ' The error number is always 50000, severity above 16 is lowered to 16, and the
                ' state argument is never read. So severity 20 or more does not end the connection
                ' as it does in SQL Server.
                If sev > 10 Then Throw New SqlError(50000, msg, CByte(Math.Min(sev, 16)))
                If Not c.Silent Then c.Out.Message(False, 50000, 1, sev, msg, c.ProcName)
            Case TypeOf st Is ThrowStatement
                Dim th = DirectCast(st, ThrowStatement)
                ' THROW without arguments also runs outside a CATCH block here, giving 50000 with
                ' an empty message if no error was caught. SQL Server rejects it there.
                If th.ErrorNumber Is Nothing Then Throw New SqlError(If(c.ErrorNo = 0, 50000, c.ErrorNo), If(c.ErrorMsg, ""))
                ' The state argument is not read and the number is not range-checked. SQL Server
                ' requires a THROW number of 50000 or more.
                Throw New SqlError(CInt(CLng(CastValue(EvalScalar(th.ErrorNumber, c).Item1, New SqlT("int")))), ToText(EvalScalar(th.Message, c).Item1, Nothing))
            Case TypeOf st Is TryCatchStatement
                Dim tc = DirectCast(st, TryCatchStatement)
                Try
                    c.TryDepth += 1
                    ExecList(tc.TryStatements, c)
                    c.TryDepth -= 1
                Catch ex As SqlError
                    c.TryDepth -= 1
                    c.ErrorMsg = ex.Message : c.ErrorNo = ex.Number
                    ExecList(tc.CatchStatements, c)
                End Try
            Case TypeOf st Is BeginTransactionStatement : TxBegin(c.S, c.Out)
            Case TypeOf st Is CommitTransactionStatement : TxCommit(c.S, c.Out)
            Case TypeOf st Is RollbackTransactionStatement
                Dim nm = DirectCast(st, RollbackTransactionStatement).Name?.Value
                ' A name that is neither "tran" nor a known savepoint falls through to a full
                ' rollback. SQL Server raises an error for a name it cannot match.
                If nm IsNot Nothing AndAlso c.S.TranCount > 0 AndAlso Not String.Equals(nm, "tran", StringComparison.OrdinalIgnoreCase) Then
                    Try
                        c.Db.L.Exec("ROLLBACK TO " & Db.Q(nm))
                        Return
                    Catch ex As SqlError
                    End Try
                End If
                TxRollback(c.S, c.Out)
            ' Outside a transaction, SQLite's SAVEPOINT opens one itself without touching
            ' TranCount. SQL Server refuses SAVE TRANSACTION when no transaction is active.
            Case TypeOf st Is SaveTransactionStatement : c.Db.L.Exec("SAVEPOINT " & Db.Q(If(DirectCast(st, SaveTransactionStatement).Name?.Value, "sp")))
            Case TypeOf st Is CreateTableStatement
                Dim ct = DirectCast(st, CreateTableStatement)
                If ct.SelectStatement IsNot Nothing OrElse ct.Definition Is Nothing Then Throw Tr.NotSupported(st)
                Dim name = ct.SchemaObjectName.BaseIdentifier.Value
                If name.StartsWith("#") Then
                    If c.S.Temp(name) IsNot Nothing Then Throw New SqlError(2714, "There is already an object named '" & name & "' in the database.")
                    ' Temp tables belong to the session until Reset, even when created inside a
                    ' procedure or EXEC string. Names starting with ## are session-local too. In
                    ' SQL Server, a procedure's # tables are dropped when it ends, and ## tables
                    ' are visible to all sessions.
                    c.S.Temps(name) = CreateTable(c, name, ct.Definition, c.S.NewTempName())
                Else
                    If c.Db.GetTable(name) IsNot Nothing Then Throw New SqlError(2714, "There is already an object named '" & name & "' in the database.")
                    c.Db.SaveTable(CreateTable(c, name, ct.Definition, Db.Q(name)))
                End If
            Case TypeOf st Is ViewStatementBody : CreateView(DirectCast(st, ViewStatementBody), c)
            Case TypeOf st Is ProcedureStatementBody
                Dim p = DirectCast(st, ProcedureStatementBody)
                Dim name = p.ProcedureReference.Name.BaseIdentifier.Value
                ' ALTER PROCEDURE of a procedure that does not exist just creates it here. SQL
                ' Server raises an error for that.
                If TypeOf st Is CreateProcedureStatement AndAlso c.Db.GetModule(name) IsNot Nothing Then Throw New SqlError(2714, "There is already an object named '" & name & "' in the database.")
                c.Db.SaveModule(New ModuleDef With {.Name = name, .Kind = "P", .Text = Tr.TextOf(st)})
            Case TypeOf st Is FunctionStatementBody
                Dim f = DirectCast(st, FunctionStatementBody)
                If Not TypeOf f.ReturnType Is ScalarFunctionReturnType Then Throw Tr.NotSupported(st)
                Dim name = f.Name.BaseIdentifier.Value
                If TypeOf st Is CreateFunctionStatement AndAlso c.Db.GetModule(name) IsNot Nothing Then Throw New SqlError(2714, "There is already an object named '" & name & "' in the database.")
                Dim m As New ModuleDef With {.Name = name, .Kind = "FN", .Text = Tr.TextOf(st)}
                c.Db.SaveModule(m)
                RegisterFunction(c.Db, m)
            Case TypeOf st Is TriggerStatementBody
                Dim tg = DirectCast(st, TriggerStatementBody)
                If tg.TriggerType = TriggerType.InsteadOf Then Throw Tr.NotSupported(st)
                Dim ti = New Tr(c).LookupTable(tg.TriggerObject.Name)
                For Each k In {"inserted", "deleted"}
                    c.Db.L.Exec("CREATE TABLE IF NOT EXISTS " & Db.Q("__" & k & "_" & ti.Name) & " AS SELECT * FROM " & ti.SqlName & " WHERE 0")
                    c.Db.SaveTable(New TableInfo With {.Name = "__" & k & "_" & ti.Name, .SqlName = Db.Q("__" & k & "_" & ti.Name), .Cols = ti.Cols})
                Next
                Dim cap = Function(k As String, r As String) "INSERT INTO " & Db.Q("__" & k & "_" & ti.Name) & " VALUES (" & String.Join(", ", ti.Cols.Select(Function(x) r & "." & Db.Q(x.Name))) & "); "
                For Each a In tg.TriggerActions.Select(Function(x) x.TriggerActionType.ToString().ToUpperInvariant())
                    c.Db.L.Exec("CREATE TRIGGER IF NOT EXISTS " & Db.Q("__" & a & "_" & ti.Name) & " AFTER " & a & " ON " & ti.SqlName & " BEGIN " &
                                If(a = "INSERT", "", cap("deleted", "OLD")) & If(a = "DELETE", "", cap("inserted", "NEW")) & "END")
                Next
                c.Db.SaveModule(New ModuleDef With {.Name = "__trigger_" & ti.Name, .Kind = "TR", .Text = Tr.TextOf(st)})
            Case TypeOf st Is CreateTypeTableStatement
                Dim tt = DirectCast(st, CreateTypeTableStatement)
                c.Db.SaveModule(New ModuleDef With {.Name = tt.Name.BaseIdentifier.Value, .Kind = "TT", .Text = Tr.TextOf(st)})
            Case TypeOf st Is CreateIndexStatement
                Dim ix = DirectCast(st, CreateIndexStatement)
                Dim ti = c.Db.GetTable(ix.OnName.BaseIdentifier.Value)
                If ti Is Nothing Then Throw New SqlError(1088, "Cannot find the object """ & ix.OnName.BaseIdentifier.Value & """.")
                ' Only the key column names are passed on. Sort direction, INCLUDE columns, a
                ' filter WHERE and CLUSTERED have no effect.
                c.Db.L.Exec("CREATE " & If(ix.Unique, "UNIQUE ", "") & "INDEX IF NOT EXISTS " & Db.Q("ix_" & ti.Name & "_" & ix.Name.Value) & " ON " & ti.SqlName &
                            " (" & String.Join(", ", ix.Columns.Select(Function(x) Db.Q(x.Column.MultiPartIdentifier.Identifiers.Last().Value))) & ")")
            Case TypeOf st Is AlterTableAddTableElementStatement
                Dim at = DirectCast(st, AlterTableAddTableElementStatement)
                Dim ti = New Tr(c).LookupTable(at.SchemaObjectName)
                ' Only the new columns are added. Table constraints in the ADD clause, such as
                ' keys or CHECK, are read but never created.
                Dim tmp = CreateTable(c, ti.Name, at.Definition, Nothing)
                For Each ci In tmp.Cols
                    c.Db.L.Exec("ALTER TABLE " & ti.SqlName & " ADD COLUMN " & ColumnDdl(c, ci, False, DefaultOf(c, at.Definition, ci)))
                    ti.Cols.Add(ci)
                Next
                If ti.Home Is Nothing Then c.Db.SaveTable(ti)
            ' All other ALTER TABLE forms, such as DROP COLUMN or ALTER COLUMN, are accepted and
            ' do nothing. SQL Server carries them out.
            Case TypeOf st Is AlterTableStatement
            Case TypeOf st Is DropObjectsStatement
                Dim dr = DirectCast(st, DropObjectsStatement)
                For Each o In dr.Objects
                    Dim name = o.BaseIdentifier.Value
                    If TypeOf st Is DropTableStatement OrElse TypeOf st Is DropViewStatement Then
                        Dim isView = TypeOf st Is DropViewStatement
                        If name.StartsWith("#") Then
                            Dim t = c.S.Temp(name)
                            If t IsNot Nothing Then c.Db.L.Exec("DROP TABLE " & t.SqlName) : c.S.Temps.Remove(name) : Continue For
                        ElseIf c.Db.GetTable(name) IsNot Nothing Then
                            c.Db.L.Exec("DROP " & If(isView, "VIEW ", "TABLE ") & Db.Q(name))
                            c.Db.Forget(name)
                            Continue For
                        End If
                    ElseIf c.Db.GetModule(name) IsNot Nothing Then
                        ' Any module with the name is removed whatever its kind, so DROP PROCEDURE
                        ' also removes a function or table type of that name. SQL Server checks
                        ' the kind.
                        c.Db.DropModule(name)
                        Continue For
                    End If
                    If Not dr.IsIfExists Then Throw New SqlError(3701, "Cannot drop '" & name & "', because it does not exist or you do not have permission.", 11)
                Next
            Case TypeOf st Is TruncateTableStatement
                Dim ti = New Tr(c).LookupTable(DirectCast(st, TruncateTableStatement).TableName)
                c.Db.L.Exec("DELETE FROM " & ti.SqlName)
                ' The identity counter is reset only for permanent tables. Temp tables and table
                ' variables keep counting after TRUNCATE, whereas SQL Server reseeds every table.
                If ti.Home Is Nothing Then c.Db.L.Run("DELETE FROM sqlite_sequence WHERE name = @n", Function(n) ti.Name)
            Case TypeOf st Is UseStatement
                Dim old = c.Db.Name
                c.S.Db = Server.GetDb(DirectCast(st, UseStatement).DatabaseName.Value)
                If Not c.Silent Then
                    c.Out.EnvChange(1, c.S.Db.Name, old)
                    c.Out.Message(False, 5701, 2, 0, "Changed database context to '" & c.S.Db.Name & "'.")
                End If
            Case TypeOf st Is CreateDatabaseStatement
                Server.CreateDb(DirectCast(st, CreateDatabaseStatement).DatabaseName.Value)
            Case TypeOf st Is DropDatabaseStatement
                For Each d In DirectCast(st, DropDatabaseStatement).Databases
                    If c.Db.Name.Equals(d.Value, StringComparison.OrdinalIgnoreCase) Then Throw New SqlError(3702, "Cannot drop database """ & d.Value & """ because it is currently in use.")
                    Server.DropDb(d.Value)
                Next
            Case TypeOf st Is AlterDatabaseSetStatement
                Dim ad = DirectCast(st, AlterDatabaseSetStatement)
                Dim name = If(ad.UseCurrent, c.Db.Name, ad.DatabaseName.Value)
                For Each o In ad.Options
                    If o.OptionKind = DatabaseOptionKind.Offline OrElse o.OptionKind = DatabaseOptionKind.Online Then Server.SetOffline(name, o.OptionKind = DatabaseOptionKind.Offline)
                Next
            Case TypeOf st Is AlterDatabaseStatement
            Case TypeOf st Is BackupDatabaseStatement
                Dim b = DirectCast(st, BackupDatabaseStatement)
                ' Only the first device is used and WITH options such as INIT or COMPRESSION are
                ' ignored. Logical backup devices give error 3206.
                Server.Backup(NameOf_(b.DatabaseName, c), DevicePath(b.Devices, c))
                If Not c.Silent Then c.Out.Message(False, 3014, 1, 0, "BACKUP DATABASE successfully processed.")
            Case TypeOf st Is RestoreStatement
                Dim r = DirectCast(st, RestoreStatement)
                If r.Kind <> RestoreStatementKind.Database AndAlso r.Kind <> RestoreStatementKind.None Then Throw Tr.NotSupported(st)
                Dim name = NameOf_(r.DatabaseName, c)
                ' Only this session's own use of the database blocks the restore.
                If String.Equals(c.Db.Name, name, StringComparison.OrdinalIgnoreCase) AndAlso Not c.Db.Offline Then
                    Throw New SqlError(3101, "Exclusive access could not be obtained because the database is in use.")
                End If
                ' WITH options such as MOVE, REPLACE or NORECOVERY are not read.
                Server.Restore(name, DevicePath(r.Devices, c))
                If Not c.Silent Then c.Out.Message(False, 3014, 1, 0, "RESTORE DATABASE successfully processed.")
            Case Else
                Throw Tr.NotSupported(st)
        End Select
    End Sub

    Private Function NameOf_(n As IdentifierOrValueExpression, c As Ctx) As String
        If n.Identifier IsNot Nothing Then Return n.Identifier.Value
        Return ToText(EvalScalar(n.ValueExpression, c).Item1, Nothing)
    End Function

    Private Function DevicePath(devices As IList(Of DeviceInfo), c As Ctx) As String
        If devices.Count = 0 OrElse devices(0).PhysicalDevice Is Nothing Then Throw New SqlError(3206, "No entry in sysdevices for backup device.")
        Return ToText(EvalScalar(devices(0).PhysicalDevice, c).Item1, Nothing)
    End Function

    ' ------------------------------------------------------------------ queries and data changes

    Private Sub ExecSelect(ss As SelectStatement, c As Ctx)
        Dim tr As New Tr(c) With {.Browse = c.S.Browse AndAlso TypeOf ss.QueryExpression Is QuerySpecification}
        Dim w = tr.With_(ss.WithCtesAndXmlNamespaces)
        Dim qo = tr.Query(ss.QueryExpression, Nothing)
        Dim sql = w & qo.Sql
        If ss.Into IsNot Nothing Then
            If c.S.FmtOnly Then Return
            Dim name = ss.Into.BaseIdentifier.Value
            Dim ti As New TableInfo With {.Name = name, .SqlName = If(name.StartsWith("#"), c.S.NewTempName(), Db.Q(name)), .Home = If(name.StartsWith("#"), c.Db, Nothing)}
            For Each oc In qo.Cols
                ti.Cols.Add(New ColInfo With {.Name = If(oc.Name = "", "c" & ti.Cols.Count, oc.Name), .Type = If(oc.Type, New SqlT("int")), .IsIdentity = oc.IsIdentity})
            Next
            If ti.Home Is Nothing AndAlso c.Db.GetTable(name) IsNot Nothing Then Throw New SqlError(2714, "There is already an object named '" & name & "' in the database.")
            c.Db.L.Exec("CREATE TABLE " & ti.SqlName & " (" & String.Join(", ", ti.Cols.Select(Function(x) ColumnDdl(c, x, False, Nothing))) & ")")
            If ti.Home Is Nothing Then c.Db.SaveTable(ti) Else c.S.Temps(name) = ti
            Dim n = c.Db.L.Run(w & "INSERT INTO " & ti.SqlName & " " & qo.Sql, tr.Getter())
            c.S.RowCount = n
            Done(c, &HC1, n)
            Return
        End If
        If qo.HasAssign Then
            If c.S.FmtOnly Then Return
            Dim rows As New List(Of Object())
            c.Db.L.Run(sql, tr.Getter(), rows)
            If rows.Count > 0 Then
                Dim last = rows(rows.Count - 1)
                For i = 0 To qo.Cols.Count - 1
                    If qo.Cols(i).AssignVar Is Nothing Then Continue For
                    Dim v = c.Frame.Vars(qo.Cols(i).AssignVar)
                    v.Value = CastValue(last(i), v.Type, -1, qo.Cols(i).Type)
                Next
            End If
            c.S.RowCount = rows.Count
            Return
        End If
        Results(sql, qo.Cols, tr, c)
    End Sub

    Private Sub Results(sql As String, cols As List(Of OutCol), tr As Tr, c As Ctx)
        Dim rows As New List(Of Object())
        c.Db.L.Run(sql, tr.Getter(), rows, schemaOnly:=c.S.FmtOnly)
        c.S.RowCount = rows.Count
        If c.Capture IsNot Nothing Then c.Capture.AddRange(rows) : Return
        If c.Silent Then Return
        For i = 0 To cols.Count - 1
            FixType(cols(i), rows, i)
        Next
        c.Out.ColMetadata(cols)
        If c.S.Browse Then c.Out.BrowseInfo(cols)
        For Each r In rows
            c.Out.Row(cols, r)
        Next
        Done(c, &HC1, rows.Count)
    End Sub

    ''' <summary>The column's type when the query doesn't tell it (or the values outgrow it).</summary>
    Private Sub FixType(col As OutCol, rows As List(Of Object()), i As Integer)
        Dim vals = rows.Select(Function(r) r(i)).Where(Function(v) v IsNot Nothing).ToList()
        If col.Type Is Nothing Then
            ' When the query gives no type, the column's type is guessed from the returned values.
            ' An all-NULL or empty result reports int, while SQL Server reports the expression's
            ' own type whatever the data.
            col.Type = If(SqlT.OfValue(vals.FirstOrDefault()), New SqlT("int"))
            If col.Type.Name = "int" AndAlso vals.Any(Function(v) TypeOf v Is String) Then col.Type = New SqlT("nvarchar", 4000)
            If col.Type.Name = "int" AndAlso vals.Any(Function(v) TypeOf v Is Double) Then col.Type = New SqlT("float")
        End If
        Dim t = col.Type
        If (t.Name = "int" OrElse t.Name = "smallint" OrElse t.Name = "tinyint") AndAlso vals.Any(Function(v) TypeOf v Is Long AndAlso Math.Abs(CLng(v)) > Integer.MaxValue) Then
            col.Type = New SqlT("bigint")
        ElseIf (t.Name = "decimal" OrElse t.Name = "numeric") AndAlso t.Prec < 38 AndAlso vals.Any(Function(v) Math.Abs(If(ToDbl(v), 0)) >= Math.Pow(10, t.Prec - t.Scale)) Then
            col.Type = New SqlT("decimal", 0, 38, t.Scale)
        ElseIf t.IsStr AndAlso Not t.IsLong Then
            Dim m = vals.Select(Function(v) If(ToText(v, Nothing), "").Length).DefaultIfEmpty(0).Max()
            If m > t.Len Then col.Type = New SqlT("nvarchar", If(m > 4000, -1, m))
        ElseIf t.IsBin AndAlso Not t.IsLong Then
            Dim m = vals.Select(Function(v) If(TypeOf v Is Byte(), CType(v, Byte()).Length, 0)).DefaultIfEmpty(0).Max()
            If m > t.Len Then col.Type = New SqlT("varbinary", If(m > 8000, -1, m))
        End If
    End Sub

    Private Function TargetTable(target As TableReference, tr As Tr, c As Ctx, ByRef name As String) As TableInfo
        Dim n = TryCast(target, NamedTableReference)
        If n IsNot Nothing Then name = If(n.Alias?.Value, n.SchemaObject.BaseIdentifier.Value) : Return tr.LookupTable(n.SchemaObject)
        Dim vt = TryCast(target, VariableTableReference)
        Dim v As Var = Nothing
        If vt IsNot Nothing AndAlso c.Frame.Vars.TryGetValue(vt.Variable.Name, v) AndAlso v.Table IsNot Nothing Then name = vt.Variable.Name : Return v.Table
        Throw Tr.NotSupported(target)
    End Function

    Private Sub AfterInsert(ti As TableInfo, n As Integer, c As Ctx)
        c.S.RowCount = n
        If ti.Identity Is Nothing OrElse n = 0 Then Return
        Dim v = c.Db.L.Scalar("SELECT " & Db.Q(ti.Identity.Name) & " FROM " & ti.SqlName & " WHERE rowid = last_insert_rowid()")
        c.ScopeIdentity = v : c.S.LastIdentity = v
    End Sub

    Private Sub ExecInsert(ins As InsertStatement, c As Ctx)
        If c.S.FmtOnly Then Return
        Dim sp = ins.InsertSpecification
        Dim tr As New Tr(c)
        Dim w = tr.With_(ins.WithCtesAndXmlNamespaces)
        Dim tname As String = Nothing
        Dim ti = TargetTable(sp.Target, tr, c, tname)
        Dim cols = If(sp.Columns.Count > 0,
                      sp.Columns.Select(Function(x)
                                            Dim nm = x.MultiPartIdentifier.Identifiers.Last().Value
                                            ' The identity column may be named and given values
                                            ' without SET IDENTITY_INSERT. SQL Server raises error
                                            ' 544 for that.
                                            Dim ci = ti.Col(nm)
                                            If ci Is Nothing Then Throw New SqlError(207, "Invalid column name '" & nm & "'.")
                                            Return ci
                                        End Function).ToList(),
                      ti.Cols.Where(Function(x) Not x.IsIdentity).ToList())
        Dim head = w & "INSERT INTO " & ti.SqlName & " (" & String.Join(", ", cols.Select(Function(x) Db.Q(x.Name))) & ") "
        Dim n As Integer
        Select Case True
            Case TypeOf sp.InsertSource Is ValuesInsertSource
                Dim vs = DirectCast(sp.InsertSource, ValuesInsertSource)
                If vs.IsDefaultValues Then
                    n = c.Db.L.Run(w & "INSERT INTO " & ti.SqlName & " DEFAULT VALUES", tr.Getter())
                Else
                    Dim rows As New List(Of String)
                    For Each rv In vs.RowValues
                        ' Both directions of mismatch report 110. SQL Server uses 109 when there
                        ' are more columns than values.
                        If rv.ColumnValues.Count <> cols.Count Then Throw New SqlError(110, "There are fewer columns in the INSERT statement than values specified in the VALUES clause.", 15)
                        rows.Add("(" & String.Join(", ", rv.ColumnValues.Select(Function(e, i)
                                                                                     Dim t As SqlT = Nothing
                                                                                     Return Tr.Coerce(tr.Expr(e, Nothing, t), t, cols(i).Type)
                                                                                 End Function)) & ")")
                    Next
                    n = c.Db.L.Run(head & "VALUES " & String.Join(", ", rows), tr.Getter())
                End If
            Case TypeOf sp.InsertSource Is SelectInsertSource
                Dim qo = tr.Query(DirectCast(sp.InsertSource, SelectInsertSource).Select, Nothing, Enumerable.Range(0, 4096).Select(Function(i) "c" & i).ToList())
                If qo.Cols.Count <> cols.Count Then Throw New SqlError(120, "The select list for the INSERT statement contains a different number of items than the insert list.", 15)
                Dim sel = "SELECT " & String.Join(", ", cols.Select(Function(x, i) Tr.Coerce(Db.Q("c" & i), qo.Cols(i).Type, x.Type))) & " FROM (" & qo.Sql & ")"
                n = c.Db.L.Run(head & sel, tr.Getter())
            Case TypeOf sp.InsertSource Is ExecuteInsertSource
                Dim rows As New List(Of Object())
                ExecExecuteSpec(DirectCast(sp.InsertSource, ExecuteInsertSource).Execute, c, rows)
                Dim sql = head & "VALUES (" & String.Join(", ", cols.Select(Function(x, i) "@v" & i)) & ")"
                For Each r In rows
                    Dim row = r
                    n += c.Db.L.Run(sql, Function(p) CastValue(row(CInt(p.Substring(2))), cols(CInt(p.Substring(2))).Type))
                Next
            Case Else : Throw Tr.NotSupported(sp.InsertSource)
        End Select
        AfterInsert(ti, n, c)
        Fire(ti, TriggerActionType.Insert, c)
        Done(c, &HC3, n)
    End Sub

    ''' <summary>The target of UPDATE/DELETE … FROM: its scope item among the FROM tables.</summary>
    Private Function FromTarget(sp As UpdateDeleteSpecificationBase, tr As Tr, c As Ctx, sc As Scope, ByRef from As String) As ScopeItem
        Dim nt = TryCast(sp.Target, NamedTableReference)
        Dim tname = If(nt IsNot Nothing, nt.SchemaObject.BaseIdentifier.Value, Nothing)
        If sp.FromClause IsNot Nothing Then
            from = " FROM " & String.Join(", ", sp.FromClause.TableReferences.Select(Function(r) tr.TableRef(r, sc)))
            If tname IsNot Nothing Then
                Dim byAlias = sc.Items.FirstOrDefault(Function(i) String.Equals(i.Alias, tname, StringComparison.OrdinalIgnoreCase))
                If byAlias IsNot Nothing Then Return byAlias
            End If
        End If
        Dim ti = TargetTable(sp.Target, tr, c, tname)
        If sp.FromClause Is Nothing Then
            Dim it As New ScopeItem With {.Alias = tname, .Table = ti}
            sc.Items.Add(it)
            from = Nothing
            Return it
        End If
        Dim item = sc.Items.FirstOrDefault(Function(i) i.Table Is ti)
        If item Is Nothing Then
            item = New ScopeItem With {.Alias = tname, .Table = ti}
            sc.Items.Add(item)
            from &= ", " & ti.SqlName & " AS " & Db.Q(tname)
        End If
        Return item
    End Function

    Private Sub ExecUpdate(u As UpdateStatement, c As Ctx)
        If c.S.FmtOnly Then Return
        Dim sp = u.UpdateSpecification
        Dim tr As New Tr(c)
        Dim w = tr.With_(u.WithCtesAndXmlNamespaces)
        Dim sc As New Scope
        Dim from As String = Nothing
        Dim it = FromTarget(sp, tr, c, sc, from)
        Dim ti = it.Table
        Dim names As New List(Of String), vals As New List(Of String)
        For Each s In sp.SetClauses
            Dim a = TryCast(s, AssignmentSetClause)
            If a Is Nothing OrElse a.Column Is Nothing OrElse a.Variable IsNot Nothing Then Throw Tr.NotSupported(s)
            Dim cn = a.Column.MultiPartIdentifier.Identifiers.Last().Value
            Dim ci = ti.Col(cn)
            If ci Is Nothing Then Throw New SqlError(207, "Invalid column name '" & cn & "'.")
            Dim t As SqlT = Nothing
            Dim v = tr.Expr(a.NewValue, sc, t)
            If a.AssignmentKind <> AssignmentKind.Equals Then
                Dim cur = Db.Q(it.Alias) & "." & Db.Q(ci.Name)
                Select Case a.AssignmentKind
                    Case AssignmentKind.AddEquals : v = If(ci.Type.IsStr, cur & " || " & v, cur & " + " & v)
                    Case AssignmentKind.SubtractEquals : v = cur & " - " & v
                    Case AssignmentKind.MultiplyEquals : v = cur & " * " & v
                    Case AssignmentKind.DivideEquals : v = cur & " / " & v
                    Case Else : Throw Tr.NotSupported(s)
                End Select
            End If
            names.Add(Db.Q(ci.Name)) : vals.Add(Tr.Coerce(v, t, ci.Type))
        Next
        Dim where = If(sp.WhereClause?.SearchCondition Is Nothing, "", tr.Pred(sp.WhereClause.SearchCondition, sc))
        Dim sql As String
        If from Is Nothing Then
            sql = w & "UPDATE " & ti.SqlName & " AS " & Db.Q(it.Alias) & " SET " & String.Join(", ", names.Select(Function(x, i) x & " = " & vals(i))) & If(where = "", "", " WHERE " & where)
        Else
            Dim key = Db.Q(it.Alias) & ".rowid"
            Dim cond = from & If(where = "", "", " WHERE " & where)
            Dim one = from & " WHERE " & If(where = "", "", "(" & where & ") AND ") & key & " = __u.rowid LIMIT 1"
            Dim setSql = If(names.Count = 1, names(0) & " = (SELECT " & vals(0) & one & ")",
                            "(" & String.Join(", ", names) & ") = (SELECT " & String.Join(", ", vals) & one & ")")
            sql = w & "UPDATE " & ti.SqlName & " AS __u SET " & setSql & " WHERE __u.rowid IN (SELECT " & key & cond & ")"
        End If
        Dim n = c.Db.L.Run(sql, tr.Getter())
        Fire(ti, TriggerActionType.Update, c)
        c.S.RowCount = n
        Done(c, &HC5, n)
    End Sub

    Private Sub ExecDelete(d As DeleteStatement, c As Ctx)
        If c.S.FmtOnly Then Return
        Dim sp = d.DeleteSpecification
        Dim tr As New Tr(c)
        Dim w = tr.With_(d.WithCtesAndXmlNamespaces)
        Dim sc As New Scope
        Dim from As String = Nothing
        Dim it = FromTarget(sp, tr, c, sc, from)
        Dim where = If(sp.WhereClause?.SearchCondition Is Nothing, "", tr.Pred(sp.WhereClause.SearchCondition, sc))
        Dim sql As String
        If from Is Nothing Then
            sql = w & "DELETE FROM " & it.Table.SqlName & " AS " & Db.Q(it.Alias) & If(where = "", "", " WHERE " & where)
        Else
            sql = w & "DELETE FROM " & it.Table.SqlName & " WHERE rowid IN (SELECT " & Db.Q(it.Alias) & ".rowid" & from & If(where = "", "", " WHERE " & where) & ")"
        End If
        Dim n = c.Db.L.Run(sql, tr.Getter())
        Fire(it.Table, TriggerActionType.Delete, c)
        c.S.RowCount = n
        Done(c, &HC4, n)
    End Sub

    ''' <summary>After a change of a table that has an AFTER trigger for it: the trigger's body, reading the rows that the
    ''' change captured (SQLite triggers copy them into __inserted_T and __deleted_T); a trigger does not fire itself.</summary>
    Private Sub Fire(ti As TableInfo, action As TriggerActionType, c As Ctx)
        Dim m = c.Db.GetModule("__trigger_" & ti.Name)
        If m Is Nothing OrElse String.Equals(c.Trigger, ti.Name, StringComparison.OrdinalIgnoreCase) Then Return
        Dim tg = DirectCast(ParsedModule(m), TriggerStatementBody)
        If Not tg.TriggerActions.Any(Function(a) a.TriggerActionType = action) Then Return
        Dim t As New Ctx With {.S = c.S, .Out = c.Out, .InProc = True, .Silent = True, .Trigger = ti.Name}
        Dim keep = (c.S.RowCount, c.S.LastIdentity)
        Try
            ExecList(tg.StatementList, t)
        Finally
            Cleanup(t)
            c.Db.L.Exec("DELETE FROM " & Db.Q("__inserted_" & ti.Name) & "; DELETE FROM " & Db.Q("__deleted_" & ti.Name))
            c.S.RowCount = keep.Item1 : c.S.LastIdentity = keep.Item2
        End Try
    End Sub

    Private Sub ExecExecute(es As ExecuteStatement, c As Ctx, capture As List(Of Object()))
        ExecExecuteSpec(es.ExecuteSpecification, c, capture)
    End Sub

    Private Sub ExecExecuteSpec(spec As ExecuteSpecification, c As Ctx, capture As List(Of Object()))
        If TypeOf spec.ExecutableEntity Is ExecutableStringList Then
            Dim text = String.Concat(DirectCast(spec.ExecutableEntity, ExecutableStringList).Strings.Select(Function(x) ToText(EvalScalar(x, c).Item1, Nothing)))
            Dim inner As New Ctx With {.S = c.S, .Out = c.Out, .InProc = c.InProc, .Capture = capture, .Silent = c.Silent}
            Try
                Run(Parse(text), inner)
            Finally
                Cleanup(inner)
            End Try
            Return
        End If
        Dim pr = TryCast(spec.ExecutableEntity, ExecutableProcedureReference)
        If pr Is Nothing Then Throw Tr.NotSupported(spec)
        Dim name = If(pr.ProcedureReference.ProcedureReference IsNot Nothing, Tr.TextOf(pr.ProcedureReference.ProcedureReference.Name),
                      ToText(EvalScalar(pr.ProcedureReference.ProcedureVariable, c).Item1, Nothing))
        Dim args As New List(Of RpcParam)
        For Each p In pr.Parameters
            Dim a As New RpcParam With {.Name = p.Variable?.Name, .IsOutput = p.IsOutput}
            Dim vr = TryCast(p.ParameterValue, VariableReference)
            Dim v As Var = Nothing
            If TypeOf p.ParameterValue Is DefaultLiteral Then
                a.IsDefault = True
            ElseIf vr IsNot Nothing AndAlso c.Frame.Vars.TryGetValue(vr.Name, v) AndAlso v.Table IsNot Nothing Then
                a.Table = New List(Of Object())
                c.Db.L.Run("SELECT * FROM " & v.Table.SqlName, Function(n) Nothing, a.Table)
            Else
                Dim r = EvalScalar(p.ParameterValue, c)
                a.Value = r.Item1 : a.Type = r.Item2
            End If
            args.Add(a)
        Next
        Dim status = CallProc(c.S, c.Out, name, args, capture)
        For i = 0 To pr.Parameters.Count - 1
            Dim vr = TryCast(pr.Parameters(i).ParameterValue, VariableReference)
            If pr.Parameters(i).IsOutput AndAlso vr IsNot Nothing Then
                Dim v = c.Frame.Vars(vr.Name)
                v.Value = CastValue(args(i).Value, v.Type)
            End If
        Next
        If spec.Variable IsNot Nothing Then c.Frame.Vars(spec.Variable.Name).Value = CLng(status)
    End Sub

    ' ------------------------------------------------------------------ tables and views

    Private Function DefaultOf(c As Ctx, def As TableDefinition, ci As ColInfo) As String
        For Each cd In def.ColumnDefinitions
            If Not String.Equals(cd.ColumnIdentifier.Value, ci.Name, StringComparison.OrdinalIgnoreCase) Then Continue For
            Dim dc = If(cd.DefaultConstraint, cd.Constraints.OfType(Of DefaultConstraintDefinition)().FirstOrDefault())
            If dc IsNot Nothing Then
                Dim t As SqlT = Nothing
                Return Tr.Coerce(New Tr(c).Expr(dc.Expression, Nothing, t), t, ci.Type)
            End If
        Next
        For Each dc In def.TableConstraints.OfType(Of DefaultConstraintDefinition)()
            If dc.Column IsNot Nothing AndAlso String.Equals(dc.Column.Value, ci.Name, StringComparison.OrdinalIgnoreCase) Then
                Dim t As SqlT = Nothing
                Return Tr.Coerce(New Tr(c).Expr(dc.Expression, Nothing, t), t, ci.Type)
            End If
        Next
        Return Nothing
    End Function

    Private Function ColumnDdl(c As Ctx, ci As ColInfo, rowidKey As Boolean, def As String) As String
        If rowidKey Then Return Db.Q(ci.Name) & " INTEGER PRIMARY KEY AUTOINCREMENT"
        Dim t = ci.Type
        Dim s = Db.Q(ci.Name) & " " & If(t.IsLong, t.Name, t.ToString())
        If ci.NotNull AndAlso Not ci.IsIdentity Then s &= " NOT NULL"
        If def IsNot Nothing Then s &= " DEFAULT (" & def & ")"
        ' NOCASE folds only ASCII letters. SQL Server's case-insensitive collations also fold
        ' accented and other non-ASCII letters.
        If t.IsStr Then s &= " COLLATE NOCASE"
        Return s
    End Function

    ''' <summary>CREATE TABLE (also table variables and table types): the SQLite table with SQL
    ''' Server's keys, defaults and identity; sqlName Nothing only reads the columns.</summary>
    Private Function CreateTable(c As Ctx, name As String, def As TableDefinition, sqlName As String) As TableInfo
        Dim ti As New TableInfo With {.Name = name, .SqlName = sqlName, .Home = If(sqlName IsNot Nothing AndAlso sqlName.StartsWith("temp."), c.Db, Nothing)}
        Dim pk As New List(Of String), uniques As New List(Of List(Of String))
        Dim seed = 1L, incr = 1L
        For Each cd In def.ColumnDefinitions
            Dim ci As New ColInfo With {.Name = cd.ColumnIdentifier.Value}
            If cd.ComputedColumnExpression IsNot Nothing Then Throw Tr.NotSupported(cd)
            ci.Type = SqlT.Parse(Tr.TextOf(cd.DataType))
            If cd.IdentityOptions IsNot Nothing Then
                ci.IsIdentity = True
                If cd.IdentityOptions.IdentitySeed IsNot Nothing Then seed = CLng(CastValue(EvalScalar(cd.IdentityOptions.IdentitySeed, c).Item1, New SqlT("bigint")))
                If cd.IdentityOptions.IdentityIncrement IsNot Nothing Then incr = CLng(CastValue(EvalScalar(cd.IdentityOptions.IdentityIncrement, c).Item1, New SqlT("bigint")))
            End If
            For Each k In cd.Constraints
                If TypeOf k Is NullableConstraintDefinition Then ci.NotNull = Not DirectCast(k, NullableConstraintDefinition).Nullable
                If TypeOf k Is UniqueConstraintDefinition Then
                    If DirectCast(k, UniqueConstraintDefinition).IsPrimaryKey Then pk = New List(Of String) From {ci.Name} Else uniques.Add(New List(Of String) From {ci.Name})
                End If
            Next
            ti.Cols.Add(ci)
        Next
        For Each k In def.TableConstraints.OfType(Of UniqueConstraintDefinition)()
            Dim cols = k.Columns.Select(Function(x) x.Column.MultiPartIdentifier.Identifiers.Last().Value).ToList()
            If k.IsPrimaryKey Then pk = cols Else uniques.Add(cols)
        Next
        For Each ci In ti.Cols
            If pk.Contains(ci.Name, StringComparer.OrdinalIgnoreCase) Then ci.IsKey = True : ci.NotNull = True
        Next
        If sqlName Is Nothing Then Return ti
        Dim ident = ti.Identity
        Dim rowid = ident IsNot Nothing AndAlso incr = 1 AndAlso (pk.Count = 0 OrElse (pk.Count = 1 AndAlso String.Equals(pk(0), ident.Name, StringComparison.OrdinalIgnoreCase)))
        Dim parts = ti.Cols.Select(Function(ci) ColumnDdl(c, ci, rowid AndAlso ci Is ident, DefaultOf(c, def, ci))).ToList()
        If pk.Count > 0 AndAlso Not rowid Then parts.Add("PRIMARY KEY (" & String.Join(", ", pk.Select(AddressOf Db.Q)) & ")")
        For Each u In uniques
            parts.Add("UNIQUE (" & String.Join(", ", u.Select(AddressOf Db.Q)) & ")")
        Next
        c.Db.L.Exec("CREATE TABLE " & sqlName & " (" & String.Join(", ", parts) & ")")
        Dim schema = If(ti.Home IsNot Nothing, "temp.", "")
        If rowid AndAlso seed <> 1 Then c.Db.L.Run("INSERT INTO " & schema & "sqlite_sequence (name, seq) VALUES (@n, @s)", Function(n) If(n = "@n", CObj(sqlName.Substring(schema.Length).Trim(""""c)), CObj(seed - 1)))
        ' Temp tables and table variables whose identity cannot use rowid get no identity trigger,
        ' so their identity column stays NULL. SQL Server numbers it.
        If ident IsNot Nothing AndAlso Not rowid AndAlso ti.Home Is Nothing Then
            Dim q = Db.Q(ident.Name)
            ' Values come from the current maximum plus the increment. After the highest rows are
            ' deleted their numbers are handed out again, which SQL Server's identity never does.
            c.Db.L.Exec("CREATE TRIGGER " & Db.Q("__ident_" & name) & " AFTER INSERT ON " & sqlName & " WHEN NEW." & q & " IS NULL BEGIN UPDATE " & sqlName &
                        " SET " & q & " = (SELECT coalesce(max(" & q & "), " & (seed - incr) & ") + " & incr & " FROM " & sqlName & ") WHERE rowid = NEW.rowid; END")
        End If
        Return ti
    End Function

    Private Sub CreateView(v As ViewStatementBody, c As Ctx)
        Dim name = v.SchemaObjectName.BaseIdentifier.Value
        Dim exists = c.Db.GetTable(name) IsNot Nothing
        If exists AndAlso TypeOf v Is CreateViewStatement Then Throw New SqlError(2714, "There is already an object named '" & name & "' in the database.")
        Dim tr As New Tr(c)
        Dim w = tr.With_(v.SelectStatement.WithCtesAndXmlNamespaces)
        Dim qo = tr.Query(v.SelectStatement.QueryExpression, Nothing, If(v.Columns.Count > 0, v.Columns.Select(Function(x) x.Value).ToList(), Nothing))
        If tr.Binds.Count > 0 Then Throw New SqlError(4104, "A view cannot use variables.")
        If exists Then c.Db.L.Exec("DROP VIEW IF EXISTS " & Db.Q(name))
        c.Db.L.Exec("CREATE VIEW " & Db.Q(name) & " AS " & w & qo.Sql)
        Dim ti As New TableInfo With {.Name = name, .SqlName = Db.Q(name), .IsView = True}
        For i = 0 To qo.Cols.Count - 1
            Dim oc = qo.Cols(i)
            ti.Cols.Add(New ColInfo With {.Name = If(oc.Name = "", "c" & i, oc.Name), .Type = If(oc.Type, New SqlT("int")), .NotNull = oc.NotNull,
                                          .BaseTable = oc.BaseTable?.Name, .BaseCol = oc.BaseCol})
        Next
        c.Db.SaveTable(ti)
    End Sub

    ''' <summary>master.dbo.sysdatabases / sys.databases, made from the data folder as it is now.</summary>
    Public Function SysDatabases(c As Ctx) As TableInfo
        Dim L = c.Db.L
        L.Exec("CREATE TABLE IF NOT EXISTS temp.__sysdb (name TEXT COLLATE NOCASE, dbid INT, database_id INT, state INT, state_desc TEXT, crdate TEXT, create_date TEXT, filename TEXT, status INT, cmptlevel INT, compatibility_level INT, collation_name TEXT); DELETE FROM temp.__sysdb")
        Dim names = Server.Names()
        For i = 0 To names.Count - 1
            Dim nm = names(i), id = CLng(i + 1), online = Server.IsOnline(nm)
            L.Run("INSERT INTO temp.__sysdb VALUES (@n, @i, @i, @s, @d, @c, @c, @f, 0, 150, 150, 'SQL_Latin1_General_CP1_CI_AS')",
                  Function(p)
                      Select Case p
                          Case "@n" : Return nm
                          Case "@i" : Return id
                          Case "@s" : Return If(online, 0L, 6L)
                          Case "@d" : Return If(online, "ONLINE", "OFFLINE")
                          ' Every database gets the same fixed creation time, compatibility level
                          ' and collation, rather than its own values.
                          Case "@c" : Return FmtDT(New DateTime(2020, 1, 1))
                          Case Else : Return IO.Path.Combine(Server.DataDir, nm & ".sqlite")
                      End Select
                  End Function)
        Next
        Dim ti As New TableInfo With {.Name = "sysdatabases", .SqlName = "temp.__sysdb", .IsView = True}
        For Each x In {"name:nvarchar(128)", "dbid:smallint", "database_id:int", "state:tinyint", "state_desc:nvarchar(60)", "crdate:datetime", "create_date:datetime",
                       "filename:nvarchar(260)", "status:int", "cmptlevel:tinyint", "compatibility_level:tinyint", "collation_name:nvarchar(128)"}
            ti.Cols.Add(New ColInfo With {.Name = x.Split(":"c)(0), .Type = SqlT.Parse(x.Split(":"c)(1))})
        Next
        Return ti
    End Function

    ''' <summary>sys.database_files: the database's one data file (and a log file beside it).</summary>
    Public Function SysFiles(c As Ctx) As TableInfo
        Dim L = c.Db.L
        L.Exec("CREATE TABLE IF NOT EXISTS temp.__sysfiles (file_id INT, name TEXT, physical_name TEXT, type INT, type_desc TEXT); DELETE FROM temp.__sysfiles")
        Dim f = c.Db.Path
        L.Run("INSERT INTO temp.__sysfiles VALUES (1, @n, @f, 0, 'ROWS'), (2, @l, @g, 1, 'LOG')",
              Function(p) If(p = "@n", c.Db.Name, If(p = "@l", c.Db.Name & "_log", If(p = "@f", f, IO.Path.ChangeExtension(f, ".ldf")))))
        Dim ti As New TableInfo With {.Name = "database_files", .SqlName = "temp.__sysfiles", .IsView = True}
        For Each x In {"file_id:int", "name:nvarchar(128)", "physical_name:nvarchar(260)", "type:tinyint", "type_desc:nvarchar(60)"}
            ti.Cols.Add(New ColInfo With {.Name = x.Split(":"c)(0), .Type = SqlT.Parse(x.Split(":"c)(1))})
        Next
        Return ti
    End Function

    ' ------------------------------------------------------------------ transactions

    Private Function AutoCommit(d As Db) As Boolean
        Return raw.sqlite3_get_autocommit(d.L.H) <> 0
    End Function

    Public Sub TxBegin(s As Session, w As TokenWriter)
        Dim d = s.Db
        If s.TranCount = 0 Then
            If d.TxOwners.Count = 0 AndAlso AutoCommit(d) Then d.L.Exec("BEGIN")
            d.TxOwners.Add(s)
            s.TxId = Threading.Interlocked.Increment(NextTx)
            w?.EnvChangeBin(8, BitConverter.GetBytes(s.TxId), {})
        End If
        s.TranCount += 1
    End Sub

    Public Sub TxCommit(s As Session, w As TokenWriter)
        If s.TranCount = 0 Then Throw New SqlError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        s.TranCount -= 1
        If s.TranCount > 0 Then Return
        Dim d = s.Db
        d.TxOwners.Remove(s)
        If d.TxOwners.Count = 0 AndAlso Not AutoCommit(d) Then d.L.Exec("COMMIT")
        w?.EnvChangeBin(9, {}, BitConverter.GetBytes(s.TxId))
    End Sub

    Public Sub TxRollback(s As Session, w As TokenWriter)
        If s.TranCount = 0 Then Throw New SqlError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        Dim d = s.Db
        ' All sessions on one database share one SQLite transaction. One session's rollback undoes
        ' the other sessions' work and zeroes their counts. Similarly, a commit takes effect only
        ' when the last owner commits. SQL Server keeps each session's transaction separate.
        If d.Conn IsNot Nothing AndAlso Not AutoCommit(d) Then d.L.Exec("ROLLBACK")
        For Each o In d.TxOwners
            o.TranCount = 0
        Next
        d.TxOwners.Clear()
        s.TranCount = 0
        w?.EnvChangeBin(10, {}, BitConverter.GetBytes(s.TxId))
    End Sub
End Module
