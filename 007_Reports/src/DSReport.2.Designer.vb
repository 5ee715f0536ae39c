Option Strict Off
Option Explicit On

Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("BranchsAndWarehouse")) Is Nothing) Then
                MyBase.Tables.Add(New BranchsAndWarehouseDataTable(ds.Tables("BranchsAndWarehouse")))
            End If
            If (Not (ds.Tables("ViewCompanyData")) Is Nothing) Then
                MyBase.Tables.Add(New ViewCompanyDataDataTable(ds.Tables("ViewCompanyData")))
            End If
            If (Not (ds.Tables("ViewSumQuantityItems")) Is Nothing) Then
                MyBase.Tables.Add(New ViewSumQuantityItemsDataTable(ds.Tables("ViewSumQuantityItems")))
            End If
            If (Not (ds.Tables("ViewSalesPriceItems")) Is Nothing) Then
                MyBase.Tables.Add(New ViewSalesPriceItemsDataTable(ds.Tables("ViewSalesPriceItems")))
            End If
            If (Not (ds.Tables("ViewItemsRequiredQuantity")) Is Nothing) Then
                MyBase.Tables.Add(New ViewItemsRequiredQuantityDataTable(ds.Tables("ViewItemsRequiredQuantity")))
            End If
            If (Not (ds.Tables("UsersData")) Is Nothing) Then
                MyBase.Tables.Add(New UsersDataDataTable(ds.Tables("UsersData")))
            End If
            If (Not (ds.Tables("ViewMainData")) Is Nothing) Then
                MyBase.Tables.Add(New ViewMainDataDataTable(ds.Tables("ViewMainData")))
            End If
            If (Not (ds.Tables("ViewMovementsItems")) Is Nothing) Then
                MyBase.Tables.Add(New ViewMovementsItemsDataTable(ds.Tables("ViewMovementsItems")))
            End If
            If (Not (ds.Tables("AccountBalance")) Is Nothing) Then
                MyBase.Tables.Add(New AccountBalanceDataTable(ds.Tables("AccountBalance")))
            End If
            If (Not (ds.Tables("TreeAccount")) Is Nothing) Then
                MyBase.Tables.Add(New TreeAccountDataTable(ds.Tables("TreeAccount")))
            End If
            If (Not (ds.Tables("ViewMovementsEntry")) Is Nothing) Then
                MyBase.Tables.Add(New ViewMovementsEntryDataTable(ds.Tables("ViewMovementsEntry")))
            End If
            If (Not (ds.Tables("ViewChartOfAccount")) Is Nothing) Then
                MyBase.Tables.Add(New ViewChartOfAccountDataTable(ds.Tables("ViewChartOfAccount")))
            End If
            If (Not (ds.Tables("ViewAllVouchers")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAllVouchersDataTable(ds.Tables("ViewAllVouchers")))
            End If
            If (Not (ds.Tables("ViewDebitOrCredit")) Is Nothing) Then
                MyBase.Tables.Add(New ViewDebitOrCreditDataTable(ds.Tables("ViewDebitOrCredit")))
            End If
            If (Not (ds.Tables("ViewTradingAccount")) Is Nothing) Then
                MyBase.Tables.Add(New ViewTradingAccountDataTable(ds.Tables("ViewTradingAccount")))
            End If
            If (Not (ds.Tables("ViewDueDate")) Is Nothing) Then
                MyBase.Tables.Add(New ViewDueDateDataTable(ds.Tables("ViewDueDate")))
            End If
            If (Not (ds.Tables("ViewReivewBalance")) Is Nothing) Then
                MyBase.Tables.Add(New ViewReivewBalanceDataTable(ds.Tables("ViewReivewBalance")))
            End If
            If (Not (ds.Tables("ViewGaidEntry")) Is Nothing) Then
                MyBase.Tables.Add(New ViewGaidEntryDataTable(ds.Tables("ViewGaidEntry")))
            End If
            If (Not (ds.Tables("InventoryOfCash1")) Is Nothing) Then
                MyBase.Tables.Add(New InventoryOfCash1DataTable(ds.Tables("InventoryOfCash1")))
            End If
            If (Not (ds.Tables("InventoryOfChecks1")) Is Nothing) Then
                MyBase.Tables.Add(New InventoryOfChecks1DataTable(ds.Tables("InventoryOfChecks1")))
            End If
            If (Not (ds.Tables("Items")) Is Nothing) Then
                MyBase.Tables.Add(New ItemsDataTable(ds.Tables("Items")))
            End If
            If (Not (ds.Tables("ViewMovmentItems")) Is Nothing) Then
                MyBase.Tables.Add(New ViewMovmentItemsDataTable(ds.Tables("ViewMovmentItems")))
            End If
            If (Not (ds.Tables("ViewBalanceCostCenter")) Is Nothing) Then
                MyBase.Tables.Add(New ViewBalanceCostCenterDataTable(ds.Tables("ViewBalanceCostCenter")))
            End If
            If (Not (ds.Tables("ViewBalanceCostCenterDet")) Is Nothing) Then
                MyBase.Tables.Add(New ViewBalanceCostCenterDetDataTable(ds.Tables("ViewBalanceCostCenterDet")))
            End If
            If (Not (ds.Tables("ViewChartOfAccountCustomer")) Is Nothing) Then
                MyBase.Tables.Add(New ViewChartOfAccountCustomerDataTable(ds.Tables("ViewChartOfAccountCustomer")))
            End If
            If (Not (ds.Tables("ViewStatmentsBalance")) Is Nothing) Then
                MyBase.Tables.Add(New ViewStatmentsBalanceDataTable(ds.Tables("ViewStatmentsBalance")))
            End If
            If (Not (ds.Tables("SalesmanMovementSalesCom")) Is Nothing) Then
                MyBase.Tables.Add(New SalesmanMovementSalesComDataTable(ds.Tables("SalesmanMovementSalesCom")))
            End If
            If (Not (ds.Tables("ViewalesmanBalanceCom")) Is Nothing) Then
                MyBase.Tables.Add(New ViewalesmanBalanceComDataTable(ds.Tables("ViewalesmanBalanceCom")))
            End If
            If (Not (ds.Tables("ViewItemsMove")) Is Nothing) Then
                MyBase.Tables.Add(New ViewItemsMoveDataTable(ds.Tables("ViewItemsMove")))
            End If
            If (Not (ds.Tables("ViewItemsMoveSalesman")) Is Nothing) Then
                MyBase.Tables.Add(New ViewItemsMoveSalesmanDataTable(ds.Tables("ViewItemsMoveSalesman")))
            End If
            If (Not (ds.Tables("ViewItemsMove1")) Is Nothing) Then
                MyBase.Tables.Add(New ViewItemsMove1DataTable(ds.Tables("ViewItemsMove1")))
            End If
            If (Not (ds.Tables("EViewMovementItems")) Is Nothing) Then
                MyBase.Tables.Add(New EViewMovementItemsDataTable(ds.Tables("EViewMovementItems")))
            End If
            If (Not (ds.Tables("ViewAllTranUser")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAllTranUserDataTable(ds.Tables("ViewAllTranUser")))
            End If
            If (Not (ds.Tables("ViewProfitISalesman")) Is Nothing) Then
                MyBase.Tables.Add(New ViewProfitISalesmanDataTable(ds.Tables("ViewProfitISalesman")))
            End If
            If (Not (ds.Tables("ViewItems")) Is Nothing) Then
                MyBase.Tables.Add(New ViewItemsDataTable(ds.Tables("ViewItems")))
            End If
            If (Not (ds.Tables("ViewMovementsItemsProfit")) Is Nothing) Then
                MyBase.Tables.Add(New ViewMovementsItemsProfitDataTable(ds.Tables("ViewMovementsItemsProfit")))
            End If
            If (Not (ds.Tables("View_FexidAsstes")) Is Nothing) Then
                MyBase.Tables.Add(New View_FexidAsstesDataTable(ds.Tables("View_FexidAsstes")))
            End If
            If (Not (ds.Tables("View_FexidAsstesDep")) Is Nothing) Then
                MyBase.Tables.Add(New View_FexidAsstesDepDataTable(ds.Tables("View_FexidAsstesDep")))
            End If
            If (Not (ds.Tables("MovementBalance")) Is Nothing) Then
                MyBase.Tables.Add(New MovementBalanceDataTable(ds.Tables("MovementBalance")))
            End If
            If (Not (ds.Tables("ViewAllInvoice_InvoiceDetails")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAllInvoice_InvoiceDetailsDataTable(ds.Tables("ViewAllInvoice_InvoiceDetails")))
            End If
            If (Not (ds.Tables("AllInvoicesDetailsPayment")) Is Nothing) Then
                MyBase.Tables.Add(New AllInvoicesDetailsPaymentDataTable(ds.Tables("AllInvoicesDetailsPayment")))
            End If
            If (Not (ds.Tables("CustomersPoints")) Is Nothing) Then
                MyBase.Tables.Add(New CustomersPointsDataTable(ds.Tables("CustomersPoints")))
            End If
            If (Not (ds.Tables("ViewIndexOfItems")) Is Nothing) Then
                MyBase.Tables.Add(New ViewIndexOfItemsDataTable(ds.Tables("ViewIndexOfItems")))
            End If
            If (Not (ds.Tables("CostProduction")) Is Nothing) Then
                MyBase.Tables.Add(New CostProductionDataTable(ds.Tables("CostProduction")))
            End If
            If (Not (ds.Tables("View_ItemsProductionUnit")) Is Nothing) Then
                MyBase.Tables.Add(New View_ItemsProductionUnitDataTable(ds.Tables("View_ItemsProductionUnit")))
            End If
            If (Not (ds.Tables("ViewAllInvoice_InvoiceDetailsProduction")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAllInvoice_InvoiceDetailsProductionDataTable(ds.Tables("ViewAllInvoice_InvoiceDetailsProduction")))
            End If
            If (Not (ds.Tables("CostProductionE")) Is Nothing) Then
                MyBase.Tables.Add(New CostProductionEDataTable(ds.Tables("CostProductionE")))
            End If
            If (Not (ds.Tables("ViewPrintCustomerProvider")) Is Nothing) Then
                MyBase.Tables.Add(New ViewPrintCustomerProviderDataTable(ds.Tables("ViewPrintCustomerProvider")))
            End If
            If (Not (ds.Tables("ViewAllInvoice_InvoiceDetailsBranches")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAllInvoice_InvoiceDetailsBranchesDataTable(ds.Tables("ViewAllInvoice_InvoiceDetailsBranches")))
            End If
            If (Not (ds.Tables("DistributionExpenses")) Is Nothing) Then
                MyBase.Tables.Add(New DistributionExpensesDataTable(ds.Tables("DistributionExpenses")))
            End If
            If (Not (ds.Tables("View_ExpensesInvoiceProduction")) Is Nothing) Then
                MyBase.Tables.Add(New View_ExpensesInvoiceProductionDataTable(ds.Tables("View_ExpensesInvoiceProduction")))
            End If
            If (Not (ds.Tables("ViewAllInvoice")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAllInvoiceDataTable(ds.Tables("ViewAllInvoice")))
            End If
            If (Not (ds.Tables("ViewAllVouchers_VouchersDetails")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAllVouchers_VouchersDetailsDataTable(ds.Tables("ViewAllVouchers_VouchersDetails")))
            End If
            If (Not (ds.Tables("View_PostDocment")) Is Nothing) Then
                MyBase.Tables.Add(New View_PostDocmentDataTable(ds.Tables("View_PostDocment")))
            End If
            If (Not (ds.Tables("ViewMovementItemsR")) Is Nothing) Then
                MyBase.Tables.Add(New ViewMovementItemsRDataTable(ds.Tables("ViewMovementItemsR")))
            End If
            If (Not (ds.Tables("SalesmanMovementSales")) Is Nothing) Then
                MyBase.Tables.Add(New SalesmanMovementSalesDataTable(ds.Tables("SalesmanMovementSales")))
            End If
            If (Not (ds.Tables("ItemMovementOnly")) Is Nothing) Then
                MyBase.Tables.Add(New ItemMovementOnlyDataTable(ds.Tables("ItemMovementOnly")))
            End If
            If (Not (ds.Tables("ViewPrintSalesmen")) Is Nothing) Then
                MyBase.Tables.Add(New ViewPrintSalesmenDataTable(ds.Tables("ViewPrintSalesmen")))
            End If
            If (Not (ds.Tables("ViewEmployees")) Is Nothing) Then
                MyBase.Tables.Add(New ViewEmployeesDataTable(ds.Tables("ViewEmployees")))
            End If
            If (Not (ds.Tables("ViewProfitItems")) Is Nothing) Then
                MyBase.Tables.Add(New ViewProfitItemsDataTable(ds.Tables("ViewProfitItems")))
            End If
            If (Not (ds.Tables("MovementCash")) Is Nothing) Then
                MyBase.Tables.Add(New MovementCashDataTable(ds.Tables("MovementCash")))
            End If
            If (Not (ds.Tables("ViewalesmanBalance")) Is Nothing) Then
                MyBase.Tables.Add(New ViewalesmanBalanceDataTable(ds.Tables("ViewalesmanBalance")))
            End If
            If (Not (ds.Tables("ViewChartOfAccountEmp")) Is Nothing) Then
                MyBase.Tables.Add(New ViewChartOfAccountEmpDataTable(ds.Tables("ViewChartOfAccountEmp")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
