' Reads every row of the ViewAllInvoice_InvoiceDetails database view into the matching typed table
' of DSReport, through one text SELECT command and a SqlDataAdapter. The adapter, the connection
' and the command array are each built lazily on first access, so nothing touches the database
' until Fill or GetData runs. Fill loads rows into a table the caller supplies and returns the
' adapter's row count, while GetData builds and returns a fresh table. The Connection and
' Transaction setters push their value into every command they can reach, so callers that share a
' connection or transaction must set it before filling.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Reports.DSReport

Namespace DSReportTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class ViewAllInvoice_InvoiceDetailsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Created only by InitAdapter, through the Adapter property. It gets a table mapping there
        ''' but no select, insert, update or delete command; Fill and GetData attach the select
        ''' command on each call.
        ''' </summary>
        Private WithEvents _adapter As SqlDataAdapter
        
        ''' <summary>
        ''' Stays Nothing until the Connection getter first runs InitConnection, or until the setter
        ''' assigns it. The setter then rewires every command that exists at that moment.
        ''' </summary>
        Private _connection As SqlConnection
        
        ''' <summary>
        ''' Not lazily created: it stays Nothing unless a caller assigns it. The commands then run
        ''' without a transaction.
        ''' </summary>
        Private _transaction As SqlTransaction
        
        ''' <summary>
        ''' A one-element array built by InitCommandCollection. Element 0 is the only query, and
        ''' Fill and GetData both use it.
        ''' </summary>
        Private _commandCollection() As SqlCommand
        
        ''' <summary>
        ''' Decides whether Fill empties the caller's table before loading. GetData never reads it.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Set to true in the constructor, so by default a repeated Fill replaces the table's
            ' contents instead of adding to them.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As SqlDataAdapter
            Get
                ' Lazy creation means this property never returns Nothing. Any code that reads the
                ' adapter, including the Connection and Transaction setters, will build it and its
                ' table mapping as a side effect.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As SqlConnection
            Get
                ' The first read builds a connection from the application settings. It is only
                ' constructed here, not opened; the adapter opens it during Fill.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored before the adapter and commands are touched. If the command
                ' array does not exist yet, InitCommandCollection reads Me.Connection, and that
                ' read then returns this new value instead of creating a second connection from
                ' settings.
                Me._connection = value
                ' InitAdapter sets no insert, delete or update command, so these three branches
                ' only act when other code has assigned such commands on the adapter.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Reading CommandCollection here forces it to be built if it is not yet, so the
                ' select command always ends up on the assigned connection. The null check skips
                ' any empty slot in the array.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                ' A SqlCommand can only run under a transaction that belongs to its own
                ' connection. Set Connection to the transaction's connection before or together
                ' with this, or the next Fill fails when it executes.
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    ' Unlike the Connection setter, this loop has no null check on the elements.
                    ' It relies on InitCommandCollection having filled every slot, which holds for
                    ' the single command it creates.
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' The Adapter getter builds the adapter on demand and never yields Nothing. In
                ' practice only the DeleteCommand, InsertCommand and UpdateCommand checks decide
                ' whether a transaction is assigned.
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As SqlCommand()
            Get
                ' Building the array also runs the Connection getter inside InitCommandCollection.
                ' So the first access to this property can create the connection from settings as
                ' well.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                ' Plain stored flag with no side effects. Changing it only affects the next call
                ' to Fill.
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' Called at most once per instance, from the Adapter getter. It fixes how result
            ' columns are routed into the typed table, but it leaves the adapter's commands for
            ' the query methods to supply.
            Me._adapter = New SqlDataAdapter()
            Dim tableMapping As DataTableMapping = New DataTableMapping()
            ' "Table" is the name a data adapter gives the first result set of a query. Mapping it
            ' lets the column mappings below apply when filling the typed table.
            tableMapping.SourceTable = "Table"
            ' Target table inside DSReport. It matches the view name that the query reads from.
            tableMapping.DataSetTable = "ViewAllInvoice_InvoiceDetails"
            ' Every column mapping in this list maps a source column to the typed column of the
            ' same name, so names must match the view exactly, including spellings such as
            ' QuantityBouns and SturchNo. Renaming a view column without changing its entry here
            ' and in DSReport breaks that link. The adapter's default handling then passes the new
            ' column through under its new name instead of filling the old one.
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("InvoiceCode", "InvoiceCode")
            tableMapping.ColumnMappings.Add("ItemID", "ItemID")
            tableMapping.ColumnMappings.Add("UnitID", "UnitID")
            tableMapping.ColumnMappings.Add("WarehouseID", "WarehouseID")
            tableMapping.ColumnMappings.Add("Quantity", "Quantity")
            tableMapping.ColumnMappings.Add("QuantityBouns", "QuantityBouns")
            tableMapping.ColumnMappings.Add("QuantityFull", "QuantityFull")
            tableMapping.ColumnMappings.Add("Price", "Price")
            tableMapping.ColumnMappings.Add("TotalDetails", "TotalDetails")
            tableMapping.ColumnMappings.Add("DiscountDetails", "DiscountDetails")
            tableMapping.ColumnMappings.Add("NetDetails", "NetDetails")
            tableMapping.ColumnMappings.Add("CostPrice", "CostPrice")
            tableMapping.ColumnMappings.Add("QutationID", "QutationID")
            tableMapping.ColumnMappings.Add("FinancialID", "FinancialID")
            tableMapping.ColumnMappings.Add("BranchID", "BranchID")
            tableMapping.ColumnMappings.Add("FrmValue", "FrmValue")
            tableMapping.ColumnMappings.Add("PayType", "PayType")
            tableMapping.ColumnMappings.Add("InvoiceID", "InvoiceID")
            tableMapping.ColumnMappings.Add("DateGr", "DateGr")
            tableMapping.ColumnMappings.Add("BranchName", "BranchName")
            tableMapping.ColumnMappings.Add("ItemName", "ItemName")
            tableMapping.ColumnMappings.Add("Unit", "Unit")
            tableMapping.ColumnMappings.Add("SalName", "SalName")
            tableMapping.ColumnMappings.Add("UserName", "UserName")
            tableMapping.ColumnMappings.Add("TotalInv", "TotalInv")
            tableMapping.ColumnMappings.Add("DiscountInv", "DiscountInv")
            tableMapping.ColumnMappings.Add("NetInv", "NetInv")
            tableMapping.ColumnMappings.Add("Note", "Note")
            tableMapping.ColumnMappings.Add("BranchNameTo", "BranchNameTo")
            tableMapping.ColumnMappings.Add("PriceID", "PriceID")
            tableMapping.ColumnMappings.Add("DateEnd", "DateEnd")
            tableMapping.ColumnMappings.Add("DueDate", "DueDate")
            tableMapping.ColumnMappings.Add("ReturnInvoiceID", "ReturnInvoiceID")
            tableMapping.ColumnMappings.Add("UpdatePrice", "UpdatePrice")
            tableMapping.ColumnMappings.Add("Warehouse", "Warehouse")
            tableMapping.ColumnMappings.Add("PrCuID", "PrCuID")
            tableMapping.ColumnMappings.Add("SalesManCode", "SalesManCode")
            tableMapping.ColumnMappings.Add("CostCenterID", "CostCenterID")
            tableMapping.ColumnMappings.Add("AccID", "AccID")
            tableMapping.ColumnMappings.Add("PhoneSa", "PhoneSa")
            tableMapping.ColumnMappings.Add("MobileSa", "MobileSa")
            tableMapping.ColumnMappings.Add("PhoneCu", "PhoneCu")
            tableMapping.ColumnMappings.Add("ProviderCustomerCode", "ProviderCustomerCode")
            tableMapping.ColumnMappings.Add("MDCodeGroup", "MDCodeGroup")
            tableMapping.ColumnMappings.Add("cashierName", "cashierName")
            tableMapping.ColumnMappings.Add("ComissCard", "ComissCard")
            tableMapping.ColumnMappings.Add("PointAmount", "PointAmount")
            tableMapping.ColumnMappings.Add("ChangeAmount", "ChangeAmount")
            tableMapping.ColumnMappings.Add("AccChangeID", "AccChangeID")
            tableMapping.ColumnMappings.Add("RemainAmount", "RemainAmount")
            tableMapping.ColumnMappings.Add("PaymentAmount", "PaymentAmount")
            tableMapping.ColumnMappings.Add("CardNoCustomer", "CardNoCustomer")
            tableMapping.ColumnMappings.Add("AddressSales", "AddressSales")
            tableMapping.ColumnMappings.Add("CheckDate", "CheckDate")
            tableMapping.ColumnMappings.Add("CheckNo", "CheckNo")
            tableMapping.ColumnMappings.Add("AmountVBank", "AmountVBank")
            tableMapping.ColumnMappings.Add("AmountCash", "AmountCash")
            tableMapping.ColumnMappings.Add("RemainInv", "RemainInv")
            tableMapping.ColumnMappings.Add("PaymentInv", "PaymentInv")
            tableMapping.ColumnMappings.Add("AccCheckID", "AccCheckID")
            tableMapping.ColumnMappings.Add("MobileCustomer", "MobileCustomer")
            tableMapping.ColumnMappings.Add("AccCashID", "AccCashID")
            tableMapping.ColumnMappings.Add("MobileSales", "MobileSales")
            tableMapping.ColumnMappings.Add("NameSales", "NameSales")
            tableMapping.ColumnMappings.Add("TimeIN", "TimeIN")
            tableMapping.ColumnMappings.Add("Transfer", "Transfer")
            tableMapping.ColumnMappings.Add("NetInvFc", "NetInvFc")
            tableMapping.ColumnMappings.Add("CurrencyID", "CurrencyID")
            tableMapping.ColumnMappings.Add("CurrencyName", "CurrencyName")
            tableMapping.ColumnMappings.Add("CurrencyCode", "CurrencyCode")
            tableMapping.ColumnMappings.Add("CurrencyPart", "CurrencyPart")
            tableMapping.ColumnMappings.Add("LocalOrForiegn", "LocalOrForiegn")
            tableMapping.ColumnMappings.Add("AddressCustomer", "AddressCustomer")
            tableMapping.ColumnMappings.Add("PCName", "PCName")
            tableMapping.ColumnMappings.Add("PCAddress", "PCAddress")
            tableMapping.ColumnMappings.Add("MobileCu", "MobileCu")
            tableMapping.ColumnMappings.Add("OtherPrice", "OtherPrice")
            tableMapping.ColumnMappings.Add("BWCode", "BWCode")
            tableMapping.ColumnMappings.Add("WarehouseTo", "WarehouseTo")
            tableMapping.ColumnMappings.Add("PrintName", "PrintName")
            tableMapping.ColumnMappings.Add("OtherData", "OtherData")
            tableMapping.ColumnMappings.Add("NotesItem", "NotesItem")
            tableMapping.ColumnMappings.Add("SerialNo", "SerialNo")
            tableMapping.ColumnMappings.Add("ProductItem", "ProductItem")
            tableMapping.ColumnMappings.Add("OfferItem", "OfferItem")
            tableMapping.ColumnMappings.Add("Amount", "Amount")
            tableMapping.ColumnMappings.Add("CopyNo", "CopyNo")
            tableMapping.ColumnMappings.Add("OrderPurchase", "OrderPurchase")
            tableMapping.ColumnMappings.Add("BookMark", "BookMark")
            tableMapping.ColumnMappings.Add("CarID", "CarID")
            tableMapping.ColumnMappings.Add("EmployeeNameA", "EmployeeNameA")
            tableMapping.ColumnMappings.Add("EmployeeNameE", "EmployeeNameE")
            tableMapping.ColumnMappings.Add("EmployeeCode", "EmployeeCode")
            tableMapping.ColumnMappings.Add("Active", "Active")
            tableMapping.ColumnMappings.Add("StTypeNameE", "StTypeNameE")
            tableMapping.ColumnMappings.Add("StTypeNameA", "StTypeNameA")
            tableMapping.ColumnMappings.Add("Status", "Status")
            tableMapping.ColumnMappings.Add("DepartmentID", "DepartmentID")
            tableMapping.ColumnMappings.Add("LicenseDate", "LicenseDate")
            tableMapping.ColumnMappings.Add("PlantNo", "PlantNo")
            tableMapping.ColumnMappings.Add("SturchNo", "SturchNo")
            tableMapping.ColumnMappings.Add("TypeCar", "TypeCar")
            tableMapping.ColumnMappings.Add("ColorCar", "ColorCar")
            tableMapping.ColumnMappings.Add("ModelCar", "ModelCar")
            tableMapping.ColumnMappings.Add("Owner", "Owner")
            tableMapping.ColumnMappings.Add("EndFDate", "EndFDate")
            tableMapping.ColumnMappings.Add("StratIDate", "StratIDate")
            tableMapping.ColumnMappings.Add("StratFDate", "StratFDate")
            tableMapping.ColumnMappings.Add("EndIDate", "EndIDate")
            tableMapping.ColumnMappings.Add("InsCompany", "InsCompany")
            tableMapping.ColumnMappings.Add("InsAmount", "InsAmount")
            tableMapping.ColumnMappings.Add("DateHi", "DateHi")
            tableMapping.ColumnMappings.Add("BranchCustomer", "BranchCustomer")
            tableMapping.ColumnMappings.Add("BranchMobile", "BranchMobile")
            tableMapping.ColumnMappings.Add("BranchAddress", "BranchAddress")
            tableMapping.ColumnMappings.Add("BranchPhone", "BranchPhone")
            tableMapping.ColumnMappings.Add("CustomerID", "CustomerID")
            tableMapping.ColumnMappings.Add("ProvInvNo", "ProvInvNo")
            tableMapping.ColumnMappings.Add("ProvInvDate", "ProvInvDate")
            tableMapping.ColumnMappings.Add("AccNameStock", "AccNameStock")
            tableMapping.ColumnMappings.Add("BonusPercent", "BonusPercent")
            tableMapping.ColumnMappings.Add("TypeReturn", "TypeReturn")
            tableMapping.ColumnMappings.Add("TypeOrderPos", "TypeOrderPos")
            tableMapping.ColumnMappings.Add("TablePosNo", "TablePosNo")
            tableMapping.ColumnMappings.Add("OrderPosNo", "OrderPosNo")
            tableMapping.ColumnMappings.Add("PointActive", "PointActive")
            tableMapping.ColumnMappings.Add("DeliveryID", "DeliveryID")
            tableMapping.ColumnMappings.Add("PostionID", "PostionID")
            tableMapping.ColumnMappings.Add("PerTaxAmount", "PerTaxAmount")
            tableMapping.ColumnMappings.Add("TaxAmount", "TaxAmount")
            tableMapping.ColumnMappings.Add("BookingID", "BookingID")
            tableMapping.ColumnMappings.Add("TimeDelivery", "TimeDelivery")
            tableMapping.ColumnMappings.Add("DateDelivery", "DateDelivery")
            tableMapping.ColumnMappings.Add("TaxDetails", "TaxDetails")
            tableMapping.ColumnMappings.Add("TaxPerItem", "TaxPerItem")
            tableMapping.ColumnMappings.Add("AmountVan", "AmountVan")
            tableMapping.ColumnMappings.Add("RoundAmount", "RoundAmount")
            tableMapping.ColumnMappings.Add("BranchTax", "BranchTax")
            tableMapping.ColumnMappings.Add("TaxNo", "TaxNo")
            tableMapping.ColumnMappings.Add("BookingAmount", "BookingAmount")
            tableMapping.ColumnMappings.Add("PCType", "PCType")
            tableMapping.ColumnMappings.Add("PrintName1", "PrintName1")
            tableMapping.ColumnMappings.Add("ItemNameSp", "ItemNameSp")
            tableMapping.ColumnMappings.Add("ItemSpID", "ItemSpID")
            tableMapping.ColumnMappings.Add("UnitSpID", "UnitSpID")
            tableMapping.ColumnMappings.Add("QuantitySpFull", "QuantitySpFull")
            tableMapping.ColumnMappings.Add("ComisEmp", "ComisEmp")
            tableMapping.ColumnMappings.Add("BatchNo", "BatchNo")
            tableMapping.ColumnMappings.Add("EmployeeID", "EmployeeID")
            tableMapping.ColumnMappings.Add("UnitEng", "UnitEng")
            tableMapping.ColumnMappings.Add("cashierNameEng", "cashierNameEng")
            tableMapping.ColumnMappings.Add("ItemNameEng", "ItemNameEng")
            tableMapping.ColumnMappings.Add("ItemNameSpEng", "ItemNameSpEng")
            tableMapping.ColumnMappings.Add("WarehouseEng", "WarehouseEng")
            tableMapping.ColumnMappings.Add("PCNameEng", "PCNameEng")
            tableMapping.ColumnMappings.Add("SalNameEng", "SalNameEng")
            tableMapping.ColumnMappings.Add("BranchNameToEng", "BranchNameToEng")
            tableMapping.ColumnMappings.Add("WarehouseToEng", "WarehouseToEng")
            tableMapping.ColumnMappings.Add("BWAccID", "BWAccID")
            tableMapping.ColumnMappings.Add("SalesmanAccID", "SalesmanAccID")
            tableMapping.ColumnMappings.Add("HisWarhouse", "HisWarhouse")
            tableMapping.ColumnMappings.Add("MDCodeGroup1", "MDCodeGroup1")
            tableMapping.ColumnMappings.Add("MDCodeGroup2", "MDCodeGroup2")
            tableMapping.ColumnMappings.Add("MDCodeGroup3", "MDCodeGroup3")
            tableMapping.ColumnMappings.Add("MDCodeGroup4", "MDCodeGroup4")
            tableMapping.ColumnMappings.Add("MDCodeGroup5", "MDCodeGroup5")
            tableMapping.ColumnMappings.Add("StatsTax", "StatsTax")
            tableMapping.ColumnMappings.Add("SpecialNo", "SpecialNo")
            tableMapping.ColumnMappings.Add("SpeciaQty", "SpeciaQty")
            tableMapping.ColumnMappings.Add("SpeciaPrice", "SpeciaPrice")
            tableMapping.ColumnMappings.Add("SpeciaState", "SpeciaState")
            tableMapping.ColumnMappings.Add("CostCenter", "CostCenter")
            tableMapping.ColumnMappings.Add("CostCenterEng", "CostCenterEng")
            tableMapping.ColumnMappings.Add("AccNameStockEng", "AccNameStockEng")
            tableMapping.ColumnMappings.Add("UserID", "UserID")
            tableMapping.ColumnMappings.Add("BankCardTypeID", "BankCardTypeID")
            tableMapping.ColumnMappings.Add("QrCode", "QrCode")
            tableMapping.ColumnMappings.Add("BranchCode", "BranchCode")
            tableMapping.ColumnMappings.Add("InvNo", "InvNo")
            tableMapping.ColumnMappings.Add("WaybillNo", "WaybillNo")
            tableMapping.ColumnMappings.Add("PCTaxNo", "PCTaxNo")
            tableMapping.ColumnMappings.Add("CustPoint", "CustPoint")
            tableMapping.ColumnMappings.Add("PreparationID", "PreparationID")
            tableMapping.ColumnMappings.Add("BWImageStamp", "BWImageStamp")
            tableMapping.ColumnMappings.Add("BWBrWaNameEng", "BWBrWaNameEng")
            tableMapping.ColumnMappings.Add("RInvNo", "RInvNo")
            ' The mapping is registered only after all column mappings are added, and the Adapter
            ' getter returns the adapter only once this method has finished. So Fill never sees a
            ' half-built mapping.
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' A new connection object for each adapter instance. Several adapters therefore do not
            ' share a connection unless a caller assigns the same one through the Connection
            ' setter.
            Me._connection = New SqlConnection()
            ' The connection string comes from the application's settings. Changing that setting
            ' redirects every adapter that builds its connection here, but only for connections
            ' created afterwards.
            Me._connection.ConnectionString = My.MySettings.Default.DBIN_2019ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' In Visual Basic the array bound is the highest index, so New SqlCommand(0) {} holds
            ' exactly one element, index 0.
            Me._commandCollection = New SqlCommand(0) {}
            Me._commandCollection(0) = New SqlCommand()
            ' Reading Me.Connection here creates the connection from settings if none exists yet.
            ' If the Connection setter is running, it instead picks up the value that setter has
            ' just stored.
            Me._commandCollection(0).Connection = Me.Connection
            ' The query selects every column of the view with no WHERE clause and no parameters.
            ' Each Fill therefore reads all rows, and the column set follows the view's
            ' definition. The CR and LF characters only break the SQL text across two lines.
            Me._commandCollection(0).CommandText = "SELECT        ViewAllInvoice_InvoiceDetails.*"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ViewAllInvoice_I"& _ 
                "nvoiceDetails"
            ' Plain SQL text rather than a stored procedure name. Any change to the query is made
            ' directly in the CommandText above.
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DSReport.ViewAllInvoice_InvoiceDetailsDataTable) As Integer
            ' The select command is reattached on every call because InitAdapter never sets one.
            ' This is also the point where the adapter and the command array are first created if
            ' they are not yet.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With the default of true, the table is emptied first: if it held 10 rows and the
            ' view returns 4, it ends with 4. With false, the 4 are merged in. Without a primary
            ' key they are appended, giving 14; with one, matching rows are refreshed instead of
            ' duplicated. Passing Nothing fails at Clear when the flag is true.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The adapter opens the connection if it is closed and closes it again afterwards; a
            ' connection that was already open stays open. The returned count is the number of
            ' rows added or refreshed, which is 0 when the view is empty.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DSReport.ViewAllInvoice_InvoiceDetailsDataTable
            ' Same command setup as Fill, and it lazily creates the adapter, the commands and the
            ' connection on first use.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' A new, empty table is created on every call, so ClearBeforeFill has no effect here.
            ' Each result is independent of earlier calls.
            Dim dataTable As DSReport.ViewAllInvoice_InvoiceDetailsDataTable = New DSReport.ViewAllInvoice_InvoiceDetailsDataTable()
            ' The row count returned by the adapter is discarded. Callers read the number of rows
            ' from the returned table, which is empty rather than Nothing when the view has no
            ' rows.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
