' A print-only employee form that gathers an employee's identity, passport, job and contact
' details and sends them to a report viewer. On load, FillComboBoxes fills the lookup combos in
' the current language, and then ArchiveFiles may disable printing. Print (button or F4) runs
' Validations first. If that passes, BTNPRINTED copies the field texts into the shared ObE array,
' points a ClsReport at RptEmployessForms.rpt beside the executable, and hands the array to a
' FrmMainReport. The KeyUp handlers chain focus from field to field on Enter, ending on the print
' button.
Imports SemacV14
Imports Classes
Imports FilesManager
Imports Reports.ClsReport

Public Class FrmEmployeeForms
    ''' <summary>
    ''' Shared helper for every database lookup, combo fill and localized message text used on this
    ''' form.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    Dim PermData As New ClsPermissions
    ''' <summary>
    ''' Holds 27 slots, indexes 0 to 26, filled by BTNPRINTED. It lives on the form, so each print
    ''' overwrites the values from the previous one.
    ''' </summary>
    Dim ObE(26) As Object
    Private Sub PCBLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Reads the permission string for the logged-in user and branch from UserDataPermissionHR
        ' into the shared PermissionString, then applies it to this form.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
    End Sub

    Private Sub SetThisFormPermissions()

    End Sub

    Private Sub CLEARDATA()
        ' Clears TextBox and ComboBox text on the form itself and on their direct children only.
        ' Controls nested two or more levels deep keep their text.
        For Each Ctr In Me.Controls
            If TypeOf Ctr Is TextBox Or TypeOf Ctr Is ComboBox Then
                Ctr.Text = ""
            End If

            For Each cts As Control In Ctr.Controls
                If TypeOf cts Is TextBox Or TypeOf cts Is ComboBox Then
                    cts.Text = ""

                End If

            Next
        Next
    End Sub
    ''' <summary>
    ''' Works recursively, so it reaches every depth. Each child's subtree is handled before the
    ''' child itself, and TextBox, ComboBox and Panel controls are all disabled.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctl As Control In root.Controls
            EnableFalseTextBox(ctl)
            If TypeOf ctl Is TextBox Then
                DirectCast(ctl, TextBox).Enabled = False
            End If
            If TypeOf ctl Is ComboBox Then
                DirectCast(ctl, ComboBox).Enabled = False
            End If
            If TypeOf ctl Is Panel Then
                DirectCast(ctl, Panel).Enabled = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which gets focus and makes the
    ''' result False. Only the two text checks show a message. A combo whose SelectedValue is 0
    ''' fails with focus alone and no message.
    ''' </summary>
    Public Function Validations() As Boolean
        Validations = True


        If TxtIndCode.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("ID"), Clsmain.GetMsg("HeaderRepN"))
            TxtIndCode.Focus()
            Validations = False

            Exit Function
        ElseIf TxtEmployeeNameA.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            TxtEmployeeNameA.Focus()
            Validations = False

            Exit Function
        ElseIf CmbGender.SelectedValue = 0 Then
            CmbGender.Focus()
            Validations = False
            Exit Function
        ElseIf CmbMaritalStatus.SelectedValue = 0 Then
            CmbMaritalStatus.Focus()
            Validations = False
            Exit Function
        ElseIf CmbQualification.SelectedValue = 0 Then
            CmbQualification.Focus()
            Validations = False
            Exit Function
        ElseIf CmbNationality.SelectedValue = 0 Then
            CmbNationality.Focus()
            Validations = False
            Exit Function
        ElseIf CmbJobDepartment.SelectedValue = 0 Then
            CmbJobDepartment.Focus()
            Validations = False
            Exit Function
        Else

        End If

    End Function

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub
    ''' <summary>
    ''' Hotkeys: F4 prints and Escape closes, but each acts only while its button is enabled. When
    ''' the button is disabled, Exit Function returns False and the base handler is skipped.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                ' There is no Return True after printing, so F4 also reaches MyBase.ProcessCmdKey
                ' below.
                BTNPRINTED()
            Else

                Exit Function
            End If
        End If

        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Close()
                ' Returning True marks Escape as handled, so the base class does not process it
                ' again.
                Return True
            Else

                Exit Function
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    Public Function BTNPRINTED()
        Try
            ' A False result stops the print. Validations has already moved focus to the offending
            ' field.
            If Validations() = False Then
                Exit Function
            End If

            Dim stMessage As String = ""

            Dim Rptfile As String = ""
            ' The report file is resolved against the executable's folder. For example, a startup
            ' path of C:\App gives C:\App\RptEmployessForms.rpt.
            Rptfile = Application.StartupPath & "\RptEmployessForms.rpt"


            Dim RptN As New Reports.ClsReport
            RptN.SetvaluesForReport1(Rptfile)


            Dim ObjF As New Reports.FrmMainReport

            ' Each ObE slot has a fixed position that is passed as-is to the report form, so
            ' reordering these assignments changes which value lands where. Date pickers are
            ' passed as their displayed Text, not as Date values.
            ObE(0) = TxtEmployeeNameA.Text
            ObE(1) = CmbNationality.Text
            ObE(2) = TxtIndCode.Text
            ObE(3) = TxtIssIn.Text

            ObE(4) = DTFrom.Text

            ObE(5) = DTTo.Text

            ObE(6) = TxtPassNo.Text
            ObE(7) = TxtIssPass.Text
            ObE(8) = DTFromPass.Text

            ObE(9) = DTToPass.Text

            ObE(10) = TxtQu.Text
            ObE(11) = TxtWorkLast.Text
            ObE(12) = CmbJobDepartment.Text
            ObE(13) = CmbJobID.Text
            ' Slot 14 comes from a database lookup rather than a control. It reads MEmployeeNameA
            ' from ViewManagerDep for the department currently selected in CmbJobDepartment.
            ObE(14) = Clsmain.GetEnter4None("ViewManagerDep", "MEmployeeNameA", "DepartmentID", CmbJobDepartment.SelectedValue)
            ObE(15) = CmbManager.Text
            ObE(16) = CmbManagerC.Text
            ' Slot 17 repeats CmbJobID.Text, which is already stored in slot 13.
            ObE(17) = CmbJobID.Text
            ObE(18) = DtpDOB.Text
            ObE(19) = CmbGender.Text
            ObE(20) = CmbReligion.Text
            ObE(21) = CmbMaritalStatus.Text
            ObE(22) = CmbQualification.Text
            ObE(23) = TxtEmail.Text
            ObE(24) = TxtAddressA.Text
            ObE(25) = TxtMobile.Text
            ObE(26) = TxtPhone.Text
            ' Passes the array together with the number 9 to the report form and shows that form
            ' without blocking.
            ObjF.GetValueOb(9, ObE)
            ObjF.Show()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function


    Private Sub TxtAccountNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Suppresses every character except backspace (code 8).
        If Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        Else : e.Handled = False
        End If
    End Sub

    Private Sub FrmEmployeeForms_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Fill must come first. ArchiveFiles only adjusts the print button and does not depend on
        ' the combos.
        FillComboBoxes()
        ArchiveFiles()
    End Sub
    Public Sub ArchiveFiles()

        ' When the shared FYear flag is True, printing is blocked. This affects both the button
        ' and the F4 hotkey, because ProcessCmdKey checks BtnPrint.Enabled.
        If FYear = True Then
            BtnPrint.Enabled = False
        End If
    End Sub
    Public Sub FillComboBoxes()
        Dim sql As String

        Dim DS As New DataSet
        ' Every query selects the ID first, followed by the name column for the active language.
        ' When currentLanguage is exactly "ar-Sa", the Arabic name comes second; otherwise the
        ' English name does. Each combo gets its own DataSet.
        If currentLanguage = "ar-Sa" Then
            sql = "SELECT GenderID,GenderA,GenderE FROM Gender"
        Else
            sql = "SELECT GenderID,GenderE,GenderA FROM Gender"
        End If
        Clsmain.filldataset(CmbGender, DS, sql, "2")
        Dim ReligionDS As New DataSet
        If currentLanguage = "ar-Sa" Then
            sql = "SELECT ReligionID,ReligionNameA,ReligionNameE FROM Religion"
        Else
            sql = "SELECT ReligionID,ReligionNameE,ReligionNameA FROM Religion"
        End If
        Clsmain.filldataset(CmbReligion, ReligionDS, sql, "2")


        Dim MaritalStatusDS As New DataSet
        If currentLanguage = "ar-Sa" Then
            sql = "SELECT MaritalStatusID,MaritalStatusNameA,MaritalStatusNameE FROM MaritalStatus"
        Else
            sql = "SELECT MaritalStatusID,MaritalStatusNameE,MaritalStatusNameA FROM MaritalStatus"
        End If
        Clsmain.filldataset(CmbMaritalStatus, MaritalStatusDS, sql, "2")


        Dim QualificationDS As New DataSet
        If currentLanguage = "ar-Sa" Then
            sql = "SELECT QualificationID,QualificationNameA,QualificationNameE FROM Qualifications"
        Else
            sql = "SELECT QualificationID,QualificationNameE,QualificationNameA FROM Qualifications"
        End If
        Clsmain.filldataset(CmbQualification, QualificationDS, sql, "2")


        Dim CountryDS As New DataSet
        If currentLanguage = "ar-Sa" Then
            sql = "SELECT CountryID,CConNameArb,CConNameEng FROM Country"
        Else
            sql = "SELECT CountryID,CConNameEng,CConNameArb FROM Country"
        End If
        Clsmain.filldataset(CmbNationality, CountryDS, sql, "2")


        Dim JobDepartmentDS As New DataSet
        If currentLanguage = "ar-Sa" Then
            sql = "SELECT DepartmentID,DepartmentNameA,DepartmentNameE FROM Departments"
        Else
            sql = "SELECT DepartmentID,DepartmentNameE,DepartmentNameA FROM Departments"
        End If
        Clsmain.filldataset(CmbJobDepartment, JobDepartmentDS, sql, "2")

        Dim JobDS As New DataSet
        If currentLanguage = "ar-Sa" Then
            sql = "SELECT JobID,JobNameA,JobNameE FROM dbo.Job"
        Else
            sql = "SELECT JobID,JobNameE,JobNameA FROM dbo.Job"
        End If
        ' The job combo is filled with "1" where the other lookups use "2", and it is then set to
        ' SelectedValue 0.
        Clsmain.filldataset(CmbJobID, JobDS, sql, "1")
        CmbJobID.SelectedValue = 0


        ' Both manager combos are filled from EmployeesDetails, restricted to the current
        ' BranchID, with the name column chosen by language and EmployeeCode as the value.
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("EmployeesDetails", "EmployeeNameA", "EmployeeCode", "BranchID", BranchID, CmbManager)
            Clsmain.FILLCOMBOBOX6("EmployeesDetails", "EmployeeNameA", "EmployeeCode", "BranchID", BranchID, CmbManagerC)
        Else
            Clsmain.FILLCOMBOBOX6("EmployeesDetails", "EmployeeNameE", "EmployeeCode", "BranchID", BranchID, CmbManager)
            Clsmain.FILLCOMBOBOX6("EmployeesDetails", "EmployeeNameE", "EmployeeCode", "BranchID", BranchID, CmbManagerC)
        End If

        ' Blanking the text afterwards leaves the manager fields looking empty after the fill.
        CmbManager.Text = ""
        CmbManagerC.Text = ""
    End Sub



    Private Sub TxtIndCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtIndCode.KeyPress
        ' Allows Enter (13), code 0, backspace (8) and characters that IsNumeric accepts, and
        ' blocks all others. For example, typing "7" goes through, while "A" is discarded.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
        Exit Sub
    End Sub


    Private Sub TxtIndCode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtIndCode.KeyUp

        ' Across all the KeyUp handlers, On Error Resume Next makes any error from moving focus
        ' pass silently.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' The Enter chain runs from the employee name to the ID code to DTFrom. A separate
                ' chain starts at TxtIssIn and goes to DTTo.
                DTFrom.Focus()

        End Select
    End Sub

    Private Sub TxtIndCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIndCode.TextChanged

    End Sub

    Private Sub TxtEmployeeNameA_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEmployeeNameA.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter on the name field moves to the ID code, which is the start of the chain.
                TxtIndCode.Focus()

        End Select
    End Sub

    Private Sub TxtEmployeeNameA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEmployeeNameA.TextChanged

    End Sub

    Private Sub CmbManagerC_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbManagerC.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' This is the end of the contact chain. Enter on the second manager combo lands on
                ' the print button, so a further Enter presses it.
                BtnPrint.Focus()

        End Select
    End Sub

    Private Sub CmbManagerC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbManagerC.SelectedIndexChanged

    End Sub

    Private Sub CmbManager_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbManager.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbManagerC.Focus()

        End Select
    End Sub

    Private Sub CmbManager_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbManager.SelectedIndexChanged

    End Sub

    Private Sub TxtEmail_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEmail.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' The contact chain runs TxtWorkLast, TxtQu, TxtMobile, TxtPhone, TxtAddressA,
                ' TxtEmail, CmbManager, CmbManagerC. Each handler sends focus to the next field in
                ' that order.
                CmbManager.Focus()

        End Select
    End Sub

    Private Sub TxtEmail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEmail.TextChanged

    End Sub

    Private Sub TxtAddressA_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAddressA.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtEmail.Focus()

        End Select
    End Sub

    Private Sub TxtAddressA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAddressA.TextChanged

    End Sub

    Private Sub TxtPhone_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPhone.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtAddressA.Focus()

        End Select
    End Sub

    Private Sub TxtPhone_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPhone.TextChanged

    End Sub

    Private Sub TxtMobile_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtMobile.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtPhone.Focus()

        End Select
    End Sub

    Private Sub TxtMobile_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMobile.TextChanged

    End Sub

    Private Sub TxtQu_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtQu.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtMobile.Focus()

        End Select
    End Sub

    Private Sub TxtQu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtQu.TextChanged

    End Sub


    Private Sub TxtWorkLast_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtWorkLast.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' This is the start of the contact chain. Enter here moves to TxtQu.
                TxtQu.Focus()

        End Select
    End Sub

    Private Sub TxtWorkLast_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWorkLast.TextChanged

    End Sub


    Private Sub CmbJobDepartment_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbJobDepartment.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' The lookup chain ends here. It runs CmbMaritalStatus, CmbGender, CmbReligion,
                ' CmbNationality, CmbJobID, CmbQualification, CmbJobDepartment, then the
                ' date-of-birth picker.
                DtpDOB.Focus()

        End Select
    End Sub

    Private Sub CmbJobDepartment_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbJobDepartment.SelectedIndexChanged

    End Sub
    Private Sub CmbQualification_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbQualification.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbJobDepartment.Focus()

        End Select
    End Sub

    Private Sub CmbQualification_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbQualification.SelectedIndexChanged

    End Sub
    Private Sub CmbJobID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbJobID.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbQualification.Focus()

        End Select
    End Sub

    Private Sub CmbJobID_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbJobID.SelectedIndexChanged

    End Sub

    Private Sub CmbNationality_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbNationality.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbJobID.Focus()

        End Select
    End Sub

    Private Sub CmbNationality_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNationality.SelectedIndexChanged

    End Sub

    Private Sub CmbReligion_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbReligion.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbNationality.Focus()

        End Select
    End Sub

    Private Sub CmbReligion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbReligion.SelectedIndexChanged

    End Sub

    Private Sub CmbGender_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbGender.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbReligion.Focus()


        End Select
    End Sub

    Private Sub CmbGender_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbGender.SelectedIndexChanged

    End Sub

    Private Sub CmbMaritalStatus_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbMaritalStatus.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' This is the start of the lookup chain. Marital status passes focus to gender.
                CmbGender.Focus()


        End Select
    End Sub

    Private Sub CmbMaritalStatus_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbMaritalStatus.SelectedIndexChanged

    End Sub

    Private Sub TxtIssPass_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtIssPass.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' The passport chain runs TxtPassNo to DTFromPass. Separately, the issue-place
                ' field TxtIssPass jumps to DTToPass.
                DTToPass.Focus()


        End Select
    End Sub

    Private Sub TxtIssPass_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIssPass.TextChanged

    End Sub

    Private Sub TxtPassNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPassNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter on the passport number moves to the passport start date.
                DTFromPass.Focus()


        End Select
    End Sub

    Private Sub TxtPassNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPassNo.TextChanged

    End Sub

    Private Sub TxtIssIn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtIssIn.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter on the ID issue-place field moves to the ID end date, skipping DTFrom,
                ' which the ID code field reaches first.
                DTTo.Focus()


        End Select
    End Sub

    Private Sub TxtIssIn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIssIn.TextChanged

    End Sub
End Class
