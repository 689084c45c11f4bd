' Records an employee's evaluation: one PerID groups a grid of evaluation items, each with the
' degree awarded, and header fields (date, employee, manager, type, two notes) are repeated on
' every stored row. The form switches between a browse mode (BTNENABLEDTRUE) and an edit mode
' (BtnEnableFalse); New and Edit enter edit mode, and a successful Save or Undo returns to browse.
' LoadEvaItem fills the grid and ShowData fills the header, while SAVERECORD writes both back in
' one transaction by deleting the PerID's rows and inserting one row per grid line. Globals such
' as SqlConstring, currentLanguage, PermissionString, EmployeeCodeR and EvID carry state in from
' other forms.
Imports System.Data.SqlClient
Imports Classes
Imports FilesManager
Imports Reports

Public Class FrmEvaluationEmployees
    Dim X As Boolean = True
    ''' <summary>
    ''' Helper for localized messages, single-value lookups and combo filling, used by nearly every
    ''' method below.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    Dim PermData As New ClsPermissions
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Each button is enabled from HasPermission against PermissionString. PermissionString is
    ''' filled in the Load handler, so this must not run before that.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim objClsPermisions As New ClsPermissions()
        BtnNew.Enabled = objClsPermisions.HasPermission(PermissionString, 347)
        BtnEdit.Enabled = objClsPermisions.HasPermission(PermissionString, 348)
        BtnDelete.Enabled = objClsPermisions.HasPermission(PermissionString, 349)
        BtnPrint.Enabled = objClsPermisions.HasPermission(PermissionString, 350)
    End Sub
    ''' <summary>
    ''' Clears text only in top-level controls and their direct children. Controls nested two or
    ''' more containers deep keep their text, unlike the recursive enable helpers below.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each obj In Me.Controls
            If TypeOf obj Is TextBox Or TypeOf obj Is ComboBox Then
                obj.Text = ""
            End If
            For Each ctrl As Control In obj.Controls
                If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Then
                    ctrl.Text = ""
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Recurses into each child before testing its type, so text boxes, combos and date pickers
    ''' inside nested containers at any depth are disabled.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each control As Control In root.Controls
            EnableFalseTextBox(control)
            If TypeOf control Is TextBox Then
                CType(control, TextBox).Enabled = False
            End If
            If TypeOf control Is ComboBox Then
                CType(control, ComboBox).Enabled = False
            End If
            If TypeOf control Is DateTimePicker Then
                CType(control, DateTimePicker).Enabled = False
            End If
        Next control
    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox: walks the whole control tree and enables the same three
    ''' control types.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each control As Control In root.Controls
            EnableTrueTextBox(control)
            If TypeOf control Is TextBox Then
                CType(control, TextBox).Enabled = True
            End If
            If TypeOf control Is ComboBox Then
                CType(control, ComboBox).Enabled = True
            End If
            If TypeOf control Is DateTimePicker Then
                CType(control, DateTimePicker).Enabled = True
            End If
        Next control
    End Sub
    ''' <summary>
    ''' Browse mode. The order matters: the blanket enables come first, then SetThisFormPermissions
    ''' turns off any of New, Edit, Delete or Print the user lacks. The two employee combos and
    ''' Browse are re-enabled after EnableFalseTextBox locked every input, so a record can still be
    ''' picked.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnFind.Enabled = True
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
    ''' Edit mode. Every input is unlocked, but the employee combos and Browse are locked again so
    ''' the employee cannot change while a record is being edited. Exit is disabled too, which also
    ''' makes Escape fall through in ProcessCmdKey.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnFind.Enabled = False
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
    ''' Saves only when every validation check passes, and the same path serves new records and
    ''' edits.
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
    ''' Checks run in order and stop at the first failure, which shows its message and moves focus
    ''' to that control. CmbType's value 0 is the "nothing chosen" state set by FillComboBoxes and
    ''' BTNADDRECORD. The manager needs both non-blank text and a selected value.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Validations = False
        ElseIf CmbEmpName.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            Validations = False
        ElseIf CmbType.SelectedValue = 0 Then
            MessageBox.Show(Clsmain.GetMsg("recommendation"), Clsmain.GetMsg("HeaderRepN"))
            CmbType.Focus()
            Validations = False
        ElseIf CmbManager.Text.Trim = "" Or CmbManager.SelectedValue Is Nothing Then
            MessageBox.Show(Clsmain.GetMsg("evaluation"), Clsmain.GetMsg("HeaderRepN"))
            CmbManager.Focus()
            Validations = False
        Else
        End If
    End Function
    ''' <summary>
    ''' Replaces the whole evaluation: it deletes every row for TxtID's PerID, then inserts one row
    ''' per grid line, all in one transaction. Any exception rolls back the delete and the inserts
    ''' together, so the old rows survive a failed save.
    ''' </summary>
    Sub SAVERECORD()
        Dim modOby As Integer
        Dim cn As New SqlConnection()
        cn.ConnectionString = SqlConstring
        cn.Open()
        ' This local command shadows the form-level field of the same name, which holds a
        ' SqlCommandBuilder.
        Dim cmd As New SqlCommand
        cmd.Connection = cn
        Dim SqlTrans As SqlTransaction = cn.BeginTransaction()
        cmd.Transaction = SqlTrans
        cmd.CommandType = CommandType.Text
        Try
            cmd.Parameters.Clear()
            cmd.CommandText = "Delete from EvaluationEmployees where PerID=@PerID"
            cmd.Parameters.AddWithValue("@PerID", TxtID.Text)
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            cmd.CommandText = "Insert into EvaluationEmployees (PerID,EvaluationID,EmpDegree,PerDate,EmployeeCode,ManagerCode,InstallType,NotesDep,NotesManager) Values (@PerID,@EvaluationID,@EmpDegree,@PerDate,@EmployeeCode,@ManagerCode,@InstallType,@NotesDep,@NotesManager)"
            ' Parameters are added once and later set by index, so indexes 0 to 8 must keep this
            ' Add order.
            cmd.Parameters.Add("@PerID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EvaluationID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmpDegree", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PerDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ManagerCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@InstallType", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@NotesDep", SqlDbType.NVarChar, 250).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@NotesManager", SqlDbType.NVarChar, 250).Direction = ParameterDirection.Input
            ' Every header value is written again on each item row. If the grid has no data rows,
            ' nothing is inserted, the delete still commits, modOby stays 0, and the form remains
            ' in edit mode.
            For Each row As DataGridViewRow In DataGridView1.Rows
                If Not row.IsNewRow Then
                    cmd.Parameters(0).Value = TxtID.Text
                    cmd.Parameters(1).Value = row.Cells("EvaluationID").Value.ToString
                    ' The grid shows DegreeNo, so it is mapped back to the DegreesData ID for
                    ' storage. LoadEvaItem performs the reverse mapping when reading.
                    cmd.Parameters(2).Value = Clsmain.GetEnter4("DegreesData", "ID", "DegreeNo", row.Cells("EmpDegree").Value.ToString)
                    cmd.Parameters(3).Value = DtOrder.Text
                    cmd.Parameters(4).Value = CmbEmpNo.SelectedValue
                    ' The manager combo shows a name in the current language, so the matching name
                    ' column is used to look up the code that gets stored.
                    If currentLanguage = "ar-Sa" Then
                        cmd.Parameters(5).Value = Clsmain.GetEnter4("EmployeesDetails", "EmployeeCode", "EmployeeNameA", CmbManager.Text)
                    Else
                        cmd.Parameters(5).Value = Clsmain.GetEnter4("EmployeesDetails", "EmployeeCode", "EmployeeNameE", CmbManager.Text)
                    End If
                    cmd.Parameters(6).Value = CmbType.SelectedValue
                    cmd.Parameters(7).Value = TxtNote.Text
                    cmd.Parameters(8).Value = TxtNotes1.Text
                    modOby = cmd.ExecuteNonQuery
                End If
            Next
            SqlTrans.Commit()
            ' modOby holds only the last insert's row count. When it is positive, the form returns
            ' to browse mode and the grid reloads from the database.
            If modOby > 0 Then
                BTNENABLEDTRUE()
                LoadEvaItem("0")
                Beep()
            End If
        Catch ex As Exception
            SqlTrans.Rollback()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        cn.Close()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Editing needs a loaded record, so an empty TxtID only shows a message.
    ''' </summary>
    Sub BTNUPDATERECORD()
        If TxtID.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        X = True
        BtnEnableFalse()
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Undo just returns to browse mode. Field contents are not reloaded.
    ''' </summary>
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
    ''' Each shortcut acts only when its button is enabled, so permissions and mode apply to keys as
    ''' well. F10 follows the browse button.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            End If
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            End If
        End If
        If keyData = Keys.F7 Then
            If BtnFind.Enabled = True Then
                BTNFINDRECORD()
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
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
        If keyData = Keys.F10 Then
            If BtnBrowse.Enabled = True Then
                BTNBROWSEEMPLOYEE()
            End If
        End If
        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            End If
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Close()
                Return True
            End If
        End If
        ' Escape closes the form and stops here; every other key then goes on to the base.
        If keyData = Keys.F12 Then
            If CmbEmpNo.Enabled = True Then
                BTNBROWSEEMPLOYEE()
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Deletes every item row of the PerID after a Yes/No prompt whose default button is No. On
    ''' success, LoadEvaItem("0") re-queries the same PerID and so leaves the grid empty. Any
    ''' database error shows a generic message.
    ''' </summary>
    Sub DELETEDRECORD()
        Dim resp As String
        If TxtID.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        resp = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If resp = vbYes Then
            Dim cn As New SqlConnection()
            cn.ConnectionString = SqlConstring
            cn.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            cmd.CommandType = CommandType.Text
            Try
                cmd.CommandText = "Delete from EvaluationEmployees where PerID=@PerID"
                cmd.Parameters.AddWithValue("@PerID", TxtID.Text)
                Dim I As Integer = cmd.ExecuteNonQuery
                If I > 0 Then
                    LoadEvaItem("0")
                End If
            Catch r As Exception
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            cmd.Dispose()
            cn.Close()
        End If
    End Sub
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Prints only when TxtID parses as an integer, otherwise it does nothing. The employee code
    ''' goes into the report SQL as a literal with single quotes doubled. PerID goes in as a parsed
    ''' integer.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim StrSql As String = ""
            Dim DS As New DSReport
            Dim PerID As Integer
            If Not Integer.TryParse(TxtID.Text.Trim(), PerID) Then
                Exit Function
            End If
            StrSql = "Select * from View_EvaluationPer where EmployeeCode='" & CmbEmpNo.Text.Replace("'", "''") & "' and PerID=" & PerID.ToString() & ""
            Dim ReportPath As String = ""
            ' Both language branches use the same report file. Any other language leaves
            ' ReportPath empty.
            If currentLanguage = "ar-Sa" Then
                ReportPath = Application.StartupPath() & "\RbtEvaluationPerOrder.rpt"
            ElseIf currentLanguage = "en-Us" Then
                ReportPath = Application.StartupPath() & "\RbtEvaluationPerOrder.rpt"
            End If

            Dim R As New ClsReport
            R.SetvaluesForReport(StrSql, DS, ReportPath, "View_EvaluationPer")
            Dim FM As New FrmMainReport
            ' The average is computed in SQL as summed DegreeNo over count times 100, scaled to a
            ' percentage and rounded to two places. Val turns an empty or non-numeric result into
            ' 0.
            Dim AverAGE As String = Val(Clsmain.MaxAccount("Select Round((sum(DegreeNo)/(count(*)*100))*100,2) as PercentA from View_EvaluationPer where PerID=" & PerID.ToString() & ""))
            FM.GetValue3("3 ", AverAGE, GetAverAge(AverAGE))
            FM.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Function
    ''' <summary>
    ''' Maps a percentage to one of five fixed labels by band: below 50, 50 to below 70, 70 to below
    ''' 80, 80 to below 90, and 90 or more. The bands cover every number, so a label is always set.
    ''' For example, 75 falls in the third band and 69.99 in the second. Val of non-numeric text is
    ''' 0, which gives the first label.
    ''' </summary>
    Function GetAverAge(ByVal AverAg As String)
        If Val(AverAg) < 50 Then
            GetAverAge = "ضعيف"
        ElseIf Val(AverAg) < 70 And Val(AverAg) >= 50 Then
            GetAverAge = "متوسط"
        ElseIf Val(AverAg) < 80 And Val(AverAg) >= 70 Then
            GetAverAge = "جيد"
        ElseIf Val(AverAg) < 90 And Val(AverAg) >= 80 Then
            GetAverAge = "جيد جدا"
        ElseIf Val(AverAg) >= 90 Then
            GetAverAge = "ممتاز"
        End If

    End Function
    ''' <summary>
    ''' With "1", it loads every evaluation item with EmpDegree 0 as a blank template for a new
    ''' record. Any other value loads the saved rows for the employee and PerID, turning the stored
    ''' degree ID into its DegreeNo for display.
    ''' </summary>
    Private Sub LoadEvaItem(ByVal T As String)
        If T = "1" Then
            Ad = New SqlDataAdapter("Select EvaluationID,EvNameArb,EvNameEng,EvDegree,0 AS EmpDegree from Evaluation", SqlConstring)
        Else
            Ad = New SqlDataAdapter("Select EvaluationID,EvNameArb,EvNameEng,EvDegree,(Select DegreeNo from DegreesData where DegreesData.ID=View_EvaluationPer.EmpDegree) as EmpDegree from View_EvaluationPer where EmployeeCode =@EmployeeCode and PerID=@PerID", SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@PerID", TxtID.Text)
        End If
        cmd = New SqlCommandBuilder(Ad)
        ' The same table instance is cleared and refilled, so the grid stays bound to one object
        ' and rows do not pile up across loads.
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
        ' Mono's grid raises no RowsAdded for the rows of its DataSource: number them here.
        DataGridView1_RowsAdded(DataGridView1, Nothing)
    End Sub
    ''' <summary>
    ''' The order matters: combos are filled before the employee is set, and the employee name is
    ''' synced before the permission string is read. BTNENABLEDTRUE needs that permission string.
    ''' </summary>
    Private Sub FrmEvaluationEmployees_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FillComboBoxes()
        CmbEmpNo.Text = EmployeeCodeR
        CmbEmpNo_SelectedIndexChanged(sender, e)
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' When FYear is set, every editing button is turned off. It runs from Shown, after Load, so it
    ''' overrides the states that BTNENABLEDTRUE set.
    ''' </summary>
    Sub ArchiveFiles()
        If FYear Then
            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Employee number, employee name and manager combos are all filled from active employees keyed
    ''' by EmployeeCode, with names in the current language.
    ''' </summary>
    Sub FillComboBoxes()
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
        End If
        ' Degree choices use DegreeNo as both text and value, matching the DegreeNo values
        ' LoadEvaItem puts in the grid.
        Clsmain.FILLCOMBOBOX6("DegreesData", "DegreeNo", "DegreeNo", "Type", "1", EmpDegree)

        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbManager)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbManager)
        End If
        Dim StrSql As String
        Dim DT As New DataSet
        ' The two queries differ only in column order, which puts the current language's name in
        ' second position.
        If currentLanguage = "ar-Sa" Then
            StrSql = "SELECT MDDCode,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=8"
        Else
            StrSql = "SELECT MDDCode,MDDNameEng,MDDName FROM MainDataDefault where MDDFrmValue=8"
        End If
        Clsmain.filldataset(CmbType, DT, StrSql, 2)
        CmbType.SelectedValue = 0
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' Starts a new record: clears inputs, enters edit mode, takes a PerID from MaxRecordC2 over
    ''' EvaluationEmployees.PerID, and stamps today's date as yyyy/MM/dd. SAVERECORD stores that
    ''' text as NVarChar.
    ''' </summary>
    Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtID.Text = Clsmain.MaxRecordC2("EvaluationEmployees", "PerID")
        DtOrder.Text = Format(Now, "yyyy/MM/dd")
        DtOrder.Focus()
        CmbType.SelectedValue = 0
        LoadEvaItem("1")
    End Sub
    ''' <summary>
    ''' Keeps the name combo in step with the number by looking up the name in the current language.
    ''' Lookup errors are ignored and leave the name as it was.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user pick, not when code sets the text. Because of
    ''' that, the two combos' handlers do not keep triggering each other.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
            Else
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets EmpS before opening the search dialog modally. After the dialog closes, the employee
    ''' code comes from the shared EmployeeCodeR.
    ''' </summary>
    Sub BTNBROWSEEMPLOYEE()
        EmpS = "1"
        Dim fs As New FrmSearchEmployees
        fs.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR
    End Sub
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub
    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    End Sub
    ''' <summary>
    ''' Grid data errors are absorbed here, so a bad cell value does not raise the grid's default
    ''' error dialog.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        Try
        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub
    ''' <summary>
    ''' Renumbers the Sr column 1, 2, 3… over all rows except the new-entry row on every call. The
    ''' event argument is not used, so LoadEvaItem can call this with Nothing.
    ''' </summary>
    Private Sub DataGridView1_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        Try
            Dim i As Integer = 1
            For Each row As DataGridViewRow In DataGridView1.Rows
                If Not row.IsNewRow Then
                    row.Cells("Sr").Value = i
                    i = i + 1
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' EvID carries a PerID from the opening form. It is cleared after use, so the next opening of
    ''' this form starts empty.
    ''' </summary>
    Private Sub FrmEvaluationEmployees_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        TxtID.Text = EvID
        If TxtID.Text <> "" Then
            Me.ShowData(TxtID.Text)
            LoadEvaItem("0")
        End If
        EvID = ""
        ArchiveFiles()
    End Sub
    ''' <summary>
    ''' Reads only the first matching row, since the header fields repeat on every item row. Setting
    ''' CmbEmpNo.SelectedValue fires its change handler, which fills the name. Any error is
    ''' swallowed and leaves fields partly filled.
    ''' </summary>
    Function ShowData(ByVal ID As String)
        Try
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            cn.Open()
            cmd.CommandText = "Select * from EvaluationEmployees where PerID =@PerID"
            cmd.Parameters.AddWithValue("@PerID", ID)
            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                DtOrder.Text = dr("PerDate").ToString
                CmbEmpNo.SelectedValue = dr("EmployeeCode").ToString
                If currentLanguage = "ar-Sa" Then
                    ' The stored manager code is shown as a name. SAVERECORD turns that name back
                    ' into a code.
                    CmbManager.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", dr("ManagerCode").ToString)
                Else
                    CmbManager.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", dr("ManagerCode").ToString)
                End If
                CmbType.SelectedValue = dr("InstallType").ToString
                TxtNotes1.Text = dr("NotesManager").ToString
                TxtNote.Text = dr("NotesDep").ToString
            End If
            dr.Close()
            cn.Close()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Enter moves focus along a fixed chain through the form: New, date, type, manager, department
    ''' note, manager note, then Save.
    ''' </summary>
    Private Sub CmbManager_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbManager.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNote.Focus()
        End Select
    End Sub
    Private Sub CmbManager_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbManager.SelectedIndexChanged
    End Sub
    Private Sub BtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFind.Click
        BTNFINDRECORD()
    End Sub
    ''' <summary>
    ''' Opens the evaluation search form as a sibling MDI child, without a modal dialog.
    ''' </summary>
    Sub BTNFINDRECORD()
        Dim Fs As New FrmReportEmpleeseEvaluation
        Fs.MdiParent = Me.MdiParent
        Fs.Show()
    End Sub
    Private Sub BtnNew_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnNew.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DtOrder.Focus()
        End Select
    End Sub
    Private Sub DtOrder_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtOrder.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbType.Focus()
        End Select
    End Sub
    Private Sub DtOrder_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtOrder.ValueChanged

    End Sub
    Private Sub CmbType_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbType.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbManager.Focus()
        End Select
    End Sub
    Private Sub CmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbType.SelectedIndexChanged
    End Sub
    Private Sub TxtNote_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNotes1.Focus()
        End Select
    End Sub
    Private Sub TxtNote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNote.TextChanged
    End Sub
    Private Sub TxtNotes1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNotes1.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnSave.Focus()
        End Select
    End Sub
    Private Sub TxtNotes1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNotes1.TextChanged

    End Sub

End Class
