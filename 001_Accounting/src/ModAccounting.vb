' Holds application-wide state as public module fields, such as the connection string, branch,
' user and language, which forms read directly. SqlConstring and currentLanguage, for example,
' drive the account tree. Three helpers go alongside: one switches the keyboard input language,
' one appends a value to a Crystal Reports parameter, and one turns comma-separated branch text
' into a numeric list.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Globalization

Module ModAccounting
    Public BranchCodeNo, UserLoginID As String
    Public BranchID As String
    Public SqlConstring As String
    Public FinancialID As String
    Public paramFields As ParameterFieldDefinitions
    Public Demo As String = ""
    Public UserNameEnter As String = ""
    Public CalnderID As Integer = 0
    Public PerAm As String = "0"
    Public PostDayNo As String = ""
    Public ChangeUserNo As String = ""
    Public UserOldNo As String = ""
    Public DBName As String = ""
    Public DbPath As String = ""
    Public UserIdRemote As String = ""
    Public UserPasswordRemote As String = ""
    Public AppTyp As String = ""
    Public DocNoR As String = ""
    Public CmdR As String = ""
    Public PostT As String = ""
    Public MoveType As Integer = 0
    Public MoveDate As String = ""
    Public MoveTime As String = ""
    Public PermissionString As String = ""
    Public PermissionStringAcc As String = ""
    Public doc As String = ""
    Public Ty As String = ""
    Public DaRep As String = ""
    Public FYear As Boolean = False
    Public currentLanguage As String = ""
    Public SalPerNo As String = ""
    Public BalanceAcc As String = ""
    Public TpS As String = "0"
    Public MulteDocNo As String = ""
    Public FrmMulteDocNo As String = ""
    Public TypeMulteDocNo As String = "False"
    Public CurrName As String = ""
    Public PartCurr As String = ""
    Public CurrCode As String = ""
    Public SalesmanPosID As String = ""
    Public CostCenterPosID As String = ""
    Public WarehousePosID As String = ""
    Public CashierPosID As String = ""
    Public Price3 As String = "0.00"
    ''' <summary>
    ''' The string "2" is converted to the integer 2 when the field is initialised.
    ''' </summary>
    Public Price3D As Integer = "2"
    Public Price3T As String = "##,##0.000"
    Public DateBefer As String = ""
    Public AmountBefer As String = ""
    Public RecordBefer As Integer = 0
    ''' <summary>
    ''' Sets the keyboard language.
    ''' </summary>
    ''' <param name="culName">Name of the cul.</param>
    Public Sub SetKeyboardLanguage(ByVal culName As String)
        ' 'en-US' 'ar-Sa' 'fr-FR' 'pt'
        Dim culInfo As CultureInfo = New CultureInfo(culName)
        ' The CultureInfo constructor throws for an unknown culture name. Otherwise the input
        ' language matching that culture becomes the current one.
        Dim lng As InputLanguage = InputLanguage.FromCulture(culInfo)
        InputLanguage.CurrentInputLanguage = lng
    End Sub
    Public Sub SetParameter(ByVal paramDef As ParameterFieldDefinitions, ByVal paramName As String, ByVal paramValue As Object)
        ' The parameter is looked up by name among the report's definitions.
        Dim paramF As ParameterFieldDefinition = paramDef.Item(paramName)
        ' The new value is added to the values already current rather than replacing them, so two
        ' calls with the same name leave both values applied.
        Dim paramVal As ParameterValues = paramF.CurrentValues
        Dim paramDiscVal As New ParameterDiscreteValue()
        paramDiscVal.Value = paramValue
        paramVal.Add(paramDiscVal)
        paramF.ApplyCurrentValues(paramVal)
    End Sub
    ''' <summary>
    ''' Keeps only the comma-separated parts that parse as Long, and writes each one back in
    ''' invariant form. For example, " 3,abc, 07" gives "3,7", and any part that overflows Long is
    ''' dropped.
    ''' </summary>
    Public Function BranchIDList(ByVal BranchText As String) As String
        Dim ids As New List(Of String)
        For Each part As String In BranchText.Split(","c)
            Dim id As Long
            If Long.TryParse(part.Trim(), id) Then ids.Add(id.ToString(Globalization.CultureInfo.InvariantCulture))
        Next
        ' Returns the text NULL when no part parses, such as for empty input.
        If ids.Count = 0 Then Return "NULL"
        Return String.Join(",", ids)
    End Function
End Module
