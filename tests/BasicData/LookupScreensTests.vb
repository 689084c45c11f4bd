Imports Classes
Imports BasicData

''' <summary>
''' The basic-data lookup screens driven through their own controls against the test
''' database: the rows they write where the employee file, leave orders and reports read them.
''' </summary>
Public Class LookupScreensTests
    Private ReadOnly Cls As New ClsClasses

    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        Dim Found = F.Controls.Find(Name, True)
        ' Unlike a bare index, a missing control fails with the form and control names.
        If Found.Length = 0 Then Throw New ArgumentException(F.Name & " has no control " & Name)
        Return CType(Found(0), T)
    End Function

    Private Sub Click(F As Form, Name As String)
        Ctl(Of Button)(F, Name).PerformClick()
        Dialogs.Pump(50)
    End Sub

    Private Function Open(Screen As String) As Form
        ' The screen is created by its class name from the BasicData assembly. The assertion
        ' checks that the form's Name matches that class name.
        Dim f = CType(Activator.CreateInstance(GetType(ClsBasicData).Assembly.GetType("BasicData." & Screen)), Form)
        Assert.Equal(Screen, f.Name)
        f.Show() : Dialogs.Pump()
        Return f
    End Function

    <Theory>
    <InlineData("FrmDepartment", "Departments", "DepartmentID", "DepartmentNameA", "DepartmentNameE", "")>
    <InlineData("FrmEmpStatus", "EmpStatus", "StTypeID", "StTypeNameA", "StTypeNameE", "ChActive:Active")>
    <InlineData("FrmJobsNoEmp", "Job", "JobID", "JobNameA", "JobNameE", "")>
    <InlineData("FrmProfessions", "Professions", "IDProfessions", "NameProfessionsA", "NameProfessionsE", "")>
    <InlineData("FrmQualification", "Qualifications", "QualificationID", "QualificationNameA", "QualificationNameE", "")>
    <InlineData("FrmTypeLeave", "LeaveType", "LeaveTypeID", "LeaveTypeNameAr", "LeaveTypeNameEn", "ChLeaveYear:ChLeaveYear")>
    Public Sub LookupIsAddedFoundEditedAndDeletedAndABlankOrTakenNameIsRefused(Screen As String, Table As String, ID As String, NameA As String, NameE As String, Check As String)
        TestDb.Use()
        ' Table and column names come from the InlineData and are concatenated into the SQL. Only
        ' the code is a parameter. The lambda yields Nothing when no row matches, which the Null
        ' assertions rely on.
        Dim Row = Function(Col As String, No As String) TestDb.Scalar("SELECT " & Col & " FROM " & Table & " WHERE " & ID & "=@p0", No)
        ' Yes answers every question the screen asks, including the one asked before deleting.
        Using d As New Dialogs(DialogResult.Yes), f = Open(Screen)
            Click(f, "BtnNew")
            Dim No = Ctl(Of TextBox)(f, "TxtTypeNo").Text
            Assert.True(CInt(No) > 0)
            Ctl(Of TextBox)(f, "TxtNameArb").Text = "تجربة " & Screen
            Ctl(Of TextBox)(f, "TxtNameEng").Text = "Test " & Screen
            ' Check is "checkbox:column". The box is ticked before saving, and the column is then
            ' read back as True.
            If Check <> "" Then Ctl(Of CheckBox)(f, Check.Split(":"c)(0)).Checked = True
            Click(f, "BtnSave")
            Assert.Equal("تجربة " & Screen, Row(NameA, No))
            If Check <> "" Then Assert.True(CBool(Row(Check.Split(":"c)(1), No)))

            ' With search mode index 1, the English name typed here must find exactly the saved
            ' record and select its code.
            Ctl(Of ComboBox)(f, "CmbSearch").SelectedIndex = 1
            Ctl(Of TextBox)(f, "TxtSearch").Text = "Test " & Screen
            Dim List = Ctl(Of ListBox)(f, "LisBSearch")
            Assert.Equal(1, List.Items.Count)
            Assert.Equal(No, List.SelectedValue.ToString)
            Click(f, "BtnEdit")
            Ctl(Of TextBox)(f, "TxtNameEng").Text = "Edited " & Screen
            Click(f, "BtnSave")
            Assert.Equal("Edited " & Screen, Row(NameE, No))

            Click(f, "BtnNew")
            Dim Other = Ctl(Of TextBox)(f, "TxtTypeNo").Text
            Ctl(Of TextBox)(f, "TxtNameArb").Text = "تجربة " & Screen
            ' Saving a second record with the same Arabic name is refused with NameFoundN. Saving
            ' with both names blank is refused with SelectNameN. The code Other is never written.
            Click(f, "BtnSave")
            Ctl(Of TextBox)(f, "TxtNameArb").Text = ""
            Ctl(Of TextBox)(f, "TxtNameEng").Text = ""
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("NameFoundN"), Cls.GetMsg("SelectNameN")}, d.Messages)
            Assert.Null(Row(ID, Other))
            ' Undo returns the screen to the first record, whose code Delete then uses.
            Click(f, "BtnUndo")

            Assert.Equal(No, Ctl(Of TextBox)(f, "TxtTypeNo").Text)
            Click(f, "BtnDelete")
            Assert.Null(Row(ID, No))
        End Using
    End Sub

    <Fact>
    Public Sub StatusMarkedNotWorkingTakesItsEmployeesOffTheWorkingList()
        TestDb.Use()
        Using d As New Dialogs(), f = Open("FrmEmpStatus")
            Click(f, "BtnNew")
            Dim No = Ctl(Of TextBox)(f, "TxtTypeNo").Text
            Ctl(Of TextBox)(f, "TxtNameEng").Text = "Seconded"
            ' Saved without ChActive ticked, so an employee with this status reads Active 0 in the
            ' view until the box is ticked and saved.
            Click(f, "BtnSave")
            TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeeNameE,BranchID,Status) VALUES ('1301',N'موظف 1301','Employee 1301',1,@p0)", No)
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT Active FROM ViewEmployessStatus WHERE EmployeeCode='1301'")))
            Click(f, "BtnEdit")
            Ctl(Of CheckBox)(f, "ChActive").Checked = True
            Click(f, "BtnSave")
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT Active FROM ViewEmployessStatus WHERE EmployeeCode='1301'")))
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub BranchIsKeptWithPhoneFaxAndImageAndABlankNameIsRefused()
        TestDb.Use()
        Dim Logo = IO.Path.Combine(IO.Path.GetTempPath(), "branch1302.png")
        ' An 8x8 PNG written to the temp folder serves as the file the image button loads.
        Using b As New Drawing.Bitmap(8, 8) : b.Save(Logo, Drawing.Imaging.ImageFormat.Png) : End Using
        Using d As New Dialogs(DialogResult.Yes), f = Open("FrmBranches")
            ' Mono's file dialog: the file name is typed in its editable box and Open is clicked.
            d.OnModal = Sub(Dlg)
                            For Each c In AllControls(Dlg)
                                ' Every editable drop-down in the dialog gets the file path. The
                                ' button whose text, with mnemonic ampersands removed, is "Open"
                                ' is then pressed.
                                If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then c.Text = Logo
                            Next
                            AllControls(Dlg).OfType(Of Button).First(Function(x) x.Text.Replace("&", "") = "Open").PerformClick()
                        End Sub
            Click(f, "BtnNew")
            Dim No = Ctl(Of TextBox)(f, "TxtTypeNo").Text
            Ctl(Of TextBox)(f, "TxtBranchName").Text = "Branch " & No
            Ctl(Of TextBox)(f, "TxtBranchPhone").Text = "0112345"
            Ctl(Of TextBox)(f, "TxtBranchFax").Text = "0116789"
            Click(f, "BtnAddImage")
            Click(f, "BtnSave")
            ' BWType 0 marks the branch row. Both phone and fax must be saved.
            Assert.Equal("0116789", TestDb.Scalar("SELECT BWFax FROM BranchsAndWarehouse WHERE BWCode=@p0 AND BWType=0 AND BWPhone='0112345'", No))
            ' The stored image must equal the file's bytes exactly.
            Assert.Equal(IO.File.ReadAllBytes(Logo), TestDb.Scalar("SELECT BWImage FROM BranchsAndWarehouse WHERE BWCode=@p0", No))

            Click(f, "BtnEdit")
            Ctl(Of TextBox)(f, "TxtBranchName").Text = ""
            ' A blank name is refused with SelectNameN. The next save, after a name is typed and
            ' BtnClear pressed, stores the row with no image.
            Click(f, "BtnSave")
            Ctl(Of TextBox)(f, "TxtBranchName").Text = "Edited branch " & No
            Click(f, "BtnClear")
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("SelectNameN")}, d.Messages)
            Assert.Equal(DBNull.Value, TestDb.Scalar("SELECT BWImage FROM BranchsAndWarehouse WHERE BWCode=@p0 AND BWBrWaName=@p1", No, "Edited branch " & No))
            Click(f, "BtnDelete")
            Assert.Null(TestDb.Scalar("SELECT BWCode FROM BranchsAndWarehouse WHERE BWCode=@p0", No))
        End Using
    End Sub

    Private Function AllControls(Root As Control) As IEnumerable(Of Control)
        ' Walks depth first, returning each control before its descendants, so controls nested at
        ' any depth are reached.
        Return Root.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function
    <Fact>
    Public Sub HolidayIsRefusedToLeaveOrdersAndPrintedAndDatesOutOfOrderAreRefused()
        TestDb.Use()
        Using d As New Dialogs(DialogResult.Yes), f = Open("FrmLeaveYear")
            Click(f, "BtnNew")
            Ctl(Of TextBox)(f, "TxtNameEng").Text = "Test holiday"
            Ctl(Of DateTimePicker)(f, "DTLeaveStart").Value = New Date(2035, 3, 12)
            Ctl(Of DateTimePicker)(f, "DTPLeaveEnd").Value = New Date(2035, 3, 10)
            Click(f, "BtnSave")
            ' An end date of 2035/03/10 before the start of 2035/03/12 is refused with DataMin and
            ' nothing is saved.
            Assert.Equal({Cls.GetMsg("DataMin")}, d.Messages)
            Ctl(Of DateTimePicker)(f, "DTPLeaveEnd").Value = New Date(2035, 3, 14)
            Click(f, "BtnSave")
            Dim ID = TestDb.Scalar("SELECT ID FROM Holidays WHERE HolidayNameA='Test holiday' AND StartDate='2035/03/12' AND EndDate='2035/03/14'")
            ' A date inside the holiday gives "1" and the day after it gives "0". After the edit
            ' below extends the end, 2035/03/15 gives "1" too.
            Assert.Equal("1", Cls.GetLeaveYear("2035/03/13"))
            Assert.Equal("0", Cls.GetLeaveYear("2035/03/15"))

            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            ' Edit and Delete act on the grid's current row, so the new holiday's row is selected
            ' by its ID first.
            Grid.CurrentCell = Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("ColID").Value.Equals(ID)).Cells(1)
            Click(f, "BtnEdit")
            Ctl(Of DateTimePicker)(f, "DTPLeaveEnd").Value = New Date(2035, 3, 15)
            Click(f, "BtnSave")
            Assert.Equal("1", Cls.GetLeaveYear("2035/03/15"))

            Click(f, "BtnPrint")
            ' The holiday print opens the report form directly. It is closed at once so that no
            ' FrmMainReport stays open.
            Dim Report = Application.OpenForms.OfType(Of Reports.FrmMainReport).Single()
            Dim Rpt = CType(Ctl(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(Report, "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            Report.Close()
            Assert.Contains(Rpt.DataSource.Tables("Holidays").Rows.Cast(Of DataRow), Function(r) r("ID").Equals(ID) AndAlso r("EndDate").Equals("2035/03/15"))

            Grid.CurrentCell = Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("ColID").Value.Equals(ID)).Cells(1)
            Click(f, "BtnDelete")
            ' Once the holiday is deleted, its dates are no longer holidays.
            Assert.Equal("0", Cls.GetLeaveYear("2035/03/13"))
        End Using
    End Sub
    <Fact>
    Public Sub WeeklyDaysOffAreSetForLeaveOrders()
        TestDb.Use()
        ' 2035/03/12 is a Monday (DayValue 2) and 2035/03/16 a Friday (DayValue 6, off in the script).
        Try
            Using d As New Dialogs(), f = Open("FrmDataYear")
                Dim Days = Ctl(Of CheckedListBox)(f, "LisDays")
                ' Items run Sunday to Saturday, so index 1 is Monday and index 5 is Friday.
                Assert.Equal({"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}, Days.Items.Cast(Of String))
                Assert.True(Days.GetItemChecked(5))
                Days.SetItemChecked(1, True)
                Days.SetItemChecked(5, False)
                Click(f, "BtnSave")
                Assert.Equal("1", Cls.GetLeaveWeek("2035/03/12"))
                Assert.Equal("0", Cls.GetLeaveWeek("2035/03/16"))
                Assert.Empty(d.Messages)
            End Using
        Finally
            ' The Finally block restores days off to DayValue 6 and 7 even when an assertion
            ' fails, so later tests see the same weekly days off.
            TestDb.Scalar("UPDATE LeaveDays SET Status=CASE WHEN DayValue IN (6,7) THEN 1 ELSE 0 END")
        End Try
    End Sub
End Class
