Imports Classes
Imports BasicData

''' <summary>
''' The monthly leave map's transfer of a day into attendance, with the check-in/out tolerances of the
''' settings (OpenPeriodOne/Two, ClosePeriodOne/Two).
''' </summary>
Public Class StatusLeaveMonthsPeriodTests
    Private Shared Function C(Of T As Control)(F As Form, Name As String) As T
        Return CType(F.Controls.Find(Name, True)(0), T)
    End Function

    <Fact>
    Public Sub AOnePeriodDayTakesTheOnePeriodTolerance()
        TestDb.Use()
        TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeeNameE,BranchID,HireDate,GenderID,DepartmentID,Status) VALUES ('2161',N'موظف 2161','Employee 2161',1,'2022/01/01',1,'1',1)")
        ' Monday (datepart dw 2): one period, 01:00 to 09:00.
        TestDb.Scalar("INSERT INTO EmployessPeriod (EmployeeCode,PeriodNo,DayID,FromTime,ToTime,FromTime24,ToTime24,MuLeat) VALUES ('2161',1,2,@p0,@p1,1,9,0)", "01:00:00", "09:00:00")
        ' Two hours' tolerance before a one-period day, none before a two-period day.
        TestDb.Scalar("UPDATE SettingSystemHR SET OpenPeriodOne=2, OpenPeriodTwo=0")
        Try
            Using d As New Dialogs(), f As New FrmStatusLeaveMonths
                f.Show() : Dialogs.Pump()
                C(Of DateTimePicker)(f, "DtOrder").Text = "2025/03"
                C(Of Button)(f, "BtnDetails").PerformClick() : Dialogs.Pump(50)
                Dim Grid = C(Of DataGridView)(f, "DGData")
                Dim Row = Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("EmployeeCode").Value.ToString = "2161")
                Grid.CurrentCell = Row.Cells("Day10")
                Grid.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Row.Cells("Day10").ColumnIndex, Row.Index)})
                ' The employee came at 23:30 the evening before: within the two hours, so 90 minutes early, not late.
                d.OnModal = Sub(m)
                                C(Of DateTimePicker)(m, "TimLeaveStart1").Value = New Date(2025, 3, 10, 23, 30, 0)
                                C(Of Button)(m, "BtnSave").PerformClick()
                            End Sub
                Grid.ContextMenuStrip.Items("TransferFromAsentToPersnt").PerformClick()
                Dialogs.Pump()
            End Using
            Assert.Equal("23:30:00 0 90", TestDb.Scalar("SELECT TimeInsert + ' ' + CAST(Hourse AS nvarchar(20)) + ' ' + CAST(AveLeat AS nvarchar(20)) FROM AttendanceEmployessPeriod WHERE EmployeeCode='2161' AND DateInsert='2025/03/10' AND PeriodNo=1 AND TypePeriod=0"))
        Finally
            TestDb.Scalar("UPDATE SettingSystemHR SET OpenPeriodOne=2, OpenPeriodTwo=2")
        End Try
    End Sub
End Class
