''' <summary>
''' Holds project-wide state in public module fields that any code can read or overwrite without
''' creating an instance. Fields without an initializer stay Nothing until assigned, so callers must
''' set them before use. The others start as empty strings, False, or fixed string values.
''' </summary>
Module ModSetting

    Public UserLoginID As String
    Public BranchID As String
    Public SqlConstring As String
    Public PermissionString As String = ""
    Public FinancialID As String
    Public FYear As Boolean = False
    Public AccNoR As String
    Public currentLanguage As String
    Public CurrName As String = ""
    Public PartCurr As String = ""
    Public DBName As String = ""
    Public DbPath As String = ""


    Public KeySTr As String = "KeyInErp"
    Public KeySTrSC As String = "KeyInErpSC"
    Public ApplicationDemo As String = "INErpAccVD"
    Public ApplicationDemo1 As String = "WindowSysAcc32"


    Public UserIdRemote As String = ""
    Public UserPasswordRemote As String = ""


    Public AppTyp As String = ""

    Public DateIn As String = "DateInvoice"
    Public NumberIn As String = "InvoiceNo"

    Public Active As String = "0X000000(0A)"
End Module
