Imports System.Data.SqlClient
''' <summary>
''' One employee's contracts: type, status, dates, working time, leave days, tickets and the pay
''' components. PayrollDes, the settlement, leave pay, tickets and the contract-end alerts read the
''' contract with the latest ContractStart, so two contracts of one employee may not share a start.
''' </summary>
Public Class FrmContract
    ''' <summary>False while adding, True while editing.</summary>
    Dim X As Boolean = True
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' A single table instance, cleared and refilled by LoadLeave, stays the grid's data source. Ad
    ''' is rebuilt on each load for the current employee.
    ''' </summary>
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' This runs after BTNENABLEDTRUE has set these buttons True, so a permission can only withdraw
    ''' them. Each button is checked against PermissionString, which Load reads before the first
    ''' call, under its own numeric code.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim ClsPermission As New FilesManager.ClsPermissions
        BtnNew.Enabled = ClsPermission.HasPermission(PermissionString, 196)
        BtnEdit.Enabled = ClsPermission.HasPermission(PermissionString, 198)
        BtnDelete.Enabled = ClsPermission.HasPermission(PermissionString, 197)
        BtnPrint.Enabled = ClsPermission.HasPermission(PermissionString, 199)
    End Sub
    ''' <summary>
    ''' Only the form's direct controls are walked, so text boxes inside containers are not cleared.
    ''' The date fields are emptied separately, and empty dates fail IsDate in Validations.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each Ctl As Object In Me.Controls
            If TypeOf Ctl Is TextBox Then Ctl.Text = ""
        Next
        DTContractStart.Text = ""
        DTContractEnd.Text = ""
    End Sub
    ''' <summary>
    ''' Recursion reaches into every container, so each TextBox and ComboBox at any depth is
    ''' disabled. The date fields are set again at each level. EnableTrueTextBox is the mirror of
    ''' this method.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctl1 As Control In root.Controls
            EnableFalseTextBox(ctl1)
            If TypeOf ctl1 Is TextBox Or TypeOf ctl1 Is ComboBox Then ctl1.Enabled = False
        Next
        DTContractStart.Enabled = False
        DTContractEnd.Enabled = False
    End Sub
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctl1 As Control In root.Controls
            EnableTrueTextBox(ctl1)
            If TypeOf ctl1 Is TextBox Or TypeOf ctl1 Is ComboBox Then ctl1.Enabled = True
        Next
        DTContractStart.Enabled = True
        DTContractEnd.Enabled = True
    End Sub
    ''' <summary>
    ''' Browse mode, where order matters. EnableFalseTextBox also disables the employee pickers, so
    ''' they are re-enabled after it. SetThisFormPermissions comes after the buttons are set True so
    ''' that it can turn them off.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnNew.Enabled = True
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True
        EnableFalseTextBox(Me)
        SetThisFormPermissions()
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        BtnBrowse.Enabled = True
    End Sub
    ''' <summary>
    ''' Edit mode: every input opens, while the employee pickers and Browse lock, so the contract
    ''' stays with the employee whose contracts the grid shows.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnNew.Enabled = False
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        BtnPrint.Enabled = False
        EnableTrueTextBox(Me)
        CmbEmpNo.Enabled = False
        CmbEmpName.Enabled = False
        BtnBrowse.Enabled = False
    End Sub
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = False Then Exit Sub
        SAVERECORD()
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    Function Validations() As Boolean
        ' Checks stop at the first failure and focus the field at fault. An unset type or status
        ' fails without any message.
        Validations = True
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN")) : CmbEmpNo.Focus() : Validations = False : Exit Function
        End If
        If CmbEmpName.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN")) : CmbEmpName.Focus() : Validations = False : Exit Function
        End If
        If CmbContractType.SelectedValue = 0 Then CmbContractType.Focus() : Validations = False : Exit Function
        If CmbContractStatus.SelectedValue = 0 Then CmbContractStatus.Focus() : Validations = False : Exit Function
        ' Both dates must parse. The text then compares correctly because yyyy/MM/dd is fixed
        ' width and zero padded, so text order follows year, then month, then day.
        If Not IsDate(DTContractStart.Text) Then
            MessageBox.Show(Clsmain.GetMsg("EnterDate"), Clsmain.GetMsg("HeaderRepN")) : DTContractStart.Focus() : Validations = False : Exit Function
        End If
        If Not IsDate(DTContractEnd.Text) Then
            MessageBox.Show(Clsmain.GetMsg("EnterDate"), Clsmain.GetMsg("HeaderRepN")) : DTContractEnd.Focus() : Validations = False : Exit Function
        End If
        ' Text comparison, as every reader of these dates does (yyyy/MM/dd).
        If DTContractStart.Text > DTContractEnd.Text Then
            MessageBox.Show(Clsmain.GetMsg("DataMin"), Clsmain.GetMsg("HeaderRepN")) : DTContractEnd.Focus() : Validations = False : Exit Function
        End If
        ' A basic salary of 0, or text that Val cannot read, is rejected.
        If Val(TxtBasicSalary.Text) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("SalerGana"), Clsmain.GetMsg("HeaderRepN")) : TxtBasicSalary.Focus() : Validations = False : Exit Function
        End If
        ' The readers sum the contracts that share the latest start, so a second one would double the pay.
        Using Con As New SqlConnection(SqlConstring), Com As New SqlCommand("Select count(*) from Contracts where EmployeeCode=@EmployeeCode and ContractStart=@ContractStart and ContractID<>@ContractID", Con)
            ' ContractID<>@ContractID leaves out the contract being edited, so an edit that keeps
            ' its own start passes. While adding, an empty TxtID gives 0 through Val.
            Com.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Com.Parameters.AddWithValue("@ContractStart", DTContractStart.Text)
            Com.Parameters.AddWithValue("@ContractID", Val(TxtID.Text))
            Con.Open()
            If CInt(Com.ExecuteScalar()) > 0 Then
                MessageBox.Show(Clsmain.GetMsg("ContractStartFound"), Clsmain.GetMsg("HeaderRepN")) : DTContractStart.Focus() : Validations = False : Exit Function
            End If
        End Using
    End Function
    ''' <summary>Inserts (X=False) or updates (X=True) the contract numbered in TxtID.</summary>
    Sub SAVERECORD()
        ' The connection opens before the Try. The command text depends on X, and both statements
        ' share the same parameters.
        Dim ComConnection As New SqlConnection
        ComConnection.ConnectionString = SqlConstring
        ComConnection.Open()
        Dim ComCommand As New SqlCommand
        ComCommand.Connection = ComConnection
        ComCommand.CommandType = CommandType.Text
        Try
            If X = False Then
                ' A new contract gets its number from MaxRecord2 only now, at save time, so no
                ' number is reserved while adding.
                TxtID.Text = Clsmain.MaxRecord2("Contracts", "ContractID")
                ComCommand.CommandText = "Insert into Contracts (ContractID,EmployeeCode,ContractType,ContractStatusID,ContractStart,ContractEnd,WorkingDays,WorkingHours,NoOfVacationDay,NoOfTicket,BasicSalary,HousingAllow,TransAllow,HealthInsurance,OtherAllow,TicketAmount,Net,SocialnsuranceAmount) Values (@ContractID,@EmployeeCode,@ContractType,@ContractStatusID,@ContractStart,@ContractEnd,@WorkingDays,@WorkingHours,@NoOfVacationDay,@NoOfTicket,@BasicSalary,@HousingAllow,@TransAllow,@HealthInsurance,@OtherAllow,@TicketAmount,@Net,@SocialnsuranceAmount)"
            Else
                ComCommand.CommandText = "UPDATE dbo.Contracts SET EmployeeCode=@EmployeeCode,ContractType=@ContractType,ContractStatusID=@ContractStatusID,ContractStart=@ContractStart,ContractEnd=@ContractEnd,WorkingDays=@WorkingDays,WorkingHours=@WorkingHours,NoOfVacationDay=@NoOfVacationDay,NoOfTicket=@NoOfTicket,BasicSalary=@BasicSalary,HousingAllow=@HousingAllow,TransAllow=@TransAllow,HealthInsurance=@HealthInsurance,OtherAllow=@OtherAllow,TicketAmount=@TicketAmount,Net=@Net,SocialnsuranceAmount=@SocialnsuranceAmount where ContractID=@ContractID"
            End If
            ' Net is recomputed from the current fields before it is bound, so a value typed
            ' straight into TxtNet is not what gets stored.
            SumNet(Nothing, Nothing)
            With ComCommand.Parameters
                ' Val turns empty or non-numeric fields into 0. The dates go in as NVarChar text,
                ' which is why start dates are compared as text in Validations and ordered as text
                ' in LoadLeave.
                .Add("@ContractID", SqlDbType.Int).Value = Val(TxtID.Text)
                .Add("@EmployeeCode", SqlDbType.NVarChar, 50).Value = CmbEmpNo.Text
                .Add("@ContractType", SqlDbType.Int).Value = CmbContractType.SelectedValue
                .Add("@ContractStatusID", SqlDbType.Int).Value = CmbContractStatus.SelectedValue
                .Add("@ContractStart", SqlDbType.NVarChar, 50).Value = DTContractStart.Text
                .Add("@ContractEnd", SqlDbType.NVarChar, 50).Value = DTContractEnd.Text
                .Add("@WorkingDays", SqlDbType.Int).Value = Val(TxtWorkingDays.Text)
                .Add("@WorkingHours", SqlDbType.Float).Value = Val(TxtWorkingHours.Text)
                .Add("@NoOfVacationDay", SqlDbType.Int).Value = Val(TxtNoOfVacationDay.Text)
                .Add("@NoOfTicket", SqlDbType.Int).Value = Val(TxtNoOfTicket.Text)
                .Add("@BasicSalary", SqlDbType.Float).Value = Val(TxtBasicSalary.Text)
                .Add("@HousingAllow", SqlDbType.Float).Value = Val(TxtHousingAllow.Text)
                .Add("@TransAllow", SqlDbType.Float).Value = Val(TxtTransAllow.Text)
                .Add("@HealthInsurance", SqlDbType.Float).Value = Val(TxtHealthInsurance.Text)
                .Add("@OtherAllow", SqlDbType.Float).Value = Val(TxtOtherAllow.Text)
                .Add("@TicketAmount", SqlDbType.Float).Value = Val(TxtTicketAmount.Text)
                .Add("@Net", SqlDbType.Float).Value = Val(TxtNet.Text)
                .Add("@SocialnsuranceAmount", SqlDbType.Float).Value = Val(TxtSocialnsuranceAmount.Text)
            End With
            ' On success the form returns to browse mode, and LoadLeave refreshes the grid and
            ' clears the fields. When nothing is affected, the form stays in edit mode.
            If ComCommand.ExecuteNonQuery() > 0 Then
                BTNENABLEDTRUE()
                LoadLeave()
                Beep()
            End If
        Catch ex As Exception
        End Try
        ComCommand.Dispose()
        ComConnection.Close()
    End Sub
    ''' <summary>
    ''' Net as the payroll posting counts a month's pay: salary and allowances less social insurance.
    ''' </summary>
    Private Sub SumNet(sender As Object, e As EventArgs) Handles TxtBasicSalary.TextChanged, TxtHousingAllow.TextChanged, TxtTransAllow.TextChanged, TxtHealthInsurance.TextChanged, TxtOtherAllow.TextChanged, TxtSocialnsuranceAmount.TextChanged
        ' Val reads each field's leading number. Basic 3000, housing 750, transport 300, health
        ' 200, other 0 and social insurance 270 give 3000 + 750 + 300 + 200 + 0 - 270 = 3980.
        ' TicketAmount is neither added nor a trigger. "1,500" reads as 1, since Val stops at the
        ' comma.
        TxtNet.Text = Val(TxtBasicSalary.Text) + Val(TxtHousingAllow.Text) + Val(TxtTransAllow.Text) + Val(TxtHealthInsurance.Text) + Val(TxtOtherAllow.Text) - Val(TxtSocialnsuranceAmount.Text)
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    Sub BTNUPDATERECORD()
        ' X True makes SAVERECORD update the contract numbered in TxtID, so a contract must be
        ' shown first.
        If TxtID.Text = "" Then MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        X = True
        BtnEnableFalse()
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        ' Only the mode changes here. The fields keep what was typed until a grid row is clicked
        ' or LoadLeave clears them.
        BTNENABLEDTRUE()
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' A shortcut whose button is disabled exits with the default False and skips the base
        ' class, so the key goes no further. F12 opens the employee search like F10, but it
        ' depends on CmbEmpNo being enabled. Escape closes the form and returns True.
        If (keyData = Keys.F8) Then
            If BtnDelete.Enabled = True Then DELETEDRECORD() Else Exit Function
        End If
        If (keyData = Keys.F2) Then
            If BtnNew.Enabled = True Then BTNADDRECORD() Else Exit Function
        End If
        If (keyData = Keys.F4) Then
            If BtnPrint.Enabled = True Then BTNPRINTED() Else Exit Function
        End If
        If (keyData = Keys.F10) Then
            If BtnBrowse.Enabled = True Then BTNBROWSEEMPLOYEE() Else Exit Function
        End If
        If (keyData = Keys.F6) Then
            If BtnUndo.Enabled = True Then BTNENABLEDTRUE() Else Exit Function
        End If
        If (keyData = Keys.F3) Then
            If BtnEdit.Enabled = True Then BTNUPDATERECORD() Else Exit Function
        End If
        If (keyData = Keys.F5) Then
            If BtnSave.Enabled = True Then BTNSAVEANDUPDATERECORD() Else Exit Function
        End If
        If (keyData = Keys.Escape) Then
            If BtnExit.Enabled = True Then Close() : Return True Else Exit Function
        End If
        If (keyData = Keys.F12) Then
            If CmbEmpNo.Enabled = True Then BTNBROWSEEMPLOYEE()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Sub DELETEDRECORD()
        If TxtID.Text = "" Then MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        ' The prompt's default button is No, and only a Yes goes on to the delete.
        Dim MSGS As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If MSGS <> vbYes Then Exit Sub
        Dim ComConnection As New SqlConnection
        ComConnection.ConnectionString = SqlConstring
        ComConnection.Open()
        Dim ComCommand As New SqlCommand("Delete from dbo.Contracts where ContractID=@ContractID", ComConnection)
        Try
            ComCommand.Parameters.AddWithValue("@ContractID", Val(TxtID.Text))
            ' A successful delete reloads the grid, which also clears the fields. Any exception
            ' shows NotDeleteN.
            If ComCommand.ExecuteNonQuery() > 0 Then LoadLeave()
        Catch ex As Exception
            MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        End Try
        ComCommand.Dispose()
        ComConnection.Close()
    End Sub
    Function ShowConData(ByVal ConNo As String)
        Try
            ' The fields are filled from one contract found by its number. Net is not read:
            ' assigning changed values to the salary fields raises their TextChanged handlers, and
            ' SumNet recomputes TxtNet from them. The employee pickers are left as they are.
            Using comcon As New SqlConnection(SqlConstring), comcom As New SqlCommand("Select * from dbo.Contracts where ContractID=@ContractID", comcon)
                comcom.Parameters.AddWithValue("@ContractID", Val(ConNo))
                comcon.Open()
                Dim dr As SqlDataReader = comcom.ExecuteReader
                If dr.Read = True Then
                    TxtID.Text = dr("ContractID").ToString
                    CmbContractType.SelectedValue = dr("ContractType").ToString
                    CmbContractStatus.SelectedValue = dr("ContractStatusID").ToString
                    DTContractStart.Text = dr("ContractStart").ToString
                    DTContractEnd.Text = dr("ContractEnd").ToString
                    TxtWorkingDays.Text = dr("WorkingDays").ToString
                    TxtWorkingHours.Text = dr("WorkingHours").ToString
                    TxtNoOfVacationDay.Text = dr("NoOfVacationDay").ToString
                    TxtNoOfTicket.Text = dr("NoOfTicket").ToString
                    TxtBasicSalary.Text = dr("BasicSalary").ToString
                    TxtHousingAllow.Text = dr("HousingAllow").ToString
                    TxtTransAllow.Text = dr("TransAllow").ToString
                    TxtHealthInsurance.Text = dr("HealthInsurance").ToString
                    TxtOtherAllow.Text = dr("OtherAllow").ToString
                    TxtTicketAmount.Text = dr("TicketAmount").ToString
                    TxtSocialnsuranceAmount.Text = dr("SocialnsuranceAmount").ToString
                End If
                dr.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' One contract goes to RptPrintContracts, a list to RptReportContracts; FrmOptionsPrintSearch's
    ''' "FrmCon" branch adds the contract type and start range to the filter.
    ''' </summary>
    Function BTNPRINTED()
        Try
            ' EmployeeCodeR and TypeFrm are set before FrmOptionsPrintSearch opens. PrintOpID and
            ' SqlTypefrm are read after it closes, and TypeFrm is emptied again.
            EmployeeCodeR = CmbEmpNo.Text
            TypeFrm = "FrmCon"
            Dim Frm As New FrmOptionsPrintSearch
            Frm.ShowDialog()
            TypeFrm = ""
            ' The language letter picks which language's type and status names fill the columns
            ' aliased with A.
            Dim Lang As String = If(currentLanguage = "ar-Sa", "A", "E")
            ' The typed table holds the A names only; the passport and company fields the reports
            ' carry are not view columns, so they go as empty texts as the table's own query had them.
            Dim Sql As String = "Select ContractTypeName" & Lang & " as ContractTypeNameA,ContractStatusName" & Lang & " as ContractStatusNameA,ContractID,ContractStart,ContractEnd,BasicSalary,Net,EmployeeCode,EmployeeNameA,ContractType,ContractStatusID,WorkingDays,WorkingHours,NoOfVacationDay,NoOfTicket,PayType,HousingAllow,TransAllow,HealthInsurance,OtherAllow,TicketAmount,EmployeeNameE,HireDate,CountryID,CConNameArb,CConNameEng,'' AS PassNo,'' AS PassDate,'' AS PassPlace,'' AS IDNo,'' AS IDDate,'' AS IDPlace,'' AS NameCom,'' AS MangerCom,'' AS IDCom,'' AS DateCom,SponsorAddress,SponsorPhone,SponsorName,Expr1,Passwords,GenderID,DOBHI,DOBGR,BloodType,Qualification,Major,Nationality,MaritalStatus,ReligionID,PassportNo,PassportExpires,BankAccountNo,SocialInsurance,BankName,Dependents,MedicalInsExpires,MedicalInsurance,DrivingLicExpires,DrivingLicNo,ResidenceExpires,ResidenceNo,NationalExpires,NationalNo,BWBrWaName,JobNameE,JobNameA,BloodTypeName,BloodTypeID,AddressE,AddressA,Phone,Mobile,Email,DepartmentNameE,DepartmentNameA,SocialnsuranceAmount from ViewContract where "
            Dim Code As String = "EmployeeCode=@EmployeeCode"
            Dim RptFile As String = Application.StartupPath & "\RptReportContracts.rpt"
            ' An empty choice prints nothing. "1" is this contract on RptPrintContracts, "2" is
            ' every contract with a nonzero number, and "3" is all of this employee's contracts;
            ' the last two use RptReportContracts. SqlTypefrm is appended in each case.
            If PrintOpID = "" Then
                Exit Function
            ElseIf PrintOpID = "1" Then
                Sql = Sql & Code & " and ContractID=@ContractID" & SqlTypefrm
                RptFile = Application.StartupPath & "\RptPrintContracts.rpt"
            ElseIf PrintOpID = "2" Then
                Sql = Sql & "ContractID<>0" & SqlTypefrm
            ElseIf PrintOpID = "3" Then
                Sql = Sql & Code & SqlTypefrm
            End If
            Dim RptAd As New SqlDataAdapter(Sql, SqlConstring)
            ' Both parameters are always added, even when the chosen filter uses only one of them
            ' or neither.
            RptAd.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            RptAd.SelectCommand.Parameters.AddWithValue("@ContractID", Val(TxtID.Text))
            ' The rows fill the ViewContract table of the typed report data set.
            ' SetvaluesForReport receives that data set with the report file before FrmMainReport
            ' is shown.
            Dim Ds As New Reports.DSReport
            RptAd.Fill(Ds, "ViewContract")
            Dim ClsReports As New Reports.ClsReport
            ClsReports.SetvaluesForReport("", Ds, RptFile, "ViewContract")
            Dim Frmreport As New Reports.FrmMainReport
            Frmreport.Show()
        Catch ex As Exception
        End Try
    End Function
    Private Sub Numbers_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBasicSalary.KeyPress, TxtHousingAllow.KeyPress, TxtTransAllow.KeyPress, TxtHealthInsurance.KeyPress, TxtOtherAllow.KeyPress, TxtTicketAmount.KeyPress, TxtSocialnsuranceAmount.KeyPress, TxtWorkingHours.KeyPress, TxtWorkingDays.KeyPress, TxtNoOfVacationDay.KeyPress, TxtNoOfTicket.KeyPress
        ' Digits, the dot and backspace (character 8) are allowed. A second dot can still be
        ' typed, and Val then reads "1.2.3" as 1.2.
        If Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "." Or Asc(e.KeyChar) = 8) Then e.Handled = True
    End Sub
    Private Sub LoadLeave()
        Dim Lang As String = If(currentLanguage = "ar-Sa", "A", "E")
        ' Lists the chosen employee's contracts ordered by ContractStart as text, which matches
        ' date order for yyyy/MM/dd. The language letter picks the names shown under the A
        ' aliases.
        Ad = New SqlDataAdapter("Select ContractID,ContractTypeName" & Lang & " as ContractTypeNameA,ContractStatusName" & Lang & " as ContractStatusNameA,ContractStart,ContractEnd,BasicSalary,Net from ViewContract where EmployeeCode=@EmployeeCode order by ContractStart", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        cmd = New SqlCommandBuilder(Ad)
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
        ' The fields are cleared after each load, so no contract is shown until a row is clicked,
        ' and Edit and Delete ask for a selection.
        CLEARDATA()
    End Sub
    ''' <summary>
    ''' The lists are filled first so the employee code and later contract values can match items.
    ''' The selection handler is called directly to load the name and the grid. PermissionString is
    ''' read before BTNENABLEDTRUE applies it, and ArchiveFiles runs last so the archived-year locks
    ''' win.
    ''' </summary>
    Private Sub FrmContract_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        CmbEmpNo.Text = EmployeeCodeR
        CmbEmpNo_SelectedIndexChanged(sender, e)
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        ArchiveFiles()
    End Sub
    ''' <summary>In an archived year the editing buttons stay disabled.</summary>
    Public Sub ArchiveFiles()
        If FYear = True Then
            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub
    Sub FillComboBoxes()
        If currentLanguage = "ar-Sa" Then
            Clsmain.filldataset(CmbContractType, New DataSet, "SELECT ContractTypeID,ContractTypeNameA,ContractTypeNameE FROM ContractType", "2")
            Clsmain.filldataset(CmbContractStatus, New DataSet, "SELECT ContractStatusID,ContractStatusNameA,ContractStatusNameE FROM ContractStatus", "2")
        Else
            Clsmain.filldataset(CmbContractType, New DataSet, "SELECT ContractTypeID,ContractTypeNameE,ContractTypeNameA FROM ContractType", "2")
            Clsmain.filldataset(CmbContractStatus, New DataSet, "SELECT ContractStatusID,ContractStatusNameE,ContractStatusNameA FROM ContractStatus", "2")
        End If
        ' Both employee lists come from the same view with the same arguments, so codes and names
        ' stay in step. The name list uses the current language's name.
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
        Else : Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
        End If
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    Sub BTNADDRECORD()
        ' X False makes SAVERECORD insert. The employee stays chosen, while type and status go to
        ' 0 so that Validations demands a choice.
        X = False
        CLEARDATA()
        BtnEnableFalse()
        CmbContractType.SelectedValue = 0
        CmbContractStatus.SelectedValue = 0
        CmbContractType.Focus()
    End Sub
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            If currentLanguage = "ar-Sa" Then
                ' Fills in the name for the typed or chosen code, then reloads that employee's
                ' contracts. Any lookup error is ignored.
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
            End If
            LoadLeave()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' This runs on SelectionChangeCommitted, which a user's pick raises but a name set from code
    ''' does not. So the name that CmbEmpNo_SelectedIndexChanged writes does not run this reverse
    ''' lookup.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
            Else
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)
            End If
            LoadLeave()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ' Loads the clicked row's contract by its ContractID. A click with no current row ends
            ' in the catch and is ignored.
            ShowConData(DataGridView1.CurrentRow.Cells("ContractID").Value)
        Catch ex As Exception
        End Try
    End Sub
    Sub BTNBROWSEEMPLOYEE()
        ' EmpS is set to "1" before the search dialog opens, and EmployeeCodeR is copied into
        ' CmbEmpNo after it closes.
        EmpS = "1"
        Dim Frm As New FrmSearchEmployees
        Frm.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR
    End Sub
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub
End Class
