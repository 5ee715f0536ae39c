Option Strict Off
Option Explicit On

Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableBranchsAndWarehouse = CType(MyBase.Tables("BranchsAndWarehouse"),BranchsAndWarehouseDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBranchsAndWarehouse) Is Nothing) Then
                Me.tableBranchsAndWarehouse.InitVars
            End If
        End If
        Me.tableViewCompanyData = CType(MyBase.Tables("ViewCompanyData"),ViewCompanyDataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewCompanyData) Is Nothing) Then
                Me.tableViewCompanyData.InitVars
            End If
        End If
        Me.tableViewSumQuantityItems = CType(MyBase.Tables("ViewSumQuantityItems"),ViewSumQuantityItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewSumQuantityItems) Is Nothing) Then
                Me.tableViewSumQuantityItems.InitVars
            End If
        End If
        Me.tableViewSalesPriceItems = CType(MyBase.Tables("ViewSalesPriceItems"),ViewSalesPriceItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewSalesPriceItems) Is Nothing) Then
                Me.tableViewSalesPriceItems.InitVars
            End If
        End If
        Me.tableViewItemsRequiredQuantity = CType(MyBase.Tables("ViewItemsRequiredQuantity"),ViewItemsRequiredQuantityDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewItemsRequiredQuantity) Is Nothing) Then
                Me.tableViewItemsRequiredQuantity.InitVars
            End If
        End If
        Me.tableUsersData = CType(MyBase.Tables("UsersData"),UsersDataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUsersData) Is Nothing) Then
                Me.tableUsersData.InitVars
            End If
        End If
        Me.tableViewMainData = CType(MyBase.Tables("ViewMainData"),ViewMainDataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewMainData) Is Nothing) Then
                Me.tableViewMainData.InitVars
            End If
        End If
        Me.tableViewMovementsItems = CType(MyBase.Tables("ViewMovementsItems"),ViewMovementsItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewMovementsItems) Is Nothing) Then
                Me.tableViewMovementsItems.InitVars
            End If
        End If
        Me.tableAccountBalance = CType(MyBase.Tables("AccountBalance"),AccountBalanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccountBalance) Is Nothing) Then
                Me.tableAccountBalance.InitVars
            End If
        End If
        Me.tableTreeAccount = CType(MyBase.Tables("TreeAccount"),TreeAccountDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTreeAccount) Is Nothing) Then
                Me.tableTreeAccount.InitVars
            End If
        End If
        Me.tableViewMovementsEntry = CType(MyBase.Tables("ViewMovementsEntry"),ViewMovementsEntryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewMovementsEntry) Is Nothing) Then
                Me.tableViewMovementsEntry.InitVars
            End If
        End If
        Me.tableViewChartOfAccount = CType(MyBase.Tables("ViewChartOfAccount"),ViewChartOfAccountDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewChartOfAccount) Is Nothing) Then
                Me.tableViewChartOfAccount.InitVars
            End If
        End If
        Me.tableViewAllVouchers = CType(MyBase.Tables("ViewAllVouchers"),ViewAllVouchersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAllVouchers) Is Nothing) Then
                Me.tableViewAllVouchers.InitVars
            End If
        End If
        Me.tableViewDebitOrCredit = CType(MyBase.Tables("ViewDebitOrCredit"),ViewDebitOrCreditDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewDebitOrCredit) Is Nothing) Then
                Me.tableViewDebitOrCredit.InitVars
            End If
        End If
        Me.tableViewTradingAccount = CType(MyBase.Tables("ViewTradingAccount"),ViewTradingAccountDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewTradingAccount) Is Nothing) Then
                Me.tableViewTradingAccount.InitVars
            End If
        End If
        Me.tableViewDueDate = CType(MyBase.Tables("ViewDueDate"),ViewDueDateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewDueDate) Is Nothing) Then
                Me.tableViewDueDate.InitVars
            End If
        End If
        Me.tableViewReivewBalance = CType(MyBase.Tables("ViewReivewBalance"),ViewReivewBalanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewReivewBalance) Is Nothing) Then
                Me.tableViewReivewBalance.InitVars
            End If
        End If
        Me.tableViewGaidEntry = CType(MyBase.Tables("ViewGaidEntry"),ViewGaidEntryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewGaidEntry) Is Nothing) Then
                Me.tableViewGaidEntry.InitVars
            End If
        End If
        Me.tableInventoryOfCash1 = CType(MyBase.Tables("InventoryOfCash1"),InventoryOfCash1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableInventoryOfCash1) Is Nothing) Then
                Me.tableInventoryOfCash1.InitVars
            End If
        End If
        Me.tableInventoryOfChecks1 = CType(MyBase.Tables("InventoryOfChecks1"),InventoryOfChecks1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableInventoryOfChecks1) Is Nothing) Then
                Me.tableInventoryOfChecks1.InitVars
            End If
        End If
        Me.tableItems = CType(MyBase.Tables("Items"),ItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableItems) Is Nothing) Then
                Me.tableItems.InitVars
            End If
        End If
        Me.tableViewMovmentItems = CType(MyBase.Tables("ViewMovmentItems"),ViewMovmentItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewMovmentItems) Is Nothing) Then
                Me.tableViewMovmentItems.InitVars
            End If
        End If
        Me.tableViewBalanceCostCenter = CType(MyBase.Tables("ViewBalanceCostCenter"),ViewBalanceCostCenterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewBalanceCostCenter) Is Nothing) Then
                Me.tableViewBalanceCostCenter.InitVars
            End If
        End If
        Me.tableViewBalanceCostCenterDet = CType(MyBase.Tables("ViewBalanceCostCenterDet"),ViewBalanceCostCenterDetDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewBalanceCostCenterDet) Is Nothing) Then
                Me.tableViewBalanceCostCenterDet.InitVars
            End If
        End If
        Me.tableViewChartOfAccountCustomer = CType(MyBase.Tables("ViewChartOfAccountCustomer"),ViewChartOfAccountCustomerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewChartOfAccountCustomer) Is Nothing) Then
                Me.tableViewChartOfAccountCustomer.InitVars
            End If
        End If
        Me.tableViewStatmentsBalance = CType(MyBase.Tables("ViewStatmentsBalance"),ViewStatmentsBalanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewStatmentsBalance) Is Nothing) Then
                Me.tableViewStatmentsBalance.InitVars
            End If
        End If
        Me.tableSalesmanMovementSalesCom = CType(MyBase.Tables("SalesmanMovementSalesCom"),SalesmanMovementSalesComDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSalesmanMovementSalesCom) Is Nothing) Then
                Me.tableSalesmanMovementSalesCom.InitVars
            End If
        End If
        Me.tableViewalesmanBalanceCom = CType(MyBase.Tables("ViewalesmanBalanceCom"),ViewalesmanBalanceComDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewalesmanBalanceCom) Is Nothing) Then
                Me.tableViewalesmanBalanceCom.InitVars
            End If
        End If
        Me.tableViewItemsMove = CType(MyBase.Tables("ViewItemsMove"),ViewItemsMoveDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewItemsMove) Is Nothing) Then
                Me.tableViewItemsMove.InitVars
            End If
        End If
        Me.tableViewItemsMoveSalesman = CType(MyBase.Tables("ViewItemsMoveSalesman"),ViewItemsMoveSalesmanDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewItemsMoveSalesman) Is Nothing) Then
                Me.tableViewItemsMoveSalesman.InitVars
            End If
        End If
        Me.tableViewItemsMove1 = CType(MyBase.Tables("ViewItemsMove1"),ViewItemsMove1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewItemsMove1) Is Nothing) Then
                Me.tableViewItemsMove1.InitVars
            End If
        End If
        Me.tableEViewMovementItems = CType(MyBase.Tables("EViewMovementItems"),EViewMovementItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEViewMovementItems) Is Nothing) Then
                Me.tableEViewMovementItems.InitVars
            End If
        End If
        Me.tableViewAllTranUser = CType(MyBase.Tables("ViewAllTranUser"),ViewAllTranUserDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAllTranUser) Is Nothing) Then
                Me.tableViewAllTranUser.InitVars
            End If
        End If
        Me.tableViewProfitISalesman = CType(MyBase.Tables("ViewProfitISalesman"),ViewProfitISalesmanDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewProfitISalesman) Is Nothing) Then
                Me.tableViewProfitISalesman.InitVars
            End If
        End If
        Me.tableViewItems = CType(MyBase.Tables("ViewItems"),ViewItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewItems) Is Nothing) Then
                Me.tableViewItems.InitVars
            End If
        End If
        Me.tableViewMovementsItemsProfit = CType(MyBase.Tables("ViewMovementsItemsProfit"),ViewMovementsItemsProfitDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewMovementsItemsProfit) Is Nothing) Then
                Me.tableViewMovementsItemsProfit.InitVars
            End If
        End If
        Me.tableView_FexidAsstes = CType(MyBase.Tables("View_FexidAsstes"),View_FexidAsstesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableView_FexidAsstes) Is Nothing) Then
                Me.tableView_FexidAsstes.InitVars
            End If
        End If
        Me.tableView_FexidAsstesDep = CType(MyBase.Tables("View_FexidAsstesDep"),View_FexidAsstesDepDataTable)
        If (initTable = true) Then
            If (Not (Me.tableView_FexidAsstesDep) Is Nothing) Then
                Me.tableView_FexidAsstesDep.InitVars
            End If
        End If
        Me.tableMovementBalance = CType(MyBase.Tables("MovementBalance"),MovementBalanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMovementBalance) Is Nothing) Then
                Me.tableMovementBalance.InitVars
            End If
        End If
        Me.tableViewAllInvoice_InvoiceDetails = CType(MyBase.Tables("ViewAllInvoice_InvoiceDetails"),ViewAllInvoice_InvoiceDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAllInvoice_InvoiceDetails) Is Nothing) Then
                Me.tableViewAllInvoice_InvoiceDetails.InitVars
            End If
        End If
        Me.tableAllInvoicesDetailsPayment = CType(MyBase.Tables("AllInvoicesDetailsPayment"),AllInvoicesDetailsPaymentDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAllInvoicesDetailsPayment) Is Nothing) Then
                Me.tableAllInvoicesDetailsPayment.InitVars
            End If
        End If
        Me.tableCustomersPoints = CType(MyBase.Tables("CustomersPoints"),CustomersPointsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCustomersPoints) Is Nothing) Then
                Me.tableCustomersPoints.InitVars
            End If
        End If
        Me.tableViewIndexOfItems = CType(MyBase.Tables("ViewIndexOfItems"),ViewIndexOfItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewIndexOfItems) Is Nothing) Then
                Me.tableViewIndexOfItems.InitVars
            End If
        End If
        Me.tableCostProduction = CType(MyBase.Tables("CostProduction"),CostProductionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCostProduction) Is Nothing) Then
                Me.tableCostProduction.InitVars
            End If
        End If
        Me.tableView_ItemsProductionUnit = CType(MyBase.Tables("View_ItemsProductionUnit"),View_ItemsProductionUnitDataTable)
        If (initTable = true) Then
            If (Not (Me.tableView_ItemsProductionUnit) Is Nothing) Then
                Me.tableView_ItemsProductionUnit.InitVars
            End If
        End If
        Me.tableViewAllInvoice_InvoiceDetailsProduction = CType(MyBase.Tables("ViewAllInvoice_InvoiceDetailsProduction"),ViewAllInvoice_InvoiceDetailsProductionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAllInvoice_InvoiceDetailsProduction) Is Nothing) Then
                Me.tableViewAllInvoice_InvoiceDetailsProduction.InitVars
            End If
        End If
        Me.tableCostProductionE = CType(MyBase.Tables("CostProductionE"),CostProductionEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCostProductionE) Is Nothing) Then
                Me.tableCostProductionE.InitVars
            End If
        End If
        Me.tableViewPrintCustomerProvider = CType(MyBase.Tables("ViewPrintCustomerProvider"),ViewPrintCustomerProviderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewPrintCustomerProvider) Is Nothing) Then
                Me.tableViewPrintCustomerProvider.InitVars
            End If
        End If
        Me.tableViewAllInvoice_InvoiceDetailsBranches = CType(MyBase.Tables("ViewAllInvoice_InvoiceDetailsBranches"),ViewAllInvoice_InvoiceDetailsBranchesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAllInvoice_InvoiceDetailsBranches) Is Nothing) Then
                Me.tableViewAllInvoice_InvoiceDetailsBranches.InitVars
            End If
        End If
        Me.tableDistributionExpenses = CType(MyBase.Tables("DistributionExpenses"),DistributionExpensesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDistributionExpenses) Is Nothing) Then
                Me.tableDistributionExpenses.InitVars
            End If
        End If
        Me.tableView_ExpensesInvoiceProduction = CType(MyBase.Tables("View_ExpensesInvoiceProduction"),View_ExpensesInvoiceProductionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableView_ExpensesInvoiceProduction) Is Nothing) Then
                Me.tableView_ExpensesInvoiceProduction.InitVars
            End If
        End If
        Me.tableViewAllInvoice = CType(MyBase.Tables("ViewAllInvoice"),ViewAllInvoiceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAllInvoice) Is Nothing) Then
                Me.tableViewAllInvoice.InitVars
            End If
        End If
        Me.tableViewAllVouchers_VouchersDetails = CType(MyBase.Tables("ViewAllVouchers_VouchersDetails"),ViewAllVouchers_VouchersDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAllVouchers_VouchersDetails) Is Nothing) Then
                Me.tableViewAllVouchers_VouchersDetails.InitVars
            End If
        End If
        Me.tableView_PostDocment = CType(MyBase.Tables("View_PostDocment"),View_PostDocmentDataTable)
        If (initTable = true) Then
            If (Not (Me.tableView_PostDocment) Is Nothing) Then
                Me.tableView_PostDocment.InitVars
            End If
        End If
        Me.tableViewMovementItemsR = CType(MyBase.Tables("ViewMovementItemsR"),ViewMovementItemsRDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewMovementItemsR) Is Nothing) Then
                Me.tableViewMovementItemsR.InitVars
            End If
        End If
        Me.tableSalesmanMovementSales = CType(MyBase.Tables("SalesmanMovementSales"),SalesmanMovementSalesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSalesmanMovementSales) Is Nothing) Then
                Me.tableSalesmanMovementSales.InitVars
            End If
        End If
        Me.tableItemMovementOnly = CType(MyBase.Tables("ItemMovementOnly"),ItemMovementOnlyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableItemMovementOnly) Is Nothing) Then
                Me.tableItemMovementOnly.InitVars
            End If
        End If
        Me.tableViewPrintSalesmen = CType(MyBase.Tables("ViewPrintSalesmen"),ViewPrintSalesmenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewPrintSalesmen) Is Nothing) Then
                Me.tableViewPrintSalesmen.InitVars
            End If
        End If
        Me.tableViewEmployees = CType(MyBase.Tables("ViewEmployees"),ViewEmployeesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewEmployees) Is Nothing) Then
                Me.tableViewEmployees.InitVars
            End If
        End If
        Me.tableViewProfitItems = CType(MyBase.Tables("ViewProfitItems"),ViewProfitItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewProfitItems) Is Nothing) Then
                Me.tableViewProfitItems.InitVars
            End If
        End If
        Me.tableMovementCash = CType(MyBase.Tables("MovementCash"),MovementCashDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMovementCash) Is Nothing) Then
                Me.tableMovementCash.InitVars
            End If
        End If
        Me.tableViewalesmanBalance = CType(MyBase.Tables("ViewalesmanBalance"),ViewalesmanBalanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewalesmanBalance) Is Nothing) Then
                Me.tableViewalesmanBalance.InitVars
            End If
        End If
        Me.tableViewChartOfAccountEmp = CType(MyBase.Tables("ViewChartOfAccountEmp"),ViewChartOfAccountEmpDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewChartOfAccountEmp) Is Nothing) Then
                Me.tableViewChartOfAccountEmp.InitVars
            End If
        End If
        Me.relationFK_AccountBalance_TreeAccount = Me.Relations("FK_AccountBalance_TreeAccount")
        Me.relationFK_ExpensesProduction_CostProduction = Me.Relations("FK_ExpensesProduction_CostProduction")
        Me.relationFK_DistributionExpenses_CostProduction = Me.Relations("FK_DistributionExpenses_CostProduction")
        Me.relationFK_BranchsAndWarehouse_TreeAccount = Me.Relations("FK_BranchsAndWarehouse_TreeAccount")
        Me.relationFK_CostProduction_TreeAccount = Me.Relations("FK_CostProduction_TreeAccount")
    End Sub
    
End Class
