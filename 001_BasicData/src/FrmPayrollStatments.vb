Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' The payroll statement of a month, one line per employee with every amount of the PayRoll row, by
''' branch, department and employee; printed as RptReportPayrollStatment.
''' </summary>
Public Class FrmPayrollStatments
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Replaced by each LoadData, so the grid and the total always describe the latest search.
    ''' </summary>
    Dim Tb As New DataTable

    Private Sub FrmPayrollStatments_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The HR calendar setting picks year/month or month/year, and GetCommand builds its date
        ' from this text.
        If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
            DtOrder.CustomFormat = "yyyy/MM"
        Else
            DtOrder.CustomFormat = "MM/yyyy"
        End If
        Dim Ds As New DataSet, Ds1 As New DataSet, Ds2 As New DataSet, Ds3 As New DataSet
        Clsmain.filldataset(CmbBranchName, Ds, "SELECT BWCode,BWBrWaName,BWBrWaName FROM BranchsAndWarehouse where BWType=0", "1")
        CmbBranchName.SelectedValue = BranchID
        ' Both employee combos are filled with EmployeeCode first, and the two selection handlers
        ' copy SelectedValue between them.
        Clsmain.filldataset(CmbEmpNo, Ds2, "SELECT EmployeeCode,EmployeeCode FROM ViewEmployessStatus", "1")
        If currentLanguage = "ar-Sa" Then
            Clsmain.filldataset(CmbJobDepartment, Ds1, "SELECT DepartmentID,DepartmentNameA FROM Departments", "1")
            Clsmain.filldataset(CmbEmpName, Ds3, "SELECT EmployeeCode,EmployeeNameA FROM ViewEmployessStatus", "1")
        Else
            Clsmain.filldataset(CmbJobDepartment, Ds1, "SELECT DepartmentID,DepartmentNameE FROM Departments", "1")
            Clsmain.filldataset(CmbEmpName, Ds3, "SELECT EmployeeCode,EmployeeNameE FROM ViewEmployessStatus", "1")
        End If
        CmbJobDepartment.SelectedValue = "0"
        ' With FYear True printing is off; searching still works.
        If FYear = True Then BtnPrint.Enabled = False
    End Sub

    ''' <summary>
    ''' Built fresh on each call, so the grid and the print read the same month and filters as they
    ''' stand at that moment.
    ''' </summary>
    Function GetCommand() As SqlDataAdapter
        Dim Ad As New SqlDataAdapter("SELECT PayRollID,EmployeeCode,EmployeeNameA,EmployeeNameE,DepartmentNameA,DepartmentNameE,PayRollDate,Days,BasicSalary,HousingAllow,TransAllow,HealthInsurance,OtherAllow,BonusAmount,TotalOverTime,AllowanceLeave,TotalDeduction,AbesnAmount,Loan,Socialinsurance,OpenBalance,TotalPay,PaymentType,BankNameA,BankAccountNo,Notes FROM ViewPayroll WHERE PayRollDate=@D AND (@B=0 OR BranchID=@B) AND (@Dep=0 OR DepartmentID=@Dep) AND (@E='' OR EmployeeCode=@E) ORDER BY EmployeeCode", SqlConstring)
        ' Built like PayDate in FrmPayrollSettingMontly, so it matches the PayRollDate that screen
        ' writes.
        Ad.SelectCommand.Parameters.AddWithValue("@D", DtOrder.Text & "/" & Clsmain.GetAnyDays(DtOrder.Value))
        Ad.SelectCommand.Parameters.AddWithValue("@B", Val(CmbBranchName.SelectedValue))
        Ad.SelectCommand.Parameters.AddWithValue("@Dep", Val(CmbJobDepartment.SelectedValue))
        ' With no employee chosen, or the first entry chosen, an empty code switches the employee
        ' condition off.
        Ad.SelectCommand.Parameters.AddWithValue("@E", If(CmbEmpNo.SelectedIndex <= 0, "", CmbEmpNo.Text))
        Return Ad
    End Function

    Sub LoadData()
        Tb = New DataTable
        GetCommand().Fill(Tb)
        DataGridView1.DataSource = Tb
        ' SUM over no rows gives DBNull, whose empty text Val turns into 0.
        TxtTotal.Text = Val(Tb.Compute("SUM(TotalPay)", "").ToString)
    End Sub

    Private Sub BtnFind_Click(sender As Object, e As EventArgs) Handles BtnFind.Click
        LoadData()
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        ' Any failure while filling or opening the report is ignored and no report is shown.
        Try
            Dim Ds As New Reports.DSReport
            ' The report reads the DSReport table named ViewPayroll, so this name and the one
            ' passed to SetvaluesForReport must agree.
            GetCommand().Fill(Ds, "ViewPayroll")
            Call New Reports.ClsReport().SetvaluesForReport("", Ds, Application.StartupPath & "\RptReportPayrollStatment.rpt", "ViewPayroll")
            Dim Frm As New Reports.FrmMainReport
            Frm.GetValue(2, Me.Text & " : " & DtOrder.Text)
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub CmbEmpNo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectionChangeCommitted
        ' Keeps the name combo on the chosen employee; GetCommand reads only CmbEmpNo.
        CmbEmpName.SelectedValue = CmbEmpNo.SelectedValue
    End Sub

    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        CmbEmpNo.SelectedValue = CmbEmpName.SelectedValue
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' F7 searches like BtnFind; F4 prints only while BtnPrint is enabled, so the FYear lock
        ' also holds for the key.
        If keyData = Keys.F7 Then LoadData()
        If keyData = Keys.F4 And BtnPrint.Enabled Then BtnPrint.PerformClick()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
