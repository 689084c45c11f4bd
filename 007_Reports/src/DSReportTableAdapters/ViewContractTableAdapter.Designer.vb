Option Strict Off
Option Explicit On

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
    Public Class ViewContractTableAdapter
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
            tableMapping.DataSetTable = "ViewContract"
            tableMapping.ColumnMappings.Add("ContractID", "ContractID")
            tableMapping.ColumnMappings.Add("ContractStart", "ContractStart")
            tableMapping.ColumnMappings.Add("ContractEnd", "ContractEnd")
            tableMapping.ColumnMappings.Add("BasicSalary", "BasicSalary")
            tableMapping.ColumnMappings.Add("ContractStatusNameA", "ContractStatusNameA")
            tableMapping.ColumnMappings.Add("ContractTypeNameA", "ContractTypeNameA")
            tableMapping.ColumnMappings.Add("Net", "Net")
            tableMapping.ColumnMappings.Add("EmployeeCode", "EmployeeCode")
            tableMapping.ColumnMappings.Add("EmployeeNameA", "EmployeeNameA")
            tableMapping.ColumnMappings.Add("WorkingDays", "WorkingDays")
            tableMapping.ColumnMappings.Add("WorkingHours", "WorkingHours")
            tableMapping.ColumnMappings.Add("NoOfVacationDay", "NoOfVacationDay")
            tableMapping.ColumnMappings.Add("NoOfTicket", "NoOfTicket")
            tableMapping.ColumnMappings.Add("PayType", "PayType")
            tableMapping.ColumnMappings.Add("HousingAllow", "HousingAllow")
            tableMapping.ColumnMappings.Add("TransAllow", "TransAllow")
            tableMapping.ColumnMappings.Add("HealthInsurance", "HealthInsurance")
            tableMapping.ColumnMappings.Add("OtherAllow", "OtherAllow")
            tableMapping.ColumnMappings.Add("TicketAmount", "TicketAmount")
            tableMapping.ColumnMappings.Add("EmployeeNameE", "EmployeeNameE")
            tableMapping.ColumnMappings.Add("ContractType", "ContractType1")
            tableMapping.ColumnMappings.Add("ContractStatusID", "ContractStatusID1")
            tableMapping.ColumnMappings.Add("HireDate", "HireDate")
            tableMapping.ColumnMappings.Add("CountryID", "CountryID")
            tableMapping.ColumnMappings.Add("CConNameArb", "CConNameArb")
            tableMapping.ColumnMappings.Add("CConNameEng", "CConNameEng")
            tableMapping.ColumnMappings.Add("PassNo", "PassNo")
            tableMapping.ColumnMappings.Add("PassDate", "PassDate")
            tableMapping.ColumnMappings.Add("PassPlace", "PassPlace")
            tableMapping.ColumnMappings.Add("IDNo", "IDNo")
            tableMapping.ColumnMappings.Add("IDDate", "IDDate")
            tableMapping.ColumnMappings.Add("IDPlace", "IDPlace")
            tableMapping.ColumnMappings.Add("NameCom", "NameCom")
            tableMapping.ColumnMappings.Add("MangerCom", "MangerCom")
            tableMapping.ColumnMappings.Add("IDCom", "IDCom")
            tableMapping.ColumnMappings.Add("DateCom", "DateCom")
            tableMapping.ColumnMappings.Add("SponsorAddress", "SponsorAddress")
            tableMapping.ColumnMappings.Add("SponsorPhone", "SponsorPhone")
            tableMapping.ColumnMappings.Add("SponsorName", "SponsorName")
            tableMapping.ColumnMappings.Add("Expr1", "Expr1")
            tableMapping.ColumnMappings.Add("Passwords", "Passwords")
            tableMapping.ColumnMappings.Add("GenderID", "GenderID")
            tableMapping.ColumnMappings.Add("DOBHI", "DOBHI")
            tableMapping.ColumnMappings.Add("DOBGR", "DOBGR")
            tableMapping.ColumnMappings.Add("BloodType", "BloodType")
            tableMapping.ColumnMappings.Add("Qualification", "Qualification")
            tableMapping.ColumnMappings.Add("Major", "Major")
            tableMapping.ColumnMappings.Add("Nationality", "Nationality")
            tableMapping.ColumnMappings.Add("MaritalStatus", "MaritalStatus")
            tableMapping.ColumnMappings.Add("ReligionID", "ReligionID")
            tableMapping.ColumnMappings.Add("PassportNo", "PassportNo")
            tableMapping.ColumnMappings.Add("PassportExpires", "PassportExpires")
            tableMapping.ColumnMappings.Add("BankAccountNo", "BankAccountNo")
            tableMapping.ColumnMappings.Add("SocialInsurance", "SocialInsurance")
            tableMapping.ColumnMappings.Add("BankName", "BankName")
            tableMapping.ColumnMappings.Add("Dependents", "Dependents")
            tableMapping.ColumnMappings.Add("MedicalInsExpires", "MedicalInsExpires")
            tableMapping.ColumnMappings.Add("MedicalInsurance", "MedicalInsurance")
            tableMapping.ColumnMappings.Add("DrivingLicExpires", "DrivingLicExpires")
            tableMapping.ColumnMappings.Add("DrivingLicNo", "DrivingLicNo")
            tableMapping.ColumnMappings.Add("ResidenceExpires", "ResidenceExpires")
            tableMapping.ColumnMappings.Add("ResidenceNo", "ResidenceNo")
            tableMapping.ColumnMappings.Add("NationalExpires", "NationalExpires")
            tableMapping.ColumnMappings.Add("NationalNo", "NationalNo")
            tableMapping.ColumnMappings.Add("BWBrWaName", "BWBrWaName")
            tableMapping.ColumnMappings.Add("JobNameE", "JobNameE")
            tableMapping.ColumnMappings.Add("JobNameA", "JobNameA")
            tableMapping.ColumnMappings.Add("BloodTypeName", "BloodTypeName")
            tableMapping.ColumnMappings.Add("BloodTypeID", "BloodTypeID")
            tableMapping.ColumnMappings.Add("AddressE", "AddressE")
            tableMapping.ColumnMappings.Add("AddressA", "AddressA")
            tableMapping.ColumnMappings.Add("Phone", "Phone")
            tableMapping.ColumnMappings.Add("Mobile", "Mobile")
            tableMapping.ColumnMappings.Add("Email", "Email")
            tableMapping.ColumnMappings.Add("DepartmentNameE", "DepartmentNameE")
            tableMapping.ColumnMappings.Add("DepartmentNameA", "DepartmentNameA")
            tableMapping.ColumnMappings.Add("SocialnsuranceAmount", "SocialnsuranceAmount")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.Reports.My.MySettings.Default.Accounting_HRConnectionString1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        ContractID, ContractStart, ContractEnd, BasicSalary, ContractStatus"& _ 
                "NameA, ContractTypeNameA, Net, EmployeeCode, EmployeeNameA, ContractType, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ContractStatusID, WorkingDays, WorkingHours, NoOfVacationDay, NoOfT"& _ 
                "icket, PayType, HousingAllow, TransAllow, HealthInsurance, OtherAllow, TicketAmo"& _ 
                "unt, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         EmployeeNameE, HireDate, CountryID, CConNameArb, CConNameEng, '' AS P"& _ 
                "assNo, '' AS PassDate, '' AS PassPlace, '' AS IDNo, '' AS IDDate, '' AS IDPlace, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         '' AS NameCom, ' ' AS MangerCom, '' AS IDCom, "& _ 
                "'' AS DateCom, SponsorAddress, SponsorPhone, SponsorName, Expr1, Passwords, Gend"& _ 
                "erID, DOBHI, DOBGR, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         BloodType, Qualification, Major, Nationalit"& _ 
                "y, MaritalStatus, ReligionID, PassportNo, PassportExpires, BankAccountNo, Social"& _ 
                "Insurance, BankName, Dependents, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         MedicalInsExpires, Medica"& _ 
                "lInsurance, DrivingLicExpires, DrivingLicNo, ResidenceExpires, ResidenceNo, Nati"& _ 
                "onalExpires, NationalNo, BWBrWaName, JobNameE, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         JobNameA, BloodTypeName, Bl"& _ 
                "oodTypeID, AddressE, AddressA, Phone, Mobile, Email, DepartmentNameE, Department"& _ 
                "NameA, SocialnsuranceAmount"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ViewContract"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DSReport.ViewContractDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DSReport.ViewContractDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DSReport.ViewContractDataTable = New DSReport.ViewContractDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
