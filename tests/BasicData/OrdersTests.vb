Imports Classes
Imports BasicData
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The transaction orders (bonus, single deduction, custody, overtime, tickets, absence, promotions) and
''' the end of service, driven through their own screens against the test database.
''' </summary>
Public Class OrdersTests
    Private ReadOnly Cls As New ClsClasses

    ''' <summary>
    ''' Controls.Find searches nested containers too, because searchAllChildren is True, and the
    ''' first match is returned. A missing name throws an ArgumentException naming both the form and
    ''' the control, so a renamed control fails with a readable message. A control of another type
    ''' fails in the CType cast.
    ''' </summary>
    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        Dim Found = F.Controls.Find(Name, True)
        If Found.Length = 0 Then Throw New ArgumentException(F.Name & " has no control " & Name)
        Return CType(Found(0), T)
    End Function

    ''' <summary>
    ''' Every button press in these tests goes through PerformClick followed by Dialogs.Pump(50), so
    ''' the form has been pumped before the caller reads the database or d.Messages.
    ''' </summary>
    Private Sub Click(F As Form, Name As String)
        Ctl(Of Button)(F, Name).PerformClick()
        Dialogs.Pump(50)
    End Sub

    ''' <summary>
    ''' Department 1, job '1' and category 1 are inserted only when missing, so each test can call
    ''' this helper in any order. The employee row and the contract are always inserted, so each
    ''' test must pass its own code (1601 to 1610 here). The contract takes the code as its number,
    ''' so "1601" gives ContractID 1601, with a basic salary of 3000. Account '2101' becomes the
    ''' employee's AccIDDe, which the tickets test later reads back.
    ''' </summary>
    Private Sub Emp(Code As String)
        TestDb.Use()
        If CInt(TestDb.Scalar("SELECT count(*) FROM Departments WHERE DepartmentID=1")) = 0 Then TestDb.Scalar("INSERT INTO Departments (DepartmentID,DepartmentNameA,DepartmentNameE) VALUES ('1',N'الإدارة','Administration')")
        If CInt(TestDb.Scalar("SELECT count(*) FROM Job WHERE JobID='1'")) = 0 Then TestDb.Scalar("INSERT INTO Job (JobID,JobNameA,JobNameE) VALUES ('1',N'محاسب','Accountant')")
        If CInt(TestDb.Scalar("SELECT count(*) FROM EmployeeCategory WHERE CategoryID=1")) = 0 Then TestDb.Scalar("INSERT INTO EmployeeCategory (CategoryID,CategoryNameA,CategoryNameE) VALUES (1,N'إداري','Staff')")
        TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeeNameE,BranchID,HireDate,DepartmentID,JobID,CategoryID,Status,AccIDDe) VALUES (@p0,@p1,@p2,1,'2022/01/01',1,'1',1,1,'2101')", Code, "موظف " & Code, "Employee " & Code)
        TestDb.Scalar("INSERT INTO Contracts (ContractID,EmployeeCode,ContractStart,ContractEnd,BasicSalary) VALUES (@p0,@p0,'2022/01/01','2030/01/01',3000)", CInt(Code))
    End Sub

    ''' <summary>Opens the screen as the main window does, with the employee chosen in its picker.</summary>
    Private Function Open(Of F As {Form, New})(Code As String) As F
        ' The form is shown and pumped before the picker is set, so its load handler has already
        ' filled CmbEmpNo when the code is typed in.
        Dim Frm As New F
        Frm.Show() : Dialogs.Pump()
        Ctl(Of ComboBox)(Frm, "CmbEmpNo").Text = Code
        Dialogs.Pump(50)
        Return Frm
    End Function

    ''' <summary>A voucher line that posts document DocNo of the given type, as FrmPostDocumnets writes it.</summary>
    Private Sub Post(MoveID As Integer, DocNo As String, Type As Integer)
        ' The voucher header and its line both take MoveID; MoveCode is the same number. Done=1
        ' and a debit of 1 on account '25' are enough for the screens below to treat DocNo of that
        ' GaneralType as posted.
        TestDb.Scalar("INSERT INTO MoveGaid (MoveID,MoveCode,BranchID,FinancialID,MoveGaidType,Done) VALUES (@p0,@p0,1,1,1,1)", MoveID)
        TestDb.Scalar("INSERT INTO MoveGaidDetails (MovementID,AccID,DocNo,GaneralType,DebitLocal,CreditLocal) VALUES (@p0,'25',@p1,@p2,1,0)", MoveID, DocNo, Type)
    End Sub

    <Fact>
    Public Sub BonusOrderIsSavedForItsPayMonthAndPrinted()
        Emp("1601")
        TestDb.Scalar("INSERT INTO BonusTypes (BonusTypeID,BonusTypeNameA,BonusTypeNameE) VALUES (160,N'عمولة','Commission')")
        ' Inside each Using, d.Messages collects the message texts the screen shows, and the
        ' assertions compare them with Cls.GetMsg texts.
        Using d As New Dialogs(), f = Open(Of FrmBounsOrder)("1601")
            Click(f, "BtnNew")
            Dim No = Ctl(Of TextBox)(f, "TxtOrderNo").Text
            Ctl(Of ComboBox)(f, "CmTypeLeave").SelectedValue = "160"
            Ctl(Of TextBox)(f, "TxtAmount").Text = "500"
            ' Only a month is typed here; the saved AddBounsDate comes back as that month's last
            ' day, so "2025/03" becomes "2025/03/31".
            Ctl(Of DateTimePicker)(f, "DTADDMonth").Text = "2025/03"
            Ctl(Of DateTimePicker)(f, "DtOrder").Text = "2025/03/05"
            Click(f, "BtnSave")
            Assert.Empty(d.Messages)
            ' The posting screen lists it as a bonus (106) not yet posted.
            Assert.Equal(No, TestDb.Scalar("EXEC dbo.PostDocmentHR @p0, @p0, 1, 1, 106, 0", "2025/03/05"))
            Assert.Equal("2025/03/31", TestDb.Scalar("SELECT AddBounsDate FROM ViewBouns WHERE BonusOrderNo=@p0 AND EmployeeCode='1601' AND BonusAmount=500 AND BonusTypeID=160", No))

            ' Edit followed by Save must update the same BonusOrderNo rather than add a row, which
            ' is why the next check looks the order up by No.
            Click(f, "BtnEdit")
            Ctl(Of TextBox)(f, "TxtAmount").Text = "650"
            Click(f, "BtnSave")
            Assert.Equal(650.0, CDbl(TestDb.Scalar("SELECT BonusAmount FROM BonusOrder WHERE BonusOrderNo=@p0", No)))

            ' While the print screen asks its question, DialogResult.No is the answer. OnModal
            ' picks the first report type on the modal form and presses its print button.
            Using p As New Dialogs(DialogResult.No)
                p.OnModal = Sub(m)
                                Ctl(Of ComboBox)(m, "CmbTypeReport").SelectedIndex = 0
                                Ctl(Of Button)(m, "BtnPrint").PerformClick()
                            End Sub
                Click(f, "BtnPrint")
                Dialogs.Pump()
            End Using
            ' Single() requires exactly one report window to be open. Its table must hold a single
            ' row carrying the edited amount of 650, not the first saved 500.
            Dim Report = Application.OpenForms.OfType(Of Reports.FrmMainReport).Single()
            Dim Rpt = CType(Ctl(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(Report, "CrystalReportViewer1").ReportSource, ReportDocument)
            Report.Close()
            Assert.Equal(650.0, CDbl(Assert.Single(Rpt.DataSource.Tables("ViewBouns").Rows.Cast(Of DataRow))("BonusAmount")))
        End Using
    End Sub

    <Fact>
    Public Sub BonusWithoutAmountIsRefusedAndAPostedBonusIsLocked()
        Emp("1602")
        TestDb.Scalar("INSERT INTO BonusTypes (BonusTypeID,BonusTypeNameA,BonusTypeNameE) VALUES (161,N'مكافأة','Reward')")
        ' The order is seeded directly as number 16020 and posted under voucher 16020, so the
        ' screen opens on an order that is already posted.
        TestDb.Scalar("INSERT INTO BonusOrder (BonusOrderNo,EmployeeCode,BonusOrderDate,AddBounsDate,BonusTypeID,BonusAmount) VALUES (16020,'1602','2025/01/05','2025/01/31',1,100)")
        Post(16020, "16020", 106)
        Using d As New Dialogs(), f = Open(Of FrmBounsOrder)("1602")
            ' The window title carries the voucher number after the PostInvoice text, and Edit and
            ' Delete are disabled for a posted order.
            Assert.Contains(Cls.GetMsg("PostInvoice") & " : 16020", f.Text)
            Assert.False(Ctl(Of Button)(f, "BtnEdit").Enabled)
            Assert.False(Ctl(Of Button)(f, "BtnDelete").Enabled)

            ' The new order has a type but no amount, so Save shows only the Amount message. The
            ' count stays at the seeded single order.
            Click(f, "BtnNew")
            Ctl(Of ComboBox)(f, "CmTypeLeave").SelectedValue = "161"
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("Amount")}, d.Messages)
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM BonusOrder WHERE EmployeeCode='1602'")))
        End Using
    End Sub

    <Fact>
    Public Sub SingleDeductionIsSavedForItsPayMonthUntilThatPayrollIsPrepared()
        Emp("1603")
        TestDb.Scalar("INSERT INTO DeductionType (DeductionTypeID,DeductionTypeNameA,DeductionTypeNameE) VALUES (160,N'جزاء','Penalty')")
        ' A payroll row dated 2025/06/30 marks June as prepared for this employee, while May stays
        ' open.
        TestDb.Scalar("INSERT INTO PayRoll (PayRollID,EmployeeCode,PayRollDate,TotalPay) VALUES (16030,'1603','2025/06/30',3000)")
        Using d As New Dialogs(), f = Open(Of FrmDiscounOrder)("1603")
            Click(f, "BtnNew")
            Dim No = Ctl(Of TextBox)(f, "TxtOrderNo").Text
            Ctl(Of ComboBox)(f, "CmTypeLeave").SelectedValue = "160"
            Ctl(Of DateTimePicker)(f, "DTADDMonth").Text = "2025/05"
            Ctl(Of TextBox)(f, "TxtDays").Text = "2"
            Ctl(Of TextBox)(f, "TxtAmount").Text = "200"
            Click(f, "BtnSave")
            Assert.Empty(d.Messages)
            ' A days value of 2 and an amount of 200 are stored together, and the month "2025/05"
            ' becomes the ForDate 2025/05/31.
            Assert.Equal("2025/05/31", TestDb.Scalar("SELECT DeductionForDate FROM ViewDeducation WHERE DeductionOrderNo=@p0 AND EmployeeCode='1603' AND DeductionAmount=200 AND DeductionDays=2", No))
            ' The title tells the user that the order's month, May, has no prepared payroll.
            Assert.Contains(Cls.GetMsg("PayRollNoPost"), f.Text)

            ' June's payroll is prepared: a deduction for June is refused.
            Click(f, "BtnNew")
            Ctl(Of ComboBox)(f, "CmTypeLeave").SelectedValue = "160"
            Ctl(Of DateTimePicker)(f, "DTADDMonth").Text = "2025/06"
            Ctl(Of TextBox)(f, "TxtAmount").Text = "100"
            Click(f, "BtnSave")
            ' June has a payroll row, so saving a June order is refused with DonePay and nothing
            ' is written; the count stays at May's one order.
            Assert.Equal({Cls.GetMsg("DonePay")}, d.Messages)
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM DeductionOrder WHERE EmployeeCode='1603'")))
        End Using
        ' And an order of a prepared month is locked.
        TestDb.Scalar("UPDATE DeductionOrder SET DeductionForDate='2025/06/30' WHERE EmployeeCode='1603'")
        Using f = Open(Of FrmDiscounOrder)("1603")
            Assert.Contains(Cls.GetMsg("PayRollPost"), f.Text)
            Assert.False(Ctl(Of Button)(f, "BtnEdit").Enabled)
            Assert.False(Ctl(Of Button)(f, "BtnDelete").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OvertimeIsSavedForItsPayMonthAndNeedsItsHours()
        Emp("1604")
        ' The Yes answer confirms the delete question further down.
        Using d As New Dialogs(DialogResult.Yes), f = Open(Of FrmOverTimeOrder)("1604")
            For Each Hours In {"5", "3"}
                Click(f, "BtnNew")
                Ctl(Of TextBox)(f, "TxtHours").Text = Hours
                Ctl(Of TextBox)(f, "TxtAmount").Text = "150"
                Ctl(Of DateTimePicker)(f, "DTADDMonth").Text = "2025/05"
                Click(f, "BtnSave")
            Next
            Assert.Empty(d.Messages)
            ' Two orders of 5 and 3 hours for May are stored separately, each with amount 150 and
            ' date 2025/05/31, so their hours sum to 8. The grid lists both.
            Assert.Equal(8.0, CDbl(TestDb.Scalar("SELECT sum(OverTimeHours) FROM OverTimeOrder WHERE EmployeeCode='1604' AND AddOverDate='2025/05/31' AND OverTimeAmount=150")))
            Assert.Equal(2, Ctl(Of DataGridView)(f, "DataGridView1").Rows.Count)

            ' The delete removes only the order on screen, leaving one of the two.
            Click(f, "BtnDelete")
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM OverTimeOrder WHERE EmployeeCode='1604'")))

            Click(f, "BtnNew")
            Ctl(Of TextBox)(f, "TxtAmount").Text = "150"
            Click(f, "BtnSave")
            ' d.Messages keeps everything shown since it was created, so it holds DeleteN from the
            ' delete and then SelectNoN from the save that had no hours.
            Assert.Equal({Cls.GetMsg("DeleteN"), Cls.GetMsg("SelectNoN")}, d.Messages)
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM OverTimeOrder WHERE EmployeeCode='1604'")))
        End Using
    End Sub

    <Fact>
    Public Sub AbsenceCountsItsDaysForTheAttendanceReadersAndRefusesAnEndBeforeTheStart()
        Emp("1605")
        Using d As New Dialogs(), f = Open(Of FrmAbsenceOrder)("1605")
            Click(f, "BtnNew")
            Ctl(Of DateTimePicker)(f, "DTStart").Text = "2025/03/02"
            Ctl(Of DateTimePicker)(f, "DTEnd").Text = "2025/03/04"
            ' The day count is filled from the two dates and counts both ends: the 2nd to the 4th
            ' of March gives 3.
            Assert.Equal("3", Ctl(Of TextBox)(f, "TxtDays").Text)
            Ctl(Of TextBox)(f, "TxtAmount").Text = "300"
            Click(f, "BtnSave")
            Assert.Empty(d.Messages)
            Assert.Equal(3.0, CDbl(TestDb.Scalar("SELECT CountAbsentNo FROM ViewAbsence WHERE EmployeeCode='1605' AND ReDate='2025/03/02' AND AbsenceOrderEndDate='2025/03/04' AND AbsenceAmount=300 AND TypeID=0")))
            ' After saving, the order-number box shows the new row's ID from AbsenceOrder.
            Assert.Equal(TestDb.Scalar("SELECT ID FROM AbsenceOrder WHERE EmployeeCode='1605'").ToString, Ctl(Of TextBox)(f, "TxtOrderNo").Text)

            Click(f, "BtnNew")
            Ctl(Of DateTimePicker)(f, "DTStart").Text = "2025/04/10"
            ' This end date lies two days before the start, so Save refuses with DataMin and no
            ' second row appears.
            Ctl(Of DateTimePicker)(f, "DTEnd").Text = "2025/04/08"
            Ctl(Of TextBox)(f, "TxtAmount").Text = "100"
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("DataMin")}, d.Messages)
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM AbsenceOrder WHERE EmployeeCode='1605'")))
        End Using
    End Sub

    <Fact>
    Public Sub CustodyIsIssuedFromACashFundAndOncePostedOnlyItsReturnChanges()
        Emp("1606")
        TestDb.Scalar("INSERT INTO TypeOhda (OhdaTypeID,OhdaTypeNameA,OhdaTypeNameE) VALUES (160,N'حاسب','Laptop')")
        ' The cash fund is picked by its account, '16061', which is the MAccID of the MainData row
        ' and not its MDCode. The same value comes back as AccFundID in ViewOhda.
        TestDb.Scalar("INSERT INTO MainData (MDCode,MBranchID,MName,MNameEng,MFrmValue,MAccID) VALUES (16060,1,N'الصندوق','Cash box 1606',0,'16061')")
        Using d As New Dialogs(), f = Open(Of FrmOhdaOrder)("1606")
            Click(f, "BtnNew")
            Dim No = Ctl(Of TextBox)(f, "TxtOrderNo").Text
            Ctl(Of ComboBox)(f, "CmTypeLeave").SelectedValue = "160"
            Ctl(Of TextBox)(f, "TxtAmount").Text = "2500"
            ' The first save has no fund chosen and is refused with CashFundN.
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("CashFundN")}, d.Messages)
            Ctl(Of ComboBox)(f, "CmbFund").SelectedValue = "16061"
            Ctl(Of DateTimePicker)(f, "DTReDate").Text = "2025/12/31"
            Click(f, "BtnSave")
            ' Assert.Single means the second save added no message to the CashFundN already
            ' gathered.
            Assert.Single(d.Messages)
            ' The custody alerts read it through ViewOhda while it is not returned.
            Assert.Equal("16061", TestDb.Scalar("SELECT AccFundID FROM ViewOhda WHERE OhdaOrderNo=@p0 AND EmployeeCode='1606' AND OhdaAmount=2500 AND ReDate='2025/12/31' AND RetOhdaDone=0 AND Active=0", No))

            ' Type 105 posts this order under voucher 16060, so the screen reopened below finds it
            ' posted.
            Post(16060, No, 105)
        End Using
        Using f = Open(Of FrmOhdaOrder)("1606")
            Assert.Contains(Cls.GetMsg("PostInvoice") & " : 16060", f.Text)
            Assert.False(Ctl(Of Button)(f, "BtnDelete").Enabled)
            ' Once the order is posted, Edit still works, but the amount box stays disabled and
            ' only the return checkbox can change. The check after the Using confirms RetOhdaDone
            ' became 1 while the amount stayed 2500.
            Click(f, "BtnEdit")
            Assert.False(Ctl(Of TextBox)(f, "TxtAmount").Enabled)
            Ctl(Of CheckBox)(f, "ChkRet").Checked = True
            Click(f, "BtnSave")
        End Using
        Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM OhdaOrder WHERE EmployeeCode='1606' AND RetOhdaDone=1 AND OhdaAmount=2500")))
    End Sub

    <Fact>
    Public Sub TicketsAreSavedWhereTheSettlementCountsThemAndNeedTheirNumber()
        Emp("1607")
        Using d As New Dialogs(), f = Open(Of FrmTicketOrder)("1607")
            Click(f, "BtnNew")
            Ctl(Of TextBox)(f, "TxtAmount").Text = "1200"
            ' Saving with no number of tickets is refused with SelectNoN. The save after TxtTicNo
            ' is filled adds no message (Assert.Single).
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("SelectNoN")}, d.Messages)
            Ctl(Of TextBox)(f, "TxtTicNo").Text = "2"
            Click(f, "BtnSave")
            Assert.Single(d.Messages)
        End Using
        ' ViewTickets joins the order to the employee, which is why AccIDDe '2101' from Emp can be
        ' read alongside the ticket count.
        Assert.Equal(2.0, CDbl(TestDb.Scalar("SELECT sum(TicNo) FROM ViewTickets WHERE EmployeeCode='1607' AND TicAmount=1200 AND AccIDDe='2101'")))
    End Sub

    <Fact>
    Public Sub SalaryPromotionKeepsThePackageTheEmployeeFileShowsAndNeedsASalary()
        Emp("1608")
        Using d As New Dialogs(), f = Open(Of FrmPromotionSalary)("1608")
            Click(f, "BtnNew")
            ' An empty salary is refused with SalerGana before any field is filled.
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("SalerGana")}, d.Messages)
            Ctl(Of DateTimePicker)(f, "DtOrder").Text = "2025/07/01"
            Ctl(Of TextBox)(f, "TxtBasic").Text = "4000"
            Ctl(Of TextBox)(f, "TxtHousing").Text = "1000"
            Ctl(Of TextBox)(f, "TxtTicketAmount").Text = "900"
            ' The net is worked out on screen as basic plus housing, 4000 + 1000 = 5000. The
            ' ticket amount of 900 is kept apart from it.
            Assert.Equal("5000", Ctl(Of TextBox)(f, "TxtNet").Text)
            Click(f, "BtnSave")
            Assert.Single(d.Messages)
        End Using
        Assert.Equal(900.0, CDbl(TestDb.Scalar("SELECT TicketAmount FROM ViewPromotionSalary WHERE EmployeeCode='1608' AND OrderDate='2025/07/01' AND BasicSalary=4000 AND Net=5000")))
        ' From its date the payroll takes the promoted basic salary instead of the contract's.
        Assert.Equal(4000.0, CDbl(TestDb.Scalar("SELECT dbo.PayrollDes('1608','2025/07/31','',1)")))
    End Sub

    <Fact>
    Public Sub JobPromotionKeepsTheJobTheEmployeeLeaves()
        Emp("1609")
        TestDb.Scalar("INSERT INTO Departments (DepartmentID,DepartmentNameA,DepartmentNameE) VALUES ('162',N'المبيعات','Sales 162')")
        TestDb.Scalar("INSERT INTO Job (JobID,JobNameA,JobNameE) VALUES ('162',N'مدير','Manager 162')")
        TestDb.Scalar("INSERT INTO Job (JobID,JobNameA,JobNameE) VALUES ('163',N'مدير عام','Director 163')")
        Using d As New Dialogs(), f = Open(Of FrmPromotionJob)("1609")
            ' Two promotions go into department 162, first to job 162 and then to job 163. Each
            ' one records the job and department the employee held just before it.
            For Each J In {"162", "163"}
                Click(f, "BtnNew")
                Ctl(Of ComboBox)(f, "CmbDepartment").SelectedValue = "162"
                Ctl(Of ComboBox)(f, "CmbJob").SelectedValue = J
                Ctl(Of ComboBox)(f, "CmbCategory").SelectedValue = "1"
                Click(f, "BtnSave")
            Next
            ' An empty New and Save adds no message and no row; the grid still holds the two
            ' promotions.
            Click(f, "BtnNew")
            Click(f, "BtnSave")
            Assert.Empty(d.Messages)
            Assert.Equal(2, Ctl(Of DataGridView)(f, "DataGridView1").Rows.Count)
        End Using
        ' The first promotion left the job Emp gave, '1' (Accountant). The second left job 162.
        Assert.Equal("Accountant", TestDb.Scalar("SELECT JobNameEO FROM ViewPromotion WHERE EmployeeCode='1609' AND JobID='162' AND DepartmentID=162"))
        Assert.Equal("Manager 162", TestDb.Scalar("SELECT JobNameEO FROM ViewPromotion WHERE EmployeeCode='1609' AND JobID='163'"))
        ' The old departments are 1 and 162, and 1 + 162 = 163.
        Assert.Equal(163, CInt(TestDb.Scalar("SELECT sum(OldDepartmentID) FROM PromotionJob WHERE EmployeeCode='1609'")))
    End Sub

    <Fact>
    Public Sub EndOfServiceTakesTheEmployeeOffTheWorkingLists()
        Emp("1610")
        ' The screen's questions are answered No and then Yes, in that order.
        Using d As New Dialogs(DialogResult.No, DialogResult.Yes), f As New FrmExitData
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbEmpNo").Text = "1610"
            ' No status chosen, then the question answered No: nothing changes.
            Click(f, "BtnSave")
            ' With status 3 chosen, Save asks the ConN question. The No answer leaves Status at 1.
            Ctl(Of ComboBox)(f, "CmbStatus").SelectedValue = "3"
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("ConN")}, d.Messages)
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT Status FROM EmployeesDetails WHERE EmployeeCode='1610'")))
            ' The third save asks ConN again, this time answered Yes. Status becomes 3 and the
            ' picker is reloaded without 1610.
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("ConN"), Cls.GetMsg("ConN")}, d.Messages)
            Assert.DoesNotContain("1610", Ctl(Of ComboBox)(f, "CmbEmpNo").Items.Cast(Of DataRowView).Select(Function(r) r("EmployeeCode").ToString))
        End Using
        Assert.Equal(3, CInt(TestDb.Scalar("SELECT Status FROM EmployeesDetails WHERE EmployeeCode='1610'")))
        Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM ViewEmployessStatus WHERE EmployeeCode='1610' AND Active=0")))
    End Sub
End Class
