' Refreshes the typed-table fields of a report DataSet from the tables it actually holds. InitVars
' walks a fixed list of table names and looks each one up in the base Tables collection. It casts
' each table to its generated typed class and stores it in the matching field, named "table"
' followed by the table name. When asked, it then lets each table it found rebind its own fields
' through that table's InitVars. Last, it caches the one named relation from the base Relations
' collection. These fields only copy what Tables and Relations hold, so they go stale unless this
' runs again after those collections change.
Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' The attributes keep the debugger from stepping into this routine by default and tag it as
    ''' output of the typed DataSet generator.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' Looking up a name that Tables lacks gives Nothing, and CType of Nothing is Nothing, so
        ' the field is cleared rather than left pointing at an older table. If a table of that
        ' name exists but is not a BranchsAndWarehouseDataTable, CType raises
        ' InvalidCastException. Every field assigned later in this routine then keeps its previous
        ' value.
        Me.tableBranchsAndWarehouse = CType(MyBase.Tables("BranchsAndWarehouse"),BranchsAndWarehouseDataTable)
        ' The flag is tested inside each block, after the assignment, so every field is refreshed
        ' whatever its value. Only the per-table InitVars call depends on it.
        If (initTable = true) Then
            ' Without this guard, the InitVars call below would raise NullReferenceException
            ' whenever the name is missing from Tables. Example: a DataSet that holds "Items" but
            ' not "BranchsAndWarehouse" leaves tableBranchsAndWarehouse as Nothing and goes
            ' straight on to the next block.
            If (Not (Me.tableBranchsAndWarehouse) Is Nothing) Then
                ' Hands off to the typed table's own InitVars, so whatever that table caches about
                ' itself is refreshed against its current state.
                Me.tableBranchsAndWarehouse.InitVars
            End If
        End If
        ' No block reads another block's field, so their order does not change the result. A table
        ' added to the schema needs one more block of this shape, with a name string that matches
        ' the table's name in Tables.
        Me.tableViewCompanyData = CType(MyBase.Tables("ViewCompanyData"),ViewCompanyDataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewCompanyData) Is Nothing) Then
                ' Runs only for a ViewCompanyData table that is present and only when the caller
                ' asked for table-level refresh.
                Me.tableViewCompanyData.InitVars
            End If
        End If
        ' This and ViewAllInvoice further down are separate tables with separate fields, so
        ' refreshing one leaves the other untouched.
        Me.tableViewAllInvoice_InvoiceDetails = CType(MyBase.Tables("ViewAllInvoice_InvoiceDetails"),ViewAllInvoice_InvoiceDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAllInvoice_InvoiceDetails) Is Nothing) Then
                Me.tableViewAllInvoice_InvoiceDetails.InitVars
            End If
        End If
        ' Lookup is by the name string alone; the typed field is only as correct as the match
        ' between this string and the name the table carries in Tables.
        Me.tableViewSumQuantityItems = CType(MyBase.Tables("ViewSumQuantityItems"),ViewSumQuantityItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewSumQuantityItems) Is Nothing) Then
                Me.tableViewSumQuantityItems.InitVars
            End If
        End If
        ' Same lookup, cast and optional refresh for the ViewSalesPriceItems table.
        Me.tableViewSalesPriceItems = CType(MyBase.Tables("ViewSalesPriceItems"),ViewSalesPriceItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewSalesPriceItems) Is Nothing) Then
                Me.tableViewSalesPriceItems.InitVars
            End If
        End If
        ' Cast target is the generated ViewProfitItemsDataTable type, so a plain DataTable stored
        ' under this name would stop the routine here.
        Me.tableViewProfitItems = CType(MyBase.Tables("ViewProfitItems"),ViewProfitItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewProfitItems) Is Nothing) Then
                Me.tableViewProfitItems.InitVars
            End If
        End If
        Me.tableViewItemsRequiredQuantity = CType(MyBase.Tables("ViewItemsRequiredQuantity"),ViewItemsRequiredQuantityDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewItemsRequiredQuantity) Is Nothing) Then
                Me.tableViewItemsRequiredQuantity.InitVars
            End If
        End If
        ' Field is assigned even when initTable is False, so callers that only need the table
        ' reference still get an up-to-date one.
        Me.tableViewPrintCustomerProvider = CType(MyBase.Tables("ViewPrintCustomerProvider"),ViewPrintCustomerProviderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewPrintCustomerProvider) Is Nothing) Then
                Me.tableViewPrintCustomerProvider.InitVars
            End If
        End If
        Me.tableViewPrintSalesmen = CType(MyBase.Tables("ViewPrintSalesmen"),ViewPrintSalesmenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewPrintSalesmen) Is Nothing) Then
                Me.tableViewPrintSalesmen.InitVars
            End If
        End If
        ' UsersData follows the same pattern; a missing table leaves tableUsersData as Nothing
        ' without raising.
        Me.tableUsersData = CType(MyBase.Tables("UsersData"),UsersDataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUsersData) Is Nothing) Then
                Me.tableUsersData.InitVars
            End If
        End If
        ' Assigned separately from tableViewAllInvoice_InvoiceDetails above, even though the names
        ' share a prefix.
        Me.tableViewAllInvoice = CType(MyBase.Tables("ViewAllInvoice"),ViewAllInvoiceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAllInvoice) Is Nothing) Then
                Me.tableViewAllInvoice.InitVars
            End If
        End If
        Me.tableViewMainData = CType(MyBase.Tables("ViewMainData"),ViewMainDataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewMainData) Is Nothing) Then
                Me.tableViewMainData.InitVars
            End If
        End If
        Me.tableViewMovementsItems = CType(MyBase.Tables("ViewMovementsItems"),ViewMovementsItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewMovementsItems) Is Nothing) Then
                Me.tableViewMovementsItems.InitVars
            End If
        End If
        ' AccountBalance is one of the two tables the relation cached at the end is named after.
        ' That relation lookup does not read this field, so the two stay independent.
        Me.tableAccountBalance = CType(MyBase.Tables("AccountBalance"),AccountBalanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccountBalance) Is Nothing) Then
                Me.tableAccountBalance.InitVars
            End If
        End If
        ' TreeAccount is the other table named in the relation cached at the end. As with
        ' AccountBalance, clearing this field does not clear the relation field.
        Me.tableTreeAccount = CType(MyBase.Tables("TreeAccount"),TreeAccountDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTreeAccount) Is Nothing) Then
                Me.tableTreeAccount.InitVars
            End If
        End If
        Me.tableViewMovementsEntry = CType(MyBase.Tables("ViewMovementsEntry"),ViewMovementsEntryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewMovementsEntry) Is Nothing) Then
                Me.tableViewMovementsEntry.InitVars
            End If
        End If
        ' ViewAllVouchers_VouchersDetails and ViewAllVouchers, two blocks below, each get their
        ' own lookup.
        Me.tableViewAllVouchers_VouchersDetails = CType(MyBase.Tables("ViewAllVouchers_VouchersDetails"),ViewAllVouchers_VouchersDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAllVouchers_VouchersDetails) Is Nothing) Then
                Me.tableViewAllVouchers_VouchersDetails.InitVars
            End If
        End If
        Me.tableViewChartOfAccount = CType(MyBase.Tables("ViewChartOfAccount"),ViewChartOfAccountDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewChartOfAccount) Is Nothing) Then
                Me.tableViewChartOfAccount.InitVars
            End If
        End If
        Me.tableViewAllVouchers = CType(MyBase.Tables("ViewAllVouchers"),ViewAllVouchersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAllVouchers) Is Nothing) Then
                Me.tableViewAllVouchers.InitVars
            End If
        End If
        Me.tableViewDebitOrCredit = CType(MyBase.Tables("ViewDebitOrCredit"),ViewDebitOrCreditDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewDebitOrCredit) Is Nothing) Then
                Me.tableViewDebitOrCredit.InitVars
            End If
        End If
        Me.tableViewTradingAccount = CType(MyBase.Tables("ViewTradingAccount"),ViewTradingAccountDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewTradingAccount) Is Nothing) Then
                Me.tableViewTradingAccount.InitVars
            End If
        End If
        Me.tableViewDueDate = CType(MyBase.Tables("ViewDueDate"),ViewDueDateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewDueDate) Is Nothing) Then
                Me.tableViewDueDate.InitVars
            End If
        End If
        ' The string must match the table name exactly as the schema spells it; the field name
        ' repeats that spelling.
        Me.tableViewReivewBalance = CType(MyBase.Tables("ViewReivewBalance"),ViewReivewBalanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewReivewBalance) Is Nothing) Then
                Me.tableViewReivewBalance.InitVars
            End If
        End If
        Me.tableViewGaidEntry = CType(MyBase.Tables("ViewGaidEntry"),ViewGaidEntryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewGaidEntry) Is Nothing) Then
                Me.tableViewGaidEntry.InitVars
            End If
        End If
        Me.tableViewReconAndRecondetails = CType(MyBase.Tables("ViewReconAndRecondetails"),ViewReconAndRecondetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewReconAndRecondetails) Is Nothing) Then
                Me.tableViewReconAndRecondetails.InitVars
            End If
        End If
        ' MovementCash is refreshed the same way, and a failed cast here would leave the fields in
        ' all later blocks, plus the relation, unrefreshed.
        Me.tableMovementCash = CType(MyBase.Tables("MovementCash"),MovementCashDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMovementCash) Is Nothing) Then
                Me.tableMovementCash.InitVars
            End If
        End If
        ' InventoryOfCash1 and the InventoryOfChecks1 block below are separate tables, each with
        ' its own field and own null guard.
        Me.tableInventoryOfCash1 = CType(MyBase.Tables("InventoryOfCash1"),InventoryOfCash1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableInventoryOfCash1) Is Nothing) Then
                Me.tableInventoryOfCash1.InitVars
            End If
        End If
        Me.tableInventoryOfChecks1 = CType(MyBase.Tables("InventoryOfChecks1"),InventoryOfChecks1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableInventoryOfChecks1) Is Nothing) Then
                Me.tableInventoryOfChecks1.InitVars
            End If
        End If
        ' Items gets the same treatment as the view-named tables; the routine makes no distinction
        ' between them.
        Me.tableItems = CType(MyBase.Tables("Items"),ItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableItems) Is Nothing) Then
                Me.tableItems.InitVars
            End If
        End If
        Me.tableViewMovmentItems = CType(MyBase.Tables("ViewMovmentItems"),ViewMovmentItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewMovmentItems) Is Nothing) Then
                Me.tableViewMovmentItems.InitVars
            End If
        End If
        ' ViewBalanceCostCenter and ViewBalanceCostCenterDet below are looked up independently, so
        ' one can be present while the other is Nothing.
        Me.tableViewBalanceCostCenter = CType(MyBase.Tables("ViewBalanceCostCenter"),ViewBalanceCostCenterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewBalanceCostCenter) Is Nothing) Then
                Me.tableViewBalanceCostCenter.InitVars
            End If
        End If
        Me.tableViewBalanceCostCenterDet = CType(MyBase.Tables("ViewBalanceCostCenterDet"),ViewBalanceCostCenterDetDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewBalanceCostCenterDet) Is Nothing) Then
                Me.tableViewBalanceCostCenterDet.InitVars
            End If
        End If
        Me.tableViewChartOfAccountCustomer = CType(MyBase.Tables("ViewChartOfAccountCustomer"),ViewChartOfAccountCustomerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewChartOfAccountCustomer) Is Nothing) Then
                Me.tableViewChartOfAccountCustomer.InitVars
            End If
        End If
        Me.tableViewStatmentsBalance = CType(MyBase.Tables("ViewStatmentsBalance"),ViewStatmentsBalanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewStatmentsBalance) Is Nothing) Then
                Me.tableViewStatmentsBalance.InitVars
            End If
        End If
        Me.tableViewChartOfAccountEmp = CType(MyBase.Tables("ViewChartOfAccountEmp"),ViewChartOfAccountEmpDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewChartOfAccountEmp) Is Nothing) Then
                Me.tableViewChartOfAccountEmp.InitVars
            End If
        End If
        Me.tableSalesmanMovementSales = CType(MyBase.Tables("SalesmanMovementSales"),SalesmanMovementSalesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSalesmanMovementSales) Is Nothing) Then
                Me.tableSalesmanMovementSales.InitVars
            End If
        End If
        ' ViewPayroll here and ViewPayrollTotal near the end are distinct tables with distinct
        ' fields.
        Me.tableViewPayroll = CType(MyBase.Tables("ViewPayroll"),ViewPayrollDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewPayroll) Is Nothing) Then
                Me.tableViewPayroll.InitVars
            End If
        End If
        Me.tableViewContractEnd = CType(MyBase.Tables("ViewContractEnd"),ViewContractEndDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewContractEnd) Is Nothing) Then
                Me.tableViewContractEnd.InitVars
            End If
        End If
        Me.tableRecordsCompany = CType(MyBase.Tables("RecordsCompany"),RecordsCompanyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRecordsCompany) Is Nothing) Then
                Me.tableRecordsCompany.InitVars
            End If
        End If
        Me.tableViewOverTime = CType(MyBase.Tables("ViewOverTime"),ViewOverTimeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewOverTime) Is Nothing) Then
                Me.tableViewOverTime.InitVars
            End If
        End If
        Me.tableViewLoanDetials = CType(MyBase.Tables("ViewLoanDetials"),ViewLoanDetialsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewLoanDetials) Is Nothing) Then
                Me.tableViewLoanDetials.InitVars
            End If
        End If
        Me.tableViewBouns = CType(MyBase.Tables("ViewBouns"),ViewBounsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewBouns) Is Nothing) Then
                Me.tableViewBouns.InitVars
            End If
        End If
        Me.tableViewDeducation = CType(MyBase.Tables("ViewDeducation"),ViewDeducationDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewDeducation) Is Nothing) Then
                Me.tableViewDeducation.InitVars
            End If
        End If
        Me.tableViewOhda = CType(MyBase.Tables("ViewOhda"),ViewOhdaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewOhda) Is Nothing) Then
                Me.tableViewOhda.InitVars
            End If
        End If
        Me.tableViewTickets = CType(MyBase.Tables("ViewTickets"),ViewTicketsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewTickets) Is Nothing) Then
                Me.tableViewTickets.InitVars
            End If
        End If
        Me.tableViewSettlement = CType(MyBase.Tables("ViewSettlement"),ViewSettlementDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewSettlement) Is Nothing) Then
                Me.tableViewSettlement.InitVars
            End If
        End If
        Me.tableViewPromotion = CType(MyBase.Tables("ViewPromotion"),ViewPromotionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewPromotion) Is Nothing) Then
                Me.tableViewPromotion.InitVars
            End If
        End If
        Me.tableViewPromotionSalary = CType(MyBase.Tables("ViewPromotionSalary"),ViewPromotionSalaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewPromotionSalary) Is Nothing) Then
                Me.tableViewPromotionSalary.InitVars
            End If
        End If
        ' ViewContract has its own block, apart from the View_ContractPromotion and
        ' View_Contract_Passport blocks further down.
        Me.tableViewContract = CType(MyBase.Tables("ViewContract"),ViewContractDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewContract) Is Nothing) Then
                Me.tableViewContract.InitVars
            End If
        End If
        Me.tableViewSkills = CType(MyBase.Tables("ViewSkills"),ViewSkillsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewSkills) Is Nothing) Then
                Me.tableViewSkills.InitVars
            End If
        End If
        Me.tableViewLanguages = CType(MyBase.Tables("ViewLanguages"),ViewLanguagesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewLanguages) Is Nothing) Then
                Me.tableViewLanguages.InitVars
            End If
        End If
        Me.tableViewExperience = CType(MyBase.Tables("ViewExperience"),ViewExperienceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewExperience) Is Nothing) Then
                Me.tableViewExperience.InitVars
            End If
        End If
        Me.tableViewTraninig = CType(MyBase.Tables("ViewTraninig"),ViewTraninigDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewTraninig) Is Nothing) Then
                Me.tableViewTraninig.InitVars
            End If
        End If
        Me.tableViewAdministDecisions = CType(MyBase.Tables("ViewAdministDecisions"),ViewAdministDecisionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAdministDecisions) Is Nothing) Then
                Me.tableViewAdministDecisions.InitVars
            End If
        End If
        Me.tableViewPassport = CType(MyBase.Tables("ViewPassport"),ViewPassportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewPassport) Is Nothing) Then
                Me.tableViewPassport.InitVars
            End If
        End If
        ' LeaveType is refreshed like the rest; its InitVars runs only when initTable is True and
        ' the table exists.
        Me.tableLeaveType = CType(MyBase.Tables("LeaveType"),LeaveTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLeaveType) Is Nothing) Then
                Me.tableLeaveType.InitVars
            End If
        End If
        Me.tableViewAbsence = CType(MyBase.Tables("ViewAbsence"),ViewAbsenceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAbsence) Is Nothing) Then
                Me.tableViewAbsence.InitVars
            End If
        End If
        ' ViewLeave and ViewLeave1 below are two separate tables; each lookup and guard stands
        ' alone.
        Me.tableViewLeave = CType(MyBase.Tables("ViewLeave"),ViewLeaveDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewLeave) Is Nothing) Then
                Me.tableViewLeave.InitVars
            End If
        End If
        ' Field for the second leave table, kept apart from tableViewLeave.
        Me.tableViewLeave1 = CType(MyBase.Tables("ViewLeave1"),ViewLeave1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewLeave1) Is Nothing) Then
                Me.tableViewLeave1.InitVars
            End If
        End If
        Me.tableSponsors = CType(MyBase.Tables("Sponsors"),SponsorsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSponsors) Is Nothing) Then
                Me.tableSponsors.InitVars
            End If
        End If
        Me.tableViewSocial = CType(MyBase.Tables("ViewSocial"),ViewSocialDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewSocial) Is Nothing) Then
                Me.tableViewSocial.InitVars
            End If
        End If
        Me.tableViewFamily = CType(MyBase.Tables("ViewFamily"),ViewFamilyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewFamily) Is Nothing) Then
                Me.tableViewFamily.InitVars
            End If
        End If
        Me.tableView_ContractPromotion = CType(MyBase.Tables("View_ContractPromotion"),View_ContractPromotionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableView_ContractPromotion) Is Nothing) Then
                Me.tableView_ContractPromotion.InitVars
            End If
        End If
        Me.tableView_Contract_Passport = CType(MyBase.Tables("View_Contract_Passport"),View_Contract_PassportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableView_Contract_Passport) Is Nothing) Then
                Me.tableView_Contract_Passport.InitVars
            End If
        End If
        Me.tableView_EvaluationPer = CType(MyBase.Tables("View_EvaluationPer"),View_EvaluationPerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableView_EvaluationPer) Is Nothing) Then
                Me.tableView_EvaluationPer.InitVars
            End If
        End If
        ' ViewEmployees uses the same three steps: assign from Tables, test the flag, then guard
        ' against Nothing before calling InitVars.
        Me.tableViewEmployees = CType(MyBase.Tables("ViewEmployees"),ViewEmployeesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewEmployees) Is Nothing) Then
                Me.tableViewEmployees.InitVars
            End If
        End If
        Me.tableView_PermissionExit = CType(MyBase.Tables("View_PermissionExit"),View_PermissionExitDataTable)
        If (initTable = true) Then
            If (Not (Me.tableView_PermissionExit) Is Nothing) Then
                Me.tableView_PermissionExit.InitVars
            End If
        End If
        Me.tableViewDedctionDetials = CType(MyBase.Tables("ViewDedctionDetials"),ViewDedctionDetialsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewDedctionDetials) Is Nothing) Then
                Me.tableViewDedctionDetials.InitVars
            End If
        End If
        Me.tableViewOpenBalanceLeave = CType(MyBase.Tables("ViewOpenBalanceLeave"),ViewOpenBalanceLeaveDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewOpenBalanceLeave) Is Nothing) Then
                Me.tableViewOpenBalanceLeave.InitVars
            End If
        End If
        Me.tableHolidays = CType(MyBase.Tables("Holidays"),HolidaysDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHolidays) Is Nothing) Then
                Me.tableHolidays.InitVars
            End If
        End If
        Me.tableViewAttan = CType(MyBase.Tables("ViewAttan"),ViewAttanDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAttan) Is Nothing) Then
                Me.tableViewAttan.InitVars
            End If
        End If
        Me.tableViewAutoAttendance = CType(MyBase.Tables("ViewAutoAttendance"),ViewAutoAttendanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAutoAttendance) Is Nothing) Then
                Me.tableViewAutoAttendance.InitVars
            End If
        End If
        ' ImageEmp is refreshed exactly like the data views; nothing here depends on the column
        ' types inside the table.
        Me.tableImageEmp = CType(MyBase.Tables("ImageEmp"),ImageEmpDataTable)
        If (initTable = true) Then
            If (Not (Me.tableImageEmp) Is Nothing) Then
                Me.tableImageEmp.InitVars
            End If
        End If
        Me.tableEmployeesStats = CType(MyBase.Tables("EmployeesStats"),EmployeesStatsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEmployeesStats) Is Nothing) Then
                Me.tableEmployeesStats.InitVars
            End If
        End If
        ' ViewAttanSum is looked up separately from the ViewAttan block above.
        Me.tableViewAttanSum = CType(MyBase.Tables("ViewAttanSum"),ViewAttanSumDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewAttanSum) Is Nothing) Then
                Me.tableViewAttanSum.InitVars
            End If
        End If
        Me.tableViewLoansInstallment = CType(MyBase.Tables("ViewLoansInstallment"),ViewLoansInstallmentDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewLoansInstallment) Is Nothing) Then
                Me.tableViewLoansInstallment.InitVars
            End If
        End If
        Me.tableViewPayrollTotal = CType(MyBase.Tables("ViewPayrollTotal"),ViewPayrollTotalDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewPayrollTotal) Is Nothing) Then
                Me.tableViewPayrollTotal.InitVars
            End If
        End If
        Me.tableViewIndexOfItems = CType(MyBase.Tables("ViewIndexOfItems"),ViewIndexOfItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewIndexOfItems) Is Nothing) Then
                Me.tableViewIndexOfItems.InitVars
            End If
        End If
        Me.tableViewalesmanBalance = CType(MyBase.Tables("ViewalesmanBalance"),ViewalesmanBalanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewalesmanBalance) Is Nothing) Then
                Me.tableViewalesmanBalance.InitVars
            End If
        End If
        Me.tableAttendensEmpl = CType(MyBase.Tables("AttendensEmpl"),AttendensEmplDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAttendensEmpl) Is Nothing) Then
                Me.tableAttendensEmpl.InitVars
            End If
        End If
        ' The field name is "table" followed by the table's own name, which here already starts
        ' with "tbl", giving the doubled prefix.
        Me.tabletblEstmartJwazat = CType(MyBase.Tables("tblEstmartJwazat"),tblEstmartJwazatDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblEstmartJwazat) Is Nothing) Then
                Me.tabletblEstmartJwazat.InitVars
            End If
        End If
        ' MovementPay is the last table refreshed, so a failed cast here leaves only the relation
        ' field unrefreshed.
        Me.tableMovementPay = CType(MyBase.Tables("MovementPay"),MovementPayDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMovementPay) Is Nothing) Then
                Me.tableMovementPay.InitVars
            End If
        End If
        ' Runs whatever initTable is, after all the table blocks. Looking up a name that Relations
        ' lacks gives Nothing, so the field is cleared rather than an error raised.
        Me.relationFK_AccountBalance_TreeAccount = Me.Relations("FK_AccountBalance_TreeAccount")
    End Sub
    
End Class
