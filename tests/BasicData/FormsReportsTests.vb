Imports Classes
Imports BasicData
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' The request forms (transfer, leave, loan, exit) and the report screens of issue 18, driven
''' through their own controls: the rows they write, list and print.
''' </summary>
Public Class FormsReportsTests
    Private ReadOnly Cls As New ClsClasses

    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        Return CType(F.Controls.Find(Name, True)(0), T)
    End Function

    Private Sub Click(F As Form, Name As String)
        Ctl(Of Button)(F, Name).PerformClick()
        Dialogs.Pump(50)
    End Sub

    Private Sub Use()
        TestDb.Use()
        Call New ClsBasicData().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, "False", "en-Us", TestDb.FinancialID)
        Call New Reports.ClsReport().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, TestDb.FinancialID, "False", "Main")
    End Sub

    ''' <summary>An active employee of branch 1, hired on the given date.</summary>
    Private Sub Emp(Code As String, Optional Hire As String = "2020/01/01")
        TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeeNameE,BranchID,HireDate,DOBGR,GenderID,Nationality,ReligionID,Status,Manager,SocialInsurance) VALUES (@p0,@p1,@p2,1,@p3,'1990/06/15',1,1,1,1,'0',@p4)", Code, "موظف " & Code, "Employee " & Code, Hire, "S" & Code)
    End Sub

    ''' <summary>Clicks the print button answering the print question No; returns the report shown.</summary>
    Private Function Print(F As Form) As ReportDocument
        Using d As New Dialogs(DialogResult.No)
            Click(F, "BtnPrint")
            Dialogs.Pump()
        End Using
        Dim Report = Application.OpenForms.OfType(Of Reports.FrmMainReport).Single()
        Dim Rpt = CType(Ctl(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(Report, "CrystalReportViewer1").ReportSource, ReportDocument)
        Report.Close()
        Return Rpt
    End Function

    Private Function Param(Rpt As ReportDocument, Name As String) As Object
        Return CType(Rpt.DataDefinition.ParameterFields(Name).CurrentValues(0), ParameterDiscreteValue).Value
    End Function

    Private Function Grid(F As Form) As List(Of DataGridViewRow)
        Return Ctl(Of DataGridView)(F, "DataGridView1").Rows.Cast(Of DataGridViewRow).ToList
    End Function

    ''' <summary>Picks the employee and the dates of a report screen and finds.</summary>
    Private Sub Find(F As Form, Code As String, DFrom As String, DTo As String)
        Ctl(Of ComboBox)(F, "CmbEmpNo").SelectedValue = Code
        Ctl(Of DateTimePicker)(F, "DtFrom").Text = DFrom
        If DTo <> "" Then Ctl(Of DateTimePicker)(F, "DtTo").Text = DTo
        Click(F, "BtnFind")
    End Sub

    <Fact>
    Public Sub LeaveReportListsTheEmployeesOrdersOfTheTypeAndPeriodAndOpensOne()
        Use()
        Emp("1801")
        TestDb.Scalar("INSERT INTO LeaveOrder (LeaveOrderNo,EmployeeCode,LeaveOrderDate,TypeLeaveID,LeaveStart,LeaveEnd,LeaveDone,CountDayLeave) VALUES (1801,'1801','2025/02/10',1,'2025/03/02','2025/03/06',1,5),(1802,'1801','2025/04/10',2,'2025/05/02','2025/05/03',0,2),(1803,'1801','2024/12/01',1,'2024/12/10','2024/12/11',1,2)")
        Using f As New FrmReportLeave
            f.Show() : Dialogs.Pump()
            Find(f, "1801", "2025/01/01", "2025/12/31")
            Assert.Equal({"1801", "1802"}, Grid(f).Select(Function(r) r.Cells("LeaveOrderNo").Value.ToString))
            Ctl(Of ComboBox)(f, "CmbTypeLeave").SelectedValue = "2"
            Click(f, "BtnFind")
            Dim Row = Assert.Single(Grid(f))
            Assert.Equal("Sick leave", Row.Cells("LeaveTypeNameEn").Value)
            Assert.Equal(1802, CInt(Assert.Single(Print(f).DataSource.Tables("ViewLeave").Rows.Cast(Of DataRow))("LeaveOrderNo")))
            ' A double-click opens the order in the leave screen.
            Dim g = Ctl(Of DataGridView)(f, "DataGridView1")
            g.CurrentCell = Row.Cells("LeaveOrderNo")
            GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, Row.Index)})
            Dialogs.Pump()
            Using o = Application.OpenForms.OfType(Of FrmLeaveOrder).Single()
                Assert.Equal("1802", Ctl(Of TextBox)(o, "TxtOrderNo").Text)
            End Using
        End Using
    End Sub
End Class
