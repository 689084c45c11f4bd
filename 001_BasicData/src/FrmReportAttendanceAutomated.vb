Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' Report of the attendance punches of an employee between two dates; FrmReportSumAttendance opens it with the employee in EmployeeCodeR and the dates in DtOrderFrom and DtOrderTo.
''' </summary>
Public Class FrmReportAttendanceAutomated
    ''' <summary>
    ''' Shared helper for the combo fills.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' The table is kept for the form's life and cleared before each fill, so the grid stays bound
    ''' to the same table.
    ''' </summary>
    Dim Tb As New DataTable

    Private Sub FrmReportAttendanceAutomated_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Ds As New DataSet, Ds2 As New DataSet
        ' Both combos carry EmployeeCode as their value, so copying SelectedValue between them
        ' lines up the same employee.
        Clsmain.filldataset(CmbEmpNo, Ds, "SELECT EmployeeCode,EmployeeCode FROM ViewEmployessStatus", "1")
        If currentLanguage = "ar-Sa" Then
            Clsmain.filldataset(CmbEmpName, Ds2, "SELECT EmployeeCode,EmployeeNameA FROM ViewEmployessStatus", "1")
        Else
            Clsmain.filldataset(CmbEmpName, Ds2, "SELECT EmployeeCode,EmployeeNameE FROM ViewEmployessStatus", "1")
        End If
    End Sub

    Private Sub FrmReportAttendanceAutomated_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown runs after Load has filled the combos, so the text can find the employee.
        ' EmployeeCodeR is then cleared so a later opening starts without it.
        If EmployeeCodeR <> "" Then
            CmbEmpNo.Text = EmployeeCodeR
            ' Setting Text raises no SelectionChangeCommitted, so the name combo is lined up here.
            CmbEmpName.SelectedValue = CmbEmpNo.SelectedValue
            EmployeeCodeR = ""
            LoadData()
        End If
    End Sub

    ''' <summary>
    ''' The chosen employee ("" for all) and dates go in as parameters.
    ''' </summary>
    Function GetCommand() As SqlDataAdapter
        Dim Ad As New SqlDataAdapter("Select EmployeeCode,DateInsert,Timeinsert,Type from AttendanceEmployessAutomated where (@EmployeeCode='' or EmployeeCode=@EmployeeCode) and DateInsert>=@DF and DateInsert<=@DT order by EmployeeCode,DateInsert,Timeinsert", SqlConstring)
        ' Index 0 or no selection sends "", and the query's @EmployeeCode='' branch then matches
        ' every employee.
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", If(CmbEmpNo.SelectedIndex <= 0, "", CmbEmpNo.Text))
        ' The dates go in as the pickers' text for SQL Server to convert. Both ends are inclusive
        ' because the query uses >= and <=.
        Ad.SelectCommand.Parameters.AddWithValue("@DF", DtOrderFrom.Text)
        Ad.SelectCommand.Parameters.AddWithValue("@DT", DtOrderTo.Text)
        Return Ad
    End Function

    Sub LoadData()
        Try
            Tb.Clear()
            ' A new adapter on each call, so the current filters are always read.
            GetCommand().Fill(Tb)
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
            GetCommand().Fill(Ds, "AttendanceEmployessAutomated")
            Dim Rpt As New Reports.ClsReport
            ' The table name given here matches the DSReport table filled just above.
            Rpt.SetvaluesForReport("", Ds, Application.StartupPath & "\RptReportAttendanceAutomated.rpt", "AttendanceEmployessAutomated")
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
        ' F7 reloads like Find. Escape closes the form and is consumed.
        If keyData = Keys.F7 Then LoadData()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
