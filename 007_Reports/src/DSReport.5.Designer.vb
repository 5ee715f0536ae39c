Option Strict Off
Option Explicit On

Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewAllInvoice_InvoiceDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViewAllInvoice_InvoiceDetailsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnInvoiceCode As Global.System.Data.DataColumn
        
        Private columnItemID As Global.System.Data.DataColumn
        
        Private columnUnitID As Global.System.Data.DataColumn
        
        Private columnWarehouseID As Global.System.Data.DataColumn
        
        Private columnQuantity As Global.System.Data.DataColumn
        
        Private columnQuantityBouns As Global.System.Data.DataColumn
        
        Private columnQuantityFull As Global.System.Data.DataColumn
        
        Private columnPrice As Global.System.Data.DataColumn
        
        Private columnTotalDetails As Global.System.Data.DataColumn
        
        Private columnDiscountDetails As Global.System.Data.DataColumn
        
        Private columnNetDetails As Global.System.Data.DataColumn
        
        Private columnCostPrice As Global.System.Data.DataColumn
        
        Private columnQutationID As Global.System.Data.DataColumn
        
        Private columnFinancialID As Global.System.Data.DataColumn
        
        Private columnBranchID As Global.System.Data.DataColumn
        
        Private columnFrmValue As Global.System.Data.DataColumn
        
        Private columnPayType As Global.System.Data.DataColumn
        
        Private columnInvoiceID As Global.System.Data.DataColumn
        
        Private columnDateGr As Global.System.Data.DataColumn
        
        Private columnBranchName As Global.System.Data.DataColumn
        
        Private columnItemName As Global.System.Data.DataColumn
        
        Private columnUnit As Global.System.Data.DataColumn
        
        Private columnSalName As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnTotalInv As Global.System.Data.DataColumn
        
        Private columnDiscountInv As Global.System.Data.DataColumn
        
        Private columnNetInv As Global.System.Data.DataColumn
        
        Private columnNote As Global.System.Data.DataColumn
        
        Private columnBranchNameTo As Global.System.Data.DataColumn
        
        Private columnPriceID As Global.System.Data.DataColumn
        
        Private columnDateEnd As Global.System.Data.DataColumn
        
        Private columnDueDate As Global.System.Data.DataColumn
        
        Private columnReturnInvoiceID As Global.System.Data.DataColumn
        
        Private columnUpdatePrice As Global.System.Data.DataColumn
        
        Private columnWarehouse As Global.System.Data.DataColumn
        
        Private columnPrCuID As Global.System.Data.DataColumn
        
        Private columnSalesManCode As Global.System.Data.DataColumn
        
        Private columnCostCenterID As Global.System.Data.DataColumn
        
        Private columnAccID As Global.System.Data.DataColumn
        
        Private columnPhoneSa As Global.System.Data.DataColumn
        
        Private columnMobileSa As Global.System.Data.DataColumn
        
        Private columnPhoneCu As Global.System.Data.DataColumn
        
        Private columnProviderCustomerCode As Global.System.Data.DataColumn
        
        Private columnMDCodeGroup As Global.System.Data.DataColumn
        
        Private columncashierName As Global.System.Data.DataColumn
        
        Private columnComissCard As Global.System.Data.DataColumn
        
        Private columnPointAmount As Global.System.Data.DataColumn
        
        Private columnChangeAmount As Global.System.Data.DataColumn
        
        Private columnAccChangeID As Global.System.Data.DataColumn
        
        Private columnRemainAmount As Global.System.Data.DataColumn
        
        Private columnPaymentAmount As Global.System.Data.DataColumn
        
        Private columnCardNoCustomer As Global.System.Data.DataColumn
        
        Private columnAddressSales As Global.System.Data.DataColumn
        
        Private columnCheckDate As Global.System.Data.DataColumn
        
        Private columnCheckNo As Global.System.Data.DataColumn
        
        Private columnAmountVBank As Global.System.Data.DataColumn
        
        Private columnAmountCash As Global.System.Data.DataColumn
        
        Private columnRemainInv As Global.System.Data.DataColumn
        
        Private columnPaymentInv As Global.System.Data.DataColumn
        
        Private columnAccCheckID As Global.System.Data.DataColumn
        
        Private columnMobileCustomer As Global.System.Data.DataColumn
        
        Private columnAccCashID As Global.System.Data.DataColumn
        
        Private columnMobileSales As Global.System.Data.DataColumn
        
        Private columnNameSales As Global.System.Data.DataColumn
        
        Private columnTimeIN As Global.System.Data.DataColumn
        
        Private columnTransfer As Global.System.Data.DataColumn
        
        Private columnNetInvFc As Global.System.Data.DataColumn
        
        Private columnCurrencyID As Global.System.Data.DataColumn
        
        Private columnCurrencyName As Global.System.Data.DataColumn
        
        Private columnCurrencyCode As Global.System.Data.DataColumn
        
        Private columnCurrencyPart As Global.System.Data.DataColumn
        
        Private columnLocalOrForiegn As Global.System.Data.DataColumn
        
        Private columnAddressCustomer As Global.System.Data.DataColumn
        
        Private columnPCName As Global.System.Data.DataColumn
        
        Private columnPCAddress As Global.System.Data.DataColumn
        
        Private columnMobileCu As Global.System.Data.DataColumn
        
        Private columnOtherPrice As Global.System.Data.DataColumn
        
        Private columnBWCode As Global.System.Data.DataColumn
        
        Private columnWarehouseTo As Global.System.Data.DataColumn
        
        Private columnPrintName As Global.System.Data.DataColumn
        
        Private columnOtherData As Global.System.Data.DataColumn
        
        Private columnNotesItem As Global.System.Data.DataColumn
        
        Private columnSerialNo As Global.System.Data.DataColumn
        
        Private columnProductItem As Global.System.Data.DataColumn
        
        Private columnOfferItem As Global.System.Data.DataColumn
        
        Private columnTypeProduction As Global.System.Data.DataColumn
        
        Private columnQuantityAv As Global.System.Data.DataColumn
        
        Private columnAmount As Global.System.Data.DataColumn
        
        Private columnCopyNo As Global.System.Data.DataColumn
        
        Private columnOrderPurchase As Global.System.Data.DataColumn
        
        Private columnBookMark As Global.System.Data.DataColumn
        
        Private columnCarID As Global.System.Data.DataColumn
        
        Private columnEmployeeNameA As Global.System.Data.DataColumn
        
        Private columnEmployeeNameE As Global.System.Data.DataColumn
        
        Private columnEmployeeCode As Global.System.Data.DataColumn
        
        Private columnActive As Global.System.Data.DataColumn
        
        Private columnStTypeNameE As Global.System.Data.DataColumn
        
        Private columnStTypeNameA As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnDepartmentID As Global.System.Data.DataColumn
        
        Private columnLicenseDate As Global.System.Data.DataColumn
        
        Private columnPlantNo As Global.System.Data.DataColumn
        
        Private columnSturchNo As Global.System.Data.DataColumn
        
        Private columnTypeCar As Global.System.Data.DataColumn
        
        Private columnColorCar As Global.System.Data.DataColumn
        
        Private columnModelCar As Global.System.Data.DataColumn
        
        Private columnOwner As Global.System.Data.DataColumn
        
        Private columnEndFDate As Global.System.Data.DataColumn
        
        Private columnStratIDate As Global.System.Data.DataColumn
        
        Private columnStratFDate As Global.System.Data.DataColumn
        
        Private columnEndIDate As Global.System.Data.DataColumn
        
        Private columnInsCompany As Global.System.Data.DataColumn
        
        Private columnInsAmount As Global.System.Data.DataColumn
        
        Private columnDateHi As Global.System.Data.DataColumn
        
        Private columnBranchCustomer As Global.System.Data.DataColumn
        
        Private columnBranchMobile As Global.System.Data.DataColumn
        
        Private columnBranchAddress As Global.System.Data.DataColumn
        
        Private columnBranchPhone As Global.System.Data.DataColumn
        
        Private columnCustomerID As Global.System.Data.DataColumn
        
        Private columnProvInvNo As Global.System.Data.DataColumn
        
        Private columnProvInvDate As Global.System.Data.DataColumn
        
        Private columnAccNameStock As Global.System.Data.DataColumn
        
        Private columnBonusPercent As Global.System.Data.DataColumn
        
        Private columnTypeReturn As Global.System.Data.DataColumn
        
        Private columnTypeOrderPos As Global.System.Data.DataColumn
        
        Private columnTablePosNo As Global.System.Data.DataColumn
        
        Private columnOrderPosNo As Global.System.Data.DataColumn
        
        Private columnPointActive As Global.System.Data.DataColumn
        
        Private columnDeliveryID As Global.System.Data.DataColumn
        
        Private columnPostionID As Global.System.Data.DataColumn
        
        Private columnPerTaxAmount As Global.System.Data.DataColumn
        
        Private columnTaxAmount As Global.System.Data.DataColumn
        
        Private columnBookingID As Global.System.Data.DataColumn
        
        Private columnTimeDelivery As Global.System.Data.DataColumn
        
        Private columnDateDelivery As Global.System.Data.DataColumn
        
        Private columnTaxDetails As Global.System.Data.DataColumn
        
        Private columnTaxPerItem As Global.System.Data.DataColumn
        
        Private columnAmountVan As Global.System.Data.DataColumn
        
        Private columnRoundAmount As Global.System.Data.DataColumn
        
        Private columnBranchTax As Global.System.Data.DataColumn
        
        Private columnTaxNo As Global.System.Data.DataColumn
        
        Private columnBookingAmount As Global.System.Data.DataColumn
        
        Private columnPCType As Global.System.Data.DataColumn
        
        Private columnPrintName1 As Global.System.Data.DataColumn
        
        Private columnItemNameSp As Global.System.Data.DataColumn
        
        Private columnItemSpID As Global.System.Data.DataColumn
        
        Private columnUnitSpID As Global.System.Data.DataColumn
        
        Private columnQuantitySpFull As Global.System.Data.DataColumn
        
        Private columnComisEmp As Global.System.Data.DataColumn
        
        Private columnBatchNo As Global.System.Data.DataColumn
        
        Private columnEmployeeID As Global.System.Data.DataColumn
        
        Private columnUnitEng As Global.System.Data.DataColumn
        
        Private columncashierNameEng As Global.System.Data.DataColumn
        
        Private columnItemNameEng As Global.System.Data.DataColumn
        
        Private columnItemNameSpEng As Global.System.Data.DataColumn
        
        Private columnWarehouseEng As Global.System.Data.DataColumn
        
        Private columnPCNameEng As Global.System.Data.DataColumn
        
        Private columnSalNameEng As Global.System.Data.DataColumn
        
        Private columnBranchNameToEng As Global.System.Data.DataColumn
        
        Private columnWarehouseToEng As Global.System.Data.DataColumn
        
        Private columnBWAccID As Global.System.Data.DataColumn
        
        Private columnSalesmanAccID As Global.System.Data.DataColumn
        
        Private columnHisWarhouse As Global.System.Data.DataColumn
        
        Private columnMDCodeGroup1 As Global.System.Data.DataColumn
        
        Private columnMDCodeGroup2 As Global.System.Data.DataColumn
        
        Private columnMDCodeGroup3 As Global.System.Data.DataColumn
        
        Private columnMDCodeGroup4 As Global.System.Data.DataColumn
        
        Private columnMDCodeGroup5 As Global.System.Data.DataColumn
        
        Private columnStatsTax As Global.System.Data.DataColumn
        
        Private columnSpecialNo As Global.System.Data.DataColumn
        
        Private columnSpeciaQty As Global.System.Data.DataColumn
        
        Private columnSpeciaPrice As Global.System.Data.DataColumn
        
        Private columnSpeciaState As Global.System.Data.DataColumn
        
        Private columnCostCenter As Global.System.Data.DataColumn
        
        Private columnCostCenterEng As Global.System.Data.DataColumn
        
        Private columnAccNameStockEng As Global.System.Data.DataColumn
        
        Private columnUserID As Global.System.Data.DataColumn
        
        Private columnBankCardTypeID As Global.System.Data.DataColumn
        
        Private columnQrCode As Global.System.Data.DataColumn
        
        Private columnBranchCode As Global.System.Data.DataColumn
        
        Private columnInvNo As Global.System.Data.DataColumn
        
        Private columnWaybillNo As Global.System.Data.DataColumn
        
        Private columnPCTaxNo As Global.System.Data.DataColumn
        
        Private columnCustPoint As Global.System.Data.DataColumn
        
        Private columnPreparationID As Global.System.Data.DataColumn
        
        Private columnBWImageStamp As Global.System.Data.DataColumn
        
        Private columnBWBrWaNameEng As Global.System.Data.DataColumn
        
        Private columnRInvNo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddViewAllInvoice_InvoiceDetailsRow(ByVal ID As Integer, ByVal InvoiceCode As Integer, ByVal ItemID As String, ByVal UnitID As Integer, ByVal WarehouseID As Integer, ByVal Quantity As Double, ByVal QuantityBouns As Double, ByVal QuantityFull As Double, ByVal Price As Decimal, ByVal TotalDetails As Decimal, ByVal DiscountDetails As Decimal, ByVal NetDetails As Decimal, ByVal CostPrice As Decimal, ByVal QutationID As Integer, ByVal FinancialID As Integer, ByVal BranchID As Integer, ByVal FrmValue As Integer, ByVal PayType As Integer, ByVal InvoiceID As String, ByVal DateGr As String, ByVal BranchName As String, ByVal ItemName As String, ByVal Unit As String, ByVal SalName As String, ByVal UserName As String, ByVal TotalInv As Decimal, ByVal DiscountInv As Decimal, ByVal NetInv As Decimal, ByVal Note As String, ByVal BranchNameTo As String, ByVal PriceID As Integer, ByVal DateEnd As String, ByVal DueDate As String, ByVal ReturnInvoiceID As String, ByVal UpdatePrice As Integer, ByVal Warehouse As String, ByVal PrCuID As Integer, ByVal SalesManCode As Integer, ByVal CostCenterID As Integer, ByVal AccID As String, ByVal PhoneSa As String, ByVal MobileSa As String, ByVal PhoneCu As String, ByVal ProviderCustomerCode As Integer, ByVal MDCodeGroup As Integer, ByVal cashierName As String, ByVal ComissCard As Double, ByVal PointAmount As Decimal, ByVal ChangeAmount As Decimal, ByVal AccChangeID As String, ByVal RemainAmount As Decimal, ByVal PaymentAmount As Decimal, ByVal CardNoCustomer As String, ByVal AddressSales As String, ByVal CheckDate As String, ByVal CheckNo As String, ByVal AmountVBank As Decimal, ByVal AmountCash As Decimal, ByVal RemainInv As Decimal, ByVal PaymentInv As Decimal, ByVal AccCheckID As String, ByVal MobileCustomer As String, ByVal AccCashID As String, ByVal MobileSales As String, ByVal NameSales As String, ByVal TimeIN As String, ByVal Transfer As Double, ByVal NetInvFc As Double, ByVal CurrencyID As Integer, ByVal CurrencyName As String, ByVal CurrencyCode As String, ByVal CurrencyPart As String, ByVal LocalOrForiegn As Integer, ByVal AddressCustomer As String, ByVal PCName As String, ByVal PCAddress As String, ByVal MobileCu As String, ByVal OtherPrice As Decimal, ByVal BWCode As Integer, ByVal WarehouseTo As String, ByVal PrintName As String, ByVal OtherData As String, ByVal NotesItem As String, ByVal SerialNo As String, ByVal ProductItem As String, ByVal OfferItem As String, ByVal TypeProduction As String, ByVal QuantityAv As Double, ByVal Amount As Double, ByVal CopyNo As Integer, ByVal OrderPurchase As Integer, ByVal BookMark As Boolean, ByVal CarID As Integer, ByVal EmployeeNameA As String, ByVal EmployeeNameE As String, ByVal EmployeeCode As String, ByVal Active As Integer, ByVal StTypeNameE As String, ByVal StTypeNameA As String, ByVal Status As Integer, ByVal DepartmentID As Integer, ByVal LicenseDate As String, ByVal PlantNo As String, ByVal SturchNo As String, ByVal TypeCar As String, ByVal ColorCar As String, ByVal ModelCar As Integer, ByVal Owner As String, ByVal EndFDate As String, ByVal StratIDate As String, ByVal StratFDate As String, ByVal EndIDate As String, ByVal InsCompany As String, ByVal InsAmount As Double, ByVal DateHi As String, ByVal BranchCustomer As String, ByVal BranchMobile As String, ByVal BranchAddress As String, ByVal BranchPhone As String, ByVal CustomerID As Integer, ByVal ProvInvNo As String, ByVal ProvInvDate As String, ByVal AccNameStock As String, ByVal BonusPercent As Decimal, ByVal TypeReturn As Integer, ByVal TypeOrderPos As Integer, ByVal TablePosNo As Integer, ByVal OrderPosNo As Integer, ByVal PointActive As Integer, ByVal DeliveryID As Integer, ByVal PostionID As Integer, ByVal PerTaxAmount As Double, ByVal TaxAmount As Decimal, ByVal BookingID As Integer, ByVal TimeDelivery As String, ByVal DateDelivery As String, ByVal TaxDetails As Decimal, ByVal TaxPerItem As Double, ByVal AmountVan As Decimal, ByVal RoundAmount As Double, ByVal BranchTax As String, ByVal TaxNo As String, ByVal BookingAmount As Double, ByVal PCType As Integer, ByVal PrintName1 As String, ByVal ItemNameSp As String, ByVal ItemSpID As String, ByVal UnitSpID As Integer, ByVal QuantitySpFull As Double, ByVal ComisEmp As Double, ByVal BatchNo As String, ByVal EmployeeID As String, ByVal UnitEng As String, ByVal cashierNameEng As String, ByVal ItemNameEng As String, ByVal ItemNameSpEng As String, ByVal WarehouseEng As String, ByVal PCNameEng As String, ByVal SalNameEng As String, ByVal BranchNameToEng As String, ByVal WarehouseToEng As String, ByVal BWAccID As String, ByVal SalesmanAccID As String, ByVal HisWarhouse As Integer, ByVal MDCodeGroup1 As Integer, ByVal MDCodeGroup2 As Integer, ByVal MDCodeGroup3 As Integer, ByVal MDCodeGroup4 As Integer, ByVal MDCodeGroup5 As Integer, ByVal StatsTax As Integer, ByVal SpecialNo As Integer, ByVal SpeciaQty As Double, ByVal SpeciaPrice As Decimal, ByVal SpeciaState As String, ByVal CostCenter As String, ByVal CostCenterEng As String, ByVal AccNameStockEng As String, ByVal UserID As Integer, ByVal BankCardTypeID As Integer, ByVal QrCode() As Byte, ByVal BranchCode As Integer, ByVal InvNo As String, ByVal WaybillNo As String, ByVal PCTaxNo As String, ByVal CustPoint As Decimal, ByVal PreparationID As Integer, ByVal BWImageStamp() As Byte, ByVal BWBrWaNameEng As String, ByVal RInvNo As String) As ViewAllInvoice_InvoiceDetailsRow
            Dim rowViewAllInvoice_InvoiceDetailsRow As ViewAllInvoice_InvoiceDetailsRow = CType(Me.NewRow,ViewAllInvoice_InvoiceDetailsRow)
            Dim columnValuesArray() As Object = New Object() {ID, InvoiceCode, ItemID, UnitID, WarehouseID, Quantity, QuantityBouns, QuantityFull, Price, TotalDetails, DiscountDetails, NetDetails, CostPrice, QutationID, FinancialID, BranchID, FrmValue, PayType, InvoiceID, DateGr, BranchName, ItemName, Unit, SalName, UserName, TotalInv, DiscountInv, NetInv, Note, BranchNameTo, PriceID, DateEnd, DueDate, ReturnInvoiceID, UpdatePrice, Warehouse, PrCuID, SalesManCode, CostCenterID, AccID, PhoneSa, MobileSa, PhoneCu, ProviderCustomerCode, MDCodeGroup, cashierName, ComissCard, PointAmount, ChangeAmount, AccChangeID, RemainAmount, PaymentAmount, CardNoCustomer, AddressSales, CheckDate, CheckNo, AmountVBank, AmountCash, RemainInv, PaymentInv, AccCheckID, MobileCustomer, AccCashID, MobileSales, NameSales, TimeIN, Transfer, NetInvFc, CurrencyID, CurrencyName, CurrencyCode, CurrencyPart, LocalOrForiegn, AddressCustomer, PCName, PCAddress, MobileCu, OtherPrice, BWCode, WarehouseTo, PrintName, OtherData, NotesItem, SerialNo, ProductItem, OfferItem, TypeProduction, QuantityAv, Amount, CopyNo, OrderPurchase, BookMark, CarID, EmployeeNameA, EmployeeNameE, EmployeeCode, Active, StTypeNameE, StTypeNameA, Status, DepartmentID, LicenseDate, PlantNo, SturchNo, TypeCar, ColorCar, ModelCar, Owner, EndFDate, StratIDate, StratFDate, EndIDate, InsCompany, InsAmount, DateHi, BranchCustomer, BranchMobile, BranchAddress, BranchPhone, CustomerID, ProvInvNo, ProvInvDate, AccNameStock, BonusPercent, TypeReturn, TypeOrderPos, TablePosNo, OrderPosNo, PointActive, DeliveryID, PostionID, PerTaxAmount, TaxAmount, BookingID, TimeDelivery, DateDelivery, TaxDetails, TaxPerItem, AmountVan, RoundAmount, BranchTax, TaxNo, BookingAmount, PCType, PrintName1, ItemNameSp, ItemSpID, UnitSpID, QuantitySpFull, ComisEmp, BatchNo, EmployeeID, UnitEng, cashierNameEng, ItemNameEng, ItemNameSpEng, WarehouseEng, PCNameEng, SalNameEng, BranchNameToEng, WarehouseToEng, BWAccID, SalesmanAccID, HisWarhouse, MDCodeGroup1, MDCodeGroup2, MDCodeGroup3, MDCodeGroup4, MDCodeGroup5, StatsTax, SpecialNo, SpeciaQty, SpeciaPrice, SpeciaState, CostCenter, CostCenterEng, AccNameStockEng, UserID, BankCardTypeID, QrCode, BranchCode, InvNo, WaybillNo, PCTaxNo, CustPoint, PreparationID, BWImageStamp, BWBrWaNameEng, RInvNo}
            rowViewAllInvoice_InvoiceDetailsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViewAllInvoice_InvoiceDetailsRow)
            Return rowViewAllInvoice_InvoiceDetailsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViewAllInvoice_InvoiceDetailsDataTable = CType(MyBase.Clone,ViewAllInvoice_InvoiceDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViewAllInvoice_InvoiceDetailsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnInvoiceCode = MyBase.Columns("InvoiceCode")
            Me.columnItemID = MyBase.Columns("ItemID")
            Me.columnUnitID = MyBase.Columns("UnitID")
            Me.columnWarehouseID = MyBase.Columns("WarehouseID")
            Me.columnQuantity = MyBase.Columns("Quantity")
            Me.columnQuantityBouns = MyBase.Columns("QuantityBouns")
            Me.columnQuantityFull = MyBase.Columns("QuantityFull")
            Me.columnPrice = MyBase.Columns("Price")
            Me.columnTotalDetails = MyBase.Columns("TotalDetails")
            Me.columnDiscountDetails = MyBase.Columns("DiscountDetails")
            Me.columnNetDetails = MyBase.Columns("NetDetails")
            Me.columnCostPrice = MyBase.Columns("CostPrice")
            Me.columnQutationID = MyBase.Columns("QutationID")
            Me.columnFinancialID = MyBase.Columns("FinancialID")
            Me.columnBranchID = MyBase.Columns("BranchID")
            Me.columnFrmValue = MyBase.Columns("FrmValue")
            Me.columnPayType = MyBase.Columns("PayType")
            Me.columnInvoiceID = MyBase.Columns("InvoiceID")
            Me.columnDateGr = MyBase.Columns("DateGr")
            Me.columnBranchName = MyBase.Columns("BranchName")
            Me.columnItemName = MyBase.Columns("ItemName")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnSalName = MyBase.Columns("SalName")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnTotalInv = MyBase.Columns("TotalInv")
            Me.columnDiscountInv = MyBase.Columns("DiscountInv")
            Me.columnNetInv = MyBase.Columns("NetInv")
            Me.columnNote = MyBase.Columns("Note")
            Me.columnBranchNameTo = MyBase.Columns("BranchNameTo")
            Me.columnPriceID = MyBase.Columns("PriceID")
            Me.columnDateEnd = MyBase.Columns("DateEnd")
            Me.columnDueDate = MyBase.Columns("DueDate")
            Me.columnReturnInvoiceID = MyBase.Columns("ReturnInvoiceID")
            Me.columnUpdatePrice = MyBase.Columns("UpdatePrice")
            Me.columnWarehouse = MyBase.Columns("Warehouse")
            Me.columnPrCuID = MyBase.Columns("PrCuID")
            Me.columnSalesManCode = MyBase.Columns("SalesManCode")
            Me.columnCostCenterID = MyBase.Columns("CostCenterID")
            Me.columnAccID = MyBase.Columns("AccID")
            Me.columnPhoneSa = MyBase.Columns("PhoneSa")
            Me.columnMobileSa = MyBase.Columns("MobileSa")
            Me.columnPhoneCu = MyBase.Columns("PhoneCu")
            Me.columnProviderCustomerCode = MyBase.Columns("ProviderCustomerCode")
            Me.columnMDCodeGroup = MyBase.Columns("MDCodeGroup")
            Me.columncashierName = MyBase.Columns("cashierName")
            Me.columnComissCard = MyBase.Columns("ComissCard")
            Me.columnPointAmount = MyBase.Columns("PointAmount")
            Me.columnChangeAmount = MyBase.Columns("ChangeAmount")
            Me.columnAccChangeID = MyBase.Columns("AccChangeID")
            Me.columnRemainAmount = MyBase.Columns("RemainAmount")
            Me.columnPaymentAmount = MyBase.Columns("PaymentAmount")
            Me.columnCardNoCustomer = MyBase.Columns("CardNoCustomer")
            Me.columnAddressSales = MyBase.Columns("AddressSales")
            Me.columnCheckDate = MyBase.Columns("CheckDate")
            Me.columnCheckNo = MyBase.Columns("CheckNo")
            Me.columnAmountVBank = MyBase.Columns("AmountVBank")
            Me.columnAmountCash = MyBase.Columns("AmountCash")
            Me.columnRemainInv = MyBase.Columns("RemainInv")
            Me.columnPaymentInv = MyBase.Columns("PaymentInv")
            Me.columnAccCheckID = MyBase.Columns("AccCheckID")
            Me.columnMobileCustomer = MyBase.Columns("MobileCustomer")
            Me.columnAccCashID = MyBase.Columns("AccCashID")
            Me.columnMobileSales = MyBase.Columns("MobileSales")
            Me.columnNameSales = MyBase.Columns("NameSales")
            Me.columnTimeIN = MyBase.Columns("TimeIN")
            Me.columnTransfer = MyBase.Columns("Transfer")
            Me.columnNetInvFc = MyBase.Columns("NetInvFc")
            Me.columnCurrencyID = MyBase.Columns("CurrencyID")
            Me.columnCurrencyName = MyBase.Columns("CurrencyName")
            Me.columnCurrencyCode = MyBase.Columns("CurrencyCode")
            Me.columnCurrencyPart = MyBase.Columns("CurrencyPart")
            Me.columnLocalOrForiegn = MyBase.Columns("LocalOrForiegn")
            Me.columnAddressCustomer = MyBase.Columns("AddressCustomer")
            Me.columnPCName = MyBase.Columns("PCName")
            Me.columnPCAddress = MyBase.Columns("PCAddress")
            Me.columnMobileCu = MyBase.Columns("MobileCu")
            Me.columnOtherPrice = MyBase.Columns("OtherPrice")
            Me.columnBWCode = MyBase.Columns("BWCode")
            Me.columnWarehouseTo = MyBase.Columns("WarehouseTo")
            Me.columnPrintName = MyBase.Columns("PrintName")
            Me.columnOtherData = MyBase.Columns("OtherData")
            Me.columnNotesItem = MyBase.Columns("NotesItem")
            Me.columnSerialNo = MyBase.Columns("SerialNo")
            Me.columnProductItem = MyBase.Columns("ProductItem")
            Me.columnOfferItem = MyBase.Columns("OfferItem")
            Me.columnTypeProduction = MyBase.Columns("TypeProduction")
            Me.columnQuantityAv = MyBase.Columns("QuantityAv")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnCopyNo = MyBase.Columns("CopyNo")
            Me.columnOrderPurchase = MyBase.Columns("OrderPurchase")
            Me.columnBookMark = MyBase.Columns("BookMark")
            Me.columnCarID = MyBase.Columns("CarID")
            Me.columnEmployeeNameA = MyBase.Columns("EmployeeNameA")
            Me.columnEmployeeNameE = MyBase.Columns("EmployeeNameE")
            Me.columnEmployeeCode = MyBase.Columns("EmployeeCode")
            Me.columnActive = MyBase.Columns("Active")
            Me.columnStTypeNameE = MyBase.Columns("StTypeNameE")
            Me.columnStTypeNameA = MyBase.Columns("StTypeNameA")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnDepartmentID = MyBase.Columns("DepartmentID")
            Me.columnLicenseDate = MyBase.Columns("LicenseDate")
            Me.columnPlantNo = MyBase.Columns("PlantNo")
            Me.columnSturchNo = MyBase.Columns("SturchNo")
            Me.columnTypeCar = MyBase.Columns("TypeCar")
            Me.columnColorCar = MyBase.Columns("ColorCar")
            Me.columnModelCar = MyBase.Columns("ModelCar")
            Me.columnOwner = MyBase.Columns("Owner")
            Me.columnEndFDate = MyBase.Columns("EndFDate")
            Me.columnStratIDate = MyBase.Columns("StratIDate")
            Me.columnStratFDate = MyBase.Columns("StratFDate")
            Me.columnEndIDate = MyBase.Columns("EndIDate")
            Me.columnInsCompany = MyBase.Columns("InsCompany")
            Me.columnInsAmount = MyBase.Columns("InsAmount")
            Me.columnDateHi = MyBase.Columns("DateHi")
            Me.columnBranchCustomer = MyBase.Columns("BranchCustomer")
            Me.columnBranchMobile = MyBase.Columns("BranchMobile")
            Me.columnBranchAddress = MyBase.Columns("BranchAddress")
            Me.columnBranchPhone = MyBase.Columns("BranchPhone")
            Me.columnCustomerID = MyBase.Columns("CustomerID")
            Me.columnProvInvNo = MyBase.Columns("ProvInvNo")
            Me.columnProvInvDate = MyBase.Columns("ProvInvDate")
            Me.columnAccNameStock = MyBase.Columns("AccNameStock")
            Me.columnBonusPercent = MyBase.Columns("BonusPercent")
            Me.columnTypeReturn = MyBase.Columns("TypeReturn")
            Me.columnTypeOrderPos = MyBase.Columns("TypeOrderPos")
            Me.columnTablePosNo = MyBase.Columns("TablePosNo")
            Me.columnOrderPosNo = MyBase.Columns("OrderPosNo")
            Me.columnPointActive = MyBase.Columns("PointActive")
            Me.columnDeliveryID = MyBase.Columns("DeliveryID")
            Me.columnPostionID = MyBase.Columns("PostionID")
            Me.columnPerTaxAmount = MyBase.Columns("PerTaxAmount")
            Me.columnTaxAmount = MyBase.Columns("TaxAmount")
            Me.columnBookingID = MyBase.Columns("BookingID")
            Me.columnTimeDelivery = MyBase.Columns("TimeDelivery")
            Me.columnDateDelivery = MyBase.Columns("DateDelivery")
            Me.columnTaxDetails = MyBase.Columns("TaxDetails")
            Me.columnTaxPerItem = MyBase.Columns("TaxPerItem")
            Me.columnAmountVan = MyBase.Columns("AmountVan")
            Me.columnRoundAmount = MyBase.Columns("RoundAmount")
            Me.columnBranchTax = MyBase.Columns("BranchTax")
            Me.columnTaxNo = MyBase.Columns("TaxNo")
            Me.columnBookingAmount = MyBase.Columns("BookingAmount")
            Me.columnPCType = MyBase.Columns("PCType")
            Me.columnPrintName1 = MyBase.Columns("PrintName1")
            Me.columnItemNameSp = MyBase.Columns("ItemNameSp")
            Me.columnItemSpID = MyBase.Columns("ItemSpID")
            Me.columnUnitSpID = MyBase.Columns("UnitSpID")
            Me.columnQuantitySpFull = MyBase.Columns("QuantitySpFull")
            Me.columnComisEmp = MyBase.Columns("ComisEmp")
            Me.columnBatchNo = MyBase.Columns("BatchNo")
            Me.columnEmployeeID = MyBase.Columns("EmployeeID")
            Me.columnUnitEng = MyBase.Columns("UnitEng")
            Me.columncashierNameEng = MyBase.Columns("cashierNameEng")
            Me.columnItemNameEng = MyBase.Columns("ItemNameEng")
            Me.columnItemNameSpEng = MyBase.Columns("ItemNameSpEng")
            Me.columnWarehouseEng = MyBase.Columns("WarehouseEng")
            Me.columnPCNameEng = MyBase.Columns("PCNameEng")
            Me.columnSalNameEng = MyBase.Columns("SalNameEng")
            Me.columnBranchNameToEng = MyBase.Columns("BranchNameToEng")
            Me.columnWarehouseToEng = MyBase.Columns("WarehouseToEng")
            Me.columnBWAccID = MyBase.Columns("BWAccID")
            Me.columnSalesmanAccID = MyBase.Columns("SalesmanAccID")
            Me.columnHisWarhouse = MyBase.Columns("HisWarhouse")
            Me.columnMDCodeGroup1 = MyBase.Columns("MDCodeGroup1")
            Me.columnMDCodeGroup2 = MyBase.Columns("MDCodeGroup2")
            Me.columnMDCodeGroup3 = MyBase.Columns("MDCodeGroup3")
            Me.columnMDCodeGroup4 = MyBase.Columns("MDCodeGroup4")
            Me.columnMDCodeGroup5 = MyBase.Columns("MDCodeGroup5")
            Me.columnStatsTax = MyBase.Columns("StatsTax")
            Me.columnSpecialNo = MyBase.Columns("SpecialNo")
            Me.columnSpeciaQty = MyBase.Columns("SpeciaQty")
            Me.columnSpeciaPrice = MyBase.Columns("SpeciaPrice")
            Me.columnSpeciaState = MyBase.Columns("SpeciaState")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnCostCenterEng = MyBase.Columns("CostCenterEng")
            Me.columnAccNameStockEng = MyBase.Columns("AccNameStockEng")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnBankCardTypeID = MyBase.Columns("BankCardTypeID")
            Me.columnQrCode = MyBase.Columns("QrCode")
            Me.columnBranchCode = MyBase.Columns("BranchCode")
            Me.columnInvNo = MyBase.Columns("InvNo")
            Me.columnWaybillNo = MyBase.Columns("WaybillNo")
            Me.columnPCTaxNo = MyBase.Columns("PCTaxNo")
            Me.columnCustPoint = MyBase.Columns("CustPoint")
            Me.columnPreparationID = MyBase.Columns("PreparationID")
            Me.columnBWImageStamp = MyBase.Columns("BWImageStamp")
            Me.columnBWBrWaNameEng = MyBase.Columns("BWBrWaNameEng")
            Me.columnRInvNo = MyBase.Columns("RInvNo")
        End Sub
        
    End Class
    
End Class
