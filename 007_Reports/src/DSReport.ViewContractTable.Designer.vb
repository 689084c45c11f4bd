Option Strict Off
Option Explicit On

Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ViewContractDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViewContractRow)
        
        Private columnContractID As Global.System.Data.DataColumn
        
        Private columnContractStart As Global.System.Data.DataColumn
        
        Private columnContractEnd As Global.System.Data.DataColumn
        
        Private columnBasicSalary As Global.System.Data.DataColumn
        
        Private columnContractStatusNameA As Global.System.Data.DataColumn
        
        Private columnContractTypeNameA As Global.System.Data.DataColumn
        
        Private columnNet As Global.System.Data.DataColumn
        
        Private columnEmployeeCode As Global.System.Data.DataColumn
        
        Private columnEmployeeNameA As Global.System.Data.DataColumn
        
        Private columnContractType As Global.System.Data.DataColumn
        
        Private columnContractStatusID As Global.System.Data.DataColumn
        
        Private columnWorkingDays As Global.System.Data.DataColumn
        
        Private columnWorkingHours As Global.System.Data.DataColumn
        
        Private columnNoOfVacationDay As Global.System.Data.DataColumn
        
        Private columnNoOfTicket As Global.System.Data.DataColumn
        
        Private columnPayType As Global.System.Data.DataColumn
        
        Private columnHousingAllow As Global.System.Data.DataColumn
        
        Private columnTransAllow As Global.System.Data.DataColumn
        
        Private columnHealthInsurance As Global.System.Data.DataColumn
        
        Private columnOtherAllow As Global.System.Data.DataColumn
        
        Private columnTicketAmount As Global.System.Data.DataColumn
        
        Private columnEmployeeNameE As Global.System.Data.DataColumn
        
        Private columnContractType1 As Global.System.Data.DataColumn
        
        Private columnContractStatusID1 As Global.System.Data.DataColumn
        
        Private columnHireDate As Global.System.Data.DataColumn
        
        Private columnCountryID As Global.System.Data.DataColumn
        
        Private columnCConNameArb As Global.System.Data.DataColumn
        
        Private columnCConNameEng As Global.System.Data.DataColumn
        
        Private columnPassNo As Global.System.Data.DataColumn
        
        Private columnPassDate As Global.System.Data.DataColumn
        
        Private columnPassPlace As Global.System.Data.DataColumn
        
        Private columnIDNo As Global.System.Data.DataColumn
        
        Private columnIDDate As Global.System.Data.DataColumn
        
        Private columnIDPlace As Global.System.Data.DataColumn
        
        Private columnNameCom As Global.System.Data.DataColumn
        
        Private columnMangerCom As Global.System.Data.DataColumn
        
        Private columnIDCom As Global.System.Data.DataColumn
        
        Private columnDateCom As Global.System.Data.DataColumn
        
        Private columnSponsorAddress As Global.System.Data.DataColumn
        
        Private columnSponsorPhone As Global.System.Data.DataColumn
        
        Private columnSponsorName As Global.System.Data.DataColumn
        
        Private columnExpr1 As Global.System.Data.DataColumn
        
        Private columnPasswords As Global.System.Data.DataColumn
        
        Private columnGenderID As Global.System.Data.DataColumn
        
        Private columnDOBHI As Global.System.Data.DataColumn
        
        Private columnDOBGR As Global.System.Data.DataColumn
        
        Private columnBloodType As Global.System.Data.DataColumn
        
        Private columnQualification As Global.System.Data.DataColumn
        
        Private columnMajor As Global.System.Data.DataColumn
        
        Private columnNationality As Global.System.Data.DataColumn
        
        Private columnMaritalStatus As Global.System.Data.DataColumn
        
        Private columnReligionID As Global.System.Data.DataColumn
        
        Private columnPassportNo As Global.System.Data.DataColumn
        
        Private columnPassportExpires As Global.System.Data.DataColumn
        
        Private columnBankAccountNo As Global.System.Data.DataColumn
        
        Private columnSocialInsurance As Global.System.Data.DataColumn
        
        Private columnBankName As Global.System.Data.DataColumn
        
        Private columnDependents As Global.System.Data.DataColumn
        
        Private columnMedicalInsExpires As Global.System.Data.DataColumn
        
        Private columnMedicalInsurance As Global.System.Data.DataColumn
        
        Private columnDrivingLicExpires As Global.System.Data.DataColumn
        
        Private columnDrivingLicNo As Global.System.Data.DataColumn
        
        Private columnResidenceExpires As Global.System.Data.DataColumn
        
        Private columnResidenceNo As Global.System.Data.DataColumn
        
        Private columnNationalExpires As Global.System.Data.DataColumn
        
        Private columnNationalNo As Global.System.Data.DataColumn
        
        Private columnBWBrWaName As Global.System.Data.DataColumn
        
        Private columnJobNameE As Global.System.Data.DataColumn
        
        Private columnJobNameA As Global.System.Data.DataColumn
        
        Private columnBloodTypeName As Global.System.Data.DataColumn
        
        Private columnBloodTypeID As Global.System.Data.DataColumn
        
        Private columnAddressE As Global.System.Data.DataColumn
        
        Private columnAddressA As Global.System.Data.DataColumn
        
        Private columnPhone As Global.System.Data.DataColumn
        
        Private columnMobile As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnDepartmentNameE As Global.System.Data.DataColumn
        
        Private columnDepartmentNameA As Global.System.Data.DataColumn
        
        Private columnSocialnsuranceAmount As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViewContractRowChanging As ViewContractRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViewContractRowChanged As ViewContractRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViewContractRowDeleting As ViewContractRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViewContractRowDeleted As ViewContractRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddViewContractRow(ByVal row As ViewContractRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddViewContractRow( _
                    ByVal ContractID As Integer,  _
                    ByVal ContractStart As String,  _
                    ByVal ContractEnd As String,  _
                    ByVal BasicSalary As Double,  _
                    ByVal ContractStatusNameA As String,  _
                    ByVal ContractTypeNameA As String,  _
                    ByVal Net As Double,  _
                    ByVal EmployeeCode As String,  _
                    ByVal EmployeeNameA As String,  _
                    ByVal ContractType As String,  _
                    ByVal ContractStatusID As String,  _
                    ByVal WorkingDays As Integer,  _
                    ByVal WorkingHours As Integer,  _
                    ByVal NoOfVacationDay As Integer,  _
                    ByVal NoOfTicket As Integer,  _
                    ByVal PayType As Integer,  _
                    ByVal HousingAllow As Double,  _
                    ByVal TransAllow As Double,  _
                    ByVal HealthInsurance As Double,  _
                    ByVal OtherAllow As Double,  _
                    ByVal TicketAmount As Double,  _
                    ByVal EmployeeNameE As String,  _
                    ByVal ContractType1 As Integer,  _
                    ByVal ContractStatusID1 As Integer,  _
                    ByVal HireDate As String,  _
                    ByVal CountryID As Integer,  _
                    ByVal CConNameArb As String,  _
                    ByVal CConNameEng As String,  _
                    ByVal PassNo As String,  _
                    ByVal PassDate As String,  _
                    ByVal PassPlace As String,  _
                    ByVal IDNo As String,  _
                    ByVal IDDate As String,  _
                    ByVal IDPlace As String,  _
                    ByVal NameCom As String,  _
                    ByVal MangerCom As String,  _
                    ByVal IDCom As String,  _
                    ByVal DateCom As String,  _
                    ByVal SponsorAddress As String,  _
                    ByVal SponsorPhone As String,  _
                    ByVal SponsorName As String,  _
                    ByVal Expr1 As String,  _
                    ByVal Passwords As String,  _
                    ByVal GenderID As Integer,  _
                    ByVal DOBHI As String,  _
                    ByVal DOBGR As String,  _
                    ByVal BloodType As Integer,  _
                    ByVal Qualification As Integer,  _
                    ByVal Major As String,  _
                    ByVal Nationality As Integer,  _
                    ByVal MaritalStatus As Integer,  _
                    ByVal ReligionID As Integer,  _
                    ByVal PassportNo As String,  _
                    ByVal PassportExpires As String,  _
                    ByVal BankAccountNo As String,  _
                    ByVal SocialInsurance As String,  _
                    ByVal BankName As String,  _
                    ByVal Dependents As String,  _
                    ByVal MedicalInsExpires As String,  _
                    ByVal MedicalInsurance As String,  _
                    ByVal DrivingLicExpires As String,  _
                    ByVal DrivingLicNo As String,  _
                    ByVal ResidenceExpires As String,  _
                    ByVal ResidenceNo As String,  _
                    ByVal NationalExpires As String,  _
                    ByVal NationalNo As String,  _
                    ByVal BWBrWaName As String,  _
                    ByVal JobNameE As String,  _
                    ByVal JobNameA As String,  _
                    ByVal BloodTypeName As String,  _
                    ByVal BloodTypeID As String,  _
                    ByVal AddressE As String,  _
                    ByVal AddressA As String,  _
                    ByVal Phone As String,  _
                    ByVal Mobile As String,  _
                    ByVal Email As String,  _
                    ByVal DepartmentNameE As String,  _
                    ByVal DepartmentNameA As String,  _
                    ByVal SocialnsuranceAmount As Double) As ViewContractRow
            Dim rowViewContractRow As ViewContractRow = CType(Me.NewRow,ViewContractRow)
            Dim columnValuesArray() As Object = New Object() {ContractID, ContractStart, ContractEnd, BasicSalary, ContractStatusNameA, ContractTypeNameA, Net, EmployeeCode, EmployeeNameA, ContractType, ContractStatusID, WorkingDays, WorkingHours, NoOfVacationDay, NoOfTicket, PayType, HousingAllow, TransAllow, HealthInsurance, OtherAllow, TicketAmount, EmployeeNameE, ContractType1, ContractStatusID1, HireDate, CountryID, CConNameArb, CConNameEng, PassNo, PassDate, PassPlace, IDNo, IDDate, IDPlace, NameCom, MangerCom, IDCom, DateCom, SponsorAddress, SponsorPhone, SponsorName, Expr1, Passwords, GenderID, DOBHI, DOBGR, BloodType, Qualification, Major, Nationality, MaritalStatus, ReligionID, PassportNo, PassportExpires, BankAccountNo, SocialInsurance, BankName, Dependents, MedicalInsExpires, MedicalInsurance, DrivingLicExpires, DrivingLicNo, ResidenceExpires, ResidenceNo, NationalExpires, NationalNo, BWBrWaName, JobNameE, JobNameA, BloodTypeName, BloodTypeID, AddressE, AddressA, Phone, Mobile, Email, DepartmentNameE, DepartmentNameA, SocialnsuranceAmount}
            rowViewContractRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViewContractRow)
            Return rowViewContractRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByContractID(ByVal ContractID As Integer) As ViewContractRow
            Return CType(Me.Rows.Find(New Object() {ContractID}),ViewContractRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViewContractDataTable = CType(MyBase.Clone,ViewContractDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViewContractDataTable()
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
            Me.columnWorkingHours = MyBase.Columns("WorkingHours")
            Me.columnNoOfVacationDay = MyBase.Columns("NoOfVacationDay")
            Me.columnNoOfTicket = MyBase.Columns("NoOfTicket")
            Me.columnPayType = MyBase.Columns("PayType")
            Me.columnHousingAllow = MyBase.Columns("HousingAllow")
            Me.columnTransAllow = MyBase.Columns("TransAllow")
            Me.columnHealthInsurance = MyBase.Columns("HealthInsurance")
            Me.columnOtherAllow = MyBase.Columns("OtherAllow")
            Me.columnTicketAmount = MyBase.Columns("TicketAmount")
            Me.columnEmployeeNameE = MyBase.Columns("EmployeeNameE")
            Me.columnContractType1 = MyBase.Columns("ContractType1")
            Me.columnContractStatusID1 = MyBase.Columns("ContractStatusID1")
            Me.columnHireDate = MyBase.Columns("HireDate")
            Me.columnCountryID = MyBase.Columns("CountryID")
            Me.columnCConNameArb = MyBase.Columns("CConNameArb")
            Me.columnCConNameEng = MyBase.Columns("CConNameEng")
            Me.columnPassNo = MyBase.Columns("PassNo")
            Me.columnPassDate = MyBase.Columns("PassDate")
            Me.columnPassPlace = MyBase.Columns("PassPlace")
            Me.columnIDNo = MyBase.Columns("IDNo")
            Me.columnIDDate = MyBase.Columns("IDDate")
            Me.columnIDPlace = MyBase.Columns("IDPlace")
            Me.columnNameCom = MyBase.Columns("NameCom")
            Me.columnMangerCom = MyBase.Columns("MangerCom")
            Me.columnIDCom = MyBase.Columns("IDCom")
            Me.columnDateCom = MyBase.Columns("DateCom")
            Me.columnSponsorAddress = MyBase.Columns("SponsorAddress")
            Me.columnSponsorPhone = MyBase.Columns("SponsorPhone")
            Me.columnSponsorName = MyBase.Columns("SponsorName")
            Me.columnExpr1 = MyBase.Columns("Expr1")
            Me.columnPasswords = MyBase.Columns("Passwords")
            Me.columnGenderID = MyBase.Columns("GenderID")
            Me.columnDOBHI = MyBase.Columns("DOBHI")
            Me.columnDOBGR = MyBase.Columns("DOBGR")
            Me.columnBloodType = MyBase.Columns("BloodType")
            Me.columnQualification = MyBase.Columns("Qualification")
            Me.columnMajor = MyBase.Columns("Major")
            Me.columnNationality = MyBase.Columns("Nationality")
            Me.columnMaritalStatus = MyBase.Columns("MaritalStatus")
            Me.columnReligionID = MyBase.Columns("ReligionID")
            Me.columnPassportNo = MyBase.Columns("PassportNo")
            Me.columnPassportExpires = MyBase.Columns("PassportExpires")
            Me.columnBankAccountNo = MyBase.Columns("BankAccountNo")
            Me.columnSocialInsurance = MyBase.Columns("SocialInsurance")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnDependents = MyBase.Columns("Dependents")
            Me.columnMedicalInsExpires = MyBase.Columns("MedicalInsExpires")
            Me.columnMedicalInsurance = MyBase.Columns("MedicalInsurance")
            Me.columnDrivingLicExpires = MyBase.Columns("DrivingLicExpires")
            Me.columnDrivingLicNo = MyBase.Columns("DrivingLicNo")
            Me.columnResidenceExpires = MyBase.Columns("ResidenceExpires")
            Me.columnResidenceNo = MyBase.Columns("ResidenceNo")
            Me.columnNationalExpires = MyBase.Columns("NationalExpires")
            Me.columnNationalNo = MyBase.Columns("NationalNo")
            Me.columnBWBrWaName = MyBase.Columns("BWBrWaName")
            Me.columnJobNameE = MyBase.Columns("JobNameE")
            Me.columnJobNameA = MyBase.Columns("JobNameA")
            Me.columnBloodTypeName = MyBase.Columns("BloodTypeName")
            Me.columnBloodTypeID = MyBase.Columns("BloodTypeID")
            Me.columnAddressE = MyBase.Columns("AddressE")
            Me.columnAddressA = MyBase.Columns("AddressA")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnMobile = MyBase.Columns("Mobile")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnDepartmentNameE = MyBase.Columns("DepartmentNameE")
            Me.columnDepartmentNameA = MyBase.Columns("DepartmentNameA")
            Me.columnSocialnsuranceAmount = MyBase.Columns("SocialnsuranceAmount")
        End Sub
        
    End Class
    
End Class
