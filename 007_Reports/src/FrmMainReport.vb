' Shows or prints a Crystal report, driven by shared values that a caller sets before the form
' opens. A caller first passes a report number (XValue), title text and optional names through one
' of the GetValue methods, and may also call GetPrintPerview. On Load the form reads company and
' branch details into the shared dataset DSB and fills an extra table for report numbers 4 and 2.
' PRINTANYTABLE then runs the shared query cmd into table Tbl, loads the report at strReportPath,
' binds DSB, sets parameters, picks a printer and either previews or prints. XValue decides which
' parameters, printer and paper size apply, and the shared values are cleared once the report is
' handled.
#Region " Imports "
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb

#End Region

Public Class FrmMainReport
    ''' <summary>
    ''' Single report engine instance that the Fill methods and PRINTANYTABLE load into, so each
    ''' later Load replaces the report loaded before it.
    ''' </summary>
    Private Report As New ReportDocument
    Private Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Parameter definitions of the currently loaded report, read after Report.Load in
    ''' PRINTANYTABLE and handed to every SetParameter call.
    ''' </summary>
    Dim paramFields As ParameterFieldDefinitions
    ''' <summary>
    ''' Printer chosen by PrintName; while it is empty PRINTANYTABLE leaves the report's own printer
    ''' setting unchanged.
    ''' </summary>
    Dim namePrinter As String = ""
    ''' <summary>
    ''' 0 means preview with a print prompt, except for report 11; any other value prints at once
    ''' and closes the form.
    ''' </summary>
    Public Perview As Integer = 0
    ''' <summary>
    ''' Sent to the report as the CopyNo parameter, "0" unless a caller changes it before the form
    ''' loads.
    ''' </summary>
    Public CopyNo As String = "0"
    Private WithEvents SmtpServer As New System.Net.Mail.SmtpClient

#Region " Methods "

#Region " Load "

    ''' <summary>
    ''' Company data must be in DSB before PRINTANYTABLE binds the dataset, and reports 4 and 2 fill
    ''' their own tables before that generic step runs.
    ''' </summary>
    Private Sub FrmMainReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CompantName()
        If XValue = 4 Then
            FillInventoryCheck()
        ElseIf XValue = 2 Then
            FillExpress()
        End If
        PRINTANYTABLE()
    End Sub
#End Region

#Region " GetValues "
    ''' <summary>
    ''' Stores the report number and title in shared values that Load reads and PRINTANYTABLE clears
    ''' afterwards; CostHi reaches the report as the CO parameter.
    ''' </summary>
    Public Function GetValueHi(ByVal PNo As String, ByVal Ptext As String, ByVal CostHiR As Boolean)
        XValue = PNo
        XText = Ptext
        CostHi = CostHiR
    End Function
    ''' <summary>
    ''' BalAcc is sent as the PerBal parameter only when XValue is 10.
    ''' </summary>
    Public Function GetValueHi5(ByVal PNo As String, ByVal Ptext As String, ByVal Name As String, ByVal Name1 As String, ByVal CostHiR As String, ByVal BalAR As String)
        XValue = PNo
        XText = Ptext
        NameR = Name
        NameR1 = Name1
        CostHi = CostHiR
        BalAcc = BalAR
    End Function
    ''' <summary>
    ''' FrmPer is kept in shared state and reset to empty at the end of PRINTANYTABLE.
    ''' </summary>
    Public Function GetValueFrmHide(ByVal PNo As String, ByVal Ptext As String, ByVal FrmR As String, ByVal CostHiR As Boolean)
        XValue = PNo
        XText = Ptext
        FrmPer = FrmR
        CostHi = CostHiR
    End Function
    Public Function GetValue(ByVal PNo As String, ByVal Ptext As String)
        XValue = PNo
        XText = Ptext

    End Function

    Public Function GetValueFrm(ByVal PNo As String, ByVal Ptext As String, ByVal FrmR As String)
        XValue = PNo
        XText = Ptext
        FrmPer = FrmR
    End Function
    ''' <summary>
    ''' Enter is turned into a Tab key press so it moves focus to the next control, and Escape
    ''' closes the form whichever control has focus.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function
    Public Function GetValue5(ByVal PNo As String, ByVal Ptext As String, ByVal Name As String, ByVal Name1 As String, ByVal Name2 As String)
        XValue = PNo
        XText = Ptext
        NameR = Name
        NameR1 = Name1
        NameR2 = Name2
    End Function
    Public Function GetValue3(ByVal PNo As String, ByVal Ptext As String, ByVal Name As String)
        XValue = PNo
        XText = Ptext
        NameR = Name
    End Function
    ''' <summary>
    ''' Call before the form is shown, because Load reads Perview to decide between preview and
    ''' direct printing.
    ''' </summary>
    Public Function GetPrintPerview(ByVal P As Integer)
        Perview = P
    End Function
#End Region

#Region " Get Company Information "
    ''' <summary>
    ''' Branch values extend or override the company row: phone and fax join the company and branch
    ''' numbers with " - ", names join with " / ", and the branch image replaces the company image
    ''' when it is not null. The branch address and VAT number replace the company ones unless they
    ''' are empty strings. The result goes into DSB table ViewCompanyData.
    ''' </summary>
    Private Sub CompantName()
        Try

            Dim SqlCom As String = ""
            Dim sqlconnection As SqlClient.SqlConnection
            SqlCom = "SELECT CompanyCode,CountryID,CityID,Phone +' - '+ " & _
               "(Select BWPhone from BranchsAndWarehouse where BWCode=@BranchID) as Phone," & _
               "Fax +' - ' +(Select BWFax from BranchsAndWarehouse where BWCode=@BranchID) as Fax," & _
               "Emails,PBox," & _
               "Case when (Select BWImage from BranchsAndWarehouse where BWCode=@BranchID) IS NOT Null then" & _
               " (Select BWImage from BranchsAndWarehouse where BWCode=@BranchID) else CIImage End " & _
               " as CIImage,CityNameArb,CityNameEng,CINameArb+ ' / ' +(Select BWBrWaName from BranchsAndWarehouse where BWCode=@BranchID) as CINameArb," & _
               "CINameEng+ ' / ' +(Select BWBrWaNameEng from BranchsAndWarehouse where BWCode=@BranchID) as CINameEng," & _
               "Case When (Select BWAddress from BranchsAndWarehouse where BWCode=@BranchID)='' then CIAddressEng else " & _
               "(Select BWAddress from BranchsAndWarehouse where BWCode=@BranchID) End as CIAddressEng," & _
               "CConNameEng,CConNameArb,Case When (Select BWAddress from BranchsAndWarehouse where " & _
               "BWCode=@BranchID)=''" & _
               " then CIAddressArb else (Select BWAddress from BranchsAndWarehouse where BWCode=@BranchID) End as CIAddressArb," & _
               "Case When (Select BWVatNo from BranchsAndWarehouse where BWCode=@BranchID)=''" & _
               " then CIVATNo else (Select BWVatNo from BranchsAndWarehouse where BWCode=@BranchID) End as CIVATNo FROM ViewCompanyData"


            sqlconnection = New SqlConnection(SqlConstring)

            Dim SDA As New SqlClient.SqlDataAdapter(SqlCom, sqlconnection)
            ' This one parameter serves every branch subquery in the statement.
            SDA.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)

            ' Fill opens and closes a closed connection by itself, so no explicit Open is needed
            ' here.
            SDA.Fill(DSB, "ViewCompanyData")
            SDA.Dispose()
            sqlconnection.Close()
        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Returns "1" when the PrintNameC setting is true and "0" otherwise, and stores the price and
    ''' quantity decimal settings that PRINTANYTABLE passes on as DeP and DeQ.
    ''' </summary>
    Function SHOWCOMAPNY()
        Dim result As Object = "0"
        Dim cnsql As New SqlConnection()
        cnsql.ConnectionString = SqlConstring
        Dim cmdsql As New SqlCommand()
        cmdsql.Connection = cnsql
        cnsql.Open()
        cmdsql.CommandText = "SELECT PrintNameC,PriceDeci,QtyDeci FROM SettingSystem "
        Dim wrsql As SqlDataReader = Nothing
        Try
        wrsql = cmdsql.ExecuteReader
        If wrsql.Read Then
            ' The column text is compared with True through implicit conversion, so a stored True
            ' gives "1".
            If wrsql("PrintNameC").ToString = True Then
                result = "1"
            Else
                result = "0"
            End If
            Price3 = wrsql("PriceDeci")
            Qty3 = wrsql("QtyDeci")
            ' Decimal digits come from the length of the setting: for a value such as 0.00, the
            ' length 4 minus 2 gives 2.
            Price3D = Val(Len(Price3)) - 2
            Qty3D = Val(Len(Qty3)) - 2
        End If
        Finally
        cmdsql.Dispose()
        If wrsql IsNot Nothing Then wrsql.Close()
        cnsql.Close()
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Used for report 4: runs the InventoryOfChecks procedure with NameR as the start date plus
    ''' the current branch and financial year, fills InventoryOfChecks1, and loads RptCashChecks
    ''' from the application folder.
    ''' </summary>
    Private Sub FillInventoryCheck()
        Try
            Dim cnsql As New SqlConnection
            Dim cmdsql As New SqlCommand
            cnsql.ConnectionString = SqlConstring
            cnsql.Open()
            Try
            cmdsql = cnsql.CreateCommand
            cmdsql.CommandType = CommandType.StoredProcedure
            cmdsql.CommandText = "InventoryOfChecks"
            cmdsql.Parameters.AddWithValue("@DateFrom", NameR)
            cmdsql.Parameters.AddWithValue("@BranchID", BranchID)
            cmdsql.Parameters.AddWithValue("@FileYearID", FinancialID)
            ' The adapter is built from the text alone, then its SelectCommand is replaced by the
            ' stored-procedure command so that the parameters are actually sent.
            Dim SDA As New SqlClient.SqlDataAdapter(cmdsql.CommandText, cnsql)
            SDA.SelectCommand = cmdsql
            SDA.Fill(DSB, "InventoryOfChecks1")
            ' load report
            Dim strpath As String = Application.StartupPath & "\RptCashChecks.rpt"

            Report.Load(strpath)
            Report.SetDataSource(DSB)
            ' send data from dataset to report


            Finally
            cmdsql.Dispose()
            cnsql.Close()
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds and shows or prints the report; every failure below is either swallowed or shown in a
    ''' message box, and the shared values are still reset afterwards.
    ''' </summary>
    Function PRINTANYTABLE()
        'Create the connection.
        Dim Answer As String
        Try
            Dim cnsql As New SqlConnection()
            Dim SDA As SqlDataAdapter

            cnsql.ConnectionString = SqlConstring
            Try
                ' An empty cmd skips the query for reports whose data is already in DSB; a failing
                ' query is ignored so that the report still loads.
                If cmd <> "" Then
                    SDA = New SqlDataAdapter(cmd, cnsql)

                    SDA.Fill(DSB, Tbl)

                    SDA.Dispose()
                    cnsql.Close()
                End If
            Catch ex As Exception
            End Try
            Report.Load(strReportPath)
            Report.SetDataSource(DSB)
            ' Must be read after Report.Load, because the definitions belong to the loaded report.
            paramFields = Report.DataDefinition.ParameterFields
            Try
                ' Per2 depends on the report: 3 and 16 pad NameR with two spaces on each side, 4
                ' uses NameR1, and 9, 10 and 11 use NameR.
                If XValue = 3 Then
                    SetParameter(Me.paramFields, "Per2", "  " & NameR & "  ")

                ElseIf XValue = 4 Then
                    SetParameter(Me.paramFields, "Per2", NameR1)

                ElseIf XValue = 10 Or XValue = 9 Then
                    SetParameter(Me.paramFields, "Per2", NameR)
                ElseIf XValue = 11 Then
                    SetParameter(Me.paramFields, "Per2", NameR)
                ElseIf XValue = 16 Then
                    SetParameter(Me.paramFields, "Per2", "  " & NameR & "  ")

                End If
            Catch ex As Exception
            End Try
            ' Each parameter is set in its own Try, so a failure on one does not stop the rest
            ' from being set.
            Try
                SetParameter(Me.paramFields, "Per1", XText)
            Catch ex As Exception
            End Try
            Try
                SetParameter(Me.paramFields, "Per3", NameR1)
            Catch ex As Exception
            End Try
            Try
                SetParameter(Me.paramFields, "Per4", NameR2)
            Catch ex As Exception
            End Try
            Try
                SetParameter(Me.paramFields, "User", UserNameEnter)
            Catch ex As Exception
            End Try
            Try
                SetParameter(Me.paramFields, "CopyNo", CopyNo)
            Catch ex As Exception

            End Try
            Try
                ' SHOWCOMAPNY runs at this point, so Price3D and Qty3D are filled before the DeP
                ' and DeQ steps below read them.
                SetParameter(Me.paramFields, "Per", SHOWCOMAPNY())
            Catch ex As Exception

            End Try

            Try
                SetParameter(Me.paramFields, "CO", CostHi)
            Catch ex As Exception

            End Try
            Try
                If XValue = 10 Then
                    SetParameter(Me.paramFields, "PerBal", BalAcc)
                End If
            Catch ex As Exception

            End Try
            Try
                SetParameter(Me.paramFields, "DeP", Val(Price3D))
            Catch ex As Exception

            End Try
            Try
                SetParameter(Me.paramFields, "DeQ", Val(Qty3D))
            Catch ex As Exception

            End Try

            ' Runs after Report.Load, because PrintName sets the paper size on the loaded report.
            PrintName()
            If namePrinter <> "" Then
                Report.PrintOptions.PrinterName = namePrinter
            End If
            CrystalReportViewer1.ReportSource = Report

            If Perview = 0 Then
                ' Report 11 goes straight to the printer without a preview prompt.
                If XValue = "11" Then
                    ' One collated copy; 0 as both start and end page prints every page.
                    Report.PrintToPrinter(1, True, 0, 0)
                    ' BeginInvoke posts Close to the message queue, so the form closes after the
                    ' Load handler returns instead of during it.
                    Me.BeginInvoke(New MethodInvoker(AddressOf Close))
                Else
                    CrystalReportViewer1.Zoom(1)
                    Answer = ""
                    ' Yes/No prompt that also shows the selected printer name, with Yes as the
                    ' default button.
                    Answer = MessageBox.Show("هل تريدالطباعه" & vbNewLine & namePrinter, "طباعه", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                    ' On No the viewer stays open with the report shown.
                    If Answer = vbYes Then
                        Report.PrintToPrinter(1, True, 0, 0)
                        Me.BeginInvoke(New MethodInvoker(AddressOf Close))
                    End If

                End If
            Else

                Report.PrintToPrinter(1, True, 0, 0)
                Me.BeginInvoke(New MethodInvoker(AddressOf Close))
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Clears the shared values so the next report does not inherit them, after an exception too.
        XValue = 0
        XText = ""
        NameR = ""
        NameR1 = ""
        NameR2 = ""
        FrmPer = ""
    End Function


    ''' <summary>
    ''' Picks the registry printer key by report number: 11 uses printcashier, 10, 14 and 1 use
    ''' printinvoice, 13 and 16 use printvouchars, and all others use printreport.
    ''' </summary>
    Public Sub PrintName()
        Try
            If XValue = "11" Then
                namePrinter = Clsmain.GetRegValue(Clsmain.GetApplicationName(), "printcashier")
            ElseIf XValue = "10" Or XValue = "14" Or XValue = "1" Then
                namePrinter = Clsmain.GetRegValue(Clsmain.GetApplicationName(), "printinvoice")
                ' Invoice reports also set the paper size that Clsmain returns for the chosen
                ' printer and the name lanmebex.
                Report.PrintOptions.PaperSize = Clsmain.GetPapersizeID(namePrinter, "lanmebex")
            ElseIf XValue = "13" Or XValue = "16" Then
                namePrinter = Clsmain.GetRegValue(Clsmain.GetApplicationName(), "printvouchars")
                ' Voucher reports do the same with the name lanmebexR.
                Report.PrintOptions.PaperSize = Clsmain.GetPapersizeID(namePrinter, "lanmebexR")
            Else
                namePrinter = Clsmain.GetRegValue(Clsmain.GetApplicationName(), "printreport")
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds the value as a discrete current value of the named parameter and applies it to the
    ''' loaded report.
    ''' </summary>
    Sub SetParameter(ByVal paramDef As ParameterFieldDefinitions, _
                     ByVal paramName As String, ByVal paramValue As Object)
        Dim paramField As ParameterFieldDefinition = paramDef(paramName)
        Dim paramValues As ParameterValues = paramField.CurrentValues
        Dim paramDisVal As New ParameterDiscreteValue
        paramDisVal.Value = paramValue
        paramValues.Add(paramDisVal)
        paramField.ApplyCurrentValues(paramValues)
    End Sub

    ''' <summary>
    ''' Used for report 2: loads the production expense lines for invoice NameR in the current
    ''' branch into CostProductionE and loads RptProductionExpress from the application folder.
    ''' </summary>
    Private Sub FillExpress()
        Try
            Dim cnsql As New SqlConnection
            Dim cmdsql As New SqlCommand
            cnsql.ConnectionString = SqlConstring
            cnsql.Open()
            Try
            cmdsql = cnsql.CreateCommand
            cmdsql.CommandType = CommandType.Text
            ' Only cost items that have an expense row for this invoice and branch are listed; a
            ' missing amount reads as 0 through isnull, while notes may stay null.
            cmdsql.CommandText = "Select CostType,CostNo,CostName +' | '+ AccName as CostName,CostPercent, isnull((Select CostAmount " & _
                                 " from ExpensesProduction where ExpensesProduction.CostNo=View_CostProduction.CostNo and ExpensesProduction.InvoiceCode=@InvoiceCode " & _
                                 " and BranchID=@BranchID ),0) as Amount," & _
                                 "(Select CostNotes from ExpensesProduction where ExpensesProduction.CostNo=View_CostProduction.CostNo" & _
                                 " and ExpensesProduction.InvoiceCode=@InvoiceCode " & _
                                 " and BranchID=@BranchID ) as Notes" & _
                                 " from View_CostProduction where CostNo in (Select CostNo from ExpensesProduction where BranchID=@BranchID" & _
                                 " and InvoiceCode=@InvoiceCode)"
            ' NameR carries the invoice code for this report.
            cmdsql.Parameters.AddWithValue("@InvoiceCode", NameR)
            cmdsql.Parameters.AddWithValue("@BranchID", BranchID)


            ' As in FillInventoryCheck, the parameterised command replaces the adapter's text-only
            ' SelectCommand.
            Dim SDA As New SqlClient.SqlDataAdapter(cmdsql.CommandText, cnsql)
            SDA.SelectCommand = cmdsql
            SDA.Fill(DSB, "CostProductionE")
            ' load report
            Dim strpath As String = Application.StartupPath & "\RptProductionExpress.rpt"

            Report.Load(strpath)
            Report.SetDataSource(DSB)
            ' send data from dataset to report


            Finally
            cmdsql.Dispose()
            cnsql.Close()
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

End Class
