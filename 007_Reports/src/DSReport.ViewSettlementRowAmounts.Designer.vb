Option Strict Off
Option Explicit On

Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewSettlementRow
        Inherits Global.System.Data.DataRow
        
        Private tableViewSettlement As ViewSettlementDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TotalDeductionDay() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.TotalDeductionDayColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalDeductionDay' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.TotalDeductionDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PaymentType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.PaymentTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentType' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.PaymentTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CheckNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.CheckNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheckNo' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.CheckNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CheckDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.CheckDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheckDate' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.CheckDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BankID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.BankIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankID' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.BankIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Notes() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.NotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notes' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OtherAllow() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.OtherAllowColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OtherAllow' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.OtherAllowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property HealthInsurance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.HealthInsuranceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HealthInsurance' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.HealthInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AbesnAmount() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.AbesnAmountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AbesnAmount' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.AbesnAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Done() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.DoneColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Done' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.DoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AccIDO() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.AccIDOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccIDO' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.AccIDOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AccIDE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.AccIDEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccIDE' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.AccIDEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AccIDDe() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.AccIDDeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccIDDe' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.AccIDDeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AccID() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.AccIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccID' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.AccIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property HospAmount() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.HospAmountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HospAmount' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.HospAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TickAmount() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.TickAmountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TickAmount' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.TickAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SetLeveAmount() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.SetLeveAmountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SetLeveAmount' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.SetLeveAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SetAmount() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.SetAmountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SetAmount' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.SetAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OpenBalance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.OpenBalanceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OpenBalance' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.OpenBalanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EmployeeNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.EmployeeNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeNameA' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.EmployeeNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EmployeeNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.EmployeeNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeNameE' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.EmployeeNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DepartmentNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.DepartmentNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DepartmentNameA' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.DepartmentNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DepartmentNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.DepartmentNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DepartmentNameE' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.DepartmentNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property HireDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.HireDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HireDate' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.HireDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MDDName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.MDDNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MDDName' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.MDDNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BankAccountNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.BankAccountNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankAccountNo' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.BankAccountNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BankName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.BankNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankName' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.BankNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MDDNameEng() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.MDDNameEngColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MDDNameEng' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.MDDNameEngColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Socialinsurance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.SocialinsuranceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Socialinsurance' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.SocialinsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AmountOther() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.AmountOtherColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmountOther' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.AmountOtherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TypeSett() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.TypeSettColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeSett' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.TypeSettColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SettNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.SettNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SettNo' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.SettNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DateStartLeave() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.DateStartLeaveColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateStartLeave' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.DateStartLeaveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DaysLeave() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.DaysLeaveColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DaysLeave' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.DaysLeaveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DateStartSett() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.DateStartSettColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateStartSett' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.DateStartSettColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DaysSett() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.DaysSettColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DaysSett' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.DaysSettColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PeriodNote() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.PeriodNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PeriodNote' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.PeriodNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DayNoRemain() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.DayNoRemainColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DayNoRemain' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.DayNoRemainColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
