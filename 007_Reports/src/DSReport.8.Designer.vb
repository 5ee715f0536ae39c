Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewEmployeesDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViewEmployeesRow)
        
        Private columnEmployeeID As Global.System.Data.DataColumn
        
        Private columnEmployeeCode As Global.System.Data.DataColumn
        
        Private columnEmployeeNameA As Global.System.Data.DataColumn
        
        Private columnEmployeeNameE As Global.System.Data.DataColumn
        
        Private columnPasswords As Global.System.Data.DataColumn
        
        Private columnGenderID As Global.System.Data.DataColumn
        
        Private columnDOBHI As Global.System.Data.DataColumn
        
        Private columnDOBGR As Global.System.Data.DataColumn
        
        Private columnReligionID As Global.System.Data.DataColumn
        
        Private columnQualification As Global.System.Data.DataColumn
        
        Private columnMajor As Global.System.Data.DataColumn
        
        Private columnMaritalStatus As Global.System.Data.DataColumn
        
        Private columnDependents As Global.System.Data.DataColumn
        
        Private columnPassportNo As Global.System.Data.DataColumn
        
        Private columnPassportExpires As Global.System.Data.DataColumn
        
        Private columnNationalNo As Global.System.Data.DataColumn
        
        Private columnNationalExpires As Global.System.Data.DataColumn
        
        Private columnResidenceNo As Global.System.Data.DataColumn
        
        Private columnResidenceExpires As Global.System.Data.DataColumn
        
        Private columnDrivingLicNo As Global.System.Data.DataColumn
        
        Private columnDrivingLicExpires As Global.System.Data.DataColumn
        
        Private columnMedicalInsurance As Global.System.Data.DataColumn
        
        Private columnMedicalInsExpires As Global.System.Data.DataColumn
        
        Private columnSocialInsurance As Global.System.Data.DataColumn
        
        Private columnBankName As Global.System.Data.DataColumn
        
        Private columnBankAccountNo As Global.System.Data.DataColumn
        
        Private columnAddressA As Global.System.Data.DataColumn
        
        Private columnAddressE As Global.System.Data.DataColumn
        
        Private columnPhone As Global.System.Data.DataColumn
        
        Private columnMobile As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnSponsorNameID As Global.System.Data.DataColumn
        
        Private columnSponsorPhone As Global.System.Data.DataColumn
        
        Private columnSponsorAddress As Global.System.Data.DataColumn
        
        Private columnBranchID As Global.System.Data.DataColumn
        
        Private columnDepartmentID As Global.System.Data.DataColumn
        
        Private columnManager As Global.System.Data.DataColumn
        
        Private columnHireDate As Global.System.Data.DataColumn
        
        Private columnCategoryID As Global.System.Data.DataColumn
        
        Private columnJobID As Global.System.Data.DataColumn
        
        Private columnPermissionString As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnAccID As Global.System.Data.DataColumn
        
        Private columnEmpImage As Global.System.Data.DataColumn
        
        Private columnAccIDDe As Global.System.Data.DataColumn
        
        Private columnAccIDE As Global.System.Data.DataColumn
        
        Private columnAccIDO As Global.System.Data.DataColumn
        
        Private columnGenderA As Global.System.Data.DataColumn
        
        Private columnGenderE As Global.System.Data.DataColumn
        
        Private columnQualificationNameA As Global.System.Data.DataColumn
        
        Private columnQualificationNameE As Global.System.Data.DataColumn
        
        Private columnCConNameArb As Global.System.Data.DataColumn
        
        Private columnCConNameEng As Global.System.Data.DataColumn
        
        Private columnStTypeNameE As Global.System.Data.DataColumn
        
        Private columnStTypeNameA As Global.System.Data.DataColumn
        
        Private columnReligionNameA As Global.System.Data.DataColumn
        
        Private columnReligionNameE As Global.System.Data.DataColumn
        
        Private columnMaritalStatusNameA As Global.System.Data.DataColumn
        
        Private columnMaritalStatusNameE As Global.System.Data.DataColumn
        
        Private columnJobNameA As Global.System.Data.DataColumn
        
        Private columnJobNameE As Global.System.Data.DataColumn
        
        Private columnJobDescription As Global.System.Data.DataColumn
        
        Private columnBloodTypeName As Global.System.Data.DataColumn
        
        Private columnBloodType As Global.System.Data.DataColumn
        
        Private columnDepartmentNameA As Global.System.Data.DataColumn
        
        Private columnDepartmentNameE As Global.System.Data.DataColumn
        
        Private columnActive As Global.System.Data.DataColumn
        
        Private columnProfessionsID As Global.System.Data.DataColumn
        
        Private columnBWCode As Global.System.Data.DataColumn
        
        Private columnBWBrWaName As Global.System.Data.DataColumn
        
        Private columnNameProfessionsA As Global.System.Data.DataColumn
        
        Private columnNameProfessionsE As Global.System.Data.DataColumn
        
        Private columnSName As Global.System.Data.DataColumn
        
        Private columnSPhone As Global.System.Data.DataColumn
        
        Private columnSFax As Global.System.Data.DataColumn
        
        Private columnSAddress As Global.System.Data.DataColumn
        
        Private columnNationality As Global.System.Data.DataColumn
        
        Private columnSType As Global.System.Data.DataColumn
        
        Private columnBankNameA As Global.System.Data.DataColumn
        
        Private columnChType As Global.System.Data.DataColumn
        
        Private columnAccIDL As Global.System.Data.DataColumn
        
        Private columnCostCenterID As Global.System.Data.DataColumn
        
        Private columnTypeEm As Global.System.Data.DataColumn
        
        Private columnSalaryNet As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AccIDLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccIDL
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
        Public ReadOnly Property TypeEmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeEm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SalaryNetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalaryNet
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ViewEmployeesRow
            Get
                Return CType(Me.Rows(index),ViewEmployeesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ViewEmployeesRowChanging As ViewEmployeesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ViewEmployeesRowChanged As ViewEmployeesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ViewEmployeesRowDeleting As ViewEmployeesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ViewEmployeesRowDeleted As ViewEmployeesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddViewEmployeesRow(ByVal row As ViewEmployeesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddViewEmployeesRow( _
                    ByVal EmployeeID As Integer,  _
                    ByVal EmployeeCode As String,  _
                    ByVal EmployeeNameA As String,  _
                    ByVal EmployeeNameE As String,  _
                    ByVal Passwords As String,  _
                    ByVal GenderID As Integer,  _
                    ByVal DOBHI As String,  _
                    ByVal DOBGR As String,  _
                    ByVal ReligionID As Integer,  _
                    ByVal Qualification As Integer,  _
                    ByVal Major As String,  _
                    ByVal MaritalStatus As Integer,  _
                    ByVal Dependents As String,  _
                    ByVal PassportNo As String,  _
                    ByVal PassportExpires As String,  _
                    ByVal NationalNo As String,  _
                    ByVal NationalExpires As String,  _
                    ByVal ResidenceNo As String,  _
                    ByVal ResidenceExpires As String,  _
                    ByVal DrivingLicNo As String,  _
                    ByVal DrivingLicExpires As String,  _
                    ByVal MedicalInsurance As String,  _
                    ByVal MedicalInsExpires As String,  _
                    ByVal SocialInsurance As String,  _
                    ByVal BankName As String,  _
                    ByVal BankAccountNo As String,  _
                    ByVal AddressA As String,  _
                    ByVal AddressE As String,  _
                    ByVal Phone As String,  _
                    ByVal Mobile As String,  _
                    ByVal Email As String,  _
                    ByVal SponsorNameID As String,  _
                    ByVal SponsorPhone As String,  _
                    ByVal SponsorAddress As String,  _
                    ByVal BranchID As String,  _
                    ByVal DepartmentID As Integer,  _
                    ByVal Manager As String,  _
                    ByVal HireDate As String,  _
                    ByVal CategoryID As Integer,  _
                    ByVal JobID As String,  _
                    ByVal PermissionString As String,  _
                    ByVal Status As Integer,  _
                    ByVal AccID As String,  _
                    ByVal EmpImage() As Byte,  _
                    ByVal AccIDDe As String,  _
                    ByVal AccIDE As String,  _
                    ByVal AccIDO As String,  _
                    ByVal GenderA As String,  _
                    ByVal GenderE As String,  _
                    ByVal QualificationNameA As String,  _
                    ByVal QualificationNameE As String,  _
                    ByVal CConNameArb As String,  _
                    ByVal CConNameEng As String,  _
                    ByVal StTypeNameE As String,  _
                    ByVal StTypeNameA As String,  _
                    ByVal ReligionNameA As String,  _
                    ByVal ReligionNameE As String,  _
                    ByVal MaritalStatusNameA As String,  _
                    ByVal MaritalStatusNameE As String,  _
                    ByVal JobNameA As String,  _
                    ByVal JobNameE As String,  _
                    ByVal JobDescription As String,  _
                    ByVal BloodTypeName As String,  _
                    ByVal BloodType As Integer,  _
                    ByVal DepartmentNameA As String,  _
                    ByVal DepartmentNameE As String,  _
                    ByVal Active As Integer,  _
                    ByVal ProfessionsID As Integer,  _
                    ByVal BWCode As Integer,  _
                    ByVal BWBrWaName As String,  _
                    ByVal NameProfessionsA As String,  _
                    ByVal NameProfessionsE As String,  _
                    ByVal SName As String,  _
                    ByVal SPhone As String,  _
                    ByVal SFax As String,  _
                    ByVal SAddress As String,  _
                    ByVal Nationality As Integer,  _
                    ByVal SType As Integer,  _
                    ByVal BankNameA As String,  _
                    ByVal ChType As Boolean,  _
                    ByVal AccIDL As String,  _
                    ByVal CostCenterID As Integer,  _
                    ByVal TypeEm As Integer,  _
                    ByVal SalaryNet As Decimal) As ViewEmployeesRow
            Dim rowViewEmployeesRow As ViewEmployeesRow = CType(Me.NewRow,ViewEmployeesRow)
            Dim columnValuesArray() As Object = New Object() {EmployeeID, EmployeeCode, EmployeeNameA, EmployeeNameE, Passwords, GenderID, DOBHI, DOBGR, ReligionID, Qualification, Major, MaritalStatus, Dependents, PassportNo, PassportExpires, NationalNo, NationalExpires, ResidenceNo, ResidenceExpires, DrivingLicNo, DrivingLicExpires, MedicalInsurance, MedicalInsExpires, SocialInsurance, BankName, BankAccountNo, AddressA, AddressE, Phone, Mobile, Email, SponsorNameID, SponsorPhone, SponsorAddress, BranchID, DepartmentID, Manager, HireDate, CategoryID, JobID, PermissionString, Status, AccID, EmpImage, AccIDDe, AccIDE, AccIDO, GenderA, GenderE, QualificationNameA, QualificationNameE, CConNameArb, CConNameEng, StTypeNameE, StTypeNameA, ReligionNameA, ReligionNameE, MaritalStatusNameA, MaritalStatusNameE, JobNameA, JobNameE, JobDescription, BloodTypeName, BloodType, DepartmentNameA, DepartmentNameE, Active, ProfessionsID, BWCode, BWBrWaName, NameProfessionsA, NameProfessionsE, SName, SPhone, SFax, SAddress, Nationality, SType, BankNameA, ChType, AccIDL, CostCenterID, TypeEm, SalaryNet}
            rowViewEmployeesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViewEmployeesRow)
            Return rowViewEmployeesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViewEmployeesDataTable = CType(MyBase.Clone,ViewEmployeesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViewEmployeesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnEmployeeID = MyBase.Columns("EmployeeID")
            Me.columnEmployeeCode = MyBase.Columns("EmployeeCode")
            Me.columnEmployeeNameA = MyBase.Columns("EmployeeNameA")
            Me.columnEmployeeNameE = MyBase.Columns("EmployeeNameE")
            Me.columnPasswords = MyBase.Columns("Passwords")
            Me.columnGenderID = MyBase.Columns("GenderID")
            Me.columnDOBHI = MyBase.Columns("DOBHI")
            Me.columnDOBGR = MyBase.Columns("DOBGR")
            Me.columnReligionID = MyBase.Columns("ReligionID")
            Me.columnQualification = MyBase.Columns("Qualification")
            Me.columnMajor = MyBase.Columns("Major")
            Me.columnMaritalStatus = MyBase.Columns("MaritalStatus")
            Me.columnDependents = MyBase.Columns("Dependents")
            Me.columnPassportNo = MyBase.Columns("PassportNo")
            Me.columnPassportExpires = MyBase.Columns("PassportExpires")
            Me.columnNationalNo = MyBase.Columns("NationalNo")
            Me.columnNationalExpires = MyBase.Columns("NationalExpires")
            Me.columnResidenceNo = MyBase.Columns("ResidenceNo")
            Me.columnResidenceExpires = MyBase.Columns("ResidenceExpires")
            Me.columnDrivingLicNo = MyBase.Columns("DrivingLicNo")
            Me.columnDrivingLicExpires = MyBase.Columns("DrivingLicExpires")
            Me.columnMedicalInsurance = MyBase.Columns("MedicalInsurance")
            Me.columnMedicalInsExpires = MyBase.Columns("MedicalInsExpires")
            Me.columnSocialInsurance = MyBase.Columns("SocialInsurance")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnBankAccountNo = MyBase.Columns("BankAccountNo")
            Me.columnAddressA = MyBase.Columns("AddressA")
            Me.columnAddressE = MyBase.Columns("AddressE")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnMobile = MyBase.Columns("Mobile")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnSponsorNameID = MyBase.Columns("SponsorNameID")
            Me.columnSponsorPhone = MyBase.Columns("SponsorPhone")
            Me.columnSponsorAddress = MyBase.Columns("SponsorAddress")
            Me.columnBranchID = MyBase.Columns("BranchID")
            Me.columnDepartmentID = MyBase.Columns("DepartmentID")
            Me.columnManager = MyBase.Columns("Manager")
            Me.columnHireDate = MyBase.Columns("HireDate")
            Me.columnCategoryID = MyBase.Columns("CategoryID")
            Me.columnJobID = MyBase.Columns("JobID")
            Me.columnPermissionString = MyBase.Columns("PermissionString")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnAccID = MyBase.Columns("AccID")
            Me.columnEmpImage = MyBase.Columns("EmpImage")
            Me.columnAccIDDe = MyBase.Columns("AccIDDe")
            Me.columnAccIDE = MyBase.Columns("AccIDE")
            Me.columnAccIDO = MyBase.Columns("AccIDO")
            Me.columnGenderA = MyBase.Columns("GenderA")
            Me.columnGenderE = MyBase.Columns("GenderE")
            Me.columnQualificationNameA = MyBase.Columns("QualificationNameA")
            Me.columnQualificationNameE = MyBase.Columns("QualificationNameE")
            Me.columnCConNameArb = MyBase.Columns("CConNameArb")
            Me.columnCConNameEng = MyBase.Columns("CConNameEng")
            Me.columnStTypeNameE = MyBase.Columns("StTypeNameE")
            Me.columnStTypeNameA = MyBase.Columns("StTypeNameA")
            Me.columnReligionNameA = MyBase.Columns("ReligionNameA")
            Me.columnReligionNameE = MyBase.Columns("ReligionNameE")
            Me.columnMaritalStatusNameA = MyBase.Columns("MaritalStatusNameA")
            Me.columnMaritalStatusNameE = MyBase.Columns("MaritalStatusNameE")
            Me.columnJobNameA = MyBase.Columns("JobNameA")
            Me.columnJobNameE = MyBase.Columns("JobNameE")
            Me.columnJobDescription = MyBase.Columns("JobDescription")
            Me.columnBloodTypeName = MyBase.Columns("BloodTypeName")
            Me.columnBloodType = MyBase.Columns("BloodType")
            Me.columnDepartmentNameA = MyBase.Columns("DepartmentNameA")
            Me.columnDepartmentNameE = MyBase.Columns("DepartmentNameE")
            Me.columnActive = MyBase.Columns("Active")
            Me.columnProfessionsID = MyBase.Columns("ProfessionsID")
            Me.columnBWCode = MyBase.Columns("BWCode")
            Me.columnBWBrWaName = MyBase.Columns("BWBrWaName")
            Me.columnNameProfessionsA = MyBase.Columns("NameProfessionsA")
            Me.columnNameProfessionsE = MyBase.Columns("NameProfessionsE")
            Me.columnSName = MyBase.Columns("SName")
            Me.columnSPhone = MyBase.Columns("SPhone")
            Me.columnSFax = MyBase.Columns("SFax")
            Me.columnSAddress = MyBase.Columns("SAddress")
            Me.columnNationality = MyBase.Columns("Nationality")
            Me.columnSType = MyBase.Columns("SType")
            Me.columnBankNameA = MyBase.Columns("BankNameA")
            Me.columnChType = MyBase.Columns("ChType")
            Me.columnAccIDL = MyBase.Columns("AccIDL")
            Me.columnCostCenterID = MyBase.Columns("CostCenterID")
            Me.columnTypeEm = MyBase.Columns("TypeEm")
            Me.columnSalaryNet = MyBase.Columns("SalaryNet")
        End Sub
        
    End Class
    
End Class
