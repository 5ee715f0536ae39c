Option Strict Off
Option Explicit On

Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewItemsRow
        Inherits Global.System.Data.DataRow
        
        Private tableViewItems As ViewItemsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BWCode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.BWCodeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BWCode' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.BWCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WarehouseName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.WarehouseNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WarehouseName' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.WarehouseNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MDCodeGroup1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.MDCodeGroup1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MDCodeGroup1' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.MDCodeGroup1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PriceAverage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.PriceAverageColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PriceAverage' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.PriceAverageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PriceSales() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.PriceSalesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PriceSales' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.PriceSalesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MDCodeGroup() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.MDCodeGroupColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MDCodeGroup' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.MDCodeGroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MDCodeUnit() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.MDCodeUnitColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MDCodeUnit' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.MDCodeUnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MDCodeGroup2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.MDCodeGroup2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MDCodeGroup2' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.MDCodeGroup2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MDCodeGroup3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.MDCodeGroup3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MDCodeGroup3' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.MDCodeGroup3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MDCodeGroup4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.MDCodeGroup4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MDCodeGroup4' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.MDCodeGroup4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FactoryNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.FactoryNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FactoryNo' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.FactoryNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OtherData() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.OtherDataColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OtherData' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.OtherDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Barcode() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.BarcodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Barcode' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.BarcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Images() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.ImagesColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Images' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.ImagesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BarcodeValue() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.BarcodeValueColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BarcodeValue' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.BarcodeValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Location() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.LocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.LocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RequestQuantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.RequestQuantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RequestQuantity' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.RequestQuantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RequestPoint() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.RequestPointColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RequestPoint' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.RequestPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProfitSales() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.ProfitSalesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProfitSales' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.ProfitSalesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ShowItemNoBar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.ShowItemNoBarColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShowItemNoBar' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.ShowItemNoBarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ShowItemNameBar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.ShowItemNameBarColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShowItemNameBar' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.ShowItemNameBarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StatsItems() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.StatsItemsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StatsItems' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.StatsItemsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TypeItems() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.TypeItemsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeItems' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.TypeItemsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MinPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.MinPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinPrice' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.MinPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WholePrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.WholePriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WholePrice' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.WholePriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Groups() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.GroupsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Groups' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.GroupsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Units() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.UnitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Units' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.UnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Qty() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.QtyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UnitBarcode() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.UnitBarcodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitBarcode' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.UnitBarcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExpireDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.ExpireDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExpireDate' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.ExpireDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Note' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CompName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.CompNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompName' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.CompNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UnitPriceCostOpen() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.UnitPriceCostOpenColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitPriceCostOpen' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.UnitPriceCostOpenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UnitPriceMarket() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.UnitPriceMarketColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitPriceMarket' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.UnitPriceMarketColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UnitPriceSalesman() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.UnitPriceSalesmanColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitPriceSalesman' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.UnitPriceSalesmanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmountVan() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.AmountVanColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmountVan' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.AmountVanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StatsTax() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.StatsTaxColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StatsTax' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.StatsTaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UnitDefaut() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.UnitDefautColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitDefaut' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.UnitDefautColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BatchNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewItems.BatchNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchNo' in table 'ViewItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewItems.BatchNoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
