Imports System.Data.SqlClient
Imports BasicData
Imports Xunit

''' <summary>
''' The HR forms of 002: each saves an order for an employee; the payroll, attendance, monthly
''' status and map forms show what the employee has.
''' </summary>
Public Class HrTests
    ''' <summary>
    ''' Every test's assertions filter on this code as the literal '101'.
    ''' </summary>
    Private Const Emp As String = "101"

    ''' <summary>
    ''' Logs in and adds one employee of branch 1 and department 1, at work (status 1), with the
    ''' password the request forms ask for, as an employee entry form would (the program has none).
    ''' </summary>
    Private Function LoginWithEmployee() As String
        Dim Con = TestSession.Login()
        ' The values bind by position to @P0 through @P4, so their order must follow the
        ' placeholders.
        Run(Con, "Insert into EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeenameE,GenderID,BranchID,DepartmentID,Status,HireDate,Passwords) Values (@P0,@P1,@P2,1,1,1,1,@P3,@P4)",
            Emp, "موظف أول", "First Employee", "2020/01/01", "4321")
        Return Con
    End Function

    ''' <summary>
    ''' The report document of the viewer a print opened (the Crystal stand-in keeps its file and data).
    ''' </summary>
    Private Function Report() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Single fails unless exactly one open viewer is left, so each print must be read and
        ' closed before the next.
        Dim Viewer = Application.OpenForms.OfType(Of Reports.FrmMainReport).Single(Function(v) Not v.IsDisposed)
        ' The viewer keeps its report in a non-public field, read here by reflection. The returned
        ' document is read after the viewer is closed.
        Dim Doc = CType(GetType(Reports.FrmMainReport).GetField("Report", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Viewer), CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Viewer.Close()
        Return Doc
    End Function

    Private Sub Run(Con As String, Sql As String, ParamArray Values() As Object)
        Using cn As New SqlConnection(Con)
            cn.Open()
            Dim cmd As New SqlCommand(Sql, cn)
            For i As Integer = 0 To Values.Length - 1
                ' Parameters are named @P0, @P1, and so on, after their position in Values.
                cmd.Parameters.AddWithValue("@P" & i, Values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub Loans()
        Dim Con = LoginWithEmployee()
        Using Boxes As New MessageBoxes()
            Dim F As New FrmLoans : F.Show() : Application.DoEvents()
            ' DoEvents after picking the employee lets the form react to the choice before New is
            ' clicked.
            F.CmbEmpNo.SelectedValue = Emp : Application.DoEvents()
            F.BtnNew.PerformClick()
            F.TxtAmount.Text = "1000" : F.TxtInsNo.Text = "2"
            ' The schedule grid fills as the amount and count are typed, one row per instalment.
            Assert.Equal(2, F.DataGridView2.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            F.BtnSave.PerformClick() : Application.DoEvents()
            Assert.Empty(Boxes.Texts)
            ' InstallmentAmount holds the whole 1000, while the schedule holds the two parts.
            Assert.Equal(1000D, CDec(Scalar(Con, "select InstallmentAmount from Loans where EmployeeCode='101'")))
            Assert.Equal(2, CInt(Scalar(Con, "select count(*) from LoansDetails where EmployeeCode='101' and LoanOrderNo='" & F.TxtOrderNo.Text & "'")))
            Assert.Equal(1, F.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            ' The lambda queries again on each call, so it reads the deduction before and after
            ' the delete. 1000 over 2 instalments gives 500 for this month.
            Dim Deducted = Function() CDec(Scalar(Con, "select dbo.PayrollDes('101','" & Now.ToString("yyyy/MM/dd") & "','',12)"))
            Assert.Equal(500D, Deducted())
            ' A second loan over the same months is refused.
            F.BtnNew.PerformClick()
            F.TxtAmount.Text = "1000" : F.TxtInsNo.Text = "2"
            F.BtnSave.PerformClick() : Application.DoEvents()
            Assert.Single(Boxes.Texts)
            ' The refusal leaves the first loan as the only one.
            Assert.Equal(1, CInt(Scalar(Con, "select count(*) from Loans")))
            F.BtnUndo.PerformClick()
            F.BtnDelete.PerformClick() : Application.DoEvents()
            ' Deleting the loan removes its deduction from this month's payroll.
            Assert.Equal(0D, Deducted())
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub LoanThatCannotBeSavedIsReported()
        Dim Con = LoginWithEmployee()
        Using Boxes As New MessageBoxes()
            Dim F As New FrmLoans : F.Show() : Application.DoEvents()
            F.CmbEmpNo.SelectedValue = Emp : Application.DoEvents()
            F.BtnNew.PerformClick()
            Dim No = F.TxtOrderNo.Text
            F.TxtAmount.Text = "1000" : F.TxtInsNo.Text = "2"
            F.BtnSave.PerformClick() : Application.DoEvents()
            ' A second loan, over other months, is typed with the first one's number: the save fails and says so.
            F.BtnNew.PerformClick()
            ' The new months avoid the overlap refusal, so only the reused order number makes the
            ' save fail.
            F.DTADDMonth.Value = New Date(2031, 3, 1) : F.TxtOrderNo.Text = No : F.TxtAmount.Text = "600" : F.TxtInsNo.Text = "3"
            F.BtnSave.PerformClick() : Application.DoEvents()
            Assert.Single(Boxes.Texts)
            ' The button stays enabled after the failure, so the user can correct the entry and
            ' save again.
            Assert.True(F.BtnSave.Enabled)
            ' Editing the first, one month of its schedule is typed as 2031/13, which is no month: the save says so too.
            F.BtnUndo.PerformClick() : F.ShowConData(No)
            F.BtnEdit.PerformClick() : F.TxtAmount.Text = "1200"
            F.DataGridView2.Rows(1).Cells("MonthDate").Value = "2031/13"
            F.BtnSave.PerformClick() : Application.DoEvents()
            Assert.Equal(2, Boxes.Texts.Count)
            ' Neither failed save changed the details: the first loan's two schedule lines are all
            ' that is stored.
            Assert.Equal(2, CInt(Scalar(Con, "select count(*) from LoansDetails")))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub BounsOrder()
        Dim Con = LoginWithEmployee()
        Using Boxes As New MessageBoxes()
            Dim F As New FrmBounsOrder : F.Show() : Application.DoEvents()
            F.CmbEmpNo.SelectedValue = Emp : Application.DoEvents()
            F.BtnNew.PerformClick()
            ' The type list's index becomes the stored BonusType, 1 here.
            F.CmTypeLeave.SelectedIndex = 1 : F.TxtAmount.Text = "300"
            F.BtnSave.PerformClick() : Application.DoEvents()
            Assert.Empty(Boxes.Texts)
            Assert.Equal(300D, CDec(Scalar(Con, "select BonusAmount from BonusOrder where EmployeeCode='101' and BonusType=1")))
            Assert.Equal(1, F.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            ' Print the employee's orders (the options dialog's second choice); the preview is not printed.
            Boxes.Answer = DialogResult.No
            ' The dialog's choices and its print click run from the timer while the options dialog
            ' is modal.
            Using New DialogAnswer(Of FrmOptionsPrintSearch)(Sub(D)
                                                                 D.CmbTypeReport.SelectedIndex = 1
                                                                 D.CmTypeLeave.SelectedIndex = 1
                                                                 D.BtnPrint.PerformClick()
                                                             End Sub)
                F.BtnPrint.PerformClick() : Application.DoEvents()
            End Using
            Dim Doc = Report()
            Assert.EndsWith("RbtBounsOrderEng.rpt", Doc.FileName)
            ' The report is given a DataSet whose ViewBouns table holds the one saved bonus.
            Assert.Equal(300D, CDec(CType(Doc.DataSource, DataSet).Tables("ViewBouns").Rows.Cast(Of DataRow).Single()("BonusAmount")))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub BonusForAMonthAlreadyPaidIsRefused()
        Dim Con = LoginWithEmployee()
        ' This month's payslip of the employee is already posted.
        Run(Con, "Insert into PayRoll (EmployeeCode,PayRollDate) Values (@P0,@P1)", Emp, Now.ToString("yyyy/MM/") & Date.DaysInMonth(Now.Year, Now.Month))
        Using Boxes As New MessageBoxes()
            Dim F As New FrmBounsOrder : F.Show() : Application.DoEvents()
            F.CmbEmpNo.SelectedValue = Emp : Application.DoEvents()
            F.BtnNew.PerformClick()
            F.CmTypeLeave.SelectedIndex = 1 : F.TxtAmount.Text = "300" : F.ChkLeave.Checked = True
            F.BtnSave.PerformClick() : Application.DoEvents()
            Assert.Single(Boxes.Texts)
            ' The refusal shows one message and stores no bonus row.
            Assert.Equal(0, CInt(Scalar(Con, "select count(*) from BonusOrder")))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DiscounOrder()
        Dim Con = LoginWithEmployee()
        Using Boxes As New MessageBoxes()
            Dim F As New FrmDiscounOrder : F.Show() : Application.DoEvents()
            F.CmbEmpNo.SelectedValue = Emp : Application.DoEvents()
            F.BtnNew.PerformClick()
            ' Index 2 of the type list is stored as DeductionType 2.
            F.CmTypeLeave.SelectedIndex = 2 : F.TxtAmount.Text = "200"
            F.BtnSave.PerformClick() : Application.DoEvents()
            Assert.Empty(Boxes.Texts)
            Assert.Equal(200D, CDec(Scalar(Con, "select DeductionAmount from DeductionOrder where EmployeeCode='101' and DeductionType=2")))
            Assert.Equal(1, F.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            F.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The employee picks himself, gives his password and asks for leave from the 3rd to the 5th
    ''' of this month.
    ''' </summary>
    Private Sub AskLeave()
        Dim F As New FrmLeaveForms : F.Show() : Application.DoEvents()
        ' The password is typed with the employee picked, because the request forms keep New
        ' disabled without it.
        F.CmbEmpNo.SelectedValue = Emp : F.TxtPasswordNo.Text = "4321" : Application.DoEvents()
        F.BtnNew.PerformClick()
        Dim First As New Date(Now.Year, Now.Month, 1)
        ' AddDays(2) and AddDays(4) from the 1st give the 3rd and the 5th. Both ends count, so the
        ' leave is 3 days.
        F.DTLeaveStart.Value = First.AddDays(2) : F.DTPLeaveEnd.Value = First.AddDays(4)
        ' Index 1 becomes TypeLeaveID 1, the type the leave tests query.
        F.CmbTypeExit.SelectedIndex = 1
        F.BtnSave.PerformClick() : Application.DoEvents()
        Assert.Equal(1, F.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        F.Close()
    End Sub

    <Fact>
    Public Sub LeaveForms()
        Dim Con = LoginWithEmployee()
        Using Boxes As New MessageBoxes()
            AskLeave()
            Assert.Empty(Boxes.Texts)
            Assert.Equal(3.0, CDbl(Scalar(Con, "select CountDayLeave from LeaveOrder where EmployeeCode='101' and TypeLeaveID=1")))
        End Using
    End Sub

    <Fact>
    Public Sub ExitForms()
        Dim Con = LoginWithEmployee()
        Using Boxes As New MessageBoxes()
            Dim F As New FrmExitForms : F.Show() : Application.DoEvents()
            ' Choosing "Please select" among the names leaves the number list on "Please select" too.
            GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.CmbEmpName, {EventArgs.Empty})
            Assert.Equal(0, F.CmbEmpNo.SelectedIndex)
            F.CmbEmpNo.SelectedValue = Emp : F.TxtPasswordNo.Text = "4321" : Application.DoEvents()
            F.BtnNew.PerformClick()
            ' From 09:00 to 10:30 is 90 minutes.
            F.DTLeaveStart.Value = Today.AddHours(9) : F.DTPLeaveEnd.Value = Today.AddHours(10.5)
            F.CmbTypeExit.SelectedIndex = 1
            F.BtnSave.PerformClick() : Application.DoEvents()
            Assert.Empty(Boxes.Texts)
            Assert.Equal(90, CInt(Scalar(Con, "select NoMinutes from PermissionExit where EmployeeCode='101' and PermissionType=1")))
            Assert.Equal(1, F.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ExitFormsOnTheSecondCalendar()
        Dim Con = LoginWithEmployee()
        ' The other calendar setting shows the times as ss:mm:HH; the hours stay what was picked.
        Run(Con, "Update SettingSystem set TypeCalendarNo=1")
        Using Boxes As New MessageBoxes()
            Dim F As New FrmExitForms : F.Show() : Application.DoEvents()
            F.CmbEmpNo.SelectedValue = Emp : F.TxtPasswordNo.Text = "4321" : Application.DoEvents()
            F.BtnNew.PerformClick()
            F.DTLeaveStart.Value = Today.AddHours(9) : F.DTPLeaveEnd.Value = Today.AddHours(10.5)
            F.CmbTypeExit.SelectedIndex = 1
            F.BtnSave.PerformClick() : Application.DoEvents()
            Assert.Empty(Boxes.Texts)
            ' The times are stored in HH:mm:ss order whatever the display order, and the 90
            ' minutes come out the same.
            Assert.Equal({"09:00:00", "10:30:00", "90"}, {"FromTime", "ToTime", "NoMinutes"}.Select(Function(c) Scalar(Con, "select " & c & " from PermissionExit where EmployeeCode='101'").ToString))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub RequestFormsWaitForTheEmployeesPassword()
        Dim Con = LoginWithEmployee()
        Run(Con, "Insert into EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeenameE,GenderID,BranchID,DepartmentID,Status,HireDate,Passwords) Values ('102',N'موظف ثان','Second Employee',1,1,1,1,'2020/01/01','8765')")
        ' The same checks run on each form. Controls.Find searches nested containers, and F.Name
        ' tells which form failed.
        For Each F As Form In New List(Of Form) From {New FrmLoansForms, New FrmLeaveForms, New FrmExitForms}
            F.Show() : Application.DoEvents()
            Dim Ctl = Function(Name As String) F.Controls.Find(Name, True)(0)
            ' Picking the employee is not enough: New waits for his password, and picking another
            ' employee after it waits for that one's.
            CType(Ctl("CmbEmpNo"), ComboBox).SelectedValue = Emp : Application.DoEvents()
            ' Before the password is typed, New is disabled even with an employee picked.
            Assert.False(Ctl("BtnNew").Enabled, F.Name)
            Ctl("TxtPasswordNo").Text = "4321" : Application.DoEvents()
            Assert.True(Ctl("BtnNew").Enabled, F.Name)
            CType(Ctl("CmbEmpNo"), ComboBox).SelectedValue = "102" : Application.DoEvents()
            ' Switching to employee 102 after his colleague's password disables New again.
            Assert.False(Ctl("BtnNew").Enabled, F.Name)
            F.Close()
        Next
    End Sub

    <Fact>
    Public Sub RequestFormsStayLockedForAnEmployeeWithoutPassword()
        Dim Con = LoginWithEmployee()
        Run(Con, "Insert into EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeenameE,GenderID,BranchID,DepartmentID,Status,HireDate,Passwords) Values ('102',N'موظف ثان','Second Employee',1,1,1,1,'2020/01/01','')")
        For Each F As Form In New List(Of Form) From {New FrmLeaveForms, New FrmExitForms, New FrmLoansForms}
            F.Show() : Application.DoEvents()
            Dim Ctl = Function(Name As String) F.Controls.Find(Name, True)(0)
            ' Picking him after another employee's password clears the box; an empty box opens nothing.
            CType(Ctl("CmbEmpNo"), ComboBox).SelectedValue = Emp : Ctl("TxtPasswordNo").Text = "4321" : Application.DoEvents()
            ' Employee 102's stored password is empty, so nothing typed for him can enable New.
            CType(Ctl("CmbEmpNo"), ComboBox).SelectedValue = "102" : Application.DoEvents()
            Assert.False(Ctl("BtnNew").Enabled, F.Name)
            F.Close()
        Next
    End Sub

    <Fact>
    Public Sub LoansForms()
        Dim Con = LoginWithEmployee()
        Using Boxes As New MessageBoxes()
            Dim F As New FrmLoansForms : F.Show() : Application.DoEvents()
            F.CmbEmpNo.SelectedValue = Emp : F.TxtPasswordNo.Text = "4321" : Application.DoEvents()
            F.BtnNew.PerformClick()
            F.TxtAmount.Text = "600" : F.TxtInsNo.Text = "3"
            ' The end month is computed while the count is typed: 3 instalments end three months
            ' from today, shown as yyyy/MM.
            Assert.Equal(Today.AddMonths(3).ToString("yyyy/MM"), F.DTPLeaveEnd.Text)
            F.BtnSave.PerformClick() : Application.DoEvents()
            Assert.Empty(Boxes.Texts)
            ' LoansForms stores the requested total and the count; InstallmentIn=3 finds the row.
            Assert.Equal(600D, CDec(Scalar(Con, "select InstallmentAmount from LoansForms where EmployeeCode='101' and InstallmentIn=3")))
            Assert.Equal(1, F.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub LoanShownKeepsItsStartMonth()
        LoginWithEmployee()
        Using Boxes As New MessageBoxes()
            Dim F As New FrmLoans : F.Show() : Application.DoEvents()
            F.CmbEmpNo.SelectedValue = Emp : Application.DoEvents()
            F.BtnNew.PerformClick()
            Dim No = F.TxtOrderNo.Text
            F.DTADDMonth.Value = New Date(2031, 3, 1) : F.TxtAmount.Text = "1000" : F.TxtInsNo.Text = "2"
            F.BtnSave.PerformClick() : Application.DoEvents()
            ' A new loan starts this month; showing the saved one again, then editing it, rebuilds its schedule from March 2031.
            F.BtnNew.PerformClick() : F.ShowConData(No)
            F.BtnEdit.PerformClick() : F.TxtInsNo.Text = "4"
            ' After the edit to 4 instalments, the schedule's first month is still the stored
            ' March 2031 and not this month.
            Assert.Equal("2031/03", F.DataGridView2.Rows(0).Cells("MonthDate").Value.ToString)
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PayrollSettingMontly()
        Dim Con = LoginWithEmployee()
        ' The employee's contract, as the contracts card saves it.
        Run(Con, "Insert into Contracts (ContractID,EmployeeCode,BasicSalary,HousingAllow) Values (1,@P0,3000,500)", Emp)
        Using Boxes As New MessageBoxes()
            Dim F As New FrmPayrollSettingMontly : F.Show() : Application.DoEvents()
            ' Before posting, the form counts one employee and none posted.
            Assert.Equal("1", F.TxtCountNo.Text) : Assert.Equal("0", F.TxtPostNo.Text)
            F.BtnPost.PerformClick() : Application.DoEvents()
            Assert.Empty(Boxes.Texts)
            Assert.Equal("1", F.TxtPostNo.Text)
            ' TotalPay is basic plus housing: 3000 + 500 = 3500. The date filter accepts any day
            ' of this month.
            Assert.Equal(3500.0, CDbl(Scalar(Con, "select TotalPay from PayRoll where EmployeeCode='101' and PayRollDate like '" & Now.ToString("yyyy/MM") & "/%'")))
            ' Print opens the month's payroll statement.
            F.Btnprint.PerformClick() : Application.DoEvents()
            ' Print opens the statement as a separate form, found among the open forms.
            Dim Statement = Application.OpenForms.OfType(Of FrmPayrollStatments).Single()
            Assert.Equal(Emp, Statement.DGData.Rows(0).Cells("EmployeeCode").Value.ToString)
            Statement.Close()
            F.BtnDelete.PerformClick() : Application.DoEvents()
            ' Deleting from the setting form removes the posted payroll rows.
            Assert.Equal(0, CInt(Scalar(Con, "select count(*) from PayRoll")))
            F.Close()
        End Using
    End Sub

    ''' <summary>Posts this month's payroll on a new form and returns the message boxes it showed.</summary>
    Private Shared Function PostPayroll(Optional Bank As String = Nothing) As List(Of String)
        Using Boxes As New MessageBoxes()
            Dim F As New FrmPayrollSettingMontly : F.Show() : Application.DoEvents()
            ' The bank is picked only when a test passes one; otherwise the form's default stays.
            If Bank IsNot Nothing Then F.CmbBanck.SelectedValue = Bank
            F.BtnPost.PerformClick() : Application.DoEvents()
            F.Close()
            ' The texts of every message box shown while posting are returned for the caller to
            ' count.
            Return Boxes.Texts
        End Using
    End Function

    <Fact>
    Public Sub PayrollRunWithAnEmployeeWithoutHireDatePostsNothing()
        Dim Con = LoginWithEmployee()
        ' The second employee has no HireDate, and that one employee stops the whole run. One
        ' message is shown and not even employee 101 is posted.
        Run(Con, "Insert into EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeenameE,GenderID,BranchID,DepartmentID,Status,Passwords) Values ('102',N'موظف ثان','Second Employee',1,1,1,1,'8765')")
        Assert.Single(PostPayroll())
        Assert.Equal(0, CInt(Scalar(Con, "select count(*) from PayRoll")))
    End Sub

    <Fact>
    Public Sub PayrollThatTheDatabaseRefusesIsReported()
        Dim Con = LoginWithEmployee()
        ' A bank on a seventh-level account, whose number is beyond the payslip's whole-number bank column.
        Run(Con, "Insert into MainData (MDCode,MDCodeID,MBranchID,MName,MNameEng,MNotes,MFrmValue,MAccID) Values (4,3,1,N'بنك فرعي','Sub bank',N'1',0,N'110201010101')")
        ' Posting with this bank shows one message and stores no payslip.
        Assert.Single(PostPayroll("110201010101"))
        Assert.Equal(0, CInt(Scalar(Con, "select count(*) from PayRoll")))
    End Sub

    <Fact>
    Public Sub PayrollPostsTheLastMonthOfTheYear()
        Dim Con = LoginWithEmployee()
        ' The financial year is made to end with this month, so the payroll being posted falls in
        ' the year's last month.
        Run(Con, "Update FinancialYear set EndingFYGr=@P0", Now.ToString("yyyy/MM/") & Date.DaysInMonth(Now.Year, Now.Month))
        Assert.Empty(PostPayroll())
        Assert.Equal(1, CInt(Scalar(Con, "select count(*) from PayRoll")))
    End Sub

    <Fact>
    Public Sub PayrollOnTheSecondCalendarCountsThePaidLeave()
        Dim Con = LoginWithEmployee()
        Run(Con, "Update SettingSystem set TypeCalendarNo=1")
        ' A paid leave from the 3rd to the 5th of this month, its 100 paid with this month's salary.
        Dim First As New Date(Now.Year, Now.Month, 1)
        ' The leave is marked for payment with 100 paid from the 1st of this month. The payroll
        ' picks that amount up as the leave allowance.
        Run(Con, "Insert into LeaveOrder (LeaveOrderNo,EmployeeCode,TypeLeaveID,LeaveStart,LeaveEnd,CountDayLeave,ReDate,ChPayment,Amount,DateAddPayment) Values (1,@P0,1,@P1,@P2,3,@P3,1,100,@P4)",
            Emp, First.AddDays(2).ToString("yyyy/MM/dd"), First.AddDays(4).ToString("yyyy/MM/dd"), First.AddDays(5).ToString("yyyy/MM/dd"), First.ToString("yyyy/MM/dd"))
        Assert.Empty(PostPayroll())
        ' CDbl before ToString makes the stored numbers print as "3" and "100" whatever their
        ' column types.
        Assert.Equal({"3", "100"}, {"WorkDayNo", "AllowanceLeave"}.Select(Function(c) CDbl(Scalar(Con, "select " & c & " from PayRoll where EmployeeCode='101'")).ToString))
    End Sub

    <Fact>
    Public Sub ReportAttendanceAutomated()
        Dim Con = LoginWithEmployee()
        ' Two punches of the clock today, as the attendance import stores them.
        Dim Day As String = Today.ToString("yyyy/MM/dd")
        ' One punch in at 08:05 (Type 0) and one out at 16:10 (Type 1) on the same day.
        Run(Con, "Insert into AttendanceEmployessAutomated (EmployeeCode,DateInsert,TimeInsert,Type) Values (@P0,@P1,'08:05:00',0),(@P0,@P1,'16:10:00',1)", Emp, Day)
        Using Boxes As New MessageBoxes()
            Dim F As New FrmReportAttendanceAutomated : F.Show() : Application.DoEvents()
            F.CmbEmpNo.SelectedValue = Emp : F.DtOrderFrom.Value = Today : F.DtOrderTo.Value = Today
            ' BtnDetails fills the grid for the chosen employee and dates; the first row holds the
            ' day's punches.
            F.BtnDetails.PerformClick() : Application.DoEvents()
            Dim Row = F.DataGridView1.Rows(0)
            Assert.Equal("08:05:00", Row.Cells("Incom1").Value.ToString)
            Assert.Equal("16:10:00", Row.Cells("Outcom1").Value.ToString)
            F.BtnEdit.PerformClick() : F.BtnSave.PerformClick() : Application.DoEvents()
            Assert.Single(Boxes.Texts)
            ' The saved period value is the time between the punches: 16:10 - 08:05 = 8 h 05 min =
            ' 485 minutes.
            Assert.Equal(485, CInt(Scalar(Con, "select AveLeat from AttendanceEmployessPeriod where EmployeeCode='101' and TypePeriod=1")))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ReportAttendanceAutomatedRefusesATypedTimeThatIsNoTime()
        Dim Con = LoginWithEmployee()
        Dim Day As String = Today.ToString("yyyy/MM/dd")
        Run(Con, "Insert into AttendanceEmployessAutomated (EmployeeCode,DateInsert,TimeInsert,Type) Values (@P0,@P1,'08:05:00',0),(@P0,@P1,'16:10:00',1)", Emp, Day)
        Using Boxes As New MessageBoxes()
            Dim F As New FrmReportAttendanceAutomated : F.Show() : Application.DoEvents()
            F.CmbEmpNo.SelectedValue = Emp : F.DtOrderFrom.Value = Today : F.DtOrderTo.Value = Today
            F.BtnDetails.PerformClick() : Application.DoEvents()
            F.BtnEdit.PerformClick()
            Dim Grid = F.DataGridView1
            Grid.CurrentCell = Grid.Rows(0).Cells("Incom1") : Grid.BeginEdit(True)
            ' NotifyCurrentCellDirty marks the edit as pending, so leaving the cell validates the
            ' typed text.
            Grid.EditingControl.Text = "25:70:00" : Grid.NotifyCurrentCellDirty(True)
            ' Leaving the cell is refused, so the typed text never reaches the cell.
            Try
                ' When validation cancels, the grid cannot move its current cell and throws
                ' InvalidOperationException, which the test expects.
                Grid.CurrentCell = Grid.Rows(0).Cells("Outcom1")
            Catch ex As InvalidOperationException
            End Try
            Assert.Equal("Incom1", Grid.CurrentCell.OwningColumn.Name)
            ' CancelEdit drops the typed text, so EndEdit commits nothing and the cell keeps its
            ' loaded value.
            Grid.CancelEdit() : Grid.EndEdit()
            Assert.Equal("08:05:00", Grid.Rows(0).Cells("Incom1").Value.ToString)
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub StatusLeaveMonths()
        Dim Con = LoginWithEmployee()
        Using Boxes As New MessageBoxes()
            AskLeave()
            Dim F As New FrmStatusLeaveMonths : F.Show() : Application.DoEvents()
            ' Single picks the one grid row of the test employee among any others.
            Dim Row = F.DGData.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("EmployeeCode").Value.ToString = Emp)
            ' The requested 3rd to 5th are marked "@", and the days before and after are not.
            Assert.Equal({"@", "@", "@"}, {3, 4, 5}.Select(Function(d) Row.Cells("Day" & d).Value.ToString))
            Assert.DoesNotContain("@", {2, 6}.Select(Function(d) Row.Cells("Day" & d).Value.ToString))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EmployessMap()
        Dim Con = LoginWithEmployee()
        ' The department row is added for the employee's department before the map loads.
        Run(Con, "Insert into Departments (DepartmentID,DepartmentNameA,DepartmentNameE) Values (1,@P0,@P1)", "المبيعات", "Sales")
        Dim F As New FrmEmployessMap : F.Show() : Application.DoEvents()
        ' The employee's card is a button named by the employee code, looked up directly in Panel1
        ' without searching nested controls.
        Dim Card = CType(F.Panel1.Controls.Find(Emp, False).Single(), Button)
        Card.PerformClick() : Application.DoEvents()
        Dim Employee = Application.OpenForms.OfType(Of FrmEmployee).Single()
        ' Clicking the card opens the employee's own form, titled with the code and the English
        ' name.
        Assert.Equal(Emp & " - First Employee", Employee.Text)
        Employee.Close() : F.Close()
    End Sub
End Class
