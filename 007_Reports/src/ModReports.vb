''' <summary>
''' Module-level state of the report part: what a print button hands FrmMainReport (through ClsReport and the
''' GetValue methods), and the session values the start sets.
''' </summary>
Module ModReports
    Public SqlConstring As String
    Public BranchID As String
    Public FinancialID As String
    Public UserNameEnter As String = ""
    ''' <summary>
    ''' Report code given by GetValue: 2 plain, 3/9/10/11/16 fill Per2, 4 and 2 load their own tables,
    ''' 10/14/1 invoice printer, 13/16 voucher printer, 11 cashier printer.
    ''' </summary>
    Public XValue As Integer = 0
    Public XText As String = ""
    Public CostHi As Boolean = False
    Public NameR As String = ""
    Public NameR1 As String = ""
    Public NameR2 As String = ""
    Public FrmPer As String = ""
    Public BalAcc As String = ""
    ''' <summary>The query, data set, report file and table name set by ClsReport.SetvaluesForReport.</summary>
    Public DSB As DataSet
    Public cmd As String = ""
    Public Tbl As String = ""
    Public strReportPath As String = ""
    Public Price3 As String = "0.00"
    Public Price3D As Integer = 2
    Public Qty3 As String = "0.00"
    Public Qty3D As Integer = 2
End Module
