''' <summary>
''' Holds public state, including a SQL connection string and database name, that every project file
''' can reach because module members are implicitly shared.
''' </summary>
Module ModData_Syn
    Public TypeRep As String = ""
    Public SqlConstring As String = ""
    Public FYear As Boolean = False
    Public FinancialID As String
    Public UserLoginID As String
    Public BranchID As String
    Public currentLanguage As String = ""
    Public DBName As String = ""
End Module
