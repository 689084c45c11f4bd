Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' Prepares a month's payroll: one PayRoll row per active employee of the branch (and department),
''' with PayRollDate = month/last day. The salary items come from PayrollDes (contract or salary
''' promotion), the loan from the month's LoansDetails, and the overtime, deductions, absences and
''' leave allowance from the month's orders. Bonus orders are not added: each is posted by itself
''' (106, to the employee's account), so BonusAmount starts at 0 for the payroll sheet's own bonus.
''' An employee whose row of that month is posted (102/103) keeps it; the other rows of the month
''' are prepared again.
''' </summary>
Public Class FrmPayrollSettingMontly
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' LoadData clears and refills this same table, so the grid stays bound to it.
    ''' </summary>
    Dim Tb As New DataTable

    Private Sub FrmPayrollSettingMontly_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' DtOrder.Text feeds every date string here, so this format decides the shape of
        ' PayRollDate: "0" gives year/month, any other value month/year.
        If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
            DtOrder.CustomFormat = "yyyy/MM"
        Else
            DtOrder.CustomFormat = "MM/yyyy"
        End If
        Dim Ds As New DataSet, Ds1 As New DataSet, Ds2 As New DataSet
        Clsmain.filldataset(CmbBranchName, Ds, "SELECT BWCode,BWBrWaName,BWBrWaName FROM BranchsAndWarehouse where BWType=0", "1")
        CmbBranchName.SelectedValue = BranchID
        If currentLanguage = "ar-Sa" Then
            Clsmain.filldataset(CmbJobDepartment, Ds1, "SELECT DepartmentID,DepartmentNameA FROM Departments", "1")
            Clsmain.filldataset(CmbBank, Ds2, "SELECT MDCode,MName FROM MainData where MFrmValue=0", "2")
        Else
            Clsmain.filldataset(CmbJobDepartment, Ds1, "SELECT DepartmentID,DepartmentNameE FROM Departments", "1")
            Clsmain.filldataset(CmbBank, Ds2, "SELECT MDCode,MNameEng FROM MainData where MFrmValue=0", "2")
        End If
        ' Value 0 makes LoadData and BtnSave skip the department condition through their @Dep=0
        ' test.
        CmbJobDepartment.SelectedValue = "0"
        CmbBank.SelectedValue = "0"
        CmbPaymentType.SelectedIndex = 0
        ' With FYear True the month cannot be prepared, though the grid can still be browsed.
        If FYear = True Then BtnSave.Enabled = False
    End Sub

    ''' <summary>
    ''' The month text, a slash and GetAnyDays for that month, e.g. text ending in "/30" for a
    ''' 30-day month under yyyy/MM; LoadData and PrepareEmployee match PayRollDate to it by
    ''' equality.
    ''' </summary>
    Function PayDate() As String
        Return DtOrder.Text & "/" & Clsmain.GetAnyDays(DtOrder.Value)
    End Function

    ''' <summary>The month's PayRoll rows of the chosen branch and department.</summary>
    Sub LoadData()
        ' A branch or department value of 0 switches its condition off through the @B=0 and @Dep=0
        ' tests.
        Dim Ad As New SqlDataAdapter("SELECT PayRollID,EmployeeCode,EmployeeNameA,EmployeeNameE,PayRollDate,Days,BasicSalary,HousingAllow,TransAllow,HealthInsurance,OtherAllow,BonusAmount,TotalOverTime,AllowanceLeave,TotalDeduction,AbesnAmount,Loan,Socialinsurance,TotalPay FROM ViewPayroll WHERE PayRollDate=@D AND (@B=0 OR BranchID=@B) AND (@Dep=0 OR DepartmentID=@Dep) ORDER BY EmployeeCode", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@D", PayDate())
        Ad.SelectCommand.Parameters.AddWithValue("@B", Val(CmbBranchName.SelectedValue))
        Ad.SelectCommand.Parameters.AddWithValue("@Dep", Val(CmbJobDepartment.SelectedValue))
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' Index 1 is stored as PaymentType, checked as posting type 103 and listed by the bank
        ' statement, so it needs a CmbBank entry.
        If CmbPaymentType.SelectedIndex = 1 And Val(CmbBank.SelectedValue) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("CashFundN"), Clsmain.GetMsg("HeaderRepN")) : CmbBank.Focus() : Exit Sub
        End If
        ' D (last day) and F (first day) bound the month's orders in PrepareEmployee; D is also
        ' the row's date.
        Dim D As String = PayDate(), F As String = DtOrder.Text & "/01"
        Dim Emps As New DataTable
        ' Same branch and department filter as LoadData, so the rows prepared are the rows then
        ' shown.
        Dim Ad As New SqlDataAdapter("SELECT EmployeeCode FROM ViewEmployees WHERE Active=0 AND (@B=0 OR BranchID=@B) AND (@Dep=0 OR DepartmentID=@Dep) ORDER BY EmployeeCode", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@B", Val(CmbBranchName.SelectedValue))
        Ad.SelectCommand.Parameters.AddWithValue("@Dep", Val(CmbJobDepartment.SelectedValue))
        Ad.Fill(Emps)
        If Emps.Rows.Count = 0 Then MessageBox.Show(Clsmain.GetMsg("NoEmployeesN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        ProgressBar1.Maximum = Emps.Rows.Count
        ProgressBar1.Value = 0
        ' One open connection serves every PrepareEmployee call and is closed by Using, also when
        ' a call throws.
        Using Cn As New SqlConnection(SqlConstring)
            Cn.Open()
            For Each R As DataRow In Emps.Rows
                PrepareEmployee(Cn, R("EmployeeCode").ToString, F, D)
                ProgressBar1.Value += 1
            Next
        End Using
        ' The grid then shows the rows just written and any posted rows that were kept.
        LoadData()
    End Sub

    ''' <summary>
    ''' Writes one employee's row of the month; a posted row of that month is left as it is. TotalPay
    ''' is what the posting voucher credits: salary items - social insurance + bonus + overtime +
    ''' leave allowance - deductions - absence - open balance - loan.
    ''' </summary>
    Sub PrepareEmployee(Cn As SqlConnection, Emp As String, F As String, D As String)
        Dim Old As New DataTable
        Dim Ad As New SqlDataAdapter("SELECT PayRollID,PaymentType FROM PayRoll WHERE EmployeeCode=@E AND PayRollDate=@D", Cn)
        Ad.SelectCommand.Parameters.AddWithValue("@E", Emp)
        Ad.SelectCommand.Parameters.AddWithValue("@D", D)
        Ad.Fill(Old)
        For Each O As DataRow In Old.Rows
            ' PaymentType 1 is checked as type 103, any other as 102; a non-zero DocmentPost
            ' result ends the method, so a posted employee keeps every row of the month and gets
            ' no new one.
            If Clsmain.DocmentPost(BranchID, FinancialID, O("PayRollID").ToString, If(Val(O("PaymentType").ToString) = 1, "103", "102")) <> 0 Then Exit Sub
        Next
        ' Parameters are added once and reused: the DELETE uses @E and @D, the SELECT also @F, and
        ' the INSERT adds its own.
        Dim Cmd As New SqlCommand("DELETE FROM PayRoll WHERE EmployeeCode=@E AND PayRollDate=@D", Cn)
        Cmd.Parameters.AddWithValue("@E", Emp)
        Cmd.Parameters.AddWithValue("@D", D)
        Cmd.Parameters.AddWithValue("@F", F)
        Cmd.ExecuteNonQuery()
        Dim V As New DataTable
        ' The adapter wraps Cmd, so Fill runs whatever text Cmd holds at that moment; Cn is
        ' already open and Fill leaves it open.
        Ad = New SqlDataAdapter(Cmd)
        ' A SELECT without FROM returns exactly one row, so V.Rows(0) exists; each alias must name
        ' a PayRoll column, as the INSERT copies them, and ISNULL turns an employee without orders
        ' into 0.
        Cmd.CommandText = "SELECT dbo.PayrollDes(@E,@D,'',17) AS Days,dbo.PayrollDes(@E,@D,'',1) AS BasicSalary,dbo.PayrollDes(@E,@D,'',2) AS HousingAllow,dbo.PayrollDes(@E,@D,'',3) AS TransAllow,dbo.PayrollDes(@E,@D,'',4) AS HealthInsurance,dbo.PayrollDes(@E,@D,'',5) AS OtherAllow," &
            "0 AS BonusAmount," &
            "(SELECT ISNULL(SUM(OverTimeAmount),0) FROM OverTimeOrder WHERE EmployeeCode=@E AND AddOverDate BETWEEN @F AND @D) AS TotalOverTime," &
            "(SELECT ISNULL(SUM(Amount),0) FROM LeaveOrder WHERE EmployeeCode=@E AND ChPayment=1 AND DateAddPayment BETWEEN @F AND @D) AS AllowanceLeave," &
            "(SELECT ISNULL(SUM(dd.InstallmentAmount),0) FROM DeductionDetails dd INNER JOIN Deduction dn ON dn.DisOrderNo=dd.IDDis WHERE dd.EmployeeCode=@E AND dn.ChPaymentSalar=1 AND dd.FromMonth=@D)+(SELECT ISNULL(SUM(DeductionAmount),0) FROM DeductionOrder WHERE EmployeeCode=@E AND DeductionForDate BETWEEN @F AND @D) AS TotalDeduction," &
            "(SELECT ISNULL(SUM(AbsenceAmount),0) FROM AbsenceOrder WHERE EmployeeCode=@E AND ReDate BETWEEN @F AND @D) AS AbesnAmount," &
            "(SELECT ISNULL(SUM(InstallmentAmount),0) FROM LoansDetails WHERE EmployeeCode=@E AND FromMonth=@D) AS Loan," &
            "dbo.PayrollDes(@E,@D,'',15) AS Socialinsurance,0 AS OpenBalance"
        Ad.Fill(V)
        Dim Row As DataRow = V.Rows(0)
        ' The days paid since the last payroll (or the hire date), at most the month's days.
        Row("Days") = Math.Min(Val(Row("Days").ToString), Val(Clsmain.GetAnyDays(DtOrder.Value)))
        ' Each column of V is appended to both the column list and the VALUES list, keeping the
        ' two in step.
        Cmd.CommandText = "INSERT INTO PayRoll (PayRollID,EmployeeCode,PayRollDate,PaymentType,BankID,TotalPay"
        Dim Vals As String = ") VALUES (@ID,@E,@D,@PT,@Bank,@TotalPay"
        ' Example: salary items 3000+750+300 and overtime 200 add 4250; deduction 100, absence 50,
        ' loan 500, social insurance 300 and open balance 0 take 950, so TotalPay is 3300.
        Dim Total As Double = 0
        For Each C As DataColumn In V.Columns
            Cmd.CommandText &= "," & C.ColumnName
            Vals &= ",@" & C.ColumnName
            Cmd.Parameters.AddWithValue("@" & C.ColumnName, Val(Row(C).ToString))
            Select Case C.ColumnName
                Case "Days"
                Case "BasicSalary", "HousingAllow", "TransAllow", "HealthInsurance", "OtherAllow", "BonusAmount", "TotalOverTime", "AllowanceLeave"
                    Total += Val(Row(C).ToString)
                ' Every column not listed, Days aside, is subtracted, so a new SELECT column
                ' lowers TotalPay unless it is added to the list above.
                Case Else
                    Total -= Val(Row(C).ToString)
            End Select
        Next
        Cmd.CommandText &= Vals & ")"
        Cmd.Parameters.AddWithValue("@ID", Clsmain.MaxRecord2("PayRoll", "PayRollID"))
        Cmd.Parameters.AddWithValue("@PT", CmbPaymentType.SelectedIndex)
        Cmd.Parameters.AddWithValue("@Bank", Val(CmbBank.SelectedValue))
        Cmd.Parameters.AddWithValue("@TotalPay", Math.Round(Total, 2))
        Cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Any change of month, branch or department reloads the grid; a failed load is ignored and the
    ''' grid keeps its rows.
    ''' </summary>
    Private Sub DtOrder_ValueChanged(sender As Object, e As EventArgs) Handles DtOrder.ValueChanged, CmbBranchName.SelectionChangeCommitted, CmbJobDepartment.SelectionChangeCommitted
        Try
            LoadData()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmPayrollSettingMontly_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        LoadData()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' F5 acts only while BtnSave is enabled, so the FYear lock also holds for the key.
        If keyData = Keys.F5 And BtnSave.Enabled Then BtnSave.PerformClick()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
