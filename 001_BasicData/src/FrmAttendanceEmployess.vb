Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' Manual attendance: an employee's check-in and check-out per period for a day, stored as
''' processed attendance (AttendanceEmployessPeriod, TypeAtten 1) with the late and overtime
''' minutes worked out as FrmStatusLeaveMonths.SAVERECORD does for a converted day; AttenEmp,
''' LeaveMonthly and AttendensEmplDetails read the rows.
''' </summary>
Public Class FrmAttendanceEmployess
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Holds the employee's attendance rows for the grid; LoadAttendance clears and refills it.
    ''' </summary>
    Dim Tb As New DataTable

    Private Sub SetThisFormPermissions()
        Dim ClsPermission As New FilesManager.ClsPermissions
        ' New and Delete both depend on permission 54. There is no Edit, since saving a day's
        ' period replaces its rows.
        BtnNew.Enabled = ClsPermission.HasPermission(PermissionString, 54)
        BtnDelete.Enabled = ClsPermission.HasPermission(PermissionString, 54)
    End Sub

    Private Sub FrmAttendanceEmployess_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", If(currentLanguage = "ar-Sa", "EmployeeNameA", "EmployeeNameE"), "EmployeeCode", "Active", 0, CmbEmpName)
        ' Starts on EmployeeCodeR and loads that employee's history before permissions are
        ' applied.
        CmbEmpNo.Text = EmployeeCodeR
        LoadAttendance()
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
    End Sub

    Private Sub SetInputs(ByVal Enable As Boolean)
        ' DtDate and the two period groups open only in edit state; ShowPeriods then enables each
        ' group only if the day has that many periods.
        DtDate.Enabled = Enable
        GroupBox1.Enabled = Enable
        GroupBox2.Enabled = Enable
        CmbEmpNo.Enabled = Not Enable
        CmbEmpName.Enabled = Not Enable
        BtnBrowse.Enabled = Not Enable
    End Sub

    Private Sub BTNENABLEDTRUE()
        BtnSave.Enabled = False
        BtnUndo.Enabled = False
        BtnExit.Enabled = True
        SetInputs(False)
        SetThisFormPermissions()
        ' An archived year (FYear) disables New and Delete after the permissions have been
        ' applied.
        If FYear Then
            BtnNew.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub

    Private Sub LoadAttendance()
        ' Rows are ordered newest day first, then by period, then check-in (TypePeriod 0) before
        ' check-out (1); rows of every TypeAtten are listed.
        Dim Ad As New SqlDataAdapter("Select DateInsert,PeriodNo,TypePeriod,TimeInsert,FromTime,ToTime,Hourse,AveLeat,TypeAtten from AttendanceEmployessPeriod where EmployeeCode=@EmployeeCode order by DateInsert desc,PeriodNo,TypePeriod", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
    End Sub

    Function Periods() As DataTable
        ' The weekday is DATEPART(dw) of the date text, worked out by SQL Server under its
        ' DATEFIRST setting, and it must equal the DayID stored by FrmAttendance.
        Dim Ad As New SqlDataAdapter("Select PeriodNo,FromTime,ToTime from EmployessPeriod where EmployeeCode=@EmployeeCode and DayID=(Select datepart (dw, (@DayDate))) order by PeriodNo", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        Ad.SelectCommand.Parameters.AddWithValue("@DayDate", DtDate.Text)
        Periods = New DataTable
        Ad.Fill(Periods)
    End Function

    ''' <summary>Opens the day's periods (0, 1 or 2), with the scheduled times offered.</summary>
    Sub ShowPeriods()
        Dim P = Periods()
        Dim Pickers = {TimIn1, TimOut1, TimIn2, TimOut2}
        For Each R As DataRow In P.Rows
            ' PeriodNo 1 fills pickers 0 and 1 (TimIn1, TimOut1), and PeriodNo 2 fills pickers 2
            ' and 3; any other number is skipped.
            Dim N = CInt(R("PeriodNo")) - 1
            If N < 0 Or N > 1 Then Continue For
            Pickers(N * 2).Value = Today.Add(TimeSpan.Parse(R("FromTime").ToString()))
            Pickers(N * 2 + 1).Value = Today.Add(TimeSpan.Parse(R("ToTime").ToString()))
        Next
        ' Groups open only in edit state, according to how many periods the day has: one period
        ' opens the first group, and two open both.
        If BtnSave.Enabled Then
            GroupBox1.Enabled = P.Rows.Count >= 1
            GroupBox2.Enabled = P.Rows.Count >= 2
        End If
        ' The periods the day has are pre-ticked for saving; the user may untick one to save only
        ' the other.
        ChkPeriod1.Checked = P.Rows.Count >= 1
        ChkPeriod2.Checked = P.Rows.Count >= 2
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        ' An employee is required because the day's periods are looked up by CmbEmpNo.Text.
        If CmbEmpNo.Text = "" Then MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        BtnNew.Enabled = False
        BtnDelete.Enabled = False
        BtnExit.Enabled = False
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        SetInputs(True)
        ShowPeriods()
    End Sub

    Private Sub DtDate_ValueChanged(sender As Object, e As EventArgs) Handles DtDate.ValueChanged
        ' Changing the date while editing re-offers the new weekday's periods and times.
        If BtnSave.Enabled Then ShowPeriods()
    End Sub

    Private Sub BtnUndo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        BTNENABLEDTRUE()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If CmbEmpNo.Text = "" Then MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        If DtDate.Text = "" Then MessageBox.Show(Clsmain.GetMsg("EnterDate"), Clsmain.GetMsg("HeaderRepN")) : DtDate.Focus() : Exit Sub
        ' Count goes on to SAVERECORD; if the day has no periods, or no box is ticked, nothing is
        ' saved.
        Dim Count = Periods().Rows.Count
        If Count = 0 Or Not (ChkPeriod1.Checked Or ChkPeriod2.Checked) Then
            MessageBox.Show(Clsmain.GetMsg("PeriodIDno"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        End If
        If ChkPeriod1.Checked Then SAVERECORD(1, Count, Format(TimIn1.Value, "HH:mm:ss"), Format(TimOut1.Value, "HH:mm:ss"))
        ' Period 2 is saved only when the weekday has more than one period, even if its box is
        ' ticked.
        If ChkPeriod2.Checked And Count > 1 Then SAVERECORD(2, Count, Format(TimIn2.Value, "HH:mm:ss"), Format(TimOut2.Value, "HH:mm:ss"))
        LoadAttendance()
        BTNENABLEDTRUE()
        Beep()
    End Sub

    ''' <summary>
    ''' Only hours and minutes count: whole days and seconds are dropped, so a span of 1 day 2 h 5
    ''' min 30 s gives 125.
    ''' </summary>
    Private Shared Function Mins(ByVal T As TimeSpan) As Integer
        Return T.Hours * 60 + T.Minutes
    End Function

    ''' <summary>
    ''' One period's check-in (TypePeriod 0) and check-out (1) rows, by FrmStatusLeaveMonths.SAVERECORD's
    ''' arithmetic: the tolerances are the "One" pair when the weekday has one period, else the "Two"
    ''' pair, and only place a time when the period crosses midnight; Hourse is the minutes late
    ''' (over the MuLeat grace) or left early, AveLeat the overtime, the check-in's early minutes
    ''' carried into the check-out. Each row replaces the day's row of its period and type.
    ''' </summary>
    Sub SAVERECORD(ByVal PeriodNo As Integer, ByVal Count As Integer, ByVal TimeIn As String, ByVal TimeOut As String)
        ' PO and PC are hours, since they go to AddHours. They widen the period to the window from
        ' Start minus PO to Fin plus PC, and an entered time must fall inside it.
        Dim PO = Val(Clsmain.GetEnter2("SettingSystemHR", If(Count = 1, "OpenPeriodOne", "OpenPeriodTwo")).ToString())
        Dim PC = Val(Clsmain.GetEnter2("SettingSystemHR", If(Count = 1, "ClosePeriodOne", "ClosePeriodTwo")).ToString())
        Dim P As New DataTable
        Dim Ad As New SqlDataAdapter("Select FromTime,ToTime,MuLeat,FromTime24,ToTime24 from EmployessPeriod where EmployeeCode=@EmployeeCode and PeriodNo=@PeriodNo and DayID=(Select datepart (dw, (@DateDayIn)))", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        Ad.SelectCommand.Parameters.AddWithValue("@PeriodNo", PeriodNo)
        Ad.SelectCommand.Parameters.AddWithValue("@DateDayIn", DtDate.Text)
        Ad.Fill(P)
        ' If the schedule has no such period for that weekday, nothing is saved.
        If P.Rows.Count = 0 Then Exit Sub
        Dim From24 = Val(P.Rows(0)("FromTime24").ToString()), To24 = Val(P.Rows(0)("ToTime24").ToString())
        Dim MuLeat = Val(P.Rows(0)("MuLeat").ToString())
        Dim Day As Date = DtDate.Value.Date
        ' A negative FromTime24 puts the start on the previous day.
        Dim Start As Date = Day.AddDays(If(From24 < 0, -1, 0)).Add(TimeSpan.Parse(P.Rows(0)("FromTime").ToString()))
        ' A ToTime24 of 24 or more puts the end on the next day. For example, 22:00 to 06:00,
        ' stored as 22 and 30, gives Start 22:00 on the chosen day and Fin 06:00 the day after.
        Dim Fin As Date = Day.AddDays(If(To24 >= 24, 1, 0)).Add(TimeSpan.Parse(P.Rows(0)("ToTime").ToString()))
        Dim ST As Integer = 0, OV As Integer = 0
        For Type As Integer = 0 To 1
            Dim Entered = If(Type = 0, TimeIn, TimeOut)
            Dim T As Date = Day.Add(TimeSpan.Parse(Entered))
            ' Example with 22 to 30 and PC 2: a check-out entered as 06:00 falls before Start
            ' minus PO on the chosen day, so it is tried a day later, fits, and is used. A time
            ' that fits neither day skips this row entirely.
            If From24 - PO < 0 Or To24 + PC >= 24 Then
                Dim Alt = T.AddDays(If(From24 - PO < 0, -1, 1))
                If T < Start.AddHours(-PO) Or T > Fin.AddHours(PC) Then
                    If Alt >= Start.AddHours(-PO) And Alt <= Fin.AddHours(PC) Then T = Alt Else Continue For
                End If
            End If
            Dim MY As Integer
            If Type = 0 Then
                ' Late minutes are capped at the period's length and, once past the grace, kept in
                ' full. With an 08:00 start and MuLeat 15, 08:10 gives 0 and 08:20 gives 20.
                MY = If(T <= Start, 0, Mins(If(T >= Fin, Fin - Start, T - Start)))
                If MY <= MuLeat Then MY = 0
                ' ST tells the check-out whether the check-in came before the start (1, with OV as
                ' the early minutes) or after the end (2, with OV as the minutes past it).
                If T <= Start Then
                    OV = Mins(Start - T) : ST = 1
                ElseIf T >= Fin Then
                    OV = Mins(T - Fin) : ST = 2
                Else
                    OV = 0
                End If
            Else
                ' Counts the minutes left before the end, capped at the period's length; no grace
                ' applies on check-out.
                MY = If(T >= Fin, 0, Mins(If(T <= Start, Fin - Start, Fin - T)))
                If T >= Fin Then
                    ' After a check-in past the end (ST 2), the check-in's OV is taken off twice:
                    ' checking in 30 minutes past Fin and out 90 past gives 90 minus 30 minus 30,
                    ' which is 30.
                    OV = If(ST = 2, Mins(T - Fin) - OV - OV, Mins(T - Fin))
                ElseIf T <= Start Then
                    ' A check-out before the start counts as negative after an early check-in, and
                    ' as positive otherwise.
                    OV = If(ST = 1, -Mins(Start - T), Mins(Start - T))
                Else
                    OV = 0
                End If
            End If
            ' Each row is replaced in its own transaction: the delete and the insert commit or
            ' roll back together, so a failure leaves the earlier row in place.
            Using Cn As New SqlConnection(SqlConstring)
                Cn.Open()
                Dim Trans = Cn.BeginTransaction()
                Try
                    Dim Cmd As New SqlCommand("Delete from AttendanceEmployessPeriod where EmployeeCode=@EmployeeCode and PeriodNo=@PeriodNo and DateInsert=@DateInsert and TypePeriod=@TypePeriod", Cn, Trans)
                    Cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                    Cmd.Parameters.AddWithValue("@PeriodNo", PeriodNo)
                    Cmd.Parameters.AddWithValue("@DateInsert", DtDate.Text)
                    Cmd.Parameters.AddWithValue("@TypePeriod", Type)
                    Cmd.Parameters.AddWithValue("@FromTime", Format(Start, "HH:mm:ss"))
                    Cmd.Parameters.AddWithValue("@ToTime", Format(Fin, "HH:mm:ss"))
                    Cmd.Parameters.AddWithValue("@Hourse", MY)
                    ' DepartmentID is looked up from EmployeesDetails on each save, so the row
                    ' records the employee's department at the time of saving.
                    Cmd.Parameters.AddWithValue("@DepartmentID", Clsmain.GetEnter4("EmployeesDetails", "DepartmentID", "EmployeeCode", CmbEmpNo.Text).ToString())
                    ' TimeInsert keeps the time as entered, not the day-shifted T used in the
                    ' sums.
                    Cmd.Parameters.AddWithValue("@TimeInsert", Entered)
                    Cmd.Parameters.AddWithValue("@AveLeat", OV)
                    Cmd.ExecuteNonQuery()
                    ' Notes is left empty, and TypeAtten and MuLeat are both written as the
                    ' constant 1.
                    Cmd.CommandText = "INSERT INTO AttendanceEmployessPeriod (FromTime,ToTime,Hourse,EmployeeCode,PeriodNo,DepartmentID,Notes,DateInsert,TimeInsert,TypePeriod,TypeAtten,AveLeat,MuLeat) VALUES (@FromTime,@ToTime,@Hourse,@EmployeeCode,@PeriodNo,@DepartmentID,'',@DateInsert,@TimeInsert,@TypePeriod,1,@AveLeat,1)"
                    Cmd.ExecuteNonQuery()
                    Trans.Commit()
                Catch ex As Exception
                    Trans.Rollback()
                End Try
            End Using
        Next
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        If DataGridView1.CurrentRow Is Nothing Then MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        If MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        ' Deletes every row of the employee on the selected row's date, covering all periods and
        ' both types, not only the selected row.
        Using Cn As New SqlConnection(SqlConstring), Cmd As New SqlCommand("Delete from AttendanceEmployessPeriod where EmployeeCode=@EmployeeCode and DateInsert=@DateInsert", Cn)
            Cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Cmd.Parameters.AddWithValue("@DateInsert", DataGridView1.CurrentRow.Cells("DateInsert").Value.ToString())
            Cn.Open()
            Cmd.ExecuteNonQuery()
        End Using
        LoadAttendance()
    End Sub

    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        ' Keeps the name combo in step and reloads the employee's history.
        CmbEmpName.SelectedValue = CmbEmpNo.Text
        LoadAttendance()
    End Sub

    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        CmbEmpNo.Text = CmbEmpName.SelectedValue.ToString()
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        ' EmpS is set to "1" before the search dialog opens, and the choice comes back through
        ' EmployeeCodeR.
        EmpS = "1"
        Dim Frm As New FrmSearchEmployees
        Frm.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Shortcuts fire only while their buttons are enabled; Escape is ignored during entry
        ' because Exit is then disabled.
        If keyData = Keys.F2 AndAlso BtnNew.Enabled Then BtnNew.PerformClick()
        If keyData = Keys.F5 AndAlso BtnSave.Enabled Then BtnSave.PerformClick()
        If keyData = Keys.F6 AndAlso BtnUndo.Enabled Then BtnUndo.PerformClick()
        If keyData = Keys.F8 AndAlso BtnDelete.Enabled Then BtnDelete.PerformClick()
        If keyData = Keys.Escape AndAlso BtnExit.Enabled Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
