Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' Report of the leave orders, by employee, leave type and order date; a double-click opens the order.
''' </summary>
Public Class FrmReportLeave
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' The table is kept and cleared before each fill, so the grid stays bound to it.
    ''' </summary>
    Dim Tb As New DataTable

    Private Sub FrmReportLeave_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Ds As New DataSet, Ds2 As New DataSet, Ds3 As New DataSet
        Clsmain.filldataset(CmbEmpNo, Ds, "SELECT EmployeeCode,EmployeeCode FROM ViewEmployessStatus", "1")
        If currentLanguage = "ar-Sa" Then
            Clsmain.filldataset(CmbEmpName, Ds2, "SELECT EmployeeCode,EmployeeNameA FROM ViewEmployessStatus", "1")
            ' The leave-type combo carries LeaveTypeID as its value, which GetCommand sends as
            ' @TypeLeaveID.
            Clsmain.filldataset(CmbTypeLeave, Ds3, "SELECT LeaveTypeID,LeaveTypeNameAr FROM LeaveType", "1")
        Else
            Clsmain.filldataset(CmbEmpName, Ds2, "SELECT EmployeeCode,EmployeeNameE FROM ViewEmployessStatus", "1")
            Clsmain.filldataset(CmbTypeLeave, Ds3, "SELECT LeaveTypeID,LeaveTypeNameEn FROM LeaveType", "1")
        End If
        ' The From date starts on the first of January of the current year. DtTo is left as it is.
        DtFrom.Text = Format(Now, "yyyy") & "/01/01"
    End Sub

    ''' <summary>
    ''' The chosen employee ("" for all), leave type (0 for all) and order dates go in as parameters.
    ''' </summary>
    Function GetCommand() As SqlDataAdapter
        ' The dates filter on LeaveOrderDate only. A leave ordered in one month but taken in the
        ' next is found under the month it was ordered, whatever LeaveStart and LeaveEnd are.
        Dim Ad As New SqlDataAdapter("Select LeaveOrderNo,LeaveOrderDate,EmployeeCode,EmployeeNameA,EmployeeNameE,TypeLeaveID,LeaveTypeNameAr,LeaveTypeNameEn,LeaveStart,LeaveEnd,CountDayLeave,LeaveDone from ViewLeave where (@EmployeeCode='' or EmployeeCode=@EmployeeCode) and (@TypeLeaveID=0 or TypeLeaveID=@TypeLeaveID) and LeaveOrderDate>=@DF and LeaveOrderDate<=@DT order by LeaveOrderNo", SqlConstring)
        ' Index 0 or no selection sends "", which matches every employee.
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", If(CmbEmpNo.SelectedIndex <= 0, "", CmbEmpNo.Text))
        ' Val(SelectedValue & "") gives 0 for a missing value, which the query reads as all leave
        ' types.
        Ad.SelectCommand.Parameters.AddWithValue("@TypeLeaveID", If(CmbTypeLeave.SelectedIndex <= 0, 0, Val(CmbTypeLeave.SelectedValue & "")))
        Ad.SelectCommand.Parameters.AddWithValue("@DF", DtFrom.Text)
        Ad.SelectCommand.Parameters.AddWithValue("@DT", DtTo.Text)
        Return Ad
    End Function

    Sub LoadData()
        Try
            Tb.Clear()
            ' A new adapter on each call, so changed filters take effect without reopening the
            ' form.
            GetCommand().Fill(Tb)
            DataGridView1.DataSource = Tb
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnFind_Click(sender As Object, e As EventArgs) Handles BtnFind.Click
        LoadData()
    End Sub

    ''' <summary>
    ''' Prints the rows found on the leave orders' own list report (FrmLeaveOrder prints ViewLeave on it too).
    ''' </summary>
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        Try
            Dim Ds As New Reports.DSReport
            ' Filling the named table "ViewLeave" is what ties these rows to the table given to
            ' the report.
            GetCommand().Fill(Ds, "ViewLeave")
            Dim Rpt As New Reports.ClsReport
            Rpt.SetvaluesForReport("", Ds, Application.StartupPath & "\RbtLeaveOrder.rpt", "ViewLeave")
            Dim Frm As New Reports.FrmMainReport
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub CmbEmpNo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectionChangeCommitted
        CmbEmpName.SelectedValue = CmbEmpNo.SelectedValue
    End Sub

    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        CmbEmpNo.SelectedValue = CmbEmpName.SelectedValue
    End Sub

    ''' <summary>
    ''' Opens the double-clicked order in FrmLeaveOrder, which reads it from LeaveID.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Try
            ' LeaveOrderNo is copied into LeaveID before FrmLeaveOrder is created. A double-click
            ' with no current row ends in the Catch.
            LeaveID = DataGridView1.CurrentRow.Cells("LeaveOrderNo").Value.ToString
            Dim Frm As New FrmLeaveOrder
            ' The order opens under the same MDI parent as this report.
            Frm.MdiParent = Me.MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' F7 reloads like Find. Escape closes the form and is consumed.
        If keyData = Keys.F7 Then LoadData()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
