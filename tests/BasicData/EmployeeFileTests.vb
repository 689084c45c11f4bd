' Drives the employee file's side screens end to end against the test database. Each test first
' calls Employee to seed the session values and its own employee, then opens a form, fills
' controls found by name through C, clicks through Press and raises protected events through
' Raise. It then checks the rows written, the message box texts that Dialogs collected, and the
' report Shown reads back. When a button opens a modal window, the handler set in OnModal drives
' it. Each test uses its own employee code from 950 to 963, so the tests share one database
' without reading each other's rows.
Imports Classes
Imports BasicData

''' <summary>
''' The employee file's side screens (family, languages, experience, training, passports, evaluation,
''' password, transfer, documents) driven through their own controls against the test database.
''' </summary>
Public Class EmployeeFileTests
    ''' <summary>
    ''' Assertions compare shown messages against Cls.GetMsg of the same key, so they follow the
    ''' message table rather than literal wording.
    ''' </summary>
    Private ReadOnly Cls As New ClsClasses

    ''' <summary>
    ''' Searches the whole control tree (the True argument) and takes the first match. A missing
    ''' name therefore throws IndexOutOfRangeException and a wrong type throws InvalidCastException,
    ''' failing the test at the step that named the control.
    ''' </summary>
    Private Shared Function C(Of T As Control)(F As Form, Name As String) As T
        Return CType(F.Controls.Find(Name, True)(0), T)
    End Function

    Private Shared Sub Press(F As Form, Name As String)
        ' PerformClick runs the click handler synchronously, and the Pump that follows runs before
        ' the next step reads the result.
        C(Of Button)(F, Name).PerformClick()
        Dialogs.Pump(50)
    End Sub

    ''' <summary>Raises a control's own event the way a user's click or choice does (On... is Protected).</summary>
    Private Shared Sub Raise(Ctl As Control, Method As String, e As EventArgs)
        ' GetMethod finds the Protected On... method on the control's runtime type, and Invoke
        ' runs it with e as its only argument. This fires the event's handlers as a user action
        ' would, which setting a property does not always do.
        Ctl.GetType().GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ctl, {e})
        Dialogs.Pump(50)
    End Sub

    ''' <summary>Clicks the grid's first row, as the user picks a saved record.</summary>
    Private Shared Sub PickRow(F As Form)
        Dim Grid = C(Of DataGridView)(F, "DataGridView1")
        ' Uses the first visible column because a DataGridView refuses a hidden cell as
        ' CurrentCell. Row 0 must exist, so callers pick only after at least one record is saved.
        Grid.CurrentCell = Grid.Rows(0).Cells(Grid.Columns.Cast(Of DataGridViewColumn).First(Function(k) k.Visible).Index)
        ' Setting CurrentCell does not raise CellClick, so the event is raised for that same
        ' column and row 0, where the screen loads the picked record into its fields.
        Raise(Grid, "OnCellClick", New DataGridViewCellEventArgs(Grid.CurrentCell.ColumnIndex, 0))
    End Sub

    ''' <summary>The report the screen printed (FrmMainReport's viewer), its window closed.</summary>
    Private Shared Function Shown() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Single requires exactly one report window. Closing it below keeps the next print's check
        ' from finding two.
        Dim Rpt = Application.OpenForms.OfType(Of Reports.FrmMainReport).Single()
        ' Assigning to the function name sets the return value before the window is closed.
        Shown = CType(C(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(Rpt, "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Rpt.Close()
    End Function

    ''' <summary>Session values for BasicData and Reports (as the login sets them), and an employee chosen as the search window leaves him.</summary>
    Private Shared Sub Employee(Code As String)
        TestDb.Use()
        ' BasicData and Reports each keep their own session values, so both are set from the same
        ' test database values.
        Call New ClsBasicData().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, "False", "en-Us", TestDb.FinancialID)
        Call New Reports.ClsReport().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, TestDb.FinancialID, "False", "Main")
        ' Inserts the employee only when absent, so reruns reuse it. The names "Employee " & Code
        ' and "موظف " & Code and the address "e" & Code are read back by later tests.
        If CInt(TestDb.Scalar("SELECT count(*) FROM EmployeesDetails WHERE EmployeeCode=@p0", Code)) = 0 Then
            TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeeNameE,BranchID,Email,GenderID,BloodType,MaritalStatus,Qualification,Nationality,ReligionID,ChType,ProfessionsID,Status) VALUES (@p0,@p1,@p2,1,@p3,1,1,1,1,1,1,1,0,1)", Code, "موظف " & Code, "Employee " & Code, "e" & Code & "@example.com")
        End If
        Session("EmployeeCodeR", Code)
    End Sub

    ''' <summary>Sets a BasicData session value (ModBaiscData is Friend) as the screens before leave it.</summary>
    Private Shared Sub Session(Name As String, Value As String)
        ' ModBaiscData's fields are Shared, so SetValue takes Nothing as the target. A misspelled
        ' Name makes GetField return Nothing and the call throw.
        GetType(ClsBasicData).Assembly.GetType("BasicData.ModBaiscData").GetField(Name).SetValue(Nothing, Value)
    End Sub

    <Fact>
    Public Sub FamilyMemberIsAddedEditedDeletedAndANamelessOneRefused()
        Employee("950")
        ' d.Messages gathers the text of each message box shown while the Using block lasts, and
        ' DialogResult.No is the answer given to them.
        Using d As New Dialogs(DialogResult.No), f As New FrmEmployeeFamily
            f.Show() : Dialogs.Pump()
            Press(f, "BtnNew")
            C(Of TextBox)(f, "TxtEmployeeNameA").Text = "ابن"
            ' Every lookup gets value "1", a value the seeded lookup rows hold.
            For Each n In {"CmbGender", "CmbBloodType", "CmbMaritalStatus", "CmbNationality", "CmbReligion"} : C(Of ComboBox)(f, n).SelectedValue = "1" : Next
            ' The date is set through Control.Text, and the stored DOBGR comes back as the same
            ' yyyy/MM/dd string.
            C(Of Control)(f, "DtpDOB").Text = "2010/05/01"
            C(Of TextBox)(f, "TxtEmpDe").Text = "Son"
            Press(f, "BtnSave")
            ' An empty list shows the save passed every check without a message box.
            Assert.Empty(d.Messages)
            Assert.Equal("2010/05/01", TestDb.Scalar("SELECT DOBGR FROM EmployeesDetailsFamily WHERE EmployeeCode='950' AND FamilyEmp='Son'"))
            Assert.Equal(1, C(Of DataGridView)(f, "DataGridView1").Rows.Count)

            PickRow(f)
            Assert.Equal("ابن", C(Of TextBox)(f, "TxtEmployeeNameA").Text)
            Press(f, "BtnEdit")
            C(Of TextBox)(f, "TxtEmpDe").Text = "Eldest son"
            Press(f, "BtnSave")
            Assert.Equal("Eldest son", TestDb.Scalar("SELECT FamilyEmp FROM EmployeesDetailsFamily WHERE EmployeeCode='950'"))
            Press(f, "BtnPrint")
            ' The printed table has exactly one row, and it carries the edited value, not the
            ' first one saved.
            Assert.Equal("Eldest son", Assert.Single(Shown().DataSource.Tables("ViewFamily").Rows.Cast(Of DataRow))("FamilyEmp"))

            Press(f, "BtnNew")
            Press(f, "BtnSave")
            ' A new record with no name is refused with the EmpNa message. Last is used because
            ' earlier steps may have added messages.
            Assert.Equal(Cls.GetMsg("EmpNa"), d.Messages.Last())
            ' Undo leaves new mode so the next PickRow loads the saved record again.
            Press(f, "BtnUndo")

            PickRow(f)
            Press(f, "BtnDelete")
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM EmployeesDetailsFamily WHERE EmployeeCode='950'")))
        End Using
    End Sub

    <Fact>
    Public Sub LanguageIsAddedEditedDeletedAndOneWithoutYearsRefused()
        Employee("951")
        ' Two answers are queued, one for each message box the test expects to be asked.
        Using d As New Dialogs(DialogResult.OK, DialogResult.No), f As New FrmLanguages
            f.Show() : Dialogs.Pump()
            Press(f, "BtnNew")
            C(Of ComboBox)(f, "CmbLang").SelectedValue = "2"
            C(Of ComboBox)(f, "CmSkill").SelectedValue = "3"
            C(Of DateTimePicker)(f, "DTADDMonth").Value = New Date(2024, 6, 1)
            Press(f, "BtnSave")
            ' With no years entered, YearExper is the only message, so nothing was saved yet.
            Assert.Equal({Cls.GetMsg("YearExper")}, d.Messages)
            C(Of TextBox)(f, "TxtAmount").Text = "4"
            Press(f, "BtnSave")
            Assert.Equal(4.0, CDbl(TestDb.Scalar("SELECT LangYearsOfExperience FROM EmpLang WHERE EmployeeCode='951' AND LanguageID=2 AND LangSkillLevelID=3")))
            ' DTADDMonth's 2024-06-01 is stored as the month alone: "2024/06".
            Assert.Equal("2024/06", TestDb.Scalar("SELECT LangLastUsed FROM EmpLang WHERE EmployeeCode='951'"))

            PickRow(f)
            Assert.Equal("4", C(Of TextBox)(f, "TxtAmount").Text)
            Press(f, "BtnEdit")
            C(Of TextBox)(f, "TxtAmount").Text = "6"
            Press(f, "BtnSave")
            Assert.Equal(6.0, CDbl(TestDb.Scalar("SELECT LangYearsOfExperience FROM EmpLang WHERE EmployeeCode='951'")))
            ' Print opens a modal options window. The handler ticks RbEmpStat and presses that
            ' window's own Print, and the report then opens for Shown.
            d.OnModal = Sub(m)
                            C(Of RadioButton)(m, "RbEmpStat").Checked = True
                            Press(m, "BtnPrint")
                        End Sub
            Press(f, "BtnPrint")
            Assert.Equal(6.0, CDbl(Assert.Single(Shown().DataSource.Tables("ViewLanguages").Rows.Cast(Of DataRow))("LangYearsOfExperience")))

            PickRow(f)
            Press(f, "BtnDelete")
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM EmpLang WHERE EmployeeCode='951'")))
        End Using
    End Sub

    ''' <summary>Fills the country and city the user picks (the cities follow the country chosen).</summary>
    Private Shared Sub Place(F As Form)
        Dim Country = C(Of ComboBox)(F, "CmbCountry")
        Country.SelectedValue = "1"
        ' The country change handler fills the city list. Setting SelectedValue in code does not
        ' raise SelectionChangeCommitted, so it is raised here before the city is chosen.
        Raise(Country, "OnSelectionChangeCommitted", EventArgs.Empty)
        C(Of ComboBox)(F, "CmbCity").SelectedValue = "1"
    End Sub

    <Fact>
    Public Sub ExperienceIsAddedEditedDeletedAndOneWithoutACompanyRefused()
        Employee("952")
        ' CmbJobDepartment can take value 1 only if department 1 is in its list, so the row is
        ' added when missing.
        If CInt(TestDb.Scalar("SELECT count(*) FROM Departments WHERE DepartmentID=1")) = 0 Then TestDb.Scalar("INSERT INTO Departments (DepartmentID,DepartmentNameA,DepartmentNameE) VALUES (1,N'الإدارة','Administration')")
        Using d As New Dialogs(), f As New FrmExperience
            f.Show() : Dialogs.Pump()
            Press(f, "BtnNew")
            C(Of TextBox)(f, "TxtAmount").Text = "5000"
            Press(f, "BtnSave")
            ' A salary alone is refused: the company name is checked, and its message is the only
            ' one.
            Assert.Equal({Cls.GetMsg("CompanyName")}, d.Messages)
            C(Of TextBox)(f, "TxtNameComp").Text = "Acme"
            C(Of DateTimePicker)(f, "DtStartDate").Value = New Date(2015, 1, 1)
            C(Of DateTimePicker)(f, "DTEndDate").Value = New Date(2019, 12, 31)
            Place(f)
            C(Of ComboBox)(f, "CmbJobDepartment").SelectedValue = "1"
            Press(f, "BtnSave")
            ' The query matches every picked value, so a wrong city or department makes it return
            ' nothing.
            Assert.Equal("2019/12/31", TestDb.Scalar("SELECT EndDate FROM Experience WHERE EmployeeCode='952' AND CompanyName='Acme' AND CityID=1 AND DepartmentID=1"))

            PickRow(f)
            Assert.Equal("Acme", C(Of TextBox)(f, "TxtNameComp").Text)
            Press(f, "BtnEdit")
            C(Of TextBox)(f, "TxtAmount").Text = "5500"
            Press(f, "BtnSave")
            Assert.Equal(5500.0, CDbl(TestDb.Scalar("SELECT BasicSalary FROM Experience WHERE EmployeeCode='952'")))

            PickRow(f)
            Press(f, "BtnDelete")
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM Experience WHERE EmployeeCode='952'")))
        End Using
    End Sub

    <Fact>
    Public Sub TrainingIsAddedEditedDeletedAndOneWithoutANameRefused()
        Employee("953")
        Using d As New Dialogs(), f As New FrmLearnning
            f.Show() : Dialogs.Pump()
            Press(f, "BtnNew")
            C(Of TextBox)(f, "TxtWorkComp").Text = "3 months"
            Press(f, "BtnSave")
            ' A duration alone is refused: the course name is checked first.
            Assert.Equal({Cls.GetMsg("NameLer")}, d.Messages)
            C(Of TextBox)(f, "TxtNameComp").Text = "Safety course"
            C(Of DateTimePicker)(f, "DtStartDate").Value = New Date(2023, 2, 1)
            C(Of DateTimePicker)(f, "DTEndDate").Value = New Date(2023, 4, 30)
            Place(f)
            Press(f, "BtnSave")
            Assert.Equal("2023/04/30", TestDb.Scalar("SELECT EndDate FROM Training WHERE EmployeeCode='953' AND TrainName='Safety course' AND CityID=1"))

            PickRow(f)
            Press(f, "BtnEdit")
            C(Of TextBox)(f, "TxtWorkComp").Text = "4 months"
            Press(f, "BtnSave")
            Assert.Equal("4 months", TestDb.Scalar("SELECT WorkInCompany FROM Training WHERE EmployeeCode='953'"))

            PickRow(f)
            Press(f, "BtnDelete")
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM Training WHERE EmployeeCode='953'")))
        End Using
    End Sub

    <Fact>
    Public Sub ResidenceIsKeptAndItsRenewalCostSpreadOverTheMonthsItCovers()
        Employee("954")
        TestDb.Scalar("UPDATE EmployeesDetails SET ResidenceNo='2233445566' WHERE EmployeeCode='954'")
        Using d As New Dialogs(DialogResult.OK, DialogResult.No), f As New FrmPassportData
            f.Show() : Dialogs.Pump()
            Press(f, "BtnNew")
            Dim Kind = C(Of ComboBox)(f, "CmbTypeLeave")
            Kind.SelectedValue = "1"
            Raise(Kind, "OnSelectionChangeCommitted", EventArgs.Empty)
            Assert.Equal("2233445566", C(Of TextBox)(f, "TxtOrderNo").Text)
            C(Of TextBox)(f, "TxtAddress").Text = "Riyadh"
            C(Of TextBox)(f, "TxtProied").Text = "1"
            C(Of Control)(f, "DTLeaveStart").Text = "2024/03/15"
            ' Leaving the start date computes the end date from the period. Period 1 from
            ' 2024/03/15 gives 2025/03/15, one year.
            Raise(C(Of Control)(f, "DTLeaveStart"), "OnLeave", EventArgs.Empty)
            Assert.Equal("2025/03/15", C(Of Control)(f, "DTPLeaveEnd").Text)
            C(Of TextBox)(f, "TxtAmountRenwal").Text = "1200"
            Press(f, "BtnSave")
            ' Everything but the order date is filled, so EnterDate is the single refusal.
            Assert.Equal({Cls.GetMsg("EnterDate")}, d.Messages)
            C(Of Control)(f, "DtOrder").Text = "2024/03/10"
            Press(f, "BtnSave")
            Assert.Equal("2025/03/15", TestDb.Scalar("SELECT EndNewDate FROM PassportData WHERE EmployeeCode='954' AND TypeID=1 AND PassportNo='2233445566' AND Period=1"))
            ' 1200 a year = 100 a month: March from the 15th (100 - 14 days), April to February in full, the rest of March 2025.
            Assert.Equal(53.33, CDbl(TestDb.Scalar("SELECT AmountMonthDay FROM EmployeeCosting WHERE EmployeeCode='954' AND TypeDocument=6 AND DateType='2024/03'")))
            Assert.Equal(46.67, CDbl(TestDb.Scalar("SELECT AmountMonthDay FROM EmployeeCosting WHERE EmployeeCode='954' AND TypeDocument=6 AND DateType='2025/03'")))
            ' 53.33 + 11 full months × 100 + 46.67 = 1200, so the months together carry the whole
            ' renewal cost, compared to 2 decimal places.
            Assert.Equal(1200.0, CDbl(TestDb.Scalar("SELECT sum(AmountMonthDay) FROM EmployeeCosting WHERE EmployeeCode='954' AND TypeDocument=6")), 2)

            PickRow(f)
            Press(f, "BtnEdit")
            C(Of TextBox)(f, "TxtNote").Text = "Renewed"
            Press(f, "BtnSave")
            Assert.Equal("Renewed", TestDb.Scalar("SELECT Notes FROM PassportData WHERE EmployeeCode='954'"))
            ' The report options window is filled with report type index 1, kind 1 and a 2024
            ' range that contains the record's start date.
            d.OnModal = Sub(m)
                            C(Of ComboBox)(m, "CmbTypeReport").SelectedIndex = 1
                            C(Of ComboBox)(m, "CmTypeLeave").SelectedValue = "1"
                            C(Of Control)(m, "DTLeaveStart").Text = "2024/01/01"
                            C(Of Control)(m, "DTPLeaveEnd").Text = "2024/12/31"
                            Press(m, "BtnPrint")
                        End Sub
            Press(f, "BtnPrint")
            Assert.Equal("Renewed", Assert.Single(Shown().DataSource.Tables("ViewPassport").Rows.Cast(Of DataRow))("Notes"))

            PickRow(f)
            Press(f, "BtnDelete")
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM PassportData WHERE EmployeeCode='954'")))
            ' Deleting the record also removes its costing rows.
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM EmployeeCosting WHERE EmployeeCode='954'")))
        End Using
    End Sub

    <Fact>
    Public Sub EvaluationIsSavedWithADegreeForEachItemReopenedAndDeleted()
        Employee("955")
        ' The items table is reset to exactly two items of 100 each, so the grid has rows 0 and 1.
        TestDb.Scalar("DELETE FROM Evaluation")
        TestDb.Scalar("INSERT INTO Evaluation (EvaluationID,EvNameArb,EvNameEng,EvDegree) VALUES (1,N'الانضباط','Discipline',100),(2,N'العمل الجماعي','Teamwork',100)")
        Dim No As Integer
        Using d As New Dialogs(DialogResult.OK, DialogResult.No), f As New FrmEvaluationEmployees
            f.Show() : Dialogs.Pump()
            Press(f, "BtnNew")
            ' The number TxtID shows for the new evaluation is kept for the queries after the form
            ' is closed.
            No = CInt(C(Of TextBox)(f, "TxtID").Text)
            Press(f, "BtnSave")
            ' Without a type and manager the save is refused with the recommendation message.
            Assert.Equal({Cls.GetMsg("recommendation")}, d.Messages)
            C(Of ComboBox)(f, "CmbType").SelectedValue = "9"
            C(Of ComboBox)(f, "CmbManager").Text = "Employee 955"
            Dim Grid = C(Of DataGridView)(f, "DataGridView1")
            Grid.Rows(0).Cells("EmpDegree").Value = 80
            Grid.Rows(1).Cells("EmpDegree").Value = 60
            Press(f, "BtnSave")
            ' Still one message, so the second save added none.
            Assert.Single(d.Messages)

            ' The printed evaluation gives the average of the degrees (70 of 100) and its grade: good.
            d.OnModal = Nothing
            Press(f, "BtnPrint")
            Dim Fields = Shown().DataDefinition.ParameterFields
            ' (80 + 60) / 2 = 70 fills Per1, and Per2 holds the grade text.
            Assert.Equal({"70", "  جيد  "}, {"Per1", "Per2"}.Select(Function(n) CType(Fields(n).CurrentValues(0), CrystalDecisions.Shared.ParameterDiscreteValue).Value.ToString))
        End Using
        ' 80 + 60 = 140. The manager chosen by the name "Employee 955" is stored as code 955, and
        ' CmbType's 9 is stored as InstallType.
        Assert.Equal(140, CInt(TestDb.Scalar("SELECT sum(DegreeNo) FROM View_EvaluationPer WHERE PerID=@p0 AND EmployeeCode='955' AND ManagerCode='955' AND InstallType=9", No)))
        ' PerDate is stored as the save day in yyyy/MM/dd.
        Assert.Equal(Format(Now, "yyyy/MM/dd"), TestDb.Scalar("SELECT max(PerDate) FROM EvaluationEmployees WHERE PerID=@p0", No))

        ' Opened again from the evaluations list (EvID), edited, then deleted.
        Session("EvID", No.ToString)
        ' Yes answers the delete confirmation asked at the end.
        Using d As New Dialogs(DialogResult.Yes), f As New FrmEvaluationEmployees
            f.Show() : Dialogs.Pump()
            Dim Grid = C(Of DataGridView)(f, "DataGridView1")
            ' Opened with EvID set, the form loads the saved degrees, not blank ones.
            Assert.Equal("80", Grid.Rows(0).Cells("EmpDegree").Value.ToString)
            Press(f, "BtnEdit")
            ' While it is edited, F10 opens no employee search, as its browse button is off.
            Dim Searched = False
            d.OnModal = Sub(m)
                            Searched = True
                            m.Close()
                        End Sub
            ' ProcessCmdKey is invoked directly with F10, as the key press would reach it, and an
            ' empty Message.
            GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New Message(), Keys.F10})
            Assert.False(Searched)
            Grid.Rows(1).Cells("EmpDegree").Value = 90
            Press(f, "BtnSave")
            ' 80 + 90 = 170 after the edit replaced the second degree.
            Assert.Equal(170, CInt(TestDb.Scalar("SELECT sum(DegreeNo) FROM View_EvaluationPer WHERE PerID=@p0", No)))
            Press(f, "BtnDelete")
        End Using
        ' After deletion no rows remain for that number.
        Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM EvaluationEmployees WHERE PerID=@p0", No)))
    End Sub

    <Fact>
    Public Sub TransferCopiesTheCheckedRecordsAndDocumentsToAnotherEmployee()
        Employee("956")
        Employee("957")
        ' These fields of the source employee are checked on the target after the copy.
        TestDb.Scalar("UPDATE EmployeesDetails SET Mobile='0551112222', DepartmentID=1, HireDate='2020/02/02' WHERE EmployeeCode='957'")
        TestDb.Scalar("INSERT INTO EmployeesDetailsFamily (EmployeeCode,EmployeeNameA,FamilyEmp) VALUES ('957',N'زوجة','Wife')")
        TestDb.Scalar("INSERT INTO EmpLang (EmployeeCode,LanguageID,LangSkillLevelID,LangYearsOfExperience) VALUES ('957',1,4,10)")
        ' Two contracts with distinct IDs, so the copy must give each a new number.
        TestDb.Scalar("INSERT INTO Contracts (ContractID,EmployeeCode,ContractStart,ContractEnd,BasicSalary) VALUES (957,'957','2024/01/01','2026/01/01',4000),(95701,'957','2026/01/02','2027/01/01',4500)")
        ' Two documents, so the list can show that only the ticked one is copied.
        TestDb.Scalar("INSERT INTO Documents (EmployeeCode,DocumentName,DocumentPath) VALUES ('957','Degree','957\degree.jpg'),('957','Licence','957\licence.jpg')")
        Using d As New Dialogs(), f As New FrmTransferNewEmp
            f.Show() : Dialogs.Pump()
            C(Of ComboBox)(f, "CmbEmpNo").Text = "957"
            C(Of ComboBox)(f, "CmbEmpNoTo").Text = "957"
            ' The same code as source and target is refused with EmpNoTrans.
            Press(f, "BtnSave")
            C(Of ComboBox)(f, "CmbEmpNoTo").Text = "956"
            ' A valid target with nothing ticked is refused with DateTrans, which is exactly the
            ' second message.
            Press(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("EmpNoTrans"), Cls.GetMsg("DateTrans")}, d.Messages)
            Dim Data = C(Of CheckedListBox)(f, "ListData"), Docs = C(Of CheckedListBox)(f, "ListDoc")
            ' Ticks the first five data items, which take in the details, family, languages and
            ' contracts checked below.
            For Each i In {0, 1, 2, 3, 4} : Data.SetItemChecked(i, True) : Next
            Assert.Equal(2, Docs.Items.Count)
            ' Only the second document, Licence, is ticked.
            Docs.SetItemChecked(1, True)
            Press(f, "BtnSave")
            Assert.Equal(Cls.GetMsg("FinishData"), d.Messages.Last())
        End Using
        Assert.Equal("0551112222", TestDb.Scalar("SELECT Mobile FROM EmployeesDetails WHERE EmployeeCode='956'"))
        Assert.Equal("2020/02/02", TestDb.Scalar("SELECT HireDate FROM EmployeesDetails WHERE EmployeeCode='956'"))
        Assert.Equal("Wife", TestDb.Scalar("SELECT FamilyEmp FROM EmployeesDetailsFamily WHERE EmployeeCode='956'"))
        Assert.Equal(10.0, CDbl(TestDb.Scalar("SELECT LangYearsOfExperience FROM EmpLang WHERE EmployeeCode='956'")))
        ' Both contracts are copied, each under a number of its own.
        Assert.Equal(2, CInt(TestDb.Scalar("SELECT count(DISTINCT ContractID) FROM Contracts WHERE EmployeeCode='956'")))
        Assert.Equal(4000.0, CDbl(TestDb.Scalar("SELECT BasicSalary FROM Contracts WHERE EmployeeCode='956' AND ContractStart='2024/01/01'")))
        ' The second contracts go again: the alerts test counts every contract ending soon as an employee's latest.
        TestDb.Scalar("DELETE FROM Contracts WHERE EmployeeCode IN ('956','957') AND ContractStart='2026/01/02'")
        Assert.Equal("Licence", TestDb.Scalar("SELECT DocumentName FROM Documents WHERE EmployeeCode='956'"))
        ' Exactly one document arrives, the ticked one.
        Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM Documents WHERE EmployeeCode='956'")))
        ' The target keeps its own Arabic name; the copy does not overwrite it.
        Assert.Equal("موظف 956", TestDb.Scalar("SELECT EmployeeNameA FROM EmployeesDetails WHERE EmployeeCode='956'"))
    End Sub

    <Fact>
    Public Sub PasswordIsChangedOnlyWhenTheConfirmationMatches()
        Employee("958")
        Using d As New Dialogs(), f As New FrmChangePasswordEmp
            f.Show() : Dialogs.Pump()
            ' The form loads the English name of the employee set in EmployeeCodeR.
            Assert.Equal("Employee 958", C(Of TextBox)(f, "TxtUserArb").Text)
            C(Of TextBox)(f, "TxtPassword").Text = "s3cret"
            C(Of TextBox)(f, "TxtConfirmPassword").Text = "s3cres"
            Press(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("ConfirnPasswordN")}, d.Messages)
            ' After a mismatched confirmation the column is still null, so nothing was written.
            Assert.Equal(DBNull.Value, TestDb.Scalar("SELECT Passwords FROM EmployeesDetails WHERE EmployeeCode='958'"))
            C(Of TextBox)(f, "TxtConfirmPassword").Text = "s3cret"
            Press(f, "BtnSave")
            ' A matching save hides the form.
            Assert.False(f.Visible)
        End Using
        Assert.Equal("s3cret", TestDb.Scalar("SELECT Passwords FROM EmployeesDetails WHERE EmployeeCode='958'"))
    End Sub

    <Fact>
    Public Sub EmailSearchHandsBackTheAddressesOfTheTickedEmployeesFound()
        Employee("960")
        Employee("961")
        ' Searched by a name no other test's employee has (other codes may hold "96").
        TestDb.Scalar("UPDATE EmployeesDetails SET EmployeeNameE='Mailed ' + EmployeeCode WHERE EmployeeCode IN ('960','961')")
        Using d As New Dialogs(), f As New FrmSearchEmployeesEmail
            f.Show() : Dialogs.Pump()
            ' Index 2 searches by the English name.
            C(Of ComboBox)(f, "CmbSearch").SelectedIndex = 2
            C(Of TextBox)(f, "TxtSearch").Text = "Mailed"
            Dim Grid = C(Of DataGridView)(f, "DataGridView1")
            ' Exactly the two seeded employees are found, in code order.
            Assert.Equal({"960", "961"}, Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("EmployeeCode").Value.ToString))
            Grid.Rows(0).Cells("SelectA").Value = "False"
            Press(f, "BtnPrint")
        End Using
        ' Print leaves only the ticked employee's address in GroupEmails.
        Assert.Equal("e961@example.com", GetType(ClsBasicData).Assembly.GetType("BasicData.ModBaiscData").GetField("GroupEmails").GetValue(Nothing))
    End Sub

    ''' <summary>The documents folder (SettingSystemHR.BackupPathDoc) pointed at a fresh temporary folder.</summary>
    Private Shared Function DocFolder() As String
        ' A GUID in "N" form gives a new empty folder on each call.
        Dim Folder = IO.Path.Combine(IO.Path.GetTempPath(), "hrdocs" & Guid.NewGuid().ToString("N"))
        ' Updates every settings row, so whichever one the screen reads points at this folder.
        TestDb.Scalar("UPDATE SettingSystemHR SET BackupPathDoc=@p0", Folder)
        Return Folder
    End Function

    <Fact>
    Public Sub DocumentsAreWrittenToTheDocumentsFolderAndListedBySearch()
        Employee("962")
        Dim Folder = DocFolder()
        TestDb.Scalar("INSERT INTO Documents (EmployeeCode,DocumentName,DocumentPath,DocumenLoaction,DocumentImages) VALUES ('962','Passport scan','p.png','Shelf 1',@p0),('962','Contract','c.png','Shelf 2',@p1)", New Byte() {1, 2, 3}, New Byte() {4, 5})
        Using f As New ImageListViewDemo.FrmAllDocuments
            f.Show() : Dialogs.Pump()
            Dim List = C(Of Manina.Windows.Forms.ImageListView)(f, "imageListView1")
            Assert.Equal(2, List.Items.Count)
            ' Loading writes each stored image under Folder\<employee code>\<DocumentPath>.
            Assert.Equal(New Byte() {1, 2, 3}, IO.File.ReadAllBytes(IO.Path.Combine(Folder, "962", "p.png")))
            Dim Bar = C(Of ToolStrip)(f, "toolStrip")
            CType(Bar.Items("cmbType"), ToolStripComboBox).SelectedIndex = 1
            ' Type index 1 with the text "contr" narrows the list to the Contract document.
            Bar.Items("TxtSearch").Text = "contr"
            Assert.Equal(IO.Path.Combine(Folder, "962", "c.png"), List.Items(0).FileName.Replace("\", "/"))
            Assert.Equal(1, List.Items.Count)
        End Using
    End Sub

    ''' <summary>Picks a file in the open-file dialog as a user does: its name typed, then Open.</summary>
    Private Shared Sub PickFile(m As Form, File As String)
        ' The second ComboBox of the file dialog takes the typed file name.
        m.Controls.OfType(Of ComboBox).ElementAt(1).Text = File
        m.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
    End Sub

    <Fact>
    Public Sub DocumentIsAddedFromAFileOrTheScannerIntoTheEmployeesFolder()
        Employee("963")
        ' With an empty documents folder, adding a file is refused with ZSelectFolderImage.
        TestDb.Scalar("UPDATE SettingSystemHR SET BackupPathDoc=''")
        Dim Folder = IO.Path.Combine(IO.Path.GetTempPath(), "hrdocs" & Guid.NewGuid().ToString("N"))
        Dim Picked = Folder & ".jpg"
        ' An 8×8 JPEG is written beside the folder name as the file to pick.
        Using b As New Drawing.Bitmap(8, 8) : b.Save(Picked, Drawing.Imaging.ImageFormat.Jpeg) : End Using
        Using d As New Dialogs(), f As New FrmScanerDoc
            f.Show() : Dialogs.Pump()
            Press(f, "BtnAddFile")
            Assert.Equal({Cls.GetMsg("ZSelectFolderImage")}, d.Messages)
            TestDb.Scalar("UPDATE SettingSystemHR SET BackupPathDoc=@p0", Folder)
            d.OnModal = Sub(m) PickFile(m, Picked)
            Press(f, "BtnAddFile")
            ' The picked file is copied as the only file in Folder\963.
            Dim Copied = IO.Directory.GetFiles(IO.Path.Combine(Folder, "963")).Single()
            Assert.Equal(IO.File.ReadAllBytes(Picked), IO.File.ReadAllBytes(Copied))
            Assert.EndsWith(".jpg", Copied)

            ' The scanner button writes Scanned-000000001.jpg holding the same bytes as the picked
            ' file.
            Press(f, "BtnScanerFile")
            Dim Scanned = IO.Path.Combine(Folder, "963", "Scanned-000000001.jpg")
            Assert.Equal(IO.File.ReadAllBytes(Picked), IO.File.ReadAllBytes(Scanned))
            ' The new document's path is put in TxtDocumentPath.
            Assert.Equal(Scanned, C(Of TextBox)(f, "TxtDocumentPath").Text.Replace("\", "/"))
            Press(f, "AddDoc")
            Assert.False(f.Visible)
            ' Adding the document hides the form and shows no message besides the first refusal.
            Assert.Single(d.Messages)
        End Using
    End Sub
End Class
