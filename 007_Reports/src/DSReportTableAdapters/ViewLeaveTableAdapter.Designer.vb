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
    Public Class ViewLeaveTableAdapter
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
            tableMapping.DataSetTable = "ViewLeave"
            tableMapping.ColumnMappings.Add("LeaveTypeID", "LeaveTypeID")
            tableMapping.ColumnMappings.Add("LeaveTypeNameAr", "LeaveTypeNameAr")
            tableMapping.ColumnMappings.Add("LeaveTypeNameEn", "LeaveTypeNameEn")
            tableMapping.ColumnMappings.Add("EmployeeCode", "EmployeeCode")
            tableMapping.ColumnMappings.Add("LeaveOrderDate", "LeaveOrderDate")
            tableMapping.ColumnMappings.Add("LeaveStart", "LeaveStart")
            tableMapping.ColumnMappings.Add("LeaveEnd", "LeaveEnd")
            tableMapping.ColumnMappings.Add("LAddress", "LAddress")
            tableMapping.ColumnMappings.Add("Mobile", "Mobile")
            tableMapping.ColumnMappings.Add("Note", "Note")
            tableMapping.ColumnMappings.Add("LeaveDone", "LeaveDone")
            tableMapping.ColumnMappings.Add("LeaveOrderNo", "LeaveOrderNo")
            tableMapping.ColumnMappings.Add("CountDayLeave", "CountDayLeave")
            tableMapping.ColumnMappings.Add("RetLeaveDone", "RetLeaveDone")
            tableMapping.ColumnMappings.Add("ReDate", "ReDate")
            tableMapping.ColumnMappings.Add("EmployeeNameE", "EmployeeNameE")
            tableMapping.ColumnMappings.Add("EmployeeNameA", "EmployeeNameA")
            tableMapping.ColumnMappings.Add("DepartmentID", "DepartmentID")
            tableMapping.ColumnMappings.Add("BranchID", "BranchID")
            tableMapping.ColumnMappings.Add("Status", "Status")
            tableMapping.ColumnMappings.Add("ChLeaveYear", "ChLeaveYear")
            tableMapping.ColumnMappings.Add("SAddress", "SAddress")
            tableMapping.ColumnMappings.Add("SFax", "SFax")
            tableMapping.ColumnMappings.Add("SPhone", "SPhone")
            tableMapping.ColumnMappings.Add("SName", "SName")
            tableMapping.ColumnMappings.Add("NameProfessionsE", "NameProfessionsE")
            tableMapping.ColumnMappings.Add("NameProfessionsA", "NameProfessionsA")
            tableMapping.ColumnMappings.Add("BWBrWaName", "BWBrWaName")
            tableMapping.ColumnMappings.Add("BWCode", "BWCode")
            tableMapping.ColumnMappings.Add("ProfessionsID", "ProfessionsID")
            tableMapping.ColumnMappings.Add("DepartmentNameA", "DepartmentNameA")
            tableMapping.ColumnMappings.Add("DepartmentNameE", "DepartmentNameE")
            tableMapping.ColumnMappings.Add("Active", "Active")
            tableMapping.ColumnMappings.Add("BloodType", "BloodType")
            tableMapping.ColumnMappings.Add("BloodTypeName", "BloodTypeName")
            tableMapping.ColumnMappings.Add("JobDescription", "JobDescription")
            tableMapping.ColumnMappings.Add("JobNameE", "JobNameE")
            tableMapping.ColumnMappings.Add("JobNameA", "JobNameA")
            tableMapping.ColumnMappings.Add("MaritalStatusNameE", "MaritalStatusNameE")
            tableMapping.ColumnMappings.Add("MaritalStatusNameA", "MaritalStatusNameA")
            tableMapping.ColumnMappings.Add("ReligionNameE", "ReligionNameE")
            tableMapping.ColumnMappings.Add("ReligionNameA", "ReligionNameA")
            tableMapping.ColumnMappings.Add("StTypeNameA", "StTypeNameA")
            tableMapping.ColumnMappings.Add("StTypeNameE", "StTypeNameE")
            tableMapping.ColumnMappings.Add("CConNameEng", "CConNameEng")
            tableMapping.ColumnMappings.Add("CConNameArb", "CConNameArb")
            tableMapping.ColumnMappings.Add("QualificationNameE", "QualificationNameE")
            tableMapping.ColumnMappings.Add("QualificationNameA", "QualificationNameA")
            tableMapping.ColumnMappings.Add("GenderE", "GenderE")
            tableMapping.ColumnMappings.Add("GenderA", "GenderA")
            tableMapping.ColumnMappings.Add("AccIDO", "AccIDO")
            tableMapping.ColumnMappings.Add("AccIDE", "AccIDE")
            tableMapping.ColumnMappings.Add("AccIDDe", "AccIDDe")
            tableMapping.ColumnMappings.Add("EmpImage", "EmpImage")
            tableMapping.ColumnMappings.Add("AccID", "AccID")
            tableMapping.ColumnMappings.Add("PermissionString", "PermissionString")
            tableMapping.ColumnMappings.Add("JobID", "JobID")
            tableMapping.ColumnMappings.Add("CategoryID", "CategoryID")
            tableMapping.ColumnMappings.Add("HireDate", "HireDate")
            tableMapping.ColumnMappings.Add("Manager", "Manager")
            tableMapping.ColumnMappings.Add("SponsorAddress", "SponsorAddress")
            tableMapping.ColumnMappings.Add("SponsorPhone", "SponsorPhone")
            tableMapping.ColumnMappings.Add("Expr1", "Expr1")
            tableMapping.ColumnMappings.Add("SponsorNameID", "SponsorNameID")
            tableMapping.ColumnMappings.Add("Email", "Email")
            tableMapping.ColumnMappings.Add("Phone", "Phone")
            tableMapping.ColumnMappings.Add("AddressE", "AddressE")
            tableMapping.ColumnMappings.Add("AddressA", "AddressA")
            tableMapping.ColumnMappings.Add("BankAccountNo", "BankAccountNo")
            tableMapping.ColumnMappings.Add("BankName", "BankName")
            tableMapping.ColumnMappings.Add("SocialInsurance", "SocialInsurance")
            tableMapping.ColumnMappings.Add("MedicalInsExpires", "MedicalInsExpires")
            tableMapping.ColumnMappings.Add("MedicalInsurance", "MedicalInsurance")
            tableMapping.ColumnMappings.Add("DrivingLicExpires", "DrivingLicExpires")
            tableMapping.ColumnMappings.Add("DrivingLicNo", "DrivingLicNo")
            tableMapping.ColumnMappings.Add("ResidenceExpires", "ResidenceExpires")
            tableMapping.ColumnMappings.Add("ResidenceNo", "ResidenceNo")
            tableMapping.ColumnMappings.Add("NationalExpires", "NationalExpires")
            tableMapping.ColumnMappings.Add("NationalNo", "NationalNo")
            tableMapping.ColumnMappings.Add("PassportExpires", "PassportExpires")
            tableMapping.ColumnMappings.Add("PassportNo", "PassportNo")
            tableMapping.ColumnMappings.Add("Dependents", "Dependents")
            tableMapping.ColumnMappings.Add("MaritalStatus", "MaritalStatus")
            tableMapping.ColumnMappings.Add("Nationality", "Nationality")
            tableMapping.ColumnMappings.Add("Major", "Major")
            tableMapping.ColumnMappings.Add("Qualification", "Qualification")
            tableMapping.ColumnMappings.Add("ReligionID", "ReligionID")
            tableMapping.ColumnMappings.Add("DOBGR", "DOBGR")
            tableMapping.ColumnMappings.Add("DOBHI", "DOBHI")
            tableMapping.ColumnMappings.Add("GenderID", "GenderID")
            tableMapping.ColumnMappings.Add("Passwords", "Passwords")
            tableMapping.ColumnMappings.Add("ChPayment", "ChPayment")
            tableMapping.ColumnMappings.Add("TypePaymentID", "TypePaymentID")
            tableMapping.ColumnMappings.Add("DateAddPayment", "DateAddPayment")
            tableMapping.ColumnMappings.Add("Amount", "Amount")
            tableMapping.ColumnMappings.Add("CountDayLeaveWork", "CountDayLeaveWork")
            tableMapping.ColumnMappings.Add("LeaveDue", "LeaveDue")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.Reports.My.MySettings.Default.Prodction_2017ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        LeaveTypeID, LeaveTypeNameAr, LeaveTypeNameEn, EmployeeCode, LeaveOr"& _ 
                "derDate, LeaveStart, LeaveEnd, LAddress, Mobile, Note, LeaveDone, LeaveOrderNo, "& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CountDayLeave, RetLeaveDone, ReDate, ChLeaveYear, SAddress, SFax"& _ 
                ", SPhone, SName, NameProfessionsE, NameProfessionsA, BWBrWaName, BWCode, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         P"& _ 
                "rofessionsID, DepartmentNameA, DepartmentNameE, Active, BloodType, BloodTypeName,"& _ 
                " JobDescription, JobNameE, JobNameA, MaritalStatusNameE, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Ma"& _ 
                "ritalStatusNameA, ReligionNameE, ReligionNameA, StTypeNameA, StTypeNameE, CConName"& _ 
                "Eng, CConNameArb, QualificationNameE, QualificationNameA, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"   "& _ 
                "                      GenderE, GenderA, AccIDO, AccIDE, AccIDDe, EmpImage, AccID, "& _ 
                "Status, PermissionString, JobID, CategoryID, HireDate, Manager, DepartmentID, Br"& _ 
                "anchID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         SponsorAddress, SponsorPhone, Expr1, SponsorNameID, Email, Phone, A"& _ 
                "ddressE, AddressA, BankAccountNo, BankName, SocialInsurance, MedicalInsExpires, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"           "& _ 
                "              MedicalInsurance, DrivingLicExpires, DrivingLicNo, ResidenceExpires, "& _ 
                "ResidenceNo, NationalExpires, NationalNo, PassportExpires, PassportNo, Dependents"& _ 
                ", "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         MaritalStatus, Nationality, Major, Qualification, ReligionID, DOBGR,"& _ 
                " DOBHI, GenderID, Passwords, EmployeeNameE, EmployeeNameA, ChPayment, TypePaymen"& _ 
                "tID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         DateAddPayment, Amount, CountDayLeaveWork, CountDayLeaveWork AS Leav"& _ 
                "eDue"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ViewLeave"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DSReport.ViewLeaveDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DSReport.ViewLeaveDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DSReport.ViewLeaveDataTable = New DSReport.ViewLeaveDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
