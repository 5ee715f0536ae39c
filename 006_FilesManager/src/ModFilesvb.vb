' Holds application-wide state as public module fields that any code in the program can read or
' change, and offers a helper that switches the Windows Forms input language to the one matching a
' culture name.
Imports System.Globalization

Module ModFilesvb
#Region "Variables"
    ''' <summary>
    ''' This field and BranchID, SqlConstring and FinancialID have no initialiser and so start as
    ''' Nothing, whereas the other strings start empty.
    ''' </summary>
    Public UserLoginID As String
    Public BranchID As String
    Public SqlConstring As String
    Public FileNew As String = ""
    Public DBName As String = ""
    Public DbPath As String = ""
    Public UserIdRemote As String = ""
    Public UserPasswordRemote As String = ""
    Public AppTyp As String = ""
    Public PermissionString As String = ""
    Public PermissionStringAcc As String = ""
    Public AccNo As String = ""
    Public FinancialID As String
    Public FYear As Boolean = False
    Public currentLanguage As String = ""
#End Region
#Region "Arabic Language"
    Public DTN As String = ""
    Public DFN As String = ""
#End Region
    ''' <summary>
    ''' An unrecognised culture name makes the CultureInfo constructor throw, and FromCulture
    ''' returns Nothing when no installed input language matches the culture.
    ''' </summary>
    Sub SetKeyboardLanguage(ByVal culName As String)
        Dim cult As New Globalization.CultureInfo(culName)
        Dim lang As InputLanguage
        'Get the input language for the culture.
        lang = InputLanguage.FromCulture(cult)
        'Set the current input language to the one we just got.
        InputLanguage.CurrentInputLanguage = lang
    End Sub
End Module
