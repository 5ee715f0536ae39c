Imports System.Globalization

''' <summary>
''' Session values of the basic-data part, set once after login by the program and read by its
''' forms. Module members are shared by the whole process.
''' </summary>
Module ModBaiscData
    ''' <summary>
    ''' Fields without an initializer start as Nothing until the login sets them.
    ''' </summary>
    Public SqlConstring As String
    ''' <summary>
    ''' The forms only match the exact values "ar-Sa" and "en-Us".
    ''' </summary>
    Public currentLanguage As String = ""
    Public BranchID As String
    Public UserLoginID As String
    Public FinancialID As String
    ''' <summary>
    ''' True locks editing in a closed financial year.
    ''' </summary>
    Public FYear As Boolean = False
    Public PermissionString As String = ""
    ''' <summary>
    ''' The account picked in FrmTreeAccount; "0" means none was picked.
    ''' </summary>
    Public AccNoR As String = "0"
    ''' <summary>
    ''' Sets the keyboard language. New CultureInfo throws on an unknown name, and FromCulture
    ''' returns Nothing when no installed input language matches the culture.
    ''' </summary>
    Public Sub SetKeyboardLanguage(ByVal culName As String)
        Dim culInfo As CultureInfo = New CultureInfo(culName)
        Dim lng As InputLanguage = InputLanguage.FromCulture(culInfo)
        InputLanguage.CurrentInputLanguage = lng
    End Sub
End Module
