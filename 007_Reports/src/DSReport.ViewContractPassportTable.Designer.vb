Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class View_Contract_PassportDataTable
        Inherits Global.System.Data.TypedTableBase(Of View_Contract_PassportRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function AddView_Contract_PassportRow(ByVal ContractID As Integer, ByVal ContractStart As String, ByVal ContractEnd As String, ByVal BasicSalary As Double, ByVal ContractStatusNameA As String, ByVal ContractTypeNameA As String, ByVal Net As Double, ByVal EmployeeCode As String, ByVal EmployeeNameA As String, ByVal ContractType As Integer, ByVal ContractStatusID As Integer, ByVal WorkingDays As Integer, ByVal NoOfVacationDay As Integer, ByVal NoOfTicket As Integer, ByVal PayType As Integer, ByVal HousingAllow As Double, ByVal TransAllow As Double, ByVal HealthInsurance As Double, ByVal OtherAllow As Double, ByVal TicketAmount As Double, ByVal EmployeeNameE As String, ByVal HireDate As String, ByVal CountryID As Integer, ByVal CConNameArb As String, ByVal CConNameEng As String, ByVal DepartmentNameA As String, ByVal DepartmentNameE As String, ByVal Email As String, ByVal Mobile As String, ByVal Phone As String, ByVal AddressE As String, ByVal AddressA As String, ByVal BloodTypeID As String, ByVal BloodTypeName As String, ByVal JobNameA As String, ByVal JobNameE As String, ByVal BWBrWaName As String, ByVal NationalNo As String, ByVal NationalExpires As String, ByVal ResidenceNo As String, ByVal ResidenceExpires As String, ByVal DrivingLicNo As String, ByVal DrivingLicExpires As String, ByVal MedicalInsurance As String, ByVal MedicalInsExpires As String, ByVal BankName As String, ByVal SocialInsurance As String, ByVal BankAccountNo As String, ByVal PassportExpires As String, ByVal PassportNo As String, ByVal Dependents As String, ByVal MaritalStatus As Integer, ByVal Nationality As Integer, ByVal Major As String, ByVal Qualification As Integer, ByVal BloodType As Integer, ByVal ReligionID As Integer, ByVal DOBGR As String, ByVal DOBHI As String, ByVal GenderID As Integer, ByVal Passwords As String, ByVal SponsorName As String, ByVal SponsorPhone As String, ByVal SponsorAddress As String, ByVal Active As Integer, ByVal SocialnsuranceAmount As Double, ByVal CategoryID As Integer, ByVal CategoryNameA As String, ByVal CategoryNameE As String, ByVal PassportA As String, ByVal PassportE As String, ByVal IssuPassportDate As String, ByVal IssuCountry As String, ByVal Notes As String, ByVal StratNewDate As String, ByVal EndNewDate As String, ByVal Period As Integer, ByVal EndNewDateG As String, ByVal StratNewDateG As String, ByVal TypeID As Integer, ByVal StTypeNameA As String, ByVal GenderA As String, ByVal StTypeNameE As String, ByVal GenderE As String, ByVal MaritalStatusNameA As String, ByVal MaritalStatusNameE As String, ByVal LeaveNo As String, ByVal WorkingHours As Double) As View_Contract_PassportRow
            Dim rowView_Contract_PassportRow As View_Contract_PassportRow = CType(Me.NewRow,View_Contract_PassportRow)
            Dim columnValuesArray() As Object = New Object() {ContractID, ContractStart, ContractEnd, BasicSalary, ContractStatusNameA, ContractTypeNameA, Net, EmployeeCode, EmployeeNameA, ContractType, ContractStatusID, WorkingDays, NoOfVacationDay, NoOfTicket, PayType, HousingAllow, TransAllow, HealthInsurance, OtherAllow, TicketAmount, EmployeeNameE, HireDate, CountryID, CConNameArb, CConNameEng, DepartmentNameA, DepartmentNameE, Email, Mobile, Phone, AddressE, AddressA, BloodTypeID, BloodTypeName, JobNameA, JobNameE, BWBrWaName, NationalNo, NationalExpires, ResidenceNo, ResidenceExpires, DrivingLicNo, DrivingLicExpires, MedicalInsurance, MedicalInsExpires, BankName, SocialInsurance, BankAccountNo, PassportExpires, PassportNo, Dependents, MaritalStatus, Nationality, Major, Qualification, BloodType, ReligionID, DOBGR, DOBHI, GenderID, Passwords, SponsorName, SponsorPhone, SponsorAddress, Active, SocialnsuranceAmount, CategoryID, CategoryNameA, CategoryNameE, PassportA, PassportE, IssuPassportDate, IssuCountry, Notes, StratNewDate, EndNewDate, Period, EndNewDateG, StratNewDateG, TypeID, StTypeNameA, GenderA, StTypeNameE, GenderE, MaritalStatusNameA, MaritalStatusNameE, LeaveNo, WorkingHours}
            rowView_Contract_PassportRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowView_Contract_PassportRow)
            Return rowView_Contract_PassportRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As View_Contract_PassportDataTable = CType(MyBase.Clone,View_Contract_PassportDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New View_Contract_PassportDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnContractID = MyBase.Columns("ContractID")
            Me.columnContractStart = MyBase.Columns("ContractStart")
            Me.columnContractEnd = MyBase.Columns("ContractEnd")
            Me.columnBasicSalary = MyBase.Columns("BasicSalary")
            Me.columnContractStatusNameA = MyBase.Columns("ContractStatusNameA")
            Me.columnContractTypeNameA = MyBase.Columns("ContractTypeNameA")
            Me.columnNet = MyBase.Columns("Net")
            Me.columnEmployeeCode = MyBase.Columns("EmployeeCode")
            Me.columnEmployeeNameA = MyBase.Columns("EmployeeNameA")
            Me.columnContractType = MyBase.Columns("ContractType")
            Me.columnContractStatusID = MyBase.Columns("ContractStatusID")
            Me.columnWorkingDays = MyBase.Columns("WorkingDays")
            Me.columnNoOfVacationDay = MyBase.Columns("NoOfVacationDay")
            Me.columnNoOfTicket = MyBase.Columns("NoOfTicket")
            Me.columnPayType = MyBase.Columns("PayType")
            Me.columnHousingAllow = MyBase.Columns("HousingAllow")
            Me.columnTransAllow = MyBase.Columns("TransAllow")
            Me.columnHealthInsurance = MyBase.Columns("HealthInsurance")
            Me.columnOtherAllow = MyBase.Columns("OtherAllow")
            Me.columnTicketAmount = MyBase.Columns("TicketAmount")
            Me.columnEmployeeNameE = MyBase.Columns("EmployeeNameE")
            Me.columnHireDate = MyBase.Columns("HireDate")
            Me.columnCountryID = MyBase.Columns("CountryID")
            Me.columnCConNameArb = MyBase.Columns("CConNameArb")
            Me.columnCConNameEng = MyBase.Columns("CConNameEng")
            Me.columnDepartmentNameA = MyBase.Columns("DepartmentNameA")
            Me.columnDepartmentNameE = MyBase.Columns("DepartmentNameE")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnMobile = MyBase.Columns("Mobile")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnAddressE = MyBase.Columns("AddressE")
            Me.columnAddressA = MyBase.Columns("AddressA")
            Me.columnBloodTypeID = MyBase.Columns("BloodTypeID")
            Me.columnBloodTypeName = MyBase.Columns("BloodTypeName")
            Me.columnJobNameA = MyBase.Columns("JobNameA")
            Me.columnJobNameE = MyBase.Columns("JobNameE")
            Me.columnBWBrWaName = MyBase.Columns("BWBrWaName")
            Me.columnNationalNo = MyBase.Columns("NationalNo")
            Me.columnNationalExpires = MyBase.Columns("NationalExpires")
            Me.columnResidenceNo = MyBase.Columns("ResidenceNo")
            Me.columnResidenceExpires = MyBase.Columns("ResidenceExpires")
            Me.columnDrivingLicNo = MyBase.Columns("DrivingLicNo")
            Me.columnDrivingLicExpires = MyBase.Columns("DrivingLicExpires")
            Me.columnMedicalInsurance = MyBase.Columns("MedicalInsurance")
            Me.columnMedicalInsExpires = MyBase.Columns("MedicalInsExpires")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnSocialInsurance = MyBase.Columns("SocialInsurance")
            Me.columnBankAccountNo = MyBase.Columns("BankAccountNo")
            Me.columnPassportExpires = MyBase.Columns("PassportExpires")
            Me.columnPassportNo = MyBase.Columns("PassportNo")
            Me.columnDependents = MyBase.Columns("Dependents")
            Me.columnMaritalStatus = MyBase.Columns("MaritalStatus")
            Me.columnNationality = MyBase.Columns("Nationality")
            Me.columnMajor = MyBase.Columns("Major")
            Me.columnQualification = MyBase.Columns("Qualification")
            Me.columnBloodType = MyBase.Columns("BloodType")
            Me.columnReligionID = MyBase.Columns("ReligionID")
            Me.columnDOBGR = MyBase.Columns("DOBGR")
            Me.columnDOBHI = MyBase.Columns("DOBHI")
            Me.columnGenderID = MyBase.Columns("GenderID")
            Me.columnPasswords = MyBase.Columns("Passwords")
            Me.columnSponsorName = MyBase.Columns("SponsorName")
            Me.columnSponsorPhone = MyBase.Columns("SponsorPhone")
            Me.columnSponsorAddress = MyBase.Columns("SponsorAddress")
            Me.columnActive = MyBase.Columns("Active")
            Me.columnSocialnsuranceAmount = MyBase.Columns("SocialnsuranceAmount")
            Me.columnCategoryID = MyBase.Columns("CategoryID")
            Me.columnCategoryNameA = MyBase.Columns("CategoryNameA")
            Me.columnCategoryNameE = MyBase.Columns("CategoryNameE")
            Me.columnPassportA = MyBase.Columns("PassportA")
            Me.columnPassportE = MyBase.Columns("PassportE")
            Me.columnIssuPassportDate = MyBase.Columns("IssuPassportDate")
            Me.columnIssuCountry = MyBase.Columns("IssuCountry")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnStratNewDate = MyBase.Columns("StratNewDate")
            Me.columnEndNewDate = MyBase.Columns("EndNewDate")
            Me.columnPeriod = MyBase.Columns("Period")
            Me.columnEndNewDateG = MyBase.Columns("EndNewDateG")
            Me.columnStratNewDateG = MyBase.Columns("StratNewDateG")
            Me.columnTypeID = MyBase.Columns("TypeID")
            Me.columnStTypeNameA = MyBase.Columns("StTypeNameA")
            Me.columnGenderA = MyBase.Columns("GenderA")
            Me.columnStTypeNameE = MyBase.Columns("StTypeNameE")
            Me.columnGenderE = MyBase.Columns("GenderE")
            Me.columnMaritalStatusNameA = MyBase.Columns("MaritalStatusNameA")
            Me.columnMaritalStatusNameE = MyBase.Columns("MaritalStatusNameE")
            Me.columnLeaveNo = MyBase.Columns("LeaveNo")
            Me.columnWorkingHours = MyBase.Columns("WorkingHours")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnContractID = New Global.System.Data.DataColumn("ContractID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContractID)
            Me.columnContractStart = New Global.System.Data.DataColumn("ContractStart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContractStart)
            Me.columnContractEnd = New Global.System.Data.DataColumn("ContractEnd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContractEnd)
            Me.columnBasicSalary = New Global.System.Data.DataColumn("BasicSalary", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasicSalary)
            Me.columnContractStatusNameA = New Global.System.Data.DataColumn("ContractStatusNameA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContractStatusNameA)
            Me.columnContractTypeNameA = New Global.System.Data.DataColumn("ContractTypeNameA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContractTypeNameA)
            Me.columnNet = New Global.System.Data.DataColumn("Net", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNet)
            Me.columnEmployeeCode = New Global.System.Data.DataColumn("EmployeeCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeCode)
            Me.columnEmployeeNameA = New Global.System.Data.DataColumn("EmployeeNameA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeNameA)
            Me.columnContractType = New Global.System.Data.DataColumn("ContractType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContractType)
            Me.columnContractStatusID = New Global.System.Data.DataColumn("ContractStatusID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContractStatusID)
            Me.columnWorkingDays = New Global.System.Data.DataColumn("WorkingDays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkingDays)
            Me.columnNoOfVacationDay = New Global.System.Data.DataColumn("NoOfVacationDay", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoOfVacationDay)
            Me.columnNoOfTicket = New Global.System.Data.DataColumn("NoOfTicket", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoOfTicket)
            Me.columnPayType = New Global.System.Data.DataColumn("PayType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayType)
            Me.columnHousingAllow = New Global.System.Data.DataColumn("HousingAllow", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHousingAllow)
            Me.columnTransAllow = New Global.System.Data.DataColumn("TransAllow", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransAllow)
            Me.columnHealthInsurance = New Global.System.Data.DataColumn("HealthInsurance", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHealthInsurance)
            Me.columnOtherAllow = New Global.System.Data.DataColumn("OtherAllow", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherAllow)
            Me.columnTicketAmount = New Global.System.Data.DataColumn("TicketAmount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTicketAmount)
            Me.columnEmployeeNameE = New Global.System.Data.DataColumn("EmployeeNameE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeNameE)
            Me.columnHireDate = New Global.System.Data.DataColumn("HireDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHireDate)
            Me.columnCountryID = New Global.System.Data.DataColumn("CountryID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountryID)
            Me.columnCConNameArb = New Global.System.Data.DataColumn("CConNameArb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCConNameArb)
            Me.columnCConNameEng = New Global.System.Data.DataColumn("CConNameEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCConNameEng)
            Me.columnDepartmentNameA = New Global.System.Data.DataColumn("DepartmentNameA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartmentNameA)
            Me.columnDepartmentNameE = New Global.System.Data.DataColumn("DepartmentNameE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartmentNameE)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnMobile = New Global.System.Data.DataColumn("Mobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobile)
            Me.columnPhone = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone)
            Me.columnAddressE = New Global.System.Data.DataColumn("AddressE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddressE)
            Me.columnAddressA = New Global.System.Data.DataColumn("AddressA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddressA)
            Me.columnBloodTypeID = New Global.System.Data.DataColumn("BloodTypeID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBloodTypeID)
            Me.columnBloodTypeName = New Global.System.Data.DataColumn("BloodTypeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBloodTypeName)
            Me.columnJobNameA = New Global.System.Data.DataColumn("JobNameA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobNameA)
            Me.columnJobNameE = New Global.System.Data.DataColumn("JobNameE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobNameE)
            Me.columnBWBrWaName = New Global.System.Data.DataColumn("BWBrWaName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBWBrWaName)
            Me.columnNationalNo = New Global.System.Data.DataColumn("NationalNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNationalNo)
            Me.columnNationalExpires = New Global.System.Data.DataColumn("NationalExpires", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNationalExpires)
            Me.columnResidenceNo = New Global.System.Data.DataColumn("ResidenceNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResidenceNo)
            Me.columnResidenceExpires = New Global.System.Data.DataColumn("ResidenceExpires", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResidenceExpires)
            Me.columnDrivingLicNo = New Global.System.Data.DataColumn("DrivingLicNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDrivingLicNo)
            Me.columnDrivingLicExpires = New Global.System.Data.DataColumn("DrivingLicExpires", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDrivingLicExpires)
            Me.columnMedicalInsurance = New Global.System.Data.DataColumn("MedicalInsurance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedicalInsurance)
            Me.columnMedicalInsExpires = New Global.System.Data.DataColumn("MedicalInsExpires", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedicalInsExpires)
            Me.columnBankName = New Global.System.Data.DataColumn("BankName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankName)
            Me.columnSocialInsurance = New Global.System.Data.DataColumn("SocialInsurance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSocialInsurance)
            Me.columnBankAccountNo = New Global.System.Data.DataColumn("BankAccountNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankAccountNo)
            Me.columnPassportExpires = New Global.System.Data.DataColumn("PassportExpires", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassportExpires)
            Me.columnPassportNo = New Global.System.Data.DataColumn("PassportNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassportNo)
            Me.columnDependents = New Global.System.Data.DataColumn("Dependents", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDependents)
            Me.columnMaritalStatus = New Global.System.Data.DataColumn("MaritalStatus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaritalStatus)
            Me.columnNationality = New Global.System.Data.DataColumn("Nationality", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNationality)
            Me.columnMajor = New Global.System.Data.DataColumn("Major", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMajor)
            Me.columnQualification = New Global.System.Data.DataColumn("Qualification", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQualification)
            Me.columnBloodType = New Global.System.Data.DataColumn("BloodType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBloodType)
            Me.columnReligionID = New Global.System.Data.DataColumn("ReligionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReligionID)
            Me.columnDOBGR = New Global.System.Data.DataColumn("DOBGR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOBGR)
            Me.columnDOBHI = New Global.System.Data.DataColumn("DOBHI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOBHI)
            Me.columnGenderID = New Global.System.Data.DataColumn("GenderID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenderID)
            Me.columnPasswords = New Global.System.Data.DataColumn("Passwords", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPasswords)
            Me.columnSponsorName = New Global.System.Data.DataColumn("SponsorName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSponsorName)
            Me.columnSponsorPhone = New Global.System.Data.DataColumn("SponsorPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSponsorPhone)
            Me.columnSponsorAddress = New Global.System.Data.DataColumn("SponsorAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSponsorAddress)
            Me.columnActive = New Global.System.Data.DataColumn("Active", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActive)
            Me.columnSocialnsuranceAmount = New Global.System.Data.DataColumn("SocialnsuranceAmount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSocialnsuranceAmount)
            Me.columnCategoryID = New Global.System.Data.DataColumn("CategoryID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategoryID)
            Me.columnCategoryNameA = New Global.System.Data.DataColumn("CategoryNameA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategoryNameA)
            Me.columnCategoryNameE = New Global.System.Data.DataColumn("CategoryNameE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategoryNameE)
            Me.columnPassportA = New Global.System.Data.DataColumn("PassportA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassportA)
            Me.columnPassportE = New Global.System.Data.DataColumn("PassportE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassportE)
            Me.columnIssuPassportDate = New Global.System.Data.DataColumn("IssuPassportDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIssuPassportDate)
            Me.columnIssuCountry = New Global.System.Data.DataColumn("IssuCountry", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIssuCountry)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnStratNewDate = New Global.System.Data.DataColumn("StratNewDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStratNewDate)
            Me.columnEndNewDate = New Global.System.Data.DataColumn("EndNewDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndNewDate)
            Me.columnPeriod = New Global.System.Data.DataColumn("Period", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeriod)
            Me.columnEndNewDateG = New Global.System.Data.DataColumn("EndNewDateG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndNewDateG)
            Me.columnStratNewDateG = New Global.System.Data.DataColumn("StratNewDateG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStratNewDateG)
            Me.columnTypeID = New Global.System.Data.DataColumn("TypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeID)
            Me.columnStTypeNameA = New Global.System.Data.DataColumn("StTypeNameA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStTypeNameA)
            Me.columnGenderA = New Global.System.Data.DataColumn("GenderA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenderA)
            Me.columnStTypeNameE = New Global.System.Data.DataColumn("StTypeNameE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStTypeNameE)
            Me.columnGenderE = New Global.System.Data.DataColumn("GenderE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenderE)
            Me.columnMaritalStatusNameA = New Global.System.Data.DataColumn("MaritalStatusNameA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaritalStatusNameA)
            Me.columnMaritalStatusNameE = New Global.System.Data.DataColumn("MaritalStatusNameE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaritalStatusNameE)
            Me.columnLeaveNo = New Global.System.Data.DataColumn("LeaveNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeaveNo)
            Me.columnWorkingHours = New Global.System.Data.DataColumn("WorkingHours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkingHours)
            Me.columnContractID.AllowDBNull = false
            Me.columnContractStart.MaxLength = 50
            Me.columnContractEnd.MaxLength = 50
            Me.columnContractStatusNameA.MaxLength = 100
            Me.columnContractTypeNameA.MaxLength = 100
            Me.columnEmployeeCode.AllowDBNull = false
            Me.columnEmployeeCode.MaxLength = 50
            Me.columnEmployeeNameA.MaxLength = 100
            Me.columnEmployeeNameE.MaxLength = 100
            Me.columnHireDate.MaxLength = 50
            Me.columnCConNameArb.MaxLength = 30
            Me.columnCConNameEng.MaxLength = 30
            Me.columnDepartmentNameA.MaxLength = 100
            Me.columnDepartmentNameE.MaxLength = 100
            Me.columnEmail.MaxLength = 50
            Me.columnMobile.MaxLength = 50
            Me.columnPhone.MaxLength = 50
            Me.columnAddressE.MaxLength = 100
            Me.columnAddressA.MaxLength = 100
            Me.columnBloodTypeID.MaxLength = 50
            Me.columnBloodTypeName.MaxLength = 50
            Me.columnJobNameA.MaxLength = 100
            Me.columnJobNameE.MaxLength = 100
            Me.columnBWBrWaName.MaxLength = 100
            Me.columnNationalNo.MaxLength = 50
            Me.columnNationalExpires.MaxLength = 50
            Me.columnResidenceNo.MaxLength = 50
            Me.columnResidenceExpires.MaxLength = 50
            Me.columnDrivingLicNo.MaxLength = 50
            Me.columnDrivingLicExpires.MaxLength = 50
            Me.columnMedicalInsurance.MaxLength = 50
            Me.columnMedicalInsExpires.MaxLength = 50
            Me.columnBankName.MaxLength = 50
            Me.columnSocialInsurance.MaxLength = 50
            Me.columnBankAccountNo.MaxLength = 50
            Me.columnPassportExpires.MaxLength = 50
            Me.columnPassportNo.MaxLength = 50
            Me.columnDependents.MaxLength = 50
            Me.columnMajor.MaxLength = 50
            Me.columnDOBGR.MaxLength = 50
            Me.columnDOBHI.MaxLength = 50
            Me.columnPasswords.MaxLength = 30
            Me.columnSponsorName.MaxLength = 100
            Me.columnSponsorPhone.MaxLength = 50
            Me.columnSponsorAddress.MaxLength = 100
            Me.columnActive.ReadOnly = true
            Me.columnCategoryNameA.MaxLength = 50
            Me.columnCategoryNameE.MaxLength = 50
            Me.columnPassportA.MaxLength = 50
            Me.columnPassportE.MaxLength = 50
            Me.columnIssuPassportDate.MaxLength = 50
            Me.columnIssuCountry.MaxLength = 50
            Me.columnNotes.MaxLength = 100
            Me.columnStratNewDate.MaxLength = 50
            Me.columnEndNewDate.MaxLength = 50
            Me.columnEndNewDateG.MaxLength = 50
            Me.columnStratNewDateG.MaxLength = 50
            Me.columnStTypeNameA.MaxLength = 50
            Me.columnGenderA.MaxLength = 50
            Me.columnStTypeNameE.MaxLength = 50
            Me.columnGenderE.MaxLength = 50
            Me.columnMaritalStatusNameA.MaxLength = 100
            Me.columnMaritalStatusNameE.MaxLength = 100
            Me.columnLeaveNo.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewView_Contract_PassportRow() As View_Contract_PassportRow
            Return CType(Me.NewRow,View_Contract_PassportRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New View_Contract_PassportRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(View_Contract_PassportRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent View_Contract_PassportRowChanged(Me, New View_Contract_PassportRowChangeEvent(CType(e.Row,View_Contract_PassportRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent View_Contract_PassportRowChanging(Me, New View_Contract_PassportRowChangeEvent(CType(e.Row,View_Contract_PassportRow), e.Action))
        End Sub
        
    End Class
    
End Class
