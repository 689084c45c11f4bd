Partial Public Class DSReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViewLeaveDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViewLeaveRow)
        
        Private columnLeaveTypeID As Global.System.Data.DataColumn
        
        Private columnLeaveTypeNameAr As Global.System.Data.DataColumn
        
        Private columnLeaveTypeNameEn As Global.System.Data.DataColumn
        
        Private columnEmployeeCode As Global.System.Data.DataColumn
        
        Private columnLeaveOrderDate As Global.System.Data.DataColumn
        
        Private columnLeaveStart As Global.System.Data.DataColumn
        
        Private columnLeaveEnd As Global.System.Data.DataColumn
        
        Private columnLAddress As Global.System.Data.DataColumn
        
        Private columnMobile As Global.System.Data.DataColumn
        
        Private columnNote As Global.System.Data.DataColumn
        
        Private columnLeaveDone As Global.System.Data.DataColumn
        
        Private columnLeaveOrderNo As Global.System.Data.DataColumn
        
        Private columnCountDayLeave As Global.System.Data.DataColumn
        
        Private columnRetLeaveDone As Global.System.Data.DataColumn
        
        Private columnReDate As Global.System.Data.DataColumn
        
        Private columnEmployeeNameE As Global.System.Data.DataColumn
        
        Private columnEmployeeNameA As Global.System.Data.DataColumn
        
        Private columnDepartmentID As Global.System.Data.DataColumn
        
        Private columnBranchID As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnChLeaveYear As Global.System.Data.DataColumn
        
        Private columnSAddress As Global.System.Data.DataColumn
        
        Private columnSFax As Global.System.Data.DataColumn
        
        Private columnSPhone As Global.System.Data.DataColumn
        
        Private columnSName As Global.System.Data.DataColumn
        
        Private columnNameProfessionsE As Global.System.Data.DataColumn
        
        Private columnNameProfessionsA As Global.System.Data.DataColumn
        
        Private columnBWBrWaName As Global.System.Data.DataColumn
        
        Private columnBWCode As Global.System.Data.DataColumn
        
        Private columnProfessionsID As Global.System.Data.DataColumn
        
        Private columnDepartmentNameA As Global.System.Data.DataColumn
        
        Private columnDepartmentNameE As Global.System.Data.DataColumn
        
        Private columnActive As Global.System.Data.DataColumn
        
        Private columnBloodType As Global.System.Data.DataColumn
        
        Private columnBloodTypeName As Global.System.Data.DataColumn
        
        Private columnJobDescription As Global.System.Data.DataColumn
        
        Private columnJobNameE As Global.System.Data.DataColumn
        
        Private columnJobNameA As Global.System.Data.DataColumn
        
        Private columnMaritalStatusNameE As Global.System.Data.DataColumn
        
        Private columnMaritalStatusNameA As Global.System.Data.DataColumn
        
        Private columnReligionNameE As Global.System.Data.DataColumn
        
        Private columnReligionNameA As Global.System.Data.DataColumn
        
        Private columnStTypeNameA As Global.System.Data.DataColumn
        
        Private columnStTypeNameE As Global.System.Data.DataColumn
        
        Private columnCConNameEng As Global.System.Data.DataColumn
        
        Private columnCConNameArb As Global.System.Data.DataColumn
        
        Private columnQualificationNameE As Global.System.Data.DataColumn
        
        Private columnQualificationNameA As Global.System.Data.DataColumn
        
        Private columnGenderE As Global.System.Data.DataColumn
        
        Private columnGenderA As Global.System.Data.DataColumn
        
        Private columnAccIDO As Global.System.Data.DataColumn
        
        Private columnAccIDE As Global.System.Data.DataColumn
        
        Private columnAccIDDe As Global.System.Data.DataColumn
        
        Private columnEmpImage As Global.System.Data.DataColumn
        
        Private columnAccID As Global.System.Data.DataColumn
        
        Private columnPermissionString As Global.System.Data.DataColumn
        
        Private columnJobID As Global.System.Data.DataColumn
        
        Private columnCategoryID As Global.System.Data.DataColumn
        
        Private columnHireDate As Global.System.Data.DataColumn
        
        Private columnManager As Global.System.Data.DataColumn
        
        Private columnSponsorAddress As Global.System.Data.DataColumn
        
        Private columnSponsorPhone As Global.System.Data.DataColumn
        
        Private columnExpr1 As Global.System.Data.DataColumn
        
        Private columnSponsorNameID As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnPhone As Global.System.Data.DataColumn
        
        Private columnAddressE As Global.System.Data.DataColumn
        
        Private columnAddressA As Global.System.Data.DataColumn
        
        Private columnBankAccountNo As Global.System.Data.DataColumn
        
        Private columnBankName As Global.System.Data.DataColumn
        
        Private columnSocialInsurance As Global.System.Data.DataColumn
        
        Private columnMedicalInsExpires As Global.System.Data.DataColumn
        
        Private columnMedicalInsurance As Global.System.Data.DataColumn
        
        Private columnDrivingLicExpires As Global.System.Data.DataColumn
        
        Private columnDrivingLicNo As Global.System.Data.DataColumn
        
        Private columnResidenceExpires As Global.System.Data.DataColumn
        
        Private columnResidenceNo As Global.System.Data.DataColumn
        
        Private columnNationalExpires As Global.System.Data.DataColumn
        
        Private columnNationalNo As Global.System.Data.DataColumn
        
        Private columnPassportExpires As Global.System.Data.DataColumn
        
        Private columnPassportNo As Global.System.Data.DataColumn
        
        Private columnDependents As Global.System.Data.DataColumn
        
        Private columnMaritalStatus As Global.System.Data.DataColumn
        
        Private columnNationality As Global.System.Data.DataColumn
        
        Private columnMajor As Global.System.Data.DataColumn
        
        Private columnQualification As Global.System.Data.DataColumn
        
        Private columnReligionID As Global.System.Data.DataColumn
        
        Private columnDOBGR As Global.System.Data.DataColumn
        
        Private columnDOBHI As Global.System.Data.DataColumn
        
        Private columnGenderID As Global.System.Data.DataColumn
        
        Private columnPasswords As Global.System.Data.DataColumn
        
        Private columnChPayment As Global.System.Data.DataColumn
        
        Private columnTypePaymentID As Global.System.Data.DataColumn
        
        Private columnDateAddPayment As Global.System.Data.DataColumn
        
        Private columnAmount As Global.System.Data.DataColumn
        
        Private columnCountDayLeaveWork As Global.System.Data.DataColumn
        
        Private columnLeaveDue As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ResidenceNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResidenceNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NationalExpiresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNationalExpires
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NationalNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNationalNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PassportExpiresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPassportExpires
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PassportNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPassportNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DependentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDependents
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MaritalStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaritalStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NationalityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNationality
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MajorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMajor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property QualificationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQualification
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ReligionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReligionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DOBGRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOBGR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DOBHIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOBHI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GenderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGenderID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PasswordsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPasswords
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ChPaymentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChPayment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TypePaymentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypePaymentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DateAddPaymentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateAddPayment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CountDayLeaveWorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountDayLeaveWork
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LeaveDueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeaveDue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ViewLeaveRow
            Get
                Return CType(Me.Rows(index),ViewLeaveRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViewLeaveRowChanging As ViewLeaveRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViewLeaveRowChanged As ViewLeaveRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViewLeaveRowDeleting As ViewLeaveRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViewLeaveRowDeleted As ViewLeaveRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddViewLeaveRow(ByVal row As ViewLeaveRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddViewLeaveRow( _
                    ByVal LeaveTypeID As Integer,  _
                    ByVal LeaveTypeNameAr As String,  _
                    ByVal LeaveTypeNameEn As String,  _
                    ByVal EmployeeCode As String,  _
                    ByVal LeaveOrderDate As String,  _
                    ByVal LeaveStart As String,  _
                    ByVal LeaveEnd As String,  _
                    ByVal LAddress As String,  _
                    ByVal Mobile As String,  _
                    ByVal Note As String,  _
                    ByVal LeaveDone As Boolean,  _
                    ByVal LeaveOrderNo As Integer,  _
                    ByVal CountDayLeave As Double,  _
                    ByVal RetLeaveDone As Boolean,  _
                    ByVal ReDate As String,  _
                    ByVal EmployeeNameE As String,  _
                    ByVal EmployeeNameA As String,  _
                    ByVal DepartmentID As Integer,  _
                    ByVal BranchID As String,  _
                    ByVal Status As Integer,  _
                    ByVal ChLeaveYear As Boolean,  _
                    ByVal SAddress As String,  _
                    ByVal SFax As String,  _
                    ByVal SPhone As String,  _
                    ByVal SName As String,  _
                    ByVal NameProfessionsE As String,  _
                    ByVal NameProfessionsA As String,  _
                    ByVal BWBrWaName As String,  _
                    ByVal BWCode As Integer,  _
                    ByVal ProfessionsID As Integer,  _
                    ByVal DepartmentNameA As String,  _
                    ByVal DepartmentNameE As String,  _
                    ByVal Active As Integer,  _
                    ByVal BloodType As Integer,  _
                    ByVal BloodTypeName As String,  _
                    ByVal JobDescription As String,  _
                    ByVal JobNameE As String,  _
                    ByVal JobNameA As String,  _
                    ByVal MaritalStatusNameE As String,  _
                    ByVal MaritalStatusNameA As String,  _
                    ByVal ReligionNameE As String,  _
                    ByVal ReligionNameA As String,  _
                    ByVal StTypeNameA As String,  _
                    ByVal StTypeNameE As String,  _
                    ByVal CConNameEng As String,  _
                    ByVal CConNameArb As String,  _
                    ByVal QualificationNameE As String,  _
                    ByVal QualificationNameA As String,  _
                    ByVal GenderE As String,  _
                    ByVal GenderA As String,  _
                    ByVal AccIDO As String,  _
                    ByVal AccIDE As String,  _
                    ByVal AccIDDe As String,  _
                    ByVal EmpImage() As Byte,  _
                    ByVal AccID As String,  _
                    ByVal PermissionString As String,  _
                    ByVal JobID As String,  _
                    ByVal CategoryID As Integer,  _
                    ByVal HireDate As String,  _
                    ByVal Manager As String,  _
                    ByVal SponsorAddress As String,  _
                    ByVal SponsorPhone As String,  _
                    ByVal Expr1 As String,  _
                    ByVal SponsorNameID As String,  _
                    ByVal Email As String,  _
                    ByVal Phone As String,  _
                    ByVal AddressE As String,  _
                    ByVal AddressA As String,  _
                    ByVal BankAccountNo As String,  _
                    ByVal BankName As String,  _
                    ByVal SocialInsurance As String,  _
                    ByVal MedicalInsExpires As String,  _
                    ByVal MedicalInsurance As String,  _
                    ByVal DrivingLicExpires As String,  _
                    ByVal DrivingLicNo As String,  _
                    ByVal ResidenceExpires As String,  _
                    ByVal ResidenceNo As String,  _
                    ByVal NationalExpires As String,  _
                    ByVal NationalNo As String,  _
                    ByVal PassportExpires As String,  _
                    ByVal PassportNo As String,  _
                    ByVal Dependents As String,  _
                    ByVal MaritalStatus As Integer,  _
                    ByVal Nationality As Integer,  _
                    ByVal Major As String,  _
                    ByVal Qualification As Integer,  _
                    ByVal ReligionID As Integer,  _
                    ByVal DOBGR As String,  _
                    ByVal DOBHI As String,  _
                    ByVal GenderID As Integer,  _
                    ByVal Passwords As String,  _
                    ByVal ChPayment As Boolean,  _
                    ByVal TypePaymentID As Integer,  _
                    ByVal DateAddPayment As String,  _
                    ByVal Amount As Double,  _
                    ByVal CountDayLeaveWork As Double,  _
                    ByVal LeaveDue As Double) As ViewLeaveRow
            Dim rowViewLeaveRow As ViewLeaveRow = CType(Me.NewRow,ViewLeaveRow)
            Dim columnValuesArray() As Object = New Object() {LeaveTypeID, LeaveTypeNameAr, LeaveTypeNameEn, EmployeeCode, LeaveOrderDate, LeaveStart, LeaveEnd, LAddress, Mobile, Note, LeaveDone, LeaveOrderNo, CountDayLeave, RetLeaveDone, ReDate, EmployeeNameE, EmployeeNameA, DepartmentID, BranchID, Status, ChLeaveYear, SAddress, SFax, SPhone, SName, NameProfessionsE, NameProfessionsA, BWBrWaName, BWCode, ProfessionsID, DepartmentNameA, DepartmentNameE, Active, BloodType, BloodTypeName, JobDescription, JobNameE, JobNameA, MaritalStatusNameE, MaritalStatusNameA, ReligionNameE, ReligionNameA, StTypeNameA, StTypeNameE, CConNameEng, CConNameArb, QualificationNameE, QualificationNameA, GenderE, GenderA, AccIDO, AccIDE, AccIDDe, EmpImage, AccID, PermissionString, JobID, CategoryID, HireDate, Manager, SponsorAddress, SponsorPhone, Expr1, SponsorNameID, Email, Phone, AddressE, AddressA, BankAccountNo, BankName, SocialInsurance, MedicalInsExpires, MedicalInsurance, DrivingLicExpires, DrivingLicNo, ResidenceExpires, ResidenceNo, NationalExpires, NationalNo, PassportExpires, PassportNo, Dependents, MaritalStatus, Nationality, Major, Qualification, ReligionID, DOBGR, DOBHI, GenderID, Passwords, ChPayment, TypePaymentID, DateAddPayment, Amount, CountDayLeaveWork, LeaveDue}
            rowViewLeaveRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViewLeaveRow)
            Return rowViewLeaveRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViewLeaveDataTable = CType(MyBase.Clone,ViewLeaveDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViewLeaveDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnLeaveTypeID = MyBase.Columns("LeaveTypeID")
            Me.columnLeaveTypeNameAr = MyBase.Columns("LeaveTypeNameAr")
            Me.columnLeaveTypeNameEn = MyBase.Columns("LeaveTypeNameEn")
            Me.columnEmployeeCode = MyBase.Columns("EmployeeCode")
            Me.columnLeaveOrderDate = MyBase.Columns("LeaveOrderDate")
            Me.columnLeaveStart = MyBase.Columns("LeaveStart")
            Me.columnLeaveEnd = MyBase.Columns("LeaveEnd")
            Me.columnLAddress = MyBase.Columns("LAddress")
            Me.columnMobile = MyBase.Columns("Mobile")
            Me.columnNote = MyBase.Columns("Note")
            Me.columnLeaveDone = MyBase.Columns("LeaveDone")
            Me.columnLeaveOrderNo = MyBase.Columns("LeaveOrderNo")
            Me.columnCountDayLeave = MyBase.Columns("CountDayLeave")
            Me.columnRetLeaveDone = MyBase.Columns("RetLeaveDone")
            Me.columnReDate = MyBase.Columns("ReDate")
            Me.columnEmployeeNameE = MyBase.Columns("EmployeeNameE")
            Me.columnEmployeeNameA = MyBase.Columns("EmployeeNameA")
            Me.columnDepartmentID = MyBase.Columns("DepartmentID")
            Me.columnBranchID = MyBase.Columns("BranchID")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnChLeaveYear = MyBase.Columns("ChLeaveYear")
            Me.columnSAddress = MyBase.Columns("SAddress")
            Me.columnSFax = MyBase.Columns("SFax")
            Me.columnSPhone = MyBase.Columns("SPhone")
            Me.columnSName = MyBase.Columns("SName")
            Me.columnNameProfessionsE = MyBase.Columns("NameProfessionsE")
            Me.columnNameProfessionsA = MyBase.Columns("NameProfessionsA")
            Me.columnBWBrWaName = MyBase.Columns("BWBrWaName")
            Me.columnBWCode = MyBase.Columns("BWCode")
            Me.columnProfessionsID = MyBase.Columns("ProfessionsID")
            Me.columnDepartmentNameA = MyBase.Columns("DepartmentNameA")
            Me.columnDepartmentNameE = MyBase.Columns("DepartmentNameE")
            Me.columnActive = MyBase.Columns("Active")
            Me.columnBloodType = MyBase.Columns("BloodType")
            Me.columnBloodTypeName = MyBase.Columns("BloodTypeName")
            Me.columnJobDescription = MyBase.Columns("JobDescription")
            Me.columnJobNameE = MyBase.Columns("JobNameE")
            Me.columnJobNameA = MyBase.Columns("JobNameA")
            Me.columnMaritalStatusNameE = MyBase.Columns("MaritalStatusNameE")
            Me.columnMaritalStatusNameA = MyBase.Columns("MaritalStatusNameA")
            Me.columnReligionNameE = MyBase.Columns("ReligionNameE")
            Me.columnReligionNameA = MyBase.Columns("ReligionNameA")
            Me.columnStTypeNameA = MyBase.Columns("StTypeNameA")
            Me.columnStTypeNameE = MyBase.Columns("StTypeNameE")
            Me.columnCConNameEng = MyBase.Columns("CConNameEng")
            Me.columnCConNameArb = MyBase.Columns("CConNameArb")
            Me.columnQualificationNameE = MyBase.Columns("QualificationNameE")
            Me.columnQualificationNameA = MyBase.Columns("QualificationNameA")
            Me.columnGenderE = MyBase.Columns("GenderE")
            Me.columnGenderA = MyBase.Columns("GenderA")
            Me.columnAccIDO = MyBase.Columns("AccIDO")
            Me.columnAccIDE = MyBase.Columns("AccIDE")
            Me.columnAccIDDe = MyBase.Columns("AccIDDe")
            Me.columnEmpImage = MyBase.Columns("EmpImage")
            Me.columnAccID = MyBase.Columns("AccID")
            Me.columnPermissionString = MyBase.Columns("PermissionString")
            Me.columnJobID = MyBase.Columns("JobID")
            Me.columnCategoryID = MyBase.Columns("CategoryID")
            Me.columnHireDate = MyBase.Columns("HireDate")
            Me.columnManager = MyBase.Columns("Manager")
            Me.columnSponsorAddress = MyBase.Columns("SponsorAddress")
            Me.columnSponsorPhone = MyBase.Columns("SponsorPhone")
            Me.columnExpr1 = MyBase.Columns("Expr1")
            Me.columnSponsorNameID = MyBase.Columns("SponsorNameID")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnAddressE = MyBase.Columns("AddressE")
            Me.columnAddressA = MyBase.Columns("AddressA")
            Me.columnBankAccountNo = MyBase.Columns("BankAccountNo")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnSocialInsurance = MyBase.Columns("SocialInsurance")
            Me.columnMedicalInsExpires = MyBase.Columns("MedicalInsExpires")
            Me.columnMedicalInsurance = MyBase.Columns("MedicalInsurance")
            Me.columnDrivingLicExpires = MyBase.Columns("DrivingLicExpires")
            Me.columnDrivingLicNo = MyBase.Columns("DrivingLicNo")
            Me.columnResidenceExpires = MyBase.Columns("ResidenceExpires")
            Me.columnResidenceNo = MyBase.Columns("ResidenceNo")
            Me.columnNationalExpires = MyBase.Columns("NationalExpires")
            Me.columnNationalNo = MyBase.Columns("NationalNo")
            Me.columnPassportExpires = MyBase.Columns("PassportExpires")
            Me.columnPassportNo = MyBase.Columns("PassportNo")
            Me.columnDependents = MyBase.Columns("Dependents")
            Me.columnMaritalStatus = MyBase.Columns("MaritalStatus")
            Me.columnNationality = MyBase.Columns("Nationality")
            Me.columnMajor = MyBase.Columns("Major")
            Me.columnQualification = MyBase.Columns("Qualification")
            Me.columnReligionID = MyBase.Columns("ReligionID")
            Me.columnDOBGR = MyBase.Columns("DOBGR")
            Me.columnDOBHI = MyBase.Columns("DOBHI")
            Me.columnGenderID = MyBase.Columns("GenderID")
            Me.columnPasswords = MyBase.Columns("Passwords")
            Me.columnChPayment = MyBase.Columns("ChPayment")
            Me.columnTypePaymentID = MyBase.Columns("TypePaymentID")
            Me.columnDateAddPayment = MyBase.Columns("DateAddPayment")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnCountDayLeaveWork = MyBase.Columns("CountDayLeaveWork")
            Me.columnLeaveDue = MyBase.Columns("LeaveDue")
        End Sub
        
    End Class
    
End Class
