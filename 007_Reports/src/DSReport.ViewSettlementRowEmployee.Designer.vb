Option Strict Off
Option Explicit On

Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewSettlementRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DayNoLe() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.DayNoLeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DayNoLe' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.DayNoLeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DayS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.DaySColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DayS' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.DaySColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BWBrWaName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.BWBrWaNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BWBrWaName' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.BWBrWaNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Active() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.ActiveColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Active' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.ActiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NameProfessionsE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.NameProfessionsEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameProfessionsE' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.NameProfessionsEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NameProfessionsA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.NameProfessionsAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameProfessionsA' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.NameProfessionsAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property JobNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.JobNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JobNameE' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.JobNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property JobNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.JobNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JobNameA' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.JobNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MaritalStatusNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.MaritalStatusNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaritalStatusNameE' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.MaritalStatusNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MaritalStatusNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.MaritalStatusNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaritalStatusNameA' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.MaritalStatusNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property QualificationNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.QualificationNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QualificationNameA' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.QualificationNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property QualificationNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.QualificationNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QualificationNameE' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.QualificationNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CConNameArb() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.CConNameArbColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CConNameArb' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.CConNameArbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CConNameEng() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.CConNameEngColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CConNameEng' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.CConNameEngColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property StTypeNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.StTypeNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StTypeNameE' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.StTypeNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property StTypeNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.StTypeNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StTypeNameA' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.StTypeNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ReligionNameA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.ReligionNameAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReligionNameA' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.ReligionNameAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ReligionNameE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.ReligionNameEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReligionNameE' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.ReligionNameEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Status() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.StatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GenderID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.GenderIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GenderID' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.GenderIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DOBHI() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.DOBHIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DOBHI' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.DOBHIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DOBGR() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.DOBGRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DOBGR' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.DOBGRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SponsorNameID() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.SponsorNameIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SponsorNameID' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.SponsorNameIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.STypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SType' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.STypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EmpImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.EmpImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmpImage' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.EmpImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GenderA() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.GenderAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GenderA' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.GenderAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GenderE() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.GenderEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GenderE' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.GenderEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.SNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SName' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.SNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.SPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SPhone' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.SPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SFax() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.SFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SFax' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.SFaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Nationality() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.NationalityColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nationality' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.NationalityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.SAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SAddress' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.SAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BWCode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.BWCodeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BWCode' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.BWCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ProfessionsID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.ProfessionsIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProfessionsID' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.ProfessionsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BloodType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.BloodTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BloodType' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.BloodTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BloodTypeName() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.BloodTypeNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BloodTypeName' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.BloodTypeNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property JobDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.JobDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JobDescription' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.JobDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PermissionString() As String
            Get
                Try 
                    Return CType(Me(Me.tableViewSettlement.PermissionStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PermissionString' in table 'ViewSettlement' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableViewSettlement.PermissionStringColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
