Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' A loan: the amount spread over monthly instalments (LoansDetails) that the payroll and the
''' settlement deduct, paid from a cash fund whose ledger account (MainData MAccID) posting 101 credits.
''' Opened from FrmAramForms with a loan request (LoFormID, EmployeeCodeR), saving approves the request
''' (LoansForms.Done); opened alone it records a new loan.
''' </summary>
Public Class FrmLoans
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Holds the schedule the grid shows, one row per instalment: MonthDate as "yyyy/MM" text and
    ''' InstallAmount as Double. FillSchedule rebuilds it, Validations re-sums it and the save
    ''' writes one LoansDetails row per row.
    ''' </summary>
    Dim TbL As New DataTable

    Private Sub FrmLoans_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The name combo is filled keyed on EmployeeCode as well, so the code combo can select the
        ' matching name through SelectedValue.
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
        End If
        If currentLanguage = "ar-Sa" Then
            ' Only the second selected column swaps with the language. MAccID stays first, and its
            ' value is what Validations requires to be nonzero and what the save writes as
            ' AccFundID.
            Clsmain.filldataset(CmbFund, New DataSet, "SELECT MAccID,MName,MNameEng FROM MainData where MFrmValue=0", "2")
        Else
            Clsmain.filldataset(CmbFund, New DataSet, "SELECT MAccID,MNameEng,MName FROM MainData where MFrmValue=0", "2")
        End If
        ' The columns are added on each Load of this instance, so the schedule table is set up
        ' once per form. AutoGenerateColumns False keeps the grid to its designer columns, bound
        ' by DataPropertyName.
        TbL.Columns.Add("MonthDate")
        TbL.Columns.Add("InstallAmount", GetType(Double))
        DataGridView1.AutoGenerateColumns = False
        MonthDate.DataPropertyName = "MonthDate"
        InstallAmount.DataPropertyName = "InstallAmount"
        DataGridView1.DataSource = TbL
        DtOrder.Text = Format(Now, "yyyy/MM/dd")
        DTADDMonth.Text = Format(Now, "yyyy/MM")
        ' The request number is cleared after loading, so a later standalone opening does not
        ' reload the same request. Without one, a fresh order number is taken and the employee
        ' comes from EmployeeCodeR.
        If LoFormID <> "" Then
            ShowRequest(LoFormID)
            LoFormID = ""
        Else
            TxtOrderNo.Text = Clsmain.MaxRecordC2("LoansForms", "LoanOrderNo")
            CmbEmpNo.Text = EmployeeCodeR
        End If
    End Sub

    Sub ShowRequest(ByVal OrderNo As String)
        Try
            Dim cn As New SqlConnection(SqlConstring)
            cn.Open()
            Dim cm As New SqlCommand("Select * from LoansForms where LoanOrderNo=@LoanOrderNo", cn)
            cm.Parameters.AddWithValue("@LoanOrderNo", Val(OrderNo))
            Dim dr As SqlDataReader = cm.ExecuteReader
            If dr.Read Then
                TxtOrderNo.Text = dr.Item("LoanOrderNo").ToString
                CmbEmpNo.Text = dr.Item("EmployeeCode").ToString
                DtOrder.Text = dr.Item("LoanOrderDate").ToString
                ' FromMonth is stored as "yyyy/MM/01" (see the save), so the first 7 characters
                ' give the month picker's "yyyy/MM". Setting the count and amount fires their
                ' TextChanged, which rebuilds the schedule from the request.
                DTADDMonth.Text = Microsoft.VisualBasic.Left(dr.Item("FromMonth").ToString, 7)
                TxtInsNo.Text = dr.Item("InstallmentIn").ToString
                TxtAmount.Text = Val(dr.Item("InstallmentAmount").ToString)
                ' The fund is set only when the row has one. A DBNull gives "", and requests from
                ' FrmLoansForms store no AccFundID, so the user must pick a fund before saving.
                If dr.Item("AccFundID").ToString <> "" Then CmbFund.SelectedValue = dr.Item("AccFundID").ToString
            End If
            dr.Close()
            cn.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        CmbEmpName.SelectedValue = CmbEmpNo.Text
    End Sub

    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        ' SelectionChangeCommitted fires only on a user choice, so this and the
        ' SelectedIndexChanged handler above do not keep setting each other. & "" turns Nothing
        ' into "".
        CmbEmpNo.Text = CmbEmpName.SelectedValue & ""
    End Sub

    ''' <summary>
    ''' Splits the amount evenly over the instalments, a month apart from the first month; each
    ''' share is rounded to cents and the last one takes the remainder.
    ''' </summary>
    Sub FillSchedule()
        ' Clearing first means a zero or blank count or amount leaves an empty schedule, which
        ' Validations then rejects. Example: amount 1000 over 3 gives Share 333.33, rows 333.33,
        ' 333.33 and a last row of 1000 - 666.66 = 333.34.
        TbL.Clear()
        Dim n As Integer = Val(TxtInsNo.Text)
        If n <= 0 OrElse Val(TxtAmount.Text) <= 0 Then Exit Sub
        Dim Share As Double = Math.Round(Val(TxtAmount.Text) / n, 2)
        Dim MonthDate As String = DTADDMonth.Text & "/01"
        For i As Integer = 1 To n
            TbL.Rows.Add(Format(CDate(MonthDate), "yyyy/MM"), If(i = n, Math.Round(Val(TxtAmount.Text) - Share * (n - 1), 2), Share))
            ' Carrying a full date through DateAdd lets December roll into January of the next
            ' year. Day 01 keeps every month valid.
            MonthDate = Format(DateAdd("M", 1, CDate(MonthDate)), "yyyy/MM/dd")
        Next
    End Sub

    ''' <summary>
    ''' One handler covers the amount, the count and the first month, so any of them changing
    ''' rebuilds the schedule.
    ''' </summary>
    Private Sub TxtAmount_TextChanged(sender As Object, e As EventArgs) Handles TxtAmount.TextChanged, TxtInsNo.TextChanged, DTADDMonth.ValueChanged
        FillSchedule()
    End Sub

    Private Sub TxtAmount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAmount.KeyPress, TxtInsNo.KeyPress
        ' Only backspace (8), the dot (46) and digits get through. Val later reads the text up to
        ' the first character it cannot parse.
        If Asc(e.KeyChar) <> 8 AndAlso Asc(e.KeyChar) <> 46 AndAlso Not IsNumeric(e.KeyChar) Then e.Handled = True
    End Sub

    Function Validations() As Boolean
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Return False
        End If
        If Val(TxtAmount.Text) <= 0 OrElse TbL.Rows.Count = 0 Then
            MessageBox.Show(Clsmain.GetMsg("InstaAmount"), Clsmain.GetMsg("HeaderRepN"))
            TxtAmount.Focus()
            Return False
        End If
        Dim Sum As Double = 0
        For Each R As DataRow In TbL.Rows
            Sum += Val(R("InstallAmount").ToString)
        Next
        ' Both sides are rounded to cents, so floating sums such as 333.33 + 333.33 + 333.34
        ' compare equal to 1000.
        If Math.Round(Sum, 2) <> Math.Round(Val(TxtAmount.Text), 2) Then
            MessageBox.Show(Clsmain.GetMsg("NoeEqelLoans"), Clsmain.GetMsg("HeaderRepN"))
            Return False
        End If
        If Val(CmbFund.SelectedValue & "") = 0 Then
            MessageBox.Show(Clsmain.GetMsg("CashFundN"), Clsmain.GetMsg("HeaderRepN"))
            CmbFund.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes the loan (approving the request, or adding it when there is none) and its
    ''' instalments in one transaction.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If Not Validations() Then Exit Sub
        Dim cn As New SqlConnection(SqlConstring)
        cn.Open()
        Dim tr As SqlTransaction = cn.BeginTransaction
        Dim cm As New SqlCommand("", cn, tr)
        Try
            ' These parameters are shared by every command below in the same transaction.
            cm.Parameters.AddWithValue("@LoanOrderNo", Val(TxtOrderNo.Text))
            cm.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            cm.Parameters.AddWithValue("@LoanOrderDate", DtOrder.Text)
            cm.Parameters.AddWithValue("@FromMonth", DTADDMonth.Text & "/01")
            cm.Parameters.AddWithValue("@InstallmentAmount", Val(TxtAmount.Text))
            cm.Parameters.AddWithValue("@InstallmentIn", Val(TxtInsNo.Text))
            cm.Parameters.AddWithValue("@AccFundID", CmbFund.SelectedValue & "")
            ' The update approves an existing request (Done=1). When no row has this order number,
            ' as on a standalone opening, the insert adds the loan already approved.
            cm.CommandText = "Update LoansForms set EmployeeCode=@EmployeeCode,LoanOrderDate=@LoanOrderDate,FromMonth=@FromMonth,InstallmentAmount=@InstallmentAmount,InstallmentIn=@InstallmentIn,AccFundID=@AccFundID,Done=1 where LoanOrderNo=@LoanOrderNo"
            If cm.ExecuteNonQuery() = 0 Then
                cm.CommandText = "Insert into LoansForms (LoanOrderNo,EmployeeCode,LoanOrderDate,FromMonth,InstallmentAmount,InstallmentIn,AccFundID,Done) Values (@LoanOrderNo,@EmployeeCode,@LoanOrderDate,@FromMonth,@InstallmentAmount,@InstallmentIn,@AccFundID,1)"
                cm.ExecuteNonQuery()
            End If
            ' Old instalments are deleted before inserting, so saving the same order again does
            ' not duplicate them.
            cm.CommandText = "Delete from LoansDetails where IDLoan=@LoanOrderNo"
            cm.ExecuteNonQuery()
            cm.CommandText = "Insert into LoansDetails (IDLoan,EmployeeCode,FromMonth,InstallmentAmount) Values (@LoanOrderNo,@EmployeeCode,@Month,@Amount)"
            ' Added once, then only their values change on each pass of the loop.
            cm.Parameters.Add("@Month", SqlDbType.NVarChar, 50)
            cm.Parameters.Add("@Amount", SqlDbType.Money)
            For Each R As DataRow In TbL.Rows
                ' The stored month is "yyyy/MM/" plus the day part that Clsmain.GetAnyDays returns
                ' for the first of that month.
                cm.Parameters("@Month").Value = R("MonthDate").ToString & "/" & Clsmain.GetAnyDays(CDate(R("MonthDate").ToString & "/01"))
                cm.Parameters("@Amount").Value = Val(R("InstallAmount").ToString)
                cm.ExecuteNonQuery()
            Next
            ' Commit only after every write. Any exception rolls back the request and all its
            ' instalments, and no message is shown.
            tr.Commit()
            BtnSave.Enabled = False
            Beep()
        Catch ex As Exception
            tr.Rollback()
        End Try
        cm.Dispose()
        cn.Close()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' F5 works only while Save is enabled. Esc always closes.
        If keyData = Keys.F5 AndAlso BtnSave.Enabled Then BtnSave.PerformClick()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
