Partial Public Class FrmSettlement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ArchiveFiles runs last, so in an FYear session the write buttons end up disabled whatever
    ''' BTNENABLEDTRUE set before it.
    ''' </summary>
    Private Sub FrmSettlement_Load(sender As Object, e As EventArgs) Handles Me.Load
        FillComboBoxes()
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        ArchiveFiles()
    End Sub

    ''' <summary>
    ''' A settlement picked in FrmReportSettelment arrives in SettRID and is loaded once.
    ''' </summary>
    Private Sub FrmSettlement_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TxtID.Text = SettRID
        If TxtID.Text <> "" Then
            ShowSavePay()
        End If
        ' SettRID is cleared after use so that a later opening of the form starts without a loaded
        ' settlement.
        SettRID = ""
    End Sub

    Sub FillComboBoxes()
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
        End If
        Clsmain.FILLCOMBOBOX8("MainData", "MName", "MDCode", "MFrmValue", "0", "MBranchID", BranchID, CmbBanck)
        ' PaymentType is stored as the value of this list: 0 cash, 1 cheque.
        Dim TbType As New DataTable
        ' ID is an Integer so that the SelectedValue = 0 in BTNADDRECORD matches the cash row.
        TbType.Columns.Add("ID", GetType(Integer))
        TbType.Columns.Add("Name")
        If currentLanguage = "ar-Sa" Then
            TbType.Rows.Add(0, "نقدي")
            TbType.Rows.Add(1, "شيك")
        Else
            TbType.Rows.Add(0, "Cash")
            TbType.Rows.Add(1, "Cheque")
        End If
        CmbType.DataSource = TbType
        CmbType.DisplayMember = "Name"
        CmbType.ValueMember = "ID"
    End Sub

    ''' <summary>
    ''' With FYear True, all write buttons are disabled, while Print and Exit stay as they are.
    ''' </summary>
    Sub ArchiveFiles()
        If FYear = True Then
            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub

    Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        ' No employee chosen yet, so that choosing any one loads its figures.
        CmbEmpNo.SelectedIndex = -1
        ' The new SettNo is also the upper bound for the earlier-settlement sums (SettNo < this
        ' number) in GetSettNo, GetLeaveNo and GetTick.
        TxtSetNo.Text = Clsmain.MaxRecordC2("SettlementEmp", "SettNo")
        DtSett.Text = Format(Now, "yyyy/MM/dd")
        CmbTypeSett.SelectedIndex = 0
        CmbType.SelectedValue = 0
        ' With both date boxes unchecked, GetLeaveNo and GetSettNo put zero days and amounts until
        ' the user checks a date.
        DTLeave.Checked = False
        DTPeriodSet.Checked = False
        LBlPeriodAll.Text = ""
        Me.Text = Clsmain.GetMsg("Settlment")
        CmbEmpNo.Focus()
    End Sub

    Private Sub BtnFind_Click(sender As Object, e As EventArgs) Handles BtnFind.Click
        BTNFINDRECORD()
    End Sub

    Sub BTNBROWSEEMPLOYEE()
        EmpS = "1"
        Dim Frm As New FrmSearchEmployees
        ' ShowDialog blocks until the search form closes, so EmployeeCodeR is read only after a
        ' choice has been made there.
        Frm.ShowDialog()
        ' A new code raises CmbEmpNo_SelectedIndexChanged, which loads the employee's figures.
        CmbEmpNo.Text = EmployeeCodeR
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub

    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
            End If
            ' The hire date is the start of every year, month and day count in the entitlement
            ' calculations.
            DTPWork.Text = Clsmain.GetEnter4("EmployeesDetails", "HireDate", "EmployeeCode", CmbEmpNo.Text)
            If BtnSave.Enabled Then
                ' Setting TxtDayS to the text it already holds raises no TextChanged, so the
                ' salary lines are recomputed explicitly. All then runs before SumNet so that the
                ' net includes the new amounts.
                TxtDayS.Text = Val(PayDes(17))
                TxtDayS_TextChanged(sender, e)
                All()
                SumNet()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If currentLanguage = "ar-Sa" Then
                ' The code is looked up by name. When it matches a list item, setting
                ' CmbEmpNo.Text moves its selection and so triggers the full reload in
                ' CmbEmpNo_SelectedIndexChanged.
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
            Else
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Pay component Code of the employee at the settlement date, as PayrollDes gives it.
    ''' </summary>
    Function PayDes(ByVal Code As Integer) As String
        Try
            ' Using closes the connection on every path, including the error return.
            Using Cn As New SqlClient.SqlConnection(SqlConstring)
                Cn.Open()
                Dim Cm As New SqlClient.SqlCommand("Select dbo.PayrollDes(EmployeeCode,@SettDate,'',@Code) as Net from EmployeesDetails where EmployeeCode=@EmployeeCode", Cn)
                Cm.Parameters.AddWithValue("@SettDate", DtSett.Text)
                Cm.Parameters.AddWithValue("@Code", Code)
                Cm.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                ' A NULL result or no matching employee gives "", which the callers' Val reads as
                ' 0.
                Return Cm.ExecuteScalar() & ""
            End Using
        Catch ex As Exception
            ' Any failure, such as no connection or a bad date text, also counts as 0 for the
            ' component.
            Return "0"
        End Try
    End Function

    ''' <summary>
    ''' One handler serves both date boxes, so checking, unchecking or changing either one
    ''' recomputes all entitlements and the net.
    ''' </summary>
    Private Sub DTLeave_ValueChanged(sender As Object, e As EventArgs) Handles DTLeave.ValueChanged, DTPeriodSet.ValueChanged
        All()
        SumNet()
    End Sub

    ''' <summary>
    ''' The salary still due is the monthly pay spread over 30 days, for the days in TxtDayS.
    ''' </summary>
    Private Sub TxtDayS_TextChanged(sender As Object, e As EventArgs) Handles TxtDayS.TextChanged
        If BtnSave.Enabled Then
            ' Example: monthly basic 9000 with 15 days gives 9000 / 30 * 15 = 4500.
            TxtBasicSalary.Text = Math.Round(Val(PayDes(1)) / 30 * Val(TxtDayS.Text), 2)
            TxtHousAllow.Text = Math.Round(Val(PayDes(2)) / 30 * Val(TxtDayS.Text), 2)
            TxtTransAllow.Text = Math.Round(Val(PayDes(3)) / 30 * Val(TxtDayS.Text), 2)
            TxtHostP.Text = Math.Round(Val(PayDes(4)) / 30 * Val(TxtDayS.Text), 2)
            TxtOtherAllow.Text = Math.Round(Val(PayDes(5)) / 30 * Val(TxtDayS.Text), 2)
            ' Social insurance is prorated the same way, but SumNet subtracts it instead of adding
            ' it.
            TxtSocialInsurance.Text = Math.Round(Val(PayDes(15)) / 30 * Val(TxtDayS.Text), 2)
        End If
    End Sub

    ''' <summary>
    ''' The net follows typed changes to these boxes; leave, ticket, loan and other amounts reach it
    ''' through the explicit SumNet calls after All.
    ''' </summary>
    Private Sub TxtBasicSalary_TextChanged(sender As Object, e As EventArgs) Handles TxtBasicSalary.TextChanged, TxtHousAllow.TextChanged, TxtTransAllow.TextChanged, TxtHostP.TextChanged, TxtOtherAllow.TextChanged, TxtSettAmount.TextChanged, TxtSocialInsurance.TextChanged
        SumNet()
    End Sub

    ''' <summary>
    ''' Net = end of service + leave + tickets + salary still due + opening balance + bonus +
    ''' overtime - social insurance - deductions - absence - loan still owed, the same lines the
    ''' settlement is posted with.
    ''' </summary>
    Sub SumNet()
        ' While saving is disabled the loaded totals stay as stored and are not recomputed from
        ' the boxes.
        If BtnSave.Enabled Then
            ' Example: 4500 + 1125 + 450 + 0 + 0 = 6075 salary due; social insurance is kept out
            ' of this sum.
            TxtSalaryAmount.Text = Math.Round(Val(TxtBasicSalary.Text) + Val(TxtHousAllow.Text) + Val(TxtTransAllow.Text) + Val(TxtHostP.Text) + Val(TxtOtherAllow.Text), 2)
            TxtNet.Text = Math.Round(Val(TxtSettAmount.Text) + Val(TxtLeaveAmount.Text) + Val(TxtAmountTicket.Text) + Val(TxtSalaryAmount.Text) + Val(TxtOpenBalance.Text) + Val(TxtBouns.Text) + Val(TxtOverTime.Text) _
                                     - Val(TxtSocialInsurance.Text) - Val(TxtDiscount.Text) - Val(TxtAbsen.Text) - Val(TxtLoan.Text), 2)
        End If
    End Sub
End Class
