' Posts one month's payroll in bulk. GetAccountEmp sets DaNo and fills two counts for the picked
' month and the branch and department filters: active employees, and payroll rows already posted.
' The TextChanged handlers turn those counts into the remaining number and switch the Post and
' Delete buttons on or off. Posting runs Validations, then ShowDataPayrolls fills the shared Tb
' dataset with each unposted active employee's pay components, and SAVERECORD inserts one PayRoll
' row per employee in a single transaction. Deleting removes the month's rows that are not marked
' Done.
Imports Classes
Imports System.Data.SqlClient
Public Class FrmPayrollSettingMontly
    ''' <summary>
    ''' Holds the "TapEmp" table that ShowDataPayrolls fills and SAVERECORD reads row by row; it is
    ''' cleared before each fill.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim Clsmain As New ClsClasses
    Dim Tb1 As New DataTable
    ''' <summary>
    ''' Set by GetAccountEmp from the picker's month. The posting, leave and delete code reads it
    ''' both as the day part of the pay date and as the divisor for daily amounts, so GetAccountEmp
    ''' must run again after every change of the picker.
    ''' </summary>
    Dim DaNo As String = ""
    Private Sub FrmPayrollSettingMontly_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Arabic or English name columns feed the combos, depending on the current UI
            ' language.
            If currentLanguage = "ar-Sa" Then
                Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDName", "MDDValueNo", "MDDFrmValue", "1", CmbType)
                Clsmain.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaName", "BWCode", "BWType", "0", CmbBranchName)
                ' The bank list is filtered by the branch combo's value, so it has to be filled
                ' after the branch combo; CmbBranchName_SelectionChangeCommitted reloads it.
                Clsmain.FILLCOMBOBOX8("MainData", "MName", "MAccID", "MFrmValue", "0", "MBranchID", CmbBranchName.SelectedValue, CmbBanck)
            Else
                Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDNameEng", "MDDValueNo", "MDDFrmValue", "1", CmbType)
                Clsmain.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaNameEng", "BWCode", "BWType", "0", CmbBranchName)
                Clsmain.FILLCOMBOBOX8("MainData", "MNameEng", "MAccID", "MFrmValue", "0", "MBranchID", CmbBranchName.SelectedValue, CmbBanck)
            End If

            Dim str As String = ""
            Dim Tblocal As New DataSet
            str = "SELECT DepartmentID,DepartmentNameA,DepartmentNameE FROM Departments"
            Clsmain.filldataset(CmbDepartment, Tblocal, str, "1")
            ' A value of 0 means no department filter in GetAccountEmp, ShowDataPayrolls and
            ' DELETEDRECORD.
            CmbDepartment.SelectedValue = 0

            str = "SELECT CategoryID,CategoryNameA,CategoryNameE FROM EmployeeCategory"
            Clsmain.filldataset(CmbEmpCategory, Tblocal, str, "1")
            ' A value of 0 means no category filter; only ShowDataPayrolls applies this filter.
            CmbEmpCategory.SelectedValue = 0



            ' Pay-date strings are built by appending "/" and DaNo to DTPPay.Text, so they follow
            ' this format: yyyy/MM/dd in the first case and MM/yyyy/dd in the second.
            If Clsmain.GetEnter2("SettingSystem", "TypeCalendarNo") = "0" Then
                DTPPay.CustomFormat = "yyyy/MM"
            Else
                DTPPay.CustomFormat = "MM/yyyy"
            End If
            ' Fills the initial counts; any exception in Load is swallowed, so the form opens with
            ' whatever was filled before the failure.
            GetAccountEmp()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter is turned into Tab so the user moves between fields, and Escape closes the form. No
    ''' value is returned, so the function yields False and the key goes on to normal handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        If keyData = Keys.Escape Then
            Me.Close()
        End If

    End Function

    ''' <summary>
    ''' Pressing Ctrl opens the search form with Frm "16" and copies the chosen code into the combo;
    ''' On Error Resume Next hides a failed CInt or a missing value.
    ''' </summary>
    Private Sub CmbBranchName_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBranchName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim Frm As New FrmSearchData
                Frm.Frm = "16"
                Frm.ShowDialog()
                ' A NOR of "0" means the search closed without a pick.
                If Frm.NOR <> "0" Then
                    ' Setting SelectedValue from code does not raise SelectionChangeCommitted, so
                    ' the counts and the bank list are not reloaded here.
                    CmbBranchName.SelectedValue = CInt(Frm.NOR)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same Ctrl search as the branch combo, with Frm "17" for departments.
    ''' </summary>
    Private Sub CmbDepartment_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbDepartment.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim Frm As New FrmSearchData
                Frm.Frm = "17"
                Frm.ShowDialog()
                If Frm.NOR <> "0" Then
                    CmbDepartment.SelectedValue = Frm.NOR
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Recomputes DaNo and fills TxtCountNo and TxtPostNo; the TextChanged handlers then derive the
    ''' remaining count and the button states.
    ''' </summary>
    Public Sub GetAccountEmp()

        DaNo = Clsmain.GetAnyDays(DTPPay.Text)
        Dim WhID As String = ""
        ' The filter values are concatenated straight into the SQL text here, while
        ' ShowDataPayrolls and DELETEDRECORD pass them as parameters.
        If CmbBranchName.SelectedValue = 0 Then
        Else
            WhID = WhID & " And BranchID  =" & CmbBranchName.SelectedValue & ""
        End If
        If CmbDepartment.SelectedValue = 0 Then
        Else
            WhID = WhID & " And   DepartmentID=" & CmbDepartment.SelectedValue & ""
        End If

        ' Counts active (Active=0) employees that have a branch. The category filter is not
        ' applied, so this count can differ from the set that ShowDataPayrolls posts.
        TxtCountNo.Text = Clsmain.MaxAccount("Select Count(*) from ViewEmployessStatus where BranchID<>0 and Active=0 " & WhID & "")
        ' Posted rows are matched on the exact PayRollDate string, so it must be built the same
        ' way as the one SAVERECORD stores.
        TxtPostNo.Text = Clsmain.MaxAccount("Select Count(*) from ViewPayroll where  PayRollDate='" & DTPPay.Text & "/" & DaNo & "' " & WhID & " ")


    End Sub
    Private Sub CmbSearch_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDepartment.SelectionChangeCommitted
        GetAccountEmp()

    End Sub

    ''' <summary>
    ''' Handles both count boxes. For example, 40 employees and 25 posted leave 15 remaining; Delete
    ''' is enabled as soon as any row is posted.
    ''' </summary>
    Private Sub TxtPostNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPostNo.TextChanged, TxtCountNo.TextChanged
        TxtNotRemain.Text = (Val(TxtCountNo.Text) - Val(TxtPostNo.Text))
        Try
            If Val(TxtPostNo.Text) = 0 Then
                BtnDelete.Enabled = False
            Else
                BtnDelete.Enabled = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Refreshes DaNo and both counts for the newly picked month.
    ''' </summary>
    Private Sub DTPPay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPPay.ValueChanged

        Try
            GetAccountEmp()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Loads the employees still to be posted for the month and hands them to SAVERECORD.
    ''' Exceptions are swallowed, and the function returns no value.
    ''' </summary>
    Function ShowDataPayrolls()

        Try

            Dim WhID As String = ""

            ' Each filter clause and its parameter are added under the same condition, so the SQL
            ' and the parameter list stay in step.
            If CmbBranchName.SelectedValue = 0 Then
            Else
                WhID = WhID & " And BranchID  =@BranchID"
            End If
            If CmbDepartment.SelectedValue = 0 Then
            Else
                WhID = WhID & " And   DepartmentID=@DepartmentID"
            End If

            If CmbEmpCategory.SelectedValue <> 0 Then
                WhID = WhID & " and CategoryID =@CategoryID"
            End If

            Dim CONN As New SqlConnection
            Dim CMDuser As New SqlCommand

            CONN.ConnectionString = SqlConstring
            CONN.Open()
            CMDuser = CONN.CreateCommand
            CMDuser.CommandType = CommandType.Text
            ' PayrollDes is called once per pay component, with codes 1 to 15. Some codes take the
            ' pay date and others the month's first day. NOT IN leaves out employees who already
            ' have a row for this pay date, so posting again adds only the missing ones.
            CMDuser.CommandText = "Select EmployeeCode,EmployeeNameA,dbo.PayrollDes(EmployeeCode,@PayDate,'',13) as Net," & _
                                      "dbo.PayrollDes(EmployeeCode,@PayDate,'',1) as BasicSalary,dbo.PayrollDes(EmployeeCode,@PayDate,'',2) as HousingAllow," & _
                                          "dbo.PayrollDes(EmployeeCode,@PayDate,'',3) as TransAllow,dbo.PayrollDes(EmployeeCode,@PayDate,'',4) as HealthInsurance," & _
                                          "dbo.PayrollDes(EmployeeCode,@PayDate,'',5) as OtherAllow,dbo.PayrollDes(EmployeeCode,@MonthStart,'',6) as BonusAmount," & _
                                          "dbo.PayrollDes(EmployeeCode,@MonthStart,'',7) as OverTimeAmount,dbo.PayrollDes(EmployeeCode,@MonthStart,'',8) as TotalOverHourse,dbo.PayrollDes(EmployeeCode,@MonthStart,'',9) as AbsenceAmount," & _
                                          "dbo.PayrollDes(EmployeeCode,@MonthStart,'',10) as AbsenceOrder,dbo.PayrollDes(EmployeeCode,@PayDate,'',11) as DeductionAmount," & _
                                          "dbo.PayrollDes(EmployeeCode,@PayDate,'',12) as InstallmentAmount,dbo.PayrollDes(EmployeeCode,@MonthStart,'',14) as OpenBalance," & _
                                          "dbo.PayrollDes(EmployeeCode,@PayDate,'',15) as Socialinsurance from ViewEmployessStatus where Active =0 and EmployeeCode not in (Select EmployeeCode from ViewPayroll where  PayRollDate=@PayDate) " & WhID & ""
            CMDuser.Parameters.AddWithValue("@PayDate", DTPPay.Text & "/" & DaNo)
            CMDuser.Parameters.AddWithValue("@MonthStart", DTPPay.Text & "/01")
            If CmbBranchName.SelectedValue <> 0 Then
                CMDuser.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
            End If
            If CmbDepartment.SelectedValue <> 0 Then
                CMDuser.Parameters.AddWithValue("@DepartmentID", CmbDepartment.SelectedValue)
            End If
            If CmbEmpCategory.SelectedValue <> 0 Then
                CMDuser.Parameters.AddWithValue("@CategoryID", CmbEmpCategory.SelectedValue)
            End If
            Dim da As New SqlDataAdapter(CMDuser.CommandText, CONN)
            ' The adapter is created from the command text alone, so its SelectCommand is swapped
            ' for CMDuser to carry the parameters.
            da.SelectCommand = CMDuser

            Tb.Clear()
            da.Fill(Tb, "TapEmp")
            ' SAVERECORD opens its own connection while this one is still open, and it runs only
            ' when at least one employee is left to post.
            If Tb.Tables("TapEmp").Rows.Count > 0 Then
                SAVERECORD()
            End If
            CONN.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Returns True unless a check fails; each failure shows a message and moves focus to the field
    ''' at fault.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True
        ' A bank or cash account has to be picked, because it is stored as BankID on every row.
        If CmbBanck.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("CashFundN"), Clsmain.GetMsg("HeaderRepN"))
            CmbBanck.Focus()
            Return False
        End If
        ' This compares text, not dates, so the month's first day is written in the yyyy/MM/dd form
        ' of the financial year bounds, whatever the picker shows.
        If Format(DTPPay.Value, "yyyy/MM") & "/01" > Clsmain.GetEnter4("FinancialYear", "EndingFYGr", "FinancialID", FinancialID) Or Format(DTPPay.Value, "yyyy/MM") & "/01" < Clsmain.GetEnter4("FinancialYear", "BeginingFYGr", "FinancialID", FinancialID) Then
            MessageBox.Show(Clsmain.GetMsg("DateNotInYearN"), Clsmain.GetMsg("HeaderRepN"))
            DTPPay.Focus()
            Return False
        End If

    End Function

    ''' <summary>
    ''' Validates the input and then posts the month; the rest of the flow runs in
    ''' BTNSAVEANDUPDATERECORD.
    ''' </summary>
    Private Sub BtnPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPost.Click
        BTNSAVEANDUPDATERECORD()
    End Sub

    ''' <summary>
    ''' Inserts one PayRoll row for each row of Tb("TapEmp") inside a single transaction, so either
    ''' all rows are saved or none. Each employee's leave days, gross pay and leave amounts come
    ''' from separate queries.
    ''' </summary>
    Sub SAVERECORD()
        Dim Conn As New SqlConnection
        Conn.ConnectionString = SqlConstring
        Conn.Open()


        Dim CMD As New SqlCommand

        CMD.Connection = Conn
        Dim ThisTransaction As SqlTransaction
        ThisTransaction = Conn.BeginTransaction
        CMD.Transaction = ThisTransaction
        CMD.CommandType = CommandType.Text
        Dim SaveF As Integer
        Try
            CMD.Parameters.Clear()
            ' Parameters are added in the order of the insert's columns because the loop below
            ' sets them by index; inserting or reordering one shifts every index after it.
            CMD.CommandText = "Insert into PayRoll (EmployeeCode,PayRollDate,BasicSalary,HousingAllow,TransAllow,BonusAmount,TotalOverTime,TotalDeduction,Loan,TotalPay,TotalOverTimeHours,TotalDeductionDay,PaymentType,CheckNo,CheckDate,BankID,Notes,OtherAllow,HealthInsurance,AbesnAmount,PaySales,OpenBalance,Socialinsurance,AllowanceLeave,AllowanceLeaveNo,WorkDayNo) Values (@EmployeeCode,@PayRollDate,@BasicSalary,@HousingAllow,@TransAllow,@BonusAmount,@TotalOverTime,@TotalDeduction,@Loan,@TotalPay,@TotalOverTimeHours,@TotalDeductionDay,@PaymentType,@CheckNo,@CheckDate,@BankID,@Notes,@OtherAllow,@HealthInsurance,@AbesnAmount,@PaySales,@OpenBalance,@Socialinsurance,@AllowanceLeave,@AllowanceLeaveNo,@WorkDayNo)"

            '---------------------------------------
            CMD.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@PayRollDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            CMD.Parameters.Add("@BasicSalary", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@HousingAllow", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@TransAllow", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@BonusAmount", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@TotalOverTime", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@TotalDeduction", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@Loan", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@TotalPay", SqlDbType.Float).Direction = ParameterDirection.Input

            CMD.Parameters.Add("@TotalOverTimeHours", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@TotalDeductionDay", SqlDbType.Float).Direction = ParameterDirection.Input

            CMD.Parameters.Add("@PaymentType", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@CheckNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@CheckDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@BankID", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input

            CMD.Parameters.Add("@OtherAllow", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@HealthInsurance", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@AbesnAmount", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@PaySales", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@OpenBalance", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@Socialinsurance", SqlDbType.Float).Direction = ParameterDirection.Input


            CMD.Parameters.Add("@AllowanceLeave", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@AllowanceLeaveNo", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@WorkDayNo", SqlDbType.Float).Direction = ParameterDirection.Input
            Dim As1 As String
            For i As Integer = 0 To Tb.Tables("TapEmp").Rows.Count - 1

                Try
                    ' Days from the hire date to the pay date, inclusive. With DaNo = 30 and a
                    ' hire on day 11, As1 = 19 + 1 = 20. A missing or unreadable hire date rolls
                    ' back the whole batch and names the employee.
                    As1 = DateDiff("D", Clsmain.GetEnter4("EmployeesDetails", "HireDate", "EmployeeCode", Tb.Tables("TapEmp").Rows(i)("EmployeeCode").ToString), DTPPay.Text & "/" & DaNo) + 1
                Catch ex As Exception
                    MessageBox.Show(Clsmain.GetMsg("ZDateHire") & vbCrLf & Tb.Tables("TapEmp").Rows(i)("EmployeeNameA").ToString, Clsmain.GetMsg("HeaderRepN"))
                    ThisTransaction.Rollback()
                    Exit Sub
                End Try
                ' Leave days that fall in the month, worked out by GetDataLeave.
                Dim TodayL As String = Val(GetDataLeave(Tb.Tables("TapEmp").Rows(i)("EmployeeCode").ToString))
                ' Gross pay for components 1 to 5, used to price a leave day.
                Dim HouerD As String = GetSalaryTotal(Tb.Tables("TapEmp").Rows(i)("EmployeeCode").ToString, DTPPay.Text & "/" & DaNo)

                ' Daily gross times leave days. For example, a gross of 3000 with DaNo = 30 and 5
                ' leave days gives 100 × 5 = 500.
                Dim ALamount As String = Math.Round(Val(HouerD / DaNo) * Val(TodayL), 2)
                CMD.Parameters(0).Value = Tb.Tables("TapEmp").Rows(i)("EmployeeCode").ToString
                CMD.Parameters(1).Value = DTPPay.Text & "/" & DaNo
                CMD.Parameters(2).Value = Val(Tb.Tables("TapEmp").Rows(i)("BasicSalary").ToString)
                CMD.Parameters(3).Value = Val(Tb.Tables("TapEmp").Rows(i)("HousingAllow").ToString)
                CMD.Parameters(4).Value = Val(Tb.Tables("TapEmp").Rows(i)("TransAllow").ToString)
                CMD.Parameters(5).Value = Val(Tb.Tables("TapEmp").Rows(i)("BonusAmount").ToString)
                CMD.Parameters(6).Value = Val(Tb.Tables("TapEmp").Rows(i)("OverTimeAmount").ToString)
                CMD.Parameters(7).Value = Val(Tb.Tables("TapEmp").Rows(i)("DeductionAmount").ToString)
                CMD.Parameters(8).Value = Val(Tb.Tables("TapEmp").Rows(i)("InstallmentAmount").ToString)

                ' An employee hired within the month loses the days before hiring. With DaNo = 30,
                ' As1 = 20 and Net + Socialinsurance = 3000, the deduction is 3000 / 30 × 10 =
                ' 1000.
                If Val(As1) < Val(DaNo) Then
                    ' TotalPay adds basic, health, transport, housing, other, bonus, overtime and
                    ' the leave order amount. It then subtracts installments, absence, the hire
                    ' proration, deductions, social insurance and ALamount, and rounds to 2
                    ' places.
                    CMD.Parameters(9).Value = Math.Round(Val(Tb.Tables("TapEmp").Rows(i)("BasicSalary").ToString) + Val(Tb.Tables("TapEmp").Rows(i)("HealthInsurance").ToString) + Val(Tb.Tables("TapEmp").Rows(i)("TransAllow").ToString) + Val(Tb.Tables("TapEmp").Rows(i)("HousingAllow").ToString) + Val(Tb.Tables("TapEmp").Rows(i)("OtherAllow").ToString) + Val(Tb.Tables("TapEmp").Rows(i)("BonusAmount").ToString) + Val(Tb.Tables("TapEmp").Rows(i)("OverTimeAmount").ToString) - Val(Tb.Tables("TapEmp").Rows(i)("InstallmentAmount").ToString) - (Val(Tb.Tables("TapEmp").Rows(i)("AbsenceAmount").ToString) + (Math.Round(Val(((Val(Tb.Tables("TapEmp").Rows(i)("Net").ToString) + Val(Tb.Tables("TapEmp").Rows(i)("Socialinsurance").ToString)) / DaNo) * (DaNo - CDbl(As1))), 2))) - Val(Tb.Tables("TapEmp").Rows(i)("DeductionAmount").ToString) - Val(Tb.Tables("TapEmp").Rows(i)("Socialinsurance").ToString) + Val(GetLeaveAmount(Tb.Tables("TapEmp").Rows(i)("EmployeeCode").ToString, "0")) - Val(ALamount), 2)
                Else
                    ' Same total without the hire proration.
                    CMD.Parameters(9).Value = Math.Round(Val(Tb.Tables("TapEmp").Rows(i)("BasicSalary").ToString) + Val(Tb.Tables("TapEmp").Rows(i)("HealthInsurance").ToString) + Val(Tb.Tables("TapEmp").Rows(i)("TransAllow").ToString) + Val(Tb.Tables("TapEmp").Rows(i)("HousingAllow").ToString) + Val(Tb.Tables("TapEmp").Rows(i)("OtherAllow").ToString) + Val(Tb.Tables("TapEmp").Rows(i)("BonusAmount").ToString) + Val(Tb.Tables("TapEmp").Rows(i)("OverTimeAmount").ToString) - Val(Tb.Tables("TapEmp").Rows(i)("InstallmentAmount").ToString) - Val(Tb.Tables("TapEmp").Rows(i)("AbsenceAmount").ToString) - Val(Tb.Tables("TapEmp").Rows(i)("DeductionAmount").ToString) - Val(Tb.Tables("TapEmp").Rows(i)("Socialinsurance").ToString) + Val(GetLeaveAmount(Tb.Tables("TapEmp").Rows(i)("EmployeeCode").ToString, "0")) - Val(ALamount), 2)
                End If
                CMD.Parameters(10).Value = Val(Tb.Tables("TapEmp").Rows(i)("TotalOverHourse").ToString)
                CMD.Parameters(11).Value = Val(Tb.Tables("TapEmp").Rows(i)("AbsenceOrder").ToString)
                ' Payment type and bank come from the form and are the same for every row of the
                ' batch.
                CMD.Parameters(12).Value = CmbType.SelectedValue
                CMD.Parameters(13).Value = ""
                CMD.Parameters(14).Value = ""
                CMD.Parameters(15).Value = CmbBanck.SelectedValue
                If currentLanguage = "ar-Sa" Then
                    ' The note combines the month name from GetData(1), the picker text and the
                    ' employee's name.
                    CMD.Parameters(16).Value = " راتب شهر " & GetData(1) & " " & DTPPay.Text & Tb.Tables("TapEmp").Rows(i)("EmployeeNameA").ToString
                Else
                    CMD.Parameters(16).Value = " Salary Month " & GetData(1) & " " & DTPPay.Text & Tb.Tables("TapEmp").Rows(i)("EmployeeNameA").ToString
                End If

                CMD.Parameters(17).Value = Val(Tb.Tables("TapEmp").Rows(i)("OtherAllow").ToString)
                CMD.Parameters(18).Value = Val(Tb.Tables("TapEmp").Rows(i)("HealthInsurance").ToString)
                CMD.Parameters(19).Value = Val(Tb.Tables("TapEmp").Rows(i)("AbsenceAmount").ToString)
                ' PaySales is always stored as 0 by this form.
                CMD.Parameters(20).Value = 0

                If Val(As1) < Val(DaNo) Then
                    ' The @OpenBalance column receives the day-based deductions: the hire
                    ' proration (1000 in the example above) plus ALamount (500), giving 1500. When
                    ' there is no proration it receives ALamount alone.
                    CMD.Parameters(21).Value = Math.Round(((Val(Tb.Tables("TapEmp").Rows(i)("Net").ToString) + Val(Tb.Tables("TapEmp").Rows(i)("Socialinsurance").ToString)) / DaNo) * (DaNo - CDbl(As1)), 2) + Val(ALamount)
                Else
                    CMD.Parameters(21).Value = Val(ALamount)
                End If

                CMD.Parameters(22).Value = Val(Tb.Tables("TapEmp").Rows(i)("Socialinsurance").ToString)
                ' Amount and day count of the leave orders paid this month, from GetLeaveAmount
                ' with "0" and "1".
                CMD.Parameters(23).Value = Val(GetLeaveAmount(Tb.Tables("TapEmp").Rows(i)("EmployeeCode").ToString, "0"))
                CMD.Parameters(24).Value = Val(GetLeaveAmount(Tb.Tables("TapEmp").Rows(i)("EmployeeCode").ToString, "1"))
                If Val(As1) < Val(DaNo) Then
                    ' Unworked days before hiring plus leave days; for example, 10 + 5 = 15.
                    CMD.Parameters(25).Value = DaNo - CDbl(As1) + Val(TodayL)
                Else
                    CMD.Parameters(25).Value = Val(TodayL)
                End If
                ' SaveF keeps only the count from the last insert, which is enough to know the
                ' batch wrote something.
                SaveF = CMD.ExecuteNonQuery
            Next
            ' Commits only after every employee has been inserted; GetAccountEmp then refreshes
            ' the counts.
            ThisTransaction.Commit()

            If SaveF > 0 Then
                Beep()
                GetAccountEmp()
            End If
        Catch ex As Exception
            ' Any failed insert undoes the whole batch, and the database error is shown.
            ThisTransaction.Rollback()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))

        End Try
        CMD.Dispose()
        Conn.Close()

    End Sub
    ''' <summary>
    ''' Sums PayrollDes codes 1 to 5 for one employee; no matching row or a NULL result returns "0".
    ''' </summary>
    Private Function GetSalaryTotal(ByVal EmpID As String, ByVal PayDate As String) As String
        Using Conn As New SqlConnection(SqlConstring)
            Using CMD As New SqlCommand("Select dbo.PayrollDes(EmployeeCode,@PayDate,'',1) + dbo.PayrollDes(EmployeeCode,@PayDate,'',2) + dbo.PayrollDes(EmployeeCode,@PayDate,'',3) + dbo.PayrollDes(EmployeeCode,@PayDate,'',4) + dbo.PayrollDes(EmployeeCode,@PayDate,'',5) as Net from EmployeesDetails where EmployeeCode =@EmpID", Conn)
                CMD.Parameters.AddWithValue("@PayDate", PayDate)
                CMD.Parameters.AddWithValue("@EmpID", EmpID)
                Conn.Open()
                Dim Result As Object = CMD.ExecuteScalar()
                If Result Is Nothing OrElse IsDBNull(Result) Then
                    Return "0"
                End If
                Return Result.ToString
            End Using
        End Using
    End Function
    ''' <summary>
    ''' T = "0" returns the summed Amount and T = "1" the summed CountDayLeave. It only counts leave
    ''' orders paid in this month (DateAddPayment = month start, in the yyyy/MM/dd form of the leave
    ''' orders, whatever the picker shows). With no match SUM yields NULL, which reads as 0 through Val.
    ''' </summary>
    Function GetLeaveAmount(ByVal EmpID As String, ByVal T As String)
        Try
            ' The default of 0 is what an exception leaves, since errors are swallowed.
            GetLeaveAmount = 0
            Dim Conn As New SqlConnection
            Conn.ConnectionString = SqlConstring
            Dim CMD As New SqlCommand
            CMD.Connection = Conn
            Conn.Open()
            CMD.CommandText = "Select sum(Amount) as N,sum(CountDayLeave) As D from LeaveOrder where EmployeeCode =@EmpID and DateAddPayment=@MonthStart and ChPayment='True'"
            CMD.Parameters.AddWithValue("@EmpID", EmpID)
            CMD.Parameters.AddWithValue("@MonthStart", Format(DTPPay.Value, "yyyy/MM") & "/01")

            Dim RDSale As SqlDataReader = CMD.ExecuteReader

            If RDSale.Read Then
                If T = "0" Then
                    GetLeaveAmount = RDSale("N").ToString
                ElseIf T = "1" Then
                    GetLeaveAmount = RDSale("D").ToString
                End If

            End If
            RDSale.Close()
            Conn.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Counts leave days of the chosen month across leave orders marked ChPayment that overlap it;
    ''' the month's bounds are compared in the yyyy/MM/dd form of the leave orders, whatever the picker
    ''' shows. Tb1 is a form field and is cleared on every call.
    ''' </summary>
    Function GetDataLeave(ByVal EmpID As String)
        Try
            ' Starts at "0". An exception is swallowed and leaves whatever total has built up so
            ' far.
            GetDataLeave = "0"
            Dim ReDate As Date = Nothing
            Dim LeaveSt As Date = Nothing
            Dim CONN As New SqlConnection
            Dim CMD As New SqlCommand
            CONN.ConnectionString = SqlConstring
            CONN.Open()
            CMD = CONN.CreateCommand
            CMD.CommandType = CommandType.Text
            CMD.CommandText = "Select * from LeaveOrder where EmployeeCode =@EmpID and ChPayment='True' and LeaveStart <=@PayDate and ReDate>=@MonthStart"
            CMD.Parameters.AddWithValue("@EmpID", EmpID)
            CMD.Parameters.AddWithValue("@PayDate", Format(Me.DTPPay.Value, "yyyy/MM") & "/" & DaNo)
            CMD.Parameters.AddWithValue("@MonthStart", Format(Me.DTPPay.Value, "yyyy/MM") & "/01")

            Dim da As New SqlDataAdapter(CMD.CommandText, CONN)
            da.SelectCommand = CMD
            Tb1.Clear()
            da.Fill(Tb1)
            For i As Integer = 0 To Tb1.Rows.Count - 1
                LeaveSt = Tb1.Rows(i).Item("LeaveStart")
                ReDate = Tb1.Rows(i).Item("ReDate")

                ' Only month numbers are compared, not years. A leave that starts and returns in
                ' this month counts its stored CountDayLeave.
                If Me.DTPPay.Value.Month = LeaveSt.Month And Me.DTPPay.Value.Month = ReDate.Month Then
                    GetDataLeave = Val(Tb1.Rows(i).Item("CountDayLeave").ToString) + Val(GetDataLeave)
                ElseIf Me.DTPPay.Value.Month = LeaveSt.Month And Me.DTPPay.Value.Month <> ReDate.Month Then
                    ' Starts this month and returns later: days from the start to the month's last
                    ' day, inclusive. With DaNo = 30 and a start on day 25, that is 5 + 1 = 6.
                    GetDataLeave = Val(DateDiff("D", Tb1.Rows(i).Item("LeaveStart").ToString, Me.DTPPay.Text & "/" & DaNo) + 1) + Val(GetDataLeave)
                ElseIf Me.DTPPay.Value.Month <> LeaveSt.Month And Me.DTPPay.Value.Month = ReDate.Month Then
                    ' Started earlier and returns this month: DateDiff from day 1 to the return
                    ' date, without +1. A return on day 4 gives 3.
                    GetDataLeave = Val(DateDiff("D", Me.DTPPay.Text & "/01", Tb1.Rows(i).Item("ReDate").ToString)) + Val(GetDataLeave)
                Else
                    ' The leave covers the whole month, so the total is set to DaNo rather than
                    ' added to.
                    GetDataLeave = DaNo
                End If

            Next


            CONN.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' V = 1 returns the picker month's name for the configured calendar, and V = 2 returns the
    ''' same day count that GetAccountEmp stores in DaNo; exceptions give an empty result.
    ''' </summary>
    Function GetData(ByVal V As Integer)
        Try
            Dim DCalendar As Date = Me.DTPPay.Text & "/01"
            If V = 1 Then
                If Clsmain.GetEnter2("SettingSystem", "TypeCalendarNo") = "0" Then

                    GetData = Clsmain.GetMonthGogre1(Me.DTPPay.Value.Month)

                Else

                    GetData = Clsmain.GetMonthHig1(Me.DTPPay.Value.Month)

                End If

            ElseIf V = 2 Then
                GetData = Clsmain.GetAnyDays(Me.DTPPay.Text)
            End If

        Catch ex As Exception

        End Try
    End Function
    Private Sub BTNSAVEANDUPDATERECORD()
        ' Posting runs only after both checks pass.
        If Validations() = False Then
            Exit Sub
        Else
            ShowDataPayrolls()

        End If

    End Sub

    ''' <summary>
    ''' Post is enabled only while some employees remain unposted; a negative remainder also enables
    ''' it.
    ''' </summary>
    Private Sub TxtNotRemain_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNotRemain.TextChanged
        Try
            If Val(TxtNotRemain.Text) = 0 Then
                BtnPost.Enabled = False
            Else
                BtnPost.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmbBranchName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbBranchName.SelectedIndexChanged


    End Sub

    ''' <summary>
    ''' A new branch changes both the counts and the bank list, since banks are filtered by
    ''' MBranchID.
    ''' </summary>
    Private Sub CmbBranchName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranchName.SelectionChangeCommitted
        GetAccountEmp()
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX8("MainData", "MName", "MAccID", "MFrmValue", "0", "MBranchID", CmbBranchName.SelectedValue, CmbBanck)
        Else
            Clsmain.FILLCOMBOBOX8("MainData", "MNameEng", "MAccID", "MFrmValue", "0", "MBranchID", CmbBranchName.SelectedValue, CmbBanck)
        End If
    End Sub

    Private Sub CmbSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbDepartment.SelectedIndexChanged

    End Sub


    ''' <summary>
    ''' After a Yes/No confirmation, deletes the month's payroll rows that are not marked Done,
    ''' within the branch and department filters. The category filter is not applied.
    ''' </summary>
    Sub DELETEDRECORD()
        Dim WhID As String = ""

        If CmbBranchName.SelectedValue = 0 Then
        Else
            ' PayRoll is filtered through EmployeesDetails subqueries, because the filters live on
            ' the employee rather than on the payroll row.
            WhID = WhID & " And EmployeeCode in (Select EmployeeCode from EmployeesDetails where BranchID  =@BranchID)"
        End If
        If CmbDepartment.SelectedValue = 0 Then
        Else
            WhID = WhID & " And EmployeeCode in (Select EmployeeCode from EmployeesDetails where DepartmentID  =@DepartmentID)"
        End If

        Dim stb As String = ""
        ' Button2, which is No, is the default, so pressing Enter does not delete.
        stb = MessageBox.Show(Clsmain.GetMsg("DeleteAllPayroll"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If stb = DialogResult.Yes Then
            Dim Conn As New SqlConnection
            Conn.ConnectionString = SqlConstring
            Conn.Open()

            Dim CMD As New SqlCommand

            CMD.Connection = Conn

            CMD.CommandType = CommandType.Text
            Dim SaveF As Integer
            Try


                ' Rows with Done set are never removed by this form.
                CMD.CommandText = "Delete from dbo.PayRoll   where  Done ='False' and PayRollDate=@PayDate " & WhID & ""
                CMD.Parameters.AddWithValue("@PayDate", DTPPay.Text & "/" & DaNo)
                If CmbBranchName.SelectedValue <> 0 Then
                    CMD.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
                End If
                If CmbDepartment.SelectedValue <> 0 Then
                    CMD.Parameters.AddWithValue("@DepartmentID", CmbDepartment.SelectedValue)
                End If

                ' Counts are refreshed only when rows were deleted; database errors are swallowed
                ' without a message.
                SaveF = CMD.ExecuteNonQuery()
                If SaveF > 0 Then
                    Beep()
                    GetAccountEmp()
                End If

            Catch ex As Exception

            End Try
            CMD.Dispose()
            Conn.Close()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub


    Private Sub Btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnprint.Click
        Try
            ' Opens the payroll statements form as a sibling MDI child of the same parent.
            Dim Frm As New FrmPayrollStatments
            Frm.MdiParent = Me.MdiParent
            Frm.Show()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub FrmPayrollSettingMontly_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires after Load, so this runs after the button states set during loading.
        ArchiveFiles()
    End Sub

    Sub ArchiveFiles()
        ' When FYear is True, posting and printing are switched off. TxtNotRemain_TextChanged can
        ' turn Post back on when the counts change later.
        If FYear = True Then
            Me.BtnPost.Enabled = False
            Me.Btnprint.Enabled = False
        End If
    End Sub

    Private Sub CmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbType.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same Ctrl search as the other combos, with Frm "0" for the bank list.
    ''' </summary>
    Private Sub CmbBanck_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBanck.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim Frm As New FrmSearchData
                Frm.Frm = "0"
                Frm.ShowDialog()
                If Frm.NOR <> "0" Then
                    CmbBanck.SelectedValue = Frm.NOR
                End If
        End Select
    End Sub

    Private Sub CmbBanck_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbBanck.SelectedIndexChanged

    End Sub
End Class
