Imports System.Data.SqlClient
''' <summary>
''' Logs a test in as the program's start does, on a fresh database of the SQL Server stand-in.
''' </summary>
Public Module TestSession
    Public ReadOnly Server As String = "Data Source=127.0.0.1," & If(Environment.GetEnvironmentVariable("ERP_SQL_PORT"), "14330") & ";User ID=sa;Password=sa"

    ''' <summary>
    ''' Sets every part's session for the seeded administrator on a new database and returns its
    ''' connection string.
    ''' </summary>
    Public Function Login(Optional ByVal Language As String = "en-Us") As String
        Dim ConString As String = NewDatabase()
        SettingSystem.ModStart.SetSession(ConString, SettingSystem.ModStart.CheckLogin(ConString, "admin", "123"), "1", "1", Language)
        Return ConString
    End Function

    ''' <summary>
    ''' The connection string of a new database, which the stand-in makes from database/schema.sql.
    ''' </summary>
    Public Function NewDatabase() As String
        Return Server & ";Initial Catalog=T" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' The first cell of a query on the session's database.
    ''' </summary>
    Public Function Scalar(ByVal ConString As String, ByVal Sql As String) As Object
        Using con As New SqlConnection(ConString)
            con.Open()
            Return New SqlCommand(Sql, con).ExecuteScalar()
        End Using
    End Function
End Module
