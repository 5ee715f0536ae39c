''' <summary>
''' Every print button calls SetvaluesForReport before it shows FrmMainReport, which reads what it keeps here.
''' </summary>
Public Class ClsReport
    ''' <summary>
    ''' Keeps the query FrmMainReport runs (empty: none), the data set it fills and hands the report, the report
    ''' file it loads and the table the query fills.
    ''' </summary>
    Public Function SetvaluesForReport(ByVal sql As String, ByVal dataSet As DataSet, ByVal reportPath As String, ByVal tableName As String) As Boolean
        cmd = sql
        DSB = dataSet
        strReportPath = reportPath
        Tbl = tableName
        Return True
    End Function
End Class
