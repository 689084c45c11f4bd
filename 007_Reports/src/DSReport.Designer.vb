Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSReport"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Private tableBranchsAndWarehouse As BranchsAndWarehouseDataTable
    
    Private tableViewCompanyData As ViewCompanyDataDataTable
    
    Private tableViewAllInvoice_InvoiceDetails As ViewAllInvoice_InvoiceDetailsDataTable
    
    Private tableViewSumQuantityItems As ViewSumQuantityItemsDataTable
    
    Private tableViewSalesPriceItems As ViewSalesPriceItemsDataTable
    
    Private tableViewProfitItems As ViewProfitItemsDataTable
    
    Private tableViewItemsRequiredQuantity As ViewItemsRequiredQuantityDataTable
    
    Private tableViewPrintCustomerProvider As ViewPrintCustomerProviderDataTable
    
    Private tableViewPrintSalesmen As ViewPrintSalesmenDataTable
    
    Private tableUsersData As UsersDataDataTable
    
    Private tableViewAllInvoice As ViewAllInvoiceDataTable
    
    Private tableViewMainData As ViewMainDataDataTable
    
    Private tableViewMovementsItems As ViewMovementsItemsDataTable
    
    Private tableAccountBalance As AccountBalanceDataTable
    
    Private tableTreeAccount As TreeAccountDataTable
    
    Private tableViewMovementsEntry As ViewMovementsEntryDataTable
    
    Private tableViewAllVouchers_VouchersDetails As ViewAllVouchers_VouchersDetailsDataTable
    
    Private tableViewChartOfAccount As ViewChartOfAccountDataTable
    
    Private tableViewAllVouchers As ViewAllVouchersDataTable
    
    Private tableViewDebitOrCredit As ViewDebitOrCreditDataTable
    
    Private tableViewTradingAccount As ViewTradingAccountDataTable
    
    Private tableViewDueDate As ViewDueDateDataTable
    
    Private tableViewReivewBalance As ViewReivewBalanceDataTable
    
    Private tableViewGaidEntry As ViewGaidEntryDataTable
    
    Private tableViewReconAndRecondetails As ViewReconAndRecondetailsDataTable
    
    Private tableMovementCash As MovementCashDataTable
    
    Private tableInventoryOfCash1 As InventoryOfCash1DataTable
    
    Private tableInventoryOfChecks1 As InventoryOfChecks1DataTable
    
    Private tableItems As ItemsDataTable
    
    Private tableViewMovmentItems As ViewMovmentItemsDataTable
    
    Private tableViewBalanceCostCenter As ViewBalanceCostCenterDataTable
    
    Private tableViewBalanceCostCenterDet As ViewBalanceCostCenterDetDataTable
    
    Private tableViewChartOfAccountCustomer As ViewChartOfAccountCustomerDataTable
    
    Private tableViewStatmentsBalance As ViewStatmentsBalanceDataTable
    
    Private tableViewChartOfAccountEmp As ViewChartOfAccountEmpDataTable
    
    Private tableSalesmanMovementSales As SalesmanMovementSalesDataTable
    
    Private tableViewPayroll As ViewPayrollDataTable
    
    Private tableViewContractEnd As ViewContractEndDataTable
    
    Private tableRecordsCompany As RecordsCompanyDataTable
    
    Private tableViewOverTime As ViewOverTimeDataTable
    
    Private tableViewLoanDetials As ViewLoanDetialsDataTable
    
    Private tableViewBouns As ViewBounsDataTable
    
    Private tableViewDeducation As ViewDeducationDataTable
    
    Private tableViewOhda As ViewOhdaDataTable
    
    Private tableViewTickets As ViewTicketsDataTable
    
    Private tableViewSettlement As ViewSettlementDataTable
    
    Private tableViewPromotion As ViewPromotionDataTable
    
    Private tableViewPromotionSalary As ViewPromotionSalaryDataTable
    
    Private tableViewContract As ViewContractDataTable
    
    Private tableViewSkills As ViewSkillsDataTable
    
    Private tableViewLanguages As ViewLanguagesDataTable
    
    Private tableViewExperience As ViewExperienceDataTable
    
    Private tableViewTraninig As ViewTraninigDataTable
    
    Private tableViewAdministDecisions As ViewAdministDecisionsDataTable
    
    Private tableViewPassport As ViewPassportDataTable
    
    Private tableLeaveType As LeaveTypeDataTable
    
    Private tableViewAbsence As ViewAbsenceDataTable
    
    Private tableViewLeave As ViewLeaveDataTable
    
    Private tableViewLeave1 As ViewLeave1DataTable
    
    Private tableSponsors As SponsorsDataTable
    
    Private tableViewSocial As ViewSocialDataTable
    
    Private tableViewFamily As ViewFamilyDataTable
    
    Private tableView_ContractPromotion As View_ContractPromotionDataTable
    
    Private tableView_Contract_Passport As View_Contract_PassportDataTable
    
    Private tableView_EvaluationPer As View_EvaluationPerDataTable
    
    Private tableViewEmployees As ViewEmployeesDataTable
    
    Private tableView_PermissionExit As View_PermissionExitDataTable
    
    Private tableViewDedctionDetials As ViewDedctionDetialsDataTable
    
    Private tableViewOpenBalanceLeave As ViewOpenBalanceLeaveDataTable
    
    Private tableHolidays As HolidaysDataTable
    
    Private tableViewAttan As ViewAttanDataTable
    
    Private tableViewAutoAttendance As ViewAutoAttendanceDataTable
    
    Private tableImageEmp As ImageEmpDataTable
    
    Private tableEmployeesStats As EmployeesStatsDataTable
    
    Private tableViewAttanSum As ViewAttanSumDataTable
    
    Private tableViewLoansInstallment As ViewLoansInstallmentDataTable
    
    Private tableViewPayrollTotal As ViewPayrollTotalDataTable
    
    Private tableViewIndexOfItems As ViewIndexOfItemsDataTable
    
    Private tableViewalesmanBalance As ViewalesmanBalanceDataTable
    
    Private tableAttendensEmpl As AttendensEmplDataTable
    
    Private tabletblEstmartJwazat As tblEstmartJwazatDataTable
    
    Private tableMovementPay As MovementPayDataTable
    
    Private relationFK_AccountBalance_TreeAccount As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("BranchsAndWarehouse")) Is Nothing) Then
                MyBase.Tables.Add(New BranchsAndWarehouseDataTable(ds.Tables("BranchsAndWarehouse")))
            End If
            If (Not (ds.Tables("ViewCompanyData")) Is Nothing) Then
                MyBase.Tables.Add(New ViewCompanyDataDataTable(ds.Tables("ViewCompanyData")))
            End If
            If (Not (ds.Tables("ViewAllInvoice_InvoiceDetails")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAllInvoice_InvoiceDetailsDataTable(ds.Tables("ViewAllInvoice_InvoiceDetails")))
            End If
            If (Not (ds.Tables("ViewSumQuantityItems")) Is Nothing) Then
                MyBase.Tables.Add(New ViewSumQuantityItemsDataTable(ds.Tables("ViewSumQuantityItems")))
            End If
            If (Not (ds.Tables("ViewSalesPriceItems")) Is Nothing) Then
                MyBase.Tables.Add(New ViewSalesPriceItemsDataTable(ds.Tables("ViewSalesPriceItems")))
            End If
            If (Not (ds.Tables("ViewProfitItems")) Is Nothing) Then
                MyBase.Tables.Add(New ViewProfitItemsDataTable(ds.Tables("ViewProfitItems")))
            End If
            If (Not (ds.Tables("ViewItemsRequiredQuantity")) Is Nothing) Then
                MyBase.Tables.Add(New ViewItemsRequiredQuantityDataTable(ds.Tables("ViewItemsRequiredQuantity")))
            End If
            If (Not (ds.Tables("ViewPrintCustomerProvider")) Is Nothing) Then
                MyBase.Tables.Add(New ViewPrintCustomerProviderDataTable(ds.Tables("ViewPrintCustomerProvider")))
            End If
            If (Not (ds.Tables("ViewPrintSalesmen")) Is Nothing) Then
                MyBase.Tables.Add(New ViewPrintSalesmenDataTable(ds.Tables("ViewPrintSalesmen")))
            End If
            If (Not (ds.Tables("UsersData")) Is Nothing) Then
                MyBase.Tables.Add(New UsersDataDataTable(ds.Tables("UsersData")))
            End If
            If (Not (ds.Tables("ViewAllInvoice")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAllInvoiceDataTable(ds.Tables("ViewAllInvoice")))
            End If
            If (Not (ds.Tables("ViewMainData")) Is Nothing) Then
                MyBase.Tables.Add(New ViewMainDataDataTable(ds.Tables("ViewMainData")))
            End If
            If (Not (ds.Tables("ViewMovementsItems")) Is Nothing) Then
                MyBase.Tables.Add(New ViewMovementsItemsDataTable(ds.Tables("ViewMovementsItems")))
            End If
            If (Not (ds.Tables("AccountBalance")) Is Nothing) Then
                MyBase.Tables.Add(New AccountBalanceDataTable(ds.Tables("AccountBalance")))
            End If
            If (Not (ds.Tables("TreeAccount")) Is Nothing) Then
                MyBase.Tables.Add(New TreeAccountDataTable(ds.Tables("TreeAccount")))
            End If
            If (Not (ds.Tables("ViewMovementsEntry")) Is Nothing) Then
                MyBase.Tables.Add(New ViewMovementsEntryDataTable(ds.Tables("ViewMovementsEntry")))
            End If
            If (Not (ds.Tables("ViewAllVouchers_VouchersDetails")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAllVouchers_VouchersDetailsDataTable(ds.Tables("ViewAllVouchers_VouchersDetails")))
            End If
            If (Not (ds.Tables("ViewChartOfAccount")) Is Nothing) Then
                MyBase.Tables.Add(New ViewChartOfAccountDataTable(ds.Tables("ViewChartOfAccount")))
            End If
            If (Not (ds.Tables("ViewAllVouchers")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAllVouchersDataTable(ds.Tables("ViewAllVouchers")))
            End If
            If (Not (ds.Tables("ViewDebitOrCredit")) Is Nothing) Then
                MyBase.Tables.Add(New ViewDebitOrCreditDataTable(ds.Tables("ViewDebitOrCredit")))
            End If
            If (Not (ds.Tables("ViewTradingAccount")) Is Nothing) Then
                MyBase.Tables.Add(New ViewTradingAccountDataTable(ds.Tables("ViewTradingAccount")))
            End If
            If (Not (ds.Tables("ViewDueDate")) Is Nothing) Then
                MyBase.Tables.Add(New ViewDueDateDataTable(ds.Tables("ViewDueDate")))
            End If
            If (Not (ds.Tables("ViewReivewBalance")) Is Nothing) Then
                MyBase.Tables.Add(New ViewReivewBalanceDataTable(ds.Tables("ViewReivewBalance")))
            End If
            If (Not (ds.Tables("ViewGaidEntry")) Is Nothing) Then
                MyBase.Tables.Add(New ViewGaidEntryDataTable(ds.Tables("ViewGaidEntry")))
            End If
            If (Not (ds.Tables("ViewReconAndRecondetails")) Is Nothing) Then
                MyBase.Tables.Add(New ViewReconAndRecondetailsDataTable(ds.Tables("ViewReconAndRecondetails")))
            End If
            If (Not (ds.Tables("MovementCash")) Is Nothing) Then
                MyBase.Tables.Add(New MovementCashDataTable(ds.Tables("MovementCash")))
            End If
            If (Not (ds.Tables("InventoryOfCash1")) Is Nothing) Then
                MyBase.Tables.Add(New InventoryOfCash1DataTable(ds.Tables("InventoryOfCash1")))
            End If
            If (Not (ds.Tables("InventoryOfChecks1")) Is Nothing) Then
                MyBase.Tables.Add(New InventoryOfChecks1DataTable(ds.Tables("InventoryOfChecks1")))
            End If
            If (Not (ds.Tables("Items")) Is Nothing) Then
                MyBase.Tables.Add(New ItemsDataTable(ds.Tables("Items")))
            End If
            If (Not (ds.Tables("ViewMovmentItems")) Is Nothing) Then
                MyBase.Tables.Add(New ViewMovmentItemsDataTable(ds.Tables("ViewMovmentItems")))
            End If
            If (Not (ds.Tables("ViewBalanceCostCenter")) Is Nothing) Then
                MyBase.Tables.Add(New ViewBalanceCostCenterDataTable(ds.Tables("ViewBalanceCostCenter")))
            End If
            If (Not (ds.Tables("ViewBalanceCostCenterDet")) Is Nothing) Then
                MyBase.Tables.Add(New ViewBalanceCostCenterDetDataTable(ds.Tables("ViewBalanceCostCenterDet")))
            End If
            If (Not (ds.Tables("ViewChartOfAccountCustomer")) Is Nothing) Then
                MyBase.Tables.Add(New ViewChartOfAccountCustomerDataTable(ds.Tables("ViewChartOfAccountCustomer")))
            End If
            If (Not (ds.Tables("ViewStatmentsBalance")) Is Nothing) Then
                MyBase.Tables.Add(New ViewStatmentsBalanceDataTable(ds.Tables("ViewStatmentsBalance")))
            End If
            If (Not (ds.Tables("ViewChartOfAccountEmp")) Is Nothing) Then
                MyBase.Tables.Add(New ViewChartOfAccountEmpDataTable(ds.Tables("ViewChartOfAccountEmp")))
            End If
            If (Not (ds.Tables("SalesmanMovementSales")) Is Nothing) Then
                MyBase.Tables.Add(New SalesmanMovementSalesDataTable(ds.Tables("SalesmanMovementSales")))
            End If
            If (Not (ds.Tables("ViewPayroll")) Is Nothing) Then
                MyBase.Tables.Add(New ViewPayrollDataTable(ds.Tables("ViewPayroll")))
            End If
            If (Not (ds.Tables("ViewContractEnd")) Is Nothing) Then
                MyBase.Tables.Add(New ViewContractEndDataTable(ds.Tables("ViewContractEnd")))
            End If
            If (Not (ds.Tables("RecordsCompany")) Is Nothing) Then
                MyBase.Tables.Add(New RecordsCompanyDataTable(ds.Tables("RecordsCompany")))
            End If
            If (Not (ds.Tables("ViewOverTime")) Is Nothing) Then
                MyBase.Tables.Add(New ViewOverTimeDataTable(ds.Tables("ViewOverTime")))
            End If
            If (Not (ds.Tables("ViewLoanDetials")) Is Nothing) Then
                MyBase.Tables.Add(New ViewLoanDetialsDataTable(ds.Tables("ViewLoanDetials")))
            End If
            If (Not (ds.Tables("ViewBouns")) Is Nothing) Then
                MyBase.Tables.Add(New ViewBounsDataTable(ds.Tables("ViewBouns")))
            End If
            If (Not (ds.Tables("ViewDeducation")) Is Nothing) Then
                MyBase.Tables.Add(New ViewDeducationDataTable(ds.Tables("ViewDeducation")))
            End If
            If (Not (ds.Tables("ViewOhda")) Is Nothing) Then
                MyBase.Tables.Add(New ViewOhdaDataTable(ds.Tables("ViewOhda")))
            End If
            If (Not (ds.Tables("ViewTickets")) Is Nothing) Then
                MyBase.Tables.Add(New ViewTicketsDataTable(ds.Tables("ViewTickets")))
            End If
            If (Not (ds.Tables("ViewSettlement")) Is Nothing) Then
                MyBase.Tables.Add(New ViewSettlementDataTable(ds.Tables("ViewSettlement")))
            End If
            If (Not (ds.Tables("ViewPromotion")) Is Nothing) Then
                MyBase.Tables.Add(New ViewPromotionDataTable(ds.Tables("ViewPromotion")))
            End If
            If (Not (ds.Tables("ViewPromotionSalary")) Is Nothing) Then
                MyBase.Tables.Add(New ViewPromotionSalaryDataTable(ds.Tables("ViewPromotionSalary")))
            End If
            If (Not (ds.Tables("ViewContract")) Is Nothing) Then
                MyBase.Tables.Add(New ViewContractDataTable(ds.Tables("ViewContract")))
            End If
            If (Not (ds.Tables("ViewSkills")) Is Nothing) Then
                MyBase.Tables.Add(New ViewSkillsDataTable(ds.Tables("ViewSkills")))
            End If
            If (Not (ds.Tables("ViewLanguages")) Is Nothing) Then
                MyBase.Tables.Add(New ViewLanguagesDataTable(ds.Tables("ViewLanguages")))
            End If
            If (Not (ds.Tables("ViewExperience")) Is Nothing) Then
                MyBase.Tables.Add(New ViewExperienceDataTable(ds.Tables("ViewExperience")))
            End If
            If (Not (ds.Tables("ViewTraninig")) Is Nothing) Then
                MyBase.Tables.Add(New ViewTraninigDataTable(ds.Tables("ViewTraninig")))
            End If
            If (Not (ds.Tables("ViewAdministDecisions")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAdministDecisionsDataTable(ds.Tables("ViewAdministDecisions")))
            End If
            If (Not (ds.Tables("ViewPassport")) Is Nothing) Then
                MyBase.Tables.Add(New ViewPassportDataTable(ds.Tables("ViewPassport")))
            End If
            If (Not (ds.Tables("LeaveType")) Is Nothing) Then
                MyBase.Tables.Add(New LeaveTypeDataTable(ds.Tables("LeaveType")))
            End If
            If (Not (ds.Tables("ViewAbsence")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAbsenceDataTable(ds.Tables("ViewAbsence")))
            End If
            If (Not (ds.Tables("ViewLeave")) Is Nothing) Then
                MyBase.Tables.Add(New ViewLeaveDataTable(ds.Tables("ViewLeave")))
            End If
            If (Not (ds.Tables("ViewLeave1")) Is Nothing) Then
                MyBase.Tables.Add(New ViewLeave1DataTable(ds.Tables("ViewLeave1")))
            End If
            If (Not (ds.Tables("Sponsors")) Is Nothing) Then
                MyBase.Tables.Add(New SponsorsDataTable(ds.Tables("Sponsors")))
            End If
            If (Not (ds.Tables("ViewSocial")) Is Nothing) Then
                MyBase.Tables.Add(New ViewSocialDataTable(ds.Tables("ViewSocial")))
            End If
            If (Not (ds.Tables("ViewFamily")) Is Nothing) Then
                MyBase.Tables.Add(New ViewFamilyDataTable(ds.Tables("ViewFamily")))
            End If
            If (Not (ds.Tables("View_ContractPromotion")) Is Nothing) Then
                MyBase.Tables.Add(New View_ContractPromotionDataTable(ds.Tables("View_ContractPromotion")))
            End If
            If (Not (ds.Tables("View_Contract_Passport")) Is Nothing) Then
                MyBase.Tables.Add(New View_Contract_PassportDataTable(ds.Tables("View_Contract_Passport")))
            End If
            If (Not (ds.Tables("View_EvaluationPer")) Is Nothing) Then
                MyBase.Tables.Add(New View_EvaluationPerDataTable(ds.Tables("View_EvaluationPer")))
            End If
            If (Not (ds.Tables("ViewEmployees")) Is Nothing) Then
                MyBase.Tables.Add(New ViewEmployeesDataTable(ds.Tables("ViewEmployees")))
            End If
            If (Not (ds.Tables("View_PermissionExit")) Is Nothing) Then
                MyBase.Tables.Add(New View_PermissionExitDataTable(ds.Tables("View_PermissionExit")))
            End If
            If (Not (ds.Tables("ViewDedctionDetials")) Is Nothing) Then
                MyBase.Tables.Add(New ViewDedctionDetialsDataTable(ds.Tables("ViewDedctionDetials")))
            End If
            If (Not (ds.Tables("ViewOpenBalanceLeave")) Is Nothing) Then
                MyBase.Tables.Add(New ViewOpenBalanceLeaveDataTable(ds.Tables("ViewOpenBalanceLeave")))
            End If
            If (Not (ds.Tables("Holidays")) Is Nothing) Then
                MyBase.Tables.Add(New HolidaysDataTable(ds.Tables("Holidays")))
            End If
            If (Not (ds.Tables("ViewAttan")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAttanDataTable(ds.Tables("ViewAttan")))
            End If
            If (Not (ds.Tables("ViewAutoAttendance")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAutoAttendanceDataTable(ds.Tables("ViewAutoAttendance")))
            End If
            If (Not (ds.Tables("ImageEmp")) Is Nothing) Then
                MyBase.Tables.Add(New ImageEmpDataTable(ds.Tables("ImageEmp")))
            End If
            If (Not (ds.Tables("EmployeesStats")) Is Nothing) Then
                MyBase.Tables.Add(New EmployeesStatsDataTable(ds.Tables("EmployeesStats")))
            End If
            If (Not (ds.Tables("ViewAttanSum")) Is Nothing) Then
                MyBase.Tables.Add(New ViewAttanSumDataTable(ds.Tables("ViewAttanSum")))
            End If
            If (Not (ds.Tables("ViewLoansInstallment")) Is Nothing) Then
                MyBase.Tables.Add(New ViewLoansInstallmentDataTable(ds.Tables("ViewLoansInstallment")))
            End If
            If (Not (ds.Tables("ViewPayrollTotal")) Is Nothing) Then
                MyBase.Tables.Add(New ViewPayrollTotalDataTable(ds.Tables("ViewPayrollTotal")))
            End If
            If (Not (ds.Tables("ViewIndexOfItems")) Is Nothing) Then
                MyBase.Tables.Add(New ViewIndexOfItemsDataTable(ds.Tables("ViewIndexOfItems")))
            End If
            If (Not (ds.Tables("ViewalesmanBalance")) Is Nothing) Then
                MyBase.Tables.Add(New ViewalesmanBalanceDataTable(ds.Tables("ViewalesmanBalance")))
            End If
            If (Not (ds.Tables("AttendensEmpl")) Is Nothing) Then
                MyBase.Tables.Add(New AttendensEmplDataTable(ds.Tables("AttendensEmpl")))
            End If
            If (Not (ds.Tables("tblEstmartJwazat")) Is Nothing) Then
                MyBase.Tables.Add(New tblEstmartJwazatDataTable(ds.Tables("tblEstmartJwazat")))
            End If
            If (Not (ds.Tables("MovementPay")) Is Nothing) Then
                MyBase.Tables.Add(New MovementPayDataTable(ds.Tables("MovementPay")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BranchsAndWarehouse() As BranchsAndWarehouseDataTable
        Get
            Return Me.tableBranchsAndWarehouse
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewCompanyData() As ViewCompanyDataDataTable
        Get
            Return Me.tableViewCompanyData
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewAllInvoice_InvoiceDetails() As ViewAllInvoice_InvoiceDetailsDataTable
        Get
            Return Me.tableViewAllInvoice_InvoiceDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewSumQuantityItems() As ViewSumQuantityItemsDataTable
        Get
            Return Me.tableViewSumQuantityItems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewSalesPriceItems() As ViewSalesPriceItemsDataTable
        Get
            Return Me.tableViewSalesPriceItems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewProfitItems() As ViewProfitItemsDataTable
        Get
            Return Me.tableViewProfitItems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewItemsRequiredQuantity() As ViewItemsRequiredQuantityDataTable
        Get
            Return Me.tableViewItemsRequiredQuantity
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewPrintCustomerProvider() As ViewPrintCustomerProviderDataTable
        Get
            Return Me.tableViewPrintCustomerProvider
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewPrintSalesmen() As ViewPrintSalesmenDataTable
        Get
            Return Me.tableViewPrintSalesmen
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UsersData() As UsersDataDataTable
        Get
            Return Me.tableUsersData
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewAllInvoice() As ViewAllInvoiceDataTable
        Get
            Return Me.tableViewAllInvoice
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewMainData() As ViewMainDataDataTable
        Get
            Return Me.tableViewMainData
        End Get
    End Property
    
End Class
