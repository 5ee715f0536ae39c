Option Strict Off
Option Explicit On

Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewAllInvoiceRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DueDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.DueDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DueDate' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.DueDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProvInvNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.ProvInvNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProvInvNo' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.ProvInvNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProvInvDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.ProvInvDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProvInvDate' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.ProvInvDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DateGr() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.DateGrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateGr' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.DateGrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DateHi() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.DateHiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateHi' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.DateHiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalInv() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.TotalInvColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalInv' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.TotalInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DiscountInv() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.DiscountInvColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscountInv' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.DiscountInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NetInv() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.NetInvColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NetInv' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.NetInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Note' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Done() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.DoneColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Done' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.DoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UpdatePrice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.UpdatePriceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdatePrice' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.UpdatePriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PayType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.PayTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PayType' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.PayTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OrderPurchase() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.OrderPurchaseColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderPurchase' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.OrderPurchaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FrmValue() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.FrmValueColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FrmValue' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.FrmValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CustomerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.CustomerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerName' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.CustomerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PriceID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.PriceIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PriceID' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.PriceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QutationID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.QutationIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QutationID' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.QutationIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReturnInvoiceID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.ReturnInvoiceIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReturnInvoiceID' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.ReturnInvoiceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DateEnd() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.DateEndColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateEnd' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.DateEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SalesManCode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.SalesManCodeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesManCode' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.SalesManCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BookMark() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.BookMarkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BookMark' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.BookMarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PofitInvoice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.PofitInvoiceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PofitInvoice' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.PofitInvoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BonusPercent() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.BonusPercentColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BonusPercent' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.BonusPercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CopyNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.CopyNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CopyNo' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.CopyNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TimeIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.TimeINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeIN' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.TimeINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SalName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.SalNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalName' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.SalNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BranchTo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.BranchToColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BranchTo' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.BranchToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProviderCustomerCode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.ProviderCustomerCodeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProviderCustomerCode' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.ProviderCustomerCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.PCNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PCName' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.PCNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UserName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.UserNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserName' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.UserNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Quantity() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.QuantityColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quantity' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.QuantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComissCard() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.ComissCardColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ComissCard' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.ComissCardColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PointAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.PointAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PointAmount' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.PointAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccChangeID() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.AccChangeIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccChangeID' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.AccChangeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MobileCustomer() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.MobileCustomerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MobileCustomer' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.MobileCustomerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChangeAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.ChangeAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChangeAmount' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.ChangeAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RemainAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewAllInvoice.RemainAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemainAmount' in table 'ViewAllInvoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewAllInvoice.RemainAmountColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
