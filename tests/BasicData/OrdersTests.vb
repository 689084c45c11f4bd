Imports Classes
Imports BasicData
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The transaction orders (bonus, single deduction, custody, overtime, tickets, absence, promotions) and
''' the end of service, driven through their own screens against the test database.
''' </summary>
Public Class OrdersTests
    Private ReadOnly Cls As New ClsClasses

    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        Dim Found = F.Controls.Find(Name, True)
        If Found.Length = 0 Then Throw New ArgumentException(F.Name & " has no control " & Name)
        Return CType(Found(0), T)
    End Function

    Private Sub Click(F As Form, Name As String)
        Ctl(Of Button)(F, Name).PerformClick()
        Dialogs.Pump(50)
    End Sub

    Private Sub Emp(Code As String)
        TestDb.Use()
        If CInt(TestDb.Scalar("SELECT count(*) FROM Departments WHERE DepartmentID=1")) = 0 Then
            TestDb.Scalar("INSERT INTO Departments (DepartmentID,DepartmentNameA,DepartmentNameE) VALUES ('1',N'الإدارة','Administration')")
            TestDb.Scalar("INSERT INTO Job (JobID,JobNameA,JobNameE) VALUES ('1',N'محاسب','Accountant')")
            TestDb.Scalar("INSERT INTO EmployeeCategory (CategoryID,CategoryNameA,CategoryNameE) VALUES (1,N'إداري','Staff')")
        End If
        TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeeNameE,BranchID,HireDate,DepartmentID,JobID,CategoryID,Status,AccIDDe) VALUES (@p0,@p1,@p2,1,'2022/01/01',1,'1',1,1,'2101')", Code, "موظف " & Code, "Employee " & Code)
        TestDb.Scalar("INSERT INTO Contracts (ContractID,EmployeeCode,ContractStart,ContractEnd,BasicSalary) VALUES (@p0,@p0,'2022/01/01','2030/01/01',3000)", CInt(Code))
    End Sub

    ''' <summary>Opens the screen as the main window does, with the employee chosen in its picker.</summary>
    Private Function Open(Of F As {Form, New})(Code As String) As F
        Dim Frm As New F
        Frm.Show() : Dialogs.Pump()
        Ctl(Of ComboBox)(Frm, "CmbEmpNo").Text = Code
        Dialogs.Pump(50)
        Return Frm
    End Function

    ''' <summary>A voucher line that posts document DocNo of the given type, as FrmPostDocumnets writes it.</summary>
    Private Sub Post(MoveID As Integer, DocNo As String, Type As Integer)
        TestDb.Scalar("INSERT INTO MoveGaid (MoveID,MoveCode,BranchID,FinancialID,MoveGaidType,Done) VALUES (@p0,@p0,1,1,1,1)", MoveID)
        TestDb.Scalar("INSERT INTO MoveGaidDetails (MovementID,AccID,DocNo,GaneralType,DebitLocal,CreditLocal) VALUES (@p0,'25',@p1,@p2,1,0)", MoveID, DocNo, Type)
    End Sub

    <Fact>
    Public Sub BonusOrderIsSavedForItsPayMonthAndPrinted()
        Emp("1601")
        TestDb.Scalar("INSERT INTO BonusTypes (BonusTypeID,BonusTypeNameA,BonusTypeNameE) VALUES (160,N'عمولة','Commission')")
        Using d As New Dialogs(), f = Open(Of FrmBounsOrder)("1601")
            Click(f, "BtnNew")
            Dim No = Ctl(Of TextBox)(f, "TxtOrderNo").Text
            Ctl(Of ComboBox)(f, "CmTypeLeave").SelectedValue = "160"
            Ctl(Of TextBox)(f, "TxtAmount").Text = "500"
            Ctl(Of DateTimePicker)(f, "DTADDMonth").Text = "2025/03"
            Click(f, "BtnSave")
            Assert.Empty(d.Messages)
            Assert.Equal("2025/03/31", TestDb.Scalar("SELECT AddBounsDate FROM ViewBouns WHERE BonusOrderNo=@p0 AND EmployeeCode='1601' AND BonusAmount=500 AND BonusTypeID=160", No))

            Click(f, "BtnEdit")
            Ctl(Of TextBox)(f, "TxtAmount").Text = "650"
            Click(f, "BtnSave")
            Assert.Equal(650.0, CDbl(TestDb.Scalar("SELECT BonusAmount FROM BonusOrder WHERE BonusOrderNo=@p0", No)))

            Using p As New Dialogs(DialogResult.No)
                p.OnModal = Sub(m)
                                Ctl(Of ComboBox)(m, "CmbTypeReport").SelectedIndex = 0
                                Ctl(Of Button)(m, "BtnPrint").PerformClick()
                            End Sub
                Click(f, "BtnPrint")
                Dialogs.Pump()
            End Using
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
        TestDb.Scalar("INSERT INTO BonusOrder (BonusOrderNo,EmployeeCode,BonusOrderDate,AddBounsDate,BonusTypeID,BonusAmount) VALUES (16020,'1602','2025/01/05','2025/01/31',1,100)")
        Post(16020, "16020", 106)
        Using d As New Dialogs(), f = Open(Of FrmBounsOrder)("1602")
            Assert.Contains(Cls.GetMsg("PostInvoice") & " : 16020", f.Text)
            Assert.False(Ctl(Of Button)(f, "BtnEdit").Enabled)
            Assert.False(Ctl(Of Button)(f, "BtnDelete").Enabled)

            Click(f, "BtnNew")
            Ctl(Of ComboBox)(f, "CmTypeLeave").SelectedValue = "161"
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("Amount")}, d.Messages)
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM BonusOrder WHERE EmployeeCode='1602'")))
        End Using
    End Sub
End Class
