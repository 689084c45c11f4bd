' Keeps an employee's language records in the EmpLang table. A grid lists the rows of the chosen
' employee, and clicking a row loads it into the editing controls. New, Edit, Save, Delete and
' Undo, as buttons or function keys, drive inserts, updates and deletes. The field X carries the
' mode from Edit or New to Save. BTNENABLEDTRUE and BtnEnableFalse switch the form between a
' browse state (editors locked, employee pickers open) and an edit state (editors open, pickers
' and other buttons locked). Every successful write reloads the grid through LoadLeave, which also
' blanks the editors.
Imports System.Data.SqlClient
Public Class FrmLanguages
    ''' <summary>
    ''' True makes Save run UPDATERECORD and False makes it run SAVERECORD. It starts True, so until
    ''' New is pressed the form is in update mode.
    ''' </summary>
    Dim X As Boolean = True
    Dim Clsmain As New Classes.ClsClasses
    Dim PermData As New FilesManager.ClsPermissions
    ''' <summary>
    ''' One DataTable is reused by every LoadLeave call. It is cleared before each fill and stays
    ''' bound to the grid.
    ''' </summary>
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Runs last in BTNENABLEDTRUE, so it can turn off New, Edit, Delete and Print after they were
    ''' just enabled unconditionally. Each button is checked against its own numeric ID in
    ''' PermissionString.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim ClsPermission As FilesManager.ClsPermissions
        ClsPermission = New FilesManager.ClsPermissions
        BtnNew.Enabled = ClsPermission.HasPermission(PermissionString, 188)
        BtnEdit.Enabled = ClsPermission.HasPermission(PermissionString, 190)
        BtnDelete.Enabled = ClsPermission.HasPermission(PermissionString, 189)
        BtnPrint.Enabled = ClsPermission.HasPermission(PermissionString, 191)
    End Sub
    ''' <summary>
    ''' Reaches only the form's own controls and their direct children. A TextBox or ComboBox nested
    ''' two containers deep keeps its text. The employee pickers are also blanked if they sit at
    ''' those levels.
    ''' </summary>
    Private Sub CLEARDATA()
        ' '''''''''''' CLEAR DATA FROM CONTROL'''''''''''''''''''''
        For Each Ctl As Object In Me.Controls
            ' Ctl is typed Object, so setting Text and reading Controls are late-bound calls.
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
    ''' Recurses into each child before checking it, so every descendant at any depth is locked, not
    ''' just the top level.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        ' ''''''''''''''''''FALSE TEXTBOX'''''''''''''''''''''''
        For Each ctl1 As Control In root.Controls
            EnableFalseTextBox(ctl1)
            If TypeOf ctl1 Is TextBox Then CType(ctl1, TextBox).Enabled = False
            If TypeOf ctl1 Is ComboBox Then CType(ctl1, ComboBox).Enabled = False
            If TypeOf ctl1 Is DateTimePicker Then CType(ctl1, DateTimePicker).Enabled = False
        Next
    End Sub
    Sub EnableTrueTextBox(ByVal root As Control)
        ' ''''''''''''''''''TRUE TEXTBOX'''''''''''''''''''''''
        For Each ctl1 As Control In root.Controls
            EnableTrueTextBox(ctl1)
            If TypeOf ctl1 Is TextBox Then CType(ctl1, TextBox).Enabled = True
            If TypeOf ctl1 Is ComboBox Then CType(ctl1, ComboBox).Enabled = True
            If TypeOf ctl1 Is DateTimePicker Then CType(ctl1, DateTimePicker).Enabled = True
        Next
    End Sub
    ''' <summary>
    ''' Switches the form to browse state. The order matters: all buttons are enabled, every editor
    ''' is locked, permissions then narrow the buttons, and the pickers are reopened last.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        ' '''''''''''''''''''' NEW ENABLE TRUE '''''''''''''''''''''''''''''
        BtnNew.Enabled = True
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True
        EnableFalseTextBox(Me)
        SetThisFormPermissions()
        ' These must be re-enabled here because EnableFalseTextBox has just disabled every
        ' ComboBox, including the employee pickers.
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        BtnBrowse.Enabled = True
    End Sub
    ''' <summary>
    ''' Switches the form to edit state. Exit is disabled too, so Escape also does nothing until
    ''' Save or Undo, because ProcessCmdKey checks BtnExit.Enabled.
    ''' </summary>
    Private Sub BtnEnableFalse()
        ' ''''''''''''''''''''''''''''''' NEW ENABLE FALSE'''''''''''''''''''''''''''''''''''''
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
        ' '''''''''''''' SAVE AND UPDATE DATA'''''''''''''''''''''''
        If X = False Then SAVERECORD() Else If X = True Then UPDATERECORD()
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' ''''''''''''''''''' CALL SAVE AND UPDATE DATA'''''''''''''''''
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Checks the fields in order and stops at the first failure. The result starts as True, so
    ''' reaching the end means the input passed.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN")) : CmbEmpNo.Focus() : Validations = False : Exit Function
        End If
        If CmbEmpName.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN")) : CmbEmpName.Focus() : Validations = False : Exit Function
        End If
        ' The language and skill checks fail silently and only move focus. A combo with nothing
        ' selected has SelectedValue Nothing, which also compares equal to 0 under late binding.
        If CmbLang.SelectedValue = 0 Then CmbLang.Focus() : Validations = False : Exit Function
        ' Val turns empty or non-numeric text into 0, so both count as missing, while "3" passes.
        If Val(TxtAmount.Text) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("YearExper"), Clsmain.GetMsg("HeaderRepN")) : TxtAmount.Focus() : Validations = False : Exit Function
        End If
        If CmSkill.SelectedValue = 0 Then CmSkill.Focus() : Validations = False : Exit Function
    End Function
    Sub SAVERECORD()
        ' ''''''''''''''''''''''''''''''SAVE NEW RECORD'''''''''''''''''''''''''''''''''''''
        Dim ComConnection As New SqlConnection
        ' The connection is opened outside the Try, so a failure to open reaches the caller
        ' instead of the message box below.
        ComConnection.ConnectionString = SqlConstring
        ComConnection.Open()
        Dim ComCommand As New SqlCommand
        ComCommand.Connection = ComConnection
        ComCommand.CommandType = CommandType.Text
        Try
            ComCommand.CommandText = "Insert into EmpLang (EmployeeCode,LanguageID,LangSkillLevelID,LangYearsOfExperience,LangLastUsed) Values (@EmployeeCode,@LanguageID,@LangSkillLevelID,@LangYearsOfExperience,@LangLastUsed)"
            ComCommand.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@LanguageID", SqlDbType.Int).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@LangSkillLevelID", SqlDbType.Int).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@LangYearsOfExperience", SqlDbType.Float).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@LangLastUsed", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' Values are set by position, so these indexes must follow the order in which the
            ' parameters were added above.
            ComCommand.Parameters(0).Value = CmbEmpNo.Text
            ComCommand.Parameters(1).Value = CmbLang.SelectedValue
            ComCommand.Parameters(2).Value = CmSkill.SelectedValue
            ComCommand.Parameters(3).Value = Val(TxtAmount.Text)
            ' The date picker's displayed text is stored, so the saved format follows the picker's
            ' Format setting.
            ComCommand.Parameters(4).Value = DTADDMonth.Text
            Dim Rec As Integer = ComCommand.ExecuteNonQuery()
            ' On success the form returns to browse state, reloads the grid (which blanks the
            ' editors) and beeps. On zero rows or an exception it stays in edit state so the input
            ' can be corrected and saved again.
            If Rec > 0 Then
                BTNENABLEDTRUE()
                LoadLeave()
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        ComCommand.Dispose()
        ComConnection.Close()
    End Sub
    Sub UPDATERECORD()
        ' '''''''''''''''' SAVE UPDATE RECORD'''''''''''''''''''''''''''''''''''''
        Dim ComConnection As New SqlConnection
        ComConnection.ConnectionString = SqlConstring
        ComConnection.Open()
        Dim ComCommand As New SqlCommand
        ComCommand.Connection = ComConnection
        ComCommand.CommandType = CommandType.Text
        Try
            ComCommand.CommandText = "UPDATE dbo.EmpLang SET    EmployeeCode=@EmployeeCode, LanguageID=@LanguageID,LangSkillLevelID=@LangSkillLevelID,LangYearsOfExperience=@LangYearsOfExperience,LangLastUsed=@LangLastUsed where  EmpLangID=@EmpLangID"
            ComCommand.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@LanguageID", SqlDbType.Int).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@LangSkillLevelID", SqlDbType.Int).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@LangYearsOfExperience", SqlDbType.Float).Direction = ParameterDirection.Input
            ComCommand.Parameters.Add("@LangLastUsed", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' This key comes from TxtID, which ShowConData fills when a grid row is clicked.
            ComCommand.Parameters.Add("@EmpLangID", SqlDbType.Int).Direction = ParameterDirection.Input
            ComCommand.Parameters(0).Value = CmbEmpNo.Text
            ComCommand.Parameters(1).Value = CmbLang.SelectedValue
            ComCommand.Parameters(2).Value = CmSkill.SelectedValue
            ComCommand.Parameters(3).Value = Val(TxtAmount.Text)
            ComCommand.Parameters(4).Value = DTADDMonth.Text
            ' TxtID holds text but the parameter is Int, so the conversion happens at execution. A
            ' non-numeric value raises an error that the Catch reports.
            ComCommand.Parameters(5).Value = TxtID.Text
            Dim Rec As Integer = ComCommand.ExecuteNonQuery()
            If Rec > 0 Then
                LoadLeave()
                BTNENABLEDTRUE()
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        ComCommand.Dispose()
        ComConnection.Close()

    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Edit requires a loaded row: TxtID is empty until a grid row has been clicked and is blanked
    ''' again by every reload.
    ''' </summary>
    Sub BTNUPDATERECORD()
        If TxtID.Text = "" Then MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        X = True
        ' x=true here: save updates the record.
        BtnEnableFalse()
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        'Enable True
        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Only returns the form to browse state. Values typed so far stay in the locked editors until
    ''' another row is clicked or the grid reloads.
    ''' </summary>
    Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        '''''''''''''''''''''''''' DELETE RECORD'''''''''''''''''''''''''''''''''''
        DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' Escape, and a shortcut whose button is disabled, stop here; every other key goes on to the
    ''' base after the shortcut runs.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Enter is turned into Tab for field-to-field movement, then still falls through to the
        ' base handler at the end.
        If (keyData = Keys.Enter) Then

            SendKeys.Send("{TAB}")

        End If
        ' Each function key mirrors a button and acts only while that button is enabled, so
        ' permissions and the browse or edit state govern the keyboard as well.
        If (keyData = Keys.F8) Then
            If BtnDelete.Enabled = True Then DELETEDRECORD() Else Exit Function
            ''''''''''''''''''DELETE RECORD'''''''''''''''''''''''''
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
            ' Returning True after Close marks Escape as handled.
            If BtnExit.Enabled = True Then Close() : Return True Else Exit Function
        End If
        If (keyData = Keys.F12) Then
            ' F12 opens the same employee search as F10, but is gated by the employee picker
            ' instead of the browse button. Both are enabled only in browse state.
            If CmbEmpNo.Enabled = True Then BTNBROWSEEMPLOYEE()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Deletes the loaded row after a Yes/No prompt whose default is No. Any answer other than Yes
    ''' leaves the record untouched.
    ''' </summary>
    Sub DELETEDRECORD()
        ' ''''''''''''''''''''''''''''''DELETE RECORD'''''''''''''''''''''''''''''''''''''''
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
                ComCommand.CommandText = "Delete from dbo.EmpLang   where  EmpLangID =@EmpLangID"
                ComCommand.Parameters.AddWithValue("@EmpLangID", TxtID.Text)
                Dim Rec As Integer = ComCommand.ExecuteNonQuery()
                If Rec > 0 Then
                    LoadLeave()
                End If
            Catch ex As Exception
                ' Unlike save and update, a failure here shows a fixed message instead of the
                ' exception text.
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            ComCommand.Dispose()
            ComConnection.Close()
        Else
            Exit Sub
        End If
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''' SHOW CONTROL DATA''''''''''''''''''''''''''''''''''''''''''''''
    Function ShowConData(ByVal ConNo As String)
        Dim comcon As New SqlConnection
        Try
            comcon.ConnectionString = SqlConstring
            Dim comcom As New SqlCommand
            comcom.Connection = comcon
            comcon.Open()
            comcom.CommandText = "Select * from dbo.EmpLang where EmpLangID =@EmpLangID"
            comcom.Parameters.AddWithValue("@EmpLangID", ConNo)
            Dim dr As SqlDataReader
            dr = comcom.ExecuteReader
            If dr.Read = True Then
                TxtID.Text = ConNo
                ' The IDs are assigned as strings, and each combo then selects the item whose
                ' value matches.
                CmSkill.SelectedValue = dr.Item("LangSkillLevelID").ToString()
                CmbLang.SelectedValue = dr.Item("LanguageID").ToString()
                ' Rounds the stored years to two decimals, for example 3.456 shows as 3.46.
                TxtAmount.Text = Math.Round(Val(dr.Item("LangYearsOfExperience").ToString()), 2)
                DTADDMonth.Text = dr.Item("LangLastUsed").ToString()
            End If
            dr.Close()
            comcon.Close()
        Catch ex As Exception
            comcon.Close()
        End Try
    End Function
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' '''''''''''''''''''''''''''' CALL PRINT'''''''''''''''''''''''''''
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Stores the current employee code in EmployeeCodeR, then reads PrintOpID after the options
    ''' dialog closes. An empty value cancels; 1 prints the loaded record, 2 prints every row of the
    ''' view, and 3 prints all rows of the current employee. Any other value leaves the query empty.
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
                ' Apostrophes are doubled so the code stays inside the quoted literal: AB'1
                ' becomes 'AB''1'. Val turns an empty ID into 0.
                ReportName = "Select * from ViewLanguages where EmployeeCode='" & CmbEmpNo.Text.Replace("'", "''") & "' and EmpLangID=" & Val(TxtID.Text)
            ElseIf PrintOpID = "2" Then
                ReportName = "Select * from ViewLanguages"
            ElseIf PrintOpID = "3" Then
                ReportName = "Select * from ViewLanguages where EmployeeCode='" & CmbEmpNo.Text.Replace("'", "''") & "'"
            End If
            If currentLanguage = "ar-Sa" Then
                ' Both language branches point at the same report file.
                RptFile = Application.StartupPath & "\RbtLanaguages.rpt"
            ElseIf currentLanguage = "en-Us" Then
                RptFile = Application.StartupPath & "\RbtLanaguages.rpt"
            End If
            Dim ClsReports As New Reports.ClsReport
            ClsReports.SetvaluesForReport(ReportName, ds, RptFile, "ViewLanguages")
            Dim Frmreport As New Reports.FrmMainReport
            ' The report window opens non-modally, so this form stays usable while it is shown.
            Frmreport.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Function
    ''' <summary>
    ''' In TxtAmount, Enter (13), NUL (0) and Backspace (8) always pass. Any other character is
    ''' discarded unless IsNumeric accepts it.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAmount.KeyPress
        If Asc(e.KeyChar) <> 13 And Asc(e.KeyChar) <> 0 And Asc(e.KeyChar) <> 8 Then
            If Not IsNumeric(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' A new adapter is built on every call. The English query aliases its English name columns to
    ''' the Arabic column names, so the grid's column names are the same in either language.
    ''' </summary>
    Private Sub LoadLeave()
        ' ''''''''''''''''''''''''''''' SHOW DATA DEPEND ON EMPLOYEECODE ''''''''''''''''''''''''''''''''''''''''
        If currentLanguage = "ar-Sa" Then
            Ad = New SqlDataAdapter("Select EmpLangID,LanguageNameA,SkillLevelNameA,LangYearsOfExperience,LangLastUsed from ViewLanguages where EmployeeCode =@EmployeeCode", SqlConstring)
        Else
            Ad = New SqlDataAdapter("Select EmpLangID,LanguageNameE as LanguageNameA,SkillLevelNameE as SkillLevelNameA,LangYearsOfExperience,LangLastUsed from ViewLanguages where EmployeeCode =@EmployeeCode", SqlConstring)
        End If
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        cmd = New SqlCommandBuilder(Ad)
        ' Clearing first keeps rows from earlier employees from piling up, since Fill appends to
        ' the shared table.
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
        ' Blanks the editors, including TxtID, after each reload, so Edit and Delete need a fresh
        ' row click.
        CLEARDATA()
    End Sub
    ''' <summary>
    ''' The order matters. The combos must be filled before SelectedIndex is set. The employee code
    ''' comes from the shared EmployeeCodeR. The handler is called directly so the name and grid
    ''' load even if setting Text raises no selection event. The permission string must be fetched
    ''' before BTNENABLEDTRUE applies it.
    ''' </summary>
    Private Sub FrmLanguages_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        CmSkill.SelectedIndex = 0
        CmbEmpNo.Text = EmployeeCodeR
        CmbEmpNo_SelectedIndexChanged(sender, e)
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
    End Sub
    Sub FillComboBoxes()
        Dim DSCmbSkill As New DataSet
        Dim strsql As String
        ' The ID column comes first and the current language's name column second, the other
        ' language's name last.
        If currentLanguage = "ar-Sa" Then
            strsql = "SELECT SkillLevelID,SkillLevelNameA,SkillLevelNameE FROM SkillLevel"
        Else : strsql = "SELECT SkillLevelID,SkillLevelNameE,SkillLevelNameA FROM SkillLevel"
        End If
        Clsmain.filldataset(CmSkill, DSCmbSkill, strsql, 2)
        ' ''''''''''''''''''''''' LANGUAGES '''''''''''''''
        Dim DSCmbLanguage As New DataSet
        If currentLanguage = "ar-Sa" Then
            strsql = "SELECT LanguageID,LanguageNameA,LanguageNameE FROM Languages"
        Else : strsql = "SELECT LanguageID,LanguageNameE,LanguageNameA FROM Languages"
        End If
        Clsmain.filldataset(CmbLang, DSCmbLanguage, strsql, 2)
        ' The code picker and the name picker are filled from the same view and keyed by
        ' EmployeeCode, so either can be matched to the other.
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
    ''' Sets insert mode, blanks the editors and opens them. Both lookup combos are reset to 0,
    ''' which Validations treats as no selection, so the user must choose a language and a skill.
    ''' </summary>
    Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        CmSkill.SelectedValue = 0
        CmbLang.SelectedValue = 0
        CmbLang.Focus()
    End Sub
    ''' <summary>
    ''' Looks up the name for the chosen code and reloads that employee's rows. Any failure, such as
    ''' an unknown code, is silently ignored.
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
    ''' The reverse of the code handler: it finds the code for the chosen name, then reloads the
    ''' grid.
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
            ' Loads the clicked row by its EmpLangID cell. Errors, such as the grid having no
            ' current row, are swallowed.
            ShowConData(DataGridView1.CurrentRow.Cells("EmpLangID").Value)
        Catch ex As Exception
        End Try

    End Sub
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
    ''' <summary>
    ''' EmpS is set to "1" before the search dialog opens. Afterwards, whatever EmployeeCodeR holds
    ''' becomes the employee code, even if the dialog was closed without a choice.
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
