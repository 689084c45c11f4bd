Imports Classes
Imports BasicData
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' The request forms (transfer, leave, loan, exit) and the report screens, driven
''' through their own controls: the rows they write, list and print.
''' </summary>
Public Class FormsReportsTests
    Private ReadOnly Cls As New ClsClasses

    ''' <summary>
    ''' Controls.Find with True searches nested containers as well as the form's own controls. The
    ''' first match is taken, so a missing name fails with an index error rather than a clear
    ''' message.
    ''' </summary>
    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        Return CType(F.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>
    ''' Every button press in these tests goes through here. Dialogs.Pump(50) follows each
    ''' PerformClick because the assertions after a click read grids, texts and rows that the
    ''' click's handlers set.
    ''' </summary>
    Private Sub Click(F As Form, Name As String)
        Ctl(Of Button)(F, Name).PerformClick()
        Dialogs.Pump(50)
    End Sub

    ''' <summary>
    ''' Each test calls this first. The two Setvalues calls take their arguments in different
    ''' orders: ClsBasicData takes "False" and the culture before FinancialID, while
    ''' Reports.ClsReport takes FinancialID before "False" and "Main". Swapping them would pass the
    ''' wrong values silently.
    ''' </summary>
    Private Sub Use()
        TestDb.Use()
        Call New ClsBasicData().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, "False", "en-Us", TestDb.FinancialID)
        Call New Reports.ClsReport().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, TestDb.FinancialID, "False", "Main")
    End Sub

    ''' <summary>An active employee of branch 1, hired on the given date.</summary>
    Private Sub Emp(Code As String, Optional Hire As String = "2020/01/01")
        ' The fixed birth date 1990/06/15 gives the age of 35 checked in the age report. The
        ' social insurance number is "S" plus the code, so 1813 gets "S1813" in the social
        ' insurance grid. Status 1 and branch 1 match what Use() selected.
        TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeeNameE,BranchID,HireDate,DOBGR,GenderID,Nationality,ReligionID,Status,Manager,SocialInsurance) VALUES (@p0,@p1,@p2,1,@p3,'1990/06/15',1,1,1,1,'0',@p4)", Code, "موظف " & Code, "Employee " & Code, Hire, "S" & Code)
    End Sub

    ''' <summary>Clicks the print button answering the print question No; returns the report shown.</summary>
    Private Function Print(F As Form) As ReportDocument
        ' The Dialogs scope covers only the click. It answers the print question No, and the
        ' viewer is read after the scope ends.
        Using d As New Dialogs(DialogResult.No)
            Click(F, "BtnPrint")
            Dialogs.Pump()
        End Using
        ' Single() fails if no report form opened or an earlier one was left open. Closing it
        ' below keeps the next Print call valid.
        Dim Report = Application.OpenForms.OfType(Of Reports.FrmMainReport).Single()
        Dim Rpt = CType(Ctl(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(Report, "CrystalReportViewer1").ReportSource, ReportDocument)
        Report.Close()
        Return Rpt
    End Function

    Private Function Param(Rpt As ReportDocument, Name As String) As Object
        ' Reads the first current value of a discrete parameter. A range value, or a parameter
        ' with no current value, would fail the cast or the index.
        Return CType(Rpt.DataDefinition.ParameterFields(Name).CurrentValues(0), ParameterDiscreteValue).Value
    End Function

    Private Function Grid(F As Form) As List(Of DataGridViewRow)
        Return Ctl(Of DataGridView)(F, "DataGridView1").Rows.Cast(Of DataGridViewRow).ToList
    End Function

    ''' <summary>Picks the employee and the dates of a report screen and finds.</summary>
    Private Sub Find(F As Form, Code As String, DFrom As String, DTo As String)
        Ctl(Of ComboBox)(F, "CmbEmpNo").SelectedValue = Code
        Ctl(Of DateTimePicker)(F, "DtFrom").Text = DFrom
        ' An empty DTo leaves the end date as the screen set it, for screens that use only a start
        ' date.
        If DTo <> "" Then Ctl(Of DateTimePicker)(F, "DtTo").Text = DTo
        Click(F, "BtnFind")
    End Sub

    <Fact>
    Public Sub LeaveReportListsTheEmployeesOrdersOfTheTypeAndPeriodAndOpensOne()
        Use()
        Emp("1801")
        ' Orders 1801 and 1802 fall in 2025, and 1803 is dated 2024/12/01, so a 2025 search lists
        ' two orders. Only 1802 has leave type 2.
        TestDb.Scalar("INSERT INTO LeaveOrder (LeaveOrderNo,EmployeeCode,LeaveOrderDate,TypeLeaveID,LeaveStart,LeaveEnd,LeaveDone,CountDayLeave) VALUES (1801,'1801','2025/02/10',1,'2025/03/02','2025/03/06',1,5),(1802,'1801','2025/04/10',2,'2025/05/02','2025/05/03',0,2),(1803,'1801','2024/12/01',1,'2024/12/10','2024/12/11',1,2)")
        Using f As New FrmReportLeave
            f.Show() : Dialogs.Pump()
            Find(f, "1801", "2025/01/01", "2025/12/31")
            Assert.Equal({"1801", "1802"}, Grid(f).Select(Function(r) r.Cells("LeaveOrderNo").Value.ToString))
            ' Narrowing to type 2 must drop 1801 from the grid and from the printed data alike.
            Ctl(Of ComboBox)(f, "CmbTypeLeave").SelectedValue = "2"
            Click(f, "BtnFind")
            Dim Row = Assert.Single(Grid(f))
            Assert.Equal("Sick leave", Row.Cells("LeaveTypeNameEn").Value)
            Assert.Equal(1802, CInt(Assert.Single(Print(f).DataSource.Tables("ViewLeave").Rows.Cast(Of DataRow))("LeaveOrderNo")))
            ' A double-click opens the order in the leave screen.
            Dim g = Ctl(Of DataGridView)(f, "DataGridView1")
            g.CurrentCell = Row.Cells("LeaveOrderNo")
            ' OnCellDoubleClick is protected and the grid has no public way to raise it, so it is
            ' invoked by reflection. Column 0 and the row's index stand in for a user's
            ' double-click.
            GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, Row.Index)})
            Dialogs.Pump()
            ' Using closes the opened leave order screen, so no FrmLeaveOrder stays open to break
            ' a later Single() on open forms.
            Using o = Application.OpenForms.OfType(Of FrmLeaveOrder).Single()
                Assert.Equal("1802", Ctl(Of TextBox)(o, "TxtOrderNo").Text)
            End Using
        End Using
    End Sub
    <Fact>
    Public Sub SettlementTotalsAddUpTheEmployeesSettlementsOfThePeriod()
        Use()
        Emp("1811")
        ' Settlement 1813 is from 2024 and falls outside the period. The single total row
        ' therefore counts 2 settlements, with SetAmount 1000+500=1500 and TotalPay 1200+600=1800.
        TestDb.Scalar("INSERT INTO SettlementEmp (SettNo,EmployeeCode,SettDate,SetAmount,SetLeveAmount,TickAmount,Loan,TotalPay,TypeSett) VALUES (1811,'1811','2025/02/01',1000,200,0,0,1200,1),(1812,'1811','2025/08/01',500,0,100,0,600,1),(1813,'1811','2024/08/01',900,0,0,0,900,1)")
        Using f As New FrmReportSettelmentTotal
            f.Show() : Dialogs.Pump()
            Find(f, "1811", "2025/01/01", "2025/12/31")
            Dim Row = Assert.Single(Grid(f))
            Assert.Equal({2.0, 1500.0, 1800.0}, {CDbl(Row.Cells("SettNo").Value), CDbl(Row.Cells("SetAmount").Value), CDbl(Row.Cells("TotalPay").Value)})
            ' The printed data holds the same single aggregated row, not the two settlements.
            Dim Printed = Assert.Single(Print(f).DataSource.Tables("ViewSettlement").Rows.Cast(Of DataRow))
            Assert.Equal(1800.0, CDbl(Printed("TotalPay")))
        End Using
    End Sub

    <Fact>
    Public Sub TicketsReportListsTheEmployeesTicketsOfThePeriod()
        Use()
        Emp("1812")
        ' Ticket 1814 is dated 2023 and is left out. The grid keeps date order: 1800 for March,
        ' then 950 for September.
        TestDb.Scalar("INSERT INTO Tickets (TicOrderNo,EmployeeCode,TicOrderDate,TicNo,TicAmount) VALUES (1812,'1812','2025/03/01',2,1800),(1813,'1812','2025/09/01',1,950),(1814,'1812','2023/09/01',1,700)")
        Using f As New FrmReportTicktNo
            f.Show() : Dialogs.Pump()
            Find(f, "1812", "2025/01/01", "2025/12/31")
            Assert.Equal({1800.0, 950.0}, Grid(f).Select(Function(r) CDbl(r.Cells("TicAmount").Value)))
            Assert.Equal({"1812", "1813"}, Print(f).DataSource.Tables("ViewTickets").Rows.Cast(Of DataRow).Select(Function(r) r("TicOrderNo").ToString))
        End Using
    End Sub

    <Fact>
    Public Sub SocialInsuranceAndPayMovementsListTheEmployeesPayrollMonths()
        Use()
        Emp("1813")
        ' The 2024/12/31 month is outside 2025. Two months of 337.5 each give the 675 summed from
        ' the printed rows.
        TestDb.Scalar("INSERT INTO PayRoll (PayRollID,EmployeeCode,PayRollDate,BasicSalary,HousingAllow,Socialinsurance,Loan,TotalPay) VALUES (1813,'1813','2025/01/31',3000,750,337.5,0,3412.5),(1814,'1813','2025/02/28',3000,750,337.5,100,3312.5),(1815,'1813','2024/12/31',3000,750,337.5,0,3412.5)")
        Using f As New FrmReportSocialinsurance
            f.Show() : Dialogs.Pump()
            Find(f, "1813", "2025/01/01", "2025/12/31")
            Assert.Equal({"2025/01/31", "2025/02/28"}, Grid(f).Select(Function(r) r.Cells("PayRollDate").Value.ToString))
            ' The number comes from the employee record through the SocialInsurance value Emp
            ' wrote.
            Assert.Equal("S1813", Grid(f)(0).Cells("SocialInsuranceNo").Value)
            Assert.Equal(675.0, Print(f).DataSource.Tables("ViewSocial").Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("Socialinsurance"))))
        End Using
        Using f As New FrmReportMovement
            f.Show() : Dialogs.Pump()
            ' Starting on 2025/02/01 drops January, leaving only February: TotalPay 3312.5 with a
            ' loan deduction of 100.
            Find(f, "1813", "2025/02/01", "2025/12/31")
            Assert.Equal(3312.5, CDbl(Assert.Single(Grid(f)).Cells("TotalPay").Value))
            Assert.Equal(100.0, CDbl(Assert.Single(Print(f).DataSource.Tables("MovementPay").Rows.Cast(Of DataRow))("Loan")))
        End Using
    End Sub

    <Fact>
    Public Sub LoansReportShowsEachInstalmentWithWhatThePayrollPaid()
        Use()
        Emp("1814")
        TestDb.Scalar("INSERT INTO LoansForms (LoanOrderNo,EmployeeCode,LoanOrderDate,InstallmentAmount,InstallmentIn,FromMonth,Done) VALUES (1814,'1814','2025/01/20',900,2,'2025/02/01',1)")
        ' The order's 900 is split into two instalments of 450, one for February and one for
        ' March. The payroll row below pays only the February one.
        TestDb.Scalar("INSERT INTO LoansDetails (IDLoan,EmployeeCode,FromMonth,InstallmentAmount) VALUES (1814,'1814','2025/02/28',450),(1814,'1814','2025/03/31',450)")
        TestDb.Scalar("INSERT INTO PayRoll (PayRollID,EmployeeCode,PayRollDate,Loan) VALUES (1816,'1814','2025/02/28',450)")
        Using f As New FrmReportLoans
            f.Show() : Dialogs.Pump()
            Find(f, "1814", "2025/01/01", "2025/12/31")
            ' Each instalment shows what payroll paid and what remains. February is paid in full
            ' (450 paid, 0 left). March has no payroll row, so 0 is paid and 450 remains.
            Assert.Equal({"450|0", "0|450"}, Grid(f).Select(Function(r) CDbl(r.Cells("PaymentAm").Value) & "|" & CDbl(r.Cells("RemainAm").Value)))
            Assert.Equal(2, Print(f).DataSource.Tables("ViewLoansInstallment").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AgeReportGivesTheAgeAndServiceOfTheDepartmentsEmployeesOnTheDate()
        Use()
        TestDb.Scalar("INSERT INTO Departments (DepartmentID,DepartmentNameA,DepartmentNameE) VALUES (1815,N'الصيانة','Maintenance')")
        Emp("1815")
        Emp("1816")
        ' Only 1815 joins the department; 1816 stays out, so filtering by department must return a
        ' single row.
        TestDb.Scalar("UPDATE EmployeesDetails SET DepartmentID=1815 WHERE EmployeeCode='1815'")
        Using f As New FrmReportEmpleeseAge
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbJobDepartment").SelectedValue = "1815"
            Ctl(Of DateTimePicker)(f, "DtFrom").Text = "2025/06/20"
            Click(f, "BtnFind")
            Dim Row = Assert.Single(Grid(f))
            ' Born 1990/06/15 and hired 2020/01/01, the employee is 35 years old with 5 years of
            ' service on 2025/06/20.
            Assert.Equal({"1815", "35", "5"}, {Row.Cells("EmployeeCode").Value.ToString, Row.Cells("Age").Value.ToString, Row.Cells("ServiceYears").Value.ToString})
            Assert.Equal(35, CInt(Assert.Single(Print(f).DataSource.Tables("ViewEmployees").Rows.Cast(Of DataRow))("Age")))
        End Using
    End Sub

    <Fact>
    Public Sub LeaveTotalsGiveTheDaysOfThePeriodAndTheBalanceLeft()
        Use()
        Emp("1817", "2023/01/01")
        TestDb.Scalar("INSERT INTO Contracts (ContractID,EmployeeCode,ContractStart,ContractEnd,BasicSalary,NoOfVacationDay) VALUES (1817,'1817','2023/01/01','2030/01/01',3000,30)")
        ' Within 2025, 1817 (type 1, 5 days) and 1818 (type 2, 2 days) are approved. 1819 (3 days)
        ' is approved but from 2024. 1820 (10 days) is not approved.
        TestDb.Scalar("INSERT INTO LeaveOrder (LeaveOrderNo,EmployeeCode,LeaveOrderDate,TypeLeaveID,LeaveStart,LeaveEnd,LeaveDone,CountDayLeave) VALUES (1817,'1817','2025/02/10',1,'2025/03/02','2025/03/06',1,5),(1818,'1817','2025/04/10',2,'2025/05/02','2025/05/03',1,2),(1819,'1817','2024/06/01',1,'2024/06/10','2024/06/12',1,3),(1820,'1817','2025/06/01',1,'2025/06/10','2025/06/19',0,10)")
        Using f As New FrmReportLeaveSum
            f.Show() : Dialogs.Pump()
            Find(f, "1817", "2025/01/01", "2025/12/31")
            Dim Row = Assert.Single(Grid(f))
            ' Approved days of the period, of any type; the unapproved request counts nowhere.
            Assert.Equal(7.0, CDbl(Row.Cells("CountDayLeave").Value))
            ' LeaveUse is 8, which matches the approved type 1 days regardless of period: 5 from
            ' 2025 plus 3 from 2024. The type 2 days and the unapproved 10 are left out.
            Assert.Equal(8.0, CDbl(Row.Cells("LeaveUse").Value))
            Dim Earned = CDbl(Row.Cells("LeaveNo").Value)
            ' The balance earned from a 30-day contract started 2023/01/01 is only bounded here,
            ' not pinned to one number.
            Assert.InRange(Earned, 85.0, 90.0)
            ' The remaining balance is the earned days less the 8 used, rounded to two places.
            Assert.Equal(Math.Round(Earned - 8, 2), CDbl(Row.Cells("LeaveRemain").Value))
            Ctl(Of ComboBox)(f, "CmbTypeLeave").SelectedValue = "1"
            Click(f, "BtnFind")
            ' With type 1 chosen, only 1817's 5 days remain. 1819 is outside the period and 1820
            ' is unapproved.
            Assert.Equal(5.0, CDbl(Assert.Single(Grid(f)).Cells("CountDayLeave").Value))
            Assert.Equal(5.0, CDbl(Assert.Single(Print(f).DataSource.Tables("ViewLeave1").Rows.Cast(Of DataRow))("CountDayLeave")))
        End Using
    End Sub
    <Fact>
    Public Sub LeaveTotalsGiveTheBalanceTheLeaveOrderShowsForAnEmployeeWithASettlement()
        Use()
        Emp("1831", "2020/01/01")
        TestDb.Scalar("INSERT INTO Contracts (ContractID,EmployeeCode,ContractStart,ContractEnd,BasicSalary,NoOfVacationDay) VALUES (1831,'1831','2020/01/01','2030/01/01',3000,30)")
        TestDb.Scalar("INSERT INTO LeaveOrder (LeaveOrderNo,EmployeeCode,LeaveOrderDate,TypeLeaveID,LeaveStart,LeaveEnd,LeaveDone,CountDayLeave) VALUES (1831,'1831','2025/02/10',1,'2025/03/02','2025/03/06',1,5)")
        ' The settlement's 40 DaysLeave reduce the balance in addition to the 5 days of annual
        ' leave taken.
        TestDb.Scalar("INSERT INTO SettlementEmp (SettNo,EmployeeCode,SettDate,TypeSett,DaysLeave) VALUES (1831,'1831','2025/06/01',1,40)")
        Dim Remain As Double
        Using f As New FrmReportLeaveSum
            f.Show() : Dialogs.Pump()
            Find(f, "1831", "2025/01/01", "2025/12/31")
            Dim Row = Assert.Single(Grid(f))
            ' This balance is kept so the leave order screen's message can be compared against the
            ' same figure below.
            Remain = CDbl(Row.Cells("LeaveRemain").Value)
            ' Earned less the annual leave and the settled days.
            Assert.Equal(Math.Round(CDbl(Row.Cells("LeaveNo").Value) - 5 - 40, 2), Remain)
        End Using
        ' The leave order screen shows the balance when more days are asked than it holds; No keeps the order unsaved.
        Using d As New Dialogs(DialogResult.No), f As New FrmLeaveOrder
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = "1831"
            Click(f, "BtnNew")
            Ctl(Of ComboBox)(f, "CmTypeLeave").SelectedValue = "1"
            Ctl(Of DateTimePicker)(f, "DTLeaveStart").Text = "2025/12/31"
            ' Two years of leave is far more than the remaining balance, which forces the balance
            ' message to appear.
            Ctl(Of DateTimePicker)(f, "DTPLeaveEnd").Text = "2027/12/30"
            Ctl(Of DateTimePicker)(f, "DtRetLeave").Text = "2028/01/02"
            Ctl(Of CheckBox)(f, "ChkLeave").Checked = True
            Click(f, "BtnSave")
            Dim Msg = Assert.Single(d.Messages)
            ' The message must begin with the balance in the format the report gave, followed by a
            ' new line.
            Assert.StartsWith(Cls.GetMsg("LeaveNo") & " = " & Remain & vbNewLine, Msg)
        End Using
        ' Answering No leaves only the seeded order 1831 for this employee.
        Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM LeaveOrder WHERE EmployeeCode='1831' AND LeaveOrderNo<>1831")))
    End Sub
    ''' <summary>Clicks a grid's button column on the row, as Alerts' approve buttons are clicked.</summary>
    Private Sub CellClick(G As DataGridView, Row As DataGridViewRow, Column As String)
        G.CurrentCell = Row.Cells(Column)
        ' OnCellClick is protected, so reflection raises it. Passing the button column's own index
        ' makes the grid treat it as a click on that column's button.
        G.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(G, {New DataGridViewCellEventArgs(G.Columns(Column).Index, Row.Index)})
        Dialogs.Pump()
    End Sub

    <Fact>
    Public Sub LoanRequestsAreRecordedPrintedAndApprovedInAlertsAndAnIncompleteOneRefused()
        Use()
        Emp("1821")
        Dim No As Integer
        Using d As New Dialogs(), f As New FrmLoansForms
            f.Show() : Dialogs.Pump()
            ' The screen proposes the next order number on opening. The later assertions count
            ' from it.
            No = CInt(Ctl(Of TextBox)(f, "TxtOrderNo").Text)
            Click(f, "BtnSave")
            Ctl(Of ComboBox)(f, "CmbEmpNo").SelectedValue = "1821"
            Ctl(Of TextBox)(f, "TxtAmount").Text = "1200"
            Click(f, "BtnSave")
            ' An empty save reports the missing employee. A save with an employee and amount but
            ' no instalment count reports the instalment message. Neither save writes a row.
            Assert.Equal({Cls.GetMsg("EmpNo"), Cls.GetMsg("InstaAmount")}, d.Messages)
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM LoansForms WHERE EmployeeCode='1821'")))
            Ctl(Of TextBox)(f, "TxtInsNo").Text = "3"
            Ctl(Of DateTimePicker)(f, "DTADDMonth").Text = "2025/04"
            Click(f, "BtnSave")
            Dim Rpt = Print(f)
            ' 1200 over 3 instalments from 2025/04 runs through April, May and June, so the
            ' printed end is 2025/06.
            Assert.Equal({"1200", "3", "2025/04", "2025/06", No.ToString}, {Param(Rpt, "TotaL"), Param(Rpt, "DayNo"), Param(Rpt, "FromD"), Param(Rpt, "ToD"), Param(Rpt, "OrderNo")})
            Click(f, "BtnNew")
            ' After a save, New proposes the next number. The second request must therefore
            ' receive No + 1.
            Assert.Equal(No + 1, CInt(Ctl(Of TextBox)(f, "TxtOrderNo").Text))
            Ctl(Of ComboBox)(f, "CmbEmpNo").SelectedValue = "1821"
            Ctl(Of TextBox)(f, "TxtAmount").Text = "500"
            Ctl(Of TextBox)(f, "TxtInsNo").Text = "1"
            Click(f, "BtnSave")
        End Using
        ' FromMonth is stored as the first of the chosen month. The request is stored unapproved
        ' (Done false) until approved in Alerts.
        Assert.Equal("1200|3|2025/04/01|False", TestDb.Scalar("SELECT CAST(CAST(InstallmentAmount AS int) AS nvarchar(20))+'|'+CAST(InstallmentIn AS nvarchar(20))+'|'+FromMonth+'|'+CASE WHEN Done=1 THEN 'True' ELSE 'False' END FROM LoansForms WHERE LoanOrderNo=@p0", No))
        ' Both requests wait in Alerts; the first is approved there through the loan screen, paid from a cash fund.
        TestDb.Scalar("INSERT INTO MainData (MDCode,MBranchID,MName,MNameEng,MFrmValue,MAccID) VALUES (18210,1,N'صندوق','Cash box 1821',0,'18211')")
        Using d As New Dialogs(), a As New FrmAramForms
            a.Show() : Dialogs.Pump()
            Ctl(Of TabControl)(a, "TabControl1").SelectedIndex = 1
            Dialogs.Pump()
            Dim G = Ctl(Of DataGridView)(a, "DataGridView2")
            ' Lists the pending loan numbers of this employee in the Alerts loan tab. It is
            ' re-read after approval to see the row removed.
            Dim Pending = Function() G.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells("EmployeeCode1").Value.ToString = "1821").Select(Function(r) CInt(r.Cells("LoanOrderNo").Value)).ToList
            Assert.Equal({No, No + 1}, Pending())
            ' The approve button opens FrmLoans modally. This handler picks the fund, saves, and
            ' closes it, so the approval completes without a user.
            d.OnModal = Sub(m)
                            If TypeOf m Is FrmLoans Then
                                Ctl(Of ComboBox)(m, "CmbFund").SelectedValue = "18211"
                                Click(m, "BtnSave")
                                m.Close()
                            End If
                        End Sub
            CellClick(G, G.Rows.Cast(Of DataGridViewRow).Single(Function(r) CInt(r.Cells("LoanOrderNo").Value) = No), "BtnSave1")
            Assert.Equal({No + 1}, Pending())
        End Using
        ' Approval writes the instalment details. Their sum must equal the 1200 requested.
        Assert.Equal(1200.0, CDbl(TestDb.Scalar("SELECT sum(InstallmentAmount) FROM LoansDetails WHERE IDLoan=@p0", No)))
        TestDb.Scalar("DELETE FROM MainData WHERE MDCode=18210")
    End Sub

    <Fact>
    Public Sub ExitPermissionIsRecordedWithItsMinutesAndApprovedInAlertsAndTimesOutOfOrderRefused()
        Use()
        Emp("1822")
        Dim No As Integer
        Using d As New Dialogs(), f As New FrmExitForms
            f.Show() : Dialogs.Pump()
            No = CInt(Ctl(Of TextBox)(f, "TxtOrderNo").Text)
            Click(f, "BtnSave")
            Ctl(Of ComboBox)(f, "CmbEmpNo").SelectedValue = "1822"
            Ctl(Of ComboBox)(f, "CmbPermissionType").SelectedValue = "4"
            Ctl(Of DateTimePicker)(f, "TimFrom").Value = Today.AddHours(11)
            Ctl(Of DateTimePicker)(f, "TimTo").Value = Today.AddHours(10)
            Click(f, "BtnSave")
            ' An empty save reports the missing employee. An end time of 10:00 before a start of
            ' 11:00 reports the times message.
            Assert.Equal({Cls.GetMsg("EmpNo"), Cls.GetMsg("ExitTimes")}, d.Messages)
            Ctl(Of DateTimePicker)(f, "TimTo").Value = Today.AddHours(12.5)
            ' Minutes are worked out as soon as the end time changes, before any save: 11:00 to
            ' 12:30 is 90.
            Assert.Equal("90", Ctl(Of TextBox)(f, "TxtMinutes").Text)
            Click(f, "BtnSave")
            Dim Rpt = Print(f)
            Assert.Equal({"11:00", "12:30", "90", "Emergency leave", No.ToString}, {Param(Rpt, "FromD"), Param(Rpt, "ToD"), Param(Rpt, "Remain"), Param(Rpt, "TypeL"), Param(Rpt, "OrderNo")})
        End Using
        ' The permission is stored with its times as text, 90 minutes, type 4, and PermissionDone
        ' 0 until approved in Alerts.
        Assert.Equal("1822|11:00|12:30|90|4", TestDb.Scalar("SELECT EmployeeCode+'|'+FromTime+'|'+ToTime+'|'+CAST(CAST(NoMinutes AS int) AS nvarchar(10))+'|'+CAST(PermissionType AS nvarchar(10)) FROM PermissionExit WHERE PermissionOrderNo=@p0 AND PermissionDone=0", No))
        Using d As New Dialogs(), a As New FrmAramForms
            a.Show() : Dialogs.Pump()
            ' Alerts tab index 2 holds the exit permissions in DataGridView3. Its BtnSave2 column
            ' approves one.
            Ctl(Of TabControl)(a, "TabControl1").SelectedIndex = 2
            Dialogs.Pump()
            Dim G = Ctl(Of DataGridView)(a, "DataGridView3")
            CellClick(G, G.Rows.Cast(Of DataGridViewRow).Single(Function(r) CInt(r.Cells("PermissionOrderNo").Value) = No), "BtnSave2")
        End Using
        Assert.True(CBool(TestDb.Scalar("SELECT PermissionDone FROM PermissionExit WHERE PermissionOrderNo=@p0", No)))
    End Sub

    <Fact>
    Public Sub LeaveRequestPrintsTheDaysAndBalanceAndRefusesNoTypeOrAnEndBeforeTheStart()
        Use()
        Emp("1823", "2023/01/01")
        Emp("1824")
        TestDb.Scalar("INSERT INTO Contracts (ContractID,EmployeeCode,ContractStart,ContractEnd,BasicSalary,NoOfVacationDay) VALUES (1823,'1823','2023/01/01','2030/01/01',3000,30)")
        TestDb.Scalar("UPDATE EmployeesDetails SET Mobile='0555',AddressA='Riyadh' WHERE EmployeeCode='1823'")
        Using d As New Dialogs(), f As New FrmLeaveForms
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbEmpNo").SelectedValue = "1823"
            Click(f, "BtnPrint")
            Ctl(Of ComboBox)(f, "CmTypeLeave").SelectedValue = "1"
            Ctl(Of DateTimePicker)(f, "DTLeaveStart").Text = "2025/03/10"
            Ctl(Of DateTimePicker)(f, "DTPLeaveEnd").Text = "2025/03/05"
            Click(f, "BtnPrint")
            ' Printing without a leave type gives WorkLeave. An end date of 2025/03/05 before the
            ' start of 2025/03/10 gives Dateleave.
            Assert.Equal({Cls.GetMsg("WorkLeave"), Cls.GetMsg("Dateleave")}, d.Messages)
            Ctl(Of DateTimePicker)(f, "DTPLeaveEnd").Text = "2025/03/14"
            Ctl(Of ComboBox)(f, "CmbEmpNameC").SelectedValue = "1824"
            ' The balance is taken before printing, through the same ClsClasses call used for
            ' comparison, so the printed Remain can be matched exactly.
            Dim Balance = Cls.GetLeaveNo("1823", "2025/03/10", "2")
            ' Five days, less the weekly holiday the end falls on (a Friday), as FrmLeaveOrder counts them.
            Dim Rpt = Print(f)
            ' DateN 2025/03/15 is the day after the last leave day. The substitute is employee
            ' 1824, picked in CmbEmpNameC.
            Assert.Equal({"1823", "Annual leave", "2025/03/10", "2025/03/14", "4", "0555", "Riyadh", "1824", "Employee 1824", "2025/03/15"},
                         {Param(Rpt, "EmpNo"), Param(Rpt, "TypeL"), Param(Rpt, "FromD"), Param(Rpt, "ToD"), Param(Rpt, "DayNo"), Param(Rpt, "MobileNo"), Param(Rpt, "AddressH"), Param(Rpt, "EmpNoC"), Param(Rpt, "EmpNaC"), Param(Rpt, "DateN")})
            Assert.Equal(CDbl(Balance), CDbl(Param(Rpt, "Remain")))
            ' TotaL is the balance less the 4 leave days, rounded to two places.
            Assert.Equal(Math.Round(CDbl(Balance) - 4, 2), CDbl(Param(Rpt, "TotaL")))
        End Using
    End Sub

    <Fact>
    Public Sub TransferFormPrintsTheEmployeesPapersAndTheNewSponsorAndRefusesAMissingCity()
        Use()
        Emp("1825")
        ' Sponsor 1825 is the current sponsor of the employee; 1826 is chosen below as the new
        ' one.
        TestDb.Scalar("INSERT INTO Sponsors (SNo,SName,SPhone,SAddress,SType) VALUES ('1825',N'Kafeel 1825','0111','Riyadh',1),('1826',N'Kafeel 1826','0222','Jeddah',0)")
        TestDb.Scalar("INSERT INTO Professions (IDProfessions,NameProfessionsA,NameProfessionsE) VALUES (1825,N'نجار','Carpenter')")
        TestDb.Scalar("UPDATE EmployeesDetails SET SponsorName='1825',ProfessionsID=1825,ResidenceNo='21825',PassportNo='P1825' WHERE EmployeeCode='1825'")
        ' Document type 1 is the residence record with its expiry 2027/05/01. Type 2 is the
        ' passport, issued in Jeddah. Their values appear among the printed parameters.
        TestDb.Scalar("INSERT INTO PassportData (PassportNo,EmployeeCode,TypeID,StratNewDate,EndNewDate,EndNewDateG,IssuCountry) VALUES ('21825','1825',1,'2025/05/01','2027/05/01','2027/05/01',''),('P1825','1825',2,'2024/01/01','2029/01/01','2029/01/01','Jeddah')")
        Using d As New Dialogs(), f As New FrmNewTransferVisaForms
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbEmpNo").SelectedValue = "1825"
            Click(f, "BtnPrint")
            ' Printing before a city is typed gives only the LocationPassport message.
            Assert.Equal({Cls.GetMsg("LocationPassport")}, d.Messages)
            Ctl(Of TextBox)(f, "TxtJCity").Text = "Riyadh"
            Ctl(Of TextBox)(f, "TxtPeriod").Text = "2"
            Ctl(Of ComboBox)(f, "CmbNewSponsor").SelectedValue = "1826"
            Dim Rpt = Print(f)
            Assert.Equal({"Riyadh", "Employee 1825 - -", "Kafeel 1825", "Carpenter", "21825", "2027/05/01", "P1825", "Jeddah", "Kafeel 1826", "نقل كفاله"},
                         {Param(Rpt, "CityP"), Param(Rpt, "EmpNa"), Param(Rpt, "CafialName"), Param(Rpt, "Sex"), Param(Rpt, "NoLiss"), Param(Rpt, "ToD"), Param(Rpt, "PassNo"), Param(Rpt, "PassIssu"), Param(Rpt, "AddNew"), Param(Rpt, "TypeOrder")})
            ' T1 is the 2 typed into TxtPeriod.
            Assert.Equal({2, 1}, {CInt(Param(Rpt, "T1")), CInt(Param(Rpt, "T3"))})
        End Using
    End Sub
End Class
