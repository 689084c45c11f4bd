Imports System.Data.SqlClient
''' <summary>
''' One employee's skills (free text, level, years, last used), as FrmLanguages keeps languages.
''' </summary>
Public Class FrmSkills
    ''' <summary>
    ''' X chooses what Save does. BTNADDRECORD sets it to False, so BTNSAVEANDUPDATERECORD inserts a
    ''' new row. The starting value True, and BTNUPDATERECORD, make Save update the row whose ID is
    ''' in TxtID.
    ''' </summary>
    Dim X As Boolean = True
    Dim Clsmain As New Classes.ClsClasses
    Dim PermData As New FilesManager.ClsPermissions
    ''' <summary>
    ''' The grid stays bound to this one table. LoadLeave clears and refills it on every call rather
    ''' than replacing it.
    ''' </summary>
    Dim Tb As New DataTable
    ''' <summary>
    ''' Ad and cmd are rebuilt on each LoadLeave call, so cmd is always the command builder attached
    ''' to the newest adapter.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Each button ends up enabled only when PermissionString grants its number: 192 for New, 194
    ''' for Edit, 193 for Delete and 195 for Print. FrmSkills_Load reads PermissionString before the
    ''' first BTNENABLEDTRUE call, which is what runs this.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim ClsPermission As FilesManager.ClsPermissions
        ClsPermission = New FilesManager.ClsPermissions
        BtnNew.Enabled = ClsPermission.HasPermission(PermissionString, 192)
        BtnEdit.Enabled = ClsPermission.HasPermission(PermissionString, 194)
        BtnDelete.Enabled = ClsPermission.HasPermission(PermissionString, 193)
        BtnPrint.Enabled = ClsPermission.HasPermission(PermissionString, 195)
    End Sub
    ''' <summary>
    ''' This clears text boxes and combo boxes lying directly on the form and those one container
    ''' level below. Controls nested deeper keep their text, unlike the recursive enable routines.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each Ctl As Object In Me.Controls
            If TypeOf Ctl Is TextBox Or TypeOf Ctl Is ComboBox Then Ctl.Text = ""
            For Each ctl1 As Control In Ctl.Controls
                If TypeOf ctl1 Is TextBox Or TypeOf ctl1 Is ComboBox Then
                    With ctl1
                        .Text = ""
                    End With
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' The recursive call comes first, so text boxes, combo boxes and pickers inside panels or
    ''' group boxes at any depth are disabled along with those on the form.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctl1 As Control In root.Controls
            EnableFalseTextBox(ctl1)
            If TypeOf ctl1 Is TextBox Then CType(ctl1, TextBox).Enabled = False
            If TypeOf ctl1 Is ComboBox Then CType(ctl1, ComboBox).Enabled = False
            If TypeOf ctl1 Is DateTimePicker Then CType(ctl1, DateTimePicker).Enabled = False
        Next
    End Sub
    ''' <summary>
    ''' This mirrors EnableFalseTextBox and unlocks the same three control types at every depth.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctl1 As Control In root.Controls
            EnableTrueTextBox(ctl1)
            If TypeOf ctl1 Is TextBox Then CType(ctl1, TextBox).Enabled = True
            If TypeOf ctl1 Is ComboBox Then CType(ctl1, ComboBox).Enabled = True
            If TypeOf ctl1 Is DateTimePicker Then CType(ctl1, DateTimePicker).Enabled = True
        Next
    End Sub
    ''' <summary>
    ''' This is the browse state. Save and Undo are off and every input is locked.
    ''' SetThisFormPermissions runs after New, Edit, Delete and Print are switched on, so those four
    ''' keep only what the permissions allow. The employee combos and Browse are turned back on
    ''' after the lock-down, so the user can switch employee while browsing.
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
    ''' This is the entry state. Only Save and Undo stay usable among the buttons. The employee
    ''' combos and Browse are locked after EnableTrueTextBox, so the employee cannot change during
    ''' entry. Exit is off too, so Escape does nothing until Save or Undo.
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
    ''' Nothing is written unless every check in Validations passes.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = False Then Exit Sub
        If X = False Then SAVERECORD() Else If X = True Then UPDATERECORD()
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' The function returns False at the first failing check, after showing its message and
    ''' focusing that control. Years must be non-zero by Val, so "0" or "" fails and "3" passes.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN")) : CmbEmpNo.Focus() : Validations = False : Exit Function
        End If
        If CmbEmpName.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN")) : CmbEmpName.Focus() : Validations = False : Exit Function
        End If
        If TxtSkill.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN")) : TxtSkill.Focus() : Validations = False : Exit Function
        End If
        If Val(TxtAmount.Text) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("YearExper"), Clsmain.GetMsg("HeaderRepN")) : TxtAmount.Focus() : Validations = False : Exit Function
        End If
        ' This check returns False without a message. BTNADDRECORD resets CmSkill to 0, so a level
        ' must be picked before a new record can save.
        If CmSkill.SelectedValue = 0 Then CmSkill.Focus() : Validations = False : Exit Function
    End Function
    ''' <summary>
    ''' This inserts one Skills row for the employee in CmbEmpNo, filling its parameters by position
    ''' in the same order as the Add calls. Only an insert that affects rows returns the form to
    ''' browse state and reloads the grid. A thrown error or a zero count leaves the form in entry
    ''' state.
    ''' </summary>
    Sub SAVERECORD()
        Dim ComConnection As New SqlConnection
        ComConnection.ConnectionString = SqlConstring
        ' Open sits outside the Try, so a connection failure goes straight to the caller.
        ComConnection.Open()
        Dim ComCommand As New SqlCommand
        ComCommand.Connection = ComConnection
        ComCommand.CommandType = CommandType.Text
        Try
            ComCommand.CommandText = "Insert into Skills (EmployeeCode,Skill,SkillLevelID,YearsOfExperience,LastUsed) Values (@EmployeeCode,@Skill,@SkillLevelID,@YearsOfExperience,@LastUsed)"
            ComCommand.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@Skill", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@SkillLevelID", SqlDbType.Int).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@YearsOfExperience", SqlDbType.Float).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@LastUsed", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ComCommand.Parameters(0).Value = CmbEmpNo.Text
            ComCommand.Parameters(1).Value = TxtSkill.Text
            ComCommand.Parameters(2).Value = CmSkill.SelectedValue
            ComCommand.Parameters(3).Value = Val(TxtAmount.Text)
            ' LastUsed is stored as the picker's display text, and ShowConData writes it back
            ' through the picker's Text.
            ComCommand.Parameters(4).Value = DTADDMonth.Text
            Dim Rec As Integer = ComCommand.ExecuteNonQuery()
            If Rec > 0 Then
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
    ''' This rewrites every column of the row whose ID is in TxtID, including EmployeeCode. The row
    ''' therefore belongs to whichever employee CmbEmpNo shows at save time.
    ''' </summary>
    Sub UPDATERECORD()
        Dim ComConnection As New SqlConnection
        ComConnection.ConnectionString = SqlConstring
        ComConnection.Open()
        Dim ComCommand As New SqlCommand
        ComCommand.Connection = ComConnection
        ComCommand.CommandType = CommandType.Text
        Try
            ComCommand.CommandText = "UPDATE dbo.Skills SET EmployeeCode=@EmployeeCode,Skill=@Skill,SkillLevelID=@SkillLevelID,YearsOfExperience=@YearsOfExperience,LastUsed=@LastUsed where ID=@ID"
            ComCommand.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@Skill", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@SkillLevelID", SqlDbType.Int).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@YearsOfExperience", SqlDbType.Float).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@LastUsed", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@ID", SqlDbType.Int).Direction = ParameterDirection.Input
            ComCommand.Parameters(0).Value = CmbEmpNo.Text
            ComCommand.Parameters(1).Value = TxtSkill.Text
            ComCommand.Parameters(2).Value = CmSkill.SelectedValue
            ComCommand.Parameters(3).Value = Val(TxtAmount.Text)
            ComCommand.Parameters(4).Value = DTADDMonth.Text
            ' BTNUPDATERECORD refuses to enter edit mode while TxtID is empty, so this normally
            ' holds an ID loaded by ShowConData.
            ComCommand.Parameters(5).Value = TxtID.Text
            Dim Rec As Integer = ComCommand.ExecuteNonQuery()
            If Rec > 0 Then
                LoadLeave()
                BTNENABLEDTRUE()
                Beep()
            End If
        Catch ex As Exception
        End Try
        ComCommand.Dispose()
        ComConnection.Close()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Edit needs a row loaded into TxtID, which a grid click does through ShowConData.
    ''' </summary>
    Sub BTNUPDATERECORD()
        If TxtID.Text = "" Then MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        X = True
        BtnEnableFalse()
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' Each shortcut runs its action only while the matching button or combo is enabled. F10 and
    ''' F12 both open the employee search. When the control is disabled, the function returns False
    ''' at once and skips the base. Enter is also sent on as Tab and still reaches the base. Escape
    ''' closes the form and returns True.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If (keyData = Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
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
            If BtnUndo.Enabled = True Then BTNUNDORECORD() Else Exit Function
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
    ''' <summary>
    ''' This deletes the row in TxtID after a Yes answer, with No as the default button. Success
    ''' reloads the grid for the current employee. Any error shows the NotDeleteN message instead.
    ''' </summary>
    Sub DELETEDRECORD()
        If TxtID.Text = "" Then MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        Dim MSGS As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If MSGS = vbYes Then
            Dim ComConnection As New SqlConnection
            ComConnection.ConnectionString = SqlConstring
            ComConnection.Open()
            Dim ComCommand As New SqlCommand
            ComCommand.Connection = ComConnection
            ComCommand.CommandType = CommandType.Text
            Try
                ComCommand.CommandText = "Delete from dbo.Skills where ID=@ID"
                ComCommand.Parameters.AddWithValue("@ID", TxtID.Text)
                Dim Rec As Integer = ComCommand.ExecuteNonQuery()
                If Rec > 0 Then
                    LoadLeave()
                End If
            Catch ex As Exception
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            ComCommand.Dispose()
            ComConnection.Close()
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' This loads one Skills row by ID into the entry controls. TxtID is set only when the row
    ''' exists, so an unknown ID leaves the fields as they were. Years are rounded to two decimals,
    ''' so 3.456 shows as 3.46. It returns no value.
    ''' </summary>
    Function ShowConData(ByVal ConNo As String)
        Try
            Dim comcon As New SqlConnection
            comcon.ConnectionString = SqlConstring
            Dim comcom As New SqlCommand
            comcom.Connection = comcon
            comcon.Open()
            comcom.CommandText = "Select * from dbo.Skills where ID=@ID"
            comcom.Parameters.AddWithValue("@ID", ConNo)
            Dim dr As SqlDataReader
            dr = comcom.ExecuteReader
            If dr.Read = True Then
                TxtID.Text = ConNo
                CmSkill.SelectedValue = dr.Item("SkillLevelID").ToString()
                TxtSkill.Text = dr.Item("Skill").ToString()
                TxtAmount.Text = Math.Round(Val(dr.Item("YearsOfExperience").ToString()), 2)
                DTADDMonth.Text = dr.Item("LastUsed").ToString()
            End If
            dr.Close()
            comcon.Close()
        Catch ex As Exception
        End Try
    End Function
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' FrmOptionsPrint is modal and sets PrintOpID. An empty value stops here, "1" prints the
    ''' loaded record, "2" prints all skills, and "3" prints every skill of the employee in
    ''' CmbEmpNo. Both parameters are always added, and a query that does not use them ignores them.
    ''' The data is handed to ClsReport before FrmMainReport is shown.
    ''' </summary>
    Function BTNPRINTED()
        Try
            EmployeeCodeR = CmbEmpNo.Text
            Dim Frm As New FrmOptionsPrint
            Frm.ShowDialog()
            Dim ReportName As String = ""
            Dim RptFile As String = ""
            Dim ds As New Reports.DSReport
            If PrintOpID = "" Then
                Exit Function
            ElseIf PrintOpID = "1" Then
                ReportName = "Select * from ViewSkills where EmployeeCode=@EmployeeCode and ID=@ID"
            ElseIf PrintOpID = "2" Then
                ReportName = "Select * from ViewSkills"
            ElseIf PrintOpID = "3" Then
                ReportName = "Select * from ViewSkills where EmployeeCode=@EmployeeCode"
            End If
            ' Both language branches use the same report file. Any other language leaves RptFile
            ' empty.
            If currentLanguage = "ar-Sa" Then
                RptFile = Application.StartupPath & "\RbtSkills.rpt"
            ElseIf currentLanguage = "en-Us" Then
                RptFile = Application.StartupPath & "\RbtSkills.rpt"
            End If
            Dim RptAd As New SqlDataAdapter(ReportName, SqlConstring)
            RptAd.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            ' Val turns an empty TxtID into 0, so the Int parameter always gets a number.
            RptAd.SelectCommand.Parameters.AddWithValue("@ID", Val(TxtID.Text))
            RptAd.Fill(ds, "ViewSkills")
            Dim ClsReports As New Reports.ClsReport
            ClsReports.SetvaluesForReport("", ds, RptFile, "ViewSkills")
            Dim Frmreport As New Reports.FrmMainReport
            Frmreport.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' This handles TxtAmount's KeyPress. Codes 13, 0 and 8 (Enter, null, Backspace) always pass.
    ''' Any other character passes only if IsNumeric accepts it, such as a digit; the rest are
    ''' dropped.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAmount.KeyPress
        If Asc(e.KeyChar) <> 13 And Asc(e.KeyChar) <> 0 And Asc(e.KeyChar) <> 8 Then
            If Not IsNumeric(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' This fills the grid with the skills of the employee in CmbEmpNo. The English query aliases
    ''' SkillLevelNameE as SkillLevelNameA, so the grid column keeps one name in both languages. It
    ''' ends with CLEARDATA, so the entry fields are empty after every reload.
    ''' </summary>
    Private Sub LoadLeave()
        If currentLanguage = "ar-Sa" Then
            Ad = New SqlDataAdapter("Select ID,Skill,SkillLevelNameA,YearsOfExperience,LastUsed from ViewSkills where EmployeeCode =@EmployeeCode", SqlConstring)
        Else
            Ad = New SqlDataAdapter("Select ID,Skill,SkillLevelNameE as SkillLevelNameA,YearsOfExperience,LastUsed from ViewSkills where EmployeeCode =@EmployeeCode", SqlConstring)
        End If
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        cmd = New SqlCommandBuilder(Ad)
        ' Clearing before Fill keeps rows from an earlier employee or load from piling up.
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
        CLEARDATA()
    End Sub
    ''' <summary>
    ''' The combos are filled first, so that CmSkill has items for SelectedIndex 0 and the employee
    ''' lists exist. The code comes from the shared EmployeeCodeR. Calling the change handler
    ''' directly loads the name and grid even if no index change fires.
    ''' </summary>
    Private Sub FrmSkills_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        CmSkill.SelectedIndex = 0
        CmbEmpNo.Text = EmployeeCodeR
        CmbEmpNo_SelectedIndexChanged(sender, e)
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' Only the column order of the level query changes with the language. Both employee combos
    ''' draw on ViewEmployessStatus with EmployeeCode as the value, showing the Arabic or English
    ''' name.
    ''' </summary>
    Sub FillComboBoxes()
        Dim DSCmbSkill As New DataSet
        Dim strsql As String
        If currentLanguage = "ar-Sa" Then
            strsql = "SELECT SkillLevelID,SkillLevelNameA,SkillLevelNameE FROM SkillLevel"
        Else : strsql = "SELECT SkillLevelID,SkillLevelNameE,SkillLevelNameA FROM SkillLevel"
        End If
        Clsmain.filldataset(CmSkill, DSCmbSkill, strsql, 2)
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
        Else : Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
        End If
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' X False makes the next Save insert. The level reset to 0 makes Validations demand a choice.
    ''' </summary>
    Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        CmSkill.SelectedValue = 0
        TxtSkill.Focus()
    End Sub
    ''' <summary>
    ''' The name is looked up from the code and the grid reloads. Errors from the lookup or load are
    ''' caught here, so the form keeps its current state.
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
    ''' SelectionChangeCommitted fires only on a user pick. So setting CmbEmpName.Text from the code
    ''' handler does not loop back into this lookup.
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
    ''' <summary>
    ''' Any cell click loads its row by the ID column. A click with no current row throws and is
    ''' caught here.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ShowConData(DataGridView1.CurrentRow.Cells("ID").Value)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    End Sub
    ''' <summary>
    ''' EmpS is set before the modal search opens. The chosen code is then read back from the shared
    ''' EmployeeCodeR once the dialog closes.
    ''' </summary>
    Sub BTNBROWSEEMPLOYEE()
        EmpS = "1"
        Dim Frm As New FrmSearchEmployees
        Frm.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR
    End Sub
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub
End Class
