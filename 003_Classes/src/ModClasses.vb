''' <summary>
''' Session values of the class library, set once after login and read by ClsClasses and the user
''' controls.
''' </summary>
Module ModClasses
    Public SqlConstring As String
    Public currentLanguage As String = ""
    Public BranchID As String
    Public UserLoginID As String
    Public FinancialID As String
    Public FrmR As String = ""
    Public FrmTypeR As String = ""
    Public FrmTypeR1 As String = ""
End Module
