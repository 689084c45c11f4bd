Option Strict Off
Option Explicit On

Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewLoansInstallment() As ViewLoansInstallmentDataTable
        Get
            Return Me.tableViewLoansInstallment
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewPayrollTotal() As ViewPayrollTotalDataTable
        Get
            Return Me.tableViewPayrollTotal
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewIndexOfItems() As ViewIndexOfItemsDataTable
        Get
            Return Me.tableViewIndexOfItems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewalesmanBalance() As ViewalesmanBalanceDataTable
        Get
            Return Me.tableViewalesmanBalance
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AttendensEmpl() As AttendensEmplDataTable
        Get
            Return Me.tableAttendensEmpl
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblEstmartJwazat() As tblEstmartJwazatDataTable
        Get
            Return Me.tabletblEstmartJwazat
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MovementPay() As MovementPayDataTable
        Get
            Return Me.tableMovementPay
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DSReport = CType(MyBase.Clone,DSReport)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
