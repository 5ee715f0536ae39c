Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewMovementsItemsProfitRow
        Inherits Global.System.Data.DataRow
        
        Private tableViewMovementsItemsProfit As ViewMovementsItemsProfitDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQuantityNull() As Boolean
            Return Me.IsNull(Me.tableViewMovementsItemsProfit.QuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQuantityNull()
            Me(Me.tableViewMovementsItemsProfit.QuantityColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class View_FexidAsstesRow
        Inherits Global.System.Data.DataRow
        
        Private tableView_FexidAsstes As View_FexidAsstesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableView_FexidAsstes = CType(Me.Table,View_FexidAsstesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccName() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.AccNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccName' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.AccNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssetCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.AssetCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssetCode' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.AssetCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BranchID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.BranchIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BranchID' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.BranchIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProviderName() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.ProviderNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProviderName' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.ProviderNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssetNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.AssetNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssetNo' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.AssetNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PurchasePrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.PurchasePriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurchasePrice' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.PurchasePriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PurchaseDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.PurchaseDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurchaseDate' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.PurchaseDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DatestrartDep() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.DatestrartDepColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DatestrartDep' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.DatestrartDepColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Notes() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.NotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notes' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Location() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.LocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.LocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PerDep() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.PerDepColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PerDep' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.PerDepColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GroupNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.GroupNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GroupNo' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.GroupNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DepType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.DepTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DepType' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.DepTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Done() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.DoneColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Done' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.DoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UserID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.UserIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccDeID() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.AccDeIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccDeID' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.AccDeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccExID() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.AccExIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccExID' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.AccExIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssetID() As Integer
            Get
                Return CType(Me(Me.tableView_FexidAsstes.AssetIDColumn),Integer)
            End Get
            Set
                Me(Me.tableView_FexidAsstes.AssetIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableView_FexidAsstes.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableView_FexidAsstes.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MainFinalAccount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.MainFinalAccountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MainFinalAccount' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.MainFinalAccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaxBalance() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.MaxBalanceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxBalance' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.MaxBalanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MainAccountNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.MainAccountNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MainAccountNo' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.MainAccountNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccPeriod() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.AccPeriodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccPeriod' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.AccPeriodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MainOrSub() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.MainOrSubColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MainOrSub' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.MainOrSubColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LevelAccount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.LevelAccountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LevelAccount' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.LevelAccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JoinCostCenter() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.JoinCostCenterColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JoinCostCenter' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.JoinCostCenterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssetStats() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.AssetStatsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssetStats' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.AssetStatsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DateRemove() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.DateRemoveColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateRemove' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.DateRemoveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmountRemove() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.AmountRemoveColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmountRemove' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.AmountRemoveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccCashID() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.AccCashIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccCashID' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.AccCashIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CostCenterID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.CostCenterIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostCenterID' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.CostCenterIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MName() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.MNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MName' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.MNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CostCenter() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.CostCenterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostCenter' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.CostCenterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssetCode1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.AssetCode1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssetCode1' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.AssetCode1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccID() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.AccIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccID' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.AccIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccProfitID() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.AccProfitIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccProfitID' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.AccProfitIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NotesRemove() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_FexidAsstes.NotesRemoveColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotesRemove' in table 'View_FexidAsstes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_FexidAsstes.NotesRemoveColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
