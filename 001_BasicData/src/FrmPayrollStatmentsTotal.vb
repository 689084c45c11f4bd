Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' The payroll totals of each month of a period, per department (ViewPayrollTotal), for a branch and
''' department; printed as RptReportPayrollStatmentTotal.
''' </summary>
Public Class FrmPayrollStatmentsTotal
    Dim Clsmain As New ClsClasses
    Dim Tb As New DataTable

    Private Sub FrmPayrollStatmentsTotal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
            DtFrom.CustomFormat = "yyyy/MM"
        Else
            DtFrom.CustomFormat = "MM/yyyy"
        End If
        ' The To picker takes the same format, since both are read as text into the date bounds.
        DtTo.CustomFormat = DtFrom.CustomFormat
        Dim Ds As New DataSet, Ds1 As New DataSet
        Clsmain.filldataset(CmbBranchName, Ds, "SELECT BWCode,BWBrWaName,BWBrWaName FROM BranchsAndWarehouse where BWType=0", "1")
        CmbBranchName.SelectedValue = BranchID
        If currentLanguage = "ar-Sa" Then
            Clsmain.filldataset(CmbJobDepartment, Ds1, "SELECT DepartmentID,DepartmentNameA FROM Departments", "1")
        Else
            Clsmain.filldataset(CmbJobDepartment, Ds1, "SELECT DepartmentID,DepartmentNameE FROM Departments", "1")
        End If
        CmbJobDepartment.SelectedValue = "0"
        ' FYear True disables printing only.
        If FYear = True Then BtnPrint.Enabled = False
    End Sub

    Function GetCommand() As SqlDataAdapter
        ' Rows come ordered by month, then department, for both the grid and the report.
        Dim Ad As New SqlDataAdapter("SELECT * FROM ViewPayrollTotal WHERE PayRollDate BETWEEN @F AND @T AND (@B=0 OR BranchID=@B) AND (@Dep=0 OR DepartmentID=@Dep) ORDER BY PayRollDate,DepartmentID", SqlConstring)
        ' @F is the first day of the From month and @T the last day of the To month, so both end
        ' months are included whole.
        Ad.SelectCommand.Parameters.AddWithValue("@F", DtFrom.Text & "/01")
        Ad.SelectCommand.Parameters.AddWithValue("@T", DtTo.Text & "/" & Clsmain.GetAnyDays(DtTo.Value))
        Ad.SelectCommand.Parameters.AddWithValue("@B", Val(CmbBranchName.SelectedValue))
        Ad.SelectCommand.Parameters.AddWithValue("@Dep", Val(CmbJobDepartment.SelectedValue))
        Return Ad
    End Function

    Function Validations() As Boolean
        ' Months are compared as year*12+month, so days are ignored: the 11th month of year Y
        ' gives 12Y+11 and the 2nd month of Y+1 gives 12Y+14, so that range passes.
        If DtFrom.Value.Year * 12 + DtFrom.Value.Month > DtTo.Value.Year * 12 + DtTo.Value.Month Then
            MessageBox.Show(Clsmain.GetMsg("DataMin"), Clsmain.GetMsg("HeaderRepN")) : DtFrom.Focus() : Return False
        End If
        Return True
    End Function

    Sub LoadData()
        ' A reversed range stops the search before any query runs.
        If Validations() = False Then Exit Sub
        Tb = New DataTable
        GetCommand().Fill(Tb)
        DataGridView1.DataSource = Tb
        ' No rows leave SUM as DBNull, which Val turns into 0.
        TxtTotal.Text = Val(Tb.Compute("SUM(TotalPay)", "").ToString)
    End Sub

    Private Sub BtnFind_Click(sender As Object, e As EventArgs) Handles BtnFind.Click
        LoadData()
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        ' Printing checks the range itself, since GetCommand does not.
        If Validations() = False Then Exit Sub
        Try
            Dim Ds As New Reports.DSReport
            ' The report reads the DSReport table ViewPayrollTotal, matching the name passed to
            ' SetvaluesForReport.
            GetCommand().Fill(Ds, "ViewPayrollTotal")
            Call New Reports.ClsReport().SetvaluesForReport("", Ds, Application.StartupPath & "\RptReportPayrollStatmentTotal.rpt", "ViewPayrollTotal")
            Dim Frm As New Reports.FrmMainReport
            ' The report title carries both ends of the range.
            Frm.GetValue(2, Me.Text & " : " & DtFrom.Text & " - " & DtTo.Text)
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' F7 searches with the range check; F4 prints only while BtnPrint is enabled.
        If keyData = Keys.F7 Then LoadData()
        If keyData = Keys.F4 And BtnPrint.Enabled Then BtnPrint.PerformClick()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
