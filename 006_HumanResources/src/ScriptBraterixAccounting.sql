-- System
CREATE TABLE dbo.BranchsAndWarehouse (BWCode int NOT NULL PRIMARY KEY, BWBrWaName nvarchar(100) NULL, BWBrWaNameEng nvarchar(100) NULL, BWType int NOT NULL DEFAULT 0, BWAddress nvarchar(250) NULL, BWPhone nvarchar(50) NULL, BWFax nvarchar(50) NULL, BWImage image NULL)
GO
CREATE TABLE dbo.UsersData (UserID int NOT NULL PRIMARY KEY, UserName nvarchar(100) NOT NULL, Password nvarchar(250) NULL, TypeUser int NOT NULL DEFAULT 1, NoActive bit NOT NULL DEFAULT 0, EmployeeCode nvarchar(50) NULL)
GO
CREATE TABLE dbo.UserDataPermissionHR (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, UserID int NOT NULL, BranchID int NOT NULL, PermssisonString nvarchar(2000) NULL)
GO
CREATE TABLE dbo.UsersLogin (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, UserID int NOT NULL, BranchID int NULL, ServerName nvarchar(100) NULL, StatsUser int NOT NULL DEFAULT 0, DateLogin nvarchar(50) NULL, TimeLogin nvarchar(50) NULL)
GO
CREATE TABLE dbo.AllTransUser (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, DateCreate nvarchar(50) NULL, TimeCreate nvarchar(50) NULL, UserID int NULL, DisForm ntext NULL, TypeForm int NULL, NameButton int NULL, BranchID int NULL, Status bit NULL, [No] nvarchar(50) NULL, AllBranch nvarchar(50) NULL)
GO
CREATE TABLE dbo.TasksMessages (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, UserID int NOT NULL, FromUserID int NULL, TaskDate nvarchar(50) NULL, TaskText ntext NULL, ReadTask bit NOT NULL DEFAULT 0)
GO
CREATE TABLE dbo.FinancialYear (FinancialID int NOT NULL PRIMARY KEY, FinancialName nvarchar(100) NULL, BeginingFYGr nvarchar(50) NULL, EndingFYGr nvarchar(50) NULL, BeginingFYHi nvarchar(50) NULL, EndingFYHi nvarchar(50) NULL, Status bit NOT NULL DEFAULT 0, Archive bit NOT NULL DEFAULT 0)
GO
CREATE TABLE dbo.CompanyInformation (CompanyCode int NOT NULL PRIMARY KEY, CINameArb nvarchar(200) NULL, CINameEng nvarchar(200) NULL, CIAddressArb nvarchar(250) NULL, CIAddressEng nvarchar(250) NULL, Phone nvarchar(50) NULL, Fax nvarchar(50) NULL, Emails nvarchar(100) NULL, PBox nvarchar(50) NULL, CountryID int NULL, CityID int NULL, CIImage image NULL)
GO
CREATE TABLE dbo.SettingSystemHR (ID int NOT NULL PRIMARY KEY, TypeCalendarNo int NOT NULL DEFAULT 0, ShowIcons bit NOT NULL DEFAULT 1, BackupPath nvarchar(250) NULL, CeateBackupExitP bit NOT NULL DEFAULT 0, BackupPathDoc nvarchar(250) NULL, PrintNameC bit NOT NULL DEFAULT 1, AramPossPortCh bit NOT NULL DEFAULT 1, AramPossPortDay int NOT NULL DEFAULT 30, AramConCh bit NOT NULL DEFAULT 1, AramConDay int NOT NULL DEFAULT 30, AramDocumentCh bit NOT NULL DEFAULT 1, AramDocumentDay int NOT NULL DEFAULT 30, AramOhdCh bit NOT NULL DEFAULT 1, AramDocumentOhda int NOT NULL DEFAULT 30, AramLeaveCh bit NOT NULL DEFAULT 1, AramLeaveDay int NOT NULL DEFAULT 7, LeaveYears float NULL, LeaveFiveYear float NULL, BounsYears float NULL, BounsDays float NULL, BounsFiveYear float NULL, ChkBouns int NOT NULL DEFAULT 0, ChAbsent int NOT NULL DEFAULT 0, DayMoType int NOT NULL DEFAULT 1, OpenPeriodOne float NOT NULL DEFAULT 2, OpenPeriodTwo float NOT NULL DEFAULT 2, ClosePeriodOne float NOT NULL DEFAULT 2, ClosePeriodTwo float NOT NULL DEFAULT 2)
GO
CREATE TABLE dbo.SettingSystem (ID int NOT NULL PRIMARY KEY, ChCostCenter bit NOT NULL DEFAULT 0, GaidOnly bit NOT NULL DEFAULT 0)
GO
CREATE TABLE dbo.SMSSettings (ID int NOT NULL PRIMARY KEY, TypeID int NOT NULL DEFAULT 0, SenderName nvarchar(100) NULL, UserName nvarchar(100) NULL, Password nvarchar(250) NULL)
GO
CREATE TABLE dbo.EmailSettings (ID int NOT NULL PRIMARY KEY, SenderName nvarchar(100) NULL, UserName nvarchar(100) NULL, Password nvarchar(250) NULL, SmtpServer nvarchar(100) NULL, SmtpPort int NULL)
GO
CREATE TABLE dbo.LogoHR (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, ImageHo image NULL)
GO
CREATE TABLE dbo.MainDataDefault (MDDCode int NOT NULL PRIMARY KEY, MDDName nvarchar(100) NULL, MDDNameEng nvarchar(100) NULL, MDDFrmValue int NOT NULL, MDDValueNo int NULL)
GO
CREATE TABLE dbo.MainData (MDCode int NOT NULL PRIMARY KEY, MDCodeID int NULL, MBranchID int NULL, MName nvarchar(100) NULL, MNameEng nvarchar(100) NULL, MNotes ntext NULL, MFrmValue int NOT NULL, MAccID nvarchar(50) NULL, PerNo int NULL)
GO
-- Lookups
CREATE TABLE dbo.Country (CountryID int NOT NULL PRIMARY KEY, CConNameArb nvarchar(100) NULL, CConNameEng nvarchar(100) NULL)
GO
CREATE TABLE dbo.Cities (CityID int NOT NULL PRIMARY KEY, CountryID int NULL, CityNameArb nvarchar(100) NULL, CityNameEng nvarchar(100) NULL)
GO
CREATE TABLE dbo.Departments (DepartmentID int NOT NULL PRIMARY KEY, DepartmentNameA nvarchar(100) NULL, DepartmentNameE nvarchar(100) NULL)
GO
CREATE TABLE dbo.Job (JobID nvarchar(50) NOT NULL PRIMARY KEY, JobNameA nvarchar(100) NULL, JobNameE nvarchar(100) NULL)
GO
CREATE TABLE dbo.EmployeeCategory (CategoryID int NOT NULL PRIMARY KEY, CategoryNameA nvarchar(100) NULL, CategoryNameE nvarchar(100) NULL, Description nvarchar(100) NULL)
GO
CREATE TABLE dbo.EmpStatus (StTypeID int NOT NULL PRIMARY KEY, StTypeNameA nvarchar(50) NULL, StTypeNameE nvarchar(50) NULL, Active int NOT NULL DEFAULT 0)
GO
CREATE TABLE dbo.Gender (GenderID int NOT NULL PRIMARY KEY, GenderA nvarchar(50) NULL, GenderE nvarchar(50) NULL)
GO
CREATE TABLE dbo.MaritalStatus (MaritalStatusID int NOT NULL PRIMARY KEY, MaritalStatusNameA nvarchar(100) NULL, MaritalStatusNameE nvarchar(100) NULL)
GO
CREATE TABLE dbo.Religion (ReligionID int NOT NULL PRIMARY KEY, ReligionNameA nvarchar(100) NULL, ReligionNameE nvarchar(100) NULL)
GO
CREATE TABLE dbo.BloodType (BloodTypeID int NOT NULL PRIMARY KEY, BloodTypeName nvarchar(50) NULL)
GO
CREATE TABLE dbo.Qualifications (QualificationID int NOT NULL PRIMARY KEY, QualificationNameA nvarchar(100) NULL, QualificationNameE nvarchar(100) NULL)
GO
CREATE TABLE dbo.Professions (IDProfessions int NOT NULL PRIMARY KEY, NameProfessionsA nvarchar(100) NULL, NameProfessionsE nvarchar(100) NULL)
GO
CREATE TABLE dbo.Languages (LanguageID int NOT NULL PRIMARY KEY, LanguageNameA nvarchar(100) NULL, LanguageNameE nvarchar(100) NULL)
GO
CREATE TABLE dbo.SkillLevel (SkillLevelID int NOT NULL PRIMARY KEY, SkillLevelNameA nvarchar(100) NULL, SkillLevelNameE nvarchar(100) NULL)
GO
CREATE TABLE dbo.PassportType (ID int NOT NULL PRIMARY KEY, PassportA nvarchar(50) NULL, PassportE nvarchar(50) NULL)
GO
CREATE TABLE dbo.LeaveType (LeaveTypeID int NOT NULL PRIMARY KEY, LeaveTypeNameAr nvarchar(100) NULL, LeaveTypeNameEn nvarchar(100) NULL, ChLeaveYear bit NOT NULL DEFAULT 0)
GO
CREATE TABLE dbo.LeaveDays (DayValue int NOT NULL PRIMARY KEY, DayNameA nvarchar(50) NULL, DayNameE nvarchar(50) NULL, Status bit NOT NULL DEFAULT 0)
GO
CREATE TABLE dbo.Holidays (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, HolidayNameA nvarchar(100) NULL, HolidayNameE nvarchar(100) NULL, StartDate nvarchar(50) NULL, EndDate nvarchar(50) NULL)
GO
CREATE TABLE dbo.BankData (BankID int NOT NULL PRIMARY KEY, BankName nvarchar(50) NULL, BankNameEng nvarchar(50) NULL)
GO
CREATE TABLE dbo.ContractStatus (ContractStatusID int NOT NULL PRIMARY KEY, ContractStatusNameA nvarchar(100) NULL, ContractStatusNameE nvarchar(100) NULL)
GO
CREATE TABLE dbo.ContractType (ContractTypeID int NOT NULL PRIMARY KEY, ContractTypeNameA nvarchar(100) NULL, ContractTypeNameE nvarchar(100) NULL)
GO
CREATE TABLE dbo.BonusTypes (BonusTypeID int NOT NULL PRIMARY KEY, BonusTypeNameA nvarchar(100) NULL, BonusTypeNameE nvarchar(100) NULL)
GO
CREATE TABLE dbo.DeductionType (DeductionTypeID int NOT NULL PRIMARY KEY, DeductionTypeNameA nvarchar(100) NULL, DeductionTypeNameE nvarchar(100) NULL)
GO
CREATE TABLE dbo.TypeOhda (OhdaTypeID int NOT NULL PRIMARY KEY, OhdaTypeNameA nvarchar(50) NULL, OhdaTypeNameE nvarchar(100) NULL)
GO
CREATE TABLE dbo.Evaluation (EvaluationID int NOT NULL PRIMARY KEY, EvNameArb nvarchar(50) NULL, EvNameEng nvarchar(50) NULL, EvDegree int NULL)
GO
CREATE TABLE dbo.DegreesData (ID int NOT NULL PRIMARY KEY, DegreeNo float NULL, Type int NOT NULL DEFAULT 1)
GO
CREATE TABLE dbo.Sponsors (SID int IDENTITY(1,1) NOT NULL PRIMARY KEY, SNo nvarchar(50) NOT NULL, SName nvarchar(100) NULL, SPhone nvarchar(50) NULL, SFax nvarchar(50) NULL, SAddress nvarchar(250) NULL, SType int NULL, RNo nvarchar(50) NULL, RNo1 nvarchar(50) NULL, IussR nvarchar(50) NULL, IussR1 nvarchar(50) NULL, DateIuss nvarchar(50) NULL, DateIuss1 nvarchar(50) NULL, DateExpired nvarchar(50) NULL, DateExpired1 nvarchar(50) NULL, Notes ntext NULL)
GO
-- Accounts
CREATE TABLE dbo.TreeAccount (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, AccID int NOT NULL, AccName nvarchar(100) NULL, AccNameEng nvarchar(100) NULL, MainFinalAccount int NULL, MaxBalance money NULL, MainAccountNo int NULL, AccPeriod nvarchar(50) NULL, MainOrSub int NULL, LevelAccount int NULL, JoinCostCenter bit NULL, TaxNo nvarchar(50) NULL)
GO
CREATE TABLE dbo.AccountBalance (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, AccID nvarchar(50) NOT NULL, FinancialID int NOT NULL, BranchID int NOT NULL, StartDebit money NULL, StartCredit money NULL, BalanceDebit money NULL, BalanceCredit money NULL, MainAccountNo nvarchar(50) NULL, VirualBalance money NULL)
GO
CREATE TABLE dbo.MainAccCompanyHR (MACID int NOT NULL PRIMARY KEY, AccountValue int NOT NULL, NameValue nvarchar(100) NULL, NameValueEng nvarchar(100) NULL, AccountID int NULL)
GO
CREATE TABLE dbo.MoveGaid (MoveID int NOT NULL PRIMARY KEY, MoveCode int NULL, BranchID int NULL, TimeGa nvarchar(50) NULL, DateGr nvarchar(50) NULL, MoveGaidType int NULL, Done bit NULL, UserID int NULL, DebitGaid money NULL, CreditGaid money NULL, FinancialID int NULL, DateHi nvarchar(50) NULL)
GO
CREATE TABLE dbo.MoveGaidDetails (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, MovementID int NOT NULL, AccID nvarchar(50) NULL, DocNo nvarchar(50) NULL, DateGr nvarchar(50) NULL, Details ntext NULL, DebitLocal money NULL, CreditLocal money NULL, GaneralType int NULL, DateHi nvarchar(50) NULL, CostCenterID int NULL)
GO
CREATE TABLE dbo.ProviderCustomers (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, AccID nvarchar(50) NULL, BranchID int NULL, FrmValueCust int NULL)
GO
CREATE TABLE dbo.SalesManInfo (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, SalesManCode int NULL, BranchID int NULL)
GO
CREATE TABLE dbo.AllInvoices (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, FrmValue int NULL, BranchID int NULL)
GO
CREATE TABLE dbo.AllVouchers (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, FrmValueVoucher int NULL, BranchID int NULL)
GO
CREATE TABLE dbo.Currency (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY)
GO
CREATE TABLE dbo.FxiedAssets (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, BranchID int NULL)
GO
CREATE TABLE dbo.Items (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, ItemID nvarchar(50) NOT NULL, MDCodeGroup int NULL, MDCodeUnit int NULL, ItemName nvarchar(100) NULL, FactoryNo nvarchar(50) NULL, OtherData ntext NULL, Barcode ntext NULL, Images image NULL, BarcodeValue int NULL, PriceSales money NULL, PriceCost money NULL, PriceAverage money NULL, Location ntext NULL, RequestQuantity int NULL, RequestPoint int NULL, ProfitSales int NULL, ShowItemNoBar bit NULL, ShowItemNameBar bit NULL)
GO
-- Employees
CREATE TABLE dbo.EmployeesDetails (EmployeeID int IDENTITY(1,1) NOT NULL, EmployeeCode nvarchar(50) NOT NULL PRIMARY KEY, EmployeeNameA nvarchar(100) NULL, EmployeeNameE nvarchar(100) NULL, BranchID int NULL, DepartmentID int NULL, JobID nvarchar(50) NULL, JobDescription nvarchar(250) NULL, CategoryID int NULL, Manager nvarchar(50) NULL, HireDate nvarchar(50) NULL, Status int NULL, GenderID int NULL, DOBHI nvarchar(50) NULL, DOBGR nvarchar(50) NULL, ReligionID int NULL, BloodType int NULL, Qualification int NULL, Major nvarchar(100) NULL, Nationality int NULL, MaritalStatus int NULL, Dependents nvarchar(100) NULL, AddressA nvarchar(100) NULL, AddressE nvarchar(100) NULL, Phone nvarchar(50) NULL, Mobile nvarchar(50) NULL, Email nvarchar(50) NULL, SponsorName nvarchar(50) NULL, SponsorPhone nvarchar(50) NULL, SponsorAddress nvarchar(100) NULL, ProfessionsID int NULL, ResidenceNo nvarchar(50) NULL, ResidenceExpires nvarchar(50) NULL, PassportNo nvarchar(50) NULL, PassportExpires nvarchar(50) NULL, NationalNo nvarchar(50) NULL, NationalExpires nvarchar(50) NULL, DrivingLicNo nvarchar(50) NULL, DrivingLicExpires nvarchar(50) NULL, MedicalInsurance nvarchar(50) NULL, MedicalInsExpires nvarchar(50) NULL, SocialInsurance nvarchar(50) NULL, EmpImage image NULL, ChType bit NOT NULL DEFAULT 0, BankName int NULL, BankAccountNo nvarchar(50) NULL, AccID nvarchar(50) NULL DEFAULT '0', AccIDDe nvarchar(50) NULL DEFAULT '0', AccIDE nvarchar(50) NULL DEFAULT '0', AccIDO nvarchar(50) NULL DEFAULT '0', AccIDL nvarchar(50) NULL DEFAULT '0', CostCenterID int NULL DEFAULT 0, Passwords nvarchar(20) NULL, PermissionString nvarchar(500) NULL)
GO
CREATE TABLE dbo.EmployeesDetailsFamily (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NOT NULL, EmployeeNameA nvarchar(100) NULL, EmployeeNameE nvarchar(100) NULL, GenderID int NULL, DOBHI nvarchar(50) NULL, DOBGR nvarchar(50) NULL, ReligionID int NULL, BloodType int NULL, Qualification int NULL, FamilyEmp nvarchar(50) NULL, Nationality int NULL, MaritalStatus int NULL, Dependents nvarchar(100) NULL, PassportNo nvarchar(50) NULL, PassportExpires nvarchar(50) NULL, PassportStart nvarchar(50) NULL, PassportPlace nvarchar(50) NULL, IdntityNo nvarchar(50) NULL, IdntityExpires nvarchar(50) NULL, IdntityStart nvarchar(50) NULL, IdntityPlace nvarchar(50) NULL, Mobile nvarchar(50) NULL, Email nvarchar(50) NULL, BranchID int NULL, Status int NULL)
GO
CREATE TABLE dbo.Experience (ExperienceID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NOT NULL, StartDate nvarchar(50) NULL, EndDate nvarchar(50) NULL, WorkInCompany nvarchar(50) NULL, CompanyName nvarchar(100) NULL, ExitCompany nvarchar(50) NULL, BasicSalary float NULL, JobDiscription nvarchar(100) NULL, CityID int NULL, CountryID int NULL, DepartmentID int NULL)
GO
CREATE TABLE dbo.Training (TrainID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NOT NULL, StartDate nvarchar(50) NULL, EndDate nvarchar(50) NULL, WorkInCompany nvarchar(50) NULL, TrainName nvarchar(100) NULL, TrainDiscription nvarchar(250) NULL, CityID int NULL, CountryID int NULL)
GO
CREATE TABLE dbo.EmpLang (EmpLangID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NOT NULL, LanguageID int NULL, LangSkillLevelID int NULL, LangYearsOfExperience float NULL, LangLastUsed nvarchar(50) NULL)
GO
CREATE TABLE dbo.Skills (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NOT NULL, Skill nvarchar(100) NULL, SkillLevelID int NULL, YearsOfExperience float NULL, LastUsed nvarchar(50) NULL)
GO
CREATE TABLE dbo.Documents (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NULL, DocumentPath nvarchar(500) NULL, DocumentName nvarchar(250) NULL, Remarks nvarchar(500) NULL, DocumentDate nvarchar(50) NULL, DocumenLoaction nvarchar(250) NULL, DocumentImages image NULL)
GO
CREATE TABLE dbo.PassportData (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, PassportNo nvarchar(50) NULL, EmployeeCode nvarchar(50) NOT NULL, IssuPassportDate nvarchar(50) NULL, IssuCountry nvarchar(50) NULL, Notes nvarchar(100) NULL, TypeID int NULL, StratNewDate nvarchar(50) NULL, EndNewDate nvarchar(50) NULL, Period int NULL, StratNewDateG nvarchar(50) NULL, EndNewDateG nvarchar(50) NULL, AmountVist float NULL, AmountRenwal float NULL)
GO
CREATE TABLE dbo.RecordsCompany (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, RecordNo nvarchar(50) NULL, TypeRecord nvarchar(50) NULL, PlaceRecord nvarchar(50) NULL, Notes nvarchar(100) NULL, StratNewDate nvarchar(50) NULL, EndNewDate nvarchar(50) NULL, StratNewDateG nvarchar(50) NULL, EndNewDateG nvarchar(50) NULL)
GO
CREATE TABLE dbo.CarsData (NoID int NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NULL, LicenseDate nvarchar(50) NULL, PlantNo nvarchar(50) NULL, SturchNo nvarchar(100) NULL, TypeCar nvarchar(50) NULL, ColorCar nvarchar(50) NULL, ModelCar int NULL, Owner nvarchar(100) NULL, StratFDate nvarchar(50) NULL, EndFDate nvarchar(50) NULL, StratFDateG nvarchar(50) NULL, EndFDateG nvarchar(50) NULL, InsAmount float NULL, InsCompany nvarchar(100) NULL, StratIDate nvarchar(50) NULL, EndIDate nvarchar(50) NULL, StratIDateG nvarchar(50) NULL, EndIDateG nvarchar(50) NULL)
GO
CREATE TABLE dbo.OthersForms (ID int NOT NULL PRIMARY KEY, Address nvarchar(100) NULL, Notes ntext NULL, DateIn nvarchar(50) NULL, UserID int NULL, PathFile ntext NULL, BranchID int NULL)
GO
CREATE TABLE dbo.EmployeeCosting (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, ContractID int NULL, EmployeeCode nvarchar(50) NULL, TypeDocument int NULL, DateType nvarchar(50) NULL, AmountMonth float NULL, AmountMonthDay float NULL, DateYear nvarchar(50) NULL)
GO
-- Contracts and pay
CREATE TABLE dbo.Contracts (ContractID int NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NOT NULL, ContractType int NULL, ContractStatusID int NULL, ContractStart nvarchar(50) NULL, ContractEnd nvarchar(50) NULL, WorkingDays int NULL, WorkingHours float NULL, NoOfVacationDay int NULL, NoOfTicket int NULL, PayType int NULL, BasicSalary float NULL, HousingAllow float NULL, TransAllow float NULL, HealthInsurance float NULL, OtherAllow float NULL, TicketAmount float NULL, Net float NULL, SocialnsuranceAmount float NULL)
GO
CREATE TABLE dbo.PromotionSalary (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, OrderNo int NULL, EmployeeCode nvarchar(50) NOT NULL, OrderDate nvarchar(50) NULL, BasicSalary float NULL, HousingAllow float NULL, TransAllow float NULL, HealthInsurance float NULL, OtherAllow float NULL, SocialnsuranceAmount float NULL, NoOfTicket int NULL, NoOfVacationDay int NULL, Net float NULL, Notes nvarchar(250) NULL, TicketAmount float NULL)
GO
CREATE TABLE dbo.PromotionJob (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, OrderNo int NULL, EmployeeCode nvarchar(50) NOT NULL, OrderDate nvarchar(50) NULL, DepartmentID int NULL, JobID nvarchar(50) NULL, CategoryID int NULL, OldDepartmentID int NULL, OldJobID nvarchar(50) NULL, OldCategoryID int NULL, Notes nvarchar(250) NULL)
GO
CREATE TABLE dbo.PayRoll (PayRollID int NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NOT NULL, PayRollDate nvarchar(50) NULL, Days float NULL, BasicSalary float NULL, HousingAllow float NULL, TransAllow float NULL, HealthInsurance float NULL, OtherAllow float NULL, BonusAmount float NULL, TotalOverTime float NULL, AllowanceLeave float NULL, TotalDeduction float NULL, AbesnAmount float NULL, Loan float NULL, Socialinsurance float NULL, OpenBalance float NULL, TotalPay float NULL, PaymentType int NULL, BankID int NULL, Notes ntext NULL)
GO
CREATE TABLE dbo.SettlementEmp (SettID int IDENTITY(1,1) NOT NULL PRIMARY KEY, SettNo int NOT NULL, EmployeeCode nvarchar(50) NOT NULL, SettDate nvarchar(50) NULL, BasicSalary float NULL, HousingAllow float NULL, TransAllow float NULL, BonusAmount float NULL, TotalOverTime float NULL, TotalDeduction float NULL, Loan float NULL, TotalPay float NULL, TotalOverTimeHours float NULL, TotalDeductionDay float NULL, PaymentType int NULL, CheckNo nvarchar(50) NULL, CheckDate nvarchar(50) NULL, BankID int NULL, Notes ntext NULL, OtherAllow float NULL, HealthInsurance float NULL, AbesnAmount float NULL, OpenBalance float NULL, SetAmount float NULL, SetLeveAmount float NULL, TickAmount float NULL, HospAmount float NULL, DayNoLe float NULL, DayNoRemain float NULL, DayS float NULL, TypeSett int NULL, DateStartLeave nvarchar(50) NULL, DaysLeave float NULL, DateStartSett nvarchar(50) NULL, DaysSett float NULL, PeriodNote ntext NULL, AmountOther float NULL, Socialinsurance float NULL, Done bit NOT NULL DEFAULT 0)
GO
CREATE TABLE dbo.LoansForms (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, LoanOrderNo int NOT NULL, EmployeeCode nvarchar(50) NOT NULL, LoanOrderDate nvarchar(50) NULL, InstallmentAmount money NULL, InstallmentIn int NULL, FromMonth nvarchar(50) NULL, AccFundID nvarchar(50) NULL, CostCenterID int NULL, Note nvarchar(250) NULL, Done bit NOT NULL DEFAULT 0)
GO
CREATE TABLE dbo.LoansDetails (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, IDLoan int NULL, EmployeeCode nvarchar(50) NOT NULL, FromMonth nvarchar(50) NULL, InstallmentAmount money NULL, PaymentAm money NULL, RemainAm money NULL)
GO
CREATE TABLE dbo.Deduction (DisOrderNo int NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NOT NULL, DisOrderDate nvarchar(50) NULL, FromMonth nvarchar(50) NULL, InstallmentAmount money NULL, Note nvarchar(100) NULL, InstallmentIn float NULL, ChPaymentSalar bit NULL, DeductionType int NULL)
GO
CREATE TABLE dbo.DeductionDetails (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NOT NULL, FromMonth nvarchar(50) NULL, InstallmentAmount money NULL, PaymentAm money NULL, RemainAm money NULL, IDDis int NULL, DisOrderNo AS IDDis)
GO
CREATE TABLE dbo.DeductionOrder (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, DeductionOrderNo int NULL, EmployeeCode nvarchar(50) NOT NULL, DeductionOrderDate nvarchar(50) NULL, DeductionForDate nvarchar(50) NULL, DeductionType int NULL, DeductionDays float NULL, DeductionAmount float NULL, Note nvarchar(250) NULL)
GO
CREATE TABLE dbo.BonusOrder (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, BonusOrderNo int NULL, EmployeeCode nvarchar(50) NOT NULL, BonusOrderDate nvarchar(50) NULL, AddBounsDate nvarchar(50) NULL, BonusTypeID int NULL, BonusAmount float NULL, CostCenterID int NULL, Note nvarchar(250) NULL)
GO
CREATE TABLE dbo.OverTimeOrder (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, OverTimeOrderNo int NULL, EmployeeCode nvarchar(50) NOT NULL, OverTimeOrderDate nvarchar(50) NULL, AddOverDate nvarchar(50) NULL, OverTimeHours float NULL, OverTimeAmount float NULL, AccFundID nvarchar(50) NULL, Note nvarchar(250) NULL)
GO
CREATE TABLE dbo.OhdaOrder (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, OhdaOrderNo int NULL, EmployeeCode nvarchar(50) NOT NULL, OhdaOrderDate nvarchar(50) NULL, TypeOhdaID int NULL, OhdaAmount float NULL, AccFundID nvarchar(50) NULL, CostCenterID int NULL, ReDate nvarchar(50) NULL, RetOhdaDone bit NOT NULL DEFAULT 0, Notes nvarchar(250) NULL)
GO
CREATE TABLE dbo.Tickets (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, TicOrderNo int NULL, EmployeeCode nvarchar(50) NOT NULL, TicOrderDate nvarchar(50) NULL, TicNo float NULL, TicAmount float NULL, CostCenterID int NULL, Note nvarchar(250) NULL)
GO
CREATE TABLE dbo.AdministrativeDecisions (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, DecisionsNo int NULL, EmployeeCode nvarchar(50) NOT NULL, DecisionsDate nvarchar(50) NULL, Decisions ntext NULL, Notes nvarchar(250) NULL)
GO
CREATE TABLE dbo.EvaluationEmployees (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, PerID int NOT NULL, EvaluationID int NULL, EmpDegree int NULL, PerDate nvarchar(50) NULL, EmployeeCode nvarchar(50) NULL, ManagerCode nvarchar(50) NULL, InstallType int NULL, NotesDep nvarchar(250) NULL, NotesManager nvarchar(250) NULL)
GO
-- Leave and attendance
CREATE TABLE dbo.LeaveOrder (LeaveOrderNo int NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NOT NULL, LeaveOrderDate nvarchar(50) NULL, TypeLeaveID int NULL, LeaveStart nvarchar(50) NULL, LeaveEnd nvarchar(50) NULL, LAddress nvarchar(100) NULL, Mobile nvarchar(50) NULL, Note nvarchar(100) NULL, LeaveDone bit NOT NULL DEFAULT 0, CountDayLeave float NULL, RetLeaveDone bit NOT NULL DEFAULT 0, ReDate nvarchar(50) NULL, ChPayment bit NOT NULL DEFAULT 0, TypePaymentID int NULL, Amount float NULL, DateAddPayment nvarchar(50) NULL, CountDayLeaveWork float NULL)
GO
CREATE TABLE dbo.OpenBalanceLeave (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NOT NULL, OpenDate nvarchar(50) NULL, OpenLeave float NULL)
GO
CREATE TABLE dbo.PermissionExit (PermissionOrderNo int NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NOT NULL, PermissionOrderDate nvarchar(50) NULL, PermissionType int NULL, FromTime nvarchar(50) NULL, ToTime nvarchar(50) NULL, NoMinutes float NULL, PermissionDone bit NOT NULL DEFAULT 0, Note nvarchar(250) NULL)
GO
CREATE TABLE dbo.AbsenceOrder (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NOT NULL, AbsenceOrderStartDate nvarchar(50) NULL, AbsenceOrderEndDate nvarchar(50) NULL, AbsenceAmount float NULL, Note nvarchar(100) NULL, ReDate nvarchar(50) NULL, CountAbsentNo float NULL, TypeID int NULL)
GO
CREATE TABLE dbo.EmployessPeriod (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NOT NULL, PeriodNo int NOT NULL, DayID int NOT NULL, FromTime nvarchar(50) NULL, ToTime nvarchar(50) NULL, FromTime24 float NULL, ToTime24 float NULL, MuLeat int NULL, AveAbsen float NULL)
GO
CREATE TABLE dbo.AttendanceEmployessAutomated (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmployeeCode nvarchar(50) NOT NULL, DateInsert nvarchar(20) NULL, TimeInsert nvarchar(20) NULL, Type int NULL, Done bit NOT NULL DEFAULT 0, DayID int NULL)
GO
CREATE TABLE dbo.AttendanceEmployessPeriod (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, FromTime nvarchar(50) NULL, ToTime nvarchar(50) NULL, Hourse float NULL, EmployeeCode nvarchar(50) NOT NULL, PeriodNo int NULL, DepartmentID nvarchar(50) NULL, Notes ntext NULL, DateInsert nvarchar(20) NULL, TimeInsert nvarchar(20) NULL, TypePeriod int NULL, TypeAtten int NULL, AveLeat float NULL, MuLeat int NULL)
GO
-- Views
CREATE VIEW dbo.ViewEmployees AS
SELECT e.EmployeeID, e.EmployeeCode, e.EmployeeNameA, e.EmployeeNameE, e.BranchID, bw.BWCode, bw.BWBrWaName, e.DepartmentID, d.DepartmentNameA, d.DepartmentNameE, e.JobID, j.JobNameA, j.JobNameE, e.JobDescription, e.CategoryID, cat.CategoryNameA, cat.CategoryNameE, e.Manager, e.HireDate, e.Status, st.StTypeNameA, st.StTypeNameE, ISNULL(st.Active, 0) AS Active, e.GenderID, g.GenderA, g.GenderE, e.DOBGR, e.DOBHI, e.ReligionID, r.ReligionNameA, r.ReligionNameE, e.BloodType, bt.BloodTypeID, bt.BloodTypeName, e.Qualification, q.QualificationNameA, q.QualificationNameE, e.Major, e.Nationality, c.CountryID, c.CConNameArb, c.CConNameEng, e.MaritalStatus, m.MaritalStatusNameA, m.MaritalStatusNameE, e.Dependents, e.AddressA, e.AddressE, e.Phone, e.Mobile, e.Email, e.SponsorName, e.SponsorName AS SponsorNameID, e.SponsorPhone, e.SponsorAddress, sp.SName, sp.SAddress, sp.SPhone, sp.SFax, sp.SType, e.ProfessionsID, p.NameProfessionsA, p.NameProfessionsE, e.ResidenceNo, e.ResidenceExpires, e.PassportNo, e.PassportExpires, e.NationalNo, e.NationalExpires, e.DrivingLicNo, e.DrivingLicExpires, e.MedicalInsurance, e.MedicalInsExpires, e.SocialInsurance, e.BankName, bk.BankName AS BankNameA, e.BankAccountNo, e.AccID, e.AccIDDe, e.AccIDE, e.AccIDO, e.AccIDL, e.CostCenterID, e.ChType, e.Passwords, e.PermissionString, e.EmpImage, CAST(0 AS bit) AS S
FROM dbo.EmployeesDetails e
LEFT JOIN dbo.BranchsAndWarehouse bw ON bw.BWCode = e.BranchID
LEFT JOIN dbo.Departments d ON d.DepartmentID = e.DepartmentID
LEFT JOIN dbo.Job j ON j.JobID = e.JobID
LEFT JOIN dbo.EmployeeCategory cat ON cat.CategoryID = e.CategoryID
LEFT JOIN dbo.EmpStatus st ON st.StTypeID = e.Status
LEFT JOIN dbo.Gender g ON g.GenderID = e.GenderID
LEFT JOIN dbo.Religion r ON r.ReligionID = e.ReligionID
LEFT JOIN dbo.BloodType bt ON bt.BloodTypeID = e.BloodType
LEFT JOIN dbo.Qualifications q ON q.QualificationID = e.Qualification
LEFT JOIN dbo.Country c ON c.CountryID = e.Nationality
LEFT JOIN dbo.MaritalStatus m ON m.MaritalStatusID = e.MaritalStatus
LEFT JOIN dbo.Sponsors sp ON sp.SNo = e.SponsorName
LEFT JOIN dbo.Professions p ON p.IDProfessions = e.ProfessionsID
LEFT JOIN dbo.BankData bk ON bk.BankID = e.BankName
GO
CREATE VIEW dbo.ViewEmployessStatus AS
SELECT e.EmployeeCode, e.EmployeeNameA, e.EmployeeNameE, e.BranchID, ISNULL(st.Active, 0) AS Active, e.Status, e.ChType, e.Email, e.Mobile, e.PassportNo, e.ResidenceNo, e.EmpImage
FROM dbo.EmployeesDetails e LEFT JOIN dbo.EmpStatus st ON st.StTypeID = e.Status
GO
CREATE VIEW dbo.ViewLeave AS
SELECT l.LeaveOrderNo, l.EmployeeCode, l.LeaveOrderDate, l.TypeLeaveID, lt.LeaveTypeID, lt.LeaveTypeNameAr, lt.LeaveTypeNameEn, lt.ChLeaveYear, l.LeaveStart, l.LeaveEnd, l.LAddress, l.Mobile, l.Note, l.LeaveDone, l.CountDayLeave, l.RetLeaveDone, l.ReDate, l.ChPayment, l.TypePaymentID, l.Amount, l.DateAddPayment, l.CountDayLeaveWork, v.EmployeeCode AS Expr1, v.EmployeeNameA, v.EmployeeNameE, v.BranchID, v.BWCode, v.BWBrWaName, v.DepartmentID, v.DepartmentNameA, v.DepartmentNameE, v.JobID, v.JobNameA, v.JobNameE, v.JobDescription, v.CategoryID, v.Manager, v.HireDate, v.Status, v.StTypeNameA, v.StTypeNameE, v.Active, v.GenderID, v.GenderA, v.GenderE, v.DOBGR, v.DOBHI, v.ReligionID, v.ReligionNameA, v.ReligionNameE, v.BloodType, v.BloodTypeName, v.Qualification, v.QualificationNameA, v.QualificationNameE, v.Major, v.Nationality, v.CConNameArb, v.CConNameEng, v.MaritalStatus, v.MaritalStatusNameA, v.MaritalStatusNameE, v.Dependents, v.AddressA, v.AddressE, v.Phone, v.Email, v.SponsorNameID, v.SponsorPhone, v.SponsorAddress, v.SName, v.SAddress, v.SPhone, v.SFax, v.ProfessionsID, v.NameProfessionsA, v.NameProfessionsE, v.ResidenceNo, v.ResidenceExpires, v.PassportNo, v.PassportExpires, v.NationalNo, v.NationalExpires, v.DrivingLicNo, v.DrivingLicExpires, v.MedicalInsurance, v.MedicalInsExpires, v.SocialInsurance, v.BankName, v.BankAccountNo, v.AccID, v.AccIDDe, v.AccIDE, v.AccIDO, v.Passwords, v.PermissionString, v.EmpImage, v.S
FROM dbo.LeaveOrder l INNER JOIN dbo.ViewEmployees v ON v.EmployeeCode = l.EmployeeCode LEFT JOIN dbo.LeaveType lt ON lt.LeaveTypeID = l.TypeLeaveID
GO
CREATE VIEW dbo.ViewContract AS
SELECT k.ContractID, k.EmployeeCode, k.ContractType, k.ContractType AS ContractType1, ct.ContractTypeNameA, ct.ContractTypeNameE, k.ContractStatusID, k.ContractStatusID AS ContractStatusID1, cs.ContractStatusNameA, cs.ContractStatusNameE, k.ContractStart, k.ContractEnd, k.WorkingDays, k.WorkingHours, k.NoOfVacationDay, k.NoOfTicket, k.PayType, k.BasicSalary, k.HousingAllow, k.TransAllow, k.HealthInsurance, k.OtherAllow, k.TicketAmount, k.Net, k.SocialnsuranceAmount, v.EmployeeCode AS Expr1, v.EmployeeNameA, v.EmployeeNameE, v.BranchID, v.BWBrWaName, v.DepartmentNameA, v.DepartmentNameE, v.JobNameA, v.JobNameE, v.CategoryID, v.HireDate, v.StTypeNameA, v.StTypeNameE, v.Active, v.GenderID, v.GenderA, v.GenderE, v.DOBGR, v.DOBHI, v.ReligionID, v.BloodType, v.BloodTypeID, v.BloodTypeName, v.Qualification, v.Major, v.Nationality, v.CountryID, v.CConNameArb, v.CConNameEng, v.MaritalStatus, v.MaritalStatusNameA, v.MaritalStatusNameE, v.Dependents, v.AddressA, v.AddressE, v.Phone, v.Mobile, v.Email, v.SponsorName, v.SponsorPhone, v.SponsorAddress, v.ResidenceNo, v.ResidenceExpires, v.PassportNo, v.PassportExpires, v.NationalNo, v.NationalExpires, v.DrivingLicNo, v.DrivingLicExpires, v.MedicalInsurance, v.MedicalInsExpires, v.SocialInsurance, v.BankName, v.BankAccountNo, v.Passwords, v.CategoryNameA, v.CategoryNameE
FROM dbo.Contracts k INNER JOIN dbo.ViewEmployees v ON v.EmployeeCode = k.EmployeeCode LEFT JOIN dbo.ContractType ct ON ct.ContractTypeID = k.ContractType LEFT JOIN dbo.ContractStatus cs ON cs.ContractStatusID = k.ContractStatusID
GO
CREATE VIEW dbo.ViewPassport AS
SELECT pd.ID, pd.EmployeeCode, pd.PassportNo, pd.IssuPassportDate, pd.IssuCountry, pd.Notes, pd.TypeID, pt.PassportA, pt.PassportE, pd.StratNewDate, pd.EndNewDate, pd.Period, pd.StratNewDateG, pd.EndNewDateG, pd.AmountVist, pd.AmountRenwal, v.EmployeeNameA, v.EmployeeNameE, v.BranchID, ISNULL(v.Active, 0) AS Active
FROM dbo.PassportData pd LEFT JOIN dbo.PassportType pt ON pt.ID = pd.TypeID LEFT JOIN dbo.ViewEmployessStatus v ON v.EmployeeCode = pd.EmployeeCode
GO
CREATE VIEW dbo.View_Contract_Passport AS
SELECT c.ContractID, c.ContractStart, c.ContractEnd, c.BasicSalary, c.ContractStatusNameA, c.ContractTypeNameA, c.Net, c.EmployeeCode, c.EmployeeNameA, c.ContractType, c.ContractStatusID, c.WorkingDays, c.WorkingHours, c.NoOfVacationDay, c.NoOfTicket, c.PayType, c.HousingAllow, c.TransAllow, c.HealthInsurance, c.OtherAllow, c.TicketAmount, c.EmployeeNameE, c.HireDate, c.CountryID, c.CConNameArb, c.CConNameEng, c.DepartmentNameA, c.DepartmentNameE, c.Email, c.Mobile, c.Phone, c.AddressE, c.AddressA, c.BloodTypeID, c.BloodTypeName, c.JobNameA, c.JobNameE, c.BWBrWaName, c.NationalNo, c.NationalExpires, c.ResidenceNo, c.ResidenceExpires, c.DrivingLicNo, c.DrivingLicExpires, c.MedicalInsurance, c.MedicalInsExpires, c.BankName, c.SocialInsurance, c.BankAccountNo, c.PassportExpires, p.PassportNo, c.Dependents, c.MaritalStatus, c.Nationality, c.Major, c.Qualification, c.BloodType, c.ReligionID, c.DOBGR, c.DOBHI, c.GenderID, c.Passwords, c.SponsorName, c.SponsorPhone, c.SponsorAddress, c.Active, c.SocialnsuranceAmount, c.CategoryID, cat.CategoryNameA, cat.CategoryNameE, p.PassportA, p.PassportE, p.IssuPassportDate, p.IssuCountry, p.Notes, p.StratNewDate, p.EndNewDate, p.Period, p.EndNewDateG, p.StratNewDateG, p.TypeID, c.StTypeNameA, c.StTypeNameE, c.GenderA, c.GenderE, c.MaritalStatusNameA, c.MaritalStatusNameE, CAST('' AS nvarchar(50)) AS LeaveNo
FROM dbo.ViewContract c LEFT JOIN dbo.ViewPassport p ON p.EmployeeCode = c.EmployeeCode LEFT JOIN dbo.EmployeeCategory cat ON cat.CategoryID = c.CategoryID
GO
CREATE VIEW dbo.ViewSettlement AS
SELECT s.SettID, s.SettNo, s.EmployeeCode, s.SettDate, s.BasicSalary, s.HousingAllow, s.TransAllow, s.BonusAmount, s.TotalOverTime, s.TotalDeduction, s.Loan, s.TotalPay, s.TotalOverTimeHours, s.TotalDeductionDay, s.PaymentType, s.CheckNo, s.CheckDate, (SELECT CAST(MAX(md.MAccID) AS int) FROM dbo.MainData md WHERE md.MDCode = s.BankID AND md.MFrmValue = 0) AS BankID, s.Notes, s.OtherAllow, s.HealthInsurance, s.AbesnAmount, s.OpenBalance, s.SetAmount, s.SetLeveAmount, s.TickAmount, s.HospAmount, s.DayNoLe, s.DayNoRemain, s.DayS, s.TypeSett, s.DateStartLeave, s.DaysLeave, s.DateStartSett, s.DaysSett, s.PeriodNote, s.AmountOther, s.Socialinsurance, s.Done, mdd.MDDName, mdd.MDDNameEng, v.EmployeeNameA, v.EmployeeNameE, v.BranchID, v.BWCode, v.BWBrWaName, v.DepartmentNameA, v.DepartmentNameE, v.JobNameA, v.JobNameE, v.JobDescription, v.HireDate, v.Status, v.StTypeNameA, v.StTypeNameE, v.Active, v.GenderID, v.GenderA, v.GenderE, v.DOBGR, v.DOBHI, v.ReligionNameA, v.ReligionNameE, v.BloodType, v.BloodTypeName, v.QualificationNameA, v.QualificationNameE, v.Nationality, v.CConNameArb, v.CConNameEng, v.MaritalStatusNameA, v.MaritalStatusNameE, v.SponsorNameID, v.SName, v.SAddress, v.SPhone, v.SFax, v.SType, v.ProfessionsID, v.NameProfessionsA, v.NameProfessionsE, v.BankName, v.BankAccountNo, v.AccID, v.AccIDDe, v.AccIDE, v.AccIDO, v.AccIDL, v.CostCenterID, v.PermissionString, v.EmployeeCode AS code
FROM dbo.SettlementEmp s INNER JOIN dbo.ViewEmployees v ON v.EmployeeCode = s.EmployeeCode LEFT JOIN dbo.MainDataDefault mdd ON mdd.MDDFrmValue = 9 AND mdd.MDDValueNo = s.TypeSett
GO
CREATE VIEW dbo.ViewPayroll AS
SELECT pr.PayRollID, pr.EmployeeCode, pr.PayRollDate, pr.Days, pr.BasicSalary, pr.HousingAllow, pr.TransAllow, pr.HealthInsurance, pr.OtherAllow, pr.BonusAmount, pr.TotalOverTime, pr.AllowanceLeave, pr.TotalDeduction, pr.AbesnAmount, pr.Loan, pr.Socialinsurance, pr.OpenBalance, pr.TotalPay, pr.PaymentType, (SELECT CAST(MAX(md.MAccID) AS int) FROM dbo.MainData md WHERE md.MDCode = pr.BankID AND md.MFrmValue = 0) AS BankID, pr.Notes, v.EmployeeNameA, v.EmployeeNameE, v.BranchID, v.BWBrWaName, v.DepartmentID, v.DepartmentNameA, v.DepartmentNameE, v.BankAccountNo, v.BankNameA, v.AccIDDe, v.AccIDL, v.CostCenterID, v.Active
FROM dbo.PayRoll pr INNER JOIN dbo.ViewEmployees v ON v.EmployeeCode = pr.EmployeeCode
GO
CREATE VIEW dbo.ViewLoans AS
SELECT lf.ID, lf.LoanOrderNo, lf.EmployeeCode, lf.LoanOrderDate, lf.InstallmentAmount, lf.InstallmentIn, lf.FromMonth, lf.AccFundID, lf.CostCenterID, lf.Note, lf.Done, v.EmployeeNameA, v.EmployeeNameE, v.BranchID, v.DepartmentNameA, v.DepartmentNameE, v.AccIDL, v.Active
FROM dbo.LoansForms lf INNER JOIN dbo.ViewEmployees v ON v.EmployeeCode = lf.EmployeeCode
GO
CREATE VIEW dbo.View_LoansForm AS
SELECT lf.LoanOrderNo, lf.EmployeeCode, lf.LoanOrderDate, lf.FromMonth, lf.InstallmentAmount, lf.InstallmentIn, lf.Done, e.EmployeeNameA, e.EmployeeNameE, CAST(0 AS bit) AS S1
FROM dbo.LoansForms lf LEFT JOIN dbo.EmployeesDetails e ON e.EmployeeCode = lf.EmployeeCode
GO
CREATE VIEW dbo.ViewLoanDetials AS
SELECT ld.ID, ld.IDLoan, ld.IDLoan AS LoanOrderNo, ld.EmployeeCode, ld.FromMonth, ld.InstallmentAmount, ld.PaymentAm, ld.RemainAm, e.EmployeeNameA, e.EmployeeNameE
FROM dbo.LoansDetails ld LEFT JOIN dbo.EmployeesDetails e ON e.EmployeeCode = ld.EmployeeCode
GO
CREATE VIEW dbo.ViewOhda AS
SELECT o.ID, o.OhdaOrderNo, o.EmployeeCode, o.OhdaOrderDate, o.TypeOhdaID, t.OhdaTypeNameA, t.OhdaTypeNameE, o.OhdaAmount, o.AccFundID, o.CostCenterID, o.ReDate, o.RetOhdaDone, o.Notes, v.EmployeeNameA, v.EmployeeNameE, v.BranchID, v.AccIDO, v.Active
FROM dbo.OhdaOrder o INNER JOIN dbo.ViewEmployees v ON v.EmployeeCode = o.EmployeeCode LEFT JOIN dbo.TypeOhda t ON t.OhdaTypeID = o.TypeOhdaID
GO
CREATE VIEW dbo.ViewBouns AS
SELECT b.ID, b.BonusOrderNo, b.EmployeeCode, b.BonusOrderDate, b.AddBounsDate, b.BonusTypeID, bt.BonusTypeNameA, bt.BonusTypeNameE, b.BonusAmount, b.CostCenterID, b.Note, v.EmployeeNameA, v.EmployeeNameE, v.BranchID, v.AccIDDe, v.Active
FROM dbo.BonusOrder b INNER JOIN dbo.ViewEmployees v ON v.EmployeeCode = b.EmployeeCode LEFT JOIN dbo.BonusTypes bt ON bt.BonusTypeID = b.BonusTypeID
GO
CREATE VIEW dbo.ViewTickets AS
SELECT t.ID, t.TicOrderNo, t.EmployeeCode, t.TicOrderDate, t.TicNo, t.TicAmount, t.CostCenterID, t.Note, v.EmployeeNameA, v.EmployeeNameE, v.BranchID, v.AccIDDe, v.Active
FROM dbo.Tickets t INNER JOIN dbo.ViewEmployees v ON v.EmployeeCode = t.EmployeeCode
GO
CREATE VIEW dbo.ViewOverTime AS
SELECT o.ID, o.OverTimeOrderNo, o.EmployeeCode, o.OverTimeOrderDate, o.AddOverDate, o.OverTimeHours, o.OverTimeAmount, o.AccFundID, o.Note, v.EmployeeNameA, v.EmployeeNameE, v.BranchID, v.Active
FROM dbo.OverTimeOrder o INNER JOIN dbo.ViewEmployees v ON v.EmployeeCode = o.EmployeeCode
GO
CREATE VIEW dbo.ViewAbsence AS
SELECT a.ID, a.EmployeeCode, a.AbsenceOrderStartDate, a.AbsenceOrderEndDate, a.AbsenceAmount, a.Note, a.ReDate, a.CountAbsentNo, a.TypeID, v.EmployeeNameA, v.EmployeeNameE, v.BranchID, v.DepartmentNameA, v.DepartmentNameE, v.Active
FROM dbo.AbsenceOrder a INNER JOIN dbo.ViewEmployees v ON v.EmployeeCode = a.EmployeeCode
GO
CREATE VIEW dbo.ViewDeducation AS
SELECT d.ID, d.DeductionOrderNo, d.EmployeeCode, d.DeductionOrderDate, d.DeductionForDate, d.DeductionType, dt.DeductionTypeNameA, dt.DeductionTypeNameE, d.DeductionDays, d.DeductionAmount, d.Note, v.EmployeeNameA, v.EmployeeNameE, v.BranchID, v.Active
FROM dbo.DeductionOrder d INNER JOIN dbo.ViewEmployees v ON v.EmployeeCode = d.EmployeeCode LEFT JOIN dbo.DeductionType dt ON dt.DeductionTypeID = d.DeductionType
GO
CREATE VIEW dbo.ViewDedctionDetials AS
SELECT d.DisOrderNo, d.EmployeeCode, d.DisOrderDate, d.FromMonth, d.InstallmentAmount, d.InstallmentIn, d.Note, d.ChPaymentSalar, d.DeductionType, dt.DeductionTypeNameA, dt.DeductionTypeNameE, dd.FromMonth AS FromMonthD, dd.InstallmentAmount AS InstallmentAmountD, dd.PaymentAm, dd.RemainAm, e.EmployeeNameA, e.EmployeeNameE, e.BranchID
FROM dbo.Deduction d INNER JOIN dbo.DeductionDetails dd ON dd.IDDis = d.DisOrderNo AND dd.EmployeeCode = d.EmployeeCode LEFT JOIN dbo.DeductionType dt ON dt.DeductionTypeID = d.DeductionType LEFT JOIN dbo.EmployeesDetails e ON e.EmployeeCode = d.EmployeeCode
GO
CREATE VIEW dbo.View_PermissionExit AS
SELECT pe.PermissionOrderNo, pe.EmployeeCode, pe.PermissionOrderDate, pe.PermissionType, pe.FromTime, pe.ToTime, pe.NoMinutes, pe.PermissionDone, pe.Note, e.EmployeeNameA, e.EmployeeNameE, e.BranchID, CAST(0 AS bit) AS S2
FROM dbo.PermissionExit pe LEFT JOIN dbo.EmployeesDetails e ON e.EmployeeCode = pe.EmployeeCode
GO
CREATE VIEW dbo.ViewPromotion AS
SELECT pj.ID, pj.OrderNo, pj.EmployeeCode, pj.OrderDate, pj.DepartmentID, d.DepartmentNameA, d.DepartmentNameE, pj.JobID, j.JobNameA, j.JobNameE, oj.JobNameA AS JobNameAO, oj.JobNameE AS JobNameEO, pj.CategoryID, c.CategoryNameA, c.CategoryNameE, pj.Notes, e.EmployeeNameA, e.EmployeeNameE
FROM dbo.PromotionJob pj LEFT JOIN dbo.Departments d ON d.DepartmentID = pj.DepartmentID LEFT JOIN dbo.Job j ON j.JobID = pj.JobID LEFT JOIN dbo.Job oj ON oj.JobID = pj.OldJobID LEFT JOIN dbo.EmployeeCategory c ON c.CategoryID = pj.CategoryID LEFT JOIN dbo.EmployeesDetails e ON e.EmployeeCode = pj.EmployeeCode
GO
CREATE VIEW dbo.ViewPromotionSalary AS
SELECT ps.ID, ps.OrderNo, ps.EmployeeCode, ps.OrderDate, ps.BasicSalary, ps.HousingAllow, ps.TransAllow, ps.HealthInsurance, ps.OtherAllow, ps.SocialnsuranceAmount, ps.NoOfTicket, ps.NoOfVacationDay, ps.Net, ps.Notes, ps.TicketAmount, e.EmployeeNameA, e.EmployeeNameE
FROM dbo.PromotionSalary ps LEFT JOIN dbo.EmployeesDetails e ON e.EmployeeCode = ps.EmployeeCode
GO
CREATE VIEW dbo.ViewLanguages AS
SELECT el.EmpLangID, el.EmployeeCode, el.LanguageID, l.LanguageNameA, l.LanguageNameE, el.LangSkillLevelID, s.SkillLevelNameA, s.SkillLevelNameE, el.LangYearsOfExperience, el.LangLastUsed, e.EmployeeNameA, e.EmployeeNameE
FROM dbo.EmpLang el LEFT JOIN dbo.Languages l ON l.LanguageID = el.LanguageID LEFT JOIN dbo.SkillLevel s ON s.SkillLevelID = el.LangSkillLevelID LEFT JOIN dbo.EmployeesDetails e ON e.EmployeeCode = el.EmployeeCode
GO
CREATE VIEW dbo.ViewSkills AS
SELECT sk.ID, sk.EmployeeCode, sk.Skill, sk.SkillLevelID, s.SkillLevelNameA, s.SkillLevelNameE, sk.YearsOfExperience, sk.LastUsed, e.EmployeeNameA, e.EmployeeNameE
FROM dbo.Skills sk LEFT JOIN dbo.SkillLevel s ON s.SkillLevelID = sk.SkillLevelID LEFT JOIN dbo.EmployeesDetails e ON e.EmployeeCode = sk.EmployeeCode
GO
CREATE VIEW dbo.ViewExperience AS
SELECT x.ExperienceID, x.EmployeeCode, x.StartDate, x.EndDate, x.WorkInCompany, x.CompanyName, x.ExitCompany, x.BasicSalary, x.JobDiscription, x.CityID, ci.CityNameArb, ci.CityNameEng, x.CountryID, c.CConNameArb, c.CConNameEng, x.DepartmentID, d.DepartmentNameA, d.DepartmentNameE, e.EmployeeNameA, e.EmployeeNameE
FROM dbo.Experience x LEFT JOIN dbo.Cities ci ON ci.CityID = x.CityID LEFT JOIN dbo.Country c ON c.CountryID = x.CountryID LEFT JOIN dbo.Departments d ON d.DepartmentID = x.DepartmentID LEFT JOIN dbo.EmployeesDetails e ON e.EmployeeCode = x.EmployeeCode
GO
CREATE VIEW dbo.ViewTraninig AS
SELECT t.TrainID, t.EmployeeCode, t.StartDate, t.EndDate, t.WorkInCompany, t.TrainName, t.TrainDiscription, t.CityID, ci.CityNameArb, ci.CityNameEng, t.CountryID, c.CConNameArb, c.CConNameEng, e.EmployeeNameA, e.EmployeeNameE
FROM dbo.Training t LEFT JOIN dbo.Cities ci ON ci.CityID = t.CityID LEFT JOIN dbo.Country c ON c.CountryID = t.CountryID LEFT JOIN dbo.EmployeesDetails e ON e.EmployeeCode = t.EmployeeCode
GO
CREATE VIEW dbo.ViewFamily AS
SELECT f.ID, f.EmployeeCode, f.EmployeeNameA, f.EmployeeNameE, f.GenderID, g.GenderA, g.GenderE, f.DOBHI, f.DOBGR, f.ReligionID, r.ReligionNameA, r.ReligionNameE, f.BloodType, bt.BloodTypeName, f.Qualification, f.FamilyEmp, f.Nationality, c.CConNameArb, c.CConNameEng, f.MaritalStatus, m.MaritalStatusNameA, m.MaritalStatusNameE, f.Dependents, f.PassportNo, f.PassportExpires, f.PassportStart, f.PassportPlace, f.IdntityNo, f.IdntityExpires, f.IdntityStart, f.IdntityPlace, f.Mobile, f.Email, f.BranchID, f.Status, e.EmployeeNameA AS EmpNameA, e.EmployeeNameE AS EmpNameE
FROM dbo.EmployeesDetailsFamily f LEFT JOIN dbo.Gender g ON g.GenderID = f.GenderID LEFT JOIN dbo.Religion r ON r.ReligionID = f.ReligionID LEFT JOIN dbo.BloodType bt ON bt.BloodTypeID = f.BloodType LEFT JOIN dbo.Country c ON c.CountryID = f.Nationality LEFT JOIN dbo.MaritalStatus m ON m.MaritalStatusID = f.MaritalStatus LEFT JOIN dbo.EmployeesDetails e ON e.EmployeeCode = f.EmployeeCode
GO
CREATE VIEW dbo.View_CarsData AS
SELECT cd.NoID, cd.EmployeeCode, cd.LicenseDate, cd.PlantNo, cd.SturchNo, cd.TypeCar, cd.ColorCar, cd.ModelCar, cd.Owner, cd.StratFDate, cd.EndFDate, cd.StratFDateG, cd.EndFDateG, cd.InsAmount, cd.InsCompany, cd.StratIDate, cd.EndIDate, cd.StratIDateG, cd.EndIDateG, e.EmployeeNameA, e.EmployeeNameE
FROM dbo.CarsData cd LEFT JOIN dbo.EmployeesDetails e ON e.EmployeeCode = cd.EmployeeCode
GO
CREATE VIEW dbo.View_EvaluationPer AS
SELECT ee.ID, ee.PerID, ee.EmployeeCode, ee.ManagerCode, ee.PerDate, ee.InstallType, ee.NotesDep, ee.NotesManager, ee.EvaluationID, ev.EvNameArb, ev.EvNameEng, ev.EvDegree, ee.EmpDegree, ISNULL(dg.DegreeNo, 0) AS DegreeNo, e.EmployeeNameA, e.EmployeeNameE
FROM dbo.EvaluationEmployees ee LEFT JOIN dbo.Evaluation ev ON ev.EvaluationID = ee.EvaluationID LEFT JOIN dbo.DegreesData dg ON dg.ID = ee.EmpDegree LEFT JOIN dbo.EmployeesDetails e ON e.EmployeeCode = ee.EmployeeCode
GO
CREATE VIEW dbo.ViewOpenBalanceLeave AS
SELECT ob.ID, ob.EmployeeCode, ob.OpenDate, ob.OpenLeave, e.EmployeeNameA, e.EmployeeNameE
FROM dbo.OpenBalanceLeave ob LEFT JOIN dbo.EmployeesDetails e ON e.EmployeeCode = ob.EmployeeCode
GO
CREATE VIEW dbo.ViewAdministDecisions AS
SELECT ad.ID, ad.DecisionsNo, ad.EmployeeCode, ad.DecisionsDate, ad.Decisions, ad.Notes, e.EmployeeNameA, e.EmployeeNameE
FROM dbo.AdministrativeDecisions ad LEFT JOIN dbo.EmployeesDetails e ON e.EmployeeCode = ad.EmployeeCode
GO
CREATE VIEW dbo.ViewCompanyData AS
SELECT ci.CompanyCode, ci.CINameArb, ci.CINameEng, ci.CIAddressArb, ci.CIAddressEng, ci.Phone, ci.Fax, ci.Emails, ci.PBox, ci.CountryID, c.CConNameArb, c.CConNameEng, ci.CityID, cy.CityNameArb, cy.CityNameEng, ci.CIImage
FROM dbo.CompanyInformation ci LEFT JOIN dbo.Country c ON c.CountryID = ci.CountryID LEFT JOIN dbo.Cities cy ON cy.CityID = ci.CityID
GO
CREATE VIEW dbo.ViewMainData AS
SELECT md.MDCode, md.MDCodeID, md.MBranchID, md.MName, md.MNameEng, md.MNotes, md.MFrmValue, md.MAccID, ta.AccName, md.PerNo
FROM dbo.MainData md LEFT JOIN dbo.TreeAccount ta ON ta.AccID = md.MAccID
GO
CREATE VIEW dbo.ViewAllTranUser AS
SELECT t.ID, t.DateCreate, t.TimeCreate, t.UserID, u.UserName, t.DisForm, t.DisForm AS NameForm, t.TypeForm, t.NameButton, t.BranchID, t.Status, t.[No], t.AllBranch
FROM dbo.AllTransUser t LEFT JOIN dbo.UsersData u ON u.UserID = t.UserID
GO
CREATE VIEW dbo.ViewMovementsEntry AS
SELECT g.MoveID, g.MoveCode, g.BranchID, g.FinancialID, g.TimeGa, g.MoveGaidType, g.Done, g.UserID, d.ID AS MGID, d.AccID, d.DocNo, d.DateGr, d.DateHi, d.Details, d.DebitLocal, d.CreditLocal, d.GaneralType, d.CostCenterID
FROM dbo.MoveGaid g INNER JOIN dbo.MoveGaidDetails d ON d.MovementID = g.MoveID
GO
CREATE VIEW dbo.ViewChartOfAccount AS
SELECT ab.AccID, ta.AccName, ta.AccNameEng, ta.MainFinalAccount, ab.MainAccountNo, ab.BranchID, ab.FinancialID, ISNULL(ab.StartDebit, 0) AS StartDebit, ISNULL(ab.StartCredit, 0) AS StartCredit, ISNULL((SELECT SUM(d.DebitLocal) FROM dbo.MoveGaidDetails d INNER JOIN dbo.MoveGaid g ON g.MoveID = d.MovementID WHERE d.AccID = ab.AccID AND g.BranchID = ab.BranchID AND g.FinancialID = ab.FinancialID), 0) AS BalanceDebit, ISNULL((SELECT SUM(d.CreditLocal) FROM dbo.MoveGaidDetails d INNER JOIN dbo.MoveGaid g ON g.MoveID = d.MovementID WHERE d.AccID = ab.AccID AND g.BranchID = ab.BranchID AND g.FinancialID = ab.FinancialID), 0) AS BalanceCredit, ISNULL(ab.StartDebit, 0) - ISNULL(ab.StartCredit, 0) + ISNULL((SELECT SUM(d.DebitLocal) - SUM(d.CreditLocal) FROM dbo.MoveGaidDetails d INNER JOIN dbo.MoveGaid g ON g.MoveID = d.MovementID WHERE d.AccID = ab.AccID AND g.BranchID = ab.BranchID AND g.FinancialID = ab.FinancialID), 0) AS Balance
FROM dbo.AccountBalance ab LEFT JOIN dbo.TreeAccount ta ON ta.AccID = ab.AccID
GO
CREATE VIEW dbo.ViewManagerDep AS
SELECT e.EmployeeCode, e.EmployeeNameA, e.EmployeeNameE, e.DepartmentID, d.DepartmentNameA, d.DepartmentNameE, e.Manager, m.EmployeeNameA AS MEmployeeNameA, m.EmployeeNameE AS MEmployeeNameE
FROM dbo.EmployeesDetails e LEFT JOIN dbo.Departments d ON d.DepartmentID = e.DepartmentID LEFT JOIN dbo.EmployeesDetails m ON m.EmployeeCode = e.Manager
GO
-- Functions
CREATE FUNCTION dbo.PayrollDes (@EmployeeCode nvarchar(50), @Date nvarchar(50), @Other nvarchar(50), @Code int)
RETURNS float
AS
BEGIN
DECLARE @D nvarchar(50), @CS nvarchar(50), @PS nvarchar(50), @LP nvarchar(50), @R float
SET @D = CASE WHEN ISNULL(@Date, N'') = N'' THEN N'9999/12/31' ELSE @Date END
IF @Code = 17
BEGIN
IF ISNULL(@Date, N'') = N'' RETURN 0
SELECT @LP = MAX(PayRollDate) FROM dbo.PayRoll WHERE EmployeeCode = @EmployeeCode AND PayRollDate <= @D
IF @LP IS NULL
SELECT @R = DATEDIFF(day, CONVERT(datetime, HireDate, 111), CONVERT(datetime, @D, 111)) + 1 FROM dbo.EmployeesDetails WHERE EmployeeCode = @EmployeeCode AND ISNULL(HireDate, N'') <> N''
ELSE
SET @R = DATEDIFF(day, CONVERT(datetime, @LP, 111), CONVERT(datetime, @D, 111))
RETURN CASE WHEN ISNULL(@R, 0) < 0 THEN 0 ELSE ISNULL(@R, 0) END
END
SELECT @CS = MAX(ContractStart) FROM dbo.Contracts WHERE EmployeeCode = @EmployeeCode AND ContractStart <= @D
SELECT @PS = MAX(OrderDate) FROM dbo.PromotionSalary WHERE EmployeeCode = @EmployeeCode AND OrderDate <= @D AND OrderDate >= ISNULL(@CS, N'')
IF @PS IS NOT NULL
SELECT @R = MAX(CASE @Code WHEN 1 THEN BasicSalary WHEN 2 THEN HousingAllow WHEN 3 THEN TransAllow WHEN 4 THEN HealthInsurance WHEN 5 THEN OtherAllow WHEN 13 THEN Net WHEN 15 THEN SocialnsuranceAmount END) FROM dbo.PromotionSalary WHERE EmployeeCode = @EmployeeCode AND OrderDate = @PS
ELSE
SELECT @R = MAX(CASE @Code WHEN 1 THEN BasicSalary WHEN 2 THEN HousingAllow WHEN 3 THEN TransAllow WHEN 4 THEN HealthInsurance WHEN 5 THEN OtherAllow WHEN 13 THEN Net WHEN 15 THEN SocialnsuranceAmount END) FROM dbo.Contracts WHERE EmployeeCode = @EmployeeCode AND ContractStart = @CS
RETURN ISNULL(@R, 0)
END
GO
CREATE FUNCTION dbo.AttenEmp (@EmployeeCode nvarchar(50), @Date nvarchar(50))
RETURNS int
AS
BEGIN
IF EXISTS (SELECT * FROM dbo.LeaveOrder WHERE EmployeeCode = @EmployeeCode AND LeaveStart <= @Date AND LeaveEnd >= @Date) RETURN 4
IF EXISTS (SELECT * FROM dbo.AttendanceEmployessPeriod WHERE EmployeeCode = @EmployeeCode AND DateInsert = @Date) RETURN 1
IF EXISTS (SELECT * FROM dbo.AbsenceOrder WHERE EmployeeCode = @EmployeeCode AND ReDate = @Date) RETURN 2
IF EXISTS (SELECT * FROM dbo.Holidays WHERE StartDate <= @Date AND EndDate >= @Date) RETURN 3
IF EXISTS (SELECT * FROM dbo.LeaveDays WHERE Status = 1 AND DayValue = DATEPART(dw, @Date)) RETURN 3
RETURN 2
END
GO
-- Procedures
CREATE PROCEDURE dbo.Insert_MoveGaid @MoveID int, @MoveCode int, @BranchID int, @TimeGa nvarchar(50), @DateGr nvarchar(50), @MoveGaidType int, @Done bit, @UserID int, @DebitGaid money, @CreditGaid money, @FinancialID int, @DateHi nvarchar(50)
AS
INSERT INTO dbo.MoveGaid (MoveID, MoveCode, BranchID, TimeGa, DateGr, MoveGaidType, Done, UserID, DebitGaid, CreditGaid, FinancialID, DateHi) VALUES (@MoveID, @MoveCode, @BranchID, @TimeGa, @DateGr, @MoveGaidType, @Done, @UserID, @DebitGaid, @CreditGaid, @FinancialID, @DateHi)
GO
CREATE PROCEDURE dbo.Insert_MoveGaidDetail @MovementID int, @AccID nvarchar(50), @DocNo nvarchar(50), @DateGr nvarchar(50), @Details ntext, @DebitLocal money, @CreditLocal money, @GaneralType int, @DateHi nvarchar(50), @CostCenterID int
AS
INSERT INTO dbo.MoveGaidDetails (MovementID, AccID, DocNo, DateGr, Details, DebitLocal, CreditLocal, GaneralType, DateHi, CostCenterID) VALUES (@MovementID, @AccID, @DocNo, @DateGr, @Details, @DebitLocal, @CreditLocal, @GaneralType, @DateHi, @CostCenterID)
GO
CREATE PROCEDURE dbo.Delete_MoveGaid @MoveID int
AS
DELETE FROM dbo.MoveGaidDetails WHERE MovementID = @MoveID
DELETE FROM dbo.MoveGaid WHERE MoveID = @MoveID
GO
CREATE PROCEDURE dbo.Delete_MoveGaidDetail @MoveID int, @DocNo nvarchar(50), @GT int
AS
DELETE FROM dbo.MoveGaidDetails WHERE MovementID = @MoveID AND DocNo = @DocNo AND GaneralType = @GT
GO
CREATE PROCEDURE dbo.Insert_AccountBalance @AccID nvarchar(50), @FinancialID int, @BranchID int, @StartDebit money, @StartCredit money, @BalanceDebit nvarchar(50), @BalanceCredit money, @MainAccountNo nvarchar(50), @VirualBalance money
AS
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (@AccID, @FinancialID, @BranchID, @StartDebit, @StartCredit, CAST(ISNULL(@BalanceDebit, N'0') AS money), @BalanceCredit, @MainAccountNo, @VirualBalance)
GO
CREATE PROCEDURE dbo.Insert_MainDataBasic @MDCode int, @MDCodeID int, @MBranchID int, @MName nvarchar(100), @MNotes ntext, @MFrmValue nvarchar(50), @MAccID nvarchar(50), @MNameEng nvarchar(100)
AS
INSERT INTO dbo.MainData (MDCode, MDCodeID, MBranchID, MName, MNotes, MFrmValue, MAccID, MNameEng) VALUES (@MDCode, @MDCodeID, @MBranchID, @MName, @MNotes, @MFrmValue, @MAccID, @MNameEng)
GO
CREATE PROCEDURE dbo.Update_MainDataBasic @MDCode int, @MDCodeID int, @MBranchID int, @MName nvarchar(100), @MNotes ntext, @MFrmValue nvarchar(50), @MAccID nvarchar(50), @MNameEng nvarchar(100)
AS
UPDATE dbo.MainData SET MDCodeID = @MDCodeID, MBranchID = @MBranchID, MName = @MName, MNotes = @MNotes, MFrmValue = @MFrmValue, MAccID = @MAccID, MNameEng = @MNameEng WHERE MDCode = @MDCode
GO
CREATE PROCEDURE dbo.AccStatement @Accno nvarchar(50), @FromDate nvarchar(50), @ToDate nvarchar(50), @TransDebit float = 0, @TransCredit float = 0, @PreDebit float = 0, @PreCredit float = 0, @BranchID int, @FileYear int, @Order int = 1, @Ln int = 0, @CostCenterR int = 0
AS
SELECT m.MoveID, m.MoveCode, m.DocNo, m.DateGr, CAST(ISNULL(m.DateHi, N'') AS nvarchar(100)) AS DateGrD, m.Details, CASE WHEN @Ln = 1 THEN t.MDDNameEng ELSE t.MDDName END AS TypeNameGaid, m.GaneralType, CAST(ISNULL(m.DebitLocal, 0) AS float) AS DebitLocal, CAST(ISNULL(m.CreditLocal, 0) AS float) AS CreditLocal, CAST(ISNULL(m.DebitLocal, 0) - ISNULL(m.CreditLocal, 0) AS float) AS Bal, CAST(0 AS float) AS BalN, (SELECT MAX(o.AccID) FROM dbo.MoveGaidDetails o WHERE o.MovementID = m.MoveID AND o.DocNo = m.DocNo AND o.GaneralType = m.GaneralType AND o.AccID <> m.AccID) AS AccTo, m.BranchID AS BraID, b.BWBrWaName AS BranchName
FROM dbo.ViewMovementsEntry m LEFT JOIN dbo.MainDataDefault t ON t.MDDFrmValue = 7 AND t.MDDValueNo = m.GaneralType LEFT JOIN dbo.BranchsAndWarehouse b ON b.BWCode = m.BranchID
WHERE m.AccID = @Accno AND m.DateGr >= @FromDate AND m.DateGr <= @ToDate AND m.BranchID = @BranchID AND m.FinancialID = @FileYear AND (@CostCenterR = 0 OR m.CostCenterID = @CostCenterR)
ORDER BY CASE WHEN @Order = 0 THEN m.MoveCode END, CASE WHEN @Order = 2 THEN m.DocNo END, m.DateGr, m.MoveID, m.MGID
GO
CREATE PROCEDURE dbo.PostDocmentHR @FromDate nvarchar(50), @ToDate nvarchar(50), @BranchID int, @FileYear int, @Frm int, @TypePost int
AS
SELECT y.DocNo, y.InvoiceCode, y.DateGr, y.Net, CAST(y.Posted AS bit) AS TypePost, y.FrmValue
FROM (SELECT x.DocNo, x.InvoiceCode, x.DateGr, x.Net, x.FrmValue, CASE WHEN (SELECT COUNT(*) FROM dbo.ViewMovementsEntry m WHERE m.DocNo = x.DocNo AND m.GaneralType = x.FrmValue AND m.BranchID = @BranchID AND m.FinancialID = @FileYear) > 0 THEN 1 ELSE 0 END AS Posted
FROM (SELECT CAST(lf.LoanOrderNo AS nvarchar(50)) AS DocNo, lf.ID AS InvoiceCode, lf.LoanOrderDate AS DateGr, CAST(ISNULL(lf.InstallmentAmount, 0) AS float) AS Net, 101 AS FrmValue, e.BranchID FROM dbo.LoansForms lf INNER JOIN dbo.EmployeesDetails e ON e.EmployeeCode = lf.EmployeeCode
UNION ALL SELECT CAST(pr.PayRollID AS nvarchar(50)), pr.PayRollID, pr.PayRollDate, ISNULL(pr.TotalPay, 0), CASE WHEN pr.PaymentType = 1 THEN 103 ELSE 102 END, e.BranchID FROM dbo.PayRoll pr INNER JOIN dbo.EmployeesDetails e ON e.EmployeeCode = pr.EmployeeCode
UNION ALL SELECT CAST(s.SettNo AS nvarchar(50)), s.SettID, s.SettDate, ISNULL(s.TotalPay, 0), 104, e.BranchID FROM dbo.SettlementEmp s INNER JOIN dbo.EmployeesDetails e ON e.EmployeeCode = s.EmployeeCode
UNION ALL SELECT CAST(o.OhdaOrderNo AS nvarchar(50)), o.ID, o.OhdaOrderDate, ISNULL(o.OhdaAmount, 0), 105, e.BranchID FROM dbo.OhdaOrder o INNER JOIN dbo.EmployeesDetails e ON e.EmployeeCode = o.EmployeeCode
UNION ALL SELECT CAST(b.BonusOrderNo AS nvarchar(50)), b.ID, b.BonusOrderDate, ISNULL(b.BonusAmount, 0), 106, e.BranchID FROM dbo.BonusOrder b INNER JOIN dbo.EmployeesDetails e ON e.EmployeeCode = b.EmployeeCode
UNION ALL SELECT CAST(t.TicOrderNo AS nvarchar(50)), t.ID, t.TicOrderDate, ISNULL(t.TicAmount, 0), 107, e.BranchID FROM dbo.Tickets t INNER JOIN dbo.EmployeesDetails e ON e.EmployeeCode = t.EmployeeCode) x
WHERE x.BranchID = @BranchID AND x.DateGr >= @FromDate AND x.DateGr <= @ToDate AND (@Frm = 0 OR x.FrmValue = @Frm)) y
WHERE @TypePost = 2 OR y.Posted = @TypePost
ORDER BY y.DateGr, y.FrmValue, y.InvoiceCode
GO
CREATE PROCEDURE dbo.LeaveMonthly @BranchID int, @DateRes nvarchar(50), @DNo int, @DepID nvarchar(50)
AS
SELECT e.EmployeeCode, e.BranchID AS BranchIDR, e.EmployeeNameA, e.EmployeeNameE, e.DepartmentID AS DepID,
CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'01') AS nvarchar(10)) AS Day1, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'02') AS nvarchar(10)) AS Day2, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'03') AS nvarchar(10)) AS Day3, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'04') AS nvarchar(10)) AS Day4, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'05') AS nvarchar(10)) AS Day5, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'06') AS nvarchar(10)) AS Day6, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'07') AS nvarchar(10)) AS Day7, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'08') AS nvarchar(10)) AS Day8, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'09') AS nvarchar(10)) AS Day9, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'10') AS nvarchar(10)) AS Day10,
CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'11') AS nvarchar(10)) AS Day11, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'12') AS nvarchar(10)) AS Day12, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'13') AS nvarchar(10)) AS Day13, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'14') AS nvarchar(10)) AS Day14, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'15') AS nvarchar(10)) AS Day15, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'16') AS nvarchar(10)) AS Day16, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'17') AS nvarchar(10)) AS Day17, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'18') AS nvarchar(10)) AS Day18, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'19') AS nvarchar(10)) AS Day19, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'20') AS nvarchar(10)) AS Day20,
CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'21') AS nvarchar(10)) AS Day21, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'22') AS nvarchar(10)) AS Day22, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'23') AS nvarchar(10)) AS Day23, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'24') AS nvarchar(10)) AS Day24, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'25') AS nvarchar(10)) AS Day25, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'26') AS nvarchar(10)) AS Day26, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'27') AS nvarchar(10)) AS Day27, CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'28') AS nvarchar(10)) AS Day28,
CASE WHEN @DNo >= 29 THEN CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'29') AS nvarchar(10)) ELSE CAST(0 AS nvarchar(10)) END AS Day29, CASE WHEN @DNo >= 30 THEN CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'30') AS nvarchar(10)) ELSE CAST(0 AS nvarchar(10)) END AS Day30, CASE WHEN @DNo >= 31 THEN CAST(dbo.AttenEmp(e.EmployeeCode, @DateRes + N'31') AS nvarchar(10)) ELSE CAST(0 AS nvarchar(10)) END AS Day31
FROM dbo.ViewEmployessStatus s INNER JOIN dbo.EmployeesDetails e ON e.EmployeeCode = s.EmployeeCode
WHERE s.Active = 0 AND e.BranchID = @BranchID AND (ISNULL(@DepID, N'') IN (N'', N'0') OR e.DepartmentID = @DepID)
ORDER BY e.EmployeeCode
GO
CREATE PROCEDURE dbo.AttendensEmplDetails @Mont int, @DayMon int, @EmployeeCode nvarchar(50), @DateS nvarchar(50), @DateSH nvarchar(50), @AbsentH int OUTPUT, @AbsentM int OUTPUT, @AbsentNet float OUTPUT, @AvertimeH int OUTPUT, @AvertimeM int OUTPUT, @AvertimeNet float OUTPUT, @NetAbsentH int OUTPUT, @NetAbsentM int OUTPUT, @NetAbsentNet float OUTPUT, @NotAbsA int OUTPUT, @Salary float OUTPUT, @SalaryDa float OUTPUT, @In1 nvarchar(50) OUTPUT, @In2 nvarchar(50) OUTPUT, @Ou1 nvarchar(50) OUTPUT, @Ou2 nvarchar(50) OUTPUT
AS
DECLARE @DateE nvarchar(50), @Late float, @Over float, @AbsDays float, @Hours float, @DayRate float, @HourRate float
SET @DateE = CONVERT(nvarchar(10), DATEADD(day, ISNULL(@DayMon, 1) - 1, CONVERT(datetime, @DateS, 111)), 111)
SELECT @NotAbsA = COUNT(DISTINCT DateInsert), @Late = ISNULL(SUM(Hourse), 0), @Over = ISNULL(SUM(AveLeat), 0) FROM dbo.AttendanceEmployessPeriod WHERE EmployeeCode = @EmployeeCode AND DateInsert >= @DateS AND DateInsert <= @DateE
SELECT @AbsDays = ISNULL(SUM(CountAbsentNo), 0) FROM dbo.AbsenceOrder WHERE EmployeeCode = @EmployeeCode AND ReDate >= @DateS AND ReDate <= @DateE
SET @Salary = dbo.PayrollDes(@EmployeeCode, @DateS, N'', 1) + dbo.PayrollDes(@EmployeeCode, @DateS, N'', 2) + dbo.PayrollDes(@EmployeeCode, @DateS, N'', 3) + dbo.PayrollDes(@EmployeeCode, @DateS, N'', 4) + dbo.PayrollDes(@EmployeeCode, @DateS, N'', 5)
SELECT @Hours = MAX(WorkingHours) FROM dbo.Contracts WHERE EmployeeCode = @EmployeeCode AND ContractStart = (SELECT MAX(ContractStart) FROM dbo.Contracts WHERE EmployeeCode = @EmployeeCode AND ContractStart <= @DateE)
IF ISNULL(@Hours, 0) <= 0 SET @Hours = 8
SET @DayRate = CASE WHEN ISNULL(@Mont, 0) > 0 THEN @Salary / @Mont ELSE @Salary / 30 END
SET @HourRate = @DayRate / @Hours
SET @SalaryDa = ROUND(@DayRate * ISNULL(@DayMon, 0), 2)
SET @AbsentH = CAST(FLOOR(@AbsDays * @Hours) AS int)
SET @AbsentM = CAST(ROUND((@AbsDays * @Hours - FLOOR(@AbsDays * @Hours)) * 60, 0) AS int)
SET @AbsentNet = ROUND(@AbsDays * @DayRate, 2)
SET @NetAbsentH = CAST(FLOOR(@Late / 60) AS int)
SET @NetAbsentM = CAST(ROUND(@Late - FLOOR(@Late / 60) * 60, 0) AS int)
SET @NetAbsentNet = ROUND(@Late / 60 * @HourRate, 2)
SET @AvertimeH = CAST(FLOOR(@Over / 60) AS int)
SET @AvertimeM = CAST(ROUND(@Over - FLOOR(@Over / 60) * 60, 0) AS int)
SET @AvertimeNet = ROUND(@Over / 60 * @HourRate, 2)
SET @NotAbsA = ISNULL(@NotAbsA, 0)
SET @In1 = ISNULL((SELECT MIN(FromTime) FROM dbo.EmployessPeriod WHERE EmployeeCode = @EmployeeCode AND PeriodNo = 1), N'')
SET @Ou1 = ISNULL((SELECT MAX(ToTime) FROM dbo.EmployessPeriod WHERE EmployeeCode = @EmployeeCode AND PeriodNo = 1), N'')
SET @In2 = ISNULL((SELECT MIN(FromTime) FROM dbo.EmployessPeriod WHERE EmployeeCode = @EmployeeCode AND PeriodNo = 2), N'')
SET @Ou2 = ISNULL((SELECT MAX(ToTime) FROM dbo.EmployessPeriod WHERE EmployeeCode = @EmployeeCode AND PeriodNo = 2), N'')
GO
-- First rows
INSERT INTO dbo.BranchsAndWarehouse (BWCode, BWBrWaName, BWBrWaNameEng, BWType, BWAddress, BWPhone, BWFax) VALUES (1, N'الفرع الرئيسي', N'Main Branch', 0, N'', N'', N'')
INSERT INTO dbo.UsersData (UserID, UserName, Password, TypeUser, NoActive) VALUES (1, N'admin', N'123', 0, 0)
INSERT INTO dbo.UserDataPermissionHR (UserID, BranchID, PermssisonString) VALUES (1, 1, N'1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111')
INSERT INTO dbo.FinancialYear (FinancialID, FinancialName, BeginingFYGr, EndingFYGr, BeginingFYHi, EndingFYHi, Status, Archive) VALUES (1, N'2026', N'2026/01/01', N'2026/12/31', N'1447/07/12', N'1448/07/21', 1, 0)
INSERT INTO dbo.Country (CountryID, CConNameArb, CConNameEng) VALUES (1, N'المملكة العربية السعودية', N'Saudi Arabia')
INSERT INTO dbo.Cities (CityID, CountryID, CityNameArb, CityNameEng) VALUES (1, 1, N'الرياض', N'Riyadh')
INSERT INTO dbo.CompanyInformation (CompanyCode, CINameArb, CINameEng, CIAddressArb, CIAddressEng, Phone, Fax, Emails, PBox, CountryID, CityID) VALUES (1, N'اسم الشركة', N'Company Name', N'العنوان', N'Address', N'', N'', N'', N'', 1, 1)
INSERT INTO dbo.SettingSystemHR (ID, TypeCalendarNo, ShowIcons, BackupPath, CeateBackupExitP, BackupPathDoc, PrintNameC, AramPossPortCh, AramPossPortDay, AramConCh, AramConDay, AramDocumentCh, AramDocumentDay, AramOhdCh, AramDocumentOhda, AramLeaveCh, AramLeaveDay, LeaveYears, LeaveFiveYear, BounsYears, BounsDays, BounsFiveYear, ChkBouns, ChAbsent, DayMoType, OpenPeriodOne, OpenPeriodTwo, ClosePeriodOne, ClosePeriodTwo) VALUES (1, 0, 1, N'C:\HRBackup\', 0, N'C:\HRDocuments\', 1, 1, 30, 1, 30, 1, 30, 1, 30, 1, 7, 21, 30, 2, 15, 30, 0, 0, 1, 2, 2, 2, 2)
INSERT INTO dbo.SettingSystem (ID, ChCostCenter, GaidOnly) VALUES (1, 0, 0)
INSERT INTO dbo.SMSSettings (ID, TypeID, SenderName, UserName, Password) VALUES (1, 0, N'', N'', N'')
INSERT INTO dbo.EmailSettings (ID, SenderName, UserName, Password, SmtpServer, SmtpPort) VALUES (1, N'', N'', N'', N'', 587)
INSERT INTO dbo.MainDataDefault (MDDCode, MDDName, MDDNameEng, MDDFrmValue, MDDValueNo) VALUES (1, N'سلف الموظفين', N'Employee loans', 7, 101)
INSERT INTO dbo.MainDataDefault (MDDCode, MDDName, MDDNameEng, MDDFrmValue, MDDValueNo) VALUES (2, N'مسير الرواتب - مستحقات الموظفين', N'Payroll - employee dues', 7, 102)
INSERT INTO dbo.MainDataDefault (MDDCode, MDDName, MDDNameEng, MDDFrmValue, MDDValueNo) VALUES (3, N'مسير الرواتب - بنك / صندوق', N'Payroll - bank / cash', 7, 103)
INSERT INTO dbo.MainDataDefault (MDDCode, MDDName, MDDNameEng, MDDFrmValue, MDDValueNo) VALUES (4, N'مخالصة نهاية الخدمة', N'End of service settlement', 7, 104)
INSERT INTO dbo.MainDataDefault (MDDCode, MDDName, MDDNameEng, MDDFrmValue, MDDValueNo) VALUES (5, N'عهد الموظفين', N'Employee custody', 7, 105)
INSERT INTO dbo.MainDataDefault (MDDCode, MDDName, MDDNameEng, MDDFrmValue, MDDValueNo) VALUES (6, N'المكافآت', N'Bonuses', 7, 106)
INSERT INTO dbo.MainDataDefault (MDDCode, MDDName, MDDNameEng, MDDFrmValue, MDDValueNo) VALUES (7, N'تذاكر السفر', N'Travel tickets', 7, 107)
INSERT INTO dbo.MainDataDefault (MDDCode, MDDName, MDDNameEng, MDDFrmValue, MDDValueNo) VALUES (8, N'تقييم شهري', N'Monthly evaluation', 8, 1)
INSERT INTO dbo.MainDataDefault (MDDCode, MDDName, MDDNameEng, MDDFrmValue, MDDValueNo) VALUES (9, N'تقييم ربع سنوي', N'Quarterly evaluation', 8, 2)
INSERT INTO dbo.MainDataDefault (MDDCode, MDDName, MDDNameEng, MDDFrmValue, MDDValueNo) VALUES (10, N'تقييم نصف سنوي', N'Half-yearly evaluation', 8, 3)
INSERT INTO dbo.MainDataDefault (MDDCode, MDDName, MDDNameEng, MDDFrmValue, MDDValueNo) VALUES (11, N'تقييم سنوي', N'Annual evaluation', 8, 4)
INSERT INTO dbo.MainDataDefault (MDDCode, MDDName, MDDNameEng, MDDFrmValue, MDDValueNo) VALUES (12, N'مخالصة نهاية خدمة', N'End of service', 9, 0)
INSERT INTO dbo.MainDataDefault (MDDCode, MDDName, MDDNameEng, MDDFrmValue, MDDValueNo) VALUES (13, N'مخالصة إجازة', N'Leave settlement', 9, 1)
INSERT INTO dbo.MainAccCompanyHR (MACID, AccountValue, NameValue, NameValueEng, AccountID) VALUES (1, 20, N'الرواتب والأجور', N'Salaries and wages', 0)
INSERT INTO dbo.MainAccCompanyHR (MACID, AccountValue, NameValue, NameValueEng, AccountID) VALUES (2, 21, N'مستحقات الموظفين', N'Employee dues', 0)
INSERT INTO dbo.MainAccCompanyHR (MACID, AccountValue, NameValue, NameValueEng, AccountID) VALUES (3, 22, N'الغياب والخصومات', N'Absence and deductions', 0)
INSERT INTO dbo.MainAccCompanyHR (MACID, AccountValue, NameValue, NameValueEng, AccountID) VALUES (4, 23, N'سلف الموظفين', N'Employee loans', 0)
INSERT INTO dbo.MainAccCompanyHR (MACID, AccountValue, NameValue, NameValueEng, AccountID) VALUES (5, 24, N'عهد الموظفين', N'Employee custody', 0)
INSERT INTO dbo.MainAccCompanyHR (MACID, AccountValue, NameValue, NameValueEng, AccountID) VALUES (6, 25, N'المكافآت والعمل الإضافي', N'Bonuses and overtime', 0)
INSERT INTO dbo.MainAccCompanyHR (MACID, AccountValue, NameValue, NameValueEng, AccountID) VALUES (7, 26, N'مخصص نهاية الخدمة', N'End of service provision', 0)
INSERT INTO dbo.MainAccCompanyHR (MACID, AccountValue, NameValue, NameValueEng, AccountID) VALUES (8, 27, N'حسابات الموظفين', N'Employee accounts', 0)
INSERT INTO dbo.MainAccCompanyHR (MACID, AccountValue, NameValue, NameValueEng, AccountID) VALUES (9, 28, N'تذاكر السفر', N'Travel tickets', 0)
INSERT INTO dbo.MainAccCompanyHR (MACID, AccountValue, NameValue, NameValueEng, AccountID) VALUES (10, 29, N'بدل الإجازة', N'Leave allowance', 0)
INSERT INTO dbo.Gender (GenderID, GenderA, GenderE) VALUES (1, N'ذكر', N'Male')
INSERT INTO dbo.Gender (GenderID, GenderA, GenderE) VALUES (2, N'أنثى', N'Female')
INSERT INTO dbo.MaritalStatus (MaritalStatusID, MaritalStatusNameA, MaritalStatusNameE) VALUES (1, N'أعزب', N'Single')
INSERT INTO dbo.MaritalStatus (MaritalStatusID, MaritalStatusNameA, MaritalStatusNameE) VALUES (2, N'متزوج', N'Married')
INSERT INTO dbo.MaritalStatus (MaritalStatusID, MaritalStatusNameA, MaritalStatusNameE) VALUES (3, N'مطلق', N'Divorced')
INSERT INTO dbo.MaritalStatus (MaritalStatusID, MaritalStatusNameA, MaritalStatusNameE) VALUES (4, N'أرمل', N'Widowed')
INSERT INTO dbo.Religion (ReligionID, ReligionNameA, ReligionNameE) VALUES (1, N'مسلم', N'Muslim')
INSERT INTO dbo.Religion (ReligionID, ReligionNameA, ReligionNameE) VALUES (2, N'غير مسلم', N'Non-Muslim')
INSERT INTO dbo.BloodType (BloodTypeID, BloodTypeName) VALUES (1, N'A+')
INSERT INTO dbo.BloodType (BloodTypeID, BloodTypeName) VALUES (2, N'A-')
INSERT INTO dbo.BloodType (BloodTypeID, BloodTypeName) VALUES (3, N'B+')
INSERT INTO dbo.BloodType (BloodTypeID, BloodTypeName) VALUES (4, N'B-')
INSERT INTO dbo.BloodType (BloodTypeID, BloodTypeName) VALUES (5, N'AB+')
INSERT INTO dbo.BloodType (BloodTypeID, BloodTypeName) VALUES (6, N'AB-')
INSERT INTO dbo.BloodType (BloodTypeID, BloodTypeName) VALUES (7, N'O+')
INSERT INTO dbo.BloodType (BloodTypeID, BloodTypeName) VALUES (8, N'O-')
INSERT INTO dbo.Qualifications (QualificationID, QualificationNameA, QualificationNameE) VALUES (1, N'ابتدائي', N'Primary')
INSERT INTO dbo.Qualifications (QualificationID, QualificationNameA, QualificationNameE) VALUES (2, N'متوسط', N'Intermediate')
INSERT INTO dbo.Qualifications (QualificationID, QualificationNameA, QualificationNameE) VALUES (3, N'ثانوي', N'Secondary')
INSERT INTO dbo.Qualifications (QualificationID, QualificationNameA, QualificationNameE) VALUES (4, N'دبلوم', N'Diploma')
INSERT INTO dbo.Qualifications (QualificationID, QualificationNameA, QualificationNameE) VALUES (5, N'بكالوريوس', N'Bachelor')
INSERT INTO dbo.Qualifications (QualificationID, QualificationNameA, QualificationNameE) VALUES (6, N'ماجستير', N'Master')
INSERT INTO dbo.Qualifications (QualificationID, QualificationNameA, QualificationNameE) VALUES (7, N'دكتوراه', N'Doctorate')
INSERT INTO dbo.EmpStatus (StTypeID, StTypeNameA, StTypeNameE, Active) VALUES (1, N'على رأس العمل', N'On duty', 0)
INSERT INTO dbo.EmpStatus (StTypeID, StTypeNameA, StTypeNameE, Active) VALUES (2, N'في إجازة', N'On leave', 0)
INSERT INTO dbo.EmpStatus (StTypeID, StTypeNameA, StTypeNameE, Active) VALUES (3, N'منتهي الخدمة', N'Service ended', 1)
INSERT INTO dbo.PassportType (ID, PassportA, PassportE) VALUES (1, N'الإقامة', N'Residence')
INSERT INTO dbo.PassportType (ID, PassportA, PassportE) VALUES (2, N'جواز السفر', N'Passport')
INSERT INTO dbo.Languages (LanguageID, LanguageNameA, LanguageNameE) VALUES (1, N'العربية', N'Arabic')
INSERT INTO dbo.Languages (LanguageID, LanguageNameA, LanguageNameE) VALUES (2, N'الإنجليزية', N'English')
INSERT INTO dbo.SkillLevel (SkillLevelID, SkillLevelNameA, SkillLevelNameE) VALUES (1, N'ممتاز', N'Excellent')
INSERT INTO dbo.SkillLevel (SkillLevelID, SkillLevelNameA, SkillLevelNameE) VALUES (2, N'جيد جدا', N'Very good')
INSERT INTO dbo.SkillLevel (SkillLevelID, SkillLevelNameA, SkillLevelNameE) VALUES (3, N'جيد', N'Good')
INSERT INTO dbo.SkillLevel (SkillLevelID, SkillLevelNameA, SkillLevelNameE) VALUES (4, N'مقبول', N'Fair')
INSERT INTO dbo.LeaveType (LeaveTypeID, LeaveTypeNameAr, LeaveTypeNameEn, ChLeaveYear) VALUES (1, N'إجازة سنوية', N'Annual leave', 1)
INSERT INTO dbo.LeaveType (LeaveTypeID, LeaveTypeNameAr, LeaveTypeNameEn, ChLeaveYear) VALUES (2, N'إجازة مرضية', N'Sick leave', 0)
INSERT INTO dbo.LeaveType (LeaveTypeID, LeaveTypeNameAr, LeaveTypeNameEn, ChLeaveYear) VALUES (3, N'إجازة بدون راتب', N'Unpaid leave', 0)
INSERT INTO dbo.LeaveType (LeaveTypeID, LeaveTypeNameAr, LeaveTypeNameEn, ChLeaveYear) VALUES (4, N'إجازة اضطرارية', N'Emergency leave', 0)
INSERT INTO dbo.LeaveDays (DayValue, DayNameA, DayNameE, Status) VALUES (1, N'الأحد', N'Sunday', 0)
INSERT INTO dbo.LeaveDays (DayValue, DayNameA, DayNameE, Status) VALUES (2, N'الإثنين', N'Monday', 0)
INSERT INTO dbo.LeaveDays (DayValue, DayNameA, DayNameE, Status) VALUES (3, N'الثلاثاء', N'Tuesday', 0)
INSERT INTO dbo.LeaveDays (DayValue, DayNameA, DayNameE, Status) VALUES (4, N'الأربعاء', N'Wednesday', 0)
INSERT INTO dbo.LeaveDays (DayValue, DayNameA, DayNameE, Status) VALUES (5, N'الخميس', N'Thursday', 0)
INSERT INTO dbo.LeaveDays (DayValue, DayNameA, DayNameE, Status) VALUES (6, N'الجمعة', N'Friday', 1)
INSERT INTO dbo.LeaveDays (DayValue, DayNameA, DayNameE, Status) VALUES (7, N'السبت', N'Saturday', 1)
INSERT INTO dbo.DegreesData (ID, DegreeNo, Type) VALUES (1, 0, 1)
INSERT INTO dbo.DegreesData (ID, DegreeNo, Type) VALUES (2, 10, 1)
INSERT INTO dbo.DegreesData (ID, DegreeNo, Type) VALUES (3, 20, 1)
INSERT INTO dbo.DegreesData (ID, DegreeNo, Type) VALUES (4, 30, 1)
INSERT INTO dbo.DegreesData (ID, DegreeNo, Type) VALUES (5, 40, 1)
INSERT INTO dbo.DegreesData (ID, DegreeNo, Type) VALUES (6, 50, 1)
INSERT INTO dbo.DegreesData (ID, DegreeNo, Type) VALUES (7, 60, 1)
INSERT INTO dbo.DegreesData (ID, DegreeNo, Type) VALUES (8, 70, 1)
INSERT INTO dbo.DegreesData (ID, DegreeNo, Type) VALUES (9, 80, 1)
INSERT INTO dbo.DegreesData (ID, DegreeNo, Type) VALUES (10, 90, 1)
INSERT INTO dbo.DegreesData (ID, DegreeNo, Type) VALUES (11, 100, 1)
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (1, N'الأصول', N'Assets', 1, 0, 0, N'0', 0, 1, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (11, N'النقدية والبنوك', N'Cash and banks', 1, 0, 1, N'0', 0, 2, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (1101, N'الصندوق الرئيسي', N'Main cash box', 1, 0, 11, N'0', 1, 3, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (12, N'ذمم الموظفين', N'Employee receivables', 1, 0, 1, N'0', 0, 2, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (121, N'سلف الموظفين', N'Employee loans', 1, 0, 12, N'0', 0, 3, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (122, N'عهد الموظفين', N'Employee custody', 1, 0, 12, N'0', 0, 3, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (2, N'الخصوم', N'Liabilities', 1, 0, 0, N'0', 0, 1, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (21, N'مستحقات الموظفين', N'Employee dues', 1, 0, 2, N'0', 0, 2, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (22, N'رواتب مستحقة', N'Accrued salaries', 1, 0, 2, N'0', 0, 2, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (2201, N'رواتب مستحقة الدفع', N'Salaries payable', 1, 0, 22, N'0', 1, 3, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (4, N'الإيرادات', N'Revenue', 2, 0, 0, N'0', 0, 1, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (41, N'إيرادات أخرى', N'Other revenue', 2, 0, 4, N'0', 0, 2, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (4101, N'الغياب والخصومات', N'Absence and deductions', 2, 0, 41, N'0', 1, 3, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (5, N'المصروفات', N'Expenses', 2, 0, 0, N'0', 0, 1, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (51, N'مصروفات الموظفين', N'Employee costs', 2, 0, 5, N'0', 0, 2, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (5101, N'الرواتب والأجور', N'Salaries and wages', 2, 0, 51, N'0', 1, 3, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (5102, N'المكافآت والعمل الإضافي', N'Bonuses and overtime', 2, 0, 51, N'0', 1, 3, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (5103, N'مخصص نهاية الخدمة', N'End of service', 2, 0, 51, N'0', 1, 3, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (5104, N'تذاكر السفر', N'Travel tickets', 2, 0, 51, N'0', 1, 3, 0, N'')
INSERT INTO dbo.TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, TaxNo) VALUES (5105, N'بدل الإجازة', N'Leave allowance', 2, 0, 51, N'0', 1, 3, 0, N'')
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'1', 1, 1, 0, 0, 0, 0, N'0', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'11', 1, 1, 0, 0, 0, 0, N'1', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'1101', 1, 1, 0, 0, 0, 0, N'11', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'12', 1, 1, 0, 0, 0, 0, N'1', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'121', 1, 1, 0, 0, 0, 0, N'12', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'122', 1, 1, 0, 0, 0, 0, N'12', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'2', 1, 1, 0, 0, 0, 0, N'0', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'21', 1, 1, 0, 0, 0, 0, N'2', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'22', 1, 1, 0, 0, 0, 0, N'2', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'2201', 1, 1, 0, 0, 0, 0, N'22', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'4', 1, 1, 0, 0, 0, 0, N'0', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'41', 1, 1, 0, 0, 0, 0, N'4', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'4101', 1, 1, 0, 0, 0, 0, N'41', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'5', 1, 1, 0, 0, 0, 0, N'0', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'51', 1, 1, 0, 0, 0, 0, N'5', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'5101', 1, 1, 0, 0, 0, 0, N'51', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'5102', 1, 1, 0, 0, 0, 0, N'51', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'5103', 1, 1, 0, 0, 0, 0, N'51', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'5104', 1, 1, 0, 0, 0, 0, N'51', 0)
INSERT INTO dbo.AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo, VirualBalance) VALUES (N'5105', 1, 1, 0, 0, 0, 0, N'51', 0)
GO
-- Payroll totals per month, branch and department (DSReport ViewPayrollTotal, FrmPayrollStatmentsTotal)
CREATE VIEW dbo.ViewPayrollTotal AS
SELECT PayRollDate, BranchID, BWBrWaName, DepartmentID, DepartmentNameA, DepartmentNameE, COUNT(*) AS EmpCount, SUM(BasicSalary) AS BasicSalary, SUM(HousingAllow) AS HousingAllow, SUM(TransAllow) AS TransAllow, SUM(HealthInsurance) AS HealthInsurance, SUM(OtherAllow) AS OtherAllow, SUM(BonusAmount) AS BonusAmount, SUM(TotalOverTime) AS TotalOverTime, SUM(AllowanceLeave) AS AllowanceLeave, SUM(TotalDeduction) AS TotalDeduction, SUM(AbesnAmount) AS AbesnAmount, SUM(Loan) AS Loan, SUM(Socialinsurance) AS Socialinsurance, SUM(OpenBalance) AS OpenBalance, SUM(TotalPay) AS TotalPay
FROM dbo.ViewPayroll GROUP BY PayRollDate, BranchID, BWBrWaName, DepartmentID, DepartmentNameA, DepartmentNameE
GO
-- Views of the loans, social insurance and pay movements reports
CREATE VIEW dbo.ViewLoansInstallment AS
SELECT ld.ID, ld.IDLoan, lf.LoanOrderNo, lf.LoanOrderDate, lf.InstallmentAmount AS LoanAmount, lf.InstallmentIn, ld.EmployeeCode, v.EmployeeNameA, v.EmployeeNameE, v.BranchID, ld.FromMonth, ld.InstallmentAmount, (SELECT ISNULL(SUM(pr.Loan), 0) FROM dbo.PayRoll pr WHERE pr.EmployeeCode = ld.EmployeeCode AND pr.PayRollDate = ld.FromMonth) AS PaymentAm, ld.InstallmentAmount - (SELECT ISNULL(SUM(pr.Loan), 0) FROM dbo.PayRoll pr WHERE pr.EmployeeCode = ld.EmployeeCode AND pr.PayRollDate = ld.FromMonth) AS RemainAm
FROM dbo.LoansDetails ld INNER JOIN dbo.LoansForms lf ON lf.LoanOrderNo = ld.IDLoan INNER JOIN dbo.ViewEmployees v ON v.EmployeeCode = ld.EmployeeCode
GO
CREATE VIEW dbo.ViewSocial AS
SELECT p.PayRollID, p.EmployeeCode, p.EmployeeNameA, p.EmployeeNameE, e.SocialInsurance AS SocialInsuranceNo, p.PayRollDate, p.BasicSalary, p.HousingAllow, p.Socialinsurance, p.BranchID, p.DepartmentID, p.DepartmentNameA, p.DepartmentNameE
FROM dbo.ViewPayroll p INNER JOIN dbo.EmployeesDetails e ON e.EmployeeCode = p.EmployeeCode
GO
CREATE VIEW dbo.MovementPay AS
SELECT PayRollID, EmployeeCode, EmployeeNameA, EmployeeNameE, PayRollDate, Days, BasicSalary, HousingAllow, TransAllow, HealthInsurance, OtherAllow, BonusAmount, TotalOverTime, AllowanceLeave, TotalDeduction, AbesnAmount, Loan, Socialinsurance, TotalPay, BranchID, DepartmentNameA, DepartmentNameE
FROM dbo.ViewPayroll
GO
