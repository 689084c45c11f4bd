Namespace DSReportTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class ViewSettlementTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ViewSettlement"
            tableMapping.ColumnMappings.Add("SettID", "SettID")
            tableMapping.ColumnMappings.Add("EmployeeCode", "EmployeeCode")
            tableMapping.ColumnMappings.Add("SettDate", "SettDate")
            tableMapping.ColumnMappings.Add("BasicSalary", "BasicSalary")
            tableMapping.ColumnMappings.Add("HousingAllow", "HousingAllow")
            tableMapping.ColumnMappings.Add("TransAllow", "TransAllow")
            tableMapping.ColumnMappings.Add("BonusAmount", "BonusAmount")
            tableMapping.ColumnMappings.Add("TotalOverTime", "TotalOverTime")
            tableMapping.ColumnMappings.Add("TotalDeduction", "TotalDeduction")
            tableMapping.ColumnMappings.Add("Loan", "Loan")
            tableMapping.ColumnMappings.Add("TotalPay", "TotalPay")
            tableMapping.ColumnMappings.Add("TotalOverTimeHours", "TotalOverTimeHours")
            tableMapping.ColumnMappings.Add("TotalDeductionDay", "TotalDeductionDay")
            tableMapping.ColumnMappings.Add("PaymentType", "PaymentType")
            tableMapping.ColumnMappings.Add("CheckNo", "CheckNo")
            tableMapping.ColumnMappings.Add("CheckDate", "CheckDate")
            tableMapping.ColumnMappings.Add("BankID", "BankID")
            tableMapping.ColumnMappings.Add("Notes", "Notes")
            tableMapping.ColumnMappings.Add("OtherAllow", "OtherAllow")
            tableMapping.ColumnMappings.Add("HealthInsurance", "HealthInsurance")
            tableMapping.ColumnMappings.Add("AbesnAmount", "AbesnAmount")
            tableMapping.ColumnMappings.Add("Done", "Done")
            tableMapping.ColumnMappings.Add("AccIDO", "AccIDO")
            tableMapping.ColumnMappings.Add("AccIDE", "AccIDE")
            tableMapping.ColumnMappings.Add("AccIDDe", "AccIDDe")
            tableMapping.ColumnMappings.Add("AccID", "AccID")
            tableMapping.ColumnMappings.Add("HospAmount", "HospAmount")
            tableMapping.ColumnMappings.Add("TickAmount", "TickAmount")
            tableMapping.ColumnMappings.Add("SetLeveAmount", "SetLeveAmount")
            tableMapping.ColumnMappings.Add("SetAmount", "SetAmount")
            tableMapping.ColumnMappings.Add("OpenBalance", "OpenBalance")
            tableMapping.ColumnMappings.Add("EmployeeNameA", "EmployeeNameA")
            tableMapping.ColumnMappings.Add("EmployeeNameE", "EmployeeNameE")
            tableMapping.ColumnMappings.Add("DepartmentNameA", "DepartmentNameA")
            tableMapping.ColumnMappings.Add("DepartmentNameE", "DepartmentNameE")
            tableMapping.ColumnMappings.Add("HireDate", "HireDate")
            tableMapping.ColumnMappings.Add("MDDName", "MDDName")
            tableMapping.ColumnMappings.Add("BankAccountNo", "BankAccountNo")
            tableMapping.ColumnMappings.Add("BankName", "BankName")
            tableMapping.ColumnMappings.Add("MDDNameEng", "MDDNameEng")
            tableMapping.ColumnMappings.Add("Socialinsurance", "Socialinsurance")
            tableMapping.ColumnMappings.Add("AmountOther", "AmountOther")
            tableMapping.ColumnMappings.Add("TypeSett", "TypeSett")
            tableMapping.ColumnMappings.Add("SettNo", "SettNo")
            tableMapping.ColumnMappings.Add("DateStartLeave", "DateStartLeave")
            tableMapping.ColumnMappings.Add("DaysLeave", "DaysLeave")
            tableMapping.ColumnMappings.Add("DateStartSett", "DateStartSett")
            tableMapping.ColumnMappings.Add("DaysSett", "DaysSett")
            tableMapping.ColumnMappings.Add("PeriodNote", "PeriodNote")
            tableMapping.ColumnMappings.Add("DayNoRemain", "DayNoRemain")
            tableMapping.ColumnMappings.Add("DayNoLe", "DayNoLe")
            tableMapping.ColumnMappings.Add("DayS", "DayS")
            tableMapping.ColumnMappings.Add("BWBrWaName", "BWBrWaName")
            tableMapping.ColumnMappings.Add("Active", "Active")
            tableMapping.ColumnMappings.Add("NameProfessionsE", "NameProfessionsE")
            tableMapping.ColumnMappings.Add("NameProfessionsA", "NameProfessionsA")
            tableMapping.ColumnMappings.Add("JobNameE", "JobNameE")
            tableMapping.ColumnMappings.Add("JobNameA", "JobNameA")
            tableMapping.ColumnMappings.Add("MaritalStatusNameE", "MaritalStatusNameE")
            tableMapping.ColumnMappings.Add("MaritalStatusNameA", "MaritalStatusNameA")
            tableMapping.ColumnMappings.Add("QualificationNameA", "QualificationNameA")
            tableMapping.ColumnMappings.Add("QualificationNameE", "QualificationNameE")
            tableMapping.ColumnMappings.Add("CConNameArb", "CConNameArb")
            tableMapping.ColumnMappings.Add("CConNameEng", "CConNameEng")
            tableMapping.ColumnMappings.Add("StTypeNameE", "StTypeNameE")
            tableMapping.ColumnMappings.Add("StTypeNameA", "StTypeNameA")
            tableMapping.ColumnMappings.Add("ReligionNameA", "ReligionNameA")
            tableMapping.ColumnMappings.Add("ReligionNameE", "ReligionNameE")
            tableMapping.ColumnMappings.Add("Status", "Status")
            tableMapping.ColumnMappings.Add("GenderID", "GenderID")
            tableMapping.ColumnMappings.Add("DOBHI", "DOBHI")
            tableMapping.ColumnMappings.Add("DOBGR", "DOBGR")
            tableMapping.ColumnMappings.Add("SponsorNameID", "SponsorNameID")
            tableMapping.ColumnMappings.Add("SType", "SType")
            tableMapping.ColumnMappings.Add("EmpImage", "EmpImage")
            tableMapping.ColumnMappings.Add("GenderA", "GenderA")
            tableMapping.ColumnMappings.Add("GenderE", "GenderE")
            tableMapping.ColumnMappings.Add("SName", "SName")
            tableMapping.ColumnMappings.Add("SPhone", "SPhone")
            tableMapping.ColumnMappings.Add("SFax", "SFax")
            tableMapping.ColumnMappings.Add("Nationality", "Nationality")
            tableMapping.ColumnMappings.Add("SAddress", "SAddress")
            tableMapping.ColumnMappings.Add("BWCode", "BWCode")
            tableMapping.ColumnMappings.Add("ProfessionsID", "ProfessionsID")
            tableMapping.ColumnMappings.Add("BloodType", "BloodType")
            tableMapping.ColumnMappings.Add("BloodTypeName", "BloodTypeName")
            tableMapping.ColumnMappings.Add("JobDescription", "JobDescription")
            tableMapping.ColumnMappings.Add("PermissionString", "PermissionString")
            tableMapping.ColumnMappings.Add("JobID", "JobID")
            tableMapping.ColumnMappings.Add("Manager", "Manager")
            tableMapping.ColumnMappings.Add("DepartmentID", "DepartmentID")
            tableMapping.ColumnMappings.Add("CategoryID", "CategoryID")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.Accounting_HRConnectionString1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        ViewSettlement.*"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ViewSettlement"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DSReport.ViewSettlementDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DSReport.ViewSettlementDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DSReport.ViewSettlementDataTable = New DSReport.ViewSettlementDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
