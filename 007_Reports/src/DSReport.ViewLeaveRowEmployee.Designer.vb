Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewLeaveRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EmployeeNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.EmployeeNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeNameE' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.EmployeeNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EmployeeNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.EmployeeNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeNameA' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.EmployeeNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DepartmentID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.DepartmentIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DepartmentID' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.DepartmentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BranchID() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.BranchIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BranchID' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.BranchIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Status() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.StatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ChLeaveYear() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.ChLeaveYearColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChLeaveYear' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.ChLeaveYearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.SAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SAddress' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.SAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SFax() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.SFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SFax' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.SFaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.SPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SPhone' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.SPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.SNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SName' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.SNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NameProfessionsE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.NameProfessionsEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameProfessionsE' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.NameProfessionsEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NameProfessionsA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.NameProfessionsAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameProfessionsA' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.NameProfessionsAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BWBrWaName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.BWBrWaNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BWBrWaName' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.BWBrWaNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BWCode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.BWCodeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BWCode' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.BWCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ProfessionsID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.ProfessionsIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProfessionsID' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.ProfessionsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DepartmentNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.DepartmentNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DepartmentNameA' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.DepartmentNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DepartmentNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.DepartmentNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DepartmentNameE' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.DepartmentNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Active() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.ActiveColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Active' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.ActiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BloodType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.BloodTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BloodType' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.BloodTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BloodTypeName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.BloodTypeNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BloodTypeName' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.BloodTypeNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property JobDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.JobDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JobDescription' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.JobDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property JobNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.JobNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JobNameE' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.JobNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property JobNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.JobNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JobNameA' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.JobNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MaritalStatusNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.MaritalStatusNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaritalStatusNameE' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.MaritalStatusNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MaritalStatusNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.MaritalStatusNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaritalStatusNameA' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.MaritalStatusNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ReligionNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.ReligionNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReligionNameE' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.ReligionNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ReligionNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.ReligionNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReligionNameA' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.ReligionNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property StTypeNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.StTypeNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StTypeNameA' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.StTypeNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property StTypeNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.StTypeNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StTypeNameE' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.StTypeNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CConNameEng() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.CConNameEngColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CConNameEng' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.CConNameEngColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CConNameArb() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.CConNameArbColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CConNameArb' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.CConNameArbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property QualificationNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.QualificationNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QualificationNameE' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.QualificationNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property QualificationNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.QualificationNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QualificationNameA' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.QualificationNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GenderE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.GenderEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GenderE' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.GenderEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GenderA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.GenderAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GenderA' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.GenderAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AccIDO() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.AccIDOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccIDO' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.AccIDOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AccIDE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.AccIDEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccIDE' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.AccIDEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AccIDDe() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewLeave.AccIDDeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccIDDe' in table 'ViewLeave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewLeave.AccIDDeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
