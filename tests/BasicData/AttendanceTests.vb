Imports BasicData

''' <summary>
''' The attendance chain: periods (FrmAttendance), manual attendance (FrmAttendanceEmployess),
''' punch files (FrmAttendanceNotes, FrmAttendanceNotesBioSense, SettingSystem.FrmFingerprintDevices),
''' processing (FrmAttendanceAutomated) and the display (FrmReportSumAttendanceOnly).
''' Employees 1501-1510 are this class's.
''' </summary>
Public Class AttendanceTests
    ''' <summary>
    ''' A missing name throws an ArgumentException that names the form and the control, rather than
    ''' an index error.
    ''' </summary>
    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        Dim Found = F.Controls.Find(Name, True)
        If Found.Length = 0 Then Throw New ArgumentException(F.Name & " has no control " & Name)
        Return CType(Found(0), T)
    End Function

    ''' <summary>
    ''' Each click is followed by a pump of 50 before the test reads anything back.
    ''' </summary>
    Private Sub Click(F As Form, Name As String)
        Ctl(Of Button)(F, Name).PerformClick()
        Dialogs.Pump(50)
    End Sub

    ''' <summary>
    ''' This runs first in every test. It selects the test database, then gives ClsBasicData and
    ''' Reports.ClsReport the same connection, user, branch and financial year through their
    ''' Setvalues.
    ''' </summary>
    Private Sub UseBasicData()
        TestDb.Use()
        Call New ClsBasicData().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, "False", "en-Us", TestDb.FinancialID)
        Call New Reports.ClsReport().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, TestDb.FinancialID, "False", "Main")
    End Sub

    ''' <summary>
    ''' Repeated calls for one code add nothing. Department 1 is inserted only when missing, and an
    ''' existing employee returns before its contract is written.
    ''' </summary>
    Private Sub AddEmployee(Code As String)
        If CInt(TestDb.Scalar("SELECT count(*) FROM Departments WHERE DepartmentID=1")) = 0 Then
            TestDb.Scalar("INSERT INTO Departments (DepartmentID,DepartmentNameA,DepartmentNameE) VALUES ('1',N'الإدارة','Administration')")
        End If
        If CInt(TestDb.Scalar("SELECT count(*) FROM EmployeesDetails WHERE EmployeeCode=@p0", Code)) > 0 Then Return
        ' The lookup columns get fixed values: hire year 2022, department and job '1', and '0' for
        ' the three accounts.
        TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeeNameE,BranchID,HireDate,GenderID,BloodType,MaritalStatus,Qualification,Nationality,ReligionID,ChType,AccIDDe,AccIDE,AccIDO," &
                      "DepartmentID,JobID,CategoryID,Status,Manager,ProfessionsID,SponsorName,BankName,CostCenterID) VALUES (@p0,@p1,@p2,1,'2022/01/01',1,1,1,1,1,1,1,'0','0','0','1','1',1,1,'0',0,'0',0,0)", Code, "موظف " & Code, "Employee " & Code)
        ' ContractID is the code as a number, so codes here must be numeric. For example, 1503
        ' gets contract 1503 with a basic salary of 3000 and 21 vacation days.
        TestDb.Scalar("INSERT INTO Contracts (ContractID,EmployeeCode,ContractStart,ContractEnd,BasicSalary,HousingAllow,TransAllow,HealthInsurance,OtherAllow,NoOfVacationDay,NoOfTicket,TicketAmount,SocialnsuranceAmount) " &
                      "VALUES (@p0,@p1,'2022/01/01','2030/01/01',3000,0,0,0,0,21,0,0,0)", CInt(Code), Code)
    End Sub

    ''' <summary>A weekday period as FrmAttendance writes it (Monday is DayID 2).</summary>
    Private Sub AddPeriod(Code As String, Day As Integer, PeriodNo As Integer, FromH As Integer, ToH As Integer, Grace As Integer)
        ' The times are written both as text and as hour numbers, e.g. FromH 8 gives '08:00:00'
        ' and 8. Grace goes into MuLeat, and AveAbsen is always 1.
        TestDb.Scalar("INSERT INTO EmployessPeriod (EmployeeCode,PeriodNo,DayID,FromTime,ToTime,FromTime24,ToTime24,MuLeat,AveAbsen) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,1)",
                      Code, PeriodNo, Day, FromH.ToString("00") & ":00:00", ToH.ToString("00") & ":00:00", FromH, ToH, Grace)
    End Sub

    ''' <summary>
    ''' A GUID in the file name gives each call its own file in the temp folder, with the lines
    ''' written one per line as given.
    ''' </summary>
    Private Function PunchFile(ParamArray Lines() As String) As String
        Dim Path = IO.Path.Combine(IO.Path.GetTempPath(), "punches" & Guid.NewGuid().ToString("N") & ".txt")
        IO.File.WriteAllLines(Path, Lines)
        Return Path
    End Function

    ''' <summary>
    ''' Each punch becomes its fields joined by spaces, and rows are joined by ';' in date-then-time
    ''' order. The last field is DayID, e.g. 2 for a Monday punch.
    ''' </summary>
    Private Function Punches(Code As String) As String
        Using a As New SqlDataAdapter("SELECT DateInsert,TimeInsert,Type,DayID FROM AttendanceEmployessAutomated WHERE EmployeeCode=@E ORDER BY DateInsert,TimeInsert", TestDb.ConnectionString)
            a.SelectCommand.Parameters.AddWithValue("@E", Code)
            Dim t As New DataTable
            a.Fill(t)
            Return String.Join(";", t.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        End Using
    End Function

    <Fact>
    Public Sub WorkPeriodsAreSavedPerWeekdayWithTheirHourNumbersAndReplacedNotDoubled()
        UseBasicData()
        AddEmployee("1501")
        ' Two periods are saved in New mode, then the first is edited from the grid.
        Using d As New Dialogs(), f As New FrmAttendance
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = "1501"
            ' Two Monday periods are saved, and CmbPeriod index 0 and 1 become PeriodNo 1 and 2 in
            ' the asserts. The second period runs from 20 to 2, across midnight.
            For Each p In {New With {.No = 0, .F = 8, .T = 12}, New With {.No = 1, .F = 20, .T = 2}}
                Click(f, "BtnNew")
                Ctl(Of ComboBox)(f, "CmbDay").SelectedValue = 2
                Ctl(Of ComboBox)(f, "CmbPeriod").SelectedIndex = p.No
                Ctl(Of DateTimePicker)(f, "TimFrom").Value = Today.AddHours(p.F)
                Ctl(Of DateTimePicker)(f, "TimTo").Value = Today.AddHours(p.T)
                Ctl(Of TextBox)(f, "TxtMuLeat").Text = "10"
                Ctl(Of TextBox)(f, "TxtAveAbsen").Text = "1.5"
                Click(f, "BtnSave")
            Next
            ' Period 1 of Monday again, edited from the grid: it replaces the first.
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            Assert.Equal(2, Grid.Rows.Count)
            ' The protected OnCellClick is invoked by reflection to raise the grid's CellClick, as
            ' a user's click on row 0 would.
            Grid.CurrentCell = Grid.Rows(0).Cells("DayName")
            Grid.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(0, 0)})
            Click(f, "BtnEdit")
            Ctl(Of DateTimePicker)(f, "TimTo").Value = Today.AddHours(16)
            Click(f, "BtnSave")
            Assert.Empty(d.Messages)
        End Using
        Dim Sql = "SELECT FromTime+'-'+ToTime+' '+CAST(FromTime24 AS nvarchar(10))+'-'+CAST(ToTime24 AS nvarchar(10))+' '+CAST(MuLeat AS nvarchar(10))+' '+CAST(AveAbsen AS nvarchar(10)) FROM EmployessPeriod WHERE EmployeeCode='1501' AND DayID=2 AND PeriodNo=@p0"
        ' The edit replaced PeriodNo 1 rather than adding a second row.
        Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM EmployessPeriod WHERE EmployeeCode='1501' AND PeriodNo=1")))
        ' Only the end changed, from 12 to 16. The grace of 10 and the 1.5 stay as first saved.
        Assert.Equal("08:00:00-16:00:00 8-16 10 1.5", TestDb.Scalar(Sql, 1))
        ' A period ending after midnight ends the next day: 26.
        Assert.Equal("20:00:00-02:00:00 20-26 10 1.5", TestDb.Scalar(Sql, 2))
    End Sub

    <Fact>
    Public Sub APeriodWithoutEmployeeOrOfNoLengthIsRefused()
        UseBasicData()
        AddEmployee("1502")
        Using d As New Dialogs(), f As New FrmAttendance
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = "1502"
            Click(f, "BtnNew")
            Ctl(Of DateTimePicker)(f, "TimFrom").Value = Today.AddHours(8)
            Ctl(Of DateTimePicker)(f, "TimTo").Value = Today.AddHours(8)
            ' With From and To both at 08:00 the period has no length, so this save is refused
            ' first.
            Click(f, "BtnSave")
            ' Under Mono a bound list set to -1 from a later item goes to the first; a second -1 clears it.
            Ctl(Of ComboBox)(f, "CmbEmpNo").SelectedIndex = -1
            Ctl(Of ComboBox)(f, "CmbEmpNo").SelectedIndex = -1
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = ""
            Ctl(Of DateTimePicker)(f, "TimTo").Value = Today.AddHours(16)
            ' The period now lasts eight hours but the employee is empty, which gives the second
            ' message; the order of the two messages is asserted.
            Click(f, "BtnSave")
            Assert.Equal({"Select the period.", "Select the employee number."}, d.Messages.ToArray())
        End Using
        ' Neither attempt wrote a period.
        Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM EmployessPeriod WHERE EmployeeCode='1502'")))
    End Sub

    <Fact>
    Public Sub ManualAttendanceStoresTheLateAndOvertimeMinutesOfEachPeriodAndRefusesADayWithoutPeriods()
        UseBasicData()
        AddEmployee("1503")
        ' Two Monday periods, 08-12 and 13-17, each with a 10-minute grace.
        AddPeriod("1503", 2, 1, 8, 12, 10)
        AddPeriod("1503", 2, 2, 13, 17, 10)
        Using d As New Dialogs(), f As New FrmAttendanceEmployess
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = "1503"
            Click(f, "BtnNew")
            ' Sunday 2025/03/09 has no period.
            Ctl(Of DateTimePicker)(f, "DtDate").Value = New Date(2025, 3, 9)
            ' The employee has no Sunday period, so the save is refused.
            Click(f, "BtnSave")
            Assert.Equal({"Select the period."}, d.Messages.ToArray())
            ' Monday: 25 minutes late, out on time; then in 5 minutes late (within the grace), out 40 minutes over.
            Ctl(Of DateTimePicker)(f, "DtDate").Value = New Date(2025, 3, 10)
            ' TimOut1 is left as the form set it, and the stored check-out of period 1 reads
            ' 12:00:00.
            Ctl(Of DateTimePicker)(f, "TimIn1").Value = Today.Add(New TimeSpan(8, 25, 0))
            Ctl(Of DateTimePicker)(f, "TimIn2").Value = Today.Add(New TimeSpan(13, 5, 0))
            Ctl(Of DateTimePicker)(f, "TimOut2").Value = Today.Add(New TimeSpan(17, 40, 0))
            Click(f, "BtnSave")
            ' The grid holds two rows per period: a check-in and a check-out.
            Assert.Equal(4, Ctl(Of DataGridView)(f, "DataGridView1").Rows.Count)
        End Using
        ' TypePeriod 0 is the check-in and 1 the check-out. Hourse holds late minutes and AveLeat
        ' overtime minutes, as the four asserts read them.
        Dim Sql = "SELECT TimeInsert+' '+CAST(Hourse AS nvarchar(10))+' '+CAST(AveLeat AS nvarchar(10))+' '+CAST(TypeAtten AS nvarchar(10)) FROM AttendanceEmployessPeriod WHERE EmployeeCode='1503' AND DateInsert='2025/03/10' AND PeriodNo=@p0 AND TypePeriod=@p1"
        ' 08:25 against a start of 08:00 is 25 minutes late. Being above the grace of 10, the
        ' whole 25 is kept, not 15.
        Assert.Equal("08:25:00 25 0 1", TestDb.Scalar(Sql, 1, 0))
        Assert.Equal("12:00:00 0 0 1", TestDb.Scalar(Sql, 1, 1))
        ' 13:05 falls within the 10-minute grace, so 0 minutes are stored.
        Assert.Equal("13:05:00 0 0 1", TestDb.Scalar(Sql, 2, 0))
        ' 17:40 against an end of 17:00 gives 40 minutes of overtime.
        Assert.Equal("17:40:00 0 40 1", TestDb.Scalar(Sql, 2, 1))
    End Sub

    <Fact>
    Public Sub ATextFileOfPunchesIsImportedAndNothingChosenIsRefused()
        UseBasicData()
        AddEmployee("1504")
        Using d As New Dialogs(), f As New FrmAttendanceNotes
            f.Show() : Dialogs.Pump()
            ' With no file loaded, there is nothing to transfer.
            Click(f, "BtnSave")
            Assert.Equal({"Select the data to transfer."}, d.Messages.ToArray())
            ' A heading and a code of no employee are left out.
            f.LoadFile(PunchFile("Code,Date,Time,Type", "1504,2025/03/10,07:58:00,0", "1504;2025/03/10;16:05;1", "9999,2025/03/10,08:00:00,0"))
            ' Of the four lines, the heading and the 9999 line are dropped, leaving two.
            Assert.Equal(2, Ctl(Of DataGridView)(f, "DataGridView1").Rows.Count)
            Click(f, "BtnSave")
            Assert.Equal("The data has been transferred.", d.Messages.Last())
        End Using
        ' Both punches are stored, with type 0 then 1 and DayID 2.
        Assert.Equal("2025/03/10 07:58:00 0 2;2025/03/10 16:05:00 1 2", Punches("1504"))
    End Sub

    <Fact>
    Public Sub TheBioSenseExportIsReadInItsOwnColumnOrder()
        UseBasicData()
        AddEmployee("1505")
        Using d As New Dialogs(), f As New FrmAttendanceNotesBioSense
            f.Show() : Dialogs.Pump()
            ' Date, time, code and type are separated by tabs, with the code in third place.
            f.LoadFile(PunchFile("2025/03/11" & vbTab & "08:03:00" & vbTab & "1505" & vbTab & "0"))
            Click(f, "BtnSave")
        End Using
        ' A Tuesday punch, so DayID 3.
        Assert.Equal("2025/03/11 08:03:00 0 3", Punches("1505"))
    End Sub

    <Fact>
    Public Sub TheFingerprintDevicesExportFileIsImported()
        UseBasicData()
        AddEmployee("1506")
        Using d As New Dialogs(), f As New SettingSystem.FrmFingerprintDevices
            f.Show() : Dialogs.Pump()
            ' This file has the same comma layout as the notes file. The day is a Wednesday, so
            ' DayID is 4.
            f.LoadFile(PunchFile("1506,2025/03/12,17:01:00,1"))
            Click(f, "BtnSave")
        End Using
        Assert.Equal("2025/03/12 17:01:00 1 4", Punches("1506"))
    End Sub

    ''' <summary>
    ''' Periods for two employees, a week of punches from a file, processing, then the display and
    ''' FrmReportSumAttendance show what the punches imply.
    ''' </summary>
    <Fact>
    Public Sub ImportedPunchesAreProcessedAndShownWithLateOvertimeAndAbsentDays()
        UseBasicData()
        ' Both employees work 08-16 Monday to Wednesday (DayID 2 to 4) with a 5-minute grace.
        For Each Code In {"1507", "1508"}
            AddEmployee(Code)
            For Day = 2 To 4
                AddPeriod(Code, Day, 1, 8, 16, 5)
            Next
        Next
        ' Mon 2025/03/17 .. Wed 03/19: 1507 is 30 minutes late on Monday and stays 45 minutes over on
        ' Tuesday; 1508 comes on Monday only.
        Using d As New Dialogs(), f As New FrmAttendanceNotes
            f.Show() : Dialogs.Pump()
            f.LoadFile(PunchFile("1507,2025/03/17,08:30:00,0", "1507,2025/03/17,16:00:00,1", "1507,2025/03/18,07:55:00,0", "1507,2025/03/18,16:45:00,1",
                                 "1507,2025/03/19,08:00:00,0", "1507,2025/03/19,16:00:00,1", "1508,2025/03/17,08:00:00,0", "1508,2025/03/17,16:00:00,1"))
            Click(f, "BtnSave")
        End Using
        ' Dialogs answers Yes to any question the processing asks.
        Using d As New Dialogs(DialogResult.Yes), f As New FrmAttendanceAutomated
            f.Show() : Dialogs.Pump()
            ' The first entry of the employee list is chosen.
            Ctl(Of ComboBox)(f, "CmbEmpNo").SelectedIndex = 0
            Ctl(Of DateTimePicker)(f, "DTFrom").Value = New Date(2025, 3, 19)
            Ctl(Of DateTimePicker)(f, "DTTo").Value = New Date(2025, 3, 17)
            ' A start after the end is refused before anything is processed.
            Click(f, "BtnSave")
            Assert.Equal({"The start date must not be after the end date."}, d.Messages.ToArray())
            Ctl(Of DateTimePicker)(f, "DTFrom").Value = New Date(2025, 3, 17)
            Ctl(Of DateTimePicker)(f, "DTTo").Value = New Date(2025, 3, 19)
            Click(f, "BtnSave")
            ' Rows are kept only for codes starting with 150, this class's employees. Each kept
            ' row becomes its seven cells joined by spaces.
            Dim Rows = Ctl(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells("EmployeeCode").Value.ToString.StartsWith("150")).
                Select(Function(r) String.Join(" ", {"EmployeeCode", "DateInsert", "Status", "In1", "Ou1", "Late", "OverTime"}.Select(Function(c) r.Cells(c).Value.ToString))).ToList()
            ' Monday at 08:30 against 08:00 is 30 minutes late; the 5-minute grace is not
            ' subtracted.
            Assert.Contains("1507 2025/03/17 / 08:30:00 16:00:00 30 0", Rows)
            ' Tuesday's overtime of 50 is the 5 minutes before 08:00 plus the 45 after 16:00. The
            ' early arrival counts as no lateness.
            Assert.Contains("1507 2025/03/18 / 07:55:00 16:45:00 0 50", Rows)
            ' An absent Tuesday shows status X, empty times, and no lateness or overtime.
            Assert.Contains("1508 2025/03/18 X   0 0", Rows)
        End Using
        ' Processing writes two period rows with TypeAtten 2 per worked day. 1507's three days
        ' give 6 and 1508's one day gives 2, making 8 in all.
        Assert.Equal(8, CInt(TestDb.Scalar("SELECT count(*) FROM AttendanceEmployessPeriod WHERE EmployeeCode IN ('1507','1508') AND TypeAtten=2")))
        ' Every imported punch of the two employees is marked done.
        Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM AttendanceEmployessAutomated WHERE EmployeeCode IN ('1507','1508') AND Done=0")))

        Using d As New Dialogs(), f As New FrmReportSumAttendanceOnly
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbEmpNo").SelectedValue = "1508"
            Ctl(Of DateTimePicker)(f, "DTFrom").Value = New Date(2025, 3, 17)
            Ctl(Of DateTimePicker)(f, "DTTo").Value = New Date(2025, 3, 19)
            Click(f, "BtnPrint")
            Dialogs.Pump()
            ' The report opens in its own FrmMainReport. Its data source is read and the window is
            ' closed before the assert.
            Dim Rpt = Application.OpenForms.OfType(Of Reports.FrmMainReport).Single()
            Dim Doc = CType(Ctl(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(Rpt, "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            Rpt.Close()
            ' Monday shows present with "/", and Tuesday and Wednesday absent with "X".
            Assert.Equal("/ X X", String.Join(" ", Doc.DataSource.Tables("AttendensEmpl").Rows.Cast(Of DataRow).Select(Function(r) r("Status"))))
        End Using

        Using d As New Dialogs(), f As New FrmReportSumAttendance
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbEmpNo").SelectedValue = "1507"
            ' The dates are given as yyyy/MM/dd text.
            Ctl(Of DateTimePicker)(f, "DTFrom").Text = "2025/03/17"
            Ctl(Of DateTimePicker)(f, "DTTo").Text = "2025/03/19"
            Click(f, "BtnDetails")
            ' A longer pump of 300 runs before the grid is read.
            Dialogs.Pump(300)
            Dim Row = Ctl(Of DataGridView)(f, "DataGridView2").Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("EmployeeCode").Value.ToString = "1507")
            ' 3 days, 30 minutes from Monday's lateness, and 50 from Tuesday's overtime.
            Assert.Equal("3 30 50", String.Join(" ", {"Days", "NetAbsentM", "AvertimeM"}.Select(Function(c) Row.Cells(c).Value.ToString)))
        End Using
    End Sub
End Class
