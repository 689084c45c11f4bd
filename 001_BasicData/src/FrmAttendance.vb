Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' Work-shift/period settings: each employee's weekly schedule in EmployessPeriod, one or two
''' periods a weekday (DayID as DATEPART(dw), Sunday=1, from LeaveDays), as GetAttandancePriod,
''' FrmEnterAttendNormal and AttendensEmplDetails read it. The check-in/out tolerances stay on the
''' options screen.
''' </summary>
Public Class FrmAttendance
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Shared by LoadPeriods, which clears and refills it for the chosen employee, and by
    ''' BtnNew_Click, which copies AveAbsen from its first row.
    ''' </summary>
    Dim Tb As New DataTable

    ''' <summary>
    ''' New, Edit and Delete all depend on permission 53 of PermissionString, which must be loaded
    ''' before this runs.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim ClsPermission As New FilesManager.ClsPermissions
        BtnNew.Enabled = ClsPermission.HasPermission(PermissionString, 53)
        BtnEdit.Enabled = ClsPermission.HasPermission(PermissionString, 53)
        BtnDelete.Enabled = ClsPermission.HasPermission(PermissionString, 53)
    End Sub

    Private Sub FrmAttendance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only employees with Active=0 appear in the two combos; both are keyed by EmployeeCode,
        ' so either one can select the other.
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", If(currentLanguage = "ar-Sa", "EmployeeNameA", "EmployeeNameE"), "EmployeeCode", "Active", 0, CmbEmpName)
        Dim Days As New DataTable
        ' DayValue is what EmployessPeriod stores as DayID, so the day combo's SelectedValue goes
        ' straight into the save.
        Call New SqlDataAdapter("SELECT DayValue," & If(currentLanguage = "ar-Sa", "DayNameA", "DayNameE") & " as DayName FROM LeaveDays order by DayValue", SqlConstring).Fill(Days)
        CmbDay.DataSource = Days
        CmbDay.DisplayMember = "DayName"
        CmbDay.ValueMember = "DayValue"
        CmbPeriod.Items.AddRange({1, 2})
        ' Starts on the employee last picked elsewhere (EmployeeCodeR); LoadPeriods is then called
        ' directly for that code.
        CmbEmpNo.Text = EmployeeCodeR
        LoadPeriods()
        ' PermissionString is read for this user and branch before BTNENABLEDTRUE, which applies
        ' it.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
    End Sub

    ''' <summary>
    ''' The edit inputs and the employee selectors are never enabled together, so the employee whose
    ''' code the save uses cannot change during an edit.
    ''' </summary>
    Private Sub SetInputs(ByVal Enable As Boolean)
        For Each C As Control In {CmbDay, CmbPeriod, TimFrom, TimTo, TxtMuLeat, TxtAveAbsen}
            C.Enabled = Enable
        Next
        CmbEmpNo.Enabled = Not Enable
        CmbEmpName.Enabled = Not Enable
        BtnBrowse.Enabled = Not Enable
    End Sub

    ''' <summary>
    ''' Returns to browse state; ArchiveFiles runs after the permissions so that an archived year
    ''' (FYear) overrides them.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnSave.Enabled = False
        BtnUndo.Enabled = False
        BtnExit.Enabled = True
        SetInputs(False)
        SetThisFormPermissions()
        ArchiveFiles()
    End Sub

    Private Sub BtnEnableFalse()
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnDelete.Enabled = False
        BtnExit.Enabled = False
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        SetInputs(True)
    End Sub

    Public Sub ArchiveFiles()
        If FYear Then
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The left join keeps a period whose DayID has no LeaveDays row, showing it with an empty day
    ''' name. TxtID is cleared so no stale row stays chosen for edit or delete.
    ''' </summary>
    Private Sub LoadPeriods()
        Dim Ad As New SqlDataAdapter("Select p.ID,d." & If(currentLanguage = "ar-Sa", "DayNameA", "DayNameE") & " as DayName,p.DayID,p.PeriodNo,p.FromTime,p.ToTime,p.MuLeat,p.AveAbsen from EmployessPeriod p left join LeaveDays d on d.DayValue=p.DayID where p.EmployeeCode=@EmployeeCode order by p.DayID,p.PeriodNo", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        ' Clearing the same table rather than making a new one keeps both the grid and
        ' BtnNew_Click pointing at it.
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
        TxtID.Text = ""
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        TxtID.Text = ""
        CmbDay.SelectedIndex = 0
        CmbPeriod.SelectedIndex = 0
        ' New periods default to 08:00 to 16:00 with a MuLeat of 0.
        TimFrom.Value = Today.AddHours(8)
        TimTo.Value = Today.AddHours(16)
        TxtMuLeat.Text = "0"
        ' AveAbsen is one value per employee, so it is taken from the first loaded row, or set to
        ' 1 when the employee has no periods yet.
        TxtAveAbsen.Text = If(Tb.Rows.Count = 0, "1", Tb.Rows(0)("AveAbsen").ToString())
        BtnEnableFalse()
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        ' Edit needs a row picked in the grid, because the pick is what fills TxtID.
        If TxtID.Text = "" Then MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        BtnEnableFalse()
    End Sub

    Private Sub BtnUndo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        BTNENABLEDTRUE()
    End Sub

    Function Validations() As Boolean
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN")) : Return False
        End If
        ' Equal times are rejected as an empty period, but a To time earlier than the From time
        ' passes, since the save treats it as running past midnight.
        If CmbPeriod.SelectedIndex < 0 Or CmbDay.SelectedIndex < 0 Or TimFrom.Value.TimeOfDay = TimTo.Value.TimeOfDay Then
            MessageBox.Show(Clsmain.GetMsg("PeriodIDno"), Clsmain.GetMsg("HeaderRepN")) : TimTo.Focus() : Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Replaces the row being edited and any other row of the same employee, period and weekday
    ''' (GetAttandancePriod reads only the first), then gives all the employee's rows the same
    ''' AveAbsen, since FrmStatusLeaveMonths reads only the first. The *24 columns are the hours
    ''' of the day; a period ending at or before its start ends the next day (24 or more).
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If Validations() = False Then Exit Sub
        ' Hours become decimals: 22:30 gives 22.5, and seconds are ignored.
        Dim From24 As Double = TimFrom.Value.Hour + TimFrom.Value.Minute / 60
        Dim To24 As Double = TimTo.Value.Hour + TimTo.Value.Minute / 60
        ' For example, 22:00 to 06:00 gives From24 22 and To24 30.
        If TimTo.Value.TimeOfDay <= TimFrom.Value.TimeOfDay Then To24 += 24
        Try
            Using Cn As New SqlConnection(SqlConstring)
                Cn.Open()
                Dim Cmd As New SqlCommand("Delete from EmployessPeriod where ID=@ID or (EmployeeCode=@EmployeeCode and PeriodNo=@PeriodNo and DayID=@DayID)", Cn)
                ' For a new row TxtID is empty, so Val gives 0 for @ID.
                Cmd.Parameters.AddWithValue("@ID", Val(TxtID.Text))
                Cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                Cmd.Parameters.AddWithValue("@PeriodNo", CInt(CmbPeriod.Text))
                Cmd.Parameters.AddWithValue("@DayID", CInt(CmbDay.SelectedValue))
                ' All parameters are added now because the insert and update below reuse this
                ' command; a statement ignores parameters it does not name.
                Cmd.Parameters.AddWithValue("@FromTime", Format(TimFrom.Value, "HH:mm:ss"))
                Cmd.Parameters.AddWithValue("@ToTime", Format(TimTo.Value, "HH:mm:ss"))
                Cmd.Parameters.AddWithValue("@FromTime24", From24)
                Cmd.Parameters.AddWithValue("@ToTime24", To24)
                ' MuLeat is stored as whole minutes; CInt rounds a fractional entry.
                Cmd.Parameters.AddWithValue("@MuLeat", CInt(Val(TxtMuLeat.Text)))
                Cmd.Parameters.AddWithValue("@AveAbsen", Val(TxtAveAbsen.Text))
                Cmd.ExecuteNonQuery()
                Cmd.CommandText = "Insert into EmployessPeriod (EmployeeCode,PeriodNo,DayID,FromTime,ToTime,FromTime24,ToTime24,MuLeat,AveAbsen) Values (@EmployeeCode,@PeriodNo,@DayID,@FromTime,@ToTime,@FromTime24,@ToTime24,@MuLeat,@AveAbsen)"
                Cmd.ExecuteNonQuery()
                ' Runs after the insert so that the new row is included.
                Cmd.CommandText = "Update EmployessPeriod set AveAbsen=@AveAbsen where EmployeeCode=@EmployeeCode"
                Cmd.ExecuteNonQuery()
            End Using
            LoadPeriods()
            BTNENABLEDTRUE()
            Beep()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        If TxtID.Text = "" Then MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        If MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        ' Deletes only the selected ID; the employee's remaining rows keep their shared AveAbsen.
        Using Cn As New SqlConnection(SqlConstring), Cmd As New SqlCommand("Delete from EmployessPeriod where ID=@ID", Cn)
            Cmd.Parameters.AddWithValue("@ID", Val(TxtID.Text))
            Cn.Open()
            Cmd.ExecuteNonQuery()
        End Using
        LoadPeriods()
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Ignored while editing (Save enabled), so a grid click cannot overwrite unsaved inputs.
        If DataGridView1.CurrentRow Is Nothing Or BtnSave.Enabled Then Exit Sub
        Dim R = DataGridView1.CurrentRow
        TxtID.Text = R.Cells("ID").Value.ToString()
        CmbDay.SelectedValue = R.Cells("DayID").Value
        CmbPeriod.Text = R.Cells("PeriodNo").Value.ToString()
        ' FromTime and ToTime were saved as HH:mm:ss text, which TimeSpan.Parse reads back onto
        ' today's date.
        TimFrom.Value = Today.Add(TimeSpan.Parse(R.Cells("FromTime").Value.ToString()))
        TimTo.Value = Today.Add(TimeSpan.Parse(R.Cells("ToTime").Value.ToString()))
        TxtMuLeat.Text = R.Cells("MuLeat").Value.ToString()
        TxtAveAbsen.Text = R.Cells("AveAbsen").Value.ToString()
    End Sub

    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        ' Keeps the name combo on the same employee and reloads that employee's periods.
        CmbEmpName.SelectedValue = CmbEmpNo.Text
        LoadPeriods()
    End Sub

    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        CmbEmpNo.Text = CmbEmpName.SelectedValue.ToString()
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        ' EmpS is set to "1" before the search dialog opens, and the picked code is read back from
        ' EmployeeCodeR after it closes.
        EmpS = "1"
        Dim Frm As New FrmSearchEmployees
        Frm.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Each shortcut fires only while its button is enabled, so permissions, the archive lock
        ' and the edit state apply to keys too. Escape cannot close the form during an edit
        ' because Exit is then disabled.
        If keyData = Keys.F2 AndAlso BtnNew.Enabled Then BtnNew.PerformClick()
        If keyData = Keys.F3 AndAlso BtnEdit.Enabled Then BtnEdit.PerformClick()
        If keyData = Keys.F5 AndAlso BtnSave.Enabled Then BtnSave.PerformClick()
        If keyData = Keys.F6 AndAlso BtnUndo.Enabled Then BtnUndo.PerformClick()
        If keyData = Keys.F8 AndAlso BtnDelete.Enabled Then BtnDelete.PerformClick()
        If keyData = Keys.Escape AndAlso BtnExit.Enabled Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
