Option Strict Off
Option Explicit On

Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewContractRow
        Inherits Global.System.Data.DataRow
        
        Private tableViewContract As ViewContractDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ContractStart() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.ContractStartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContractStart' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.ContractStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ContractEnd() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.ContractEndColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContractEnd' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.ContractEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BasicSalary() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.BasicSalaryColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BasicSalary' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.BasicSalaryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ContractStatusNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.ContractStatusNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContractStatusNameA' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.ContractStatusNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ContractTypeNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.ContractTypeNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContractTypeNameA' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.ContractTypeNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Net() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.NetColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Net' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.NetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EmployeeCode() As String
            Get
                Return CType(Me(Me.tableViewContract.EmployeeCodeColumn),String)
            End Get
            Set
                Me(Me.tableViewContract.EmployeeCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EmployeeNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.EmployeeNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeNameA' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.EmployeeNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ContractType() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.ContractTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContractType' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.ContractTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ContractStatusID() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.ContractStatusIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContractStatusID' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.ContractStatusIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WorkingDays() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.WorkingDaysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkingDays' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.WorkingDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WorkingHours() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.WorkingHoursColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkingHours' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.WorkingHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NoOfVacationDay() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.NoOfVacationDayColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NoOfVacationDay' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.NoOfVacationDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NoOfTicket() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.NoOfTicketColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NoOfTicket' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.NoOfTicketColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PayType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.PayTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PayType' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.PayTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property HousingAllow() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.HousingAllowColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HousingAllow' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.HousingAllowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TransAllow() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.TransAllowColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransAllow' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.TransAllowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property HealthInsurance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.HealthInsuranceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HealthInsurance' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.HealthInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OtherAllow() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.OtherAllowColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OtherAllow' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.OtherAllowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TicketAmount() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.TicketAmountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TicketAmount' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.TicketAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EmployeeNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.EmployeeNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeNameE' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.EmployeeNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ContractType1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.ContractType1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContractType1' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.ContractType1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ContractStatusID1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.ContractStatusID1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContractStatusID1' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.ContractStatusID1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property HireDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.HireDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HireDate' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.HireDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CountryID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.CountryIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CountryID' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.CountryIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CConNameArb() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.CConNameArbColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CConNameArb' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.CConNameArbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CConNameEng() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.CConNameEngColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CConNameEng' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.CConNameEngColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PassNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.PassNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PassNo' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.PassNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PassDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.PassDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PassDate' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.PassDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PassPlace() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.PassPlaceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PassPlace' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.PassPlaceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property IDNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.IDNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDNo' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.IDNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property IDDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.IDDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDDate' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.IDDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property IDPlace() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.IDPlaceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDPlace' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.IDPlaceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NameCom() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.NameComColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameCom' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.NameComColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MangerCom() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.MangerComColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MangerCom' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.MangerComColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property IDCom() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.IDComColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDCom' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.IDComColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DateCom() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.DateComColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateCom' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.DateComColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SponsorAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.SponsorAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SponsorAddress' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.SponsorAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SponsorPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewContract.SponsorPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SponsorPhone' in table 'ViewContract' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewContract.SponsorPhoneColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
