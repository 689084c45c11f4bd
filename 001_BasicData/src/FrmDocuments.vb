Imports System.Data.SqlClient
''' <summary>
''' The employee documents archive: one employee's documents (name, date, where the original is
''' kept, remarks) with the file itself, listed in the grid and shown through FrmAllDocuments.
''' </summary>
Public Class FrmDocuments
    ''' <summary>False while adding, True while editing.</summary>
    Dim X As Boolean = True
    Dim Clsmain As New Classes.ClsClasses
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim FileBytes As Byte()
    Private Sub SetThisFormPermissions()
        Dim ClsPermission As New FilesManager.ClsPermissions
        BtnNew.Enabled = ClsPermission.HasPermission(PermissionString, 200)
        BtnEdit.Enabled = ClsPermission.HasPermission(PermissionString, 202)
        BtnDelete.Enabled = ClsPermission.HasPermission(PermissionString, 201)
    End Sub
    ''' <summary>
    ''' Empties the text boxes placed directly on the form, the date and the taken file. With TxtID
    ''' empty, Edit and Delete show their "select first" message until a grid row is clicked again.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each Ctl As Object In Me.Controls
            If TypeOf Ctl Is TextBox Then Ctl.Text = ""
        Next
        DtDocumentDate.Text = ""
        FileBytes = Nothing
    End Sub
    ''' <summary>
    ''' Recurses through the whole control tree before checking the control itself, so text and
    ''' combo boxes inside panels or group boxes are locked too. The date picker and BtnScan are set
    ''' again at every level of the recursion.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctl1 As Control In root.Controls
            EnableFalseTextBox(ctl1)
            If TypeOf ctl1 Is TextBox Or TypeOf ctl1 Is ComboBox Then ctl1.Enabled = False
        Next
        DtDocumentDate.Enabled = False
        BtnScan.Enabled = False
    End Sub
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctl1 As Control In root.Controls
            EnableTrueTextBox(ctl1)
            If TypeOf ctl1 Is TextBox Or TypeOf ctl1 Is ComboBox Then ctl1.Enabled = True
        Next
        DtDocumentDate.Enabled = True
        BtnScan.Enabled = True
    End Sub
    ''' <summary>
    ''' Browse mode locks the fields but leaves both employee pickers and Browse on, so another
    ''' employee can be chosen. SetThisFormPermissions runs after the buttons are switched on, so
    ''' its results decide New, Edit and Delete.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnNew.Enabled = True
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        EnableFalseTextBox(Me)
        SetThisFormPermissions()
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        BtnBrowse.Enabled = True
    End Sub
    ''' <summary>
    ''' Edit mode locks both employee pickers, so the record being typed stays with the employee
    ''' whose grid is loaded. Exit is off as well, and Esc checks it, so the form cannot be closed
    ''' halfway through an entry.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnNew.Enabled = False
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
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
    ''' <summary>
    ''' Checks run in order and stop at the first failure, focusing that field. A file is demanded
    ''' only when adding; an edit without a new scan keeps the stored file.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN")) : CmbEmpNo.Focus() : Validations = False : Exit Function
        End If
        If CmbEmpName.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN")) : CmbEmpName.Focus() : Validations = False : Exit Function
        End If
        If TxtDocumentName.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN")) : TxtDocumentName.Focus() : Validations = False : Exit Function
        End If
        If Not IsDate(DtDocumentDate.Text) Then
            MessageBox.Show(Clsmain.GetMsg("EnterDate"), Clsmain.GetMsg("HeaderRepN")) : DtDocumentDate.Focus() : Validations = False : Exit Function
        End If
        If X = False And FileBytes Is Nothing Then
            MessageBox.Show(Clsmain.GetMsg("SelectImageN"), Clsmain.GetMsg("HeaderRepN")) : BtnScan.Focus() : Validations = False : Exit Function
        End If
    End Function
    ''' <summary>
    ''' Inserts (X=False) or updates (X=True, the row in TxtID) one document. DocumentPath holds the
    ''' file name only and DocumentImages its bytes: FrmAllDocuments writes them back as
    ''' BackupPathDoc\EmployeeCode\DocumentPath to show them. An edit keeps the file unless another
    ''' one was taken.
    ''' </summary>
    Sub SAVERECORD()
        ' The connection opens outside the Try, so a failure to connect is not caught here. The
        ' closing steps after End Try run whether or not the command failed.
        Dim ComConnection As New SqlConnection
        ComConnection.ConnectionString = SqlConstring
        ComConnection.Open()
        Dim ComCommand As New SqlCommand
        ComCommand.Connection = ComConnection
        Try
            If X = False Then
                ComCommand.CommandText = "Insert into Documents (EmployeeCode,DocumentName,DocumentDate,DocumenLoaction,Remarks,DocumentPath,DocumentImages) Values (@EmployeeCode,@DocumentName,@DocumentDate,@DocumenLoaction,@Remarks,@DocumentPath,@DocumentImages)"
            Else
                ' Example: an edit with no scan leaves FileBytes Nothing, so the SET list ends at
                ' Remarks and the stored DocumentPath and DocumentImages stay unchanged. After a
                ' scan, both columns are replaced.
                ComCommand.CommandText = "UPDATE dbo.Documents SET EmployeeCode=@EmployeeCode,DocumentName=@DocumentName,DocumentDate=@DocumentDate,DocumenLoaction=@DocumenLoaction,Remarks=@Remarks" & If(FileBytes Is Nothing, "", ",DocumentPath=@DocumentPath,DocumentImages=@DocumentImages") & " where ID=@ID"
            End If
            With ComCommand.Parameters
                ' All seven parameters are added for both statements, so @ID goes with the insert
                ' too, where its text does not use it. Val turns an empty TxtID into 0.
                .Add("@ID", SqlDbType.Int).Value = Val(TxtID.Text)
                .Add("@EmployeeCode", SqlDbType.NVarChar, 50).Value = CmbEmpNo.Text
                .Add("@DocumentName", SqlDbType.NVarChar, 250).Value = TxtDocumentName.Text
                .Add("@DocumentDate", SqlDbType.NVarChar, 50).Value = DtDocumentDate.Text
                .Add("@DocumenLoaction", SqlDbType.NVarChar, 250).Value = TxtDocumenLoaction.Text
                .Add("@Remarks", SqlDbType.NVarChar, 500).Value = TxtRemarks.Text
                ' TxtPath holds only the bare file name, taken by BtnScan or loaded by
                ' ShowConData.
                .Add("@DocumentPath", SqlDbType.NVarChar, 500).Value = TxtPath.Text
                ' An empty array stands in when no file was taken. For an insert Validations has
                ' already required the file, and for an update without one this parameter is not
                ' in the text.
                .Add("@DocumentImages", SqlDbType.Image).Value = If(FileBytes, New Byte() {})
            End With
            ' Only when a row is affected does the form return to browse mode and reload the grid.
            ' With zero rows or an exception, it stays in edit mode with the entries kept.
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
    ''' FrmScanerDoc adds a file or scans one into the employee's folder and leaves the path it shows
    ''' in PathDoc; its bytes are read here for the record.
    ''' </summary>
    Private Sub BtnScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnScan.Click
        ' EmployeeCodeR and PathDoc are shared values that FrmScanerDoc reads and fills. PathDoc
        ' is cleared first, so a dialog closed without a file leaves FileBytes and TxtPath as they
        ' were.
        EmployeeCodeR = CmbEmpNo.Text
        PathDoc = ""
        Dim Frm As New FrmScanerDoc
        Frm.ShowDialog()
        If PathDoc = "" Then Exit Sub
        Try
            FileBytes = IO.File.ReadAllBytes(PathDoc)
            ' Splitting on both slash kinds keeps only the last part; for example
            ' "D:\Arc\E01\scan.pdf" gives "scan.pdf".
            TxtPath.Text = PathDoc.Split("\"c, "/"c).Last()
        Catch ex As Exception
            MessageBox.Show(Clsmain.GetMsg("ShowDocRe"), Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Sub
    Private Sub BtnShowDocuments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShowDocuments.Click
        ' FrmAllDocuments opens non-modally as a child of this form's MDI parent, for the employee
        ' placed in EmployeeCodeR.
        EmployeeCodeR = CmbEmpNo.Text
        Dim Frm As New ImageListViewDemo.FrmAllDocuments
        Frm.MdiParent = MdiParent
        Frm.Show()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    Sub BTNUPDATERECORD()
        ' TxtID is filled only by ShowConData after a grid click, and CLEARDATA empties it.
        If TxtID.Text = "" Then MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        X = True
        BtnEnableFalse()
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNENABLEDTRUE()
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' Each shortcut runs only while its button (or, for F12, the employee number box) is enabled.
    ''' When it is disabled, Exit Function returns False without calling the base handler. After an
    ''' action, every key except Escape still goes on to the base handler. F10 and F12 both open the
    ''' employee search.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If (keyData = Keys.F8) Then
            If BtnDelete.Enabled = True Then DELETEDRECORD() Else Exit Function
        End If
        If (keyData = Keys.F2) Then
            If BtnNew.Enabled = True Then BTNADDRECORD() Else Exit Function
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
    ''' <summary>
    ''' Deletes the record in TxtID after a Yes answer, then reloads the grid, which also clears the
    ''' fields.
    ''' </summary>
    Sub DELETEDRECORD()
        If TxtID.Text = "" Then MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        ' Button2 makes No the default button, so pressing Enter at the prompt does not delete.
        Dim MSGS As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If MSGS <> vbYes Then Exit Sub
        Dim ComConnection As New SqlConnection
        ComConnection.ConnectionString = SqlConstring
        ComConnection.Open()
        Dim ComCommand As New SqlCommand("Delete from dbo.Documents where ID=@ID", ComConnection)
        Try
            ComCommand.Parameters.AddWithValue("@ID", Val(TxtID.Text))
            If ComCommand.ExecuteNonQuery() > 0 Then LoadLeave()
        Catch ex As Exception
            MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        End Try
        ComCommand.Dispose()
        ComConnection.Close()
    End Sub
    ''' <summary>
    ''' Loads one record by ID into the fields; if no row matches, they keep their values. FileBytes
    ''' is reset, so a later edit keeps the stored file unless a new one is scanned.
    ''' </summary>
    Function ShowConData(ByVal ConNo As String)
        Try
            Using comcon As New SqlConnection(SqlConstring), comcom As New SqlCommand("Select ID,DocumentName,DocumentDate,DocumenLoaction,Remarks,DocumentPath from dbo.Documents where ID=@ID", comcon)
                comcom.Parameters.AddWithValue("@ID", Val(ConNo))
                comcon.Open()
                Dim dr As SqlDataReader = comcom.ExecuteReader
                If dr.Read = True Then
                    TxtID.Text = dr("ID").ToString
                    TxtDocumentName.Text = dr("DocumentName").ToString
                    DtDocumentDate.Text = dr("DocumentDate").ToString
                    TxtDocumenLoaction.Text = dr("DocumenLoaction").ToString
                    TxtRemarks.Text = dr("Remarks").ToString
                    TxtPath.Text = dr("DocumentPath").ToString
                    FileBytes = Nothing
                End If
                dr.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Reloads the grid for the employee number in CmbEmpNo, then calls CLEARDATA. After a save, a
    ''' delete or an employee change, no record is selected and TxtID is empty.
    ''' </summary>
    Private Sub LoadLeave()
        Ad = New SqlDataAdapter("Select ID,DocumentName,DocumentDate,DocumenLoaction,Remarks,DocumentPath from Documents where EmployeeCode=@EmployeeCode order by DocumentDate", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        cmd = New SqlCommandBuilder(Ad)
        ' The same table is cleared before each Fill, so one employee's rows are not added on top
        ' of another's.
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
        CLEARDATA()
    End Sub
    ''' <summary>
    ''' Order matters here. The combos are filled before the employee code is set. PermissionString
    ''' is fetched before BTNENABLEDTRUE reads it. ArchiveFiles runs last, so an archived year
    ''' overrides the permissions.
    ''' </summary>
    Private Sub FrmDocuments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        CmbEmpNo.Text = EmployeeCodeR
        ' Called directly so the name and the grid load even if setting Text raises no index
        ' change.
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
    ''' <summary>
    ''' The number list and the name list both come from ViewEmployessStatus, keyed on EmployeeCode.
    ''' The name column is Arabic for "ar-Sa" and English otherwise.
    ''' </summary>
    Sub FillComboBoxes()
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
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtDocumentName.Focus()
    End Sub
    ''' <summary>
    ''' Looks up the name for the chosen number in the current language, then reloads that
    ''' employee's documents.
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
    ''' SelectionChangeCommitted is raised only by a user's pick, not when the other handler sets
    ''' CmbEmpName.Text. It maps the chosen name back to its number and reloads the grid.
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
    ''' Loads the record for the clicked row's ID into the fields.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ShowConData(DataGridView1.CurrentRow.Cells("ID").Value)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' EmpS is set to "1" before FrmSearchEmployees opens. After the modal dialog closes, the
    ''' chosen code is read back from EmployeeCodeR.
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
