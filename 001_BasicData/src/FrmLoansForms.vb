Imports System.Data.SqlClient

''' <summary>
''' An employee's loan request: recorded as a pending LoansForms row (Done 0) that Alerts lists and
''' FrmLoans approves, and printed (RptLoansForms, code 7).
''' </summary>
Public Class FrmLoansForms
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Twenty report slots (0 to 19), filled in BTNPRINTED and passed with code 7.
    ''' </summary>
    Dim ObE(19) As Object

    Private Sub FrmLoansForms_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillComboBoxes()
        NewRequest()
        ' With FYear set, Save and Print start disabled. NewRequest also ties Save to Not FYear,
        ' so New cannot re-enable it.
        If FYear = True Then
            BtnSave.Enabled = False
            BtnPrint.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The employee combos as FrmPaymentForms fills them; the managers list the active employees.
    ''' </summary>
    Sub FillComboBoxes()
        Dim Nm As String = If(currentLanguage = "ar-Sa", "EmployeeNameA", "EmployeeNameE")
        ' EmployeeCode is the value column in both combos, so either one can select the other
        ' through SelectedValue.
        Clsmain.filldataset(CmbEmpNo, New DataSet, "SELECT EmployeeCode,EmployeeCode FROM ViewEmployessStatus where Active=0", "2")
        Clsmain.filldataset(CmbEmpName, New DataSet, "SELECT EmployeeCode," & Nm & " FROM ViewEmployessStatus where Active=0", "2")
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", Nm, "EmployeeCode", "Active", 0, CmbManager)
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", Nm, "EmployeeCode", "Active", 0, CmbManagerC)
        ' The managers start blank. The print passes their displayed text as is.
        CmbManager.Text = ""
        CmbManagerC.Text = ""
    End Sub

    ''' <summary>
    ''' A blank request under the next order number.
    ''' </summary>
    Sub NewRequest()
        TxtOrderNo.Text = Clsmain.MaxRecordC2("LoansForms", "LoanOrderNo")
        ' "0" stands for no employee chosen, and Validations rejects it.
        CmbEmpNo.SelectedValue = "0"
        CmbEmpName.SelectedValue = "0"
        DtOrder.Text = Format(Now, "yyyy/MM/dd")
        DTADDMonth.Text = Format(Now, "yyyy/MM")
        TxtAmount.Text = ""
        TxtInsNo.Text = ""
        TxtNote.Text = ""
        BtnSave.Enabled = Not FYear
    End Sub

    Function Validations() As Boolean
        If CmbEmpNo.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Return False
        End If
        If CmbEmpName.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            Return False
        End If
        If Val(TxtAmount.Text) <= 0 Then
            MessageBox.Show(Clsmain.GetMsg("Amount"), Clsmain.GetMsg("HeaderRepN"))
            TxtAmount.Focus()
            Return False
        End If
        If Val(TxtInsNo.Text) < 1 Then
            MessageBox.Show(Clsmain.GetMsg("InstaAmount"), Clsmain.GetMsg("HeaderRepN"))
            TxtInsNo.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Records the request with its whole amount and number of instalments from the first month, as
    ''' FrmLoans reads it back when Alerts opens it for approval.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If Not Validations() Then Exit Sub
        Try
            Using cn As New SqlConnection(SqlConstring)
                cn.Open()
                ' Stored with Done 0 and no AccFundID. FrmLoans later picks the fund and sets Done
                ' when it approves the request.
                Dim cm As New SqlCommand("Insert into LoansForms (LoanOrderNo,EmployeeCode,LoanOrderDate,InstallmentAmount,InstallmentIn,FromMonth,Note,Done) Values (@LoanOrderNo,@EmployeeCode,@LoanOrderDate,@InstallmentAmount,@InstallmentIn,@FromMonth,@Note,0)", cn)
                cm.Parameters.AddWithValue("@LoanOrderNo", Val(TxtOrderNo.Text))
                cm.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                cm.Parameters.AddWithValue("@LoanOrderDate", DtOrder.Text)
                cm.Parameters.AddWithValue("@InstallmentAmount", Val(TxtAmount.Text))
                ' CInt rounds a fractional count to a whole number of instalments.
                cm.Parameters.AddWithValue("@InstallmentIn", CInt(Val(TxtInsNo.Text)))
                ' The month is stored as its first day, which FrmLoans cuts back to "yyyy/MM".
                cm.Parameters.AddWithValue("@FromMonth", DTADDMonth.Text & "/01")
                cm.Parameters.AddWithValue("@Note", TxtNote.Text)
                cm.ExecuteNonQuery()
            End Using
            ' Stays disabled until New prepares the next order number.
            BtnSave.Enabled = False
            Beep()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        NewRequest()
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Slots of code 7: the amount in words as the type, the instalments as the days, the first and
    ''' last months, and the employee's open loan balance (instalments less what the payroll and the
    ''' settlements deducted, as FrmSettlement works it out).
    ''' </summary>
    Sub BTNPRINTED()
        Try
            ' The print checks the same rules as the save, but it reads the form's fields, not the
            ' stored row, so it works before saving.
            If Not Validations() Then Exit Sub
            Dim Rpt As New Reports.ClsReport
            Rpt.SetvaluesForReport1(Application.StartupPath & "\RptLoansForms.rpt")
            Dim FrmReport As New Reports.FrmMainReport
            Dim Remain As Object
            Using cn As New SqlConnection(SqlConstring)
                cn.Open()
                ' All instalments ever scheduled for the employee, minus the Loan deductions in
                ' PayRoll and in SettlementEmp. isnull turns an empty sum into 0. Example: 1000
                ' scheduled - 300 payroll - 0 settlement = 700. This form writes no LoansDetails
                ' rows, so the amount being requested is not part of it.
                Dim cm As New SqlCommand("Select (select isnull(sum(InstallmentAmount),0) from LoansDetails where EmployeeCode=@E)-(select isnull(sum(Loan),0) from PayRoll where EmployeeCode=@E)-(select isnull(sum(Loan),0) from SettlementEmp where EmployeeCode=@E)", cn)
                cm.Parameters.AddWithValue("@E", CmbEmpNo.Text)
                Remain = cm.ExecuteScalar
            End Using
            ObE(0) = CmbEmpNo.Text
            ObE(1) = CmbEmpName.Text
            ObE(2) = DtOrder.Text
            ObE(3) = Clsmain.tafket(Val(TxtAmount.Text))
            ObE(4) = Clsmain.GetEnter4None("ViewManagerDep", "DepartmentNameA", "EmployeeCode", CmbEmpNo.Text)
            ObE(5) = DTADDMonth.Text
            ' The last month is the first month plus (instalments - 1) months. For example, 12
            ' instalments end 11 months after the first.
            ObE(6) = Format(DateAdd("M", Val(TxtInsNo.Text) - 1, CDate(DTADDMonth.Text & "/01")), "yyyy/MM")
            ObE(7) = ""
            ObE(8) = TxtInsNo.Text
            ObE(9) = Clsmain.GetEnter4None("EmployeesDetails", "Mobile", "EmployeeCode", CmbEmpNo.Text)
            ObE(10) = Clsmain.GetEnter4None("ViewManagerDep", "MEmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            ObE(11) = Clsmain.GetEnter4None("ViewManagerDep", "Manager", "EmployeeCode", CmbEmpNo.Text)
            ObE(12) = ""
            ' Remain & "" makes a DBNull into "", which Val reads as 0.
            ObE(13) = Math.Round(Val(Remain & ""), 2)
            ObE(14) = CmbManager.Text
            ObE(15) = CmbManagerC.Text
            ObE(16) = TxtAmount.Text
            ObE(17) = Clsmain.GetEnter4None("EmployeesDetails", "HireDate", "EmployeeCode", CmbEmpNo.Text)
            ObE(18) = TxtOrderNo.Text
            ObE(19) = ""
            FrmReport.GetValueOb(7, ObE)
            FrmReport.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        CmbEmpName.SelectedValue = CmbEmpNo.SelectedValue & ""
    End Sub

    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        CmbEmpNo.SelectedValue = CmbEmpName.SelectedValue & ""
    End Sub

    Private Sub TxtAmount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAmount.KeyPress, TxtInsNo.KeyPress
        If Asc(e.KeyChar) <> 8 AndAlso Asc(e.KeyChar) <> 46 AndAlso Not IsNumeric(e.KeyChar) Then e.Handled = True
    End Sub

    Sub BTNBROWSEEMPLOYEE()
        ' EmpS is set before the modal search opens, and the chosen code is read back from
        ' EmployeeCodeR once it closes.
        EmpS = "1"
        Dim Frm As New FrmSearchEmployees()
        Frm.ShowDialog()
        CmbEmpNo.SelectedValue = EmployeeCodeR
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub

    ''' <summary>
    ''' F4 print, F5 save, F10/F12 the employee search and Esc, as the request-form siblings.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F4 AndAlso BtnPrint.Enabled Then BTNPRINTED()
        If keyData = Keys.F5 AndAlso BtnSave.Enabled Then BtnSave.PerformClick()
        ' The employee search opens from F10 or F12 whatever the buttons' state.
        If keyData = Keys.F10 OrElse keyData = Keys.F12 Then BTNBROWSEEMPLOYEE()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
