Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' Report of the active employees with their department, job and category, and their age and years of service on a date.
''' </summary>
Public Class FrmReportEmpleeseAge
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' LoadData replaces this table on each run rather than clearing it, so the grid is rebound to
    ''' fresh rows with their computed columns.
    ''' </summary>
    Dim Tb As New DataTable

    Private Sub FrmReportEmpleeseAge_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Ds As New DataSet, Ds2 As New DataSet, Ds3 As New DataSet
        Clsmain.filldataset(CmbEmpNo, Ds, "SELECT EmployeeCode,EmployeeCode FROM ViewEmployessStatus", "1")
        If currentLanguage = "ar-Sa" Then
            Clsmain.filldataset(CmbEmpName, Ds2, "SELECT EmployeeCode,EmployeeNameA FROM ViewEmployessStatus", "1")
            ' The department combo carries DepartmentID as its value, which GetCommand sends as
            ' @DepartmentID.
            Clsmain.filldataset(CmbJobDepartment, Ds3, "SELECT DepartmentID,DepartmentNameA FROM Departments", "1")
        Else
            Clsmain.filldataset(CmbEmpName, Ds2, "SELECT EmployeeCode,EmployeeNameE FROM ViewEmployessStatus", "1")
            Clsmain.filldataset(CmbJobDepartment, Ds3, "SELECT DepartmentID,DepartmentNameE FROM Departments", "1")
        End If
    End Sub

    ''' <summary>
    ''' The chosen employee ("" for all) and department (0 for all) go in as parameters.
    ''' </summary>
    Function GetCommand() As SqlDataAdapter
        ' Active=0 is always applied; only the employee and department vary. Rows come grouped by
        ' department, then by employee code.
        Dim Ad As New SqlDataAdapter("Select EmployeeCode,EmployeeNameA,EmployeeNameE,BWBrWaName,DepartmentNameA,DepartmentNameE,JobNameA,JobNameE,CategoryNameA,CategoryNameE,CConNameArb,CConNameEng,DOBGR,HireDate from ViewEmployees where (@EmployeeCode='' or EmployeeCode=@EmployeeCode) and (@DepartmentID=0 or DepartmentID=@DepartmentID) and Active=0 order by DepartmentID,EmployeeCode", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", If(CmbEmpNo.SelectedIndex <= 0, "", CmbEmpNo.Text))
        ' Val(SelectedValue & "") turns a null value into 0, the query's all-departments case. For
        ' example, department 3 is sent as @DepartmentID=3.
        Ad.SelectCommand.Parameters.AddWithValue("@DepartmentID", If(CmbJobDepartment.SelectedIndex <= 0, 0, Val(CmbJobDepartment.SelectedValue & "")))
        Return Ad
    End Function

    ''' <summary>
    ''' Adds the age and the years of service on the chosen date to the rows read (whole years, as GetAnyDataAll counts them).
    ''' </summary>
    Sub GetData(T As DataTable)
        GetCommand().Fill(T)
        ' The columns are added only when missing, so one method serves both a new table and the
        ' DSReport table, which may already define them.
        If Not T.Columns.Contains("Age") Then T.Columns.Add("Age", GetType(Integer))
        If Not T.Columns.Contains("ServiceYears") Then T.Columns.Add("ServiceYears", GetType(Integer))
        For Each R As DataRow In T.Rows
            ' Both counts run to DtFrom's date, not today. Val turns GetAnyDataAll's text into a
            ' number, so a result of "34" gives 34 and a blank one gives 0.
            R("Age") = Val(Clsmain.GetAnyDataAll(R("DOBGR").ToString, DtFrom.Text, "Y"))
            R("ServiceYears") = Val(Clsmain.GetAnyDataAll(R("HireDate").ToString, DtFrom.Text, "Y"))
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
            ' Filling the DSReport table through GetData sends Age and ServiceYears to the report
            ' as well.
            GetData(Ds.Tables("ViewEmployees"))
            Dim Rpt As New Reports.ClsReport
            Rpt.SetvaluesForReport("", Ds, Application.StartupPath & "\RptReportEmpleeseAge.rpt", "ViewEmployees")
            Dim Frm As New Reports.FrmMainReport
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub CmbEmpNo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectionChangeCommitted
        ' Both combos carry EmployeeCode as their value, so copying SelectedValue selects the same
        ' employee.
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
