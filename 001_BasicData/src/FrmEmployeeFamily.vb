' Lists, adds, edits and deletes the family-member rows of one employee in the
' EmployeesDetailsFamily table. Picking an employee runs LoadLeave, which fills the grid with that
' employee's rows and blanks the entry fields. The employee can come from the code combo, the name
' combo, the search dialog or EmployeeCodeR at load. Clicking a grid row puts its ID in TxtID, and
' ShowEmpData then reads the full row into the fields. The form toggles between browse mode
' (BTNENABLEDTRUE) and edit mode (BtnEnableFalse); the shared flag X, set by BTNADDRECORD or
' BTNUPDATERECORD, decides whether a save inserts or updates, and every successful write or delete
' reloads the grid.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Convert

Public Class FrmEmployeeFamily
    ''' <summary>
    ''' Supplies localized message text by key, the Hijri date conversion, the combo-filling helpers
    ''' and the single-value lookups used across the form.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    Dim PermData As New FilesManager.ClsPermissions
    ''' <summary>
    ''' Save mode flag shared by the add, edit and save paths: False makes the next save insert a
    ''' new row, True makes it update the row whose ID is in TxtID. It starts True and is only
    ''' changed by BTNADDRECORD and BTNUPDATERECORD.
    ''' </summary>
    Dim X As Boolean = True
    ''' <summary>
    ''' The grid's one data source, kept for the life of the form; LoadLeave empties and refills it
    ''' rather than binding a new table each time.
    ''' </summary>
    Dim Tb As New DataTable
    ''' <summary>
    ''' Rebuilt by every LoadLeave call for the currently selected employee code; the command
    ''' builder in the next field is tied to it. Procedures that declare a local cmd hide this field
    ''' inside their own bodies.
    ''' </summary>
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' Runs last in BTNENABLEDTRUE, so it can switch off New, Edit, Delete or Print after that
    ''' method has switched them on. Each button is tied to its own numeric code, tested against
    ''' PermissionString, which the Load handler reads for the logged-in user and branch. Undo,
    ''' Save, Exit and Browse are not governed by these codes.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim ClsPermissions As New FilesManager.ClsPermissions

        BtnNew.Enabled = ClsPermissions.HasPermission(PermissionString, 207)
        BtnEdit.Enabled = ClsPermissions.HasPermission(PermissionString, 209)
        BtnDelete.Enabled = ClsPermissions.HasPermission(PermissionString, 208)
        BtnPrint.Enabled = ClsPermissions.HasPermission(PermissionString, 210)
    End Sub
    ''' <summary>
    ''' Queries the family rows whose EmployeeCode equals the text in CmbEmpNo, so an empty or
    ''' unknown code leaves the grid with no rows. The ID column selected here is the one
    ''' DataGridView1_CellClick reads back with Cells("ID").
    ''' </summary>
    Private Sub LoadLeave()
        Ad = New SqlDataAdapter("Select ID,EmployeeNameA,DOBGR,FamilyEmp,PassportNo,IdntityNo from EmployeesDetailsFamily where EmployeeCode =@EmployeeCode", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        cmd = New SqlCommandBuilder(Ad)
        ' Clear drops the old rows but keeps the columns, so the grid binding stays valid; without
        ' it, Fill would append this employee's rows after those of the previous one.
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
        ' Blanking the fields after every reload means no values from a row shown earlier stay on
        ' screen once the grid changes.
        CLEARDATA()
    End Sub
    ''' <summary>
    ''' Visits only the form's direct controls and their immediate children, setting the Text of
    ''' each TextBox and ComboBox to empty. A box nested two containers deep, such as a TextBox in a
    ''' GroupBox on a TabPage, keeps its text. Date pickers are not touched here.
    ''' </summary>
    Private Sub CLEARDATA()
        Dim ctrl As Object

        For Each ctrl In Controls
            If TypeOf ctrl Is System.Windows.Forms.TextBox Or TypeOf ctrl Is System.Windows.Forms.ComboBox Then
                ctrl.Text = ""
            End If

            Dim c As Control
            ' ctrl is declared as Object, so this Controls call is resolved at run time; it works
            ' because every item in a form's Controls collection is a Control.
            For Each c In ctrl.Controls()
                If TypeOf c Is System.Windows.Forms.TextBox Or TypeOf c Is System.Windows.Forms.ComboBox Then
                    c.Text = ""
                End If
            Next


        Next
    End Sub

    ''' <summary>
    ''' Walks the whole control tree depth-first from root and disables every TextBox, ComboBox and
    ''' DateTimePicker at any depth. The five named date pickers are then disabled again directly,
    ''' and this repeats at each level of the recursion.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableFalseTextBox(c)
            If TypeOf c Is System.Windows.Forms.TextBox Then CType(c, System.Windows.Forms.TextBox).Enabled = False
            If TypeOf c Is System.Windows.Forms.ComboBox Then CType(c, System.Windows.Forms.ComboBox).Enabled = False
            If TypeOf c Is System.Windows.Forms.DateTimePicker Then CType(c, System.Windows.Forms.DateTimePicker).Enabled = False
        Next
        DTIdentityEnd.Enabled = False
        DtIdentityStart.Enabled = False
        DTPossEnd.Enabled = False
        DTPossStart.Enabled = False
        DtpDOB.Enabled = False
    End Sub
    ''' <summary>
    ''' Exact mirror of EnableFalseTextBox: enables every TextBox, ComboBox and DateTimePicker under
    ''' root, then the five named date pickers.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableTrueTextBox(c)
            If TypeOf c Is System.Windows.Forms.TextBox Then CType(c, System.Windows.Forms.TextBox).Enabled = True
            If TypeOf c Is System.Windows.Forms.ComboBox Then CType(c, System.Windows.Forms.ComboBox).Enabled = True
            If TypeOf c Is System.Windows.Forms.DateTimePicker Then CType(c, System.Windows.Forms.DateTimePicker).Enabled = True
        Next
        DTIdentityEnd.Enabled = True
        DtIdentityStart.Enabled = True
        DTPossEnd.Enabled = True
        DTPossStart.Enabled = True
        DtpDOB.Enabled = True

    End Sub
    ''' <summary>
    ''' Browse mode. The order matters: all inputs are locked first, then permissions narrow the
    ''' four guarded buttons, and only then are the two employee selectors and Browse switched back
    ''' on. Without the last three lines, EnableFalseTextBox would leave the user unable to pick
    ''' another employee.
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
    ''' Edit mode: every input is opened, but the employee selectors, Browse and Exit are locked so
    ''' the target employee cannot change and the form cannot close mid-edit. Exit being disabled
    ''' also makes Escape do nothing in ProcessCmdKey, leaving Save or Undo as the only ways back to
    ''' browse mode.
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
    ''' <summary>
    ''' When validation fails nothing is written and the form stays in edit mode, with focus on the
    ''' first field that failed.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            If X = False Then
                SAVERECORD()

            ElseIf X = True Then
                UPDATERECORD()
            End If
        End If

    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which receives focus. Only the
    ''' employee code and the name show a message; the combo checks and the date check just move
    ''' focus. A value of 0 is what BTNADDRECORD puts in each combo, so a new record fails here
    ''' until a real item is chosen. Reaching the end returns the True set on the first line.
    ''' </summary>
    Public Function Validations() As Boolean
        Validations = True
        If CmbEmpNo.Text = "" Then
            System.Windows.Forms.MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Return False
        ElseIf TxtEmployeeNameA.Text = "" Then
            System.Windows.Forms.MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            TxtEmployeeNameA.Focus()
            Return False
        ElseIf CmbGender.SelectedValue = 0 Then

            CmbGender.Focus()
            Return False
        ElseIf CmbBloodType.SelectedValue = 0 Then

            CmbBloodType.Focus()
            Return False
        ElseIf CmbMaritalStatus.SelectedValue = 0 Then

            CmbMaritalStatus.Focus()
            Return False
        ElseIf CmbNationality.SelectedValue = 0 Then

            CmbNationality.Focus()
            Return False
        ElseIf IsDate(DtpDOB.Text) = False Then

            DtpDOB.Focus()
            Return False
        End If

    End Function
    ''' <summary>
    ''' Switches keyboard input to the ar-SA layout whenever the Arabic name box gets focus.
    ''' </summary>
    Private Sub TxtNameArb_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEmployeeNameA.GotFocus
        SetKeyboardLanguage("ar-SA")
    End Sub

    ''' <summary>
    ''' Inserts one family row for the employee in CmbEmpNo. The connection is opened before the
    ''' Try, so an exception from cn.Open goes to the caller instead of the message box below.
    ''' </summary>
    Public Sub SAVERECORD()
        Dim cn As New SqlClient.SqlConnection
        cn.ConnectionString = SqlConstring
        cn.Open()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = cn
        cmd.CommandType = CommandType.Text

        Try
            cmd.CommandText = _
      " INSERT INTO [dbo].[EmployeesDetailsFamily] " & _
                 " ([EmployeeCode],[EmployeeNameA] " & _
                 " ,[EmployeeNameE] " & _
                 " ,[GenderID] " & _
                 " ,[DOBHI]   " & _
                 " ,[DOBGR]   " & _
                 " ,[ReligionID] " & _
                 " ,[BloodType] " & _
                 " ,[Qualification] " & _
                 " ,[FamilyEmp] " & _
               " ,[Nationality]" & _
               " ,[MaritalStatus]" & _
               " ,[Dependents] " & _
               " ,[PassportNo]     " & _
               ",[PassportExpires] " & _
               "   ,[PassportStart]   " & _
               " ,[PassportPlace] " & _
               " ,[IdntityNo]" & _
               " ,[IdntityExpires] " & _
               "  ,[IdntityStart]" & _
               ",[IdntityPlace] " & _
               " ,[Mobile] " & _
              " ,[Email]" & _
              " ,[BranchID]" & _
              " ,[Status])" & _
              " VALUES(@EmployeeCode,@EmployeeNameA " & _
                 " ,@EmployeeNameE " & _
                 " ,@GenderID " & _
                 " ,@DOBHI   " & _
                 " ,@DOBGR   " & _
                 " ,@ReligionID " & _
                 " ,@BloodType " & _
                 " ,@Qualification " & _
                 " ,@FamilyEmp " & _
             " ,@Nationality" & _
             " ,@MaritalStatus" & _
             " ,@Dependents " & _
             " ,@PassportNo     " & _
             ",@PassportExpires " & _
             "   ,@PassportStart   " & _
             " ,@PassportPlace " & _
             " ,@IdntityNo" & _
             " ,@IdntityExpires " & _
             "  ,@IdntityStart" & _
             ",@IdntityPlace " & _
             " ,@Mobile          " & _
            " ,@Email" & _
             " ,@BranchID" & _
             " ,@Status )"
            ' Values are assigned below by position, so this Add order is the contract: adding or
            ' moving a parameter shifts every index after it. Dates go in as NVarChar text, not as
            ' date types.
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@GenderID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DOBHI", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DOBGR", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ReligionID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BloodType", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Qualification", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@FamilyEmp", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Nationality", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MaritalStatus", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Dependents", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PassportNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PassportExpires", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PassportStart", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PassportPlace", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@IdntityNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@IdntityExpires", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@IdntityStart", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@IdntityPlace", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Email", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BranchID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Status", SqlDbType.Int).Direction = ParameterDirection.Input


            cmd.Parameters(0).Value = CmbEmpNo.Text
            cmd.Parameters(1).Value = TxtEmployeeNameA.Text
            ' Both name columns receive the text of TxtEmployeeNameA.
            cmd.Parameters(2).Value = TxtEmployeeNameA.Text
            cmd.Parameters(3).Value = CmbGender.SelectedValue
            ' DOBHI holds the picker's date converted to the Hijri calendar through Clsmain, while
            ' DOBGR keeps the picker's own text, so one date is stored in two calendars. For
            ' example, a date shown as 01/01/2000 is stored in DOBGR as exactly that string.
            cmd.Parameters(4).Value = Clsmain.ConvertDateCalendar(DtpDOB.Text, "Hijri", "ar-Sa")
            cmd.Parameters(5).Value = DtpDOB.Text
            cmd.Parameters(6).Value = CmbReligion.SelectedValue
            cmd.Parameters(7).Value = CmbBloodType.SelectedValue
            ' Qualification (index 8), Dependents (index 12) and Status (index 24) are always
            ' written as 0 on insert.
            cmd.Parameters(8).Value = 0
            cmd.Parameters(9).Value = TxtEmpDe.Text
            cmd.Parameters(10).Value = CmbNationality.SelectedValue
            cmd.Parameters(11).Value = CmbMaritalStatus.SelectedValue
            cmd.Parameters(12).Value = 0
            cmd.Parameters(13).Value = TxtPossNo.Text
            cmd.Parameters(14).Value = DTPossEnd.Text
            cmd.Parameters(15).Value = DTPossStart.Text
            cmd.Parameters(16).Value = TxtPossIss.Text
            cmd.Parameters(17).Value = TxtIdentityNo.Text
            cmd.Parameters(18).Value = DTIdentityEnd.Text
            cmd.Parameters(19).Value = DtIdentityStart.Text
            cmd.Parameters(20).Value = TxtIdentityIss.Text
            cmd.Parameters(21).Value = TxtMobile.Text
            cmd.Parameters(22).Value = TxtEmail.Text
            ' The same BranchID that the Load handler uses to read this user's permissions.
            cmd.Parameters(23).Value = BranchID
            cmd.Parameters(24).Value = 0

            ' The refresh and the return to browse mode run only when a row was written. Errors
            ' inside the Try show their message and leave the form in edit mode.
            Dim i As Integer = cmd.ExecuteNonQuery()
            If i > 0 Then
                LoadLeave()
                BTNENABLEDTRUE()
                Beep()
            End If

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        ' Because the Catch handles any error from the Try, the command is disposed and the
        ' connection closed whether or not the insert succeeded.
        cmd.Dispose()

        cn.Close()
    End Sub
    ''' <summary>
    ''' Updates the row whose ID is in TxtID. EmployeeCode, BranchID and Status are not in the SET
    ''' list, so they keep the values written at insert.
    ''' </summary>
    Public Sub UPDATERECORD()
        Dim cn As New SqlClient.SqlConnection
        cn.ConnectionString = SqlConstring
        cn.Open()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = cn
        cmd.CommandType = CommandType.Text
        Try
            cmd.CommandText = _
                " UPDATE dbo.EmployeesDetailsFamily SET " & _
                " EmployeeNameA=@EmployeeNameA, " & _
                "EmployeenameE=@EmployeeNameE, " & _
                "GenderID=@GenderID " & _
                ", DOBHI=@DOBHI, " & _
                "DOBGR=@DOBGR," & _
                "ReligionID=@ReligionID," & _
                "BloodType=@BloodType, " & _
                "Qualification=@Qualification, " & _
                "FamilyEmp=@FamilyEmp," & _
                "Nationality=@Nationality, " & _
                "MaritalStatus=@MaritalStatus," & _
                "Dependents=@Dependents, " & _
                "PassportNo=@PassportNo," & _
                vbTab & " PassportExpires=@PassportExpires," & _
                vbTab & " PassportStart=@PassportStart," & _
                "PassportPlace=@PassportPlace, " & _
                "IdntityNo=@IdntityNo," & _
                "IdntityExpires=@IdntityExpires," & _
                "IdntityStart=@IdntityStart," & _
                "IdntityPlace=@IdntityPlace," & _
                "Mobile=@Mobile," & _
                "Email=@Email" & _
            " where ID = @ID"
            ' Here index 0 is @ID instead of @EmployeeCode; indexes 1 to 22 line up with the same
            ' fields as in SAVERECORD.
            cmd.Parameters.Add("@ID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@GenderID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DOBHI", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DOBGR", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ReligionID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BloodType", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Qualification", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@FamilyEmp", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Nationality", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MaritalStatus", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Dependents", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PassportNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PassportExpires", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PassportStart", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PassportPlace", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@IdntityNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@IdntityExpires", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@IdntityStart", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@IdntityPlace", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Email", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            ' TxtID text goes into an Int parameter and is converted when the command runs.
            ' BTNUPDATERECORD already refused an empty ID, and non-numeric text would surface
            ' through the Catch message.
            cmd.Parameters(0).Value = TxtID.Text


            cmd.Parameters(1).Value = TxtEmployeeNameA.Text
            cmd.Parameters(2).Value = TxtEmployeeNameA.Text
            cmd.Parameters(3).Value = CmbGender.SelectedValue
            cmd.Parameters(4).Value = Clsmain.ConvertDateCalendar(DtpDOB.Text, "Hijri", "ar-Sa")
            cmd.Parameters(5).Value = DtpDOB.Text
            cmd.Parameters(6).Value = CmbReligion.SelectedValue
            cmd.Parameters(7).Value = CmbBloodType.SelectedValue
            cmd.Parameters(8).Value = 0
            cmd.Parameters(9).Value = TxtEmpDe.Text
            cmd.Parameters(10).Value = CmbNationality.SelectedValue
            cmd.Parameters(11).Value = CmbMaritalStatus.SelectedValue
            cmd.Parameters(12).Value = 0
            cmd.Parameters(13).Value = TxtPossNo.Text
            cmd.Parameters(14).Value = DTPossEnd.Text
            cmd.Parameters(15).Value = DTPossStart.Text
            cmd.Parameters(16).Value = TxtPossIss.Text
            cmd.Parameters(17).Value = TxtIdentityNo.Text
            cmd.Parameters(18).Value = DTIdentityEnd.Text
            cmd.Parameters(19).Value = DtIdentityStart.Text
            cmd.Parameters(20).Value = TxtIdentityIss.Text
            cmd.Parameters(21).Value = TxtMobile.Text
            cmd.Parameters(22).Value = TxtEmail.Text
            ' If no row has this ID any more, zero rows are affected and the form simply stays in
            ' edit mode with no message.
            Dim i As Integer = cmd.ExecuteNonQuery()
            If i > 0 Then
                LoadLeave()
                BTNENABLEDTRUE()
                Beep()
            End If

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()

        cn.Close()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()

    End Sub

    ''' <summary>
    ''' Editing needs a row chosen from the grid, which is what fills TxtID. X = True then routes
    ''' the later save to UPDATERECORD.
    ''' </summary>
    Public Sub BTNUPDATERECORD()
        If TxtID.Text = "" Then
            System.Windows.Forms.MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))

            Exit Sub
        End If
        X = True
        BtnEnableFalse()

    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()

    End Sub
    ''' <summary>
    ''' Returns to browse mode without reloading, so edits typed so far stay visible until another
    ''' row is clicked or the grid is reloaded.
    ''' </summary>
    Public Sub BTNUNDORECORD()

        BTNENABLEDTRUE()

    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()

    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()

    End Sub
    ''' <summary>
    ''' Each shortcut first checks the Enabled state of its button, so keys follow the same mode and
    ''' permission rules as the buttons. F12 opens the search only while CmbEmpNo is enabled, which
    ''' is browse mode. Escape, and a shortcut whose button is disabled, stop here; every other key
    ''' then goes on to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else
                ' Exit Function returns the default False, so a key whose button is disabled is
                ' neither acted on nor passed to the base.
                Exit Function
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
                Exit Function
            End If
        End If

        ' Unlike the other shortcuts, F10 has no Else branch: with Browse disabled it falls
        ' through to the base.
        If keyData = Keys.F10 Then

            If BtnBrowse.Enabled = True Then
                BTNBROWSEEMPLOYEE()
            End If

        End If

        If keyData = Keys.F6 Then

            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F5 Then

            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F3 Then

            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            Else
                Exit Function
            End If
        End If

        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then

                Me.Close()
                ' True marks Escape as handled after the form closes, so the base never processes
                ' it.
                Return True
            Else
                Exit Function
            End If
        End If


        ' F12 opens the same search as F10. Its test is on CmbEmpNo rather than BtnBrowse, but
        ' BtnEnableFalse and BTNENABLEDTRUE toggle both together.
        If keyData = Keys.F12 Then

            If CmbEmpNo.Enabled = True Then

                BTNBROWSEEMPLOYEE()
            End If
        End If
        ' Shortcuts that ran their action still reach here and are passed to the base, which
        ' decides the return value.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Closes this form and opens the employee search as a separate, non-modal window. This differs
    ''' from BTNBROWSEEMPLOYEE, which waits for the search and stays open.
    ''' </summary>
    Public Sub BTNFINDRECORD()
        Dim Find As New FrmSearchEmployees
        Me.Close()
        Find.Show()

    End Sub
    ''' <summary>
    ''' Deleting needs a row chosen from the grid. The confirmation defaults to No (Button2) and is
    ''' right-aligned, and only a Yes answer reaches the database.
    ''' </summary>
    Public Sub DELETEDRECORD()


        If TxtID.Text = "" Then
            System.Windows.Forms.MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))

            Exit Sub
        End If

        Dim result As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)

        If result = vbYes Then
            Dim cn As SqlConnection = New SqlConnection
            cn.ConnectionString = SqlConstring
            cn.Open()
            Dim cmd As SqlCommand = New SqlCommand
            cmd.Connection = cn

            cmd.CommandType = CommandType.Text
            Try

                cmd.CommandText = "Delete from dbo.EmployeesDetailsFamily  " & " where  ID =@ID"
                cmd.Parameters.AddWithValue("@ID", TxtID.Text)
                Dim i As Integer = cmd.ExecuteNonQuery()

                ' A successful delete reloads the grid, which also blanks the fields and so
                ' empties TxtID for the next action. The mode does not change, since Delete is
                ' only enabled in browse mode.
                If i > 0 Then
                    LoadLeave()
                End If

            Catch ex As Exception
                ' Any failure, including one raised by the database, shows the generic NotDeleteN
                ' text instead of the exception message.
                System.Windows.Forms.MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            cmd.Dispose()
            cn.Close()
        Else

            Exit Sub
        End If



    End Sub


    ''' <summary>
    ''' Copies the full row for the ID in TxtID into the entry fields. If no row matches, the fields
    ''' keep their current contents, and any exception is swallowed with no message. The return
    ''' value is always Nothing, and callers ignore it.
    ''' </summary>
    Public Function ShowEmpData()
        Try

            Dim connection As New SqlConnection
            connection.ConnectionString = SqlConstring
            Dim command As New SqlClient.SqlCommand
            command.Connection = connection
            connection.Open()
            command.CommandText = "Select * from dbo.EmployeesDetailsFamily where ID =@ID"
            command.Parameters.AddWithValue("@ID", TxtID.Text)

            Dim dr As SqlDataReader = command.ExecuteReader
            If dr.Read Then

                TxtEmployeeNameA.Text = dr("EmployeeNameA").ToString
                TxtMobile.Text = dr("Mobile").ToString
                ' Combo values are assigned from the column text, so each combo's value list must
                ' hold an item matching that text for the selection to show.
                CmbGender.SelectedValue = dr("GenderID").ToString
                CmbBloodType.SelectedValue = dr("BloodType").ToString
                CmbMaritalStatus.SelectedValue = dr("MaritalStatus").ToString
                CmbReligion.SelectedValue = dr("ReligionID").ToString
                CmbNationality.SelectedValue = dr("Nationality").ToString
                TxtEmpDe.Text = dr("FamilyEmp").ToString
                DtpDOB.Text = dr("DOBGR").ToString
                TxtEmail.Text = dr("Email").ToString


                ' Dates come back as the text SAVERECORD stored from each picker's Text, and the
                ' picker parses that string again on assignment, so the stored format must stay
                ' readable in the current culture.
                DTIdentityEnd.Text = dr("IdntityExpires").ToString
                DtIdentityStart.Text = dr("IdntityStart").ToString

                DTPossEnd.Text = dr("PassportExpires").ToString
                DTPossStart.Text = dr("PassportStart").ToString
                TxtIdentityIss.Text = dr("IdntityPlace").ToString
                TxtPossIss.Text = dr("PassportPlace").ToString

                TxtIdentityNo.Text = dr("IdntityNo").ToString
                TxtPossNo.Text = dr("PassportNo").ToString
            Else
            End If


            dr.Close()
            connection.Close()
        Catch ex As Exception

        End Try
        Return Nothing


    End Function
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Builds the report query by inserting the employee code into the SQL, doubling single quotes
    ''' so the code stays inside its literal; for example, O'Brien becomes 'O''Brien'. The report
    ''' layout file is loaded from the application's startup folder. The viewer form is created only
    ''' after SetvaluesForReport has received the query, dataset, report path and table name.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim strsql As String = ""
            Dim ds As New Reports.DSReport

            strsql = " Select * from ViewFamily where EmployeeCode='" & CmbEmpNo.Text.Replace("'", "''") & "'  "
            Dim ReportName As String = ""
            ReportName = Application.StartupPath & "\RptReportFamily.rpt"

            Dim cls As New Reports.ClsReport
            cls.SetvaluesForReport(strsql, ds, ReportName, "ViewFamily")
            Dim frm As New Reports.FrmMainReport
            frm.Show()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Shared by the mobile, passport-number and identity-number boxes. Enter (code 13, the same
    ''' value as Keys.Enter), NUL and Backspace (8) pass through. Any other key passes only when
    ''' IsNumeric accepts it, so typing 5 is kept and A is dropped. Text pasted into a box does not
    ''' go through KeyPress.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMobile.KeyPress, TxtPossNo.KeyPress, TxtIdentityNo.KeyPress
        If Not Asc(e.KeyChar) = Keys.Enter Then
            If Not Asc(e.KeyChar) = 0 Then
                If Not Asc(e.KeyChar) = 8 Then
                    If Not IsNumeric(e.KeyChar) Then
                        e.Handled = True
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lets only Backspace through: every other typed character is marked handled and never reaches
    ''' the box.
    ''' </summary>
    Private Sub TxtAccountNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' PermissionString must be loaded before BTNENABLEDTRUE, because that method ends in
    ''' SetThisFormPermissions. The combos are filled before CmbEmpNo.Text is set, so the code can
    ''' match an item in the list. The handler is then called directly, so the name and grid load
    ''' even if setting Text raised no selection event.
    ''' </summary>
    Private Sub FrmEmployeeFamily_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)

        BTNENABLEDTRUE()
        FillComboBoxes()
        CmbEmpNo.Text = EmployeeCodeR
        CmbEmpNo_SelectedIndexChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Each lookup query lists the ID first and the name in the current language second, with the
    ''' other language's name third. The order is swapped when currentLanguage is not ar-Sa, and
    ''' BloodType repeats its single name column to keep the same shape.
    ''' </summary>
    Sub FillComboBoxes()
        Dim strsql As String
        Dim ds As New DataSet
        If currentLanguage = "ar-Sa" Then
            strsql = "SELECT GenderID,GenderA,GenderE FROM Gender"
        Else
            strsql = "SELECT GenderID,GenderE,GenderA FROM Gender"
        End If
        Clsmain.filldataset(CmbGender, ds, strsql, "2")

        Dim dsBr As New DataSet
        strsql = "SELECT BloodTypeID,BloodTypeName,BloodTypeName FROM BloodType"

        Clsmain.filldataset(CmbBloodType, dsBr, strsql, "2")
        Dim dsben As New DataSet
        If currentLanguage = "ar-Sa" Then
            strsql = "SELECT ReligionID,ReligionNameA,ReligionNameE FROM Religion"
        Else
            strsql = "SELECT ReligionID,ReligionNameE,ReligionNameA FROM Religion"
        End If

        Clsmain.filldataset(CmbReligion, dsben, strsql, "2")
        Dim dsStatus As New DataSet
        If currentLanguage = "ar-Sa" Then
            strsql = "SELECT MaritalStatusID,MaritalStatusNameA,MaritalStatusNameE FROM MaritalStatus"
        Else
            strsql = "SELECT MaritalStatusID,MaritalStatusNameE,MaritalStatusNameA FROM MaritalStatus"
        End If

        Clsmain.filldataset(CmbMaritalStatus, dsStatus, strsql, "2")

        Dim dsCou As New DataSet
        If currentLanguage = "ar-Sa" Then
            strsql = "SELECT CountryID,CConNameArb,CConNameEng FROM Country"
        Else
            strsql = "SELECT CountryID,CConNameEng,CConNameArb FROM Country"
        End If

        Clsmain.filldataset(CmbNationality, dsCou, strsql, "2")

        ' The code and name combos come from ViewEmployessStatus with the same filter arguments
        ' and both use EmployeeCode as their value, so the two lists cover the same employees.
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", (0), CmbEmpNo)

        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", (0), CmbEmpName)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", (0), CmbEmpName)
        End If

    End Sub
    Private Sub BtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BTNFINDRECORD()

    End Sub

    ''' <summary>
    ''' Sets up a new record. CLEARDATA runs before ShowPassPort so the identity fields it prefills
    ''' are not wiped afterwards. Each combo is set to 0, which Validations treats as not chosen.
    ''' </summary>
    Sub BTNADDRECORD()

        X = False

        CLEARDATA()

        BtnEnableFalse()
        TxtEmployeeNameA.Focus()
        CmbBloodType.SelectedValue = 0
        CmbReligion.SelectedValue = 0
        CmbNationality.SelectedValue = 0
        CmbMaritalStatus.SelectedValue = 0
        CmbGender.SelectedValue = 0
        ShowPassPort()
    End Sub

    ''' <summary>
    ''' Reads the first PassportData row with TypeID 1 for the employee in CmbEmpNo and copies its
    ''' issuing country and start and end dates into the identity fields. No row leaves those fields
    ''' as CLEARDATA left them, and any exception is ignored.
    ''' </summary>
    Public Function ShowPassPort()
        Try

            Dim connection As New SqlConnection
            connection.ConnectionString = SqlConstring
            Dim command As New SqlClient.SqlCommand
            command.Connection = connection
            connection.Open()
            command.CommandText = "Select * from dbo.PassportData where TypeID =1 and EmployeeCode=@EmployeeCode"
            command.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)

            Dim dr As SqlDataReader = command.ExecuteReader
            If dr.Read Then

                TxtIdentityIss.Text = dr("IssuCountry").ToString
                DtIdentityStart.Text = dr("StratNewDate").ToString
                DTIdentityEnd.Text = dr("EndNewDate").ToString

            Else
            End If


            dr.Close()
            connection.Close()
        Catch ex As Exception

        End Try
        Return Nothing

    End Function
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' Puts the clicked row's ID into TxtID, then loads that row's details. Errors, such as a click
    ''' when there is no current row, are ignored and leave the fields as they were.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        Try
            TxtID.Text = DataGridView1.CurrentRow.Cells("ID").Value
            ShowEmpData()

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Looks up the name for the selected code in the current language, then reloads the grid for
    ''' that code. Any lookup or load error is swallowed.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
            End If

            LoadLeave()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reverse lookup from name to code, then reload. SelectionChangeCommitted fires only when the
    ''' user picks an item, not when code sets CmbEmpName.Text, so this handler and the code combo's
    ''' handler do not set each other off in a loop.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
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
    ''' <summary>
    ''' EmpS is set before the search opens. ShowDialog blocks, so the code read from EmployeeCodeR
    ''' is whatever remains there after the search closes.
    ''' </summary>
    Public Sub BTNBROWSEEMPLOYEE()
        EmpS = "1"
        Dim Search As New FrmSearchEmployees
        Search.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR

    End Sub
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()

    End Sub

    Private Sub CmbEmpName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectedIndexChanged

    End Sub


    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub


    ''' <summary>
    ''' Enter (key code 13) moves focus to the next field. Together these handlers form the chain:
    ''' name, gender, nationality, marital status, blood type, religion, date of birth. On Error
    ''' Resume Next ignores a failed Focus call.
    ''' </summary>
    Private Sub BtnNew_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnNew.KeyUp
        On Error Resume Next

        Select Case e.KeyCode

            Case 13

                TxtEmployeeNameA.Focus()

        End Select
    End Sub

    Private Sub TxtEmployeeNameA_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEmployeeNameA.KeyUp
        On Error Resume Next

        Select Case e.KeyCode

            Case 13

                CmbGender.Focus()

        End Select
    End Sub

    Private Sub CmbGender_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbGender.KeyUp
        On Error Resume Next

        Select Case e.KeyCode

            Case 13

                CmbNationality.Focus()

        End Select

    End Sub

    Private Sub CmbGender_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbGender.SelectedIndexChanged


    End Sub

    Private Sub CmbNationality_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbNationality.KeyUp
        On Error Resume Next

        Select Case e.KeyCode

            Case 13

                CmbMaritalStatus.Focus()

        End Select
    End Sub

    Private Sub CmbNationality_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNationality.SelectedIndexChanged

    End Sub

    Private Sub CmbMaritalStatus_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbMaritalStatus.KeyUp
        On Error Resume Next

        Select Case e.KeyCode

            Case 13

                CmbBloodType.Focus()

        End Select
    End Sub

    Private Sub CmbMaritalStatus_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbMaritalStatus.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Religion hands focus to the date-of-birth picker, the last step of the first Enter chain.
    ''' </summary>
    Private Sub CmbReligion_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbReligion.KeyUp
        On Error Resume Next

        Select Case e.KeyCode

            Case 13

                DtpDOB.Focus()

        End Select
    End Sub

    Private Sub CmbReligion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbReligion.SelectedIndexChanged

    End Sub

    Private Sub CmbBloodType_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBloodType.KeyUp
        On Error Resume Next

        Select Case e.KeyCode

            Case 13

                CmbReligion.Focus()

        End Select
    End Sub

    Private Sub CmbBloodType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBloodType.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Start of the second Enter chain: mobile, email, TxtEmpDe, passport number, passport issuer,
    ''' then passport start date.
    ''' </summary>
    Private Sub TxtMobile_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtMobile.KeyUp
        On Error Resume Next

        Select Case e.KeyCode

            Case 13

                TxtEmail.Focus()

        End Select
    End Sub

    Private Sub TxtMobile_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMobile.TextChanged

    End Sub

    Private Sub TxtEmail_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEmail.KeyUp
        On Error Resume Next

        Select Case e.KeyCode

            Case 13

                TxtEmpDe.Focus()

        End Select
    End Sub

    Private Sub TxtEmail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEmail.TextChanged

    End Sub

    Private Sub TxtEmpDe_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEmpDe.KeyUp
        On Error Resume Next

        Select Case e.KeyCode

            Case 13

                TxtPossNo.Focus()

        End Select
    End Sub

    Private Sub TxtEmpDe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEmpDe.TextChanged

    End Sub

    ''' <summary>
    ''' The passport part of the second chain continues to the issuer box and then to the passport
    ''' start picker.
    ''' </summary>
    Private Sub TxtPossNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPossNo.KeyUp
        On Error Resume Next

        Select Case e.KeyCode

            Case 13

                TxtPossIss.Focus()

        End Select
    End Sub

    Private Sub TxtPossNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPossNo.TextChanged

    End Sub

    Private Sub TxtPossIss_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPossIss.KeyUp
        On Error Resume Next

        Select Case e.KeyCode

            Case 13

                DTPossStart.Focus()

        End Select
    End Sub

    Private Sub TxtPossIss_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPossIss.TextChanged

    End Sub

    ''' <summary>
    ''' Third Enter chain: identity number, then identity issuer, then identity start date.
    ''' </summary>
    Private Sub TxtIdentityNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtIdentityNo.KeyUp
        On Error Resume Next

        Select Case e.KeyCode

            Case 13

                TxtIdentityIss.Focus()

        End Select
    End Sub

    Private Sub TxtIdentityNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIdentityNo.TextChanged

    End Sub

    ''' <summary>
    ''' Last step of the identity chain: focus moves to the identity start picker, where the Enter
    ''' chains end.
    ''' </summary>
    Private Sub TxtIdentityIss_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtIdentityIss.KeyUp
        On Error Resume Next

        Select Case e.KeyCode

            Case 13

                DtIdentityStart.Focus()

        End Select
    End Sub

    Private Sub TxtIdentityIss_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIdentityIss.TextChanged

    End Sub

    Private Sub TxtEmployeeNameA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEmployeeNameA.TextChanged

    End Sub
End Class
