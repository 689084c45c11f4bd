Imports Classes
Imports BasicData

''' <summary>
''' The BasicData screens driven through their own controls against the test database.
''' </summary>
Public Class BasicDataTests
    Private ReadOnly Cls As New ClsClasses

    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        Return CType(F.Controls.Find(Name, True)(0), T)
    End Function

    Private Sub Click(F As Form, Name As String)
        Ctl(Of Button)(F, Name).PerformClick()
        Dialogs.Pump(50)
    End Sub

    Private Sub UseBasicData()
        TestDb.Use()
        Call New ClsBasicData().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, "False", "en-Us", TestDb.FinancialID)
    End Sub

    <Fact>
    Public Sub ContractTypesAreAddedEditedAndDeletedAndABlankNameIsRefused()
        UseBasicData()
        Using d As New Dialogs(DialogResult.Yes), f As New FrmTypeContract
            f.Show() : Dialogs.Pump()
            For Each n In {"DTPWork", "DtSett", "DtCheck", "DTLeave", "DTPeriodSet"} : Ctl(Of DateTimePicker)(f, n).CustomFormat = "yyyy/MM/dd" : Next
            Click(f, "BtnNew")
            Dim No As Integer = CInt(Ctl(Of TextBox)(f, "TxtTypeNo").Text)
            Ctl(Of TextBox)(f, "TxtNameArb").Text = "عقد تجربة"
            Ctl(Of TextBox)(f, "TxtNameEng").Text = "Trial"
            Click(f, "BtnSave")
            Assert.Equal("Trial", TestDb.Scalar("SELECT ContractTypeNameE FROM ContractType WHERE ContractTypeID=@p0", No))

            Ctl(Of ListBox)(f, "LisBSearch").SelectedValue = No
            Click(f, "BtnEdit")
            Ctl(Of TextBox)(f, "TxtNameEng").Text = "Trial period"
            Click(f, "BtnSave")
            Assert.Equal("Trial period", TestDb.Scalar("SELECT ContractTypeNameE FROM ContractType WHERE ContractTypeID=@p0", No))

            Click(f, "BtnNew")
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("SelectNameN")}, d.Messages)
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM ContractType WHERE ContractTypeID=@p0", No + 1)))
            Click(f, "BtnUndo")

            Ctl(Of ListBox)(f, "LisBSearch").SelectedValue = No
            Click(f, "BtnDelete")
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM ContractType WHERE ContractTypeID=@p0", No)))
        End Using
    End Sub

    <Fact>
    Public Sub CountriesAndTheirCitiesAreKeptAndADuplicateNameIsRefused()
        UseBasicData()
        Using d As New Dialogs(), f As New FrmCountries
            f.Show() : Dialogs.Pump()
            For Each n In {"DTPWork", "DtSett", "DtCheck", "DTLeave", "DTPeriodSet"} : Ctl(Of DateTimePicker)(f, n).CustomFormat = "yyyy/MM/dd" : Next
            Click(f, "BtnNew")
            Dim No As Integer = CInt(Ctl(Of TextBox)(f, "TxtTypeNo").Text)
            Ctl(Of TextBox)(f, "TxtNameArb").Text = "بلد تجربة"
            Ctl(Of TextBox)(f, "TxtNameEng").Text = "Testland"
            Click(f, "BtnSave")
            Assert.Equal("Testland", TestDb.Scalar("SELECT CConNameEng FROM Country WHERE CountryID=@p0", No))
            Click(f, "BtnNew")
            Ctl(Of TextBox)(f, "TxtNameArb").Text = "بلد تجربة"
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("NameFoundN")}, d.Messages)
            Click(f, "BtnUndo")

            Using c As New FrmCitys
                c.Show() : Dialogs.Pump()
                Click(c, "BtnNew")
                Dim City As Integer = CInt(Ctl(Of TextBox)(c, "TxtTypeNo").Text)
                Ctl(Of TextBox)(c, "TxtNameEng").Text = "Test city"
                Ctl(Of ComboBox)(c, "CmbCountry").SelectedValue = No.ToString
                Click(c, "BtnSave")
                Assert.Equal(No, CInt(TestDb.Scalar("SELECT CountryID FROM Cities WHERE CityID=@p0 AND CityNameArb='Test city'", City)))
            End Using
        End Using
    End Sub
    ''' <summary>An employee with a contract (basic salary only) and a cash box for the settlement.</summary>
    Private Sub AddEmployee(Code As String, HireDate As String, Basic As Double, Optional ContractEnd As String = "2030/01/01")
        If CInt(TestDb.Scalar("SELECT count(*) FROM Departments")) = 0 Then
            TestDb.Scalar("INSERT INTO Departments (DepartmentID,DepartmentNameA,DepartmentNameE) VALUES ('1',N'الإدارة','Administration')")
            TestDb.Scalar("INSERT INTO Job (JobID,JobNameA,JobNameE) VALUES ('1',N'محاسب','Accountant')")
            TestDb.Scalar("INSERT INTO EmployeeCategory (CategoryID,CategoryNameA,CategoryNameE) VALUES (1,N'إداري','Staff')")
        End If
        TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeeNameE,BranchID,HireDate,GenderID,BloodType,MaritalStatus,Qualification,Nationality,ReligionID,ChType,AccIDDe,AccIDE,AccIDO," &
                      "DepartmentID,JobID,CategoryID,Status,Manager,ProfessionsID,SponsorName,BankName,CostCenterID) VALUES (@p0,@p1,@p2,1,@p3,1,1,1,1,1,1,1,'0','0','0','1','1',1,1,'0',0,'0',0,0)", Code, "موظف " & Code, "Employee " & Code, HireDate)
        TestDb.Scalar("INSERT INTO Contracts (ContractID,EmployeeCode,ContractStart,ContractEnd,BasicSalary,HousingAllow,TransAllow,HealthInsurance,OtherAllow,NoOfVacationDay,NoOfTicket,TicketAmount,SocialnsuranceAmount) " &
                      "VALUES (@p0,@p1,@p2,@p3,@p4,0,0,0,0,21,0,0,0)", CInt(Code), Code, HireDate, ContractEnd, Basic)
    End Sub

    <Fact>
    Public Sub EmployeeFileIsOpenedFromTheSearchAndSavedAndAMissingGenderIsRefused()
        UseBasicData()
        AddEmployee("901", "2021/03/01", 4000)
        TestDb.Scalar("UPDATE EmployeesDetails SET AccIDDe='1101', AccIDE='1102', AccIDO='1103' WHERE EmployeeCode='901'")
        Using d As New Dialogs(), s As New FrmSearchEmployees
            s.Show() : Dialogs.Pump()
            Ctl(Of TextBox)(s, "TxtSearch").Text = "901"
            s.ShowEmpNo()
            Dialogs.Pump()
        End Using
        Dim f = Application.OpenForms.OfType(Of FrmEmployee).Single()
        Try
            Assert.Equal("Employee 901", Ctl(Of TextBox)(f, "TxtEmployeeNameE").Text)
            Click(f, "BtnEdit")
            Ctl(Of TextBox)(f, "TxtEmployeeNameE").Text = "Employee Edited"
            Ctl(Of TextBox)(f, "TxtMobile").Text = "0501234567"
            Click(f, "BtnSave")
            Assert.Equal("Employee Edited", TestDb.Scalar("SELECT EmployeeNameE FROM EmployeesDetails WHERE EmployeeCode='901'"))
            Assert.Equal("0501234567", TestDb.Scalar("SELECT Mobile FROM EmployeesDetails WHERE EmployeeCode='901'"))

            Click(f, "BtnEdit")
            Ctl(Of ComboBox)(f, "CmbGender").SelectedValue = "0"
            Ctl(Of TextBox)(f, "TxtMobile").Text = "0509999999"
            Click(f, "BtnSave")
            Assert.True(Ctl(Of Button)(f, "BtnSave").Enabled)
            Assert.Equal("0501234567", TestDb.Scalar("SELECT Mobile FROM EmployeesDetails WHERE EmployeeCode='901'"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SettlementComputesEndOfServiceFromServiceYearsAndSavesIt()
        UseBasicData()
        AddEmployee("902", "2020/01/01", 3000)
        TestDb.Scalar("INSERT INTO MainData (MDCode,MBranchID,MName,MNameEng,MFrmValue,MAccID) VALUES (9001,1,N'صندوق','Cash box',0,'0')")
        Using d As New Dialogs(), f As New FrmSettlement
            f.Show() : Dialogs.Pump()
            For Each n In {"DTPWork", "DtSett", "DtCheck", "DTLeave", "DTPeriodSet"} : Ctl(Of DateTimePicker)(f, n).CustomFormat = "yyyy/MM/dd" : Next
            Click(f, "BtnNew")
            Ctl(Of DateTimePicker)(f, "DtSett").Text = "2025/01/01"
            Ctl(Of ComboBox)(f, "CmbTypeSett").SelectedIndex = 2
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = "902"
            Dim Period = Ctl(Of DateTimePicker)(f, "DTPeriodSet")
            Period.Checked = True
            Period.Text = "2020/01/01"
            Dialogs.Pump()
            ' 5 years at BounsDays (15) a year = 75 days, at 3000 / 30 a day.
            Assert.Equal("75", Ctl(Of TextBox)(f, "TxtDay").Text)
            Assert.Equal("7500", Ctl(Of TextBox)(f, "TxtSettAmount").Text)
            Ctl(Of ComboBox)(f, "CmbBanck").SelectedIndex = 0
            Click(f, "BtnSave")
            Assert.Empty(d.Messages)
        End Using
        Assert.Equal(7500.0, CDbl(TestDb.Scalar("SELECT SetAmount FROM SettlementEmp WHERE EmployeeCode='902'")))
        Assert.Equal("2025/01/01", TestDb.Scalar("SELECT SettDate FROM SettlementEmp WHERE EmployeeCode='902'"))
        Assert.Equal(CDbl(TestDb.Scalar("SELECT SetAmount+SetLeveAmount+TickAmount+AmountOther+OpenBalance+BonusAmount+TotalOverTime-Socialinsurance-TotalDeduction-AbesnAmount-Loan FROM SettlementEmp WHERE EmployeeCode='902'")),
                     CDbl(TestDb.Scalar("SELECT TotalPay FROM SettlementEmp WHERE EmployeeCode='902'")), 2)

        ' The report lists it, and a double-click opens it again.
        Using r As New FrmReportSettelment
            r.Show() : Dialogs.Pump()
            Ctl(Of DateTimePicker)(r, "DtFrom").Text = "2025/01/01"
            Ctl(Of DateTimePicker)(r, "DtTo").Text = "2025/12/31"
            Click(r, "BtnFind")
            Dim Grid = Ctl(Of DataGridView)(r, "DataGridView1")
            Assert.Equal(1, Grid.Rows.Count)
            Assert.Equal("902", Grid.Rows(0).Cells("EmployeeCode").Value.ToString)
        End Using
    End Sub

    <Fact>
    Public Sub ResignationPaysTwoThirdsBetweenFiveAndTenYearsAndNothingBeforeTheMinimum()
        UseBasicData()
        AddEmployee("903", "2019/01/01", 3000)
        AddEmployee("904", "2024/06/01", 3000)
        Using d As New Dialogs(), f As New FrmSettlement
            f.Show() : Dialogs.Pump()
            For Each n In {"DTPWork", "DtSett", "DtCheck", "DTLeave", "DTPeriodSet"} : Ctl(Of DateTimePicker)(f, n).CustomFormat = "yyyy/MM/dd" : Next
            For Each Emp In {"903", "904"}
                Click(f, "BtnNew")
                Ctl(Of DateTimePicker)(f, "DtSett").Text = "2025/01/01"
                Ctl(Of ComboBox)(f, "CmbTypeSett").SelectedIndex = 3
                Ctl(Of ComboBox)(f, "CmbEmpNo").Text = Emp
                Ctl(Of DateTimePicker)(f, "DTPeriodSet").Checked = True
                Ctl(Of DateTimePicker)(f, "DTPeriodSet").Text = "2019/01/01"
                Dialogs.Pump()
                If Emp = "903" Then
                    ' 6 years: 5 x 15 + 1 x 30 = 105 days x 100 = 10500, two thirds = 7000.
                    Assert.Equal("7000", Ctl(Of TextBox)(f, "TxtSettAmount").Text)
                Else
                    ' Under BounsYears (2) of service: nothing.
                    Assert.Equal("0", Ctl(Of TextBox)(f, "TxtSettAmount").Text)
                End If
                Click(f, "BtnUndo")
            Next
        End Using
    End Sub

    <Fact>
    Public Sub LoanIsSpreadOverItsInstalmentsAndTheSettlementDeductsWhatIsLeft()
        UseBasicData()
        AddEmployee("905", "2022/01/01", 3000)
        Using d As New Dialogs(), f As New FrmLoans
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = "905"
            Ctl(Of DateTimePicker)(f, "DTADDMonth").Text = "2024/01"
            Ctl(Of TextBox)(f, "TxtAmount").Text = "1000"
            Ctl(Of TextBox)(f, "TxtInsNo").Text = "3"
            Click(f, "BtnSave")
            Assert.Empty(d.Messages)
        End Using
        Assert.Equal(3, CInt(TestDb.Scalar("SELECT count(*) FROM LoansDetails WHERE EmployeeCode='905'")))
        Assert.Equal(1000.0, CDbl(TestDb.Scalar("SELECT sum(InstallmentAmount) FROM LoansDetails WHERE EmployeeCode='905'")))
        Assert.Equal(333.34, CDbl(TestDb.Scalar("SELECT InstallmentAmount FROM LoansDetails WHERE EmployeeCode='905' AND FromMonth LIKE '2024/03%'")))
        Assert.True(CBool(TestDb.Scalar("SELECT Done FROM LoansForms WHERE EmployeeCode='905'")))

        ' One instalment paid through the payroll: the settlement deducts the other two.
        TestDb.Scalar("INSERT INTO PayRoll (PayRollID,EmployeeCode,PayRollDate,Loan) VALUES (905,'905','2024/01/31',333.33)")
        Using d As New Dialogs(), f As New FrmSettlement
            f.Show() : Dialogs.Pump()
            For Each n In {"DTPWork", "DtSett", "DtCheck", "DTLeave", "DTPeriodSet"} : Ctl(Of DateTimePicker)(f, n).CustomFormat = "yyyy/MM/dd" : Next
            Click(f, "BtnNew")
            Ctl(Of DateTimePicker)(f, "DtSett").Text = "2025/01/01"
            Ctl(Of ComboBox)(f, "CmbTypeSett").SelectedIndex = 2
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = "905"
            Dialogs.Pump()
            Assert.Equal("666.67", Ctl(Of TextBox)(f, "TxtLoan").Text)
            Click(f, "BtnUndo")
        End Using
    End Sub

    <Fact>
    Public Sub ContractAlertListsAContractEndingWithinTheSetDays()
        UseBasicData()
        AddEmployee("906", "2022/01/01", 3000, Format(Now.AddDays(10), "yyyy/MM/dd"))
        AddEmployee("907", "2022/01/01", 3000, Format(Now.AddDays(200), "yyyy/MM/dd"))
        Using f As New FrmAramContract
            f.Show() : Dialogs.Pump()
            Dim Codes = Ctl(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("EmployeeCode").Value.ToString).ToList()
            Assert.Contains("906", Codes)
            Assert.DoesNotContain("907", Codes)
        End Using
    End Sub
    ''' <summary>
    ''' The lookup tables kept the same way: New proposes the next number, Save writes both names,
    ''' and a second entry with no name at all is refused with the program's message.
    ''' </summary>
    <Theory>
    <InlineData("FrmStatusContract", "TxtTypeNo", "ContractStatus", "ContractStatusID", "ContractStatusNameE")>
    <InlineData("FrmTypeBouns", "TxtDepNo", "BonusTypes", "BonusTypeID", "BonusTypeNameE")>
    <InlineData("FrmTypeDiscount", "TxtDepNo", "DeductionType", "DeductionTypeID", "DeductionTypeNameE")>
    <InlineData("FrmBanksData", "TxtDepNo", "BankData", "BankID", "BankNameEng")>
    <InlineData("FrmOhda", "TxtDepNo", "TypeOhda", "OhdaTypeID", "OhdaTypeNameE")>
    <InlineData("FrmClassesEmp", "TxtDepNo", "EmployeeCategory", "CategoryID", "CategoryNameE")>
    Public Sub LookupTableAddsAnEntryAndRefusesOneWithoutAName(Screen As String, NoBox As String, Table As String, IdColumn As String, NameColumn As String)
        UseBasicData()
        Using d As New Dialogs(), f = CType(Activator.CreateInstance(GetType(ClsBasicData).Assembly.GetType("BasicData." & Screen)), Form)
            f.Show() : Dialogs.Pump()
            For Each n In {"DTPWork", "DtSett", "DtCheck", "DTLeave", "DTPeriodSet"} : Ctl(Of DateTimePicker)(f, n).CustomFormat = "yyyy/MM/dd" : Next
            Click(f, "BtnNew")
            Dim No As Integer = CInt(Ctl(Of TextBox)(f, NoBox).Text)
            Ctl(Of TextBox)(f, "TxtNameArb").Text = "اسم " & Screen
            Ctl(Of TextBox)(f, "TxtNameEng").Text = "Name " & Screen
            Click(f, "BtnSave")
            Assert.Equal("Name " & Screen, TestDb.Scalar("SELECT " & NameColumn & " FROM " & Table & " WHERE " & IdColumn & "=@p0", No))
            Click(f, "BtnNew")
            Click(f, "BtnSave")
            Assert.Equal(1, d.Messages.Count)
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM " & Table & " WHERE " & IdColumn & "=@p0", No + 1)))
        End Using
    End Sub
    <Fact>
    Public Sub LetterTemplateIsSavedAndFilledWithTheEmployeesDataForPrinting()
        UseBasicData()
        AddEmployee("908", "2023/05/01", 5000)
        Dim Shown As String = ""
        Using d As New Dialogs(), f As New FrmFormsOthers
            f.Show() : Dialogs.Pump()
            For Each n In {"DTPWork", "DtSett", "DtCheck", "DTLeave", "DTPeriodSet"} : Ctl(Of DateTimePicker)(f, n).CustomFormat = "yyyy/MM/dd" : Next
            Click(f, "BtnNew")
            Ctl(Of ComboBox)(f, "CmbNameForm").Text = "Work certificate"
            Ctl(Of RichTextBox)(f, "TxtNotes").Text = "We certify that <<اسم الموظف>> works here since <<تاريخ التعيين>>."
            Click(f, "BtnSave")
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM OthersForms WHERE Address='Work certificate'")))

            ' Print preview: the employee is picked in the search window, the preview shows the filled letter.
            d.OnModal = Sub(m)
                            If TypeOf m Is FrmSearchEmployees Then
                                Ctl(Of TextBox)(m, "TxtSearch").Text = "908"
                                CType(m, FrmSearchEmployees).ShowEmpNo()
                            ElseIf TypeOf m Is PrintPreviewDialog Then
                                Shown = Ctl(Of RichTextBox)(f, "TxtNotes").Text
                                m.Close()
                            End If
                        End Sub
            Ctl(Of ToolStrip)(f, "ToolStrip1").Items("ToolStripButton8").PerformClick()
        End Using
        Assert.Equal("We certify that موظف 908 works here since 2023/05/01.", Shown)
    End Sub
End Class
