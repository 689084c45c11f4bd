Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' Report of the leave totalled per employee: the approved days of a type taken in the period, and the balance up to the period's end as the leave order works it out.
''' </summary>
Public Class FrmReportLeaveSum
    Dim Clsmain As New ClsClasses
    Dim Tb As New DataTable

    Private Sub FrmReportLeaveSum_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Ds As New DataSet, Ds2 As New DataSet, Ds3 As New DataSet
        Clsmain.filldataset(CmbEmpNo, Ds, "SELECT EmployeeCode,EmployeeCode FROM ViewEmployessStatus", "1")
        If currentLanguage = "ar-Sa" Then
            Clsmain.filldataset(CmbEmpName, Ds2, "SELECT EmployeeCode,EmployeeNameA FROM ViewEmployessStatus", "1")
            Clsmain.filldataset(CmbTypeLeave, Ds3, "SELECT LeaveTypeID,LeaveTypeNameAr FROM LeaveType", "1")
        Else
            Clsmain.filldataset(CmbEmpName, Ds2, "SELECT EmployeeCode,EmployeeNameE FROM ViewEmployessStatus", "1")
            Clsmain.filldataset(CmbTypeLeave, Ds3, "SELECT LeaveTypeID,LeaveTypeNameEn FROM LeaveType", "1")
        End If
        DtFrom.Text = Format(Now, "yyyy") & "/01/01"
    End Sub

    ''' <summary>
    ''' The chosen employee ("" for all), leave type (0 for all) and dates go in as parameters.
    ''' </summary>
    Function GetCommand() As SqlDataAdapter
        Dim Ad As New SqlDataAdapter("Select EmployeeCode,EmployeeNameA,EmployeeNameE,(Select isnull(SUM(CountDayLeave),0) from LeaveOrder where EmployeeCode=e.EmployeeCode and LeaveDone='True' and (@TypeLeaveID=0 or TypeLeaveID=@TypeLeaveID) and LeaveStart>=@DF and LeaveStart<=@DT) as CountDayLeave,(Select isnull(SUM(CountDayLeave),0) from LeaveOrder where EmployeeCode=e.EmployeeCode and TypeLeaveID in (select LeaveTypeID from LeaveType where ChLeaveYear='true') and LeaveDone='True')+(Select isnull(SUM(DaysLeave),0) from SettlementEmp where EmployeeCode=e.EmployeeCode) as LeaveUse from ViewEmployessStatus e where (@EmployeeCode='' or EmployeeCode=@EmployeeCode) and Active=0 order by EmployeeCode", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", If(CmbEmpNo.SelectedIndex <= 0, "", CmbEmpNo.Text))
        Ad.SelectCommand.Parameters.AddWithValue("@TypeLeaveID", If(CmbTypeLeave.SelectedIndex <= 0, 0, Val(CmbTypeLeave.SelectedValue & "")))
        Ad.SelectCommand.Parameters.AddWithValue("@DF", DtFrom.Text)
        Ad.SelectCommand.Parameters.AddWithValue("@DT", DtTo.Text)
        Return Ad
    End Function

    ''' <summary>
    ''' Adds the leave earned up to the end date (GetLeaveNo "1") and what remains, the balance the leave order and the employee file give (GetLeaveNo "2").
    ''' </summary>
    Sub GetData(T As DataTable)
        GetCommand().Fill(T)
        If Not T.Columns.Contains("LeaveNo") Then T.Columns.Add("LeaveNo", GetType(Double))
        If Not T.Columns.Contains("LeaveRemain") Then T.Columns.Add("LeaveRemain", GetType(Double))
        For Each R As DataRow In T.Rows
            R("LeaveNo") = Val(Clsmain.GetLeaveNo(R("EmployeeCode").ToString, DtTo.Text, "1"))
            R("LeaveRemain") = Val(Clsmain.GetLeaveNo(R("EmployeeCode").ToString, DtTo.Text, "2"))
        Next
    End Sub

    Sub LoadData()
        Try
            Tb = New DataTable
            GetData(Tb)
            DataGridView1.DataSource = Tb
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnFind_Click(sender As Object, e As EventArgs) Handles BtnFind.Click
        LoadData()
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        Try
            ' The rows are read here with parameters, so the report runs no query of its own.
            Dim Ds As New Reports.DSReport
            GetData(Ds.Tables("ViewLeave1"))
            Dim Rpt As New Reports.ClsReport
            Rpt.SetvaluesForReport("", Ds, Application.StartupPath & "\RptReportLeaveSum.rpt", "ViewLeave1")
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

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F7 Then LoadData()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
