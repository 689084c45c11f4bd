Imports Classes
Imports BasicData
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The payroll screens (prepare, sheet, statements) and the opening leave balances, driven through
''' their own controls. Contracts and orders, written by other screens, are put in as test rows.
''' </summary>
Public Class PayrollTests
    ''' <summary>
    ''' Used for the GetMsg message texts and, in the leave-balance test, for GetLeaveNo.
    ''' </summary>
    Private ReadOnly Cls As New ClsClasses

    ''' <summary>
    ''' The same lookup as in OrdersTests: nested containers are searched too, and a missing control
    ''' throws an ArgumentException naming the form and the control.
    ''' </summary>
    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        Dim Found = F.Controls.Find(Name, True)
        If Found.Length = 0 Then Throw New ArgumentException(F.Name & " has no control " & Name)
        Return CType(Found(0), T)
    End Function

    Private Sub Click(F As Form, Name As String)
        Ctl(Of Button)(F, Name).PerformClick()
        Dialogs.Pump(50)
    End Sub

    ''' <summary>
    ''' A department of its own with two employees: E1 (3000 + 750 + 300 + 100, social insurance 350,
    ''' a loan instalment of 500 and overtime of 400 in the month) and E2 (2000, a deduction of 200).
    ''' Returns the department's number; the employees are Dep &amp; "1" and "2".
    ''' </summary>
    Private Function Seed(Month As String) As Integer
        TestDb.Use()
        ' The test database's connection and session values are handed to ClsBasicData and
        ' Reports.ClsReport before any screen or report is opened.
        Call New ClsBasicData().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, "False", "en-Us", TestDb.FinancialID)
        Call New Reports.ClsReport().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, TestDb.FinancialID, "False", "Main")
        ' Adding 1700 to the next free DepartmentID gives each call a department of its own. The
        ' employees' codes are that number followed by "1" or "2": department 1705 gives "17051"
        ' and "17052".
        Dim Dep = CInt(TestDb.Scalar("SELECT ISNULL(MAX(DepartmentID),0)+1 FROM Departments")) + 1700
        TestDb.Scalar("INSERT INTO Departments (DepartmentID, DepartmentNameA, DepartmentNameE) VALUES (@p0, @p1, @p1)", Dep, "Payroll " & Dep)
        ' The month's last day is built from the "yyyy/MM" text, so "2026/02" gives "2026/02/28".
        Dim Last = Month & "/" & Date.DaysInMonth(CInt(Month.Substring(0, 4)), CInt(Month.Substring(5, 2)))
        ' Each array holds the code suffix, basic salary, housing, transport, other allowance and
        ' social insurance, matching the contract columns in that order.
        For Each E In {({"1", 3000, 750, 300, 100, 350}), ({"2", 2000, 0, 0, 0, 0})}
            Dim Code = Dep & E(0)
            ' BankName is left NULL here. "SA" followed by the code becomes the bank account
            ' number, which the bank-statement test reads back.
            TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode, EmployeeNameA, EmployeeNameE, BranchID, DepartmentID, HireDate, BankName, BankAccountNo, AccIDDe, AccIDL, CostCenterID) VALUES (@p0, @p1, @p1, 1, @p2, '2025/01/01', NULL, @p3, '2201', '121', 0)", Code, "Employee " & Code, Dep, "SA" & Code)
            TestDb.Scalar("INSERT INTO Contracts (ContractID, EmployeeCode, ContractStart, ContractEnd, BasicSalary, HousingAllow, TransAllow, HealthInsurance, OtherAllow, SocialnsuranceAmount) VALUES ((SELECT ISNULL(MAX(ContractID),0)+1 FROM Contracts), @p0, '2025/01/01', '2027/12/31', @p1, @p2, @p3, 0, @p4, @p5)", Code, E(1), E(2), E(3), E(4), E(5))
        Next
        ' The loan instalment, the overtime and E2's deduction are all dated inside Month, so they
        ' count only in that month's payroll.
        TestDb.Scalar("INSERT INTO LoansDetails (IDLoan, EmployeeCode, FromMonth, InstallmentAmount) VALUES (0, @p0, @p1, 500)", Dep & "1", Last)
        TestDb.Scalar("INSERT INTO OverTimeOrder (OverTimeOrderNo, EmployeeCode, OverTimeOrderDate, AddOverDate, OverTimeHours, OverTimeAmount) VALUES (0, @p0, @p1, @p1, 8, 400)", Dep & "1", Month & "/10")
        TestDb.Scalar("INSERT INTO DeductionOrder (DeductionOrderNo, EmployeeCode, DeductionOrderDate, DeductionForDate, DeductionAmount) VALUES (0, @p0, @p1, @p1, 200)", Dep & "2", Last)
        Return Dep
    End Function

    ''' <summary>Prepares the month for the department, as the user does in FrmPayrollSettingMontly.</summary>
    Private Function Prepare(Month As String, Dep As Integer, Optional PaymentType As Integer = 0, Optional Bank As String = "0") As List(Of String)
        Using d As New Dialogs(), f As New FrmPayrollSettingMontly
            f.Show() : Dialogs.Pump()
            ' The picker is set to the first of the month; the prepared PayRollDate comes back as
            ' the month's last day.
            Ctl(Of DateTimePicker)(f, "DtOrder").Value = New Date(CInt(Month.Substring(0, 4)), CInt(Month.Substring(5, 2)), 1)
            Ctl(Of ComboBox)(f, "CmbJobDepartment").SelectedValue = Dep.ToString
            Ctl(Of ComboBox)(f, "CmbPaymentType").SelectedIndex = PaymentType
            Ctl(Of ComboBox)(f, "CmbBank").SelectedValue = Bank
            Click(f, "BtnSave")
            ' The caller receives the messages shown during Save. An empty list means the month
            ' was prepared without complaint.
            Return d.Messages
        End Using
    End Function

    Private Function Pay(Code As String, Column As String) As Double
        ' Column is placed into the SQL text itself, so it must be a PayRoll column name. The
        ' first row's value is read, which suits one payroll row per employee.
        Return CDbl(TestDb.Scalar("SELECT " & Column & " FROM PayRoll WHERE EmployeeCode=@p0", Code))
    End Function

    ''' <summary>Clicks Print answering the print question No; returns the report shown.</summary>
    Private Function Print(F As Form) As ReportDocument
        ' DialogResult.No answers the print question. The report window is then found with
        ' Single(), which throws if none or more than one is open.
        Using d As New Dialogs(DialogResult.No)
            Click(F, "BtnPrint")
            Dialogs.Pump()
        End Using
        Using Report = Application.OpenForms.OfType(Of Reports.FrmMainReport).Single()
            Return CType(Ctl(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(Report, "CrystalReportViewer1").ReportSource, ReportDocument)
        End Using
    End Function

    ''' <summary>Sets the screen's month and department (the branch stays the session's).</summary>
    Private Sub Filter(F As Form, Month As Date, Dep As Integer)
        Ctl(Of DateTimePicker)(F, "DtOrder").Value = Month
        Ctl(Of ComboBox)(F, "CmbJobDepartment").SelectedValue = Dep.ToString
    End Sub

    Private Function Rows(F As Form) As List(Of DataGridViewRow)
        Return Ctl(Of DataGridView)(F, "DataGridView1").Rows.Cast(Of DataGridViewRow).ToList()
    End Function

    Private Sub SelectRow(F As Form, Code As String)
        Dim Grid = Ctl(Of DataGridView)(F, "DataGridView1")
        ' First() throws if the employee is not in the grid. Setting CurrentCell selects the row,
        ' and the pump lets the screen load it into its boxes.
        Grid.CurrentCell = Rows(F).First(Function(r) r.Cells("EmployeeCode").Value.ToString = Code).Cells("EmployeeCode")
        Dialogs.Pump(50)
    End Sub

    ''' <summary>
    ''' Posts the month's documents given as "number/type" through FrmPostDocumnets, with the posting
    ''' accounts of salaries (20), absence and deductions (22) and bonuses and overtime (25) set meanwhile;
    ''' no message may show.
    ''' </summary>
    Private Sub Post(Month As Date, ParamArray Docs() As String)
        ' Accounts 20, 22 and 25 get the accounts 5101, 4101 and 5102 only for the posting.
        ' Finally sets them back to 0 even when an assertion fails, so other tests keep finding
        ' them unset.
        TestDb.Scalar("UPDATE MainAccCompanyHR SET AccountID=CASE AccountValue WHEN 20 THEN 5101 WHEN 22 THEN 4101 ELSE 5102 END WHERE AccountValue IN (20, 22, 25)")
        Try
            Using d As New Dialogs(), f As New Accounting.FrmPostDocumnets
                f.Show() : Dialogs.Pump()
                Ctl(Of DateTimePicker)(f, "DTFrom").Value = Month
                ' The range covers the whole month: 2026/03/01 gives DTTo 2026/03/31.
                Ctl(Of DateTimePicker)(f, "DTTo").Value = Month.AddMonths(1).AddDays(-1)
                Click(f, "BtnShow")
                For Each r As DataGridViewRow In Ctl(Of DataGridView)(f, "DGVINVOICE").Rows
                    ' A row is ticked only when its "DocNo/FrmValue" is one of Docs, for example
                    ' "123/102". Every other listed document is left unposted.
                    r.Cells("TypePost").Value = Docs.Contains(r.Cells("DocNo").Value.ToString & "/" & r.Cells("FrmValue").Value.ToString)
                Next
                Click(f, "BtnPost")
                Assert.Empty(d.Messages)
            End Using
        Finally
            TestDb.Scalar("UPDATE MainAccCompanyHR SET AccountID=0 WHERE AccountValue IN (20, 22, 25)")
        End Try
    End Sub

    <Fact>
    Public Sub PreparedPayrollIsPostedBalancedAndAPostedRowIsNotPreparedAgain()
        Dim Dep = Seed("2026/03")
        Dim E1 = Dep & "1", E2 = Dep & "2"
        Assert.Empty(Prepare("2026/03", Dep))
        Assert.Equal("2026/03/31", TestDb.Scalar("SELECT PayRollDate FROM PayRoll WHERE EmployeeCode=@p0", E1))
        ' The 31 days come from March having 31 days.
        Assert.Equal({3000.0, 750, 300, 100, 350, 400, 500, 31}, {"BasicSalary", "HousingAllow", "TransAllow", "OtherAllow", "Socialinsurance", "TotalOverTime", "Loan", "Days"}.Select(Function(c) Pay(E1, c)))
        ' E1's pay works out as 3000 + 750 + 300 + 100 + 400 overtime − 350 insurance − 500 loan =
        ' 3700.
        Assert.Equal(3700.0, Pay(E1, "TotalPay"))
        Assert.Equal(200.0, Pay(E2, "TotalDeduction"))
        ' E2's pay is 2000 − 200 deduction = 1800.
        Assert.Equal(1800.0, Pay(E2, "TotalPay"))

        ' FrmPostDocumnets posts E1's payroll (102: credit the employee's account) and the voucher balances.
        Dim ID1 = TestDb.Scalar("SELECT PayRollID FROM PayRoll WHERE EmployeeCode=@p0", E1).ToString
        Post(New Date(2026, 3, 1), ID1 & "/102")
        ' Both sides of the voucher come to 4200, and the employee's account '2201' (AccIDDe) is
        ' credited the net 3700.
        Assert.Equal(4200.0, CDbl(TestDb.Scalar("SELECT SUM(DebitLocal) FROM ViewMovementsEntry WHERE DocNo=@p0 AND GaneralType=102", ID1)))
        Assert.Equal(4200.0, CDbl(TestDb.Scalar("SELECT SUM(CreditLocal) FROM ViewMovementsEntry WHERE DocNo=@p0 AND GaneralType=102", ID1)))
        Assert.Equal(3700.0, CDbl(TestDb.Scalar("SELECT CreditLocal FROM ViewMovementsEntry WHERE DocNo=@p0 AND GaneralType=102 AND AccID='2201'", ID1)))

        ' Prepared again after new overtime each: the posted row stays, the other is replaced.
        TestDb.Scalar("INSERT INTO OverTimeOrder (OverTimeOrderNo, EmployeeCode, OverTimeOrderDate, AddOverDate, OverTimeHours, OverTimeAmount) VALUES (0, @p0, '2026/03/20', '2026/03/20', 2, 100), (0, @p1, '2026/03/20', '2026/03/20', 2, 100)", E1, E2)
        Assert.Empty(Prepare("2026/03", Dep))
        ' E1's row is posted, so preparing again keeps the same PayRollID and 3700 and ignores the
        ' new overtime.
        Assert.Equal(ID1, TestDb.Scalar("SELECT PayRollID FROM PayRoll WHERE EmployeeCode=@p0", E1).ToString)
        Assert.Equal(3700.0, Pay(E1, "TotalPay"))
        Assert.Equal(1, CInt(TestDb.Scalar("SELECT COUNT(*) FROM PayRoll WHERE EmployeeCode=@p0", E2)))
        ' E2 still has a single row, now 1800 + 100 overtime = 1900.
        Assert.Equal(1900.0, Pay(E2, "TotalPay"))

        ' A leave order paying its allowance with the prepared month is refused (FrmLeaveOrder's own check).
        Using d As New Dialogs(), f As New FrmLeaveOrder
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = E2
            Click(f, "BtnNew")
            Ctl(Of ComboBox)(f, "CmTypeLeave").SelectedValue = "1"
            Ctl(Of DateTimePicker)(f, "DTLeaveStart").Text = "2026/03/01"
            Ctl(Of DateTimePicker)(f, "DTPLeaveEnd").Text = "2026/03/05"
            Ctl(Of DateTimePicker)(f, "DtRetLeave").Text = "2026/03/08"
            Ctl(Of CheckBox)(f, "ChAltLeave").Checked = True
            Ctl(Of ComboBox)(f, "CmbTypePayment").SelectedIndex = 1
            Ctl(Of TextBox)(f, "TxtAmount").Text = "500"
            ' The allowance is paid in March, a month that already has prepared payroll, so the
            ' save is refused with DonePay and no LeaveOrder row is written.
            Ctl(Of DateTimePicker)(f, "DtTypePayment").Value = New Date(2026, 3, 1)
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("DonePay")}, d.Messages)
        End Using
        Assert.Equal(0, CInt(TestDb.Scalar("SELECT COUNT(*) FROM LeaveOrder WHERE EmployeeCode=@p0", E2)))
    End Sub
    ''' <summary>
    ''' A bonus order of 500 posted on its own (106) and the month's payroll posted after it: the
    ''' bonus account and the employee's account take the bonus once, and both vouchers balance.
    ''' </summary>
    <Fact>
    Public Sub ABonusPostedOnItsOwnIsNotPostedAgainWithThePayroll()
        Dim Dep = Seed("2026/02")
        Dim E2 = Dep & "2"
        Dim No = TestDb.Scalar("SELECT ISNULL(MAX(BonusOrderNo),0)+1 FROM BonusOrder").ToString
        TestDb.Scalar("INSERT INTO BonusOrder (BonusOrderNo, EmployeeCode, BonusOrderDate, AddBounsDate, BonusAmount, Note) VALUES (@p0, @p1, '2026/02/10', '2026/02/28', 500, 'Bonus')", No, E2)
        Assert.Empty(Prepare("2026/02", Dep))
        Dim ID2 = TestDb.Scalar("SELECT PayRollID FROM PayRoll WHERE EmployeeCode=@p0", E2).ToString
        Post(New Date(2026, 2, 1), No & "/106", ID2 & "/102")
        Dim Sum = Function(Column As String, Acc As String) CDbl(TestDb.Scalar("SELECT ISNULL(SUM(" & Column & "),0) FROM ViewMovementsEntry WHERE ((DocNo=@p0 AND GaneralType=106) OR (DocNo=@p1 AND GaneralType=102)) AND (@p2='' OR AccID=@p2)", No, ID2, Acc))
        ' The bonus voucher debits 5102 with 500. Account '2201' is credited 500 from the bonus
        ' and 1800 from the payroll (2000 − 200), 2300 in all. Each side totals 2500.
        Assert.Equal({500.0, 2300, 2500, 2500}, {Sum("DebitLocal", "5102"), Sum("CreditLocal", "2201"), Sum("DebitLocal", ""), Sum("CreditLocal", "")})
    End Sub

    <Fact>
    Public Sub PreparingADepartmentWithoutEmployeesFindsNone()
        ' Dep + 1 lies above every department Seed has just used, so the new department has no
        ' employees and Prepare shows only NoEmployeesN.
        Dim Dep = Seed("2026/12") + 1
        TestDb.Scalar("INSERT INTO Departments (DepartmentID, DepartmentNameA, DepartmentNameE) VALUES (@p0, 'Empty', 'Empty')", Dep)
        Assert.Equal({Cls.GetMsg("NoEmployeesN")}, Prepare("2026/12", Dep))
    End Sub

    <Fact>
    Public Sub PayrollSheetCorrectsARowAndPrintsTheMonth()
        Dim Dep = Seed("2026/04")
        Dim E1 = Dep & "1", E2 = Dep & "2"
        Assert.Empty(Prepare("2026/04", Dep))
        Using d As New Dialogs(), f As New FrmPayrollEmp
            f.Show() : Dialogs.Pump()
            Filter(f, New Date(2026, 4, 1), Dep)
            Click(f, "BtnFind")
            Assert.Equal({E1, E2}, Rows(f).Select(Function(r) r.Cells("EmployeeCode").Value.ToString))
            ' The total is E1's 3700 plus E2's 1800, giving 5500.
            Assert.Equal("5500", Ctl(Of TextBox)(f, "TxtTotal").Text)
            SelectRow(f, E2)
            Assert.Equal("2000", Ctl(Of TextBox)(f, "TxtBasicSalary").Text)
            Click(f, "BtnEdit")
            ' Adding 50 to E2 raises the row to 1850 and the sheet total to 5550.
            Ctl(Of TextBox)(f, "TxtBonusAmount").Text = "50"
            Ctl(Of TextBox)(f, "TxtNotes").Text = "April bonus"
            Click(f, "BtnSave")
            Assert.Empty(d.Messages)
            Assert.Equal({50.0, 1850}, {Pay(E2, "BonusAmount"), Pay(E2, "TotalPay")})
            Assert.Equal("5550", Ctl(Of TextBox)(f, "TxtTotal").Text)

            Dim Rpt = Print(f)
            Assert.Equal("RbtPayRoll", Rpt.Name)
            Dim Printed = Rpt.DataSource.Tables("ViewPayroll").Rows.Cast(Of DataRow).ToList()
            ' Val turns the printed amounts into plain numbers, so the check does not depend on
            ' how decimals are formatted. The notes reach the printed row of E2.
            Assert.Equal({"3700", "1850"}, Printed.Select(Function(r) Val(r("TotalPay").ToString).ToString))
            Assert.Equal("April bonus", Printed(1)("Notes"))
        End Using
    End Sub

    <Fact>
    Public Sub PayrollSheetLocksAPostedRowAndAsksForARowToEdit()
        Dim Dep = Seed("2026/05")
        Dim E1 = Dep & "1"
        Assert.Empty(Prepare("2026/05", Dep))
        Dim ID1 = TestDb.Scalar("SELECT PayRollID FROM PayRoll WHERE EmployeeCode=@p0", E1).ToString
        Dim MoveID = CInt(TestDb.Scalar("SELECT ISNULL(MAX(MoveID),0)+1 FROM MoveGaid"))
        ' The voucher is written directly rather than through the posting screen. A type 102 line
        ' for E1's PayRollID is what the sheet reads as posted.
        TestDb.Scalar("INSERT INTO MoveGaid (MoveID, MoveCode, BranchID, DateGr, FinancialID, DateHi) VALUES (@p0, @p0, 1, '2026/05/31', 1, '2026/05/31')", MoveID)
        TestDb.Scalar("INSERT INTO MoveGaidDetails (MovementID, AccID, DocNo, DateGr, Details, DebitLocal, CreditLocal, GaneralType, DateHi, CostCenterID) VALUES (@p0, '2201', @p1, '2026/05/31', 'Payroll', 0, 3700, 102, '2026/05/31', 0)", MoveID, ID1)
        Using d As New Dialogs(), f As New FrmPayrollEmp
            f.Show() : Dialogs.Pump()
            ' Before anything is found there is no row to edit, so BtnEdit shows SelectEditN.
            Click(f, "BtnEdit")
            Assert.Equal({Cls.GetMsg("SelectEditN")}, d.Messages)
            Filter(f, New Date(2026, 5, 1), Dep)
            Click(f, "BtnFind")
            SelectRow(f, E1)
            Assert.False(Ctl(Of Button)(f, "BtnEdit").Enabled)
            ' The title ends with the PostInvoice text and the voucher's MoveID. Selecting E2,
            ' which is not posted, enables Edit again.
            Assert.EndsWith(Cls.GetMsg("PostInvoice") & " " & MoveID, f.Text)
            SelectRow(f, Dep & "2")
            Assert.True(Ctl(Of Button)(f, "BtnEdit").Enabled)
        End Using
    End Sub
    <Fact>
    Public Sub PayrollStatementListsTheMonthByEmployeeAndPrintsIt()
        Dim Dep = Seed("2026/06")
        Dim E1 = Dep & "1"
        Assert.Empty(Prepare("2026/06", Dep))
        Using d As New Dialogs(), f As New FrmPayrollStatments
            f.Show() : Dialogs.Pump()
            Filter(f, New Date(2026, 6, 1), Dep)
            Click(f, "BtnFind")
            Assert.Equal(2, Rows(f).Count)
            Assert.Equal("5500", Ctl(Of TextBox)(f, "TxtTotal").Text)
            ' Choosing E1 and searching again narrows the list to that employee's single row of
            ' 3700.
            Ctl(Of ComboBox)(f, "CmbEmpNo").SelectedValue = E1
            Click(f, "BtnFind")
            Assert.Equal({"3700"}, Rows(f).Select(Function(r) Val(r.Cells("TotalPay").Value.ToString).ToString))
            Dim Rpt = Print(f)
            Assert.Equal("RptReportPayrollStatment", Rpt.Name)
            Dim Printed = Rpt.DataSource.Tables("ViewPayroll").Rows.Cast(Of DataRow).Single()
            ' The printed row carries E1's parts: basic 3000, overtime 400, loan 500 and net 3700.
            Assert.Equal({3000.0, 400, 500, 3700}, {"BasicSalary", "TotalOverTime", "Loan", "TotalPay"}.Select(Function(c) Val(Printed(c).ToString)))
        End Using
    End Sub

    <Fact>
    Public Sub PayrollTotalsGiveEachMonthOfThePeriodAndRefuseMonthsOutOfOrder()
        Dim Dep = Seed("2026/08")
        Assert.Empty(Prepare("2026/08", Dep))
        Assert.Empty(Prepare("2026/09", Dep))
        Using d As New Dialogs(), f As New FrmPayrollStatmentsTotal
            f.Show() : Dialogs.Pump()
            Ctl(Of DateTimePicker)(f, "DtFrom").Value = New Date(2026, 8, 1)
            Ctl(Of DateTimePicker)(f, "DtTo").Value = New Date(2026, 9, 1)
            Ctl(Of ComboBox)(f, "CmbJobDepartment").SelectedValue = Dep.ToString
            Click(f, "BtnFind")
            ' September has no overtime, loan or deduction, so E1 gets 4150 − 350 = 3800 and E2
            ' gets 2000, giving 5800. August's total is 5500 as in March, and the two months
            ' together come to 11300.
            Assert.Equal({"2026/08/31 2 5500", "2026/09/30 2 5800"}, Rows(f).Select(Function(r) r.Cells("PayRollDate").Value.ToString & " " & r.Cells("EmpCount").Value.ToString & " " & Val(r.Cells("TotalPay").Value.ToString)))
            Assert.Equal("11300", Ctl(Of TextBox)(f, "TxtTotal").Text)
            Dim Rpt = Print(f)
            Assert.Equal("RptReportPayrollStatmentTotal", Rpt.Name)
            Assert.Equal({"5500", "5800"}, Rpt.DataSource.Tables("ViewPayrollTotal").Rows.Cast(Of DataRow).Select(Function(r) Val(r("TotalPay").ToString).ToString))

            ' The messages are cleared so that only the next search's message is checked.
            d.Messages.Clear()
            ' A start in October after the September end is refused with DataMin, and the grid
            ' keeps its two earlier rows.
            Ctl(Of DateTimePicker)(f, "DtFrom").Value = New Date(2026, 10, 1)
            Click(f, "BtnFind")
            Assert.Equal({Cls.GetMsg("DataMin")}, d.Messages)
            Assert.Equal(2, Rows(f).Count)
        End Using
    End Sub

    <Fact>
    Public Sub BankPaymentNeedsAFundAndListsTheBankTransfers()
        Dim Dep = Seed("2026/07")
        Dim E1 = Dep & "1"
        Dim Bank = CInt(TestDb.Scalar("SELECT ISNULL(MAX(BankID),0)+1 FROM BankData"))
        TestDb.Scalar("INSERT INTO BankData (BankID, BankName, BankNameEng) VALUES (@p0, @p1, @p1)", Bank, "Bank " & Bank)
        TestDb.Scalar("UPDATE EmployeesDetails SET BankName=@p0 WHERE EmployeeCode=@p1", Bank, E1)
        Dim Fund = CInt(TestDb.Scalar("SELECT ISNULL(MAX(MDCode),0)+1 FROM MainData"))
        ' The fund is taken out at the end: FrmBanksCash numbers a new fund's account after the last one.
        TestDb.Scalar("INSERT INTO MainData (MDCode, MDCodeID, MBranchID, MName, MNameEng, MFrmValue, MAccID) VALUES (@p0, @p0, 1, 'Payroll bank', 'Payroll bank', 0, '1101')", Fund)
        Try
            ' Payment type 1 with no bank chosen (the default "0") is refused with CashFundN, and
            ' no payroll row is written.
            Assert.Equal({Cls.GetMsg("CashFundN")}, Prepare("2026/07", Dep, 1))
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT COUNT(*) FROM PayRoll WHERE EmployeeCode=@p0", E1)))
            Assert.Empty(Prepare("2026/07", Dep, 1, Fund.ToString))
            ' ViewPayroll's BankID gives the chosen fund's account '1101', not the new BankData
            ' number.
            Assert.Equal(1101, CInt(TestDb.Scalar("SELECT BankID FROM ViewPayroll WHERE EmployeeCode=@p0", E1)))

            Using d As New Dialogs(), f As New FrmPayrollStatmentsBanks
                f.Show() : Dialogs.Pump()
                Ctl(Of DateTimePicker)(f, "DtOrder").Value = New Date(2026, 7, 1)
                Ctl(Of ComboBox)(f, "CmbBank").SelectedValue = Bank.ToString
                Click(f, "BtnFind")
                ' Only E1 has this bank, so the list holds one row: the code, the "SA" account
                ' number and 3700.
                Assert.Equal({E1 & " SA" & E1 & " 3700"}, Rows(f).Select(Function(r) r.Cells("EmployeeCode").Value.ToString & " " & r.Cells("BankAccountNo").Value.ToString & " " & Val(r.Cells("TotalPay").Value.ToString)))
                Dim Rpt = Print(f)
                Assert.Equal("RptReportPayrollStatmentBanks", Rpt.Name)
                Assert.Equal("Bank " & Bank, Rpt.DataSource.Tables("ViewPayroll").Rows(0)("BankNameA"))
            End Using
        Finally
            TestDb.Scalar("DELETE FROM MainData WHERE MDCode=@p0", Fund)
        End Try
    End Sub

    Private Sub ClickRow(F As Form, Index As Integer)
        Dim Grid = Ctl(Of DataGridView)(F, "DataGridView1")
        Grid.CurrentCell = Grid.Rows(Index).Cells(0)
        ' Setting CurrentCell does not raise CellClick, so the grid's protected OnCellClick is
        ' called through reflection. This runs the screen's row-click handler as a mouse click
        ' would.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(0, Index)})
    End Sub

    <Fact>
    Public Sub OpenLeaveBalanceIsAddedToTheLeaveBalanceEditedAndDeleted()
        Dim Dep = Seed("2026/10")
        Dim E1 = Dep & "1"
        ' The balance is read before any change, because other rows may already count toward it.
        ' After saving, it must be exactly 12.5 higher.
        Dim Before = Val(Cls.GetLeaveNo(E1, "2026/12/31", "2").ToString)
        Using d As New Dialogs(), f As New FrmReportLeaveOpen
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = E1
            Click(f, "BtnNew")
            Ctl(Of DateTimePicker)(f, "DtOpen").Text = "2026/01/01"
            Ctl(Of TextBox)(f, "TxtOpenLeave").Text = "12.5"
            Click(f, "BtnSave")
            Assert.Equal(12.5, CDbl(TestDb.Scalar("SELECT OpenLeave FROM OpenBalanceLeave WHERE EmployeeCode=@p0 AND OpenDate='2026/01/01'", E1)))
            Assert.Equal(Before + 12.5, Val(Cls.GetLeaveNo(E1, "2026/12/31", "2").ToString))

            ClickRow(f, 0)
            Click(f, "BtnEdit")
            Ctl(Of TextBox)(f, "TxtOpenLeave").Text = "10"
            Click(f, "BtnSave")
            ' The edit replaces the 12.5 rather than adding a second row, so the sum is 10.
            Assert.Equal(10.0, CDbl(TestDb.Scalar("SELECT SUM(OpenLeave) FROM OpenBalanceLeave WHERE EmployeeCode=@p0", E1)))

            ClickRow(f, 0)
            Click(f, "BtnDelete")
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT COUNT(*) FROM OpenBalanceLeave WHERE EmployeeCode=@p0", E1)))
            ' The only message gathered is DeleteN, so the save and the edit showed nothing.
            Assert.Equal({Cls.GetMsg("DeleteN")}, d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub OpenLeaveBalanceNeedsAnEmployee()
        Seed("2026/11")
        ' The row count is taken first; the refused save must leave it unchanged.
        Dim Count = CInt(TestDb.Scalar("SELECT COUNT(*) FROM OpenBalanceLeave"))
        ' The screen starts on the employee another screen left in EmployeeCodeR: here none.
        GetType(ClsBasicData).Assembly.GetType("BasicData.ModBaiscData").GetField("EmployeeCodeR").SetValue(Nothing, "")
        Using d As New Dialogs(), f As New FrmReportLeaveOpen
            f.Show() : Dialogs.Pump()
            Click(f, "BtnNew")
            Ctl(Of TextBox)(f, "TxtOpenLeave").Text = "5"
            Click(f, "BtnSave")
            ' With no employee chosen, Save is refused with EmpNo.
            Assert.Equal({Cls.GetMsg("EmpNo")}, d.Messages)
        End Using
        Assert.Equal(Count, CInt(TestDb.Scalar("SELECT COUNT(*) FROM OpenBalanceLeave")))
    End Sub
End Class
