''' <summary>
''' The program's main window: one menu per part, each item opening its form as an MDI child.
''' </summary>
Public Class FrmMain
    Inherits Form
    Friend WithEvents MainMenu As New MenuStrip
    Private Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' This is set only after a successful login, so closing from the login dialog writes no logout
    ''' record.
    ''' </summary>
    Private LoggedIn As Boolean = False
    ''' <summary>
    ''' The login dialog is created together with the main window and shown once, in Load.
    ''' </summary>
    Public ReadOnly Login As New FrmLogin

    Public Sub New()
        Text = "ERP"
        IsMdiContainer = True
        Size = New Size(1200, 850)
        WindowState = FormWindowState.Maximized
        MainMenuStrip = MainMenu
        Controls.Add(MainMenu)
        ' Each item gets a factory lambda rather than a form, so no form is built until it is
        ' clicked. Every click builds a new instance, so two clicks open two windows.
        Dim Acc = AddMenu("Accounting")
        ' Global makes the part's namespace resolve from the root rather than relative to this
        ' project's namespace.
        AddItem(Acc, "Receipt vouchers", Function() New Global.Accounting.FrmReceiptVouchers)
        AddItem(Acc, "Composite receipt vouchers", Function() New Global.Accounting.FrmReceiptVouchersComposite)
        AddItem(Acc, "Payment vouchers", Function() New Global.Accounting.FrmPaymentVouchers)
        AddItem(Acc, "Composite payment vouchers", Function() New Global.Accounting.FrmPaymentVouchersComposite)
        AddItem(Acc, "Discount vouchers", Function() New Global.Accounting.FrmDiscountVouchers)
        AddItem(Acc, "Bank deposits", Function() New Global.Accounting.FrmBankDeposits)
        AddItem(Acc, "Promissory vouchers", Function() New Global.Accounting.FrmPromissoryVouchers)
        AddItem(Acc, "Journal entries", Function() New Global.Accounting.FrmMovementsEntry)
        AddItem(Acc, "Fixed assets", Function() New Global.Accounting.FrmFxiedAsset)
        AddItem(Acc, "Opening balances", Function() New Global.Accounting.FrmOpeningBalance)
        AddItem(Acc, "Post documents", Function() New Global.Accounting.FrmPostDocumnets)
        AddItem(Acc, "Search documents", Function() New Global.Accounting.FrmSearchDocumnets)
        AddItem(Acc, "Company's linked accounts", Function() New Global.Accounting.FrmMainAccount)
        AddItem(Acc, "Chart of accounts", Function() New Global.Accounting.FrmTreeAccountSelect)
        AddItem(Acc, "Delete accounts", Function() New Global.Accounting.FrmTreeAccountDelete)
        AddItem(Acc, "Copy chart to a branch", Function() New Global.Accounting.FrmTreeAccountCopyBranch)
        AddItem(Acc, "Rebuild balances", Function() New Global.Accounting.FrmReportMentenChartAccount)
        AddItem(Acc, "Account ledger", Function() New Global.Accounting.FrmAccountLedger)
        AddItem(Acc, "Account ledger details", Function() New Global.Accounting.FrmAccountLedgerDetails)
        AddItem(Acc, "Fund balances", Function() New Global.Accounting.FrmAccountFundBalance)
        AddItem(Acc, "Account flow chart balances", Function() New Global.Accounting.FrmAccountFlowChartBalance)
        AddItem(Acc, "Main chart of accounts", Function() New Global.Accounting.FrmMainChartAccount)
        AddItem(Acc, "Movements balance", Function() New Global.Accounting.FrmMovementsBalance)
        AddItem(Acc, "Trial balance", Function() New Global.Accounting.FrmReviewsBalanceAccount)
        AddItem(Acc, "Trial balance of balances", Function() New Global.Accounting.FrmReviewsBalanceAccountBalance)
        AddItem(Acc, "Cash flow statement", Function() New Global.Accounting.FrmStatementFlowCash)
        AddItem(Acc, "Employees' accounts", Function() New Global.Accounting.FrmReportAccountEmployment)
        AddItem(Acc, "Cost centre balances", Function() New Global.Accounting.FrmReportOfBalanceCostCenter)
        AddItem(Acc, "Cost centre movements", Function() New Global.Accounting.FrmReportOfMovementCostCenter)
        AddItem(Acc, "Day book", Function() New Global.Accounting.FrmReportOfBookDayMovementsGaid)
        AddItem(Acc, "Journal movements", Function() New Global.Accounting.FrmReportOfMovementsGaid)
        AddItem(Acc, "Search journal entries", Function() New Global.Accounting.FrmReportOfSearchGaid)
        AddItem(Acc, "Cheques", Function() New Global.Accounting.FrmReportOfChecks)
        AddItem(Acc, "Composite bank deposits report", Function() New Global.Accounting.FrmReportOfDopsitBankComposite)
        AddItem(Acc, "Receipt vouchers report", Function() New Global.Accounting.FrmReportOfVouchersReceipt)
        AddItem(Acc, "Composite receipt vouchers report", Function() New Global.Accounting.FrmReportOfVouchersReceiptComposite)
        AddItem(Acc, "Payment vouchers report", Function() New Global.Accounting.FrmReportOfVouchersPayment)
        AddItem(Acc, "Composite payment vouchers report", Function() New Global.Accounting.FrmReportOfVouchersPaymentComposite)
        AddItem(Acc, "Discount vouchers report", Function() New Global.Accounting.FrmReportOfVouchersDiscount)
        AddItem(Acc, "Promissory vouchers report", Function() New Global.Accounting.FrmReportOfVouchersPromissory)
        AddItem(Acc, "Instalments report", Function() New Global.Accounting.FrmReportOfVouchersPromissoryInstall)
        AddItem(Acc, "Fixed assets report", Function() New Global.Accounting.FrmReportOfFexidAssets)
        AddItem(Acc, "Depreciation report", Function() New Global.Accounting.FrmReportOfDeprationFexidAssets)
        AddItem(Acc, "Disposed assets depreciation report", Function() New Global.Accounting.FrmReportOfDeprationFexidAssetsRemove)
        AddItem(Acc, "Tax movements", Function() New Global.Accounting.FrmReportOfMovementTax)
        AddItem(Acc, "Tax book", Function() New Global.Accounting.FrmReportTaxBook)
        Dim Bas = AddMenu("Basic data")
        AddItem(Bas, "Branches", Function() New Global.BasicData.FrmBranches)
        AddItem(Bas, "Banks and cash", Function() New Global.BasicData.FrmBanksCash)
        AddItem(Bas, "Asset groups", Function() New Global.BasicData.FrmGroupsAsset)
        AddItem(Bas, "Countries", Function() New Global.BasicData.FrmCountries)
        AddItem(Bas, "Cities", Function() New Global.BasicData.FrmCitys)
        AddItem(Bas, "Departments", Function() New Global.BasicData.FrmDepartment)
        AddItem(Bas, "Jobs", Function() New Global.BasicData.FrmJobsNoEmp)
        AddItem(Bas, "Employee statuses", Function() New Global.BasicData.FrmEmpStatus)
        AddItem(Bas, "Professions", Function() New Global.BasicData.FrmProfessions)
        AddItem(Bas, "Qualifications", Function() New Global.BasicData.FrmQualification)
        AddItem(Bas, "Loans", Function() New Global.BasicData.FrmLoans)
        AddItem(Bas, "Bonus orders", Function() New Global.BasicData.FrmBounsOrder)
        AddItem(Bas, "Deduction orders", Function() New Global.BasicData.FrmDiscounOrder)
        AddItem(Bas, "Leave requests", Function() New Global.BasicData.FrmLeaveForms)
        AddItem(Bas, "Exit requests", Function() New Global.BasicData.FrmExitForms)
        AddItem(Bas, "Loan requests", Function() New Global.BasicData.FrmLoansForms)
        AddItem(Bas, "Monthly payroll", Function() New Global.BasicData.FrmPayrollSettingMontly)
        AddItem(Bas, "Attendance report", Function() New Global.BasicData.FrmReportAttendanceAutomated)
        AddItem(Bas, "Monthly leave status", Function() New Global.BasicData.FrmStatusLeaveMonths)
        AddItem(Bas, "Employees map", Function() New Global.BasicData.FrmEmployessMap)
        AddItem(Bas, "Data counts", Function() New Global.BasicData.FrmCountAllData)
        AddItem(Bas, "Transfer data", Function() New Global.BasicData.FrmTransferAllData)
        AddItem(Bas, "Users' transactions", Function() New Global.BasicData.FrmReportOfAllTransUser)
        AddItem(Bas, "Current users", Function() New Global.BasicData.FrmCurrentUsers)
        AddItem(Bas, "Cost centre tree", Function() New Global.BasicData.FrmTreeCostCenter)
        Dim Rep = AddMenu("Reports")
        AddItem(Rep, "Monthly figures of a branch", Function() New Global.ValviLia.FrmReportReservations)
        Dim Syn = AddMenu("Data synchronization")
        AddItem(Syn, "Synchronization", Function() New Global.Data_Synchronization.FrmSynchronization)
        Dim Fil = AddMenu("Files manager")
        AddItem(Fil, "Backup and restore", Function() New Global.FilesManager.FrmBackupRestor)
        AddItem(Fil, "Users and permissions", Function() New Global.FilesManager.FrmPermissionsUsers)
        AddItem(Fil, "User groups", Function() New Global.FilesManager.FrmUsersGroups)
        AddItem(Fil, "New financial year", Function() New Global.FilesManager.FrmStartCloseFinancialYearInformation)
        AddItem(Fil, "Bulk maintenance", Function() New Global.FilesManager.FrmUpdateSetting)
        AddItem(Fil, "Import attendance", Function() New Global.FilesManager.FrmAttendanceNotes)
        AddItem(Fil, "Purge documents", Function() New Global.FilesManager.FrmReportOfDeleteDoc)
        Dim Set1 = AddMenu("Settings")
        ' The settings forms are named without a namespace, so they resolve in this project.
        AddItem(Set1, "Printers", Function() New FrmPrintes)
        AddItem(Set1, "System options", Function() New FrmOptionsSystem)
        AddItem(Set1, "Colours", Function() New FrmColorSetting)
        AddItem(Set1, "E-mail", Function() New FrmEmail_Task)
        AddItem(Set1, "SMS and e-mail tasks", Function() New FrmSMS_Email_Task)
        AddItem(Set1, "Send SMS", Function() New FrmSendSMS)
        AddItem(Set1, "Events", Function() New FrmCalEvent)
        AddItem(Set1, "Report designs", Function() New FrmReportDesign)
        AddItem(Set1, "Cheque print list", Function() New FrmReportPrintCheck)
        AddItem(Set1, "Activation", Function() New FrmRegisteration)
        ' Logout is a top-level item with no dropdown. Its click closes the main window, which
        ' raises FormClosed and records the logout.
        Dim Logout = MainMenu.Items.Add("Logout")
        AddHandler Logout.Click, Sub() Close()
    End Sub

    ''' <summary>
    ''' The menu is returned so that AddItem can add its entries to it.
    ''' </summary>
    Private Function AddMenu(ByVal Title As String) As ToolStripMenuItem
        Dim Mnu As New ToolStripMenuItem(Title)
        MainMenu.Items.Add(Mnu)
        Return Mnu
    End Function

    Private Sub AddItem(ByVal Mnu As ToolStripMenuItem, ByVal Title As String, ByVal Create As Func(Of Form))
        Dim Item = Mnu.DropDownItems.Add(Title)
        ' Create runs inside the click handler, once per click, and its form goes straight to
        ' OpenChild.
        AddHandler Item.Click, Sub() OpenChild(Create())
    End Sub

    ''' <summary>
    ''' Shows a part's form inside the main window.
    ''' </summary>
    Public Sub OpenChild(ByVal Frm As Form)
        ' MdiParent is set before Show so the form opens inside the main window instead of as a
        ' separate top-level window.
        Frm.MdiParent = Me
        Frm.Show()
    End Sub

    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The login runs modally before the main window appears. Any result other than OK, whether
        ' from Cancel or the close box, closes the program's main window.
        If Login.ShowDialog() <> DialogResult.OK Then
            Close()
            Return
        End If
        LoggedIn = True
        ' The record uses the module values UserLoginID and BranchID as they stand after the
        ' dialog returned; the third argument is 0 here and 2 in the matching logout call.
        Clsmain.SaveAllTransfer("تسجيل دخول", -1, 0, UserLoginID, BranchID)
    End Sub

    Private Sub FrmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The logout record is written only when a login succeeded, mirroring the login record
        ' written in Load.
        If LoggedIn Then Clsmain.SaveAllTransfer("تسجيل خروج", -1, 2, UserLoginID, BranchID)
    End Sub
End Class
