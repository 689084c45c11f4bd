Imports Classes
Imports BasicData
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' The BasicData request forms and reports driven through their own controls: what they print
''' (the report's data set and parameter values) for input the test made.
''' </summary>
Public Class FormsPrintingTests
    Private ReadOnly Cls As New ClsClasses

    ''' <summary>
    ''' Finds the control by name anywhere in the form's nested containers and takes the first
    ''' match. A misspelt name gives an empty array, so indexing it throws instead of returning
    ''' Nothing.
    ''' </summary>
    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        Return CType(F.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>
    ''' Every button press in these tests goes through here, so each click is followed by the same
    ''' Dialogs.Pump(50) call before the test reads the form or the recorded messages.
    ''' </summary>
    Private Sub Click(F As Form, Name As String)
        Ctl(Of Button)(F, Name).PerformClick()
        Dialogs.Pump(50)
    End Sub

    ''' <summary>ModBaiscData is Friend: its session values are reached by name.</summary>
    Private Property Md(Name As String) As Object
        Get
            ' The module type is looked up by its full name in the BasicData assembly. GetField
            ' finds only public fields, so an unknown name returns Nothing and the following
            ' GetValue or SetValue throws a NullReferenceException.
            Return GetType(ClsBasicData).Assembly.GetType("BasicData.ModBaiscData").GetField(Name).GetValue(Nothing)
        End Get
        Set(Value As Object)
            GetType(ClsBasicData).Assembly.GetType("BasicData.ModBaiscData").GetField(Name).SetValue(Nothing, Value)
        End Set
    End Property

    ''' <summary>
    ''' Each test calls this first. It resets the database through TestDb.Use and gives both
    ''' libraries the test session with the archive flag "False". The employee test sets that flag
    ''' to "True" and calls this again to restore it.
    ''' </summary>
    Private Sub Use()
        TestDb.Use()
        Call New ClsBasicData().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, "False", "en-Us", TestDb.FinancialID)
        Call New Reports.ClsReport().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, TestDb.FinancialID, "False", "Main")
        ' Department, profession and sponsor 81 are seeded together, and only the department is
        ' checked. Once department 81 exists, all three inserts are skipped.
        If CInt(TestDb.Scalar("SELECT count(*) FROM Departments WHERE DepartmentID=81")) = 0 Then
            TestDb.Scalar("INSERT INTO Departments (DepartmentID,DepartmentNameA,DepartmentNameE) VALUES (81,N'المبيعات','Sales')")
            TestDb.Scalar("INSERT INTO Professions (IDProfessions,NameProfessionsA,NameProfessionsE) VALUES (81,N'سائق','Driver')")
            TestDb.Scalar("INSERT INTO Sponsors (SNo,SName,SPhone,SAddress,SType) VALUES ('81',N'Kafeel 81','0111','Riyadh',1)")
        End If
    End Sub

    ''' <summary>An active employee of branch 1 in department 81.</summary>
    Private Sub Emp(Code As String, Optional Manager As String = "")
        ' Every employee gets branch 1, department 81, profession 81 and sponsor '81', with
        ' derived identifiers. For code 803 these are passport "P803", residence "2803" and
        ' account "81803". The manager column stays an empty string unless a manager code is
        ' passed.
        TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeeNameE,BranchID,GenderID,MaritalStatus,Qualification,Nationality,ReligionID,DepartmentID,Manager,ProfessionsID,SponsorName,PassportNo,ResidenceNo,AccIDDe,Status) " &
                      "VALUES (@p0,@p1,@p2,1,1,1,1,1,1,81,@p3,81,'81',@p4,@p5,@p6,1)", Code, "موظف " & Code, "Employee " & Code, Manager, "P" & Code, "2" & Code, "81" & Code)
    End Sub

    ''' <summary>Clicks the print button answering the print question No; returns the report shown.</summary>
    Private Function Print(F As Form, Optional Button As String = "BtnPrint") As ReportDocument
        ' The print question is answered No while the button is clicked. Leaving the Using block
        ' ends that answering before the report window is looked for.
        Using d As New Dialogs(DialogResult.No)
            Click(F, Button)
            Dialogs.Pump()
        End Using
        ' Single throws unless exactly one main report window is open. The window is closed before
        ' returning, so the next call to Print again finds only its own report.
        Dim Report = Application.OpenForms.OfType(Of Reports.FrmMainReport).Single()
        Dim Rpt = CType(Ctl(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(Report, "CrystalReportViewer1").ReportSource, ReportDocument)
        Report.Close()
        Return Rpt
    End Function

    Private Function Param(Rpt As ReportDocument, Name As String) As Object
        ' Reads the first current value of the named parameter. It throws if the parameter has no
        ' value or holds a range instead of a discrete value.
        Return CType(Rpt.DataDefinition.ParameterFields(Name).CurrentValues(0), ParameterDiscreteValue).Value
    End Function

    ''' <summary>
    ''' Both request screens are run the same way. Each case gives its own employee code, the report
    ''' flag expected to be 1 and the expected request type text.
    ''' </summary>
    <Theory>
    <InlineData("FrmNewPassportForms", "801", "T", "تجديد إقامة")>
    <InlineData("FrmNewVisaForms", "802", "V", "خروج وعودة - عدة سفرات")>
    Public Sub RequestFormPrintsTheEmployeesPapersAndTheChosenRequest(Screen As String, Code As String, Kind As String, Order As String)
        Use()
        Emp(Code)
        ' Adds three papers for the employee. Two are TypeID 1: a newer "2"+code and an older
        ' "3"+code. One is TypeID 2: the "P"+code row issued in Jeddah. For code 801 these are
        ' 2801, 3801 and P801.
        TestDb.Scalar("INSERT INTO PassportData (PassportNo,EmployeeCode,TypeID,StratNewDate,EndNewDate,EndNewDateG,IssuCountry) VALUES (@p1,@p0,1,'2025/05/01','2027/05/01','2027/05/01',''),(@p2,@p0,2,'2024/01/01','2029/01/01','2029/01/01','Jeddah'),(@p3,@p0,1,'2021/03/03','2023/03/03','2023/03/03','')", Code, "2" & Code, "P" & Code, "3" & Code)
        Using d As New Dialogs(), f = CType(Activator.CreateInstance(GetType(ClsBasicData).Assembly.GetType("BasicData." & Screen)), Form)
            f.Show() : Dialogs.Pump()
            ' The first print has no employee chosen. The second has an employee but no city, so
            ' the two refusals arrive in that order.
            Click(f, "BtnPrint")
            Ctl(Of ComboBox)(f, "CmbEmpNo").SelectedValue = Code
            Click(f, "BtnPrint")
            Assert.Equal({Cls.GetMsg("EmpNo"), Cls.GetMsg("LocationPassport")}, d.Messages)
            Ctl(Of TextBox)(f, "TxtJCity").Text = "Riyadh"
            Ctl(Of TextBox)(f, "TxtPeriod").Text = "2"
            Ctl(Of RadioButton)(f, "RadioButton2").Checked = True
            ' The to-date is filled from the newer TypeID 1 row, not from the older one or from
            ' the passport row.
            Assert.Equal("2027/05/01", Ctl(Of NullableDateTimePicker)(f, "DTTo").Text)
            ' The residence button lists the employee's papers: a double-click takes the older residence.
            d.OnModal = Sub(o)
                            Dim g = Ctl(Of DataGridView)(o, "DataGridView1")
                            ' Runs when the paper list opens modally. It selects the row of the
                            ' older residence "3"+code.
                            g.CurrentCell = g.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("PassportNo").Value.ToString = "3" & Code).Cells("PassportNo")
                            ' OnCellDoubleClick is protected, so reflection is the only way to
                            ' raise the double-click from outside the grid.
                            GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, g.CurrentCell.RowIndex)})
                        End Sub
            Click(f, "BtnAddLis")
            ' A new passport start proposes its end a year later.
            Ctl(Of NullableDateTimePicker)(f, "DTFromPass").Text = "2025/02/10"
            Assert.Equal("2026/02/10", Ctl(Of NullableDateTimePicker)(f, "DTToPass").Text)
            Dim Rpt = Print(f)
            Assert.Equal("Riyadh", Param(Rpt, "CityP"))
            ' The printed name is the English name followed by " - -".
            Assert.Equal("Employee " & Code & " - -", Param(Rpt, "EmpNa"))
            Assert.Equal("Employee " & Code, Param(Rpt, "EmpNaEn"))
            Assert.Equal("Kafeel 81", Param(Rpt, "CafialName"))
            Assert.Equal("Driver", Param(Rpt, "Sex"))
            Assert.Equal("3" & Code, Param(Rpt, "NoLiss"))
            ' NoLiss and ToD come from the older residence picked in the list. The newer row shown
            ' earlier in DTTo is not used.
            Assert.Equal("2023/03/03", Param(Rpt, "ToD"))
            Assert.Equal({"P" & Code, "Jeddah", "2025/02/10", "2026/02/10"}, {Param(Rpt, "PassNo"), Param(Rpt, "PassIssu"), Param(Rpt, "PassFrom"), Param(Rpt, "PassTo")})
            ' Only the flag named by Kind is checked: "T" for the passport screen and "V" for the
            ' visa screen.
            Assert.Equal(1, CInt(Param(Rpt, Kind)))
            Assert.Equal(Order, Param(Rpt, "TypeOrder"))
        End Using
    End Sub

    <Fact>
    Public Sub PaymentFormPrintsTheAmountInWordsAndTheEmployeesDepartment()
        ' Employee 803 gets "8030" as manager, so the manager's printed name can be told apart
        ' from the employee's.
        Dim Code = "803", Amount = "2250.5"
        Use()
        Emp(Code & "0")
        Emp(Code, Code & "0")
        Using d As New Dialogs(), f As New FrmPaymentForms
            f.Show() : Dialogs.Pump()
            ' Handles the employee search window: it types the code into the search box and calls
            ' ShowEmpNo to return that employee to the payment form.
            d.OnModal = Sub(s)
                            Ctl(Of TextBox)(s, "TxtSearch").Text = Code
                            CType(s, FrmSearchEmployees).ShowEmpNo()
                        End Sub
            Click(f, "BtnBrowse")
            ' A print with no amount is refused with the Amount message only.
            Click(f, "BtnPrint")
            Assert.Equal({Cls.GetMsg("Amount")}, d.Messages)
            Ctl(Of TextBox)(f, "TxtAmount").Text = Amount
            Ctl(Of TextBox)(f, "TxtInvoiceNo").Text = "77"
            Ctl(Of DateTimePicker)(f, "DTInvoice").Text = "2025/01/15"
            Dim Rpt = Print(f)
            ' The parameter names don't match their contents. ToD carries the amount, MobileNo the
            ' invoice number, FromD the invoice date and OrderDate today's date. TypeL is compared
            ' with the fixed text expected for 2250.5.
            Assert.Equal({"Employee " & Code, "Employee " & Code, Amount, "77", "2025/01/15", Format(Now, "yyyy/MM/dd"), "ألفان و مائتان و خمسون ريال و خمسون هللة"},
                         {Param(Rpt, "EmpNa"), Param(Rpt, "EmpNaC"), Param(Rpt, "ToD"), Param(Rpt, "MobileNo"), Param(Rpt, "FromD"), Param(Rpt, "OrderDate"), Param(Rpt, "TypeL")})
            Assert.Equal("المبيعات", Param(Rpt, "Deper"))
            ' MangerH is the Arabic name of manager 8030, the record passed as Manager when 803
            ' was added.
            Assert.Equal("موظف " & Code & "0", Param(Rpt, "MangerH"))
        End Using
    End Sub

    <Fact>
    Public Sub EmployeeFormPrintsTheApplicantAndRefusesAMissingIdNumber()
        Use()
        ' The department's manager is printed: the manager of its employee 815.
        TestDb.Scalar("INSERT INTO Departments (DepartmentID,DepartmentNameA,DepartmentNameE) VALUES (82,N'المشتريات','Purchasing')")
        ' Employee 815 starts in department 81 with manager 8150, then moves to department 82. The
        ' department chosen on the form is 82, so the printed manager comes from 815's record.
        Emp("8150")
        Emp("815", "8150")
        TestDb.Scalar("UPDATE EmployeesDetails SET DepartmentID=82 WHERE EmployeeCode='815'")
        Using d As New Dialogs(), f As New FrmEmployeeForms
            f.Show() : Dialogs.Pump()
            Ctl(Of TextBox)(f, "TxtEmployeeNameA").Text = "Ali Hassan"
            For Each c In {"CmbGender", "CmbMaritalStatus", "CmbQualification", "CmbNationality"} : Ctl(Of ComboBox)(f, c).SelectedValue = "1" : Next
            Ctl(Of ComboBox)(f, "CmbJobDepartment").SelectedValue = "82"
            Click(f, "BtnPrint")
            ' Everything but the ID number is filled, so the first print is refused with the ID
            ' message alone.
            Assert.Equal({Cls.GetMsg("ID")}, d.Messages)
            Ctl(Of TextBox)(f, "TxtIndCode").Text = "1090"
            Ctl(Of TextBox)(f, "TxtPassNo").Text = "A123"
            Dim Rpt = Print(f)
            Assert.Equal("Ali Hassan", Param(Rpt, "EmpNa"))
            Assert.Equal("1090", Param(Rpt, "LissNo"))
            Assert.Equal("A123", Param(Rpt, "PassNo"))
            Assert.Equal("Purchasing", Param(Rpt, "Deper"))
            Assert.Equal("موظف 8150", Param(Rpt, "MangerH"))
            ' Sex is expected to carry the gender shown in the combo box, whatever its wording.
            Assert.Equal(Ctl(Of ComboBox)(f, "CmbGender").Text, Param(Rpt, "Sex"))
        End Using
        ' An archived financial year prints nothing.
        Call New ClsBasicData().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, "True", "en-Us", TestDb.FinancialID)
        Using f As New FrmEmployeeForms
            f.Show() : Dialogs.Pump()
            ' The form is opened after the session was switched to an archived year, and its print
            ' button starts disabled.
            Assert.False(Ctl(Of Button)(f, "BtnPrint").Enabled)
        End Using
        ' Restores the non-archived session so later tests start from the usual state.
        Use()
    End Sub

    <Fact>
    Public Sub PrintOptionsGiveTheCallerTheChosenKindOrNothingOnUndo()
        Use()
        Emp("805")
        ' The print options form reads its employee from this module field, and its title shows
        ' that employee's Arabic name.
        Md("EmployeeCodeR") = "805"
        Using f As New FrmOptionsPrint
            f.Show() : Dialogs.Pump()
            Assert.Equal("Print Option / موظف 805", f.Text)
            Ctl(Of RadioButton)(f, "RbEmpStat").Checked = True
            Click(f, "BtnPrint")
        End Using
        ' The employee-status choice is returned to the caller through the module field as "3".
        Assert.Equal("3", Md("PrintOpID"))
        Using f As New FrmOptionsPrint
            f.Show() : Dialogs.Pump()
            Click(f, "BtnUndo")
        End Using
        ' A second form closed with Undo leaves the field as an empty string.
        Assert.Equal("", Md("PrintOpID"))
    End Sub

    <Fact>
    Public Sub LeaveOrdersPrintOnlyTheKindAndDatesChosenInThePrintSearchOptions()
        Use()
        Emp("806")
        ' Three leave orders: 806 is kind 1, while 807 and 808 are kind 2 at different times. The
        ' chosen kind rules out 806, and the date range keeps 807 but not 808.
        TestDb.Scalar("INSERT INTO LeaveOrder (LeaveOrderNo,EmployeeCode,LeaveOrderDate,TypeLeaveID,LeaveStart,LeaveEnd,LeaveDone,CountDayLeave) VALUES (806,'806','2025/02/20',1,'2025/03/02','2025/03/03',0,2),(807,'806','2025/04/20',2,'2025/05/02','2025/05/03',0,2),(808,'806','2025/06/20',2,'2025/07/02','2025/07/03',0,2)")
        Md("EmployeeCodeR") = "806"
        ' The print question is answered No, and the print search options form is driven inside
        ' the modal hook.
        Using f As New FrmLeaveOrder, d As New Dialogs(DialogResult.No)
            f.Show() : Dialogs.Pump()
            d.OnModal = Sub(o)
                            Ctl(Of ComboBox)(o, "CmbTypeReport").SelectedIndex = 1
                            Ctl(Of ComboBox)(o, "CmTypeLeave").SelectedValue = "2"
                            For Each p In {"DTFrom", "DTTo"}
                                Ctl(Of DateTimePicker)(o, p).Checked = True
                                ' A DateTimePicker's text counts only when its check box is
                                ' ticked, so each one is checked before its date is set.
                                Ctl(Of DateTimePicker)(o, p).Text = If(p = "DTFrom", "2025/04/01", "2025/04/30")
                            Next
                            Ctl(Of Button)(o, "BtnPrint").PerformClick()
                        End Sub
            Click(f, "BtnPrint")
            Dialogs.Pump()
            ' Repeats Print's steps by hand because the options dialog is already driven inside
            ' this Using block.
            Dim Report = Application.OpenForms.OfType(Of Reports.FrmMainReport).Single()
            Dim Rpt = CType(Ctl(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(Report, "CrystalReportViewer1").ReportSource, ReportDocument)
            Report.Close()
            Assert.Equal(807, CInt(Assert.Single(Rpt.DataSource.Tables("ViewLeave").Rows.Cast(Of DataRow))("LeaveOrderNo")))
        End Using
    End Sub

    <Fact>
    Public Sub SalaryPromotionsOfTheEmployeeAreListed()
        Use()
        Emp("808")
        TestDb.Scalar("INSERT INTO PromotionSalary (OrderNo,EmployeeCode,OrderDate,BasicSalary,Net) VALUES (808,'808','2024/01/01',3500,3500)")
        Md("EmployeeCodeR") = "808"
        Using f As New FrmPromotionJobReport
            f.Show() : Dialogs.Pump()
            ' The grid is expected to hold exactly the one promotion row added for 808.
            Assert.Equal(3500.0, CDbl(Assert.Single(Ctl(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow)).Cells("BasicSalary").Value))
        End Using
    End Sub

    <Fact>
    Public Sub EmployeesReportFiltersByDepartmentAndPrintsWhatItFinds()
        Use()
        Emp("809")
        Using f As New FrmReportEmpleese
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbJobDepartment").SelectedValue = "81"
            ' Every employee made by Emp has sponsor '81', so filtering by sponsor 81 as well
            ' should not drop anyone in department 81.
            Ctl(Of ComboBox)(f, "CmbSponsorName").SelectedValue = "81"
            Click(f, "BtnFind")
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow)
            Dim Codes = Grid.Select(Function(r) r.Cells("EmployeeCode").Value.ToString).ToList
            Assert.Equal("Driver", Grid.Single(Function(r) r.Cells("EmployeeCode").Value.ToString = "809").Cells("NameProfessionsA").Value)
            Assert.Contains("809", Codes)
            ' The grid must hold every department 81 employee in the database, not only the ones
            ' this test added.
            Assert.Equal(CInt(TestDb.Scalar("SELECT count(*) FROM EmployeesDetails WHERE DepartmentID=81")), Codes.Count)
            Dim Rows = Print(f).DataSource.Tables("ViewEmployees").Rows.Cast(Of DataRow)
            ' The printed rows must match the grid in content and order.
            Assert.Equal(Codes, Rows.Select(Function(r) r("EmployeeCode").ToString).ToList)
            Assert.Equal("Kafeel 81", Rows.Single(Function(r) r("EmployeeCode").ToString = "809")("SName"))
        End Using
    End Sub

    <Fact>
    Public Sub EmployeeAccountsShowTheBalancesOfTheChosenEmployee()
        Use()
        Emp("810")
        ' Account 81810 is the AccIDDe that Emp derives for 810 ("81" + "810").
        TestDb.Scalar("INSERT INTO TreeAccount (AccID,AccName,MainFinalAccount) VALUES (81810,'Dues 810',1)")
        TestDb.Scalar("INSERT INTO AccountBalance (AccID,FinancialID,BranchID,StartDebit,StartCredit,MainAccountNo) VALUES ('81810',1,1,1000,250,'0')")
        Using f As New FrmReportAccountEmployment
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbNameCustomers").SelectedValue = "810"
            Click(f, "BtnShow")
            Dim Rows = Ctl(Of DataGridView)(f, "DGVINVOICE").Rows
            Assert.Equal(3, Rows.Count)
            Assert.Equal("81810", Rows(0).Cells("AccID").Value.ToString)
            ' The start balance is debit minus credit: 1000 - 250 = 750.
            Assert.Equal(750.0, CDbl(Rows(0).Cells("StartBalance").Value))
            ' The third grid row, shaded Lavender, carries the same 750 as its current balance.
            Assert.Equal(750.0, CDbl(Rows(2).Cells("CurrentBalance").Value))
            Assert.Equal(1, CInt(Rows(0).Cells("Sr").Value))
            Assert.Equal(Drawing.Color.Lavender, Rows(2).DefaultCellStyle.BackColor)
            Dim Row = Assert.Single(Print(f).DataSource.Tables("ViewChartOfAccountEmp").Rows.Cast(Of DataRow))
            Assert.Equal(1000.0, CDbl(Row("StartDebit")))
            Assert.Equal(250.0, CDbl(Row("StartCredit")))
            ' The balance kind picks one of the employee's accounts: his own account (AccID) has no balance.
            Ctl(Of ComboBox)(f, "CmbBalance").SelectedIndex = 1
            Click(f, "BtnShow")
            ' Rows is the grid's live collection, so after the second Show it reports the new
            ' count.
            Assert.Equal(2, Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub RecordCountsGiveEachKindsRowsAndTheLoggedAddsAndEdits()
        Use()
        ' Opens the counts form and checks that the S column numbers its rows 1, 2, 3 and so on.
        ' It then returns the printed counts row whose Frm is "EM".
        Dim Counts = Function()
                         Using f As New FrmCountAllData
                             f.Show() : Dialogs.Pump()
                             Dim Grid = Ctl(Of DataGridView)(f, "D2").Rows.Cast(Of DataGridViewRow)
                             Assert.Equal(Enumerable.Range(1, Grid.Count), Grid.Select(Function(r) CInt(r.Cells("S").Value)))
                             Return Print(f).DataSource.Tables("CountsData").Rows.Cast(Of DataRow).Single(Function(r) r("Frm").ToString = "EM").ItemArray
                         End Using
                     End Function
        Dim Before = Counts()
        Emp("811")
        ' Logs one transfer of kind 7 for employee 811. Emp inserts straight into the table and
        ' logs nothing.
        Cls.SaveAllTransfer("تعديل موظف", 7, 1, "811", TestDb.BranchID)
        Dim After = Counts()
        ' Column 4 is the total employee rows. Column 2 rises by exactly the one logged entry.
        ' Column 1 stays the same because Emp logged nothing.
        Assert.Equal(CInt(TestDb.Scalar("SELECT count(*) FROM EmployeesDetails")), CInt(After(4)))
        Assert.Equal(CInt(Before(2)) + 1, CInt(After(2)))
        Assert.Equal(CInt(Before(1)), CInt(After(1)))
    End Sub

    <Fact>
    Public Sub CurrentUsersShowWhoIsLoggedInAndWhoLoggedOut()
        Use()
        ' User 1 is left with a single login row, so the grid shows one "admin" row and Single can
        ' find it.
        TestDb.Scalar("DELETE FROM UsersLogin WHERE UserID=1")
        TestDb.Scalar("INSERT INTO UsersLogin (UserID,DateLogin,TimeLogin,ServerName,StatsUser) VALUES (1,'2025/03/01','09:00:00','PC1',1)")
        Using f As New FrmCurrentUsers
            f.Show() : Dialogs.Pump()
            ' A lambda, so each call searches the grid again and sees the rows reloaded by
            ' BtnDetails.
            Dim Row = Function() Ctl(Of DataGridView)(f, "D2").Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("UserName").Value.ToString = "admin")
            Assert.Equal("PC1", Row().Cells("ServerName").Value.ToString)
            Assert.Equal(Cls.GetMsg("Con1"), Row().Cells("StatsUser").Value.ToString)
            Assert.Equal(1, CInt(Row().Cells("S").Value))
            TestDb.Scalar("UPDATE UsersLogin SET StatsUser=0 WHERE UserID=1")
            Click(f, "BtnDetails")
            ' After StatsUser is set to 0 in the database, the refreshed grid shows the Con2 text
            ' where it showed Con1.
            Assert.Equal(Cls.GetMsg("Con2"), Row().Cells("StatsUser").Value.ToString)
        End Using
    End Sub

    <Fact>
    Public Sub DateConverterTurnsGregorianToHijriAndBackAndRefusesAWrongOrIncompleteDate()
        Use()
        ' The current culture is saved and restored in the Finally block, so later tests run under
        ' the same culture whatever the converter does to it.
        Dim Culture = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Using d As New Dialogs(), f As New frmHijCalendar
                f.Show() : Dialogs.Pump()
                ' Month 13 and day 40 are invalid, so the conversion is refused with DateErr.
                Ctl(Of MaskedTextBox)(f, "txtGregDate").Text = "2025/13/40"
                Click(f, "btnGreg")
                Assert.Equal({Cls.GetMsg("DateErr")}, d.Messages)
                Ctl(Of MaskedTextBox)(f, "txtGregDate").Text = "2025/03/01"
                Click(f, "btnGreg")
                Assert.StartsWith("1446/09/01 = (01)", Ctl(Of Label)(f, "lblHijDate").Text)
                Ctl(Of RadioButton)(f, "RdoHij").Checked = True
                Ctl(Of MaskedTextBox)(f, "txtHijDate").Text = "1446/10/01"
                Click(f, "btnHij")
                Assert.StartsWith("2025/03/30 = (30)", Ctl(Of Label)(f, "lblGregDate").Text)
                ' The two valid conversions add no message, leaving only the first DateErr.
                Assert.Single(d.Messages)
                Ctl(Of MaskedTextBox)(f, "txtHijDate").Text = "1446/10"
                Click(f, "btnHij")
                ' An incomplete Hijri date, with year and month only, gives a second DateErr.
                Assert.Equal({Cls.GetMsg("DateErr"), Cls.GetMsg("DateErr")}, d.Messages)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Culture
        End Try
    End Sub
End Class
