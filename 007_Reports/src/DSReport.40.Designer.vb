Option Strict Off
Option Explicit On

Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewEmployeesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GenderE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.GenderEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GenderE' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.GenderEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QualificationNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.QualificationNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QualificationNameA' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.QualificationNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QualificationNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.QualificationNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QualificationNameE' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.QualificationNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CConNameArb() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.CConNameArbColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CConNameArb' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.CConNameArbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CConNameEng() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.CConNameEngColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CConNameEng' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.CConNameEngColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StTypeNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.StTypeNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StTypeNameE' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.StTypeNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StTypeNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.StTypeNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StTypeNameA' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.StTypeNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReligionNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.ReligionNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReligionNameA' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.ReligionNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReligionNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.ReligionNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReligionNameE' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.ReligionNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaritalStatusNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.MaritalStatusNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaritalStatusNameA' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.MaritalStatusNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaritalStatusNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.MaritalStatusNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaritalStatusNameE' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.MaritalStatusNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JobNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.JobNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JobNameA' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.JobNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JobNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.JobNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JobNameE' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.JobNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JobDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.JobDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JobDescription' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.JobDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BloodTypeName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.BloodTypeNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BloodTypeName' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.BloodTypeNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BloodType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.BloodTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BloodType' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.BloodTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DepartmentNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.DepartmentNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DepartmentNameA' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.DepartmentNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DepartmentNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.DepartmentNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DepartmentNameE' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.DepartmentNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Active() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.ActiveColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Active' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.ActiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProfessionsID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.ProfessionsIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProfessionsID' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.ProfessionsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BWCode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.BWCodeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BWCode' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.BWCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BWBrWaName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.BWBrWaNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BWBrWaName' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.BWBrWaNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NameProfessionsA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.NameProfessionsAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameProfessionsA' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.NameProfessionsAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NameProfessionsE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.NameProfessionsEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameProfessionsE' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.NameProfessionsEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.SNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SName' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.SNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.SPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SPhone' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.SPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SFax() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.SFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SFax' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.SFaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.SAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SAddress' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.SAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nationality() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.NationalityColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nationality' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.NationalityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.STypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SType' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.STypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BankNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.BankNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankNameA' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.BankNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChType() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.ChTypeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChType' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.ChTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccIDL() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.AccIDLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccIDL' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.AccIDLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CostCenterID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.CostCenterIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostCenterID' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.CostCenterIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TypeEm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.TypeEmColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeEm' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.TypeEmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SalaryNet() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.SalaryNetColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalaryNet' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.SalaryNetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEmployeeNameANull() As Boolean
            Return Me.IsNull(Me.tableViewEmployees.EmployeeNameAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEmployeeNameANull()
            Me(Me.tableViewEmployees.EmployeeNameAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEmployeeNameENull() As Boolean
            Return Me.IsNull(Me.tableViewEmployees.EmployeeNameEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEmployeeNameENull()
            Me(Me.tableViewEmployees.EmployeeNameEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPasswordsNull() As Boolean
            Return Me.IsNull(Me.tableViewEmployees.PasswordsColumn)
        End Function
        
    End Class
    
End Class
