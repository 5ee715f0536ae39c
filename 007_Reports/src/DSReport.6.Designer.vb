Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewAllInvoice_InvoiceDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViewAllInvoice_InvoiceDetailsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnInvoiceCode = New Global.System.Data.DataColumn("InvoiceCode", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceCode)
            Me.columnItemID = New Global.System.Data.DataColumn("ItemID", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemID)
            Me.columnUnitID = New Global.System.Data.DataColumn("UnitID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitID)
            Me.columnWarehouseID = New Global.System.Data.DataColumn("WarehouseID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseID)
            Me.columnQuantity = New Global.System.Data.DataColumn("Quantity", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantity)
            Me.columnQuantityBouns = New Global.System.Data.DataColumn("QuantityBouns", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantityBouns)
            Me.columnQuantityFull = New Global.System.Data.DataColumn("QuantityFull", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantityFull)
            Me.columnPrice = New Global.System.Data.DataColumn("Price", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice)
            Me.columnTotalDetails = New Global.System.Data.DataColumn("TotalDetails", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalDetails)
            Me.columnDiscountDetails = New Global.System.Data.DataColumn("DiscountDetails", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscountDetails)
            Me.columnNetDetails = New Global.System.Data.DataColumn("NetDetails", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetDetails)
            Me.columnCostPrice = New Global.System.Data.DataColumn("CostPrice", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostPrice)
            Me.columnQutationID = New Global.System.Data.DataColumn("QutationID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQutationID)
            Me.columnFinancialID = New Global.System.Data.DataColumn("FinancialID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinancialID)
            Me.columnBranchID = New Global.System.Data.DataColumn("BranchID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranchID)
            Me.columnFrmValue = New Global.System.Data.DataColumn("FrmValue", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrmValue)
            Me.columnPayType = New Global.System.Data.DataColumn("PayType", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayType)
            Me.columnInvoiceID = New Global.System.Data.DataColumn("InvoiceID", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceID)
            Me.columnDateGr = New Global.System.Data.DataColumn("DateGr", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateGr)
            Me.columnBranchName = New Global.System.Data.DataColumn("BranchName", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranchName)
            Me.columnItemName = New Global.System.Data.DataColumn("ItemName", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemName)
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnSalName = New Global.System.Data.DataColumn("SalName", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalName)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnTotalInv = New Global.System.Data.DataColumn("TotalInv", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalInv)
            Me.columnDiscountInv = New Global.System.Data.DataColumn("DiscountInv", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscountInv)
            Me.columnNetInv = New Global.System.Data.DataColumn("NetInv", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetInv)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.columnBranchNameTo = New Global.System.Data.DataColumn("BranchNameTo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranchNameTo)
            Me.columnPriceID = New Global.System.Data.DataColumn("PriceID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriceID)
            Me.columnDateEnd = New Global.System.Data.DataColumn("DateEnd", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateEnd)
            Me.columnDueDate = New Global.System.Data.DataColumn("DueDate", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDueDate)
            Me.columnReturnInvoiceID = New Global.System.Data.DataColumn("ReturnInvoiceID", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnInvoiceID)
            Me.columnUpdatePrice = New Global.System.Data.DataColumn("UpdatePrice", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdatePrice)
            Me.columnWarehouse = New Global.System.Data.DataColumn("Warehouse", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouse)
            Me.columnPrCuID = New Global.System.Data.DataColumn("PrCuID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrCuID)
            Me.columnSalesManCode = New Global.System.Data.DataColumn("SalesManCode", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesManCode)
            Me.columnCostCenterID = New Global.System.Data.DataColumn("CostCenterID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenterID)
            Me.columnAccID = New Global.System.Data.DataColumn("AccID", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccID)
            Me.columnPhoneSa = New Global.System.Data.DataColumn("PhoneSa", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhoneSa)
            Me.columnMobileSa = New Global.System.Data.DataColumn("MobileSa", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobileSa)
            Me.columnPhoneCu = New Global.System.Data.DataColumn("PhoneCu", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhoneCu)
            Me.columnProviderCustomerCode = New Global.System.Data.DataColumn("ProviderCustomerCode", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProviderCustomerCode)
            Me.columnMDCodeGroup = New Global.System.Data.DataColumn("MDCodeGroup", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMDCodeGroup)
            Me.columncashierName = New Global.System.Data.DataColumn("cashierName", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncashierName)
            Me.columnComissCard = New Global.System.Data.DataColumn("ComissCard", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComissCard)
            Me.columnPointAmount = New Global.System.Data.DataColumn("PointAmount", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPointAmount)
            Me.columnChangeAmount = New Global.System.Data.DataColumn("ChangeAmount", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChangeAmount)
            Me.columnAccChangeID = New Global.System.Data.DataColumn("AccChangeID", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccChangeID)
            Me.columnRemainAmount = New Global.System.Data.DataColumn("RemainAmount", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemainAmount)
            Me.columnPaymentAmount = New Global.System.Data.DataColumn("PaymentAmount", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentAmount)
            Me.columnCardNoCustomer = New Global.System.Data.DataColumn("CardNoCustomer", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCardNoCustomer)
            Me.columnAddressSales = New Global.System.Data.DataColumn("AddressSales", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddressSales)
            Me.columnCheckDate = New Global.System.Data.DataColumn("CheckDate", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheckDate)
            Me.columnCheckNo = New Global.System.Data.DataColumn("CheckNo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheckNo)
            Me.columnAmountVBank = New Global.System.Data.DataColumn("AmountVBank", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmountVBank)
            Me.columnAmountCash = New Global.System.Data.DataColumn("AmountCash", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmountCash)
            Me.columnRemainInv = New Global.System.Data.DataColumn("RemainInv", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemainInv)
            Me.columnPaymentInv = New Global.System.Data.DataColumn("PaymentInv", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentInv)
            Me.columnAccCheckID = New Global.System.Data.DataColumn("AccCheckID", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccCheckID)
            Me.columnMobileCustomer = New Global.System.Data.DataColumn("MobileCustomer", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobileCustomer)
            Me.columnAccCashID = New Global.System.Data.DataColumn("AccCashID", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccCashID)
            Me.columnMobileSales = New Global.System.Data.DataColumn("MobileSales", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobileSales)
            Me.columnNameSales = New Global.System.Data.DataColumn("NameSales", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameSales)
            Me.columnTimeIN = New Global.System.Data.DataColumn("TimeIN", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeIN)
            Me.columnTransfer = New Global.System.Data.DataColumn("Transfer", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransfer)
            Me.columnNetInvFc = New Global.System.Data.DataColumn("NetInvFc", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetInvFc)
            Me.columnCurrencyID = New Global.System.Data.DataColumn("CurrencyID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrencyID)
            Me.columnCurrencyName = New Global.System.Data.DataColumn("CurrencyName", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrencyName)
            Me.columnCurrencyCode = New Global.System.Data.DataColumn("CurrencyCode", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrencyCode)
            Me.columnCurrencyPart = New Global.System.Data.DataColumn("CurrencyPart", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrencyPart)
            Me.columnLocalOrForiegn = New Global.System.Data.DataColumn("LocalOrForiegn", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocalOrForiegn)
            Me.columnAddressCustomer = New Global.System.Data.DataColumn("AddressCustomer", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddressCustomer)
            Me.columnPCName = New Global.System.Data.DataColumn("PCName", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCName)
            Me.columnPCAddress = New Global.System.Data.DataColumn("PCAddress", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCAddress)
            Me.columnMobileCu = New Global.System.Data.DataColumn("MobileCu", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobileCu)
            Me.columnOtherPrice = New Global.System.Data.DataColumn("OtherPrice", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherPrice)
            Me.columnBWCode = New Global.System.Data.DataColumn("BWCode", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBWCode)
            Me.columnWarehouseTo = New Global.System.Data.DataColumn("WarehouseTo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseTo)
            Me.columnPrintName = New Global.System.Data.DataColumn("PrintName", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintName)
            Me.columnOtherData = New Global.System.Data.DataColumn("OtherData", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherData)
            Me.columnNotesItem = New Global.System.Data.DataColumn("NotesItem", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotesItem)
            Me.columnSerialNo = New Global.System.Data.DataColumn("SerialNo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNo)
            Me.columnProductItem = New Global.System.Data.DataColumn("ProductItem", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductItem)
            Me.columnOfferItem = New Global.System.Data.DataColumn("OfferItem", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfferItem)
            Me.columnTypeProduction = New Global.System.Data.DataColumn("TypeProduction", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeProduction)
            Me.columnQuantityAv = New Global.System.Data.DataColumn("QuantityAv", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantityAv)
            Me.columnAmount = New Global.System.Data.DataColumn("Amount", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount)
            Me.columnCopyNo = New Global.System.Data.DataColumn("CopyNo", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCopyNo)
            Me.columnOrderPurchase = New Global.System.Data.DataColumn("OrderPurchase", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderPurchase)
            Me.columnBookMark = New Global.System.Data.DataColumn("BookMark", GetType(System.Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookMark)
            Me.columnCarID = New Global.System.Data.DataColumn("CarID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarID)
            Me.columnEmployeeNameA = New Global.System.Data.DataColumn("EmployeeNameA", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeNameA)
            Me.columnEmployeeNameE = New Global.System.Data.DataColumn("EmployeeNameE", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeNameE)
            Me.columnEmployeeCode = New Global.System.Data.DataColumn("EmployeeCode", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeCode)
            Me.columnActive = New Global.System.Data.DataColumn("Active", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActive)
            Me.columnStTypeNameE = New Global.System.Data.DataColumn("StTypeNameE", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStTypeNameE)
            Me.columnStTypeNameA = New Global.System.Data.DataColumn("StTypeNameA", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStTypeNameA)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnDepartmentID = New Global.System.Data.DataColumn("DepartmentID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartmentID)
            Me.columnLicenseDate = New Global.System.Data.DataColumn("LicenseDate", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicenseDate)
            Me.columnPlantNo = New Global.System.Data.DataColumn("PlantNo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlantNo)
            Me.columnSturchNo = New Global.System.Data.DataColumn("SturchNo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSturchNo)
            Me.columnTypeCar = New Global.System.Data.DataColumn("TypeCar", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeCar)
            Me.columnColorCar = New Global.System.Data.DataColumn("ColorCar", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColorCar)
            Me.columnModelCar = New Global.System.Data.DataColumn("ModelCar", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModelCar)
            Me.columnOwner = New Global.System.Data.DataColumn("Owner", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOwner)
            Me.columnEndFDate = New Global.System.Data.DataColumn("EndFDate", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndFDate)
            Me.columnStratIDate = New Global.System.Data.DataColumn("StratIDate", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStratIDate)
            Me.columnStratFDate = New Global.System.Data.DataColumn("StratFDate", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStratFDate)
            Me.columnEndIDate = New Global.System.Data.DataColumn("EndIDate", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndIDate)
            Me.columnInsCompany = New Global.System.Data.DataColumn("InsCompany", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsCompany)
            Me.columnInsAmount = New Global.System.Data.DataColumn("InsAmount", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsAmount)
            Me.columnDateHi = New Global.System.Data.DataColumn("DateHi", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateHi)
            Me.columnBranchCustomer = New Global.System.Data.DataColumn("BranchCustomer", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranchCustomer)
            Me.columnBranchMobile = New Global.System.Data.DataColumn("BranchMobile", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranchMobile)
            Me.columnBranchAddress = New Global.System.Data.DataColumn("BranchAddress", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranchAddress)
            Me.columnBranchPhone = New Global.System.Data.DataColumn("BranchPhone", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranchPhone)
            Me.columnCustomerID = New Global.System.Data.DataColumn("CustomerID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerID)
            Me.columnProvInvNo = New Global.System.Data.DataColumn("ProvInvNo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvInvNo)
            Me.columnProvInvDate = New Global.System.Data.DataColumn("ProvInvDate", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvInvDate)
            Me.columnAccNameStock = New Global.System.Data.DataColumn("AccNameStock", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccNameStock)
            Me.columnBonusPercent = New Global.System.Data.DataColumn("BonusPercent", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBonusPercent)
            Me.columnTypeReturn = New Global.System.Data.DataColumn("TypeReturn", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeReturn)
            Me.columnTypeOrderPos = New Global.System.Data.DataColumn("TypeOrderPos", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeOrderPos)
            Me.columnTablePosNo = New Global.System.Data.DataColumn("TablePosNo", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTablePosNo)
            Me.columnOrderPosNo = New Global.System.Data.DataColumn("OrderPosNo", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderPosNo)
            Me.columnPointActive = New Global.System.Data.DataColumn("PointActive", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPointActive)
            Me.columnDeliveryID = New Global.System.Data.DataColumn("DeliveryID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeliveryID)
            Me.columnPostionID = New Global.System.Data.DataColumn("PostionID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostionID)
            Me.columnPerTaxAmount = New Global.System.Data.DataColumn("PerTaxAmount", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPerTaxAmount)
            Me.columnTaxAmount = New Global.System.Data.DataColumn("TaxAmount", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxAmount)
            Me.columnBookingID = New Global.System.Data.DataColumn("BookingID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingID)
            Me.columnTimeDelivery = New Global.System.Data.DataColumn("TimeDelivery", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeDelivery)
            Me.columnDateDelivery = New Global.System.Data.DataColumn("DateDelivery", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateDelivery)
            Me.columnTaxDetails = New Global.System.Data.DataColumn("TaxDetails", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxDetails)
            Me.columnTaxPerItem = New Global.System.Data.DataColumn("TaxPerItem", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxPerItem)
            Me.columnAmountVan = New Global.System.Data.DataColumn("AmountVan", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmountVan)
            Me.columnRoundAmount = New Global.System.Data.DataColumn("RoundAmount", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoundAmount)
            Me.columnBranchTax = New Global.System.Data.DataColumn("BranchTax", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranchTax)
            Me.columnTaxNo = New Global.System.Data.DataColumn("TaxNo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxNo)
            Me.columnBookingAmount = New Global.System.Data.DataColumn("BookingAmount", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingAmount)
            Me.columnPCType = New Global.System.Data.DataColumn("PCType", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCType)
            Me.columnPrintName1 = New Global.System.Data.DataColumn("PrintName1", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintName1)
            Me.columnItemNameSp = New Global.System.Data.DataColumn("ItemNameSp", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemNameSp)
            Me.columnItemSpID = New Global.System.Data.DataColumn("ItemSpID", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemSpID)
            Me.columnUnitSpID = New Global.System.Data.DataColumn("UnitSpID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitSpID)
            Me.columnQuantitySpFull = New Global.System.Data.DataColumn("QuantitySpFull", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantitySpFull)
            Me.columnComisEmp = New Global.System.Data.DataColumn("ComisEmp", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComisEmp)
            Me.columnBatchNo = New Global.System.Data.DataColumn("BatchNo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBatchNo)
            Me.columnEmployeeID = New Global.System.Data.DataColumn("EmployeeID", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeID)
            Me.columnUnitEng = New Global.System.Data.DataColumn("UnitEng", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitEng)
            Me.columncashierNameEng = New Global.System.Data.DataColumn("cashierNameEng", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncashierNameEng)
            Me.columnItemNameEng = New Global.System.Data.DataColumn("ItemNameEng", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemNameEng)
            Me.columnItemNameSpEng = New Global.System.Data.DataColumn("ItemNameSpEng", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemNameSpEng)
            Me.columnWarehouseEng = New Global.System.Data.DataColumn("WarehouseEng", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseEng)
            Me.columnPCNameEng = New Global.System.Data.DataColumn("PCNameEng", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCNameEng)
            Me.columnSalNameEng = New Global.System.Data.DataColumn("SalNameEng", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalNameEng)
            Me.columnBranchNameToEng = New Global.System.Data.DataColumn("BranchNameToEng", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranchNameToEng)
            Me.columnWarehouseToEng = New Global.System.Data.DataColumn("WarehouseToEng", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseToEng)
            Me.columnBWAccID = New Global.System.Data.DataColumn("BWAccID", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBWAccID)
            Me.columnSalesmanAccID = New Global.System.Data.DataColumn("SalesmanAccID", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesmanAccID)
            Me.columnHisWarhouse = New Global.System.Data.DataColumn("HisWarhouse", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHisWarhouse)
            Me.columnMDCodeGroup1 = New Global.System.Data.DataColumn("MDCodeGroup1", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMDCodeGroup1)
            Me.columnMDCodeGroup2 = New Global.System.Data.DataColumn("MDCodeGroup2", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMDCodeGroup2)
            Me.columnMDCodeGroup3 = New Global.System.Data.DataColumn("MDCodeGroup3", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMDCodeGroup3)
            Me.columnMDCodeGroup4 = New Global.System.Data.DataColumn("MDCodeGroup4", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMDCodeGroup4)
            Me.columnMDCodeGroup5 = New Global.System.Data.DataColumn("MDCodeGroup5", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMDCodeGroup5)
            Me.columnStatsTax = New Global.System.Data.DataColumn("StatsTax", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatsTax)
            Me.columnSpecialNo = New Global.System.Data.DataColumn("SpecialNo", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecialNo)
            Me.columnSpeciaQty = New Global.System.Data.DataColumn("SpeciaQty", GetType(System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpeciaQty)
            Me.columnSpeciaPrice = New Global.System.Data.DataColumn("SpeciaPrice", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpeciaPrice)
            Me.columnSpeciaState = New Global.System.Data.DataColumn("SpeciaState", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpeciaState)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnCostCenterEng = New Global.System.Data.DataColumn("CostCenterEng", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenterEng)
            Me.columnAccNameStockEng = New Global.System.Data.DataColumn("AccNameStockEng", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccNameStockEng)
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.columnBankCardTypeID = New Global.System.Data.DataColumn("BankCardTypeID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankCardTypeID)
            Me.columnQrCode = New Global.System.Data.DataColumn("QrCode", GetType(System.Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQrCode)
            Me.columnBranchCode = New Global.System.Data.DataColumn("BranchCode", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranchCode)
            Me.columnInvNo = New Global.System.Data.DataColumn("InvNo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvNo)
            Me.columnWaybillNo = New Global.System.Data.DataColumn("WaybillNo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaybillNo)
            Me.columnPCTaxNo = New Global.System.Data.DataColumn("PCTaxNo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCTaxNo)
            Me.columnCustPoint = New Global.System.Data.DataColumn("CustPoint", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustPoint)
            Me.columnPreparationID = New Global.System.Data.DataColumn("PreparationID", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreparationID)
            Me.columnBWImageStamp = New Global.System.Data.DataColumn("BWImageStamp", GetType(System.Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBWImageStamp)
            Me.columnBWBrWaNameEng = New Global.System.Data.DataColumn("BWBrWaNameEng", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBWBrWaNameEng)
            Me.columnRInvNo = New Global.System.Data.DataColumn("RInvNo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRInvNo)
            Me.columnItemID.MaxLength = 50
            Me.columnDateGr.MaxLength = 50
            Me.columnBranchName.MaxLength = 100
            Me.columnItemName.MaxLength = 100
            Me.columnUnit.MaxLength = 100
            Me.columnSalName.MaxLength = 100
            Me.columnUserName.MaxLength = 100
            Me.columnNote.MaxLength = 1073741823
            Me.columnBranchNameTo.MaxLength = 100
            Me.columnDateEnd.MaxLength = 50
            Me.columnDueDate.MaxLength = 50
            Me.columnWarehouse.ReadOnly = True
            Me.columnWarehouse.MaxLength = 100
            Me.columnAccID.MaxLength = 50
            Me.columnPhoneSa.MaxLength = 50
            Me.columnMobileSa.MaxLength = 50
            Me.columnPhoneCu.MaxLength = 50
            Me.columncashierName.MaxLength = 100
            Me.columnAccChangeID.MaxLength = 50
            Me.columnCardNoCustomer.MaxLength = 50
            Me.columnAddressSales.MaxLength = 200
            Me.columnCheckDate.MaxLength = 50
            Me.columnCheckNo.MaxLength = 50
            Me.columnAccCheckID.MaxLength = 50
            Me.columnMobileCustomer.MaxLength = 50
            Me.columnAccCashID.MaxLength = 50
            Me.columnMobileSales.MaxLength = 50
            Me.columnNameSales.MaxLength = 100
            Me.columnTimeIN.MaxLength = 50
            Me.columnCurrencyName.MaxLength = 50
            Me.columnCurrencyCode.MaxLength = 30
            Me.columnCurrencyPart.MaxLength = 10
            Me.columnAddressCustomer.MaxLength = 200
            Me.columnPCName.ReadOnly = True
            Me.columnPCName.MaxLength = 100
            Me.columnPCAddress.ReadOnly = True
            Me.columnPCAddress.MaxLength = 200
            Me.columnMobileCu.ReadOnly = True
            Me.columnMobileCu.MaxLength = 50
            Me.columnWarehouseTo.MaxLength = 100
            Me.columnPrintName.MaxLength = 100
            Me.columnOtherData.MaxLength = 1073741823
            Me.columnNotesItem.MaxLength = 1073741823
            Me.columnSerialNo.MaxLength = 1073741823
            Me.columnProductItem.MaxLength = 50
            Me.columnOfferItem.MaxLength = 50
            Me.columnAmount.ReadOnly = True
            Me.columnEmployeeNameA.MaxLength = 100
            Me.columnEmployeeNameE.MaxLength = 100
            Me.columnEmployeeCode.MaxLength = 50
            Me.columnStTypeNameE.MaxLength = 50
            Me.columnStTypeNameA.MaxLength = 50
            Me.columnLicenseDate.MaxLength = 50
            Me.columnPlantNo.MaxLength = 50
            Me.columnSturchNo.MaxLength = 50
            Me.columnTypeCar.MaxLength = 50
            Me.columnColorCar.MaxLength = 50
            Me.columnOwner.MaxLength = 100
            Me.columnEndFDate.MaxLength = 50
            Me.columnStratIDate.MaxLength = 50
            Me.columnStratFDate.MaxLength = 50
            Me.columnEndIDate.MaxLength = 50
            Me.columnInsCompany.MaxLength = 100
            Me.columnDateHi.MaxLength = 50
            Me.columnBranchCustomer.MaxLength = 100
            Me.columnBranchMobile.MaxLength = 50
            Me.columnBranchAddress.MaxLength = 200
            Me.columnBranchPhone.MaxLength = 50
            Me.columnProvInvNo.MaxLength = 50
            Me.columnProvInvDate.MaxLength = 50
            Me.columnAccNameStock.ReadOnly = True
            Me.columnAccNameStock.MaxLength = 100
            Me.columnTimeDelivery.MaxLength = 50
            Me.columnDateDelivery.MaxLength = 50
            Me.columnBranchTax.MaxLength = 50
            Me.columnTaxNo.ReadOnly = True
            Me.columnTaxNo.MaxLength = 50
            Me.columnPCType.ReadOnly = True
            Me.columnPrintName1.MaxLength = 100
            Me.columnItemNameSp.ReadOnly = True
            Me.columnItemNameSp.MaxLength = 100
            Me.columnItemSpID.MaxLength = 50
            Me.columnBatchNo.MaxLength = 50
            Me.columnEmployeeID.MaxLength = 50
            Me.columnUnitEng.MaxLength = 100
            Me.columncashierNameEng.MaxLength = 100
            Me.columnItemNameEng.MaxLength = 100
            Me.columnItemNameSpEng.ReadOnly = True
            Me.columnItemNameSpEng.MaxLength = 100
            Me.columnWarehouseEng.ReadOnly = True
            Me.columnWarehouseEng.MaxLength = 100
            Me.columnPCNameEng.ReadOnly = True
            Me.columnPCNameEng.MaxLength = 100
            Me.columnSalNameEng.MaxLength = 100
            Me.columnBranchNameToEng.MaxLength = 100
            Me.columnWarehouseToEng.MaxLength = 100
            Me.columnBWAccID.MaxLength = 50
            Me.columnSalesmanAccID.MaxLength = 50
            Me.columnSpeciaState.MaxLength = 50
            Me.columnCostCenter.MaxLength = 100
            Me.columnCostCenterEng.MaxLength = 100
            Me.columnAccNameStockEng.ReadOnly = True
            Me.columnAccNameStockEng.MaxLength = 100
            Me.columnInvNo.ReadOnly = True
            Me.columnInvNo.MaxLength = 61
            Me.columnWaybillNo.MaxLength = 50
            Me.columnPCTaxNo.MaxLength = 50
            Me.columnBWBrWaNameEng.MaxLength = 100
            Me.columnRInvNo.ReadOnly = True
            Me.columnRInvNo.MaxLength = 61
        End Sub
        
    End Class
    
End Class
