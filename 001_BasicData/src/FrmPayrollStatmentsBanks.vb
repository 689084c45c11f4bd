Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' The salaries of a month paid by bank transfer (PayRoll.PaymentType 1), one line per employee with
''' the employee's bank, account number and net pay, for a branch and the employee's bank; printed as
''' RptReportPayrollStatmentBanks.
''' </summary>
Public Class FrmPayrollStatmentsBanks
    Dim Clsmain As New ClsClasses
    Dim Tb As New DataTable

    Private Sub FrmPayrollStatmentsBanks_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Same calendar choice as the other payroll screens; GetCommand's date string follows this
        ' format.
        If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
            DtOrder.CustomFormat = "yyyy/MM"
        Else
            DtOrder.CustomFormat = "MM/yyyy"
        End If
        Dim Ds As New DataSet, Ds1 As New DataSet
        Clsmain.filldataset(CmbBranchName, Ds, "SELECT BWCode,BWBrWaName,BWBrWaName FROM BranchsAndWarehouse where BWType=0", "1")
        CmbBranchName.SelectedValue = BranchID
        If currentLanguage = "ar-Sa" Then
            Clsmain.filldataset(CmbBank, Ds1, "SELECT BankID,BankName FROM BankData", "1")
        Else
            Clsmain.filldataset(CmbBank, Ds1, "SELECT BankID,BankNameEng FROM BankData", "1")
        End If
        ' Bank value 0 switches the bank condition off in GetCommand.
        CmbBank.SelectedValue = "0"
        ' With FYear True printing is off; searching still works.
        If FYear = True Then BtnPrint.Enabled = False
    End Sub

    Function GetCommand() As SqlDataAdapter
        ' Only bank-transfer rows (PaymentType 1) are read; a chosen bank is matched against
        ' EmployeesDetails.BankName, not a column of the payroll row, and ordering by bank name
        ' groups each bank's employees.
        Dim Ad As New SqlDataAdapter("SELECT PayRollID,EmployeeCode,EmployeeNameA,EmployeeNameE,BankNameA,BankAccountNo,PayRollDate,TotalPay,Notes FROM ViewPayroll WHERE PaymentType=1 AND PayRollDate=@D AND (@B=0 OR BranchID=@B) AND (@Bank=0 OR EmployeeCode IN (SELECT EmployeeCode FROM EmployeesDetails WHERE BankName=@Bank)) ORDER BY BankNameA,EmployeeCode", SqlConstring)
        ' Built like PayDate in FrmPayrollSettingMontly, so it equals the PayRollDate that screen
        ' writes.
        Ad.SelectCommand.Parameters.AddWithValue("@D", DtOrder.Text & "/" & Clsmain.GetAnyDays(DtOrder.Value))
        Ad.SelectCommand.Parameters.AddWithValue("@B", Val(CmbBranchName.SelectedValue))
        Ad.SelectCommand.Parameters.AddWithValue("@Bank", Val(CmbBank.SelectedValue))
        Return Ad
    End Function

    Sub LoadData()
        Tb = New DataTable
        ' A new table each time, so the grid never mixes two searches.
        GetCommand().Fill(Tb)
        DataGridView1.DataSource = Tb
        ' No rows leave SUM as DBNull, which Val turns into 0.
        TxtTotal.Text = Val(Tb.Compute("SUM(TotalPay)", "").ToString)
    End Sub

    Private Sub BtnFind_Click(sender As Object, e As EventArgs) Handles BtnFind.Click
        LoadData()
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        ' Any failure while filling or opening the report is ignored.
        Try
            Dim Ds As New Reports.DSReport
            ' The report reads the DSReport table ViewPayroll, the same name passed to
            ' SetvaluesForReport.
            GetCommand().Fill(Ds, "ViewPayroll")
            Call New Reports.ClsReport().SetvaluesForReport("", Ds, Application.StartupPath & "\RptReportPayrollStatmentBanks.rpt", "ViewPayroll")
            Dim Frm As New Reports.FrmMainReport
            Frm.GetValue(2, Me.Text & " : " & DtOrder.Text)
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' F7 searches; F4 prints only while BtnPrint is enabled; Escape closes and stops the key
        ' there.
        If keyData = Keys.F7 Then LoadData()
        If keyData = Keys.F4 And BtnPrint.Enabled Then BtnPrint.PerformClick()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
