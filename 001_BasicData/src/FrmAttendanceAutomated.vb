Imports Classes

''' <summary>
''' Automated attendance processing: the imported punches (AttendanceEmployessAutomated) of the
''' employees of the filters, in the date range, become processed attendance through
''' Clsmain.SAVERECORDAFTERSAVE; then the result per employee and day is shown, as the
''' attendance/departure display shows it.
''' </summary>
Public Class FrmAttendanceAutomated
    Dim Clsmain As New ClsClasses

    Private Sub FrmAttendanceAutomated_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FrmReportSumAttendanceOnly.FillFilters(CmbBranchName, CmbJobDepartment, CmbEmpNo, CmbEmpName)
        CmbEmpNo.Text = EmployeeCodeR
        If FYear Then BtnSave.Enabled = False
    End Sub

    ''' <summary>
    ''' SAVERECORDAFTERSAVE takes the filter as SQL text on EmployeesDetails, so it gets only
    ''' numbers: the branch, the department and the chosen employee's EmployeeID.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If DTFrom.Value.Date > DTTo.Value.Date Then MessageBox.Show(Clsmain.GetMsg("DataMin"), Clsmain.GetMsg("HeaderRepN")) : DTFrom.Focus() : Exit Sub
        Dim SqlIn As String = ""
        If Val(CmbBranchName.SelectedValue) <> 0 Then SqlIn &= " and BranchID=" & CInt(Val(CmbBranchName.SelectedValue))
        If Val(CmbJobDepartment.SelectedValue) <> 0 Then SqlIn &= " and DepartmentID=" & CInt(Val(CmbJobDepartment.SelectedValue))
        If CmbEmpNo.SelectedIndex > 0 Then SqlIn &= " and EmployeeID=" & CInt(Val(Clsmain.GetEnter4("EmployeesDetails", "EmployeeID", "EmployeeCode", CmbEmpNo.Text).ToString()))
        Cursor = Cursors.WaitCursor
        Clsmain.SAVERECORDAFTERSAVE(SqlIn, DTFrom.Text, DTTo.Text)
        DataGridView1.DataSource = FrmReportSumAttendanceOnly.DayRows(Val(CmbBranchName.SelectedValue), Val(CmbJobDepartment.SelectedValue), If(CmbEmpNo.SelectedIndex <= 0, "", CmbEmpNo.Text), DTFrom.Value, DTTo.Value)
        Cursor = Cursors.Default
    End Sub

    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        CmbEmpName.SelectedValue = If(CmbEmpNo.SelectedValue, 0)
    End Sub

    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        CmbEmpNo.SelectedValue = CmbEmpName.SelectedValue
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F5 AndAlso BtnSave.Enabled Then BtnSave.PerformClick()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
