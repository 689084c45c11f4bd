' Builds the employee job status report and moves keyboard entry through the employee form.
' BTNPRINTEDForms assembles one SELECT over the contract and passport views. Into it go
' select-list fragments from ShowOldJob and ShowOldSalary; each reads the newest promotion row for
' the code in TxtEmployeeCode and falls back to the contract's own columns when there is none. The
' KeyUp handlers form a chain in which Enter moves focus from field to field, switching
' TabControl1 pages after the password and job fields. Spon keeps CmbSponsorName enabled only for
' a CmbType choice other than the first, and only while BtnSave is enabled. BtnBrowse5 passes an
' account number to and from a tree dialog through the shared AccNoR field.
Imports Classes
Imports System.Data.SqlClient
Imports Reports

Partial Public Class FrmEmployee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds and shows the job status report for the employee code typed in TxtEmployeeCode. Any
    ''' failure shows its message, and no report opens.
    ''' </summary>
    Public Function BTNPRINTEDForms()
        Try
            Dim strReportPath As String
            Dim tableName As String = ""
            ' Only the exact value ar-Sa picks the Arabic column. Either column is later aliased
            ' as ContractTypeNameA, so the report reads one field name whichever language is
            ' active.
            If currentLanguage = "ar-Sa" Then
                tableName = "dbo.ViewContract.ContractTypeNameA"
            Else
                tableName = "dbo.ViewContract.ContractTypeNameE"
            End If
            Dim SQLTXT As String = ""

            ' A fresh typed dataset on each call, handed to ClsReport together with the query
            ' text.
            Dim ds As New Reports.DSReport
            ' Whatever Clsmain.GetLeaveNo returns for today's date (formatted yyyy/MM/dd) becomes
            ' the first select item, aliased LeaveNo. ShowOldJob and ShowOldSalary run while this
            ' string is being built, each opening its own connection. Each returns text that
            ' starts with a comma, so it joins straight after StTypeNameA. The RIGHT OUTER JOIN
            ' keeps the contract row when no passport row exists. The subquery narrows the result
            ' to the contract with the latest ContractStart. Single quotes in the typed code are
            ' doubled, so a code like ab'c becomes 'ab''c' and the literal is not cut short.
            SQLTXT = "SELECT    " & Clsmain.GetLeaveNo(Me.TxtEmployeeCode.Text, Format(Now, "yyyy/MM/dd"), "2") & " as LeaveNo" &
                  ", dbo.ViewContract.ContractID, " &
           " dbo.ViewContract.ContractStart, dbo.ViewContract.ContractEnd, dbo.ViewContract.ContractStatusNameA," &
                     tableName & " as  ContractTypeNameA, dbo.ViewContract.EmployeeCode, dbo.ViewContract.EmployeeNameA, dbo.ViewContract.ContractType, " &
           "           dbo.ViewContract.ContractStatusID, dbo.ViewContract.WorkingDays, dbo.ViewContract.WorkingHours, " &
           " dbo.ViewContract.PayType, dbo.ViewContract.EmployeeNameE, dbo.ViewContract.HireDate, dbo.ViewContract.CountryID, " &
           "           dbo.ViewContract.CConNameArb, dbo.ViewContract.CConNameEng, dbo.ViewContract.Email, " &
           "           dbo.ViewContract.Mobile, dbo.ViewContract.Phone, dbo.ViewContract.AddressE, dbo.ViewContract.AddressA, dbo.ViewContract.BloodTypeID, " &
           "           dbo.ViewContract.BloodTypeName, dbo.ViewContract.BWBrWaName, dbo.ViewContract.NationalNo, " &
           "           dbo.ViewContract.NationalExpires, dbo.ViewContract.ResidenceNo, dbo.ViewContract.ResidenceExpires, dbo.ViewContract.DrivingLicNo, " &
           "           dbo.ViewContract.DrivingLicExpires, dbo.ViewContract.MedicalInsurance, dbo.ViewContract.MedicalInsExpires, dbo.ViewContract.BankName, " &
           "           dbo.ViewContract.SocialInsurance, dbo.ViewContract.BankAccountNo, dbo.ViewContract.PassportExpires, dbo.ViewContract.Dependents, " &
           "           dbo.ViewContract.MaritalStatus, dbo.ViewContract.Nationality, dbo.ViewContract.Major, dbo.ViewContract.Qualification, dbo.ViewContract.BloodType, " &
           "           dbo.ViewContract.ReligionID, dbo.ViewContract.DOBGR, dbo.ViewContract.DOBHI, dbo.ViewContract.GenderID, dbo.ViewContract.Passwords, " &
           "           dbo.ViewContract.SponsorName, dbo.ViewContract.SponsorPhone, dbo.ViewContract.SponsorAddress, dbo.ViewContract.Active,  " &
           "        dbo.ViewContract.CategoryID, " &
           "           dbo.ViewPassport.PassportA, dbo.ViewPassport.PassportE, dbo.ViewPassport.PassportNo, dbo.ViewPassport.IssuPassportDate, dbo.ViewPassport.IssuCountry, " &
           "           dbo.ViewPassport.Notes, dbo.ViewPassport.StratNewDate, dbo.ViewPassport.EndNewDate, dbo.ViewPassport.Period, dbo.ViewPassport.EndNewDateG, " &
           "           dbo.ViewPassport.StratNewDateG, dbo.ViewPassport.TypeID, dbo.ViewContract.MaritalStatusNameE, dbo.ViewContract.MaritalStatusNameA," &
           "           dbo.ViewContract.GenderE, dbo.ViewContract.StTypeNameE, dbo.ViewContract.GenderA, dbo.ViewContract.StTypeNameA " & ShowOldJob() & " " & ShowOldSalary() &
           " FROM         dbo.ViewPassport RIGHT OUTER JOIN " &
           "                      dbo.ViewContract ON dbo.ViewPassport.EmployeeCode = dbo.ViewContract.EmployeeCode" &
           " where  dbo.ViewContract.EmployeeCode='" & Me.TxtEmployeeCode.Text.Replace("'", "''") & "' and  dbo.ViewContract.ContractStart = (Select max(ContractStart) from Contracts where  EmployeeCode='" & Me.TxtEmployeeCode.Text.Replace("'", "''") & "')"

            ' The report file is looked up beside the running executable, not in the working
            ' directory.
            strReportPath = System.Windows.Forms.Application.StartupPath & "\RbtStatusJob.rpt"
            Dim ObjClsReport As New ClsReport
            ' The query, the dataset, the report file and the table name View_Contract_Passport
            ' are passed together. This setup happens before the report form is created.
            ObjClsReport.SetvaluesForReport(SQLTXT, ds, strReportPath, "View_Contract_Passport")
            Dim frm As New FrmMainReport
            ' Show is non-modal, so this method returns at once while the report window stays
            ' open.
            frm.Show()
        Catch ex As Exception
            ' Exceptions rethrown by ShowOldJob or ShowOldSalary land here too. A database error
            ' while building the fragments therefore appears as a message, and the report form is
            ' never created.
            MessageBox.Show(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns a select-list fragment with the department, job and category of the latest promotion
    ''' (highest ID in ViewPromotion), or the contract's own values when there is no promotion. If
    ''' anything throws, the reader and connection are closed and the exception is passed on to
    ''' the caller.
    ''' </summary>
    Function ShowOldJob() As String
        ' A separate connection per call; ShowOldSalary repeats this independently, so building
        ' one report opens two extra connections in sequence.
        Dim SqlCon As New SqlConnection
        Dim SQLreader As SqlDataReader = Nothing
        Try
            SqlCon.ConnectionString = SqlConstring
            Dim SQLCmD As New SqlCommand
            SQLCmD.Connection = SqlCon
            SqlCon.Open()
            ' The newest promotion is the one with the highest ID, not the latest date. The single
            ' @EmployeeCode parameter serves both the outer filter and the subquery.
            SQLCmD.CommandText = "Select * from ViewPromotion where EmployeeCode =@EmployeeCode and ID=(select Max(ID) from ViewPromotion where EmployeeCode =@EmployeeCode)"
            SQLCmD.Parameters.AddWithValue("@EmployeeCode", Me.TxtEmployeeCode.Text)
            SQLreader = SQLCmD.ExecuteReader()
            ' At most one row is read. Duplicate rows sharing the maximum ID would leave all but
            ' the first unused.
            If SQLreader.Read Then
                ' The promotion's names are embedded as constant Unicode literals, so every output
                ' row carries them regardless of the contract row. Apostrophes are doubled, so a
                ' value ab'c becomes N'ab''c'. The N prefix keeps Arabic text as Unicode.
                ShowOldJob = ",N'" & SQLreader.Item("DepartmentNameA").ToString.Replace("'", "''") & "' as DepartmentNameA,N'" & SQLreader.Item("DepartmentNameE").ToString.Replace("'", "''") & "' as DepartmentNameE, " &
                    "N'" & SQLreader.Item("JobNameA").ToString.Replace("'", "''") & "'  as JobNameA, N'" & SQLreader.Item("JobNameE").ToString.Replace("'", "''") & "'  as JobNameE,N'" & SQLreader.Item("CategoryNameA").ToString.Replace("'", "''") & "'  as CategoryNameA ,N'" & SQLreader.Item("CategoryNameE").ToString.Replace("'", "''") & "'  as CategoryNameE"

            Else
                ' The fallback names the same six columns from ViewContract that the promotion
                ' branch uses as aliases, so the report finds identical field names either way.
                ' Their order here differs, but only the names matter to the report.
                ShowOldJob = ",dbo.ViewContract.DepartmentNameA, dbo.ViewContract.DepartmentNameE, dbo.ViewContract.JobNameA, " &
                            "dbo.ViewContract.JobNameE, dbo.ViewContract.CategoryNameE, dbo.ViewContract.CategoryNameA"
            End If
            ' These closes run on the normal path. The Finally block repeats them so they also
            ' happen when Open, ExecuteReader or Read throws. Calling Close again on an already
            ' closed reader or connection is allowed.
            SQLreader.Close()
            SqlCon.Close()
        Finally
            ' SQLreader stays Nothing if ExecuteReader never returned, hence the check. The
            ' connection is always closed, whether or not it was opened.
            If SQLreader IsNot Nothing Then SQLreader.Close()
            SqlCon.Close()
        End Try
    End Function
    ''' <summary>
    ''' Follows the same pattern as ShowOldJob for pay figures from ViewPromotionSalary, falling
    ''' back to the contract's figures. On any exception it also closes the reader and connection
    ''' and passes the exception on to the caller.
    ''' </summary>
    Function ShowOldSalary() As String
        Dim SqlCon As New SqlConnection
        Dim SQLreader As SqlDataReader = Nothing
        Try
            SqlCon.ConnectionString = SqlConstring
            Dim SQLCmD As New SqlCommand
            SQLCmD.Connection = SqlCon
            SqlCon.Open()
            ' Same newest-by-ID rule as ShowOldJob, applied to the salary promotion view.
            SQLCmD.CommandText = "Select * from ViewPromotionSalary where EmployeeCode =@EmployeeCode and ID=(select Max(ID) from ViewPromotionSalary where EmployeeCode =@EmployeeCode)"
            SQLCmD.Parameters.AddWithValue("@EmployeeCode", Me.TxtEmployeeCode.Text)
            SQLreader = SQLCmD.ExecuteReader()
            If SQLreader.Read Then
                ' Val turns each column's text into a number, which is embedded unquoted as a
                ' numeric literal. A null column becomes 0, and Val stops at the first non-numeric
                ' character, so 12abc yields 12. For BasicSalary 5000 and Net 6200 the text begins
                ' ",5000 as BasicSalary,6200 as Net, ". Ten figures are emitted in all, matching
                ' the fallback list.
                ShowOldSalary = "," & Val(SQLreader.Item("BasicSalary").ToString) & " as BasicSalary," & Val(SQLreader.Item("Net").ToString) & " as Net, " &
                    "" & Val(SQLreader.Item("NoOfVacationDay").ToString) & "  as NoOfVacationDay, " & Val(SQLreader.Item("NoOfTicket").ToString) & "  as NoOfTicket," &
                    "" & Val(SQLreader.Item("HousingAllow").ToString) & "  as HousingAllow ," & Val(SQLreader.Item("TransAllow").ToString) & "  as TransAllow," &
                    "" & Val(SQLreader.Item("HealthInsurance").ToString) & "  as HealthInsurance," & Val(SQLreader.Item("OtherAllow").ToString) & "  as OtherAllow," &
                    "" & Val(SQLreader.Item("TicketAmount").ToString) & "  as TicketAmount," & Val(SQLreader.Item("SocialnsuranceAmount").ToString) & "  as SocialnsuranceAmount"

            Else
                ' Fallback reads the same ten column names straight from the contract view, so the
                ' report's fields exist whether or not a salary promotion was found.
                ShowOldSalary = ",dbo.ViewContract.BasicSalary,  dbo.ViewContract.Net, dbo.ViewContract.NoOfVacationDay, " &
              "          dbo.ViewContract.NoOfTicket, dbo.ViewContract.HousingAllow, dbo.ViewContract.TransAllow, dbo.ViewContract.HealthInsurance, " &
              "           dbo.ViewContract.OtherAllow, dbo.ViewContract.TicketAmount,  dbo.ViewContract.SocialnsuranceAmount"
            End If
            ' Same close-then-Finally pattern as ShowOldJob, so the connection is released on both
            ' normal and failing paths.
            SQLreader.Close()
            SqlCon.Close()
        Finally
            If SQLreader IsNot Nothing Then SQLreader.Close()
            SqlCon.Close()
        End Try
    End Function

    Private Sub CmbType_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbType.KeyUp
        ' On Error Resume Next makes any error while moving focus silent: the keystroke simply has
        ' no effect. Every Enter handler below uses the same guard.
        On Error Resume Next
        Select Case e.KeyCode
            ' Acting on KeyUp means focus moves after the Enter key is released, so the next
            ' control does not also receive that same press.
            Case Keys.Enter
                TxtEmployeeNameA.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' SelectedIndexChanged fires for code-driven changes as well as user picks, so Spon reruns
    ''' whenever the type is set.
    ''' </summary>
    Private Sub CmbType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbType.SelectedIndexChanged
        Spon()
    End Sub
    ''' <summary>
    ''' The sponsor combo is toggled only while BtnSave is enabled. Otherwise it keeps whatever
    ''' state it had. Index 0 disables it and any other index enables it. The TxtEmail handler
    ''' depends on this state to decide where Enter goes.
    ''' </summary>
    Sub Spon()
        If BtnSave.Enabled Then
            If CmbType.SelectedIndex = 0 Then
                CmbSponsorName.Enabled = False
            Else
                CmbSponsorName.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Start of the Enter chain: code, type, Arabic name, English name, gender, marital status.
    ''' </summary>
    Private Sub TxtEmployeeCode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEmployeeCode.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbType.Focus()
        End Select
    End Sub
    Private Sub TxtEmployeeNameA_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEmployeeNameA.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtEmployeeNameE.Focus()
        End Select
    End Sub
    Private Sub TxtEmployeeNameE_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEmployeeNameE.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbGender.Focus()
        End Select
    End Sub
    Private Sub TxtEmployeeNameE_TextChanged(sender As Object, e As EventArgs) Handles TxtEmployeeNameE.TextChanged
    End Sub

    Private Sub CmbGender_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbGender.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbMaritalStatus.Focus()
        End Select
    End Sub
    Private Sub CmbGender_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbGender.SelectedIndexChanged

    End Sub
    Private Sub CmbMaritalStatus_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbMaritalStatus.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' From marital status the chain jumps to CmbNationality rather than to
                ' CmbReligion, which continues a separate run to qualification, blood type, major
                ' and profession.
                CmbNationality.Focus()
        End Select
    End Sub
    Private Sub CmbMaritalStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbMaritalStatus.SelectedIndexChanged

    End Sub
    Private Sub CmbReligion_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbReligion.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbQualification.Focus()
        End Select
    End Sub
    Private Sub CmbReligion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbReligion.SelectedIndexChanged

    End Sub
    Private Sub CmbQualification_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbQualification.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbBloodType.Focus()
        End Select
    End Sub
    Private Sub CmbQualification_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbQualification.SelectedIndexChanged
    End Sub
    Private Sub CmbBloodType_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBloodType.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtMajor.Focus()
        End Select
    End Sub
    Private Sub CmbBloodType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBloodType.SelectedIndexChanged

    End Sub
    Private Sub TxtMajor_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtMajor.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbProfessions.Focus()
        End Select
    End Sub
    Private Sub TxtMajor_TextChanged(sender As Object, e As EventArgs) Handles TxtMajor.TextChanged
    End Sub
    Private Sub CmbProfessions_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbProfessions.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' DtpDOB is the last stop of the personal-details run.
                DtpDOB.Focus()
        End Select
    End Sub
    Private Sub CmbProfessions_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProfessions.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' A second run starts at dependents: Arabic address, English address, phone, mobile.
    ''' </summary>
    Private Sub NumDependents_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumDependents.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtAddressA.Focus()
        End Select
    End Sub
    Private Sub NumDependents_ValueChanged(sender As Object, e As EventArgs) Handles NumDependents.ValueChanged

    End Sub
    Private Sub TxtAddressA_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAddressA.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtAddressE.Focus()
        End Select
    End Sub
    Private Sub TxtAddressA_TextChanged(sender As Object, e As EventArgs) Handles TxtAddressA.TextChanged
    End Sub
    Private Sub TxtAddressE_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAddressE.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtPhone.Focus()
        End Select
    End Sub
    Private Sub TxtAddressE_TextChanged(sender As Object, e As EventArgs) Handles TxtAddressE.TextChanged
    End Sub
    Private Sub TxtPhone_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPhone.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtMobile.Focus()
        End Select
    End Sub
    Private Sub TxtPhone_TextChanged(sender As Object, e As EventArgs) Handles TxtPhone.TextChanged

    End Sub
    Private Sub TxtMobile_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtMobile.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' After mobile the chain goes to residence number, then passport number, and only
                ' then to e-mail.
                TxtResidenceNo.Focus()
        End Select
    End Sub
    Private Sub TxtMobile_TextChanged(sender As Object, e As EventArgs) Handles TxtMobile.TextChanged

    End Sub
    Private Sub TxtEmail_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEmail.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' The sponsor combo is skipped when Spon has disabled it, since a disabled control
                ' cannot take focus and the keystroke would otherwise do nothing.
                If CmbSponsorName.Enabled Then
                    CmbSponsorName.Focus()
                Else
                    TxtPassword.Focus()
                End If
        End Select
    End Sub
    Private Sub TxtEmail_TextChanged(sender As Object, e As EventArgs) Handles TxtEmail.TextChanged

    End Sub
    Private Sub TxtResidenceNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtResidenceNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtPassportNo.Focus()
        End Select
    End Sub
    Private Sub TxtResidenceNo_TextChanged(sender As Object, e As EventArgs) Handles TxtResidenceNo.TextChanged

    End Sub
    Private Sub TxtPassportNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPassportNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtEmail.Focus()
        End Select
    End Sub
    Private Sub TxtPassportNo_TextChanged(sender As Object, e As EventArgs) Handles TxtPassportNo.TextChanged

    End Sub
    Private Sub CmbSponsorName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbSponsorName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' With or without a sponsor, the chain reaches the password field next.
                TxtPassword.Focus()
        End Select
    End Sub
    Private Sub CmbSponsorName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbSponsorName.SelectedIndexChanged

    End Sub
    Private Sub DTPHireDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    ''' <summary>
    ''' Enter on the hire date moves on to the branch.
    ''' </summary>
    Private Sub DTPHireDate_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPHireDate.KeyUp
        ' Same silent-error guard as the other Enter handlers.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbBranchName.Focus()
        End Select
    End Sub
    Private Sub DTPHireDate_ValueChanged(sender As Object, e As EventArgs)
    End Sub
    Private Sub CmbBranchName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBranchName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' Employment run: branch, department, manager, status, category, job.
                CmbJobDepartment.Focus()
        End Select
    End Sub
    Private Sub CmbBranchName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBranchName.SelectedIndexChanged

    End Sub
    Private Sub CmbJobDepartment_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbJobDepartment.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbJobManager.Focus()
        End Select
    End Sub
    Private Sub CmbJobDepartment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbJobDepartment.SelectedIndexChanged

    End Sub
    Private Sub CmbJobManager_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbJobManager.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbStatus.Focus()
        End Select
    End Sub
    Private Sub CmbJobManager_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbJobManager.SelectedIndexChanged
    End Sub
    Private Sub CmbStatus_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbStatus.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbEmpCategory.Focus()
        End Select
    End Sub
    Private Sub CmbStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbStatus.SelectedIndexChanged

    End Sub
    Private Sub CmbEmpCategory_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbEmpCategory.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbJobID.Focus()
        End Select
    End Sub
    Private Sub CmbEmpCategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpCategory.SelectedIndexChanged
    End Sub
    Private Sub CmbJobID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbJobID.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' The tab page is switched first because a control on a hidden page cannot receive
                ' focus. Index 2 is the page holding CmbBank.
                TabControl1.SelectedIndex = 2
                CmbBank.Focus()
        End Select
    End Sub
    Private Sub CmbJobID_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbJobID.SelectedIndexChanged

    End Sub
    Private Sub CmbBank_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBank.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtAccNo.Focus()
        End Select
    End Sub
    Private Sub CmbBank_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBank.SelectedIndexChanged

    End Sub
    Private Sub TxtAccNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAccNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' The chain ends on BtnSave, so a further Enter presses the button.
                BtnSave.Focus()
        End Select
    End Sub
    Private Sub TxtAccNo_TextChanged(sender As Object, e As EventArgs) Handles TxtAccNo.TextChanged
    End Sub

    ''' <summary>
    ''' AccNoR is the channel to and from the dialog. It is set before the modal ShowDialog and read
    ''' back after it closes. The chosen number is copied to TxtAccountNoLoans, and AccNoR is then
    ''' reset to 0. The next browse therefore starts from 0 unless something else sets AccNoR first.
    ''' </summary>
    Private Sub BtnBrowse5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse5.Click
        Dim fr As FrmTreeAccount
        fr = New FrmTreeAccount
        fr.AccountNo = AccNoR
        fr.ShowDialog()
        ' ShowDialog blocks until the tree form closes, so AccountNo holds the final choice here.
        AccNoR = fr.AccountNo
        TxtAccountNoLoans.Text = AccNoR
        ' Resetting keeps this account number from carrying over into another use of AccNoR.
        AccNoR = 0
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for a user's choice, so setting the branch from code
    ''' does not refill the cost centres.
    ''' </summary>
    Private Sub CmbBranchName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbBranchName.SelectionChangeCommitted
        FillCostCenter()
    End Sub
    Private Sub TxtPassword_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPassword.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' Index 1 is the page holding DTPHireDate. It is selected first so the hire date
                ' can take focus, leading into the employment run.
                TabControl1.SelectedIndex = 1
                DTPHireDate.Focus()
        End Select
    End Sub
    Private Sub TxtPassword_TextChanged(sender As Object, e As EventArgs) Handles TxtPassword.TextChanged
    End Sub

    Private Sub TxtEmployeeCode_TextChanged(sender As Object, e As EventArgs) Handles TxtEmployeeCode.TextChanged

    End Sub
End Class
