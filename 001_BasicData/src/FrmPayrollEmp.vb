Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' The payroll sheet of a month: the PayRoll rows of a branch (and department) with their total. The
''' row picked in the grid is shown below it and can be corrected before it is posted (TotalPay is
''' worked out again on save); a posted row is locked. Print hands the sheet to RbtPayRoll.
''' </summary>
Public Class FrmPayrollEmp
    Dim Clsmain As New ClsClasses
    Dim Tb As New DataTable
    Dim Caption As String
    ''' <summary>The amounts of a row: TotalPay adds the first eight and takes off the others.</summary>
    ReadOnly Amounts() As String = {"BasicSalary", "HousingAllow", "TransAllow", "HealthInsurance", "OtherAllow", "BonusAmount", "TotalOverTime", "AllowanceLeave", "TotalDeduction", "AbesnAmount", "Loan", "Socialinsurance"}

    Private Sub FrmPayrollEmp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Caption = Me.Text
        If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
            DtOrder.CustomFormat = "yyyy/MM"
        Else
            DtOrder.CustomFormat = "MM/yyyy"
        End If
        Dim Ds As New DataSet, Ds1 As New DataSet, Ds2 As New DataSet
        ' BranchID preselects the user's branch as the default filter.
        Clsmain.filldataset(CmbBranchName, Ds, "SELECT BWCode,BWBrWaName,BWBrWaName FROM BranchsAndWarehouse where BWType=0", "1")
        CmbBranchName.SelectedValue = BranchID
        If currentLanguage = "ar-Sa" Then
            Clsmain.filldataset(CmbJobDepartment, Ds1, "SELECT DepartmentID,DepartmentNameA FROM Departments", "1")
            Clsmain.filldataset(CmbBank, Ds2, "SELECT MDCode,MName FROM MainData where MFrmValue=0", "2")
        Else
            Clsmain.filldataset(CmbJobDepartment, Ds1, "SELECT DepartmentID,DepartmentNameE FROM Departments", "1")
            Clsmain.filldataset(CmbBank, Ds2, "SELECT MDCode,MNameEng FROM MainData where MFrmValue=0", "2")
        End If
        ' A department value of "0" gives @Dep = 0, which GetCommand reads as every department.
        CmbJobDepartment.SelectedValue = "0"
        BrowseMode()
    End Sub

    Function GetCommand() As SqlDataAdapter
        ' A branch or department of 0 turns that filter off through the @B=0 and @Dep=0 tests. The
        ' date key is built like FrmOverTimeOrder's AddOverDate, so both screens match on the same
        ' text.
        Dim Ad As New SqlDataAdapter("SELECT * FROM ViewPayroll WHERE PayRollDate=@D AND (@B=0 OR BranchID=@B) AND (@Dep=0 OR DepartmentID=@Dep) ORDER BY EmployeeCode", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@D", DtOrder.Text & "/" & Clsmain.GetAnyDays(DtOrder.Value))
        Ad.SelectCommand.Parameters.AddWithValue("@B", Val(CmbBranchName.SelectedValue))
        Ad.SelectCommand.Parameters.AddWithValue("@Dep", Val(CmbJobDepartment.SelectedValue))
        Return Ad
    End Function

    Sub LoadData()
        ' A new table is bound on each load, so the grid's columns follow whatever ViewPayroll
        ' returns.
        Tb = New DataTable
        GetCommand().Fill(Tb)
        DataGridView1.DataSource = Tb
        ' On an empty table SUM gives DBNull, whose text is empty, so Val shows the total as 0.
        TxtTotal.Text = Val(Tb.Compute("SUM(TotalPay)", "").ToString)
        ' With no rows, the empty ID is read as 0 and the detail fields are cleared.
        If Tb.Rows.Count = 0 Then ShowConData("")
    End Sub

    ''' <summary>The row's fields are locked; Edit follows the archived year and the row's posting.</summary>
    Sub BrowseMode()
        For Each C As Control In Controls
            ' This is the same set of controls that BtnEdit_Click unlocks; TxtTotal is never
            ' editable.
            If (TypeOf C Is TextBox And C.Name <> "TxtTotal") Or C Is CmbPaymentType Or C Is CmbBank Then C.Enabled = False
        Next
        BtnSave.Enabled = False
        BtnUndo.Enabled = False
        BtnFind.Enabled = True
        BtnPrint.Enabled = True
        BtnExit.Enabled = True
        DataGridView1.Enabled = True
        BtnEdit.Enabled = Not FYear
    End Sub

    ''' <summary>Shows a PayRoll row; the title tells whether it is posted, and a posted row can't be edited.</summary>
    Sub ShowConData(ID As String)
        Dim T As New DataTable
        Dim Ad As New SqlDataAdapter("SELECT * FROM PayRoll WHERE PayRollID=@ID", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@ID", Val(ID))
        Ad.Fill(T)
        For Each C As DataColumn In T.Columns
            ' Column X fills the top-level text box TxtX when one exists. BtnSave_Click reads
            ' amounts back through the same TxtX names, so a column and its box must keep matching
            ' names.
            If Controls.ContainsKey("Txt" & C.ColumnName) Then Controls("Txt" & C.ColumnName).Text = If(T.Rows.Count = 0, "", T.Rows(0)(C).ToString)
        Next
        If T.Rows.Count = 0 Then Me.Text = Caption : BtnEdit.Enabled = False : Exit Sub
        ' A stored PaymentType of 1 selects the second entry; any other value, including empty,
        ' selects the first.
        CmbPaymentType.SelectedIndex = If(Val(T.Rows(0)("PaymentType").ToString) = 1, 1, 0)
        CmbBank.SelectedValue = Val(T.Rows(0)("BankID").ToString).ToString
        LblEmp.Text = T.Rows(0)("EmployeeCode").ToString
        ' The document type passed to DocmentPost depends on the payment type. A non-zero result
        ' is the posting number, and it locks the row.
        Dim MoveNo = Clsmain.DocmentPost(BranchID, FinancialID, ID, If(CmbPaymentType.SelectedIndex = 1, "103", "102"))
        If MoveNo <> 0 Then
            Me.Text = Caption & " | " & Clsmain.GetMsg("PostInvoice") & " " & MoveNo
            BtnEdit.Enabled = False
        Else
            Me.Text = Caption & " | " & Clsmain.GetMsg("NotPostInvoice")
            BtnEdit.Enabled = Not FYear
        End If
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        Try
            ' Selection changes are ignored during an edit. The Try covers moments with no current
            ' row, such as a rebind.
            If BtnSave.Enabled = False Then ShowConData(DataGridView1.CurrentRow.Cells("PayRollID").Value.ToString)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnFind_Click(sender As Object, e As EventArgs) Handles BtnFind.Click
        LoadData()
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        If TxtPayRollID.Text = "" Then MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        For Each C As Control In Controls
            If (TypeOf C Is TextBox And C.Name <> "TxtTotal") Or C Is CmbPaymentType Or C Is CmbBank Then C.Enabled = True
        Next
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnEdit.Enabled = False
        BtnFind.Enabled = False
        BtnPrint.Enabled = False
        BtnExit.Enabled = False
        DataGridView1.Enabled = False
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' Payment type index 1 needs a bank selected before the row can be saved.
        If CmbPaymentType.SelectedIndex = 1 And Val(CmbBank.SelectedValue) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("CashFundN"), Clsmain.GetMsg("HeaderRepN")) : CmbBank.Focus() : Exit Sub
        End If
        ' Each amount appends ",Name=@Name" to the SET list, so WHERE can only be added after the
        ' loop.
        Dim Cmd As New SqlCommand("UPDATE PayRoll SET Days=@Days,PaymentType=@PaymentType,BankID=@BankID,Notes=@Notes,TotalPay=@TotalPay", New SqlConnection(SqlConstring))
        Dim Total As Double = 0
        For i = 0 To Amounts.Length - 1
            Dim V = Val(Controls("Txt" & Amounts(i)).Text)
            Cmd.CommandText &= "," & Amounts(i) & "=@" & Amounts(i)
            Cmd.Parameters.AddWithValue("@" & Amounts(i), V)
            ' Indices 0 to 7 are added and the last four are subtracted. For example, basic 5000,
            ' housing 1000, deduction 200 and loan 300 give 5500, stored rounded to two places.
            Total += If(i < 8, V, -V)
        Next
        Cmd.CommandText &= " WHERE PayRollID=@ID"
        Cmd.Parameters.AddWithValue("@Days", Val(TxtDays.Text))
        Cmd.Parameters.AddWithValue("@PaymentType", CmbPaymentType.SelectedIndex)
        Cmd.Parameters.AddWithValue("@BankID", Val(CmbBank.SelectedValue))
        Cmd.Parameters.AddWithValue("@Notes", TxtNotes.Text)
        Cmd.Parameters.AddWithValue("@TotalPay", Math.Round(Total, 2))
        Cmd.Parameters.AddWithValue("@ID", Val(TxtPayRollID.Text))
        Cmd.Connection.Open()
        Cmd.ExecuteNonQuery()
        Cmd.Connection.Close()
        ' The ID is kept before BrowseMode and LoadData, because rebinding can raise
        ' SelectionChanged and reload other fields. ShowConData(ID) then shows the saved row
        ' again.
        Dim ID = TxtPayRollID.Text
        BrowseMode()
        LoadData()
        ShowConData(ID)
    End Sub

    Private Sub BtnUndo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        BrowseMode()
        ' The stored row is read again, which discards unsaved input.
        ShowConData(TxtPayRollID.Text)
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        Try
            Dim Ds As New Reports.DSReport
            ' GetCommand is reused, so the report covers the month, branch and department set in
            ' the filters now, even if Find hasn't been pressed since they changed.
            GetCommand().Fill(Ds, "ViewPayroll")
            Call New Reports.ClsReport().SetvaluesForReport("", Ds, Application.StartupPath & "\RbtPayRoll.rpt", "ViewPayroll")
            Dim Frm As New Reports.FrmMainReport
            Frm.GetValue(2, Caption & " : " & DtOrder.Text)
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' F7 and F4 act only when their buttons are enabled, so both stay out of reach while a row
        ' is being edited.
        If keyData = Keys.F7 And BtnFind.Enabled Then LoadData()
        If keyData = Keys.F4 And BtnPrint.Enabled Then BtnPrint.PerformClick()
        If keyData = Keys.Escape And BtnExit.Enabled Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
