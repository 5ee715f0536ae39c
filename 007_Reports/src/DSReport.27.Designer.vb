Option Strict Off
Option Explicit On

Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewAllInvoice_InvoiceDetailsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPCTaxNoNull() As Boolean
            Return Me.IsNull(Me.tableViewAllInvoice_InvoiceDetails.PCTaxNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPCTaxNoNull()
            Me(Me.tableViewAllInvoice_InvoiceDetails.PCTaxNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCustPointNull() As Boolean
            Return Me.IsNull(Me.tableViewAllInvoice_InvoiceDetails.CustPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCustPointNull()
            Me(Me.tableViewAllInvoice_InvoiceDetails.CustPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPreparationIDNull() As Boolean
            Return Me.IsNull(Me.tableViewAllInvoice_InvoiceDetails.PreparationIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPreparationIDNull()
            Me(Me.tableViewAllInvoice_InvoiceDetails.PreparationIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBWImageStampNull() As Boolean
            Return Me.IsNull(Me.tableViewAllInvoice_InvoiceDetails.BWImageStampColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBWImageStampNull()
            Me(Me.tableViewAllInvoice_InvoiceDetails.BWImageStampColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBWBrWaNameEngNull() As Boolean
            Return Me.IsNull(Me.tableViewAllInvoice_InvoiceDetails.BWBrWaNameEngColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBWBrWaNameEngNull()
            Me(Me.tableViewAllInvoice_InvoiceDetails.BWBrWaNameEngColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRInvNoNull() As Boolean
            Return Me.IsNull(Me.tableViewAllInvoice_InvoiceDetails.RInvNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRInvNoNull()
            Me(Me.tableViewAllInvoice_InvoiceDetails.RInvNoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class AllInvoicesDetailsPaymentRow
        Inherits Global.System.Data.DataRow
        
        Private tableAllInvoicesDetailsPayment As AllInvoicesDetailsPaymentDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAllInvoicesDetailsPayment = CType(Me.Table,AllInvoicesDetailsPaymentDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmountCash() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllInvoicesDetailsPayment.AmountCashColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmountCash' in table 'AllInvoicesDetailsPayment' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllInvoicesDetailsPayment.AmountCashColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmountVBank() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllInvoicesDetailsPayment.AmountVBankColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmountVBank' in table 'AllInvoicesDetailsPayment' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllInvoicesDetailsPayment.AmountVBankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChangeAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllInvoicesDetailsPayment.ChangeAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChangeAmount' in table 'AllInvoicesDetailsPayment' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllInvoicesDetailsPayment.ChangeAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PointAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllInvoicesDetailsPayment.PointAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PointAmount' in table 'AllInvoicesDetailsPayment' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllInvoicesDetailsPayment.PointAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RemainInv() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllInvoicesDetailsPayment.RemainInvColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemainInv' in table 'AllInvoicesDetailsPayment' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAllInvoicesDetailsPayment.RemainInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NetIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllInvoicesDetailsPayment.NetInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NetIn' in table 'AllInvoicesDetailsPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllInvoicesDetailsPayment.NetInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableAllInvoicesDetailsPayment.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableAllInvoicesDetailsPayment.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NetRet() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllInvoicesDetailsPayment.NetRetColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NetRet' in table 'AllInvoicesDetailsPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllInvoicesDetailsPayment.NetRetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAmountCashNull() As Boolean
            Return Me.IsNull(Me.tableAllInvoicesDetailsPayment.AmountCashColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAmountCashNull()
            Me(Me.tableAllInvoicesDetailsPayment.AmountCashColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAmountVBankNull() As Boolean
            Return Me.IsNull(Me.tableAllInvoicesDetailsPayment.AmountVBankColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAmountVBankNull()
            Me(Me.tableAllInvoicesDetailsPayment.AmountVBankColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChangeAmountNull() As Boolean
            Return Me.IsNull(Me.tableAllInvoicesDetailsPayment.ChangeAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChangeAmountNull()
            Me(Me.tableAllInvoicesDetailsPayment.ChangeAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPointAmountNull() As Boolean
            Return Me.IsNull(Me.tableAllInvoicesDetailsPayment.PointAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPointAmountNull()
            Me(Me.tableAllInvoicesDetailsPayment.PointAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRemainInvNull() As Boolean
            Return Me.IsNull(Me.tableAllInvoicesDetailsPayment.RemainInvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRemainInvNull()
            Me(Me.tableAllInvoicesDetailsPayment.RemainInvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNetInNull() As Boolean
            Return Me.IsNull(Me.tableAllInvoicesDetailsPayment.NetInColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNetInNull()
            Me(Me.tableAllInvoicesDetailsPayment.NetInColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNetRetNull() As Boolean
            Return Me.IsNull(Me.tableAllInvoicesDetailsPayment.NetRetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNetRetNull()
            Me(Me.tableAllInvoicesDetailsPayment.NetRetColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CustomersPointsRow
        Inherits Global.System.Data.DataRow
        
        Private tableCustomersPoints As CustomersPointsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCustomersPoints = CType(Me.Table,CustomersPointsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCustomersPoints.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCustomersPoints.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PoCustomerNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCustomersPoints.PoCustomerNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoCustomerNo' in table 'CustomersPoints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomersPoints.PoCustomerNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PoCustomerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomersPoints.PoCustomerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoCustomerName' in table 'CustomersPoints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomersPoints.PoCustomerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PoCustomerAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomersPoints.PoCustomerAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoCustomerAddress' in table 'CustomersPoints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomersPoints.PoCustomerAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PoCustomerEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomersPoints.PoCustomerEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoCustomerEmail' in table 'CustomersPoints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomersPoints.PoCustomerEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PoCustomerType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCustomersPoints.PoCustomerTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoCustomerType' in table 'CustomersPoints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomersPoints.PoCustomerTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PoCustomerCardNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomersPoints.PoCustomerCardNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoCustomerCardNo' in table 'CustomersPoints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomersPoints.PoCustomerCardNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PoCustomerMobile() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomersPoints.PoCustomerMobileColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoCustomerMobile' in table 'CustomersPoints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomersPoints.PoCustomerMobileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PoCustomerNotes() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomersPoints.PoCustomerNotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoCustomerNotes' in table 'CustomersPoints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomersPoints.PoCustomerNotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PoDateCreate() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomersPoints.PoDateCreateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoDateCreate' in table 'CustomersPoints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomersPoints.PoDateCreateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PoBranchNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCustomersPoints.PoBranchNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoBranchNo' in table 'CustomersPoints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomersPoints.PoBranchNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PoOpenBalance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCustomersPoints.PoOpenBalanceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoOpenBalance' in table 'CustomersPoints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomersPoints.PoOpenBalanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PoMoveBalance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCustomersPoints.PoMoveBalanceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoMoveBalance' in table 'CustomersPoints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomersPoints.PoMoveBalanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PoCurrentBalance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCustomersPoints.PoCurrentBalanceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoCurrentBalance' in table 'CustomersPoints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomersPoints.PoCurrentBalanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CurrentPoint() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCustomersPoints.CurrentPointColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrentPoint' in table 'CustomersPoints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomersPoints.CurrentPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPoCustomerNoNull() As Boolean
            Return Me.IsNull(Me.tableCustomersPoints.PoCustomerNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPoCustomerNoNull()
            Me(Me.tableCustomersPoints.PoCustomerNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPoCustomerNameNull() As Boolean
            Return Me.IsNull(Me.tableCustomersPoints.PoCustomerNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPoCustomerNameNull()
            Me(Me.tableCustomersPoints.PoCustomerNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPoCustomerAddressNull() As Boolean
            Return Me.IsNull(Me.tableCustomersPoints.PoCustomerAddressColumn)
        End Function
        
    End Class
    
End Class
