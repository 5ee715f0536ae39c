Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewEmployeesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Major() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.MajorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Major' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.MajorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaritalStatus() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.MaritalStatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaritalStatus' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.MaritalStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dependents() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.DependentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dependents' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.DependentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PassportNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.PassportNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PassportNo' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.PassportNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PassportExpires() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.PassportExpiresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PassportExpires' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.PassportExpiresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NationalNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.NationalNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NationalNo' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.NationalNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NationalExpires() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.NationalExpiresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NationalExpires' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.NationalExpiresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ResidenceNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.ResidenceNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ResidenceNo' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.ResidenceNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ResidenceExpires() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.ResidenceExpiresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ResidenceExpires' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.ResidenceExpiresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DrivingLicNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.DrivingLicNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DrivingLicNo' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.DrivingLicNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DrivingLicExpires() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.DrivingLicExpiresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DrivingLicExpires' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.DrivingLicExpiresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MedicalInsurance() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.MedicalInsuranceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MedicalInsurance' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.MedicalInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MedicalInsExpires() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.MedicalInsExpiresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MedicalInsExpires' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.MedicalInsExpiresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SocialInsurance() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.SocialInsuranceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SocialInsurance' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.SocialInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BankName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.BankNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankName' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.BankNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BankAccountNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.BankAccountNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankAccountNo' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.BankAccountNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AddressA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.AddressAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AddressA' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.AddressAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AddressE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.AddressEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AddressE' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.AddressEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Phone() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.PhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Phone' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.PhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mobile() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.MobileColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mobile' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.MobileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SponsorNameID() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.SponsorNameIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SponsorNameID' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.SponsorNameIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SponsorPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.SponsorPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SponsorPhone' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.SponsorPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SponsorAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.SponsorAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SponsorAddress' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.SponsorAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BranchID() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.BranchIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BranchID' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.BranchIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DepartmentID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.DepartmentIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DepartmentID' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.DepartmentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Manager() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.ManagerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Manager' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.ManagerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HireDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.HireDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HireDate' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.HireDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CategoryID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.CategoryIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CategoryID' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.CategoryIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JobID() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.JobIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JobID' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.JobIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PermissionString() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.PermissionStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PermissionString' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.PermissionStringColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.StatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccID() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.AccIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccID' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.AccIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmpImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.EmpImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmpImage' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.EmpImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccIDDe() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.AccIDDeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccIDDe' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.AccIDDeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccIDE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.AccIDEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccIDE' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.AccIDEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccIDO() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.AccIDOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccIDO' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.AccIDOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GenderA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewEmployees.GenderAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GenderA' in table 'ViewEmployees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewEmployees.GenderAColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
