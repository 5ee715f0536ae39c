Option Strict Off
Option Explicit On

Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewAllInvoiceDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViewAllInvoiceRow)
        
        Private columnInID As Global.System.Data.DataColumn
        
        Private columnInvoiceCode As Global.System.Data.DataColumn
        
        Private columnInvoiceID As Global.System.Data.DataColumn
        
        Private columnCashierID As Global.System.Data.DataColumn
        
        Private columnBranchID As Global.System.Data.DataColumn
        
        Private columnPrCuID As Global.System.Data.DataColumn
        
        Private columnUserID As Global.System.Data.DataColumn
        
        Private columnFinancialID As Global.System.Data.DataColumn
        
        Private columnDueDate As Global.System.Data.DataColumn
        
        Private columnProvInvNo As Global.System.Data.DataColumn
        
        Private columnProvInvDate As Global.System.Data.DataColumn
        
        Private columnDateGr As Global.System.Data.DataColumn
        
        Private columnDateHi As Global.System.Data.DataColumn
        
        Private columnTotalInv As Global.System.Data.DataColumn
        
        Private columnDiscountInv As Global.System.Data.DataColumn
        
        Private columnNetInv As Global.System.Data.DataColumn
        
        Private columnNote As Global.System.Data.DataColumn
        
        Private columnDone As Global.System.Data.DataColumn
        
        Private columnUpdatePrice As Global.System.Data.DataColumn
        
        Private columnPayType As Global.System.Data.DataColumn
        
        Private columnOrderPurchase As Global.System.Data.DataColumn
        
        Private columnFrmValue As Global.System.Data.DataColumn
        
        Private columnCustomerName As Global.System.Data.DataColumn
        
        Private columnPriceID As Global.System.Data.DataColumn
        
        Private columnQutationID As Global.System.Data.DataColumn
        
        Private columnReturnInvoiceID As Global.System.Data.DataColumn
        
        Private columnDateEnd As Global.System.Data.DataColumn
        
        Private columnSalesManCode As Global.System.Data.DataColumn
        
        Private columnBookMark As Global.System.Data.DataColumn
        
        Private columnPofitInvoice As Global.System.Data.DataColumn
        
        Private columnBonusPercent As Global.System.Data.DataColumn
        
        Private columnCopyNo As Global.System.Data.DataColumn
        
        Private columnTimeIN As Global.System.Data.DataColumn
        
        Private columnSalName As Global.System.Data.DataColumn
        
        Private columnBranchTo As Global.System.Data.DataColumn
        
        Private columnProviderCustomerCode As Global.System.Data.DataColumn
        
        Private columnPCName As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnQuantity As Global.System.Data.DataColumn
        
        Private columnComissCard As Global.System.Data.DataColumn
        
        Private columnPointAmount As Global.System.Data.DataColumn
        
        Private columnAccChangeID As Global.System.Data.DataColumn
        
        Private columnMobileCustomer As Global.System.Data.DataColumn
        
        Private columnChangeAmount As Global.System.Data.DataColumn
        
        Private columnRemainAmount As Global.System.Data.DataColumn
        
        Private columnPaymentAmount As Global.System.Data.DataColumn
        
        Private columnAddressCustomer As Global.System.Data.DataColumn
        
        Private columnCardNoCustomer As Global.System.Data.DataColumn
        
        Private columnAddressSales As Global.System.Data.DataColumn
        
        Private columnAccID As Global.System.Data.DataColumn
        
        Private columnAmount As Global.System.Data.DataColumn
        
        Private columnMDCode As Global.System.Data.DataColumn
        
        Private columnAccCashID As Global.System.Data.DataColumn
        
        Private columnCheckNo As Global.System.Data.DataColumn
        
        Private columnCheckDate As Global.System.Data.DataColumn
        
        Private columnMName As Global.System.Data.DataColumn
        
        Private columnMAccID As Global.System.Data.DataColumn
        
        Private columnAccCheckID As Global.System.Data.DataColumn
        
        Private columnPaymentInv As Global.System.Data.DataColumn
        
        Private columnRemainInv As Global.System.Data.DataColumn
        
        Private columnAmountCash As Global.System.Data.DataColumn
        
        Private columnAmountVBank As Global.System.Data.DataColumn
        
        Private columnCityID As Global.System.Data.DataColumn
        
        Private columnCountryID As Global.System.Data.DataColumn
        
        Private columnCustomer As Global.System.Data.DataColumn
        
        Private columnCostCenterID As Global.System.Data.DataColumn
        
        Private columnRoundAmount As Global.System.Data.DataColumn
        
        Private columnReturnAmountCash As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ViewAllInvoiceRowChanging As ViewAllInvoiceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ViewAllInvoiceRowChanged As ViewAllInvoiceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ViewAllInvoiceRowDeleting As ViewAllInvoiceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ViewAllInvoiceRowDeleted As ViewAllInvoiceRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddViewAllInvoiceRow(ByVal row As ViewAllInvoiceRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddViewAllInvoiceRow( _
                    ByVal InID As Integer,  _
                    ByVal InvoiceCode As Integer,  _
                    ByVal InvoiceID As Integer,  _
                    ByVal CashierID As Integer,  _
                    ByVal BranchID As Integer,  _
                    ByVal PrCuID As Integer,  _
                    ByVal UserID As Integer,  _
                    ByVal FinancialID As Integer,  _
                    ByVal DueDate As String,  _
                    ByVal ProvInvNo As String,  _
                    ByVal ProvInvDate As String,  _
                    ByVal DateGr As String,  _
                    ByVal DateHi As String,  _
                    ByVal TotalInv As Decimal,  _
                    ByVal DiscountInv As Decimal,  _
                    ByVal NetInv As Decimal,  _
                    ByVal Note As String,  _
                    ByVal Done As Boolean,  _
                    ByVal UpdatePrice As Integer,  _
                    ByVal PayType As Integer,  _
                    ByVal OrderPurchase As Integer,  _
                    ByVal FrmValue As Integer,  _
                    ByVal CustomerName As String,  _
                    ByVal PriceID As Integer,  _
                    ByVal QutationID As Integer,  _
                    ByVal ReturnInvoiceID As Integer,  _
                    ByVal DateEnd As String,  _
                    ByVal SalesManCode As Integer,  _
                    ByVal BookMark As Boolean,  _
                    ByVal PofitInvoice As Decimal,  _
                    ByVal BonusPercent As Decimal,  _
                    ByVal CopyNo As Integer,  _
                    ByVal TimeIN As String,  _
                    ByVal SalName As String,  _
                    ByVal BranchTo As String,  _
                    ByVal ProviderCustomerCode As Integer,  _
                    ByVal PCName As String,  _
                    ByVal UserName As String,  _
                    ByVal Quantity As Integer,  _
                    ByVal ComissCard As Double,  _
                    ByVal PointAmount As Decimal,  _
                    ByVal AccChangeID As String,  _
                    ByVal MobileCustomer As String,  _
                    ByVal ChangeAmount As Decimal,  _
                    ByVal RemainAmount As Decimal,  _
                    ByVal PaymentAmount As Decimal,  _
                    ByVal AddressCustomer As String,  _
                    ByVal CardNoCustomer As String,  _
                    ByVal AddressSales As String,  _
                    ByVal AccID As String,  _
                    ByVal Amount As Decimal,  _
                    ByVal MDCode As Integer,  _
                    ByVal AccCashID As String,  _
                    ByVal CheckNo As String,  _
                    ByVal CheckDate As String,  _
                    ByVal MName As String,  _
                    ByVal MAccID As String,  _
                    ByVal AccCheckID As String,  _
                    ByVal PaymentInv As Decimal,  _
                    ByVal RemainInv As Decimal,  _
                    ByVal AmountCash As Decimal,  _
                    ByVal AmountVBank As Decimal,  _
                    ByVal CityID As Integer,  _
                    ByVal CountryID As Integer,  _
                    ByVal Customer As String,  _
                    ByVal CostCenterID As Integer,  _
                    ByVal RoundAmount As Double,  _
                    ByVal ReturnAmountCash As Decimal) As ViewAllInvoiceRow
            Dim rowViewAllInvoiceRow As ViewAllInvoiceRow = CType(Me.NewRow,ViewAllInvoiceRow)
            Dim columnValuesArray() As Object = New Object() {InID, InvoiceCode, InvoiceID, CashierID, BranchID, PrCuID, UserID, FinancialID, DueDate, ProvInvNo, ProvInvDate, DateGr, DateHi, TotalInv, DiscountInv, NetInv, Note, Done, UpdatePrice, PayType, OrderPurchase, FrmValue, CustomerName, PriceID, QutationID, ReturnInvoiceID, DateEnd, SalesManCode, BookMark, PofitInvoice, BonusPercent, CopyNo, TimeIN, SalName, BranchTo, ProviderCustomerCode, PCName, UserName, Quantity, ComissCard, PointAmount, AccChangeID, MobileCustomer, ChangeAmount, RemainAmount, PaymentAmount, AddressCustomer, CardNoCustomer, AddressSales, AccID, Amount, MDCode, AccCashID, CheckNo, CheckDate, MName, MAccID, AccCheckID, PaymentInv, RemainInv, AmountCash, AmountVBank, CityID, CountryID, Customer, CostCenterID, RoundAmount, ReturnAmountCash}
            rowViewAllInvoiceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViewAllInvoiceRow)
            Return rowViewAllInvoiceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViewAllInvoiceDataTable = CType(MyBase.Clone,ViewAllInvoiceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViewAllInvoiceDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnInID = MyBase.Columns("InID")
            Me.columnInvoiceCode = MyBase.Columns("InvoiceCode")
            Me.columnInvoiceID = MyBase.Columns("InvoiceID")
            Me.columnCashierID = MyBase.Columns("CashierID")
            Me.columnBranchID = MyBase.Columns("BranchID")
            Me.columnPrCuID = MyBase.Columns("PrCuID")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnFinancialID = MyBase.Columns("FinancialID")
            Me.columnDueDate = MyBase.Columns("DueDate")
            Me.columnProvInvNo = MyBase.Columns("ProvInvNo")
            Me.columnProvInvDate = MyBase.Columns("ProvInvDate")
            Me.columnDateGr = MyBase.Columns("DateGr")
            Me.columnDateHi = MyBase.Columns("DateHi")
            Me.columnTotalInv = MyBase.Columns("TotalInv")
            Me.columnDiscountInv = MyBase.Columns("DiscountInv")
            Me.columnNetInv = MyBase.Columns("NetInv")
            Me.columnNote = MyBase.Columns("Note")
            Me.columnDone = MyBase.Columns("Done")
            Me.columnUpdatePrice = MyBase.Columns("UpdatePrice")
            Me.columnPayType = MyBase.Columns("PayType")
            Me.columnOrderPurchase = MyBase.Columns("OrderPurchase")
            Me.columnFrmValue = MyBase.Columns("FrmValue")
            Me.columnCustomerName = MyBase.Columns("CustomerName")
            Me.columnPriceID = MyBase.Columns("PriceID")
            Me.columnQutationID = MyBase.Columns("QutationID")
            Me.columnReturnInvoiceID = MyBase.Columns("ReturnInvoiceID")
            Me.columnDateEnd = MyBase.Columns("DateEnd")
            Me.columnSalesManCode = MyBase.Columns("SalesManCode")
            Me.columnBookMark = MyBase.Columns("BookMark")
            Me.columnPofitInvoice = MyBase.Columns("PofitInvoice")
            Me.columnBonusPercent = MyBase.Columns("BonusPercent")
            Me.columnCopyNo = MyBase.Columns("CopyNo")
            Me.columnTimeIN = MyBase.Columns("TimeIN")
            Me.columnSalName = MyBase.Columns("SalName")
            Me.columnBranchTo = MyBase.Columns("BranchTo")
            Me.columnProviderCustomerCode = MyBase.Columns("ProviderCustomerCode")
            Me.columnPCName = MyBase.Columns("PCName")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnQuantity = MyBase.Columns("Quantity")
            Me.columnComissCard = MyBase.Columns("ComissCard")
            Me.columnPointAmount = MyBase.Columns("PointAmount")
            Me.columnAccChangeID = MyBase.Columns("AccChangeID")
            Me.columnMobileCustomer = MyBase.Columns("MobileCustomer")
            Me.columnChangeAmount = MyBase.Columns("ChangeAmount")
            Me.columnRemainAmount = MyBase.Columns("RemainAmount")
            Me.columnPaymentAmount = MyBase.Columns("PaymentAmount")
            Me.columnAddressCustomer = MyBase.Columns("AddressCustomer")
            Me.columnCardNoCustomer = MyBase.Columns("CardNoCustomer")
            Me.columnAddressSales = MyBase.Columns("AddressSales")
            Me.columnAccID = MyBase.Columns("AccID")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnMDCode = MyBase.Columns("MDCode")
            Me.columnAccCashID = MyBase.Columns("AccCashID")
            Me.columnCheckNo = MyBase.Columns("CheckNo")
            Me.columnCheckDate = MyBase.Columns("CheckDate")
            Me.columnMName = MyBase.Columns("MName")
            Me.columnMAccID = MyBase.Columns("MAccID")
            Me.columnAccCheckID = MyBase.Columns("AccCheckID")
            Me.columnPaymentInv = MyBase.Columns("PaymentInv")
            Me.columnRemainInv = MyBase.Columns("RemainInv")
            Me.columnAmountCash = MyBase.Columns("AmountCash")
            Me.columnAmountVBank = MyBase.Columns("AmountVBank")
            Me.columnCityID = MyBase.Columns("CityID")
            Me.columnCountryID = MyBase.Columns("CountryID")
            Me.columnCustomer = MyBase.Columns("Customer")
            Me.columnCostCenterID = MyBase.Columns("CostCenterID")
            Me.columnRoundAmount = MyBase.Columns("RoundAmount")
            Me.columnReturnAmountCash = MyBase.Columns("ReturnAmountCash")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChangeAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChangeAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RemainAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemainAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PaymentAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AddressCustomerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddressCustomer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CardNoCustomerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCardNoCustomer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AddressSalesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddressSales
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AccIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MDCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMDCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AccCashIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccCashID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CheckNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheckNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CheckDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheckDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MAccIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAccID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AccCheckIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccCheckID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PaymentInvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentInv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RemainInvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemainInv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AmountCashColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmountCash
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AmountVBankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmountVBank
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CityIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCityID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CountryIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountryID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CustomerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CostCenterIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenterID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RoundAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoundAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReturnAmountCashColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnAmountCash
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ViewAllInvoiceRow
            Get
                Return CType(Me.Rows(index),ViewAllInvoiceRow)
            End Get
        End Property
        
    End Class
    
End Class
