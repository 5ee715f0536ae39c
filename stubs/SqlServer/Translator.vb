' Stand-in for SQL Server: turns parsed T-SQL queries and expressions into SQLite SQL with SQL
' Server's meaning (names resolved against the T-SQL column types, + as concatenation of strings,
' conversions where SQL Server converts implicitly, T-SQL functions as tsql_* functions).
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Public Class ScopeItem
    Public [Alias] As String
    Public Table As TableInfo
End Class

Public Class Scope
    Public Parent As Scope
    Public Items As New List(Of ScopeItem)
    Public SelectAliases As New List(Of String)
End Class

Public Class QueryOut
    Public Sql As String
    Public Cols As New List(Of OutCol)
    Public HasAssign As Boolean
End Class

Public Class Tr
    Private ReadOnly C As Ctx
    Private ReadOnly Names As New Dictionary(Of String, String)
    Public ReadOnly Binds As New Dictionary(Of String, Func(Of Object))
    Private ReadOnly Ctes As New Dictionary(Of String, TableInfo)(StringComparer.OrdinalIgnoreCase)
    Public Browse As Boolean
    Private Aggregates As Integer
    Private SpecDepth As Integer

    Public Sub New(c As Ctx)
        Me.C = c
    End Sub

    Public Function Getter() As Func(Of String, Object)
        Return Function(n) Binds(n)()
    End Function

    ''' <summary>A SQLite parameter whose value is read when the statement runs.</summary>
    Public Function Param(key As String, value As Func(Of Object)) As String
        Dim n As String = Nothing
        If Not Names.TryGetValue(key, n) Then
            n = "@p" & Names.Count
            Names(key) = n : Binds(n) = value
        End If
        Return n
    End Function

    Public Shared Function Q(s As String) As String
        Return Db.Q(s)
    End Function
    Private Shared Function Eq(a As String, b As String) As Boolean
        Return String.Equals(a, b, StringComparison.OrdinalIgnoreCase)
    End Function
    Public Shared Function Lit(s As String) As String
        Return If(s Is Nothing, "NULL", "'" & s.Replace("'", "''") & "'")
    End Function
    Public Shared Function TextOf(f As TSqlFragment) As String
        If f Is Nothing Then Return Nothing
        Dim sb As New Text.StringBuilder
        For i = f.FirstTokenIndex To f.LastTokenIndex
            sb.Append(f.ScriptTokenStream(i).Text)
        Next
        Return sb.ToString()
    End Function
    Public Shared Function NotSupported(f As TSqlFragment) As SqlError
        Dim t = If(TextOf(f), "")
        If t.Length > 80 Then t = t.Substring(0, 80) & "…"
        Return New SqlError(40000, "The SQL Server stand-in does not support " & f.GetType().Name & ": " & t, 16)
    End Function

    ''' <summary>A conversion of sql (of type src) to type dst where SQL Server would convert.</summary>
    Public Shared Function Coerce(sql As String, src As SqlT, dst As SqlT, Optional lenient As Boolean = False) As String
        If dst Is Nothing Then Return sql
        If src IsNot Nothing Then
            If src.IsStr AndAlso dst.IsStr Then Return sql
            If src.IsInt AndAlso dst.IsNum AndAlso dst.Name <> "bit" Then Return sql
            If (src.IsExact OrElse src.IsFloat) AndAlso (dst.IsExact OrElse dst.IsFloat) Then Return sql
            If src.Name = dst.Name AndAlso Not dst.IsExact Then Return sql
            If src.IsBin AndAlso dst.IsBin Then Return sql
        ElseIf Not (dst.IsDate OrElse dst.Name = "bit" OrElse dst.Name = "uniqueidentifier" OrElse dst.Name = "time") Then
            Return sql
        End If
        If sql = "NULL" Then Return sql
        Return "tsql_cast(" & sql & ", " & Lit(src?.ToString()) & ", " & Lit(dst.ToString()) & ", " & If(lenient, "-99", "NULL") & ")"
    End Function

    ''' <summary>The two sides of a comparison, converted as SQL Server converts them.</summary>
    Private Shared Sub Cmp(ByRef a As String, ta As SqlT, ByRef b As String, tb As SqlT)
        If ta Is Nothing OrElse tb Is Nothing Then Return
        If ta.IsDate AndAlso tb.IsDate Then
            If ta.Name <> tb.Name Then
                Dim dt = New SqlT("datetime")
                a = Coerce(a, ta, dt, True) : b = Coerce(b, tb, dt, True)
            End If
        ElseIf ta.IsDate OrElse ta.Name = "time" OrElse ta.Name = "uniqueidentifier" OrElse (ta.IsNum AndAlso tb.IsStr) Then
            b = Coerce(b, tb, ta, True)
        ElseIf tb.IsDate OrElse tb.Name = "time" OrElse tb.Name = "uniqueidentifier" OrElse (tb.IsNum AndAlso ta.IsStr) Then
            a = Coerce(a, ta, tb, True)
        End If
    End Sub

    ' ------------------------------------------------------------------ names

    Public Function LookupTable(n As SchemaObjectName) As TableInfo
        Dim name = n.BaseIdentifier.Value
        Dim schema = n.SchemaIdentifier?.Value
        Dim dbn = n.DatabaseIdentifier?.Value
        If name.StartsWith("#") Then
            Dim t = C.S.Temp(name)
            If t Is Nothing Then Throw New SqlError(208, "Invalid object name '" & name & "'.")
            Return t
        End If
        If Eq(name, "sysdatabases") OrElse (Eq(schema, "sys") AndAlso Eq(name, "databases")) Then Return Engine.SysDatabases(C)
        If Eq(schema, "sys") AndAlso Eq(name, "database_files") Then Return Engine.SysFiles(C)
        If dbn Is Nothing AndAlso Ctes.ContainsKey(name) Then Return Ctes(name)
        If C.Trigger IsNot Nothing AndAlso (Eq(name, "inserted") OrElse Eq(name, "deleted")) Then Return C.Db.GetTable("__" & name & "_" & C.Trigger)
        Dim d = C.Db
        If dbn IsNot Nothing AndAlso Not Eq(dbn, d.Name) Then d = Server.GetDb(dbn)
        Dim ti = d.GetTable(name)
        If ti Is Nothing Then Throw New SqlError(208, "Invalid object name '" & TextOf(n) & "'.")
        ' A three-part name pointing at another database fails here with error 208, unlike SQL
        ' Server, which reads tables across databases on the same instance.
        If d IsNot C.Db Then Throw New SqlError(208, "The stand-in does not join across databases: '" & TextOf(n) & "'.")
        Return ti
    End Function

    Public Function Column(ids As IList(Of Identifier), sc As Scope, ByRef t As SqlT, Optional ByRef item As ScopeItem = Nothing, Optional ByRef col As ColInfo = Nothing) As String
        Dim name = ids(ids.Count - 1).Value
        Dim qual = If(ids.Count >= 2, ids(ids.Count - 2).Value, Nothing)
        Dim s = sc
        While s IsNot Nothing
            For Each it In s.Items
                If qual IsNot Nothing AndAlso Not (Eq(it.Alias, qual) OrElse Eq(it.Table.Name, qual)) Then Continue For
                Dim ci = it.Table.Col(name)
                If ci Is Nothing Then
                    If qual IsNot Nothing Then Throw New SqlError(207, "Invalid column name '" & name & "'.")
                    Continue For
                End If
                item = it : col = ci : t = ci.Type
                Return Q(it.Alias) & "." & Q(ci.Name)
            Next
            s = s.Parent
        End While
        If qual Is Nothing AndAlso sc IsNot Nothing AndAlso sc.SelectAliases.Any(Function(a) Eq(a, name)) Then Return Q(name)
        If qual IsNot Nothing Then Throw New SqlError(4104, "The multi-part identifier """ & String.Join(".", ids.Select(Function(i) i.Value)) & """ could not be bound.")
        Throw New SqlError(207, "Invalid column name '" & name & "'.")
    End Function

    Private Function VarRef(name As String, ByRef t As SqlT) As String
        Dim v As Var = Nothing
        If Not C.Frame.Vars.TryGetValue(name, v) Then Throw New SqlError(137, "Must declare the scalar variable """ & name & """.", 15)
        If v.Table IsNot Nothing Then Throw New SqlError(137, "Must declare the scalar variable """ & name & """.", 15)
        t = v.Type
        Dim f = C.Frame
        Return Param("v:" & name, Function() f.Vars(name).Value)
    End Function

    ' ------------------------------------------------------------------ expressions

    Public Function Expr(e As ScalarExpression, sc As Scope, ByRef t As SqlT) As String
        t = Nothing
        Select Case True
            Case e Is Nothing : Return "NULL"
            Case TypeOf e Is ColumnReferenceExpression
                Dim cr = DirectCast(e, ColumnReferenceExpression)
                If cr.ColumnType = ColumnType.Wildcard Then Return "*"
                If cr.MultiPartIdentifier Is Nothing Then Throw NotSupported(e)
                Return Column(cr.MultiPartIdentifier.Identifiers, sc, t)
            Case TypeOf e Is IntegerLiteral
                Dim v = DirectCast(e, Literal).Value
                Dim n As Long
                ' A whole-number literal beyond int range is typed bigint here, unlike SQL Server,
                ' which types it as numeric; only a literal too big for Long becomes numeric here.
                t = New SqlT(If(Long.TryParse(v, n) AndAlso Math.Abs(n) <= Integer.MaxValue, "int", If(Long.TryParse(v, n), "bigint", "numeric")))
                Return v
            Case TypeOf e Is NumericLiteral
                Dim v = DirectCast(e, Literal).Value
                Dim dot = v.IndexOf("."c)
                Dim sc2 = If(dot < 0, 0, v.Length - dot - 1)
                t = New SqlT("numeric", 0, Math.Max(1, v.Replace(".", "").TrimStart("0"c).Length + If(v.StartsWith("0") OrElse v.StartsWith("."), 1, 0)), sc2)
                If t.Prec < t.Scale Then t.Prec = t.Scale
                Return If(v.StartsWith("."), "0" & v, v)
            Case TypeOf e Is RealLiteral : t = New SqlT("float") : Return DirectCast(e, Literal).Value
            Case TypeOf e Is MoneyLiteral : t = New SqlT("money") : Return DirectCast(e, Literal).Value.Replace("$", "")
            Case TypeOf e Is StringLiteral
                Dim s = DirectCast(e, StringLiteral)
                t = New SqlT(If(s.IsNational, "nvarchar", "varchar"), Math.Max(1, s.Value.Length))
                Return Lit(s.Value)
            Case TypeOf e Is NullLiteral : Return "NULL"
            Case TypeOf e Is BinaryLiteral
                t = New SqlT("varbinary", 8000)
                Dim h = DirectCast(e, Literal).Value.Substring(2)
                Return "X'" & If(h.Length Mod 2 = 1, "0" & h, h) & "'"
            Case TypeOf e Is VariableReference : Return VarRef(DirectCast(e, VariableReference).Name, t)
            Case TypeOf e Is GlobalVariableExpression
                Dim s = C.S
                Select Case DirectCast(e, GlobalVariableExpression).Name.ToUpperInvariant()
                    Case "@@IDENTITY" : t = New SqlT("numeric", 0, 38, 0) : Return Param("@@identity", Function() s.LastIdentity)
                    Case "@@ROWCOUNT" : t = New SqlT("int") : Return Param("@@rowcount", Function() s.RowCount)
                    Case "@@TRANCOUNT" : t = New SqlT("int") : Return Param("@@trancount", Function() CLng(s.TranCount))
                    Case "@@ERROR" : t = New SqlT("int") : Return Param("@@error", Function() CLng(s.ErrorNo))
                    ' @@FETCH_STATUS is fixed at -1 here, unlike SQL Server, which reports the
                    ' outcome of the session's last cursor FETCH.
                    Case "@@FETCH_STATUS" : t = New SqlT("int") : Return "-1"
                    Case "@@SPID" : t = New SqlT("smallint") : Return s.Id.ToString()
                    Case "@@DATEFIRST" : t = New SqlT("tinyint") : Return "7"
                    Case "@@VERSION" : t = New SqlT("nvarchar", 300) : Return Lit("Microsoft SQL Server 2019 (stand-in over SQLite)")
                    Case "@@SERVERNAME", "@@SERVICENAME" : t = New SqlT("nvarchar", 128) : Return Lit("STANDIN")
                    Case "@@LANGUAGE" : t = New SqlT("nvarchar", 128) : Return Lit("us_english")
                End Select
                Throw NotSupported(e)
            Case TypeOf e Is ParenthesisExpression : Return "(" & Expr(DirectCast(e, ParenthesisExpression).Expression, sc, t) & ")"
            Case TypeOf e Is UnaryExpression
                Dim u = DirectCast(e, UnaryExpression)
                Dim x = Expr(u.Expression, sc, t)
                Return If(u.UnaryExpressionType = UnaryExpressionType.Negative, "(-" & x & ")", If(u.UnaryExpressionType = UnaryExpressionType.BitwiseNot, "(~" & x & ")", x))
            Case TypeOf e Is BinaryExpression : Return Binary(DirectCast(e, BinaryExpression), sc, t)
            Case TypeOf e Is FunctionCall : Return Func(DirectCast(e, FunctionCall), sc, t)
            Case TypeOf e Is LeftFunctionCall, TypeOf e Is RightFunctionCall
                Dim ps = If(TypeOf e Is LeftFunctionCall, DirectCast(e, LeftFunctionCall).Parameters, DirectCast(e, RightFunctionCall).Parameters)
                Dim tt As SqlT = Nothing
                Dim a = Expr(ps(0), sc, t), b = Expr(ps(1), sc, tt)
                If t Is Nothing OrElse Not t.IsStr Then t = New SqlT("varchar", 8000)
                Return If(TypeOf e Is LeftFunctionCall, "tsql_left(", "tsql_right(") & a & ", " & b & ")"
            Case TypeOf e Is CastCall, TypeOf e Is ConvertCall, TypeOf e Is TryCastCall, TypeOf e Is TryConvertCall
                Dim dtr As DataTypeReference, p As ScalarExpression, styleE As ScalarExpression = Nothing
                If TypeOf e Is CastCall Then
                    dtr = DirectCast(e, CastCall).DataType : p = DirectCast(e, CastCall).Parameter
                ElseIf TypeOf e Is TryCastCall Then
                    dtr = DirectCast(e, TryCastCall).DataType : p = DirectCast(e, TryCastCall).Parameter
                ElseIf TypeOf e Is ConvertCall Then
                    dtr = DirectCast(e, ConvertCall).DataType : p = DirectCast(e, ConvertCall).Parameter : styleE = DirectCast(e, ConvertCall).Style
                Else
                    dtr = DirectCast(e, TryConvertCall).DataType : p = DirectCast(e, TryConvertCall).Parameter : styleE = DirectCast(e, TryConvertCall).Style
                End If
                t = SqlT.Parse(TextOf(dtr))
                If (t.Name = "nvarchar" OrElse t.Name = "varchar" OrElse t.Name = "nchar" OrElse t.Name = "char") AndAlso Not TextOf(dtr).Contains("(") Then t.Len = 30
                Dim st As SqlT = Nothing
                Dim x = Expr(p, sc, st)
                Dim sty = If(styleE Is Nothing, "NULL", Expr(styleE, sc, Nothing))
                ' When source and target both count as IsInt the value passes through with no
                ' range check against the target type, unlike SQL Server, which raises an
                ' arithmetic overflow error when the value does not fit.
                If st IsNot Nothing AndAlso st.IsInt AndAlso t.IsInt Then Return x
                Dim lenient = TypeOf e Is TryCastCall OrElse TypeOf e Is TryConvertCall
                Return "tsql_cast(" & x & ", " & Lit(st?.ToString()) & ", " & Lit(t.ToString()) & ", " & If(lenient, "-99", sty) & ")"
            Case TypeOf e Is SearchedCaseExpression
                Dim ce = DirectCast(e, SearchedCaseExpression)
                Dim sb As New Text.StringBuilder("CASE")
                For Each w In ce.WhenClauses
                    Dim tt As SqlT = Nothing
                    sb.Append(" WHEN " & Pred(w.WhenExpression, sc) & " THEN " & Expr(w.ThenExpression, sc, tt))
                    t = CaseType(t, tt)
                Next
                If ce.ElseExpression IsNot Nothing Then
                    Dim tt As SqlT = Nothing
                    sb.Append(" ELSE " & Expr(ce.ElseExpression, sc, tt))
                    t = CaseType(t, tt)
                End If
                Return sb.Append(" END").ToString()
            Case TypeOf e Is SimpleCaseExpression
                Dim ce = DirectCast(e, SimpleCaseExpression)
                Dim ti As SqlT = Nothing
                Dim input = Expr(ce.InputExpression, sc, ti)
                Dim sb As New Text.StringBuilder("CASE")
                For Each w In ce.WhenClauses
                    Dim tw As SqlT = Nothing, tt As SqlT = Nothing
                    Dim a = input, b = Expr(w.WhenExpression, sc, tw)
                    Cmp(a, ti, b, tw)
                    sb.Append(" WHEN " & a & " = " & b & " THEN " & Expr(w.ThenExpression, sc, tt))
                    t = CaseType(t, tt)
                Next
                If ce.ElseExpression IsNot Nothing Then
                    Dim tt As SqlT = Nothing
                    sb.Append(" ELSE " & Expr(ce.ElseExpression, sc, tt))
                    t = CaseType(t, tt)
                End If
                Return sb.Append(" END").ToString()
            Case TypeOf e Is CoalesceExpression
                Dim parts As New List(Of String)
                For Each x In DirectCast(e, CoalesceExpression).Expressions
                    Dim tt As SqlT = Nothing
                    parts.Add(Expr(x, sc, tt))
                    t = CaseType(t, tt)
                Next
                Return "coalesce(" & String.Join(", ", parts) & ")"
            Case TypeOf e Is NullIfExpression
                Dim n = DirectCast(e, NullIfExpression)
                Dim tt As SqlT = Nothing
                Return "nullif(" & Expr(n.FirstExpression, sc, t) & ", " & Expr(n.SecondExpression, sc, tt) & ")"
            Case TypeOf e Is IIfCall
                Dim i = DirectCast(e, IIfCall)
                Dim t1 As SqlT = Nothing, t2 As SqlT = Nothing
                Dim r = "CASE WHEN " & Pred(i.Predicate, sc) & " THEN " & Expr(i.ThenExpression, sc, t1) & " ELSE " & Expr(i.ElseExpression, sc, t2) & " END"
                t = CaseType(t1, t2)
                Return r
            Case TypeOf e Is ScalarSubquery
                Dim qo = Query(DirectCast(e, ScalarSubquery).QueryExpression, sc)
                If qo.Cols.Count > 0 Then t = qo.Cols(0).Type
                Return "(" & qo.Sql & ")"
            Case TypeOf e Is ParameterlessCall
                Select Case DirectCast(e, ParameterlessCall).ParameterlessCallType
                    Case ParameterlessCallType.CurrentTimestamp : t = New SqlT("datetime") : Return "tsql_getdate()"
                    ' Every other parameterless call, SYSTEM_USER included, gives 'dbo' here,
                    ' unlike SQL Server, where SYSTEM_USER returns the login name.
                    Case Else : t = New SqlT("nvarchar", 128) : Return "'dbo'"
                End Select
            Case TypeOf e Is DefaultLiteral : Return "DEFAULT"
        End Select
        Throw NotSupported(e)
    End Function

    ''' <summary>The type of CASE/COALESCE: the higher of its branches (by SQL Server's precedence, roughly).</summary>
    Private Shared Function CaseType(a As SqlT, b As SqlT) As SqlT
        If a Is Nothing Then Return b
        If b Is Nothing Then Return a
        If a.IsStr AndAlso b.IsStr Then Return New SqlT("nvarchar", If(a.IsLong OrElse b.IsLong, -1, Math.Max(a.Len, b.Len)))
        If a.IsStr Then Return b
        If b.IsStr Then Return a
        If a.IsNum AndAlso b.IsNum Then
            If a.Name = "bit" Then Return b
            If b.Name = "bit" Then Return a
            Return SqlT.Arith(a, b, "+")
        End If
        Return a
    End Function

    Private Function Binary(b As BinaryExpression, sc As Scope, ByRef t As SqlT) As String
        Dim ta As SqlT = Nothing, tb As SqlT = Nothing
        Dim x = Expr(b.FirstExpression, sc, ta), y = Expr(b.SecondExpression, sc, tb)
        Dim strA = ta IsNot Nothing AndAlso ta.IsStr, strB = tb IsNot Nothing AndAlso tb.IsStr
        Dim numA = ta IsNot Nothing AndAlso (ta.IsNum OrElse ta.IsDate), numB = tb IsNot Nothing AndAlso (tb.IsNum OrElse tb.IsDate)
        Select Case b.BinaryExpressionType
            Case BinaryExpressionType.Add
                If (strA OrElse strB) AndAlso Not numA AndAlso Not numB Then
                    t = SqlT.Arith(If(ta, tb), If(tb, ta), "+")
                    Return "(" & x & " || " & y & ")"
                End If
                If ta IsNot Nothing AndAlso ta.IsDate AndAlso tb IsNot Nothing AndAlso tb.IsNum Then t = ta : Return "tsql_dateadd('day', " & y & ", " & x & ", " & If(ta.Name = "date", 1, 0) & ")"
                t = SqlT.Arith(ta, tb, "+")
                Return "(" & x & " + " & y & ")"
            Case BinaryExpressionType.Subtract
                If ta IsNot Nothing AndAlso ta.IsDate AndAlso tb IsNot Nothing AndAlso tb.IsNum Then t = ta : Return "tsql_dateadd('day', -(" & y & "), " & x & ", " & If(ta.Name = "date", 1, 0) & ")"
                t = SqlT.Arith(ta, tb, "-")
                Return "(" & x & " - " & y & ")"
            Case BinaryExpressionType.Multiply : t = SqlT.Arith(ta, tb, "*") : Return "(" & x & " * " & y & ")"
            Case BinaryExpressionType.Divide
                t = SqlT.Arith(ta, tb, "/")
                ' Division or modulo by zero gives NULL in SQLite, unlike SQL Server, which raises
                ' error 8134.
                If ta IsNot Nothing AndAlso tb IsNot Nothing AndAlso ta.IsInt AndAlso tb.IsInt Then Return "(" & x & " / " & y & ")"
                ' Other divisions run in floating point, so decimal and money quotients carry
                ' binary rounding, unlike SQL Server, which divides decimals exactly at a derived
                ' precision and scale.
                Return "(CAST(" & x & " AS REAL) / " & y & ")"
            Case BinaryExpressionType.Modulo : t = SqlT.Arith(ta, tb, "%") : Return "(" & x & " % " & y & ")"
            Case BinaryExpressionType.BitwiseAnd : t = If(ta, tb) : Return "tsql_bitand(" & x & ", " & y & ")"
            Case BinaryExpressionType.BitwiseOr : t = If(ta, tb) : Return "tsql_bitor(" & x & ", " & y & ")"
            Case BinaryExpressionType.BitwiseXor : t = If(ta, tb) : Return "tsql_bitxor(" & x & ", " & y & ")"
        End Select
        Throw NotSupported(b)
    End Function

    Private Shared ReadOnly Simple As New Dictionary(Of String, String) From {
        {"len", "tsql_len"}, {"datalength", "tsql_datalength"}, {"substring", "tsql_substring"}, {"charindex", "tsql_charindex"},
        {"replace", "tsql_replace"}, {"replicate", "tsql_replicate"}, {"reverse", "tsql_reverse"}, {"str", "tsql_str"},
        {"concat", "tsql_concat"}, {"round", "tsql_round"}, {"ceiling", "tsql_ceiling"}, {"floor", "tsql_floor"},
        {"power", "tsql_power"}, {"sqrt", "tsql_sqrt"}, {"sign", "tsql_sign"}, {"isnumeric", "tsql_isnumeric"},
        {"isdate", "tsql_isdate"}, {"newid", "tsql_newid"}, {"newsequentialid", "tsql_newid"}, {"eomonth", "tsql_eomonth"},
        {"has_dbaccess", "tsql_has_dbaccess"}, {"object_id", "tsql_object_id"}, {"ltrim", "ltrim"}, {"rtrim", "rtrim"},
        {"trim", "trim"}, {"upper", "upper"}, {"lower", "lower"}, {"abs", "abs"}, {"unicode", "unicode"}, {"ascii", "unicode"},
        {"nchar", "char"}, {"char", "char"}, {"getdate", "tsql_getdate"}, {"sysdatetime", "tsql_getdate"},
        {"current_timestamp", "tsql_getdate"}, {"getutcdate", "tsql_getutcdate"}, {"exp", "exp"}, {"log", "ln"}, {"log10", "log10"},
        {"pi", "pi"}, {"rand", "tsql_rand"}, {"square", "tsql_square"}, {"space", "tsql_space"}}

    Private Function Func(f As FunctionCall, sc As Scope, ByRef t As SqlT) As String
        Dim name = f.FunctionName.Value.ToLowerInvariant()
        Dim ps = f.Parameters
        Dim types As New List(Of SqlT)
        Dim args = Function() As List(Of String)
                       Dim l As New List(Of String)
                       types.Clear()
                       For Each p In ps
                           Dim tt As SqlT = Nothing
                           l.Add(Expr(p, sc, tt))
                           types.Add(tt)
                       Next
                       Return l
                   End Function
        Dim udf = C.Db.GetModule(f.FunctionName.Value)
        If udf IsNot Nothing AndAlso udf.Kind = "FN" AndAlso (f.CallTarget IsNot Nothing OrElse Not Simple.ContainsKey(name)) Then
            t = Engine.FunctionReturnType(udf)
            Return "udf_" & udf.Name & "(" & String.Join(", ", args()) & ")"
        End If
        Dim over = ""
        If f.OverClause IsNot Nothing Then
            Dim parts As New List(Of String)
            ' Only PARTITION BY and ORDER BY are carried over from the OVER clause; a ROWS or
            ' RANGE frame is dropped and SQLite's default frame applies, unlike SQL Server, which
            ' honors the frame.
            If f.OverClause.Partitions.Count > 0 Then parts.Add("PARTITION BY " & String.Join(", ", f.OverClause.Partitions.Select(Function(p) Expr(p, sc, Nothing))))
            If f.OverClause.OrderByClause IsNot Nothing Then parts.Add(OrderBy(f.OverClause.OrderByClause, sc).Substring(1))
            over = " OVER (" & String.Join(" ", parts) & ")"
        End If
        Dim a As List(Of String)
        Select Case name
            Case "count", "count_big"
                Aggregates += 1
                t = New SqlT(If(name = "count", "int", "bigint"))
                a = args()
                Return "count(" & If(f.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "") & If(a.Count = 0, "*", a(0)) & ")" & over
            Case "sum", "avg", "min", "max"
                Aggregates += 1
                a = args()
                t = types(0)
                Dim x = name & "(" & If(f.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "") & a(0) & ")" & over
                If t IsNot Nothing AndAlso t.IsExact AndAlso name <> "min" AndAlso name <> "max" AndAlso Not t.Name.Contains("money") Then t = New SqlT("decimal", 0, 38, If(name = "avg", Math.Max(6, t.Scale), t.Scale))
                If t IsNot Nothing AndAlso t.IsStr AndAlso (name = "sum" OrElse name = "avg") Then t = Nothing
                If name = "avg" AndAlso t IsNot Nothing AndAlso t.IsInt Then Return "CAST(" & x & " AS INTEGER)"
                Return x
            Case "row_number", "rank", "dense_rank", "ntile"
                t = New SqlT("bigint")
                Return name & "(" & String.Join(", ", args()) & ")" & over
            Case "isnull"
                a = args()
                t = If(types(0), types(1))
                Return "coalesce(" & a(0) & ", " & Coerce(a(1), types(1), types(0)) & ")"
            Case "dateadd", "datediff", "datepart", "datename"
                Dim part = Lit(BuiltIns.Part(TextOf(ps(0))))
                Dim rest As New List(Of String)
                Dim tl As New List(Of SqlT)
                For i = 1 To ps.Count - 1
                    Dim tt As SqlT = Nothing
                    rest.Add(Expr(ps(i), sc, tt)) : tl.Add(tt)
                Next
                Select Case name
                    Case "dateadd"
                        Dim isDate = tl(1) IsNot Nothing AndAlso tl(1).Name = "date"
                        t = New SqlT(If(isDate, "date", "datetime"))
                        Return "tsql_dateadd(" & part & ", " & rest(0) & ", " & rest(1) & ", " & If(isDate, 1, 0) & ")"
                    Case "datediff" : t = New SqlT("int") : Return "tsql_datediff(" & part & ", " & rest(0) & ", " & rest(1) & ")"
                    Case "datepart" : t = New SqlT("int") : Return "tsql_datepart(" & part & ", " & rest(0) & ")"
                    Case Else : t = New SqlT("nvarchar", 30) : Return "tsql_datename(" & part & ", " & rest(0) & ")"
                End Select
            Case "year", "month", "day"
                a = args()
                t = New SqlT("int")
                Return "tsql_datepart('" & name & "', " & a(0) & ")"
            Case "format"
                a = args()
                t = New SqlT("nvarchar", 4000)
                Return "tsql_format(" & a(0) & ", " & a(1) & ", " & Lit(types(0)?.ToString()) & ", " & If(a.Count > 2, a(2), "NULL") & ")"
            Case "scope_identity"
                t = New SqlT("numeric", 0, 38, 0)
                Dim cx = C
                Return Param("scope_identity", Function() cx.ScopeIdentity)
            Case "ident_current"
                t = New SqlT("numeric", 0, 38, 0)
                Dim ti = C.Db.GetTable(TextOf(ps(0)).Trim("'"c, "N"c).Split("."c).Last().Trim("["c, "]"c))
                If ti?.Identity Is Nothing Then Return "NULL"
                ' IDENT_CURRENT here is the largest identity value now in the table, so it moves
                ' back after deletes and is NULL for an empty table, unlike SQL Server, which
                ' returns the last identity value generated for the table.
                Return "(SELECT max(" & Q(ti.Identity.Name) & ") FROM " & ti.SqlName & ")"
            Case "db_name" : t = New SqlT("nvarchar", 128) : Return Lit(C.Db.Name)
            Case "db_id" : t = New SqlT("smallint") : Return (Server.Names().FindIndex(Function(x) Eq(x, C.Db.Name)) + 1).ToString()
            Case "user_name", "suser_sname", "suser_name", "current_user", "system_user", "session_user" : t = New SqlT("nvarchar", 128) : Return "'dbo'"
            Case "host_name" : t = New SqlT("nvarchar", 128) : Return Lit(Environment.MachineName)
            Case "app_name" : t = New SqlT("nvarchar", 128) : Return "'.Net SqlClient Data Provider'"
            Case "error_message" : t = New SqlT("nvarchar", 4000) : Return Lit(C.ErrorMsg)
            Case "error_number" : t = New SqlT("int") : Return C.ErrorNo.ToString()
            ' These three are always 16 here, unlike SQL Server, which returns the caught error's
            ' own severity, state and line.
            Case "error_severity", "error_state", "error_line" : t = New SqlT("int") : Return "16"
            Case "error_procedure" : t = New SqlT("nvarchar", 128) : Return Lit(C.ProcName)
            Case "space" : a = args() : t = New SqlT("varchar", 8000) : Return "tsql_replicate(' ', " & a(0) & ")"
            Case "square" : a = args() : t = New SqlT("float") : Return "(" & a(0) & " * " & a(0) & ")"
            ' RAND uses SQLite's random() once per evaluation and drops any seed, so each row gets
            ' a new value and RAND(seed) is not repeatable, unlike SQL Server, where an unseeded
            ' RAND() gives one value for the whole query and a seed makes the sequence repeatable.
            Case "rand" : t = New SqlT("float") : Return "((random() % 1000000 + 1000000) % 1000000 / 1000000.0)"
        End Select
        Dim fn As String = Nothing
        If Not Simple.TryGetValue(name, fn) Then Throw New SqlError(195, "'" & f.FunctionName.Value & "' is not a recognized built-in function name.", 15)
        a = args()
        Dim t0 = If(types.Count > 0, types(0), Nothing)
        Select Case name
            Case "len", "datalength", "charindex", "isnumeric", "isdate", "has_dbaccess", "object_id", "unicode", "ascii" : t = New SqlT("int")
            ' SYSDATETIME is typed datetime and maps to the same function as GETDATE, unlike SQL
            ' Server, which returns datetime2(7) with finer precision.
            Case "getdate", "sysdatetime", "current_timestamp", "getutcdate" : t = New SqlT("datetime")
            Case "newid", "newsequentialid" : t = New SqlT("uniqueidentifier")
            Case "eomonth" : t = New SqlT("date")
            Case "str", "char", "nchar" : t = New SqlT("varchar", 30)
            Case "concat" : t = New SqlT("nvarchar", 4000)
            Case "power", "sqrt", "exp", "log", "log10", "pi" : t = New SqlT("float")
            Case "substring", "replace", "replicate", "reverse", "ltrim", "rtrim", "trim", "upper", "lower"
                t = If(t0 IsNot Nothing AndAlso t0.IsStr, t0, New SqlT("nvarchar", 4000))
            Case Else : t = t0
        End Select
        If (name = "ceiling" OrElse name = "floor") AndAlso t0 IsNot Nothing AndAlso t0.IsInt Then Return "CAST(" & fn & "(" & String.Join(", ", a) & ") AS INTEGER)"
        Return fn & "(" & String.Join(", ", a) & ")"
    End Function

    ' ------------------------------------------------------------------ predicates

    Public Function Pred(b As BooleanExpression, sc As Scope) As String
        Select Case True
            Case TypeOf b Is BooleanComparisonExpression
                Dim x = DirectCast(b, BooleanComparisonExpression)
                Dim ta As SqlT = Nothing, tb As SqlT = Nothing
                Dim l = Expr(x.FirstExpression, sc, ta), r = Expr(x.SecondExpression, sc, tb)
                Cmp(l, ta, r, tb)
                Dim op As String
                Select Case x.ComparisonType
                    Case BooleanComparisonType.Equals : op = "="
                    Case BooleanComparisonType.GreaterThan : op = ">"
                    Case BooleanComparisonType.LessThan : op = "<"
                    Case BooleanComparisonType.GreaterThanOrEqualTo, BooleanComparisonType.NotLessThan : op = ">="
                    Case BooleanComparisonType.LessThanOrEqualTo, BooleanComparisonType.NotGreaterThan : op = "<="
                    Case BooleanComparisonType.NotEqualToBrackets, BooleanComparisonType.NotEqualToExclamation : op = "<>"
                    Case BooleanComparisonType.IsDistinctFrom : op = "IS NOT"
                    Case BooleanComparisonType.IsNotDistinctFrom : op = "IS"
                    Case Else : Throw NotSupported(b)
                End Select
                Return l & " " & op & " " & r
            Case TypeOf b Is BooleanBinaryExpression
                Dim x = DirectCast(b, BooleanBinaryExpression)
                Return "(" & Pred(x.FirstExpression, sc) & If(x.BinaryExpressionType = BooleanBinaryExpressionType.And, " AND ", " OR ") & Pred(x.SecondExpression, sc) & ")"
            Case TypeOf b Is BooleanNotExpression : Return "NOT (" & Pred(DirectCast(b, BooleanNotExpression).Expression, sc) & ")"
            Case TypeOf b Is BooleanParenthesisExpression : Return "(" & Pred(DirectCast(b, BooleanParenthesisExpression).Expression, sc) & ")"
            Case TypeOf b Is BooleanIsNullExpression
                Dim x = DirectCast(b, BooleanIsNullExpression)
                Return Expr(x.Expression, sc, Nothing) & If(x.IsNot, " IS NOT NULL", " IS NULL")
            Case TypeOf b Is InPredicate
                Dim x = DirectCast(b, InPredicate)
                Dim tx As SqlT = Nothing
                Dim l = Expr(x.Expression, sc, tx)
                Dim notS = If(x.NotDefined, " NOT IN (", " IN (")
                If x.Subquery IsNot Nothing Then
                    Dim qo = Query(x.Subquery.QueryExpression, sc)
                    Dim r = ""
                    Cmp(l, tx, r, If(qo.Cols.Count > 0, qo.Cols(0).Type, Nothing))
                    Return l & notS & qo.Sql & ")"
                End If
                Dim vals As New List(Of String)
                Dim l0 = l
                For Each v In x.Values
                    Dim tv As SqlT = Nothing
                    Dim r = Expr(v, sc, tv)
                    Dim ll = l0
                    Cmp(ll, tx, r, tv)
                    l = ll
                    vals.Add(r)
                Next
                Return l & notS & String.Join(", ", vals) & ")"
            Case TypeOf b Is LikePredicate
                Dim x = DirectCast(b, LikePredicate)
                ' SQLite's LIKE has no [ ] character ranges, so a pattern such as '[a-c]%' matches
                ' a literal bracket here, unlike SQL Server, where it matches any one of the
                ' listed characters.
                Dim r = Expr(x.FirstExpression, sc, Nothing) & If(x.NotDefined, " NOT LIKE ", " LIKE ") & Expr(x.SecondExpression, sc, Nothing)
                If x.EscapeExpression IsNot Nothing Then r &= " ESCAPE " & Expr(x.EscapeExpression, sc, Nothing)
                Return r
            Case TypeOf b Is ExistsPredicate : Return "EXISTS (" & Query(DirectCast(b, ExistsPredicate).Subquery.QueryExpression, sc).Sql & ")"
            Case TypeOf b Is BooleanTernaryExpression
                Dim x = DirectCast(b, BooleanTernaryExpression)
                Dim t1 As SqlT = Nothing, t2 As SqlT = Nothing, t3 As SqlT = Nothing
                Dim v = Expr(x.FirstExpression, sc, t1), lo = Expr(x.SecondExpression, sc, t2), hi = Expr(x.ThirdExpression, sc, t3)
                Dim v2 = v
                Cmp(v, t1, lo, t2) : Cmp(v2, t1, hi, t3)
                Return v & If(x.TernaryExpressionType = BooleanTernaryExpressionType.NotBetween, " NOT BETWEEN ", " BETWEEN ") & lo & " AND " & hi
        End Select
        Throw NotSupported(b)
    End Function

    ' ------------------------------------------------------------------ queries

    ''' <summary>Translates a query. names, when given, are the output column names to use.</summary>
    Public Function Query(qe As QueryExpression, outer As Scope, Optional names As IList(Of String) = Nothing) As QueryOut
        Select Case True
            Case TypeOf qe Is QuerySpecification : Return Spec(DirectCast(qe, QuerySpecification), outer, names)
            Case TypeOf qe Is QueryParenthesisExpression
                Dim inner = DirectCast(qe, QueryParenthesisExpression).QueryExpression
                Dim qo = Query(inner, outer, names)
                If qe.OrderByClause IsNot Nothing Then qo.Sql = "SELECT * FROM (" & qo.Sql & ")" & OrderByNames(qe.OrderByClause)
                Return qo
            Case TypeOf qe Is BinaryQueryExpression
                Dim bq = DirectCast(qe, BinaryQueryExpression)
                Dim a = Query(bq.FirstQueryExpression, outer, names)
                Dim b = Query(bq.SecondQueryExpression, outer, a.Cols.Select(Function(c) c.Name).ToList())
                Dim op = If(bq.BinaryQueryExpressionType = BinaryQueryExpressionType.Union, If(bq.All, " UNION ALL ", " UNION "),
                            If(bq.BinaryQueryExpressionType = BinaryQueryExpressionType.Except, " EXCEPT ", " INTERSECT "))
                Dim qo As New QueryOut With {.Sql = Member(a.Sql, bq.FirstQueryExpression) & op & Member(b.Sql, bq.SecondQueryExpression)}
                For i = 0 To a.Cols.Count - 1
                    Dim oc = a.Cols(i)
                    qo.Cols.Add(New OutCol With {.Name = oc.Name, .IsExpr = True, .Type = CaseType(oc.Type, If(i < b.Cols.Count, b.Cols(i).Type, Nothing))})
                Next
                If qe.OrderByClause IsNot Nothing Then qo.Sql &= OrderByNames(qe.OrderByClause)
                Return qo
        End Select
        Throw NotSupported(qe)
    End Function

    Private Shared Function Member(sql As String, q As QueryExpression) As String
        Dim spec = TryCast(q, QuerySpecification)
        If spec IsNot Nothing AndAlso (spec.OrderByClause IsNot Nothing OrElse spec.TopRowFilter IsNot Nothing) Then Return "SELECT * FROM (" & sql & ")"
        Return sql
    End Function

    Private Function OrderByNames(o As OrderByClause) As String
        Return " ORDER BY " & String.Join(", ", o.OrderByElements.Select(Function(x)
                                                                              Dim cr = TryCast(x.Expression, ColumnReferenceExpression)
                                                                              Dim s = If(cr IsNot Nothing, Q(cr.MultiPartIdentifier.Identifiers.Last().Value), Expr(x.Expression, Nothing, Nothing))
                                                                              Return s & If(x.SortOrder = SortOrder.Descending, " DESC", "")
                                                                          End Function))
    End Function

    Private Function OrderBy(o As OrderByClause, sc As Scope) As String
        If o Is Nothing Then Return ""
        Dim parts As New List(Of String)
        For Each x In o.OrderByElements
            Dim cr = TryCast(x.Expression, ColumnReferenceExpression)
            Dim s As String
            If cr IsNot Nothing AndAlso sc IsNot Nothing AndAlso cr.MultiPartIdentifier IsNot Nothing AndAlso cr.MultiPartIdentifier.Count = 1 AndAlso sc.SelectAliases.Any(Function(a) Eq(a, cr.MultiPartIdentifier(0).Value)) Then
                s = Q(cr.MultiPartIdentifier(0).Value)
            Else
                s = Expr(x.Expression, sc, Nothing)
            End If
            parts.Add(s & If(x.SortOrder = SortOrder.Descending, " DESC", ""))
        Next
        Return " ORDER BY " & String.Join(", ", parts)
    End Function

    ''' <summary>A result column that shows a table's column; through a view, the column of the view's table.</summary>
    Private Function ColOf(it As ScopeItem, ci As ColInfo, name As String) As OutCol
        Dim baseT = If(it.Table.IsView OrElse it.Table.SqlName.StartsWith("("), Nothing, it.Table)
        Dim baseC = ci
        If it.Table.IsView AndAlso ci.BaseTable IsNot Nothing Then
            baseT = C.Db.GetTable(ci.BaseTable)
            baseC = baseT?.Col(ci.BaseCol)
            If baseC Is Nothing Then baseT = Nothing : baseC = ci
        End If
        Return New OutCol With {.Name = name, .Type = ci.Type, .BaseTable = baseT, .BaseCol = If(baseT Is Nothing, Nothing, baseC.Name),
                                .IsKey = baseC.IsKey AndAlso baseT IsNot Nothing, .IsIdentity = baseC.IsIdentity, .NotNull = ci.NotNull}
    End Function

    Private Function Spec(qs As QuerySpecification, outer As Scope, names As IList(Of String)) As QueryOut
        SpecDepth += 1
        Try
            Return Spec1(qs, outer, names)
        Finally
            SpecDepth -= 1
        End Try
    End Function

    Private Function Spec1(qs As QuerySpecification, outer As Scope, names As IList(Of String)) As QueryOut
        Dim sc As New Scope With {.Parent = outer}
        Dim from = ""
        If qs.FromClause IsNot Nothing Then from = " FROM " & String.Join(", ", qs.FromClause.TableReferences.Select(Function(r) TableRef(r, sc)))
        Dim qo As New QueryOut
        Dim items As New List(Of String)
        Dim aggBefore = Aggregates
        For Each el In qs.SelectElements
            Select Case True
                Case TypeOf el Is SelectStarExpression
                    Dim qual = DirectCast(el, SelectStarExpression).Qualifier?.Identifiers.Last().Value
                    For Each it In sc.Items
                        If qual IsNot Nothing AndAlso Not (Eq(it.Alias, qual) OrElse Eq(it.Table.Name, qual)) Then Continue For
                        For Each ci In it.Table.Cols
                            qo.Cols.Add(ColOf(it, ci, ci.Name))
                            items.Add(Q(it.Alias) & "." & Q(ci.Name))
                        Next
                    Next
                    If qo.Cols.Count = 0 Then Throw New SqlError(263, "Must specify table to select from.")
                Case TypeOf el Is SelectScalarExpression
                    Dim se = DirectCast(el, SelectScalarExpression)
                    Dim t As SqlT = Nothing, it As ScopeItem = Nothing, ci As ColInfo = Nothing
                    Dim inner = se.Expression
                    While TypeOf inner Is ParenthesisExpression
                        inner = DirectCast(inner, ParenthesisExpression).Expression     ' (col) is still the column
                    End While
                    Dim cr = TryCast(inner, ColumnReferenceExpression)
                    Dim sql As String
                    If cr IsNot Nothing AndAlso cr.ColumnType <> ColumnType.Wildcard AndAlso cr.MultiPartIdentifier IsNot Nothing Then
                        sql = Column(cr.MultiPartIdentifier.Identifiers, sc, t, it, ci)
                        If it IsNot Nothing AndAlso Not sc.Items.Contains(it) Then ci = Nothing
                    Else
                        sql = Expr(se.Expression, sc, t)
                    End If
                    Dim name = If(se.ColumnName?.Value, If(ci?.Name, ""))
                    qo.Cols.Add(If(ci IsNot Nothing, ColOf(it, ci, name), New OutCol With {.Name = name, .Type = t, .IsExpr = True}))
                    items.Add(sql)
                Case TypeOf el Is SelectSetVariable
                    Dim sv = DirectCast(el, SelectSetVariable)
                    Dim t As SqlT = Nothing
                    Dim sql = Expr(sv.Expression, sc, t)
                    If sv.AssignmentKind <> AssignmentKind.Equals Then sql = VarRef(sv.Variable.Name, Nothing) & If(sv.AssignmentKind = AssignmentKind.AddEquals, " + ", " - ") & sql
                    qo.Cols.Add(New OutCol With {.Name = "", .Type = t, .IsExpr = True, .AssignVar = sv.Variable.Name})
                    qo.HasAssign = True
                    items.Add(sql)
                Case Else : Throw NotSupported(el)
            End Select
        Next
        If names IsNot Nothing Then
            For i = 0 To Math.Min(names.Count, qo.Cols.Count) - 1
                qo.Cols(i).Name = names(i)
            Next
        End If
        For i = 0 To items.Count - 1
            items(i) &= " AS " & Q(If(qo.Cols(i).Name = "", "c" & i, qo.Cols(i).Name))
        Next
        sc.SelectAliases = qo.Cols.Select(Function(c) c.Name).Where(Function(n) n <> "").ToList()
        Dim where = If(qs.WhereClause?.SearchCondition Is Nothing, "", " WHERE " & Pred(qs.WhereClause.SearchCondition, sc))
        Dim group = ""
        If qs.GroupByClause IsNot Nothing Then
            group = " GROUP BY " & String.Join(", ", qs.GroupByClause.GroupingSpecifications.Select(Function(g)
                                                                                                      Dim eg = TryCast(g, ExpressionGroupingSpecification)
                                                                                                      If eg Is Nothing Then Throw NotSupported(g)
                                                                                                      Return Expr(eg.Expression, sc, Nothing)
                                                                                                  End Function))
        End If
        Dim having = If(qs.HavingClause Is Nothing, "", " HAVING " & Pred(qs.HavingClause.SearchCondition, sc))
        Dim order = OrderBy(qs.OrderByClause, sc)
        Dim limit = ""
        ' WITH TIES is not looked at, so the limit is the plain row count, unlike SQL Server,
        ' which also returns rows that tie with the last one in ORDER BY.
        If qs.TopRowFilter IsNot Nothing AndAlso Not qs.TopRowFilter.Percent Then limit = " LIMIT " & Expr(qs.TopRowFilter.Expression, sc, Nothing)
        If qs.TopRowFilter IsNot Nothing AndAlso qs.TopRowFilter.Percent Then
            Dim pct = Expr(qs.TopRowFilter.Expression, sc, Nothing)
            If pct <> "100" Then limit = " LIMIT (SELECT CAST((count(*) * " & pct & " + 99) / 100 AS INTEGER)" & from & If(qs.WhereClause?.SearchCondition Is Nothing, "", " WHERE " & Pred(qs.WhereClause.SearchCondition, sc)) & ")"
        End If
        If qs.OffsetClause IsNot Nothing Then
            limit = " LIMIT " & If(qs.OffsetClause.FetchExpression Is Nothing, "-1", Expr(qs.OffsetClause.FetchExpression, sc, Nothing)) & " OFFSET " & Expr(qs.OffsetClause.OffsetExpression, sc, Nothing)
        End If
        Dim distinct = qs.UniqueRowFilter = UniqueRowFilter.Distinct
        If Browse AndAlso SpecDepth = 1 AndAlso outer Is Nothing AndAlso Not distinct AndAlso group = "" AndAlso Aggregates = aggBefore Then
            For Each it In sc.Items
                If it.Table.IsView OrElse it.Table.SqlName.StartsWith("(") Then Continue For
                For Each k In it.Table.Cols.Where(Function(c) c.IsKey)
                    Dim kk = k, ii = it
                    If qo.Cols.Any(Function(c) c.BaseTable Is ii.Table AndAlso Eq(c.BaseCol, kk.Name)) Then Continue For
                    Dim oc = ColOf(it, k, k.Name)
                    oc.IsHidden = True
                    qo.Cols.Add(oc)
                    items.Add(Q(it.Alias) & "." & Q(k.Name) & " AS " & Q("c" & items.Count))
                Next
            Next
        End If
        qo.Sql = "SELECT " & If(distinct, "DISTINCT ", "") & String.Join(", ", items) & from & where & group & having & order & limit
        Return qo
    End Function

    Public Function TableRef(r As TableReference, sc As Scope) As String
        Select Case True
            Case TypeOf r Is NamedTableReference
                Dim n = DirectCast(r, NamedTableReference)
                Dim ti = LookupTable(n.SchemaObject)
                Dim al = If(n.Alias?.Value, n.SchemaObject.BaseIdentifier.Value)
                sc.Items.Add(New ScopeItem With {.Alias = al, .Table = ti})
                Return ti.SqlName & " AS " & Q(al)
            Case TypeOf r Is QualifiedJoin
                Dim j = DirectCast(r, QualifiedJoin)
                Dim a = TableRef(j.FirstTableReference, sc), b = TableRef(j.SecondTableReference, sc)
                Dim kind As String
                Select Case j.QualifiedJoinType
                    Case QualifiedJoinType.LeftOuter : kind = " LEFT JOIN "
                    Case QualifiedJoinType.RightOuter : kind = " RIGHT JOIN "
                    Case QualifiedJoinType.FullOuter : kind = " FULL JOIN "
                    Case Else : kind = " JOIN "
                End Select
                Return a & kind & b & " ON " & Pred(j.SearchCondition, sc)
            Case TypeOf r Is UnqualifiedJoin
                Dim j = DirectCast(r, UnqualifiedJoin)
                ' CROSS APPLY and OUTER APPLY are rejected as not supported here, unlike SQL
                ' Server, which runs them.
                If j.UnqualifiedJoinType <> UnqualifiedJoinType.CrossJoin Then Throw NotSupported(r)
                Return TableRef(j.FirstTableReference, sc) & " CROSS JOIN " & TableRef(j.SecondTableReference, sc)
            Case TypeOf r Is JoinParenthesisTableReference : Return "(" & TableRef(DirectCast(r, JoinParenthesisTableReference).Join, sc) & ")"
            Case TypeOf r Is QueryDerivedTable
                Dim d = DirectCast(r, QueryDerivedTable)
                Dim qo = Query(d.QueryExpression, sc.Parent, If(d.Columns.Count > 0, d.Columns.Select(Function(x) x.Value).ToList(), Nothing))
                Return Derived(d.Alias.Value, qo, sc)
            Case TypeOf r Is VariableTableReference
                Dim vt = DirectCast(r, VariableTableReference)
                Dim v As Var = Nothing
                If Not C.Frame.Vars.TryGetValue(vt.Variable.Name, v) OrElse v.Table Is Nothing Then Throw New SqlError(1087, "Must declare the table variable """ & vt.Variable.Name & """.", 15)
                Dim al = If(vt.Alias?.Value, vt.Variable.Name)
                sc.Items.Add(New ScopeItem With {.Alias = al, .Table = v.Table})
                Return v.Table.SqlName & " AS " & Q(al)
            Case TypeOf r Is InlineDerivedTable
                Dim d = DirectCast(r, InlineDerivedTable)
                Dim qo As New QueryOut
                Dim rows As New List(Of String)
                For Each rv In d.RowValues
                    Dim vals As New List(Of String)
                    For i = 0 To rv.ColumnValues.Count - 1
                        Dim tt As SqlT = Nothing
                        vals.Add(Expr(rv.ColumnValues(i), sc, tt))
                        If qo.Cols.Count <= i Then qo.Cols.Add(New OutCol With {.Name = If(i < d.Columns.Count, d.Columns(i).Value, "c" & i), .Type = tt})
                    Next
                    rows.Add("(" & String.Join(", ", vals) & ")")
                Next
                qo.Sql = "SELECT " & String.Join(", ", qo.Cols.Select(Function(c, i) "column" & (i + 1) & " AS " & Q(c.Name))) & " FROM (VALUES " & String.Join(", ", rows) & ")"
                Return Derived(d.Alias.Value, qo, sc)
        End Select
        Throw NotSupported(r)
    End Function

    Private Function Derived(al As String, qo As QueryOut, sc As Scope) As String
        Dim ti As New TableInfo With {.Name = al, .SqlName = "(" & qo.Sql & ")"}
        For Each oc In qo.Cols
            ti.Cols.Add(New ColInfo With {.Name = oc.Name, .Type = oc.Type})
        Next
        sc.Items.Add(New ScopeItem With {.Alias = al, .Table = ti})
        Return ti.SqlName & " AS " & Q(al)
    End Function

    ''' <summary>WITH … AS (…): the common table expressions, known by name to the queries after them.</summary>
    Public Function With_(w As WithCtesAndXmlNamespaces) As String
        If w Is Nothing OrElse w.CommonTableExpressions.Count = 0 Then Return ""
        Dim parts As New List(Of String)
        For Each cte In w.CommonTableExpressions
            Dim nm = cte.ExpressionName.Value
            ' Each CTE is put into Ctes only after its own query is translated, so a CTE that
            ' refers to itself fails with error 208 unless a table of that name exists, unlike SQL
            ' Server, which runs recursive CTEs.
            Dim qo = Query(cte.QueryExpression, Nothing, If(cte.Columns.Count > 0, cte.Columns.Select(Function(x) x.Value).ToList(), Nothing))
            Dim ti As New TableInfo With {.Name = nm, .SqlName = Q(nm)}
            For Each oc In qo.Cols
                ti.Cols.Add(New ColInfo With {.Name = oc.Name, .Type = oc.Type})
            Next
            Ctes(nm) = ti
            parts.Add(Q(nm) & " AS (" & qo.Sql & ")")
        Next
        Return "WITH " & String.Join(", ", parts) & " "
    End Function
End Class
