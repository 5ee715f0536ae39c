Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewMovementsEntryDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViewMovementsEntryRow)
        
        Private columnBranchID As Global.System.Data.DataColumn
        
        Private columnMoveCode As Global.System.Data.DataColumn
        
        Private columnMoveID As Global.System.Data.DataColumn
        
        Private columnDateGr As Global.System.Data.DataColumn
        
        Private columnMoveGaidType As Global.System.Data.DataColumn
        
        Private columnDebitGaid As Global.System.Data.DataColumn
        
        Private columnCreditGaid As Global.System.Data.DataColumn
        
        Private columnFinancialID As Global.System.Data.DataColumn
        
        Private columnDateHi As Global.System.Data.DataColumn
        
        Private columnDocNo As Global.System.Data.DataColumn
        
        Private columnDetails As Global.System.Data.DataColumn
        
        Private columnDebitLocal As Global.System.Data.DataColumn
        
        Private columnCreditLocal As Global.System.Data.DataColumn
        
        Private columnGaneralType As Global.System.Data.DataColumn
        
        Private columnAccID As Global.System.Data.DataColumn
        
        Private columnAccName As Global.System.Data.DataColumn
        
        Private columnDateGrD As Global.System.Data.DataColumn
        
        Private columnAmount As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnBranchName As Global.System.Data.DataColumn
        
        Private columnTimeGa As Global.System.Data.DataColumn
        
        Private columnCostCenter As Global.System.Data.DataColumn
        
        Private columnTypeNameGaid As Global.System.Data.DataColumn
        
        Private columnLevelAccount As Global.System.Data.DataColumn
        
        Private columnCostCenterID As Global.System.Data.DataColumn
        
        Private columnDone As Global.System.Data.DataColumn
        
        Private columnCostCenterEng As Global.System.Data.DataColumn
        
        Private columnTypeNameGaidEng As Global.System.Data.DataColumn
        
        Private columnAccNameEng As Global.System.Data.DataColumn
        
        Private columnTaxNo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BranchIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBranchID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MoveCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoveCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MoveIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoveID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DateGrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateGr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MoveGaidTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoveGaidType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DebitGaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebitGaid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CreditGaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditGaid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FinancialIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinancialID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DateHiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateHi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DocNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DetailsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetails
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DebitLocalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebitLocal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CreditLocalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditLocal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GaneralTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGaneralType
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
        Public ReadOnly Property AccNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DateGrDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateGrD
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
        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BranchNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBranchName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TimeGaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeGa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TypeNameGaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeNameGaid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LevelAccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLevelAccount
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
        Public ReadOnly Property DoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CostCenterEngColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenterEng
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TypeNameGaidEngColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeNameGaidEng
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AccNameEngColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccNameEng
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TaxNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxNo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ViewMovementsEntryRow
            Get
                Return CType(Me.Rows(index),ViewMovementsEntryRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ViewMovementsEntryRowChanging As ViewMovementsEntryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ViewMovementsEntryRowChanged As ViewMovementsEntryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ViewMovementsEntryRowDeleting As ViewMovementsEntryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ViewMovementsEntryRowDeleted As ViewMovementsEntryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddViewMovementsEntryRow(ByVal row As ViewMovementsEntryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddViewMovementsEntryRow(ByVal BranchID As Integer, ByVal MoveCode As String, ByVal MoveID As Integer, ByVal DateGr As String, ByVal MoveGaidType As Integer, ByVal DebitGaid As Decimal, ByVal CreditGaid As Decimal, ByVal FinancialID As Integer, ByVal DateHi As String, ByVal DocNo As String, ByVal Details As String, ByVal DebitLocal As Decimal, ByVal CreditLocal As Decimal, ByVal GaneralType As Integer, ByVal AccID As String, ByVal AccName As String, ByVal DateGrD As String, ByVal Amount As Decimal, ByVal UserName As String, ByVal BranchName As String, ByVal TimeGa As String, ByVal CostCenter As String, ByVal TypeNameGaid As String, ByVal LevelAccount As Integer, ByVal CostCenterID As Integer, ByVal Done As Boolean, ByVal CostCenterEng As String, ByVal TypeNameGaidEng As String, ByVal AccNameEng As String, ByVal TaxNo As String) As ViewMovementsEntryRow
            Dim rowViewMovementsEntryRow As ViewMovementsEntryRow = CType(Me.NewRow,ViewMovementsEntryRow)
            Dim columnValuesArray() As Object = New Object() {BranchID, MoveCode, MoveID, DateGr, MoveGaidType, DebitGaid, CreditGaid, FinancialID, DateHi, DocNo, Details, DebitLocal, CreditLocal, GaneralType, AccID, AccName, DateGrD, Amount, UserName, BranchName, TimeGa, CostCenter, TypeNameGaid, LevelAccount, CostCenterID, Done, CostCenterEng, TypeNameGaidEng, AccNameEng, TaxNo}
            rowViewMovementsEntryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViewMovementsEntryRow)
            Return rowViewMovementsEntryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByMoveID(ByVal MoveID As Integer) As ViewMovementsEntryRow
            Return CType(Me.Rows.Find(New Object() {MoveID}),ViewMovementsEntryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViewMovementsEntryDataTable = CType(MyBase.Clone,ViewMovementsEntryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViewMovementsEntryDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBranchID = MyBase.Columns("BranchID")
            Me.columnMoveCode = MyBase.Columns("MoveCode")
            Me.columnMoveID = MyBase.Columns("MoveID")
            Me.columnDateGr = MyBase.Columns("DateGr")
            Me.columnMoveGaidType = MyBase.Columns("MoveGaidType")
            Me.columnDebitGaid = MyBase.Columns("DebitGaid")
            Me.columnCreditGaid = MyBase.Columns("CreditGaid")
            Me.columnFinancialID = MyBase.Columns("FinancialID")
            Me.columnDateHi = MyBase.Columns("DateHi")
            Me.columnDocNo = MyBase.Columns("DocNo")
            Me.columnDetails = MyBase.Columns("Details")
            Me.columnDebitLocal = MyBase.Columns("DebitLocal")
            Me.columnCreditLocal = MyBase.Columns("CreditLocal")
            Me.columnGaneralType = MyBase.Columns("GaneralType")
            Me.columnAccID = MyBase.Columns("AccID")
            Me.columnAccName = MyBase.Columns("AccName")
            Me.columnDateGrD = MyBase.Columns("DateGrD")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnBranchName = MyBase.Columns("BranchName")
            Me.columnTimeGa = MyBase.Columns("TimeGa")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnTypeNameGaid = MyBase.Columns("TypeNameGaid")
            Me.columnLevelAccount = MyBase.Columns("LevelAccount")
            Me.columnCostCenterID = MyBase.Columns("CostCenterID")
            Me.columnDone = MyBase.Columns("Done")
            Me.columnCostCenterEng = MyBase.Columns("CostCenterEng")
            Me.columnTypeNameGaidEng = MyBase.Columns("TypeNameGaidEng")
            Me.columnAccNameEng = MyBase.Columns("AccNameEng")
            Me.columnTaxNo = MyBase.Columns("TaxNo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnBranchID = New Global.System.Data.DataColumn("BranchID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranchID)
            Me.columnMoveCode = New Global.System.Data.DataColumn("MoveCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoveCode)
            Me.columnMoveID = New Global.System.Data.DataColumn("MoveID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoveID)
            Me.columnDateGr = New Global.System.Data.DataColumn("DateGr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateGr)
            Me.columnMoveGaidType = New Global.System.Data.DataColumn("MoveGaidType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoveGaidType)
            Me.columnDebitGaid = New Global.System.Data.DataColumn("DebitGaid", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebitGaid)
            Me.columnCreditGaid = New Global.System.Data.DataColumn("CreditGaid", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditGaid)
            Me.columnFinancialID = New Global.System.Data.DataColumn("FinancialID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinancialID)
            Me.columnDateHi = New Global.System.Data.DataColumn("DateHi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateHi)
            Me.columnDocNo = New Global.System.Data.DataColumn("DocNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocNo)
            Me.columnDetails = New Global.System.Data.DataColumn("Details", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetails)
            Me.columnDebitLocal = New Global.System.Data.DataColumn("DebitLocal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebitLocal)
            Me.columnCreditLocal = New Global.System.Data.DataColumn("CreditLocal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditLocal)
            Me.columnGaneralType = New Global.System.Data.DataColumn("GaneralType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGaneralType)
            Me.columnAccID = New Global.System.Data.DataColumn("AccID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccID)
            Me.columnAccName = New Global.System.Data.DataColumn("AccName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccName)
            Me.columnDateGrD = New Global.System.Data.DataColumn("DateGrD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateGrD)
            Me.columnAmount = New Global.System.Data.DataColumn("Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnBranchName = New Global.System.Data.DataColumn("BranchName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranchName)
            Me.columnTimeGa = New Global.System.Data.DataColumn("TimeGa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeGa)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnTypeNameGaid = New Global.System.Data.DataColumn("TypeNameGaid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeNameGaid)
            Me.columnLevelAccount = New Global.System.Data.DataColumn("LevelAccount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLevelAccount)
            Me.columnCostCenterID = New Global.System.Data.DataColumn("CostCenterID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenterID)
            Me.columnDone = New Global.System.Data.DataColumn("Done", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDone)
            Me.columnCostCenterEng = New Global.System.Data.DataColumn("CostCenterEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenterEng)
            Me.columnTypeNameGaidEng = New Global.System.Data.DataColumn("TypeNameGaidEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeNameGaidEng)
            Me.columnAccNameEng = New Global.System.Data.DataColumn("AccNameEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccNameEng)
            Me.columnTaxNo = New Global.System.Data.DataColumn("TaxNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxNo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnMoveID}, true))
            Me.columnMoveCode.AllowDBNull = false
            Me.columnMoveID.AllowDBNull = false
            Me.columnMoveID.Unique = true
            Me.columnDateGr.MaxLength = 50
            Me.columnDateHi.MaxLength = 50
            Me.columnDocNo.MaxLength = 20
            Me.columnDetails.MaxLength = 1073741823
            Me.columnAccName.MaxLength = 50
            Me.columnDateGrD.MaxLength = 50
            Me.columnAmount.ReadOnly = true
            Me.columnUserName.MaxLength = 100
            Me.columnBranchName.MaxLength = 100
            Me.columnTimeGa.MaxLength = 50
            Me.columnCostCenter.MaxLength = 100
            Me.columnTypeNameGaid.MaxLength = 50
            Me.columnCostCenterEng.MaxLength = 100
            Me.columnTypeNameGaidEng.MaxLength = 50
            Me.columnAccNameEng.MaxLength = 100
            Me.columnTaxNo.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewViewMovementsEntryRow() As ViewMovementsEntryRow
            Return CType(Me.NewRow,ViewMovementsEntryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViewMovementsEntryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViewMovementsEntryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ViewMovementsEntryRowChanged(Me, New ViewMovementsEntryRowChangeEvent(CType(e.Row,ViewMovementsEntryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ViewMovementsEntryRowChanging(Me, New ViewMovementsEntryRowChangeEvent(CType(e.Row,ViewMovementsEntryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ViewMovementsEntryRowDeleted(Me, New ViewMovementsEntryRowChangeEvent(CType(e.Row,ViewMovementsEntryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ViewMovementsEntryRowDeleting(Me, New ViewMovementsEntryRowChangeEvent(CType(e.Row,ViewMovementsEntryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveViewMovementsEntryRow(ByVal row As ViewMovementsEntryRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
