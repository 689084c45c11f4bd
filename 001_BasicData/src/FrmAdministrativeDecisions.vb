Imports System.Data.SqlClient
''' <summary>
''' One employee's administrative decisions: number, date, text and notes. The movement chart
''' (ClsClasses.SumChartBranches, T=1) counts them by DecisionsDate.
''' </summary>
Public Class FrmAdministrativeDecisions
    ''' <summary>False while adding, True while editing.</summary>
    Dim X As Boolean = True
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Tb is reused by LoadLeave, which clears and refills it for each employee.
    ''' </summary>
    Dim Tb As New DataTable
    ''' <summary>
    ''' Ad and cmd are recreated by LoadLeave on every load, bound to the current employee's code.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' The permission numbers are checked against PermissionString, which Load reads before
    ''' BTNENABLEDTRUE first calls this.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim ClsPermission As New FilesManager.ClsPermissions
        BtnNew.Enabled = ClsPermission.HasPermission(PermissionString, 174)
        BtnEdit.Enabled = ClsPermission.HasPermission(PermissionString, 176)
        BtnDelete.Enabled = ClsPermission.HasPermission(PermissionString, 175)
        BtnPrint.Enabled = ClsPermission.HasPermission(PermissionString, 177)
    End Sub
    Private Sub CLEARDATA()
        ' Only controls placed directly on the form are checked, so text boxes inside containers
        ' keep their text. The date is cleared separately.
        For Each Ctl As Object In Me.Controls
            If TypeOf Ctl Is TextBox Then Ctl.Text = ""
        Next
        DtDecisionsDate.Text = ""
    End Sub
    Sub EnableFalseTextBox(ByVal root As Control)
        ' Children are handled before the type test, so nested inputs are reached. The two
        ' explicit lines after the loop run once at every level of the recursion.
        For Each ctl1 As Control In root.Controls
            EnableFalseTextBox(ctl1)
            If TypeOf ctl1 Is TextBox Or TypeOf ctl1 Is ComboBox Then ctl1.Enabled = False
        Next
        ' The number box stays disabled in both modes, so the decision number offered by
        ' BTNADDRECORD or loaded from the row is the one saved.
        DtDecisionsDate.Enabled = False
        TxtDecisionsNo.Enabled = False
    End Sub
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctl1 As Control In root.Controls
            EnableTrueTextBox(ctl1)
            If TypeOf ctl1 Is TextBox Or TypeOf ctl1 Is ComboBox Then ctl1.Enabled = True
        Next
        DtDecisionsDate.Enabled = True
        ' TxtDecisionsNo is disabled after the loop, whatever the loop did to it, so the number
        ' cannot be typed over while adding or editing.
        TxtDecisionsNo.Enabled = False
    End Sub
    Private Sub BTNENABLEDTRUE()
        BtnNew.Enabled = True
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True
        ' Inputs are disabled, the permissions narrow the buttons, and the employee pickers and
        ' Browse are re-enabled last so another employee can be chosen.
        EnableFalseTextBox(Me)
        SetThisFormPermissions()
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        BtnBrowse.Enabled = True
    End Sub
    Private Sub BtnEnableFalse()
        BtnNew.Enabled = False
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        BtnPrint.Enabled = False
        ' The recursive pass enables the employee combos and they are switched off right after, so
        ' the employee cannot change while a decision is open.
        EnableTrueTextBox(Me)
        CmbEmpNo.Enabled = False
        CmbEmpName.Enabled = False
        BtnBrowse.Enabled = False
    End Sub
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = False Then Exit Sub
        ' SAVERECORD runs only after every check passes.
        SAVERECORD()
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    Function Validations() As Boolean
        ' The result starts True. Each failed check shows its message, focuses its control and
        ' returns False, so only the first problem is reported.
        Validations = True
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN")) : CmbEmpNo.Focus() : Validations = False : Exit Function
        End If
        If CmbEmpName.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN")) : CmbEmpName.Focus() : Validations = False : Exit Function
        End If
        ' Val turns an empty or non-numeric number into 0, so it is refused.
        If Val(TxtDecisionsNo.Text) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("ZRecordNo"), Clsmain.GetMsg("HeaderRepN")) : TxtDecisionsNo.Focus() : Validations = False : Exit Function
        End If
        ' The date must parse as a date, though it is saved as text.
        If Not IsDate(DtDecisionsDate.Text) Then
            MessageBox.Show(Clsmain.GetMsg("EnterDate"), Clsmain.GetMsg("HeaderRepN")) : DtDecisionsDate.Focus() : Validations = False : Exit Function
        End If
    End Function
    ''' <summary>Inserts (X=False) or updates (X=True, the row in TxtID) one decision.</summary>
    Sub SAVERECORD()
        Dim ComConnection As New SqlConnection
        ComConnection.ConnectionString = SqlConstring
        ' The connection is opened before the Try, so a failure to connect is not caught here. It
        ' is closed after the Try whether or not the save worked.
        ComConnection.Open()
        Dim ComCommand As New SqlCommand
        ComCommand.Connection = ComConnection
        Try
            If X = False Then
                ComCommand.CommandText = "Insert into AdministrativeDecisions (DecisionsNo,EmployeeCode,DecisionsDate,Decisions,Notes) Values (@DecisionsNo,@EmployeeCode,@DecisionsDate,@Decisions,@Notes)"
            Else
                ComCommand.CommandText = "UPDATE dbo.AdministrativeDecisions SET DecisionsNo=@DecisionsNo,EmployeeCode=@EmployeeCode,DecisionsDate=@DecisionsDate,Decisions=@Decisions,Notes=@Notes where ID=@ID"
            End If
            With ComCommand.Parameters
                ' @ID is sent for both statements, though the insert does not use it. The date
                ' goes as NVarChar text and the number as Int.
                .Add("@ID", SqlDbType.Int).Value = Val(TxtID.Text)
                .Add("@DecisionsNo", SqlDbType.Int).Value = Val(TxtDecisionsNo.Text)
                .Add("@EmployeeCode", SqlDbType.NVarChar, 50).Value = CmbEmpNo.Text
                .Add("@DecisionsDate", SqlDbType.NVarChar, 50).Value = DtDecisionsDate.Text
                .Add("@Decisions", SqlDbType.NText).Value = TxtDecisions.Text
                .Add("@Notes", SqlDbType.NVarChar, 250).Value = TxtNotes.Text
            End With
            ' On success the form returns to browse mode and reloads, which also empties the
            ' fields. With no row affected, or a swallowed error, it stays in edit mode.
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
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    Sub BTNUPDATERECORD()
        ' Editing needs a loaded row, which ShowConData puts in TxtID.
        If TxtID.Text = "" Then MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        X = True
        BtnEnableFalse()
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        ' Undo only returns to browse mode. The edited text stays in the fields until a row is
        ' clicked or the list reloads.
        BTNENABLEDTRUE()
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' For a function key whose button is disabled, Exit Function returns False without calling
        ' the base.
        If (keyData = Keys.F8) Then
            If BtnDelete.Enabled = True Then DELETEDRECORD() Else Exit Function
        End If
        If (keyData = Keys.F2) Then
            If BtnNew.Enabled = True Then BTNADDRECORD() Else Exit Function
        End If
        If (keyData = Keys.F4) Then
            If BtnPrint.Enabled = True Then BTNPRINTED() Else Exit Function
        End If
        ' F10 and F12 both open the employee search. F12 depends on CmbEmpNo instead of Browse and
        ' goes on to the base afterwards.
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
            ' Escape returns True only when it closes the form.
            If BtnExit.Enabled = True Then Close() : Return True Else Exit Function
        End If
        If (keyData = Keys.F12) Then
            If CmbEmpNo.Enabled = True Then BTNBROWSEEMPLOYEE()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Sub DELETEDRECORD()
        If TxtID.Text = "" Then MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        ' No is the default button, and any answer other than Yes cancels.
        Dim MSGS As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If MSGS <> vbYes Then Exit Sub
        Dim ComConnection As New SqlConnection
        ComConnection.ConnectionString = SqlConstring
        ComConnection.Open()
        Dim ComCommand As New SqlCommand("Delete from dbo.AdministrativeDecisions where ID=@ID", ComConnection)
        Try
            ComCommand.Parameters.AddWithValue("@ID", Val(TxtID.Text))
            ' A successful delete reloads the list, which also clears the fields. A failure shows
            ' the not-deleted message.
            If ComCommand.ExecuteNonQuery() > 0 Then LoadLeave()
        Catch ex As Exception
            MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        End Try
        ComCommand.Dispose()
        ComConnection.Close()
    End Sub
    ''' <summary>
    ''' This only fills the fields and returns nothing, leaving buttons and mode as they are. Val
    ''' turns an empty or non-numeric number into 0, which matches no row and leaves the fields
    ''' unchanged.
    ''' </summary>
    Function ShowConData(ByVal ConNo As String)
        Try
            Using comcon As New SqlConnection(SqlConstring), comcom As New SqlCommand("Select * from dbo.AdministrativeDecisions where ID=@ID", comcon)
                comcom.Parameters.AddWithValue("@ID", Val(ConNo))
                comcon.Open()
                Dim dr As SqlDataReader = comcom.ExecuteReader
                If dr.Read = True Then
                    TxtID.Text = dr("ID").ToString
                    TxtDecisionsNo.Text = dr("DecisionsNo").ToString
                    DtDecisionsDate.Text = dr("DecisionsDate").ToString
                    TxtDecisions.Text = dr("Decisions").ToString
                    TxtNotes.Text = dr("Notes").ToString
                End If
                dr.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    Function BTNPRINTED()
        Try
            ' EmployeeCodeR is set before the options dialog, and PrintOpID is read after it
            ' closes.
            EmployeeCodeR = CmbEmpNo.Text
            Dim Frm As New FrmOptionsPrint
            Frm.ShowDialog()
            Dim ReportName As String = "Select * from ViewAdministDecisions"
            ' Option 1 prints the shown decision and 3 the employee's decisions. Any other
            ' non-empty value prints all rows with no filter.
            If PrintOpID = "" Then
                Exit Function
            ElseIf PrintOpID = "1" Then
                ReportName = ReportName & " where EmployeeCode=@EmployeeCode and ID=@ID"
            ElseIf PrintOpID = "3" Then
                ReportName = ReportName & " where EmployeeCode=@EmployeeCode"
            End If
            Dim RptAd As New SqlDataAdapter(ReportName, SqlConstring)
            ' Both parameters are always supplied, whichever one the query uses.
            RptAd.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            RptAd.SelectCommand.Parameters.AddWithValue("@ID", Val(TxtID.Text))
            Dim Ds As New Reports.DSReport
            RptAd.Fill(Ds, "ViewAdministDecisions")
            Dim ClsReports As New Reports.ClsReport
            ' The report is shown without waiting, and any error ends the print silently.
            ClsReports.SetvaluesForReport("", Ds, Application.StartupPath & "\RbtAdministDecisions.rpt", "ViewAdministDecisions")
            Dim Frmreport As New Reports.FrmMainReport
            Frmreport.Show()
        Catch ex As Exception
        End Try
    End Function
    Private Sub LoadLeave()
        ' Rows come from ViewAdministDecisions ordered by decision number. The load ends by
        ' clearing the fields, so nothing is shown until a row is clicked.
        Ad = New SqlDataAdapter("Select ID,DecisionsNo,DecisionsDate,Decisions,Notes from ViewAdministDecisions where EmployeeCode=@EmployeeCode order by DecisionsNo", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        cmd = New SqlCommandBuilder(Ad)
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
        CLEARDATA()
    End Sub
    Private Sub FrmAdministrativeDecisions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The employee list loads before the code is set. The permission string is read before
        ' BTNENABLEDTRUE, and ArchiveFiles runs last so it can only switch buttons off.
        FillComboBoxes()
        CmbEmpNo.Text = EmployeeCodeR
        ' The handler is called directly so the list loads even when setting the text raises no
        ' index change.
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
        ' Clsmain.MaxRecordC2 supplies the number for the DecisionsNo column of
        ' AdministrativeDecisions, and the disabled number box keeps it unchanged until the save.
        ' Focus goes to the date as the first input.
        TxtDecisionsNo.Text = Clsmain.MaxRecordC2("AdministrativeDecisions", "DecisionsNo")
        DtDecisionsDate.Focus()
    End Sub
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            If currentLanguage = "ar-Sa" Then
                ' The name is set as text from Clsmain.GetEnter4 on the code column, in the
                ' current language's name column. Errors are swallowed and leave the list as it
                ' was.
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
            End If
            LoadLeave()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If currentLanguage = "ar-Sa" Then
                ' The reverse lookup by name sets the code. Setting it can also raise
                ' CmbEmpNo_SelectedIndexChanged, so the list may load twice.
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
            ' There is no mode check, so a click while editing loads the clicked row into the
            ' fields with X unchanged. With no current row, the error is swallowed.
            ShowConData(DataGridView1.CurrentRow.Cells("ID").Value)
        Catch ex As Exception
        End Try
    End Sub
    Sub BTNBROWSEEMPLOYEE()
        ' EmpS is set before the search dialog, and the code chosen there comes back through
        ' EmployeeCodeR.
        EmpS = "1"
        Dim Frm As New FrmSearchEmployees
        Frm.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR
    End Sub
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub
End Class
