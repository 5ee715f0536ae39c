' Stand-in for SQL Server: a console program that listens on 127.0.0.1 and serves SQL Server's
' TDS protocol to the program's SqlClient, keeping each database as a SQLite file.
'   SqlServer [PORT] [DATA_FOLDER] [SCHEMA_SQL]       (also --port, --data, --schema)
' Defaults: port 14330, data folder ./data, schema database/schema.sql found above this program.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Module Program
    Function Main(args As String()) As Integer
        Dim port = 14330
        Dim data As String = Nothing, schema As String = Nothing
        Dim pos As New List(Of String)
        For i = 0 To args.Length - 1
            Select Case args(i)
                Case "--port" : i += 1 : port = CInt(args(i))
                Case "--data" : i += 1 : data = args(i)
                Case "--schema" : i += 1 : schema = args(i)
                Case Else : pos.Add(args(i))
            End Select
        Next
        If pos.Count > 0 Then port = CInt(pos(0))
        If pos.Count > 1 Then data = pos(1)
        If pos.Count > 2 Then schema = pos(2)
        If schema Is Nothing Then
            Dim d = New DirectoryInfo(AppContext.BaseDirectory)
            While d IsNot Nothing AndAlso schema Is Nothing
                Dim f = Path.Combine(d.FullName, "database", "schema.sql")
                If File.Exists(f) Then schema = f
                d = d.Parent
            End While
        End If
        Server.DataDir = Path.GetFullPath(If(data, "data"))
        Server.SchemaPath = schema
        Directory.CreateDirectory(Server.DataDir)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1," & port & ", data " & Server.DataDir & ", schema " & If(schema, "(none)"))
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim t As New Threading.Thread(AddressOf New TdsConnection(client).Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function
End Module
