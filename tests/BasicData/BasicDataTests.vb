Imports Classes
Imports BasicData

''' <summary>
''' The BasicData screens driven through their own controls against the test database.
''' </summary>
Public Class BasicDataTests
    ''' <summary>
    ''' GetMsg turns a message key into the program's text, which is compared with what Dialogs
    ''' recorded.
    ''' </summary>
    Private ReadOnly Cls As New ClsClasses

    ''' <summary>
    ''' Finds a control by name anywhere in the form and casts it to T. A missing name throws an
    ''' ArgumentException naming both the form and the control.
    ''' </summary>
    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        Dim Found = F.Controls.Find(Name, True)
        If Found.Length = 0 Then Throw New ArgumentException(F.Name & " has no control " & Name)
        Return CType(Found(0), T)
    End Function

    ''' <summary>
    ''' Presses a button, then pumps 50 so the click's work is done before the next line reads back.
    ''' </summary>
    Private Sub Click(F As Form, Name As String)
        Ctl(Of Button)(F, Name).PerformClick()
        Dialogs.Pump(50)
    End Sub

    ''' <summary>
    ''' This is called first in each test. It selects the test database, then hands the same
    ''' connection, user, branch and financial year to ClsBasicData and Reports.ClsReport.
    ''' </summary>
    Private Sub UseBasicData()
        TestDb.Use()
        Call New ClsBasicData().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, "False", "en-Us", TestDb.FinancialID)
        Call New Reports.ClsReport().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, TestDb.FinancialID, "False", "Main")
    End Sub

    <Fact>
    Public Sub ContractTypesAreAddedEditedAndDeletedAndABlankNameIsRefused()
        UseBasicData()
        ' Dialogs is built with DialogResult.Yes, the answer the delete at the end needs in order
        ' to go through.
        Using d As New Dialogs(DialogResult.Yes), f As New FrmTypeContract
            f.Show() : Dialogs.Pump()
            Click(f, "BtnNew")
            ' The number New proposes becomes the saved ContractTypeID, so it is read before
            ' saving.
            Dim No As Integer = CInt(Ctl(Of TextBox)(f, "TxtTypeNo").Text)
            Ctl(Of TextBox)(f, "TxtNameArb").Text = "عقد تجربة"
            Ctl(Of TextBox)(f, "TxtNameEng").Text = "Trial"
            Click(f, "BtnSave")
            Assert.Equal("Trial", TestDb.Scalar("SELECT ContractTypeNameE FROM ContractType WHERE ContractTypeID=@p0", No))

            ' Picking the saved entry in the search list by its ID loads it for editing.
            Ctl(Of ListBox)(f, "LisBSearch").SelectedValue = No
            Click(f, "BtnEdit")
            Ctl(Of TextBox)(f, "TxtNameEng").Text = "Trial period"
            Click(f, "BtnSave")
            Assert.Equal("Trial period", TestDb.Scalar("SELECT ContractTypeNameE FROM ContractType WHERE ContractTypeID=@p0", No))

            ' A new entry saved with both names empty is refused with SelectNameN, and no row No +
            ' 1 appears.
            Click(f, "BtnNew")
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("SelectNameN")}, d.Messages)
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM ContractType WHERE ContractTypeID=@p0", No + 1)))
            ' Undo leaves new mode before the entry is picked again for deletion.
            Click(f, "BtnUndo")

            Ctl(Of ListBox)(f, "LisBSearch").SelectedValue = No
            Click(f, "BtnDelete")
            ' The Yes answer let the delete remove the row.
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM ContractType WHERE ContractTypeID=@p0", No)))
        End Using
    End Sub

    <Fact>
    Public Sub CountriesAndTheirCitiesAreKeptAndADuplicateNameIsRefused()
        UseBasicData()
        Using d As New Dialogs(), f As New FrmCountries
            f.Show() : Dialogs.Pump()
            Click(f, "BtnNew")
            Dim No As Integer = CInt(Ctl(Of TextBox)(f, "TxtTypeNo").Text)
            Ctl(Of TextBox)(f, "TxtNameArb").Text = "بلد تجربة"
            Ctl(Of TextBox)(f, "TxtNameEng").Text = "Testland"
            Click(f, "BtnSave")
            Assert.Equal("Testland", TestDb.Scalar("SELECT CConNameEng FROM Country WHERE CountryID=@p0", No))
            ' A second country with the same Arabic name and no English name is refused with
            ' NameFoundN.
            Click(f, "BtnNew")
            Ctl(Of TextBox)(f, "TxtNameArb").Text = "بلد تجربة"
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("NameFoundN")}, d.Messages)
            ' Undo discards the refused entry.
            Click(f, "BtnUndo")

            ' The city form opens while the country form is still open. Its country list takes the
            ' new CountryID as a string.
            Using c As New FrmCitys
                c.Show() : Dialogs.Pump()
                Click(c, "BtnNew")
                Dim City As Integer = CInt(Ctl(Of TextBox)(c, "TxtTypeNo").Text)
                Ctl(Of TextBox)(c, "TxtNameEng").Text = "Test city"
                Ctl(Of ComboBox)(c, "CmbCountry").SelectedValue = No.ToString
                Click(c, "BtnSave")
                ' The row is found by CityNameArb equal to the typed English text, and it must
                ' carry the new country's ID.
                Assert.Equal(No, CInt(TestDb.Scalar("SELECT CountryID FROM Cities WHERE CityID=@p0 AND CityNameArb='Test city'", City)))
            End Using
        End Using
    End Sub
    ''' <summary>An employee with a contract (basic salary only) and a cash box for the settlement.</summary>
    Private Sub AddEmployee(Code As String, HireDate As String, Basic As Double, Optional ContractEnd As String = "2030/01/01")
        ' Department 1, job 1 and category 1 are added only when missing, so every employee here
        ' shares them.
        If CInt(TestDb.Scalar("SELECT count(*) FROM Departments WHERE DepartmentID=1")) = 0 Then TestDb.Scalar("INSERT INTO Departments (DepartmentID,DepartmentNameA,DepartmentNameE) VALUES ('1',N'الإدارة','Administration')")
        If CInt(TestDb.Scalar("SELECT count(*) FROM Job WHERE JobID='1'")) = 0 Then TestDb.Scalar("INSERT INTO Job (JobID,JobNameA,JobNameE) VALUES ('1',N'محاسب','Accountant')")
        If CInt(TestDb.Scalar("SELECT count(*) FROM EmployeeCategory WHERE CategoryID=1")) = 0 Then TestDb.Scalar("INSERT INTO EmployeeCategory (CategoryID,CategoryNameA,CategoryNameE) VALUES (1,N'إداري','Staff')")
        ' The employee row is inserted without checking for an existing code; each test here uses
        ' codes of its own.
        TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeeNameE,BranchID,HireDate,GenderID,BloodType,MaritalStatus,Qualification,Nationality,ReligionID,ChType,AccIDDe,AccIDE,AccIDO," &
                      "DepartmentID,JobID,CategoryID,Status,Manager,ProfessionsID,SponsorName,BankName,CostCenterID) VALUES (@p0,@p1,@p2,1,@p3,1,1,1,1,1,1,1,'0','0','0','1','1',1,1,'0',0,'0',0,0)", Code, "موظف " & Code, "Employee " & Code, HireDate)
        ' ContractStart is the hire date, and Net reuses @p4, so Net equals the basic salary.
        ' ContractID is the code as a number.
        TestDb.Scalar("INSERT INTO Contracts (ContractID,EmployeeCode,ContractStart,ContractEnd,BasicSalary,HousingAllow,TransAllow,HealthInsurance,OtherAllow,NoOfVacationDay,NoOfTicket,TicketAmount,SocialnsuranceAmount,Net) " &
                      "VALUES (@p0,@p1,@p2,@p3,@p4,0,0,0,0,21,0,0,0,@p4)", CInt(Code), Code, HireDate, ContractEnd, Basic)
    End Sub

    <Fact>
    Public Sub EmployeeFileIsOpenedFromTheSearchAndSavedAndAMissingGenderIsRefused()
        UseBasicData()
        AddEmployee("901", "2021/03/01", 4000)
        ' The file's three accounts are set directly in the table before the file is opened.
        TestDb.Scalar("UPDATE EmployeesDetails SET AccIDDe='1101', AccIDE='1102', AccIDO='1103' WHERE EmployeeCode='901'")
        ' ShowEmpNo opens the employee file for the typed code, and the file stays open after the
        ' search window is disposed.
        Using d As New Dialogs(), s As New FrmSearchEmployees
            s.Show() : Dialogs.Pump()
            Ctl(Of TextBox)(s, "TxtSearch").Text = "901"
            s.ShowEmpNo()
            Dialogs.Pump()
        End Using
        ' Exactly one FrmEmployee must be open, or Single throws.
        Dim f = Application.OpenForms.OfType(Of FrmEmployee).Single()
        Try
            Assert.Equal("Employee 901", Ctl(Of TextBox)(f, "TxtEmployeeNameE").Text)
            ' Edit mode, then a new name and mobile, then a save; both values reach the table.
            Click(f, "BtnEdit")
            Ctl(Of TextBox)(f, "TxtEmployeeNameE").Text = "Employee Edited"
            Ctl(Of TextBox)(f, "TxtMobile").Text = "0501234567"
            Click(f, "BtnSave")
            Assert.Equal("Employee Edited", TestDb.Scalar("SELECT EmployeeNameE FROM EmployeesDetails WHERE EmployeeCode='901'"))
            Assert.Equal("0501234567", TestDb.Scalar("SELECT Mobile FROM EmployeesDetails WHERE EmployeeCode='901'"))

            Click(f, "BtnEdit")
            ' With gender "0" the save is refused without a message. BtnSave stays enabled, and
            ' the stored mobile is still the earlier one.
            Ctl(Of ComboBox)(f, "CmbGender").SelectedValue = "0"
            Ctl(Of TextBox)(f, "TxtMobile").Text = "0509999999"
            Click(f, "BtnSave")
            Assert.True(Ctl(Of Button)(f, "BtnSave").Enabled)
            Assert.Equal("0501234567", TestDb.Scalar("SELECT Mobile FROM EmployeesDetails WHERE EmployeeCode='901'"))
        Finally
            ' The file is closed even when an assertion fails.
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SettlementComputesEndOfServiceFromServiceYearsAndSavesIt()
        UseBasicData()
        AddEmployee("902", "2020/01/01", 3000)
        ' A cash box with MFrmValue 0, which the settlement picks as the first entry of CmbBanck.
        TestDb.Scalar("INSERT INTO MainData (MDCode,MBranchID,MName,MNameEng,MFrmValue,MAccID) VALUES (9001,1,N'صندوق','Cash box',0,'0')")
        Using d As New Dialogs(), f As New FrmSettlement
            f.Show() : Dialogs.Pump()
            Click(f, "BtnNew")
            Ctl(Of DateTimePicker)(f, "DtSett").Text = "2025/01/01"
            ' Settlement type index 2 is used here; the resignation test uses index 3.
            Ctl(Of ComboBox)(f, "CmbTypeSett").SelectedIndex = 2
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = "902"
            Dim Period = Ctl(Of DateTimePicker)(f, "DTPeriodSet")
            ' The period picker's check box is ticked before its text is set. The pump afterwards
            ' lets the day count and amount be read.
            Period.Checked = True
            Period.Text = "2020/01/01"
            Dialogs.Pump()
            ' 5 years at BounsDays (15) a year = 75 days, at 3000 / 30 a day.
            Assert.Equal("75", Ctl(Of TextBox)(f, "TxtDay").Text)
            ' 75 days at 3000 / 30 = 100 a day comes to 7500.
            Assert.Equal("7500", Ctl(Of TextBox)(f, "TxtSettAmount").Text)
            Ctl(Of ComboBox)(f, "CmbBanck").SelectedIndex = 0
            Click(f, "BtnSave")
            ' No message box appeared during the save.
            Assert.Empty(d.Messages)
        End Using
        Assert.Equal(7500.0, CDbl(TestDb.Scalar("SELECT SetAmount FROM SettlementEmp WHERE EmployeeCode='902'")))
        Assert.Equal("2025/01/01", TestDb.Scalar("SELECT SettDate FROM SettlementEmp WHERE EmployeeCode='902'"))
        ' The monthly salary (PayrollDes code 13) is no open balance the settlement pays.
        Assert.Equal(0.0, CDbl(TestDb.Scalar("SELECT OpenBalance FROM SettlementEmp WHERE EmployeeCode='902'")))
        ' TotalPay equals the additions less the deductions, compared to 2 decimal places.
        Assert.Equal(CDbl(TestDb.Scalar("SELECT SetAmount+SetLeveAmount+TickAmount+AmountOther+OpenBalance+BonusAmount+TotalOverTime-Socialinsurance-TotalDeduction-AbesnAmount-Loan FROM SettlementEmp WHERE EmployeeCode='902'")),
                     CDbl(TestDb.Scalar("SELECT TotalPay FROM SettlementEmp WHERE EmployeeCode='902'")), 2)

        ' The report lists it, and a double-click opens it again.
        Using r As New FrmReportSettelment
            r.Show() : Dialogs.Pump()
            Ctl(Of DateTimePicker)(r, "DtFrom").Text = "2025/01/01"
            Ctl(Of DateTimePicker)(r, "DtTo").Text = "2025/12/31"
            Click(r, "BtnFind")
            Dim Grid = Ctl(Of DataGridView)(r, "DataGridView1")
            ' The report lists exactly one settlement row for 902.
            Assert.Single(Grid.Rows.Cast(Of DataGridViewRow), Function(g) g.Cells("EmployeeCode").Value.ToString = "902")
            ' The print question is answered No; the report window that opens is then found and
            ' read.
            Using p As New Dialogs(DialogResult.No)
                Click(r, "BtnPrint")
                Dialogs.Pump()
            End Using
            Dim Report = Application.OpenForms.OfType(Of Reports.FrmMainReport).Single()
            Dim Viewer = Ctl(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(Report, "CrystalReportViewer1")
            Dim Rows = CType(Viewer.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).DataSource.Tables("ViewSettlement").Rows
            Report.Close()
            ' The report's data holds the single 902 row with the full 7500.
            Assert.Equal(7500.0, CDbl(Assert.Single(Rows.Cast(Of DataRow), Function(Row) Row("EmployeeCode").ToString = "902")("SetAmount")))
        End Using
    End Sub

    <Fact>
    Public Sub ResignationPaysTwoThirdsBetweenFiveAndTenYearsAndNothingBeforeTheMinimum()
        UseBasicData()
        AddEmployee("903", "2019/01/01", 3000)
        ' At the settlement date, 904 has less than one year of service.
        AddEmployee("904", "2024/06/01", 3000)
        ' 904 is given one ticket of 2000, so the ticket count its short service yields can be
        ' checked.
        TestDb.Scalar("UPDATE Contracts SET NoOfTicket=1,TicketAmount=2000 WHERE EmployeeCode='904'")
        Using d As New Dialogs(), f As New FrmSettlement
            f.Show() : Dialogs.Pump()
            For Each Emp In {"903", "904"}
                Click(f, "BtnNew")
                Ctl(Of DateTimePicker)(f, "DtSett").Text = "2025/01/01"
                ' Type index 3 is the resignation case.
                Ctl(Of ComboBox)(f, "CmbTypeSett").SelectedIndex = 3
                Ctl(Of ComboBox)(f, "CmbEmpNo").Text = Emp
                Ctl(Of DateTimePicker)(f, "DTPeriodSet").Checked = True
                ' The same period date is entered for both employees.
                Ctl(Of DateTimePicker)(f, "DTPeriodSet").Text = "2019/01/01"
                Dialogs.Pump()
                If Emp = "903" Then
                    ' 6 years: 5 x 15 + 1 x 30 = 105 days x 100 = 10500, two thirds = 7000.
                    Assert.Equal("7000", Ctl(Of TextBox)(f, "TxtSettAmount").Text)
                Else
                    ' Under BounsYears (2) of service: nothing; and no whole year for a ticket.
                    Assert.Equal("0", Ctl(Of TextBox)(f, "TxtSettAmount").Text)
                    ' With no whole year of service, the ticket count is 0.
                    Assert.Equal("0", Ctl(Of TextBox)(f, "TxtTicNo").Text)
                End If
                ' Undo discards each calculation, so nothing is saved.
                Click(f, "BtnUndo")
            Next
        End Using
    End Sub

    <Fact>
    Public Sub RequestsAreApprovedAndALoanBecomesInstalmentsTheSettlementDeducts()
        UseBasicData()
        AddEmployee("905", "2022/01/01", 3000)
        ' A loan of 1000 over 3 instalments from the given month, not yet done.
        TestDb.Scalar("INSERT INTO LoansForms (LoanOrderNo,EmployeeCode,LoanOrderDate,InstallmentAmount,InstallmentIn,FromMonth,Done) VALUES (905,'905','2023/12/20',1000,3,'2024/01/01',0)")
        ' A cash box whose account, 9051, the loan form later picks as its fund.
        TestDb.Scalar("INSERT INTO MainData (MDCode,MBranchID,MName,MNameEng,MFrmValue,MAccID) VALUES (9050,1,N'صندوق','Cash box 905',0,'9051')")
        ' A pending leave request (LeaveDone 0) of two days.
        TestDb.Scalar("INSERT INTO LeaveOrder (LeaveOrderNo,EmployeeCode,LeaveOrderDate,TypeLeaveID,LeaveStart,LeaveEnd,LeaveDone,CountDayLeave) VALUES (905,'905','2025/02/20',1,'2025/03/02','2025/03/03',0,2)")
        Using d As New Dialogs(), a As New FrmAramForms
            a.Show() : Dialogs.Pump()
            ' The leave request on the first tab is approved from its button column.
            Dim Leaves = Ctl(Of DataGridView)(a, "DataGridView1")
            Dim Leave = Leaves.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("LeaveOrderNo").Value.ToString = "905")
            ' The approve cell of the request row is made current before any click.
            Leaves.CurrentCell = Leave.Cells("BtnSave")
            ' A click on the header of the approve or cancel column (row -1, which .NET hands the
            ' handler; Mono's grid doesn't) leaves the current request as it is.
            For Each Col In {"BtnSave", "BtnCancel"}
                ' DataGridView1_CellClick is private, so it is found by reflection and called with
                ' the grid and a header event for each of the two columns.
                a.GetType().GetMethod("DataGridView1_CellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(a, {Leaves, New DataGridViewCellEventArgs(Leaves.Columns(Col).Index, -1)})
            Next
            ' After the header clicks, the request is still pending.
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM LeaveOrder WHERE LeaveOrderNo=905 AND LeaveDone=0")))
            ' OnCellClick on the approve cell of the request row raises the grid's CellClick as a
            ' real click would, and the request becomes done.
            Leaves.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Leaves, {New DataGridViewCellEventArgs(Leaves.Columns("BtnSave").Index, Leave.Index)})
            Assert.True(CBool(TestDb.Scalar("SELECT LeaveDone FROM LeaveOrder WHERE LeaveOrderNo=905")))
            ' The loan requests are on the second tab.
            Ctl(Of TabControl)(a, "TabControl1").SelectedIndex = 1
            Dialogs.Pump()
            Dim Grid = Ctl(Of DataGridView)(a, "DataGridView2")
            Dim Row = Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("LoanOrderNo").Value.ToString = "905")
            Grid.CurrentCell = Row.Cells("BtnSave1")
            ' The loan form opens modally. The handler checks the amount of 1000, picks fund 9051,
            ' saves and closes the form.
            d.OnModal = Sub(m)
                            If TypeOf m Is FrmLoans Then
                                Assert.Equal("1000", Ctl(Of TextBox)(m, "TxtAmount").Text)
                                Ctl(Of ComboBox)(m, "CmbFund").SelectedValue = "9051"
                                Click(m, "BtnSave")
                                m.Close()
                            End If
                        End Sub
            ' Approving the loan row opens the form that the handler above fills.
            Grid.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Grid.Columns("BtnSave1").Index, Row.Index)})
            Assert.Empty(d.Messages)
            ' Once approved, the loan leaves the pending list.
            Assert.DoesNotContain(Grid.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("LoanOrderNo").Value.ToString = "905")
        End Using
        Assert.Equal(3, CInt(TestDb.Scalar("SELECT count(*) FROM LoansDetails WHERE EmployeeCode='905'")))
        ' 1000 is split into 333.33, 333.33 and 333.34, the third month taking the extra cent, so
        ' the sum stays 1000.
        Assert.Equal(1000.0, CDbl(TestDb.Scalar("SELECT sum(InstallmentAmount) FROM LoansDetails WHERE EmployeeCode='905'")))
        Assert.Equal(333.34, CDbl(TestDb.Scalar("SELECT InstallmentAmount FROM LoansDetails WHERE EmployeeCode='905' AND FromMonth LIKE '2024/03%'")))
        Assert.True(CBool(TestDb.Scalar("SELECT Done FROM LoansForms WHERE LoanOrderNo=905")))
        ' The fund picked in the loan form is stored on the request.
        Assert.Equal("9051", TestDb.Scalar("SELECT AccFundID FROM LoansForms WHERE LoanOrderNo=905"))
        ' The cash box is removed once the loan checks are done.
        TestDb.Scalar("DELETE FROM MainData WHERE MDCode=9050")

        ' One instalment paid through the payroll: the settlement deducts the other two.
        TestDb.Scalar("INSERT INTO PayRoll (PayRollID,EmployeeCode,PayRollDate,Loan) VALUES (905,'905','2024/01/31',333.33)")
        ' The settlement for 905 is opened after one instalment was paid through the payroll.
        Using d As New Dialogs(), f As New FrmSettlement
            f.Show() : Dialogs.Pump()
            Click(f, "BtnNew")
            Ctl(Of DateTimePicker)(f, "DtSett").Text = "2025/01/01"
            Ctl(Of ComboBox)(f, "CmbTypeSett").SelectedIndex = 2
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = "905"
            Dialogs.Pump()
            ' 1000 less the 333.33 already paid leaves 666.67 to deduct.
            Assert.Equal("666.67", Ctl(Of TextBox)(f, "TxtLoan").Text)
            Click(f, "BtnUndo")
        End Using
    End Sub

    <Fact>
    Public Sub AlertsCountTheContractsEndingWithinTheSetDaysAndListThem()
        UseBasicData()
        ' 906's contract ends 10 days from now, inside the alert's 30 days; 907's ends in 200
        ' days, outside them.
        AddEmployee("906", "2022/01/01", 3000, Format(Now.AddDays(10), "yyyy/MM/dd"))
        AddEmployee("907", "2022/01/01", 3000, Format(Now.AddDays(200), "yyyy/MM/dd"))
        Using l As New FrmLantania
            l.Show() : Dialogs.Pump()
            Dim Count = Ctl(Of Control)(l, "TxtCountConNo")
            ' The expected count uses the same rule, any contract ending within 30 days, so
            ' contracts from other tests count as well.
            Assert.Equal(TestDb.Scalar("SELECT count(*) FROM Contracts WHERE ContractEnd<=@p0", Format(Now.AddDays(30), "yyyy/MM/dd")).ToString, Count.Text)
            ' The count box's protected OnClick is invoked by reflection, and FrmAramContract
            ' opens.
            Count.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Count, {EventArgs.Empty})
            Dim f = Application.OpenForms.OfType(Of FrmAramContract).Single()
            Dialogs.Pump()
            Dim Codes = Ctl(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("EmployeeCode").Value.ToString).ToList()
            f.Close()
            ' 906 is listed and 907 is not.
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
        ' The screen type is built by name from the BasicData assembly, reached through
        ' ClsBasicData's type, which needs a parameterless constructor.
        Using d As New Dialogs(), f = CType(Activator.CreateInstance(GetType(ClsBasicData).Assembly.GetType("BasicData." & Screen)), Form)
            f.Show() : Dialogs.Pump()
            Click(f, "BtnNew")
            ' The proposed number is read from the screen's own number box, named by NoBox.
            Dim No As Integer = CInt(Ctl(Of TextBox)(f, NoBox).Text)
            Ctl(Of TextBox)(f, "TxtNameArb").Text = "اسم " & Screen
            Ctl(Of TextBox)(f, "TxtNameEng").Text = "Name " & Screen
            Click(f, "BtnSave")
            ' The English name must land in NameColumn under the proposed ID, with the table and
            ' columns taken from the inline data.
            Assert.Equal("Name " & Screen, TestDb.Scalar("SELECT " & NameColumn & " FROM " & Table & " WHERE " & IdColumn & "=@p0", No))
            Click(f, "BtnNew")
            Click(f, "BtnSave")
            ' The nameless save must produce exactly one message; its text is not compared.
            Assert.Equal(1, d.Messages.Count)
            ' The refused entry did not take the next number.
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM " & Table & " WHERE " & IdColumn & "=@p0", No + 1)))
        End Using
    End Sub
    <Fact>
    Public Sub LetterTemplateIsSavedAndFilledWithTheEmployeesDataForPrinting()
        UseBasicData()
        AddEmployee("908", "2023/05/01", 5000)
        ' A basic salary of 5000 plus 750 housing gives Net 5750, the salary the letter shows.
        TestDb.Scalar("UPDATE Contracts SET HousingAllow=750,Net=5750 WHERE EmployeeCode='908'")
        ' Another employee's identity card ends on the same day as his: the letter takes his own.
        TestDb.Scalar("INSERT INTO PassportData (PassportNo,EmployeeCode,TypeID,EndNewDate) VALUES ('ID-OTHER','9081',1,'2027/06/30'),('ID-908','908',1,'2027/06/30')")
        ' Shown is filled from the preview handler with the letter text as it stands while the
        ' preview is open.
        Dim Shown As String = ""
        Using d As New Dialogs(), f As New FrmFormsOthers
            f.Show() : Dialogs.Pump()
            Click(f, "BtnNew")
            ' Saving without a template name is refused with NameForm.
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("NameForm")}, d.Messages)
            ' The messages are cleared so that later checks start from none.
            d.Messages.Clear()
            ' Typing a new name leaves no list entry selected.
            Ctl(Of ComboBox)(f, "CmbNameForm").SelectedIndex = -1
            Ctl(Of ComboBox)(f, "CmbNameForm").Text = "Work certificate"
            ' A two-line template with five placeholders in << >>. The expected letter replaces
            ' them with the employee's name, code, hire date, Net and own identity number.
            Dim Typed = "نشهد بأن <<اسم الموظف>> (<<رقم الموظف>>)" & vbLf & "يعمل لدينا منذ <<تاريخ التعيين>> براتب <<إجمالي الراتب>> <<رقم الهوية>>."
            Ctl(Of RichTextBox)(f, "TxtNotes").Text = Typed
            Click(f, "BtnSave")
            ' One template row is saved under the typed name.
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM OthersForms WHERE Address='Work certificate'")))
            ' Picked again from the list, the letter reads back as it was typed.
            Ctl(Of RichTextBox)(f, "TxtNotes").Clear()
            Dim Names = Ctl(Of ComboBox)(f, "CmbNameForm")
            Names.SelectedIndex = Names.FindStringExact("Work certificate")
            ' Setting SelectedIndex in code does not raise SelectionChangeCommitted. The protected
            ' OnSelectionChangeCommitted is therefore invoked by reflection, to load the template
            ' as a user's pick would.
            Names.GetType().GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Names, {EventArgs.Empty})
            Assert.Equal(Typed, Ctl(Of RichTextBox)(f, "TxtNotes").Text)

            ' Print preview: the employee is picked in the search window, the preview shows the filled letter.
            d.OnModal = Sub(m)
                            ' The first modal window is the search, given 908 and ShowEmpNo. The
                            ' second is the preview, during which the form's text is captured
                            ' before the preview is closed.
                            If TypeOf m Is FrmSearchEmployees Then
                                Ctl(Of TextBox)(m, "TxtSearch").Text = "908"
                                CType(m, FrmSearchEmployees).ShowEmpNo()
                            ElseIf TypeOf m Is PrintPreviewDialog Then
                                Shown = Ctl(Of RichTextBox)(f, "TxtNotes").Text
                                m.Close()
                            End If
                        End Sub
            ' ToolStripButton8 starts the print preview.
            Ctl(Of ToolStrip)(f, "ToolStrip1").Items("ToolStripButton8").PerformClick()
        End Using
        ' The identity number is 908's own, ID-908, not the other record with the same end date.
        Assert.Equal("نشهد بأن موظف 908 (908)" & vbLf & "يعمل لدينا منذ 2023/05/01 براتب 5750 ID-908.", Shown)
    End Sub
    <Fact>
    Public Sub LeaveOrderCountsItsDaysAndRefusesAnEndBeforeTheStart()
        UseBasicData()
        AddEmployee("909", "2022/01/01", 3000)
        Using d As New Dialogs(), f As New FrmLeaveOrder
            f.Show() : Dialogs.Pump()
            ' The employee is chosen before New.
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = "909"
            Click(f, "BtnNew")
            ' The proposed order number is kept so the saved order can be found.
            Dim No As Integer = CInt(Ctl(Of TextBox)(f, "TxtOrderNo").Text)
            Ctl(Of ComboBox)(f, "CmTypeLeave").SelectedValue = "1"
            ' Sunday 2 March to Thursday 6 March 2025, back on Sunday 9 March.
            Ctl(Of DateTimePicker)(f, "DTLeaveStart").Text = "2025/03/02"
            Ctl(Of DateTimePicker)(f, "DTPLeaveEnd").Text = "2025/03/06"
            Ctl(Of DateTimePicker)(f, "DtRetLeave").Text = "2025/03/09"
            ' Five days, counting both the first and the last day.
            Assert.Equal("5", Ctl(Of TextBox)(f, "TxtNoLeave").Text)
            Ctl(Of CheckBox)(f, "ChkLeave").Checked = True
            Click(f, "BtnSave")
            Assert.Empty(d.Messages)
            ' The saved order stores the same count of 5.
            Assert.Equal(5.0, CDbl(TestDb.Scalar("SELECT CountDayLeave FROM LeaveOrder WHERE LeaveOrderNo=@p0 AND EmployeeCode='909'", No)))

            ' The balance window: the approved annual leave is used, and the rest is what remains.
            Dim Used = "", Accrued = "", Remain = ""
            ' In the balance window, the end date is set, the three boxes are read, and the window
            ' is closed.
            d.OnModal = Sub(m)
                            Ctl(Of DateTimePicker)(m, "DtTo").Text = "2025/03/31"
                            Used = Ctl(Of TextBox)(m, "TxtUseNo").Text : Accrued = Ctl(Of TextBox)(m, "TxtDayNo").Text : Remain = Ctl(Of TextBox)(m, "TxtUseRemain").Text
                            m.Close()
                        End Sub
            Click(f, "BtnDetails")
            ' OnModal is cleared so later windows are not handled by this lambda.
            d.OnModal = Nothing
            Assert.Equal("5", Used)
            Assert.True(Val(Accrued) > 60)
            ' The remaining balance equals the accrued days less the 5 used, rounded to 2
            ' decimals.
            Assert.Equal(Math.Round(Val(Accrued) - 5, 2), Val(Remain))

            Click(f, "BtnNew")
            Ctl(Of ComboBox)(f, "CmTypeLeave").SelectedValue = "1"
            Ctl(Of DateTimePicker)(f, "DTLeaveStart").Text = "2025/04/10"
            Ctl(Of DateTimePicker)(f, "DTPLeaveEnd").Text = "2025/04/06"
            ' An end before the start is refused with Dateleave, and only the first order exists.
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("Dateleave")}, d.Messages)
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM LeaveOrder WHERE EmployeeCode='909'")))
        End Using
    End Sub
    <Fact>
    Public Sub DeductionIsSpreadOverMonthlyInstalmentsThatMustAddUpToTheAmount()
        UseBasicData()
        AddEmployee("910", "2022/01/01", 3000)
        TestDb.Scalar("INSERT INTO DeductionType (DeductionTypeID,DeductionTypeNameA,DeductionTypeNameE) VALUES (90,N'خصم','Penalty')")
        Using f As New FrmDiscountInstall
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = "910"
            ' This Dialogs is not in a Using block; it is disposed before the printing's own
            ' Dialogs is created.
            Dim d As New Dialogs()
            Click(f, "BtnNew")
            Ctl(Of ComboBox)(f, "CmTypeLeave").SelectedValue = "90"
            ' The month picker takes yyyy/MM text.
            Ctl(Of DateTimePicker)(f, "DTADDMonth").Text = "2025/02"
            Ctl(Of TextBox)(f, "TxtAmount").Text = "1000"
            Ctl(Of TextBox)(f, "TxtInsNo").Text = "3"
            ' 333.33 three times falls a cent short of 1000.
            Click(f, "BtnSave")
            ' The first save, 1000 in 3 instalments, is refused with NoeEqelLoans.
            Assert.Equal({Cls.GetMsg("NoeEqelLoans")}, d.Messages)
            ' 100.10 three times is 300.30, though not in binary floating point.
            Ctl(Of TextBox)(f, "TxtAmount").Text = "300.3"
            ' The count goes to 4 and back to 3 so that the box's text really changes. Setting the
            ' same text again would raise no TextChanged.
            Ctl(Of TextBox)(f, "TxtInsNo").Text = "4"
            Ctl(Of TextBox)(f, "TxtInsNo").Text = "3"
            Click(f, "BtnSave")
            ' The list still holds only the first message, so 300.3 in three instalments was
            ' accepted.
            Assert.Single(d.Messages)
            d.Dispose()

            ' Printed as "this order": the report gets the three instalments.
            Using p As New Dialogs(DialogResult.No)
                ' In the print options window, the first report type is chosen and its print
                ' button pressed.
                p.OnModal = Sub(m)
                                Ctl(Of ComboBox)(m, "CmbTypeReport").SelectedIndex = 0
                                Click(m, "BtnPrint")
                            End Sub
                Click(f, "BtnPrint")
                Dialogs.Pump()
            End Using
            Dim Report = Application.OpenForms.OfType(Of Reports.FrmMainReport).Single()
            Dim Viewer = Ctl(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(Report, "CrystalReportViewer1")
            ' The count of ViewDedctionDetials rows in the report's data source.
            Dim Rows = CType(Viewer.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).DataSource.Tables("ViewDedctionDetials").Rows.Count
            Report.Close()
            Assert.Equal(3, Rows)
        End Using
        ' The deduction header stores the whole amount, 300.3.
        Assert.Equal(300.3, CDbl(TestDb.Scalar("SELECT InstallmentAmount FROM Deduction WHERE EmployeeCode='910'")))
        ' There are three detail rows of 100.1 each.
        Assert.Equal(3, CInt(TestDb.Scalar("SELECT count(*) FROM DeductionDetails WHERE EmployeeCode='910' AND InstallmentAmount=100.1")))
        ' The instalments run three months from the chosen month, so the latest FromMonth is the
        ' last day of the third month.
        Assert.Equal("2025/04/30", TestDb.Scalar("SELECT max(FromMonth) FROM DeductionDetails WHERE EmployeeCode='910'"))
    End Sub
    <Fact>
    Public Sub CarIsSavedAndTheCarsReportOpensItAgain()
        UseBasicData()
        AddEmployee("911", "2022/01/01", 3000)
        Using d As New Dialogs(), f As New FrmCarsData
            f.Show() : Dialogs.Pump()
            ' The employee is chosen before New.
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = "911"
            Click(f, "BtnNew")
            Ctl(Of TextBox)(f, "TxtOwner").Text = "The company"
            Ctl(Of TextBox)(f, "TxtPlantNo").Text = "ABC 911"
            Ctl(Of TextBox)(f, "TxtModuleCar").Text = "2020"
            ' These pickers are Classes.NullableDateTimePicker and are set through Text like the
            ' plain ones.
            Ctl(Of Classes.NullableDateTimePicker)(f, "DtOrder").Text = "2025/01/05"
            Ctl(Of Classes.NullableDateTimePicker)(f, "DTFStart").Text = "2025/01/05"
            Ctl(Of Classes.NullableDateTimePicker)(f, "DTFEnd").Text = "2026/01/04"
            Ctl(Of Classes.NullableDateTimePicker)(f, "DTSStart").Text = "2025/01/05"
            Ctl(Of Classes.NullableDateTimePicker)(f, "DTSEnd").Text = "2026/01/04"
            Click(f, "BtnSave")
            ' No message box appeared during the save.
            Assert.Empty(d.Messages)
        End Using
        Assert.Equal("ABC 911", TestDb.Scalar("SELECT PlantNo FROM CarsData WHERE EmployeeCode='911'"))
        Using r As New FrmReportCars
            r.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(r, "CmbEmpNo").Text = "911"
            Click(r, "BtnFind")
            Dim Grid = Ctl(Of DataGridView)(r, "DataGridView1")
            ' The report finds only the one car for 911.
            Assert.Equal(1, Grid.Rows.Count)
            Grid.CurrentCell = Grid.Rows(0).Cells(0)
            ' The protected OnCellDoubleClick is invoked on the first row, and the car opens in a
            ' new FrmCarsData.
            Grid.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(0, 0)})
            Dialogs.Pump()
            Dim f = Application.OpenForms.OfType(Of FrmCarsData).Single()
            Dim Plate = Ctl(Of TextBox)(f, "TxtPlantNo").Text
            ' The car comes with its employee, whom an edit saves again.
            Dim Employee = Ctl(Of ComboBox)(f, "CmbEmpNo").Text
            f.Close()
            Assert.Equal("ABC 911", Plate)
            ' The employee comes back with the car.
            Assert.Equal("911", Employee)
        End Using
    End Sub
    <Fact>
    Public Sub EvaluationCriterionIsKeptAndTheEvaluationsReportListsItsMarks()
        UseBasicData()
        AddEmployee("912", "2022/01/01", 3000)
        Using d As New Dialogs(), c As New FrmEvaluationData
            c.Show() : Dialogs.Pump()
            Click(c, "BtnNew")
            Ctl(Of TextBox)(c, "TxtNameCountE").Text = "Punctuality"
            ' DuDegree is set through the base Control's Text.
            Ctl(Of Control)(c, "DuDegree").Text = "100"
            Click(c, "BtnSave")
            Assert.Empty(d.Messages)
        End Using
        ' The saved criterion's ID is found by the name typed into TxtNameCountE, which is stored
        ' in EvNameArb.
        Dim Criterion = CInt(TestDb.Scalar("SELECT EvaluationID FROM Evaluation WHERE EvNameArb='Punctuality'"))
        ' An evaluation of 912 against the criterion, dated today.
        TestDb.Scalar("INSERT INTO EvaluationEmployees (PerID,EvaluationID,EmpDegree,PerDate,EmployeeCode,ManagerCode,InstallType) VALUES (912,@p0,9,@p1,'912','913',8)", Criterion, Format(Now, "yyyy/MM/dd"))
        Using r As New FrmReportEmpleeseEvaluation
            r.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(r, "CmbEmpNo").Text = "912"
            ' The range starts today, so today's evaluation falls inside it.
            Ctl(Of DateTimePicker)(r, "DtFrom").Text = Format(Now, "yyyy/MM/dd")
            Click(r, "BtnFind")
            ' The report row carries the criterion's English name.
            Assert.Contains(Ctl(Of DataGridView)(r, "DataGridView1").Rows.Cast(Of DataGridViewRow), Function(x) x.Cells("EvNameEng").Value.ToString = "Punctuality")
        End Using
    End Sub
    <Fact>
    Public Sub CompanyDocumentIsSavedAndItsAlertListsItWhenItEndsSoon()
        UseBasicData()
        ' An end date ten days ahead.
        Dim Ends As String = Format(Now.AddDays(10), "yyyy/MM/dd")
        Using d As New Dialogs(), f As New FrmCompanyDoucment
            f.Show() : Dialogs.Pump()
            Click(f, "BtnNew")
            Ctl(Of TextBox)(f, "TxtOrderNo").Text = "4030"
            Ctl(Of TextBox)(f, "TxtAddress").Text = "Riyadh"
            ' Without a type nothing is saved (the type box takes the focus, no message).
            Ctl(Of Classes.NullableDateTimePicker)(f, "DTLeaveStart").Text = "2024/01/01"
            Ctl(Of Classes.NullableDateTimePicker)(f, "DTPLeaveEnd").Text = Ends
            Click(f, "BtnSave")
            ' Without a type, nothing is written.
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM RecordsCompany WHERE RecordNo='4030'")))
            Ctl(Of ComboBox)(f, "CmbTypeLeave").Text = "Commercial register"
            Ctl(Of Classes.NullableDateTimePicker)(f, "DTLeaveStart").Text = Ends
            Ctl(Of Classes.NullableDateTimePicker)(f, "DTPLeaveEnd").Text = "2024/01/01"
            Click(f, "BtnSave")
            ' A start after the end is refused with DataMin.
            Assert.Equal({Cls.GetMsg("DataMin")}, d.Messages)
            Ctl(Of Classes.NullableDateTimePicker)(f, "DTLeaveStart").Text = "2024/01/01"
            Ctl(Of Classes.NullableDateTimePicker)(f, "DTPLeaveEnd").Text = Ends
            Click(f, "BtnSave")
            ' The third save adds no further message.
            Assert.Single(d.Messages)
        End Using
        ' The end date is stored in EndNewDateG as typed.
        Assert.Equal(Ends, TestDb.Scalar("SELECT EndNewDateG FROM RecordsCompany WHERE RecordNo='4030'"))
        Using a As New FrmAramDocumentCompany
            a.Show() : Dialogs.Pump()
            ' The document alert lists the record that ends in ten days.
            Assert.Contains(Ctl(Of DataGridView)(a, "DataGridView1").Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("RecordNo").Value.ToString = "4030")
        End Using
    End Sub
    <Fact>
    Public Sub CashBoxNeedsAnAccountPickedFromTheChartAndIsSaved()
        UseBasicData()
        ' An account of its own (other tests' cash boxes use 1101).
        TestDb.Scalar("INSERT INTO TreeAccount (AccID, AccName, AccNameEng, MainAccountNo, MainOrSub, LevelAccount) VALUES (9240, 'Cash test', 'Cash test', 0, 0, 1), (92401, 'Petty cash', 'Petty cash', 9240, 1, 2)")
        Using d As New Dialogs(), f As New FrmBanksCash
            f.Show() : Dialogs.Pump()
            Click(f, "BtnNew")
            ' The cash box number New proposes is kept to find the saved row.
            Dim No = Ctl(Of TextBox)(f, "TxtCashNo").Text
            ' New offers the account after the last cash box's, when there is one; the user clears it.
            Ctl(Of TextBox)(f, "TxtAccountNo").Text = ""
            Ctl(Of TextBox)(f, "TxtCashEng").Text = "Petty cash"
            Click(f, "BtnSave")
            ' A cash box without an account is refused with TxtAccountNameN.
            Assert.Equal({Cls.GetMsg("TxtAccountNameN")}, d.Messages)
            ' The chart window picks 92401, the account added above.
            d.OnModal = Sub(m)
                            If TypeOf m Is Accounting.FrmTreeAccount Then
                                AccountingTests.PickInTree(m, "92401")
                            End If
                        End Sub
            Click(f, "BtnBrowse")
            ' The name is typed again after the browse and before the save.
            Ctl(Of TextBox)(f, "TxtCashEng").Text = "Petty cash"
            Click(f, "BtnSave")
            Assert.Single(d.Messages)
            ' The row is saved with the picked account under the proposed number, as a cash box
            ' (MFrmValue 0).
            Assert.Equal("92401", TestDb.Scalar("SELECT MAccID FROM MainData WHERE MFrmValue=0 AND MDCodeID=@p0", CInt(No)))
        End Using
    End Sub
    <Fact>
    Public Sub SponsorIsSavedAndASecondOneWithTheSameNameRefused()
        UseBasicData()
        Using d As New Dialogs(), f As New FrmSponsors
            f.Show() : Dialogs.Pump()
            ' Two sponsors, numbered 77 and 78, with the same name.
            For Each No In {"77", "78"}
                Click(f, "BtnNew")
                Ctl(Of TextBox)(f, "TxtSNo").Text = No
                Ctl(Of TextBox)(f, "TxtSNameArb").Text = "Sponsor Co"
                Ctl(Of TextBox)(f, "TxtSPhone").Text = "0112223333"
                Click(f, "BtnSave")
            Next
            ' The second save is refused with NameFoundN.
            Assert.Equal({Cls.GetMsg("NameFoundN")}, d.Messages)
        End Using
        Assert.Equal("0112223333", TestDb.Scalar("SELECT SPhone FROM Sponsors WHERE SNo=77"))
        ' Sponsor 78 was not written.
        Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM Sponsors WHERE SNo=78")))
    End Sub
    <Fact>
    Public Sub MonthlyStatusShowsLeaveAndWeekendAndTurnsAnAbsenceIntoLeave()
        UseBasicData()
        AddEmployee("914", "2022/01/01", 3000)
        ' An approved leave (LeaveDone 1) of five days in the month that is viewed.
        TestDb.Scalar("INSERT INTO LeaveOrder (LeaveOrderNo,EmployeeCode,LeaveOrderDate,TypeLeaveID,LeaveStart,LeaveEnd,LeaveDone,CountDayLeave) VALUES (914,'914','2025/02/20',1,'2025/03/02','2025/03/06',1,5)")
        Using d As New Dialogs(), f As New FrmStatusLeaveMonths
            f.Show() : Dialogs.Pump()
            ' The month is given as yyyy/MM text.
            Ctl(Of DateTimePicker)(f, "DtOrder").Text = "2025/03"
            Click(f, "BtnDetails")
            Dim Row = Ctl(Of DataGridView)(f, "DGData").Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("EmployeeCode").Value.ToString = "914")
            ' "#" marks a day of the approved leave.
            Assert.Equal("#", Row.Cells("Day3").Value.ToString)
            ' Friday 7 March 2025 is a weekly holiday.
            Assert.Equal("@", Row.Cells("Day7").Value.ToString)

            ' An absent day turned into a sick leave from the grid's menu.
            Dim Grid = Ctl(Of DataGridView)(f, "DGData")
            ' Day10 is made current, and CellClick is raised by reflection, before the context
            ' menu item acts on it.
            Grid.CurrentCell = Row.Cells("Day10")
            Grid.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Row.Cells("Day10").ColumnIndex, Row.Index)})
            ' The leave window that opens is given type 2 and saved.
            d.OnModal = Sub(m)
                            Ctl(Of ComboBox)(m, "CmTypeLeave").SelectedValue = "2"
                            Click(m, "BtnSave")
                        End Sub
            ' TransferFrAbsToLeave on the grid's context menu opens that leave window.
            Grid.ContextMenuStrip.Items("TransferFrAbsToLeave").PerformClick()
            Dialogs.Pump()
            ' The absence became a leave of type 2 starting on the 10th.
            Assert.Equal(2, CInt(TestDb.Scalar("SELECT TypeLeaveID FROM LeaveOrder WHERE EmployeeCode='914' AND LeaveStart='2025/03/10'")))
        End Using
    End Sub
    <Fact>
    Public Sub MonthlyStatusTurnsAnAbsenceIntoAttendanceAtTheEmployeesPeriodTimes()
        UseBasicData()
        AddEmployee("916", "2022/01/01", 3000)
        ' Monday (datepart dw 2): one period, 08:00 to 16:00.
        TestDb.Scalar("INSERT INTO EmployessPeriod (EmployeeCode,PeriodNo,DayID,FromTime,ToTime,FromTime24,ToTime24,MuLeat) VALUES ('916',1,2,@p0,@p1,8,16,0)", "08:00:00", "16:00:00")
        Using d As New Dialogs(), f As New FrmStatusLeaveMonths
            f.Show() : Dialogs.Pump()
            Ctl(Of DateTimePicker)(f, "DtOrder").Text = "2025/03"
            Click(f, "BtnDetails")
            Dim Grid = Ctl(Of DataGridView)(f, "DGData")
            Dim Row = Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("EmployeeCode").Value.ToString = "916")
            ' A Monday with a period but no attendance shows as X.
            Assert.Equal("X", Row.Cells("Day10").Value.ToString)
            Grid.CurrentCell = Row.Cells("Day10")
            Grid.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Row.Cells("Day10").ColumnIndex, Row.Index)})
            Dim Shown As String = ""
            ' The period's times are offered; the employee came 20 minutes late.
            d.OnModal = Sub(m)
                            ' The window's offered times are captured before the start is changed.
                            Shown = Ctl(Of DateTimePicker)(m, "TimLeaveStart1").Text & "-" & Ctl(Of DateTimePicker)(m, "TimLeaveEnd1").Text
                            Ctl(Of DateTimePicker)(m, "TimLeaveStart1").Value = New Date(2025, 3, 10, 8, 20, 0)
                            Click(m, "BtnSave")
                        End Sub
            Grid.ContextMenuStrip.Items("TransferFromAsentToPersnt").PerformClick()
            Dialogs.Pump()
            ' The offered times are the period's own.
            Assert.Equal("08:00:00-16:00:00", Shown)
            ' A check-in row 20 minutes late and a check-out row on time.
            Dim Sql = "SELECT TimeInsert + ' ' + CAST(Hourse AS nvarchar(20)) FROM AttendanceEmployessPeriod WHERE EmployeeCode='916' AND DateInsert='2025/03/10' AND PeriodNo=1 AND TypePeriod=@p0"
            ' 08:20 against 08:00 puts 20 minutes in Hourse.
            Assert.Equal("08:20:00 20", TestDb.Scalar(Sql, 0))
            ' A check-out at the period end stores 0.
            Assert.Equal("16:00:00 0", TestDb.Scalar(Sql, 1))
        End Using
    End Sub
    <Fact>
    Public Sub AttendanceSummaryCountsTheDaysAndOpensTheEmployeesPunches()
        UseBasicData()
        AddEmployee("915", "2022/01/01", 3000)
        For Each Day In {"2025/03/02", "2025/03/03"}
            ' Two days of processed period rows and one punch each are written directly.
            TestDb.Scalar("INSERT INTO AttendanceEmployessPeriod (EmployeeCode,DateInsert,FromTime,ToTime,PeriodNo,Hourse,AveLeat) VALUES ('915',@p0,'08:00:00','16:00:00',1,0,0)", Day)
            TestDb.Scalar("INSERT INTO AttendanceEmployessAutomated (EmployeeCode,DateInsert,TimeInsert,Type) VALUES ('915',@p0,'08:00:00',0)", Day)
        Next
        Using d As New Dialogs(), f As New FrmReportSumAttendance
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbEmpNo").SelectedValue = "915"
            Ctl(Of DateTimePicker)(f, "DTFrom").Text = "2025/03/01"
            Ctl(Of DateTimePicker)(f, "DTTo").Text = "2025/03/31"
            Click(f, "BtnDetails")
            ' A longer pump of 300 runs before the summary is read.
            Dialogs.Pump(300)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView2")
            Dim Row = Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("EmployeeCode").Value.ToString = "915")
            ' Two days are counted.
            Assert.Equal("2", Row.Cells("Days").Value.ToString)
            Grid.CurrentCell = Row.Cells("EmployeeCode")
            ' Double-clicking the employee code opens that employee's punches in
            ' FrmReportAttendanceAutomated.
            Grid.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Row.Cells("EmployeeCode").ColumnIndex, Row.Index)})
            Dialogs.Pump()
            Dim Punches = Application.OpenForms.OfType(Of FrmReportAttendanceAutomated).Single()
            Dim Count = Ctl(Of DataGridView)(Punches, "DataGridView1").Rows.Count
            Punches.Close()
            ' Both punches are listed.
            Assert.Equal(2, Count)
        End Using
    End Sub
    <Fact>
    Public Sub EmployeePhotoAndAccountsArePickedAndSaved()
        UseBasicData()
        AddEmployee("921", "2022/01/01", 3000)
        ' An account of its own: the file refuses an account another employee has (payroll's employees have 2201).
        TestDb.Scalar("INSERT INTO TreeAccount (AccID, AccName, AccNameEng, MainAccountNo, MainOrSub, LevelAccount) VALUES (9250, 'Photo test', 'Photo test', 0, 0, 1), (92501, 'Dues 921', 'Dues 921', 9250, 1, 2)")
        ' An 8x8 PNG written to the temp folder serves as the photo.
        Dim Photo = IO.Path.Combine(IO.Path.GetTempPath(), "emp921.png")
        Using b As New Drawing.Bitmap(8, 8) : b.Save(Photo, Drawing.Imaging.ImageFormat.Png) : End Using
        Using d As New Dialogs(), s As New FrmSearchEmployees
            s.Show() : Dialogs.Pump()
            Ctl(Of TextBox)(s, "TxtSearch").Text = "921"
            s.ShowEmpNo()
            Dialogs.Pump()
        End Using
        Dim f = Application.OpenForms.OfType(Of FrmEmployee).Single()
        Try
            Using d As New Dialogs()
                Click(f, "BtnEdit")
                ' The photo window hands back an image file; the account tree the chosen account.
                d.OnModal = Sub(m)
                                If TypeOf m Is FrmTakeImage Then
                                    ' The photo window's private _OpenFileDialog1 field is read by
                                    ' reflection and given the file name, then its BtnSave is
                                    ' pressed.
                                    CType(m.GetType().GetField("_OpenFileDialog1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(m), OpenFileDialog).FileName = Photo
                                    Click(m, "BtnSave")
                                ElseIf TypeOf m Is Accounting.FrmTreeAccount Then
                                    AccountingTests.PickInTree(m, "92501")
                                End If
                            End Sub
                Click(f, "BtnCamra")
                ' The accounts tab is selected before the browse buttons are pressed.
                Ctl(Of TabControl)(f, "TabControl1").SelectedIndex = 2
                Dialogs.Pump()
                ' Each of the three browse buttons opens the chart and picks 92501.
                Click(f, "BtnBrowse2")
                Click(f, "BtnBrowse3")
                Click(f, "BtnBrowse4")
                Click(f, "BtnSave")
                Assert.Empty(d.Messages)
                ' After the save, the photo shows in PCBLog.
                Assert.NotNull(Ctl(Of PictureBox)(f, "PCBLog").Image)
                ' A photo file gone before the save: the user is told that the record wasn't saved.
                Click(f, "BtnEdit")
                Click(f, "BtnCamra")
                ' The file is deleted after it was picked and before the save.
                IO.File.Delete(Photo)
                Click(f, "BtnSave")
                ' The failed save produced exactly one message.
                Assert.Single(d.Messages)
            End Using
        Finally
            ' The file is closed even when an assertion fails.
            f.Close()
        End Try
        ' The table holds the first save's account and photo bytes.
        Assert.Equal("92501", TestDb.Scalar("SELECT AccIDO FROM EmployeesDetails WHERE EmployeeCode='921'"))
        Assert.True(CType(TestDb.Scalar("SELECT EmpImage FROM EmployeesDetails WHERE EmployeeCode='921'"), Byte()).Length > 0)
    End Sub
End Class
