Option Strict Off
Option Explicit On

Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewLeaveRow
        Inherits Global.System.Data.DataRow
        
        Private tableViewLeave As ViewLeaveDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EmpImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.EmpImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmpImage' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.EmpImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AccID() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.AccIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccID' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.AccIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PermissionString() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.PermissionStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PermissionString' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.PermissionStringColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property JobID() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.JobIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JobID' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.JobIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CategoryID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.CategoryIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CategoryID' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.CategoryIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property HireDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.HireDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HireDate' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.HireDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Manager() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.ManagerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Manager' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.ManagerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SponsorAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.SponsorAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SponsorAddress' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.SponsorAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SponsorPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.SponsorPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SponsorPhone' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.SponsorPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Expr1() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.Expr1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expr1' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.Expr1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SponsorNameID() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.SponsorNameIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SponsorNameID' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.SponsorNameIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Phone() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.PhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Phone' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.PhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AddressE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.AddressEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AddressE' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.AddressEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AddressA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.AddressAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AddressA' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.AddressAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BankAccountNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.BankAccountNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankAccountNo' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.BankAccountNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BankName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.BankNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankName' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.BankNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SocialInsurance() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.SocialInsuranceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SocialInsurance' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.SocialInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MedicalInsExpires() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.MedicalInsExpiresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MedicalInsExpires' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.MedicalInsExpiresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MedicalInsurance() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.MedicalInsuranceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MedicalInsurance' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.MedicalInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DrivingLicExpires() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.DrivingLicExpiresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DrivingLicExpires' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.DrivingLicExpiresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DrivingLicNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.DrivingLicNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DrivingLicNo' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.DrivingLicNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ResidenceExpires() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.ResidenceExpiresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ResidenceExpires' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.ResidenceExpiresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ResidenceNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.ResidenceNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ResidenceNo' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.ResidenceNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NationalExpires() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.NationalExpiresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NationalExpires' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.NationalExpiresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NationalNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.NationalNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NationalNo' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.NationalNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PassportExpires() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.PassportExpiresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PassportExpires' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.PassportExpiresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PassportNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.PassportNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PassportNo' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.PassportNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Dependents() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.DependentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dependents' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.DependentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MaritalStatus() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.MaritalStatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaritalStatus' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.MaritalStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Nationality() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.NationalityColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nationality' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.NationalityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Major() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.MajorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Major' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.MajorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Qualification() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.QualificationColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qualification' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.QualificationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ReligionID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.ReligionIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReligionID' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.ReligionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DOBGR() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.DOBGRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DOBGR' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.DOBGRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DOBHI() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.DOBHIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DOBHI' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.DOBHIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GenderID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.GenderIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GenderID' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.GenderIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Passwords() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.PasswordsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Passwords' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.PasswordsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ChPayment() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.ChPaymentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChPayment' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.ChPaymentColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
