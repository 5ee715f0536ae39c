Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' The monthly payroll statement opened by FrmPayrollSettingMontly's print: the payslips posted for
''' one month and branch, shown and printed.
''' </summary>
Public Class FrmPayrollStatments
    Dim Clsmain As New ClsClasses

    Private Sub FrmPayrollStatments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The picker format is the one the payslips were posted with, so the month text matches
            ' their PayRollDate.
            If Clsmain.GetEnter2("SettingSystem", "TypeCalendarNo") = "0" Then
                DTPPay.CustomFormat = "yyyy/MM"
            Else
                DTPPay.CustomFormat = "MM/yyyy"
            End If
            If currentLanguage = "ar-Sa" Then
                Clsmain.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaName", "BWCode", "BWType", "0", CmbBranchName)
            Else
                Clsmain.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaNameEng", "BWCode", "BWType", "0", CmbBranchName)
            End If
            ' The list's values are the numeric branch codes, so the session's code is matched as a number.
            CmbBranchName.SelectedValue = CInt(BranchID)
        Catch ex As Exception
        End Try
        FillGridSearch()
    End Sub

    ''' <summary>
    ''' The PayRollDate the payroll form posts for the picked month: the month text and its last day.
    ''' </summary>
    Function GetPayDate() As String
        Return DTPPay.Text & "/" & Clsmain.GetAnyDays(DTPPay.Text)
    End Function

    Function PayrollRows() As DataTable
        Dim Datatab As New DataTable("ViewPayroll")
        Using Ad As New SqlDataAdapter("Select * from ViewPayroll where PayRollDate=@PayRollDate and BranchID=@BranchID Order By EmployeeCode", SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@PayRollDate", GetPayDate())
            Ad.SelectCommand.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue & "")
            Ad.Fill(Datatab)
        End Using
        Return Datatab
    End Function

    Sub FillGridSearch()
        Try
            DGData.DataSource = PayrollRows()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prints the statement shown: the report reads the same rows from ViewPayroll.
    ''' </summary>
    Sub BTNPRINTED()
        Try
            Dim Ds As New DataSet
            Ds.Tables.Add(PayrollRows())
            Dim ReportName As String = ""
            If currentLanguage = "ar-Sa" Then
                ReportName = Application.StartupPath & "\RbtPayrollStatments.rpt"
            ElseIf currentLanguage = "en-Us" Then
                ReportName = Application.StartupPath & "\RbtPayrollStatmentsEng.rpt"
            End If
            Dim Print As New Reports.ClsReport
            Print.SetvaluesForReport("", Ds, ReportName, "ViewPayroll")
            Dim REPORTView As New Reports.FrmMainReport
            REPORTView.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        FillGridSearch()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub DTPPay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPPay.ValueChanged
        FillGridSearch()
    End Sub

    Private Sub CmbBranchName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranchName.SelectionChangeCommitted
        FillGridSearch()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
