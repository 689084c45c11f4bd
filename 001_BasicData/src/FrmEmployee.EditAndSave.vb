Imports System.Data.SqlClient
Imports FilesManager

Partial Public Class FrmEmployee
    Inherits System.Windows.Forms.Form

    ''' <summary>True while the employee on screen is a new one (FrmAddEmp's New) that Save inserts.</summary>
    Friend NewEmp As Boolean

    ''' <summary>
    ''' BtnEdit, BtnDelete and BtnPrint are each enabled only when ClsPermissions.HasPermission
    ''' passes for its own code. BTNENABLEDTRUE calls this last, so a failed check overrides the
    ''' True it has just set for those buttons.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim permissions As New ClsPermissions
        BtnEdit.Enabled = permissions.HasPermission(PermissionString, 329)
        BtnDelete.Enabled = permissions.HasPermission(PermissionString, 330)
        BtnPrint.Enabled = permissions.HasPermission(PermissionString, 331)
    End Sub

    ''' <summary>
    ''' Only three levels are searched: the form's direct children, their children, and the direct
    ''' TextBoxes of any child that is a TabPage. A TextBox sitting in a panel inside a tab page, or
    ''' anywhere outside a tab page, keeps its text. Combo boxes, date pickers and the dependents
    ''' counter are not reset.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each control As Control In Controls
            For Each con As Control In control.Controls
                If TypeOf con Is TabPage Then
                    For Each ct As Control In con.Controls
                        If TypeOf ct Is TextBox Then
                            With ct
                                .Text = ""
                            End With
                        End If
                    Next
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Clears the text boxes and switches the form into edit mode. It leaves NewEmp as it is, so
    ''' whether the later Save inserts or updates depends on NewEmp being set before this runs.
    ''' </summary>
    Public Sub BTNADDRECORD()
        CLEARDATA()
        BtnEnableFalse()
    End Sub

    ''' <summary>
    ''' The recursion runs first for each child, so controls nested at any depth (tab pages, panels,
    ''' group boxes) are reached. Only TextBox, ComboBox and DateTimePicker are disabled. Buttons
    ''' and every other control type keep their state.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableFalseTextBox(c)
            If TypeOf c Is TextBox Then
                Dim text = TryCast(c, TextBox)
                If text IsNot Nothing Then
                    text.Enabled = False
                End If
            End If
            If TypeOf c Is ComboBox Then
                Dim text = TryCast(c, ComboBox)
                If text IsNot Nothing Then
                    text.Enabled = False
                End If
            End If
            If TypeOf c Is DateTimePicker Then
                Dim text = TryCast(c, DateTimePicker)
                If text IsNot Nothing Then
                    text.Enabled = False
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' This mirrors EnableFalseTextBox, walking the same full depth and enabling the same three
    ''' control types.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableTrueTextBox(c)
            If TypeOf c Is TextBox Then
                Dim text = TryCast(c, TextBox)
                If text IsNot Nothing Then
                    text.Enabled = True
                End If
            End If
            If TypeOf c Is ComboBox Then
                Dim text = TryCast(c, ComboBox)
                If text IsNot Nothing Then
                    text.Enabled = True
                End If
            End If
            If TypeOf c Is DateTimePicker Then
                Dim text = TryCast(c, DateTimePicker)
                If text IsNot Nothing Then
                    text.Enabled = True
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Browse mode. The field controls are locked, Save and Undo are off, and Find, Exit and the
    ''' record buttons are on. Because SetThisFormPermissions runs after the True assignments, the
    ''' final state of Edit, Delete and Print comes from the permission checks.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnFind.Enabled = True
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True
        BtnCamra.Enabled = False
        EnableFalseTextBox(Me)
        DtpDOB.Enabled = False
        SetThisFormPermissions()

    End Sub

    ''' <summary>
    ''' Edit mode. BtnSave is enabled before Spon runs because Spon does nothing while Save is
    ''' disabled. EnableTrueTextBox has just enabled CmbSponsorName, and Spon then disables it again
    ''' when CmbType is on its first item. Exit is disabled here, so ProcessCmdKey will not close
    ''' the form on Escape while a record is being edited.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnFind.Enabled = False
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        BtnPrint.Enabled = False
        BtnCamra.Enabled = True
        EnableTrueTextBox(Me)
        Spon()
        DtpDOB.Enabled = True
    End Sub

    ''' <summary>
    ''' SAVERECORD runs only after every check passes. A failed check leaves the form in edit mode
    ''' with focus on the offending field.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()

        If Validations() = True Then
            SAVERECORD()
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub


    ''' <summary>
    ''' The name fallbacks run before any check. A blank Arabic name takes the English one, and then
    ''' a blank English name takes the (possibly just copied) Arabic one. So if only one name is
    ''' typed, both get the same value; if both are blank, the EmpNa message follows. The checks
    ''' stop at the first failure, and each one selects the tab page that holds its field.
    ''' </summary>
    Function Validations() As Boolean
        If TxtEmployeeNameA.Text.Trim = "" Then
            TxtEmployeeNameA.Text = TxtEmployeeNameE.Text
        End If
        If TxtEmployeeNameE.Text.Trim = "" Then
            TxtEmployeeNameE.Text = TxtEmployeeNameA.Text
        End If
        ' The result starts as True, and each failing branch sets it to False. If no branch fails,
        ' the function returns True.
        Validations = True
        If TxtEmployeeCode.Text = "" Then
            TabControl1.SelectedIndex = 0
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            TxtEmployeeCode.Focus()
            Validations = False
        ElseIf NewEmp AndAlso Clsmain.GetCount3("EmployeesDetails", "EmployeeCode", TxtEmployeeCode.Text) <> 0 Then
            ' The duplicate-code check runs only for a new employee, so editing an existing record
            ' never fails on its own code.
            TabControl1.SelectedIndex = 0
            MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
            TxtEmployeeCode.Focus()
            Validations = False
        ElseIf TxtEmployeeNameA.Text.Trim = "" Then
            TabControl1.SelectedIndex = 0
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            TxtEmployeeNameA.Focus()
            Validations = False
        ElseIf CmbGender.SelectedValue = 0 Then
            ' The combo checks show no message. They only switch to the first tab and move focus.
            ' A combo with SelectedValue 0 counts as not chosen.
            TabControl1.SelectedIndex = 0
            CmbGender.Focus()
            Validations = False

        ElseIf CmbBloodType.SelectedValue = 0 Then
            TabControl1.SelectedIndex = 0
            CmbBloodType.Focus()
            Validations = False

        ElseIf CmbMaritalStatus.SelectedValue = 0 Then
            TabControl1.SelectedIndex = 0
            CmbMaritalStatus.Focus()
            Validations = False

        ElseIf CmbQualification.SelectedValue = 0 Then
            TabControl1.SelectedIndex = 0
            CmbQualification.Focus()
            Validations = False

        ElseIf CmbNationality.SelectedValue = 0 Then
            TabControl1.SelectedIndex = 0
            CmbNationality.Focus()
            Validations = False
        ElseIf TxtAccountNoD.Text = "" Or TxtAccountNoD.Text = "0" Then
            ' The three account boxes treat "0" the same as empty, because the browse buttons
            ' write 0 into a box when no account was picked.
            TabControl1.SelectedIndex = 2
            TxtAccountNoD.Focus()
            Validations = False
        ElseIf TxtAccountNoSD.Text = "" Or TxtAccountNoSD.Text = "0" Then
            TabControl1.SelectedIndex = 2
            TxtAccountNoSD.Focus()
            Validations = False
        ElseIf TxtOh.Text = "" Or TxtOh.Text = "0" Then
            TabControl1.SelectedIndex = 2
            TxtOh.Focus()
            Validations = False

        ElseIf DTPHireDate.Text = "" Then
            TabControl1.SelectedIndex = 1
            DTPHireDate.Focus()
            Validations = False

        ElseIf TxtAccountNoD.Text <> "0" Then
            ' The branch above already rejects "" and "0". So this inner block is reached whenever
            ' all earlier checks pass.
            If TxtAccountNoD.Text.ToString <> "" Then
                ' Clsmain.UpdateAcc runs during validation, before SAVERECORD. The account is
                ' therefore updated even if the save that follows fails. The Arabic name is passed
                ' in both name positions.
                If Clsmain.GetCountNot5("EmployeesDetails", "AccIDDe", TxtAccountNoD.Text, "EmployeeCode", TxtEmployeeCode.Text) = "0" Then
                    Clsmain.UpdateAcc(TxtAccountNoD.Text, "", TxtEmployeeNameA.Text, TxtEmployeeNameA.Text)
                Else
                    MessageBox.Show(Clsmain.GetMsg("ReAccNoN"), Clsmain.GetMsg("HeaderRepN"))
                    TxtEmployeeNameA.Focus()
                    Validations = False
                End If
            Else
            End If
        Else

        End If
    End Function


    ''' <summary>
    ''' Focusing the Arabic name box switches the input language to Arabic, and the English box
    ''' switches it back.
    ''' </summary>
    Private Sub TxtNameArb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEmployeeNameA.GotFocus
        SetKeyboardLanguage("ar-SA")
    End Sub

    Private Sub TxtBankEng_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEmployeeNameE.GotFocus
        SetKeyboardLanguage("en")
    End Sub

    ''' <summary>
    ''' One parameter list serves both UPDATE and INSERT. Values are assigned by position (0 to 41),
    ''' so the order of the Parameters.Add calls must match the assignments below. Adding or moving
    ''' a parameter means renumbering the values. Opening the connection happens outside the Try, so
    ''' a failed open reaches the caller unhandled.
    ''' </summary>
    Sub SAVERECORD()
        Dim ConSave As New SqlConnection
        ConSave.ConnectionString = SqlConstring
        ConSave.Open()
        Dim COMSave As New SqlCommand
        COMSave.Connection = ConSave
        COMSave.CommandType = CommandType.Text

        Try

            ' A non-empty OpenFileDialog1.FileName is the signal that an image must be written.
            ' Only then do the UPDATE text and the parameter list include EmpImage, and with no
            ' picked file the stored image is left untouched.
            If OpenFileDialog1.FileName <> "" Then
                COMSave.CommandText = " UPDATE dbo.EmployeesDetails SET  EmployeeNameA=@EmployeeNameA, EmployeenameE=@EmployeeNameE, GenderID=@GenderID , DOBHI=@DOBHI, DOBGR=@DOBGR,ReligionID=@ReligionID,BloodType=@BloodType, Qualification=@Qualification, Major=@Major,Nationality=@Nationality, MaritalStatus=@MaritalStatus,Dependents=@Dependents, AddressA=@AddressA,AddressE=@AddressE," & vbTab & " Phone=@Phone," & vbTab & " Mobile=@Mobile,Email=@Email, SponsorName=@SponsorName," & vbTab & " SponsorPhone=@SponsorPhone, SponsorAddress=@SponsorAddress,ProfessionsID=@ProfessionsID,BranchID=@BranchID,ResidenceNo=@ResidenceNo,PassportNo=@PassportNo,EmpImage=@EmpImage,ChType=@ChType,DepartmentID=@DepartmentID,Manager=@Manager,HireDate=@HireDate,CategoryID=@CategoryID,JObID=@JObID,Status=@Status, BankName=@BankName ,BankAccountNo=@BankAccountNo,AccID=@AccID,AccIDDe=@AccIDDe,AccIDE=@AccIDE,AccIDO=@AccIDO,AccIDL=@AccIDL,CostCenterID=@CostCenterID,Passwords=@Passwords where EmployeeCode = @EmployeeCode"
            Else
                COMSave.CommandText = " UPDATE dbo.EmployeesDetails SET  EmployeeNameA=@EmployeeNameA, EmployeenameE=@EmployeeNameE, GenderID=@GenderID , DOBHI=@DOBHI, DOBGR=@DOBGR,ReligionID=@ReligionID,BloodType=@BloodType, Qualification=@Qualification, Major=@Major,Nationality=@Nationality, MaritalStatus=@MaritalStatus,Dependents=@Dependents, AddressA=@AddressA,AddressE=@AddressE," & vbTab & " Phone=@Phone," & vbTab & " Mobile=@Mobile,Email=@Email, SponsorName=@SponsorName," & vbTab & " SponsorPhone=@SponsorPhone, SponsorAddress=@SponsorAddress,ProfessionsID=@ProfessionsID,BranchID=@BranchID,ResidenceNo=@ResidenceNo,PassportNo=@PassportNo,ChType=@ChType,DepartmentID=@DepartmentID,Manager=@Manager,HireDate=@HireDate,CategoryID=@CategoryID,JObID=@JObID,Status=@Status, BankName=@BankName ,BankAccountNo=@BankAccountNo,AccID=@AccID,AccIDDe=@AccIDDe,AccIDE=@AccIDE,AccIDO=@AccIDO,AccIDL=@AccIDL,CostCenterID=@CostCenterID,Passwords=@Passwords where EmployeeCode = @EmployeeCode"
            End If
            COMSave.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@EmployeeNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@EmployeeNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@GenderID", SqlDbType.Int).Direction = ParameterDirection.Input

            COMSave.Parameters.Add("@DOBHI", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@DOBGR", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@ReligionID", SqlDbType.Int).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@BloodType", SqlDbType.Int).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@Qualification", SqlDbType.Int).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@Major", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@Nationality", SqlDbType.Int).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@MaritalStatus", SqlDbType.Int).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@Dependents", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input

            COMSave.Parameters.Add("@AddressA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@AddressE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@Phone", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@Mobile", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@Email", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@SponsorName", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@SponsorPhone", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@SponsorAddress", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@ProfessionsID", SqlDbType.Int).Direction = ParameterDirection.Input



            COMSave.Parameters.Add("@BranchID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input



            COMSave.Parameters.Add("@ResidenceNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@PassportNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@ChType", SqlDbType.Bit).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@DepartmentID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@Manager", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@HireDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@CategoryID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@JObID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@Status", SqlDbType.Int).Direction = ParameterDirection.Input

            COMSave.Parameters.Add("@BankName", SqlDbType.Int).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@BankAccountNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@AccIDDe", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@AccIDE", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@AccIDO", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@AccIDL", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@CostCenterID", SqlDbType.Int).Direction = ParameterDirection.Input
            COMSave.Parameters.Add("@Passwords", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
            If OpenFileDialog1.FileName <> "" Then
                ' EmpImage is added last, so when it exists it is always index 41.
                COMSave.Parameters.Add("@EmpImage", SqlDbType.Image).Direction = ParameterDirection.Input
            End If

            If NewEmp Then
                ' For a new employee the UPDATE text is replaced by an INSERT built from the
                ' parameter names with their leading @ removed. For example, @EmployeeCode and
                ' @EmployeeNameA produce "INSERT INTO dbo.EmployeesDetails
                ' (EmployeeCode,EmployeeNameA,...) VALUES (@EmployeeCode,@EmployeeNameA,...)".
                ' Each parameter name must therefore equal its column name. This has to run after
                ' the EmpImage parameter is added so that the image column is included.
                Dim Cols = From p As SqlParameter In COMSave.Parameters Select p.ParameterName.Substring(1)
                COMSave.CommandText = "INSERT INTO dbo.EmployeesDetails (" & String.Join(",", Cols) & ") VALUES (@" & String.Join(",@", Cols) & ")"
            End If

            COMSave.Parameters(0).Value = TxtEmployeeCode.Text
            COMSave.Parameters(1).Value = TxtEmployeeNameA.Text
            COMSave.Parameters(2).Value = TxtEmployeeNameE.Text
            COMSave.Parameters(3).Value = CmbGender.SelectedValue
            ' DOBHI and DOBGR both receive the same displayed text of DtpDOB.
            COMSave.Parameters(4).Value = DtpDOB.Text
            COMSave.Parameters(5).Value = DtpDOB.Text
            COMSave.Parameters(6).Value = CmbReligion.SelectedValue
            COMSave.Parameters(7).Value = CmbBloodType.SelectedValue
            COMSave.Parameters(8).Value = CmbQualification.SelectedValue
            COMSave.Parameters(9).Value = TxtMajor.Text
            COMSave.Parameters(10).Value = CmbNationality.SelectedValue
            COMSave.Parameters(11).Value = CmbMaritalStatus.SelectedValue
            COMSave.Parameters(12).Value = NumDependents.Value.ToString
            COMSave.Parameters(13).Value = TxtAddressA.Text
            COMSave.Parameters(14).Value = TxtAddressE.Text
            COMSave.Parameters(15).Value = TxtPhone.Text
            COMSave.Parameters(16).Value = TxtMobile.Text
            COMSave.Parameters(17).Value = TxtEmail.Text
            ' CmbType on its first item means no sponsor, so SponsorName is stored as 0 and ChType
            ' as True. Any other type stores the chosen sponsor's value and ChType False. This
            ' matches Spon disabling the sponsor box for that first item.
            If CmbType.SelectedIndex = 0 Then
                COMSave.Parameters(18).Value = 0
            Else
                COMSave.Parameters(18).Value = CmbSponsorName.SelectedValue
            End If
            ' SponsorPhone and SponsorAddress are always written as empty strings, so any value
            ' already stored in those columns is overwritten.
            COMSave.Parameters(19).Value = ""
            COMSave.Parameters(20).Value = ""
            COMSave.Parameters(21).Value = CmbProfessions.SelectedValue
            COMSave.Parameters(22).Value = CmbBranchName.SelectedValue
            COMSave.Parameters(23).Value = TxtResidenceNo.Text
            COMSave.Parameters(24).Value = TxtPassportNo.Text
            If CmbType.SelectedIndex = 0 Then
                COMSave.Parameters(25).Value = True
            Else
                COMSave.Parameters(25).Value = False
            End If
            COMSave.Parameters(26).Value = CmbJobDepartment.SelectedValue
            COMSave.Parameters(27).Value = CmbJobManager.SelectedValue
            COMSave.Parameters(28).Value = DTPHireDate.Text
            COMSave.Parameters(29).Value = CmbEmpCategory.SelectedValue
            COMSave.Parameters(30).Value = CmbJobID.SelectedValue
            COMSave.Parameters(31).Value = CmbStatus.SelectedValue
            COMSave.Parameters(32).Value = CmbBank.SelectedValue
            COMSave.Parameters(33).Value = TxtAccNo.Text
            ' AccID is always saved as 0. The accounts the form collects go into AccIDDe, AccIDE,
            ' AccIDO and AccIDL.
            COMSave.Parameters(34).Value = 0
            COMSave.Parameters(35).Value = TxtAccountNoD.Text
            COMSave.Parameters(36).Value = TxtAccountNoSD.Text
            COMSave.Parameters(37).Value = TxtOh.Text
            COMSave.Parameters(38).Value = TxtAccountNoLoans.Text
            COMSave.Parameters(39).Value = CmbCostCenter.SelectedValue
            COMSave.Parameters(40).Value = TxtPassword.Text


            Dim i As Integer
            ' A file name of "-1" clears the stored image with DBNull. Any other name is read
            ' whole into a byte array sized to the file length; for example, a 2048-byte file
            ' gives bImage(2047), which holds 2048 bytes.
            If OpenFileDialog1.FileName <> "" Then
                If OpenFileDialog1.FileName <> "-1" Then
                    Dim fs As System.IO.FileStream = New System.IO.FileStream(OpenFileDialog1.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    Dim br As System.IO.BinaryReader = New System.IO.BinaryReader(fs)
                    Dim bImage(br.BaseStream.Length() - 1) As Byte
                    br.Read(bImage, 0, br.BaseStream.Length)
                    COMSave.Parameters(41).Value = bImage
                Else
                    COMSave.Parameters(41).Value = DBNull.Value
                End If
            Else

            End If

            ' ExecuteNonQuery returns the number of rows affected. An UPDATE whose EmployeeCode
            ' matches no row returns 0, and then nothing further happens and no message is shown.
            i = COMSave.ExecuteNonQuery()
            If i > 0 Then
                ' Success is logged through SaveAllTransfer, with the label and flag chosen by
                ' NewEmp. NewEmp is then cleared, so the next Save of this record runs an UPDATE.
                ' The code box is locked and the form returns to browse mode.
                Clsmain.SaveAllTransfer(If(NewEmp, "إضافة موظف", "تعديل موظف"), 7, If(NewEmp, 0, 1), TxtEmployeeCode.Text, 0)
                NewEmp = False
                FileNameImage = ""
                TxtEmployeeCode.ReadOnly = True
                BTNENABLEDTRUE()

                Beep()
            End If
        Catch ex As Exception
            ' The error is only shown. The form stays in edit mode so the user can correct the
            ' data and save again. The command and connection are released below in both outcomes.
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        COMSave.Dispose()
        ConSave.Close()


    End Sub

    ''' <summary>
    ''' AccNoR is the shared hand-off with the account tree. It is seeded before the modal dialog,
    ''' read back afterwards into the debit account box, and reset to 0 so the next browse starts
    ''' empty. BtnBrowse3 and BtnBrowse4 do the same for their own boxes.
    ''' </summary>
    Private Sub BtnBrowse2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse2.Click
        Dim D As New FrmTreeAccount

        D.AccountNo = AccNoR
        D.ShowDialog()
        AccNoR = D.AccountNo
        TxtAccountNoD.Text = AccNoR
        AccNoR = 0

    End Sub
    Private Sub BtnBrowse3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse3.Click
        Dim D As New FrmTreeAccount

        D.AccountNo = AccNoR
        D.ShowDialog()
        AccNoR = D.AccountNo
        TxtAccountNoSD.Text = AccNoR
        AccNoR = 0

    End Sub
    Private Sub BtnBrowse4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse4.Click
        Dim D As New FrmTreeAccount

        D.AccountNo = AccNoR
        D.ShowDialog()
        AccNoR = D.AccountNo
        TxtOh.Text = AccNoR
        AccNoR = 0

    End Sub

    ''' <summary>
    ''' ExecuteScalar returns the EmpImage column of the first matching row. When no row matches,
    ''' byteimg is Nothing; when the column is null, the cast to Byte() fails. In both cases the
    ''' exception is swallowed and PCBLog keeps whatever image it already showed.
    ''' </summary>
    Private Sub SHOWPHOTO()
        Try


            Dim CON As New SqlConnection
            CON.ConnectionString = SqlConstring
            Dim str As String = "SELECT EmpImage FROM dbo.EmployeesDetails WHERE EmployeeCode = @EmployeeCode"
            If CON.State = ConnectionState.Open Then CON.Close()
            CON.Open()
            Dim com As New SqlCommand(str, CON)
            com.Parameters.AddWithValue("@EmployeeCode", TxtEmployeeCode.Text)
            Dim byteimg As Byte()
            byteimg = com.ExecuteScalar()

            If byteimg.Length > 0 Then

                Dim LogoStream As New IO.MemoryStream(byteimg, True)
                LogoStream.Write(byteimg, 0, byteimg.Length)
                PCBLog.Image = New Bitmap(LogoStream)
                LogoStream.Close()
            Else
                PCBLog.Image = Nothing
            End If

            CON.Close()
        Catch Ex As Exception
        End Try

    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub

    ''' <summary>
    ''' This requires a loaded employee code. It enters edit mode without changing NewEmp, so a
    ''' loaded record is saved with UPDATE.
    ''' </summary>
    Public Sub BTNUPDATERECORD()
        If TxtEmployeeCode.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        Else
            BtnEnableFalse()
            TxtEmployeeCode.Focus()
        End If
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub

    ''' <summary>
    ''' Undo only restores the browse-mode button and lock state. It does not reload the record or
    ''' reset NewEmp, so edited text stays on screen until a record is loaded again.
    ''' </summary>
    Public Sub BTNUNDORECORD()

        BTNENABLEDTRUE()
        TxtEmployeeCode.ReadOnly = True
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub

    ''' <summary>
    ''' Keys map to F3 edit, F4 print, F5 save, F6 undo, F7 find and F8 delete. Each key checks its
    ''' button's Enabled, so permissions and the current mode apply to shortcuts too. Only Escape
    ''' returns True when handled. The other keys still go on to MyBase after acting.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F8 Then

            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            End If
        End If

        If keyData = Keys.F4 Then

            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            End If
        End If

        If keyData = Keys.F7 Then

            If BtnFind.Enabled = True Then
                BTNFINDRECORD()
            End If
        End If

        If keyData = Keys.F6 Then

            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            End If
        End If

        If keyData = Keys.F3 Then

            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            End If
        End If


        If keyData = Keys.F5 Then

            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            End If
        End If

        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            End If

        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' MdiParent is copied before Me.Close, so the search form opens inside the same MDI parent
    ''' that this form had.
    ''' </summary>
    Public Sub BTNFINDRECORD()

        Dim FrmFind As New FrmSearchEmployees
        FrmFind.MdiParent = Me.MdiParent
        Me.Close()
        FrmFind.Show()
    End Sub

End Class
