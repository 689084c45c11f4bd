Imports System.Data.SqlClient
Imports System.Globalization
Imports Classes

''' <summary>
''' Attendance/departure display: the attendance-only companion of FrmReportSumAttendance. Per
''' employee and day of the range: the day's state as AttenEmp gives it (shown as the monthly
''' grid of FrmStatusLeaveMonths shows it), the check-in and check-out times of each period
''' (AttendanceEmployessPeriod.TimeInsert), and the late and overtime minutes.
''' </summary>
Public Class FrmReportSumAttendanceOnly
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Holds the table from the last load. A DataSet with no tables means nothing has been loaded
    ''' yet, which is what the print handler checks.
    ''' </summary>
    Dim Tb As New DataSet

    Private Sub FrmReportSumAttendanceOnly_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillFilters(CmbBranchName, CmbJobDepartment, CmbEmpNo, CmbEmpName)
        ' Overwrites the [All] choice that FillFilters made with the code in EmployeeCodeR. This
        ' form's double-click also writes that variable.
        CmbEmpNo.Text = EmployeeCodeR
        ' While Fyear is set, printing stays off, and the F4 shortcut checks the same Enabled
        ' flag.
        If Fyear Then BtnPrint.Enabled = False
    End Sub

    ''' <summary>The branch, department and employee filters, each with [All] (value 0) first.</summary>
    Friend Shared Sub FillFilters(ByVal Branch As ComboBox, ByVal Dep As ComboBox, ByVal EmpNo As ComboBox, ByVal EmpName As ComboBox)
        ' A shared method cannot reach the form's Clsmain field, so it makes its own helper
        ' instance.
        Dim Clsmain As New ClsClasses
        ' The suffix picks between the A and E columns: DepartmentNameA/E and EmployeeNameA/E.
        Dim L = If(currentLanguage = "ar-Sa", "A", "E")
        Clsmain.filldataset(Branch, New DataSet, "SELECT BWCode,BWBrWaName FROM BranchsAndWarehouse where BWType=0", "1")
        Clsmain.filldataset(Dep, New DataSet, "SELECT DepartmentID,DepartmentName" & L & " FROM Departments", "1")
        Clsmain.filldataset(EmpNo, New DataSet, "SELECT EmployeeCode,EmployeeCode FROM ViewEmployessStatus where Active=0", "1")
        Clsmain.filldataset(EmpName, New DataSet, "SELECT EmployeeCode,EmployeeName" & L & " FROM ViewEmployessStatus where Active=0", "1")
        ' Selecting index 0 starts every filter on its first entry. For CmbEmpNo, this also raises
        ' SelectedIndexChanged, which moves the name combo along with it.
        For Each C In {Branch, Dep, EmpNo, EmpName}
            C.SelectedIndex = 0
        Next
    End Sub

    ''' <summary>
    ''' One row per employee of the filters and day of the range: Status "/" present, "X" absent,
    ''' "@" holiday or weekly day off, "#" leave; In/Ou the check-in/out of periods 1 and 2; Late
    ''' (Hourse) and OverTime (AveLeat) in minutes.
    ''' </summary>
    Friend Shared Function DayRows(ByVal Branch As Integer, ByVal Dep As Integer, ByVal Emp As String, ByVal DFrom As Date, ByVal DTo As Date) As DataTable
        Dim Emps As New DataTable
        ' Whichever language is active, the name comes back under the alias EmployeeNameA, so the
        ' grid and the report always bind to one column name. A 0 or "" filter value switches that
        ' filter off.
        Dim Ad As New SqlDataAdapter("Select EmployeeCode," & If(currentLanguage = "ar-Sa", "EmployeeNameA", "EmployeeNameE") & " as EmployeeNameA from ViewEmployees where (@B=0 or BranchID=@B) and (@D=0 or DepartmentID=@D) and (@E='' or EmployeeCode=@E) order by EmployeeCode", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@B", Branch)
        Ad.SelectCommand.Parameters.AddWithValue("@D", Dep)
        Ad.SelectCommand.Parameters.AddWithValue("@E", Emp)
        Ad.Fill(Emps)
        ' The table name AttendensEmpl is the name the print handler passes to SetvaluesForReport.
        Dim Tb As New DataTable("AttendensEmpl")
        For Each C In {"EmployeeCode", "EmployeeNameA", "DateInsert", "Status", "In1", "Ou1", "In2", "Ou2", "Late", "OverTime"}
            ' Late and OverTime are Double so they sort and sum as numbers. The time and status
            ' columns stay as text.
            Tb.Columns.Add(C, If(C = "Late" Or C = "OverTime", GetType(Double), GetType(String)))
        Next
        ' Max over the day's rows picks the one TimeInsert that has the given PeriodNo and
        ' TypePeriod, or NULL if there is none. The pairs (1,0) and (1,1) become In1 and Ou1;
        ' (2,0) and (2,1) become In2 and Ou2.
        Dim T As String = "Max(case when PeriodNo={0} and TypePeriod={1} then TimeInsert end)"
        ' The query aggregates without GROUP BY, so it returns exactly one row even on a day with
        ' no punches. In that case the times come back NULL and the isnull sums come back 0.
        Using Cn As New SqlConnection(SqlConstring), Cmd As New SqlCommand("Select dbo.AttenEmp(@E,@D)," & String.Format(T, 1, 0) & "," & String.Format(T, 1, 1) & "," & String.Format(T, 2, 0) & "," & String.Format(T, 2, 1) &
                                                                           ",isnull(Sum(Hourse),0),isnull(Sum(AveLeat),0) from AttendanceEmployessPeriod where EmployeeCode=@E and DateInsert=@D", Cn)
            ' The connection is opened once and the command is reused for every employee-day. Only
            ' the two parameter values change inside the loops.
            Cn.Open()
            Cmd.Parameters.Add("@E", SqlDbType.NVarChar, 50)
            Cmd.Parameters.Add("@D", SqlDbType.NVarChar, 20)
            For Each E As DataRow In Emps.Rows
                ' The loop is inclusive of both ends. For example, a range from the 1st to the 3rd
                ' has TotalDays 2, so Dy runs 0, 1, 2 and makes three rows. The result has one
                ' row, and one query, per employee per day.
                For Dy As Integer = 0 To CInt((DTo.Date - DFrom.Date).TotalDays)
                    Cmd.Parameters("@E").Value = E("EmployeeCode")
                    ' InvariantCulture keeps the format as yyyy/MM/dd with Gregorian digits, even
                    ' when the thread culture is ar-SA, whose default calendar differs. The same
                    ' string becomes the row's DateInsert.
                    Cmd.Parameters("@D").Value = DFrom.Date.AddDays(Dy).ToString("yyyy/MM/dd", CultureInfo.InvariantCulture)
                    Using R = Cmd.ExecuteReader()
                        R.Read()
                        ' AttenEmp's value is capped at 4 and shifted by one to index "!/X@#". For
                        ' example, 2 gives "X", 3 gives "@", and 7 is capped to 4 and gives "#". A
                        ' NULL result becomes "", which Val reads as 0, giving "!".
                        Tb.Rows.Add(E("EmployeeCode"), E("EmployeeNameA"), Cmd.Parameters("@D").Value, Mid("!/X@#", Math.Min(CInt(Val(R(0).ToString())), 4) + 1, 1),
                                    R(1).ToString(), R(2).ToString(), R(3).ToString(), R(4).ToString(), Val(R(5).ToString()), Val(R(6).ToString()))
                    End Using
                Next
            Next
        End Using
        Return Tb
    End Function

    Sub LoadData()
        ' A start date after the end date shows a message, moves focus back to DTFrom, and runs no
        ' query.
        If DTFrom.Value.Date > DTTo.Value.Date Then MessageBox.Show(Clsmain.GetMsg("DataMin"), Clsmain.GetMsg("HeaderRepN")) : DTFrom.Focus() : Exit Sub
        ' A new DataSet on each load guarantees that Tables(0), and the table the print handler
        ' uses, is this run's table.
        Tb = New DataSet
        ' Val turns the [All] entries' value 0 into "no filter". Employee index 0 or -1 sends "",
        ' which DayRows treats the same way.
        Tb.Tables.Add(DayRows(Val(CmbBranchName.SelectedValue), Val(CmbJobDepartment.SelectedValue), If(CmbEmpNo.SelectedIndex <= 0, "", CmbEmpNo.Text), DTFrom.Value, DTTo.Value))
        DataGridView2.DataSource = Tb.Tables(0)
    End Sub

    Private Sub BtnDetails_Click(sender As Object, e As EventArgs) Handles BtnDetails.Click
        LoadData()
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        Try
            ' Printing without an earlier load runs one. If that load stopped at the date check,
            ' there is still no table, and the next line exits.
            If Tb.Tables.Count = 0 Then LoadData()
            If Tb.Tables.Count = 0 Then Exit Sub
            Dim Report As New Reports.ClsReport
            Report.SetvaluesForReport("", Tb, Application.StartupPath & "\RbtRepoertAttendanceArb.rpt", "AttendensEmpl")
            Dim FRM As New Reports.FrmMainReport
            ' The caption passed to the report combines the chosen branch, department, employee
            ' and date range, followed by GetEnter4's lookup in UsersData for the logged-in
            ' UserLoginID.
            FRM.GetValue3(3, CmbBranchName.Text & ", " & CmbJobDepartment.Text & ", " & CmbEmpName.Text & ": " & DTFrom.Text & " - " & DTTo.Text, Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserLoginID))
            FRM.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        ' Uses SelectedIndexChanged rather than SelectionChangeCommitted so that changes made from
        ' code also update the name combo, including FillFilters' index 0 and the Text set at
        ' load. When SelectedValue is Nothing, 0 is used.
        CmbEmpName.SelectedValue = If(CmbEmpNo.SelectedValue, 0)
    End Sub

    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        ' Setting CmbEmpNo's value raises its SelectedIndexChanged, which writes the same value
        ' back here and so ends without a loop.
        CmbEmpNo.SelectedValue = CmbEmpName.SelectedValue
    End Sub

    Private Sub DataGridView2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        If DataGridView2.CurrentRow Is Nothing Then Exit Sub
        ' The row's employee is handed on through EmployeeCodeR before the next form is created.
        EmployeeCodeR = DataGridView2.CurrentRow.Cells("EmployeeCode").Value.ToString
        Dim Frm As New FrmReportAttendanceAutomated()
        Frm.MdiParent = Me.MdiParent
        ' The range is copied as text before Show, so it is already in place when the new form's
        ' Load runs.
        Frm.DtOrderFrom.Text = DTFrom.Text
        Frm.DtOrderTo.Text = DTTo.Text
        Frm.Show()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' F4 prints only when the button is enabled, which keeps the Fyear lock on the shortcut
        ' too.
        If keyData = Keys.F4 AndAlso BtnPrint.Enabled Then BtnPrint.PerformClick()
        ' F7 reloads and does not consume the key. Escape closes the form and returns True.
        If keyData = Keys.F7 Then LoadData()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
