Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' The opening leave balances (OpenBalanceLeave) of an employee, in days; GetLeaveNo and the leave
''' settlement add every row of the employee to the leave balance.
''' </summary>
Public Class FrmReportLeaveOpen
    ''' <summary>False while a new row is entered, True while the shown row is edited.</summary>
    Dim X As Boolean = True
    ''' <summary>
    ''' Only BtnNew_Click sets X False, and BtnSave_Click reads it.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' LoadData replaces this table each time and rebinds the grid.
    ''' </summary>
    Dim Tb As New DataTable

    Private Sub FrmReportLeaveOpen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both lists are filled with the Active filter and 0, and both carry EmployeeCode as their
        ' value so the two can be kept in step.
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
        End If
        ' Binding selects the first employee; the screen starts on EmployeeCodeR or on none.
        CmbEmpNo.SelectedIndex = -1
        CmbEmpName.SelectedIndex = -1
        ' Setting the text selects a matching employee, which raises SelectedIndexChanged to line
        ' up the name and load the rows. The LoadData below still runs when nothing matches.
        CmbEmpNo.Text = EmployeeCodeR
        LoadData()
        ' Browse mode is set last, after the rows are loaded.
        BTNENABLEDTRUE()
    End Sub

    Private Sub BTNENABLEDTRUE()
        BtnNew.Enabled = True
        BtnSave.Enabled = False
        BtnUndo.Enabled = False
        BtnEdit.Enabled = True
        BtnDelete.Enabled = True
        BtnExit.Enabled = True
        DtOpen.Enabled = False
        TxtOpenLeave.Enabled = False
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        BtnBrowse.Enabled = True
        ' With FYear True, New, Edit and Delete stay off. Only the employee choice, Browse and
        ' Exit remain.
        If FYear = True Then
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub

    Private Sub BtnEnableFalse()
        ' In edit mode the employee combos and Browse are locked, so the row being saved stays
        ' with the employee shown.
        BtnNew.Enabled = False
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnEdit.Enabled = False
        BtnDelete.Enabled = False
        BtnExit.Enabled = False
        DtOpen.Enabled = True
        TxtOpenLeave.Enabled = True
        CmbEmpNo.Enabled = False
        CmbEmpName.Enabled = False
        BtnBrowse.Enabled = False
    End Sub

    ''' <summary>The employee's rows; no row is shown afterwards.</summary>
    Sub LoadData()
        ' Rows are read from ViewOpenBalanceLeave, but saves and deletes go to OpenBalanceLeave.
        ' The ID column read here is what a grid click puts in TxtID.
        Dim Ad As New SqlDataAdapter("SELECT ID,OpenDate,OpenLeave FROM ViewOpenBalanceLeave WHERE EmployeeCode=@E ORDER BY OpenDate", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@E", CmbEmpNo.Text)
        Tb = New DataTable
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
        ' Clearing TxtID makes Edit and Delete refuse until a row is clicked again.
        TxtID.Text = ""
        TxtOpenLeave.Text = ""
    End Sub

    Function Validations() As Boolean
        ' Without an employee number there is nothing to tie the balance to.
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN")) : Return False
        End If
        ' No message for a balance of no days, only the focus, as the siblings do for an empty field.
        If Val(TxtOpenLeave.Text) = 0 Then TxtOpenLeave.Focus() : Return False
        ' Val("0.5") is 0.5, so half a day passes, while Val("") is 0 and fails.
        Return True
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If Validations() = False Then Exit Sub
        ' The connection is created with the command and opened inside the Try.
        Dim Cmd As New SqlCommand("", New SqlConnection(SqlConstring))
        If X = False Then
            Cmd.CommandText = "INSERT INTO OpenBalanceLeave (EmployeeCode,OpenDate,OpenLeave) VALUES (@E,@D,@N)"
        Else
            ' The UPDATE also matches EmployeeCode, so an ID belonging to another employee changes
            ' no row.
            Cmd.CommandText = "UPDATE OpenBalanceLeave SET OpenDate=@D,OpenLeave=@N WHERE ID=@ID AND EmployeeCode=@E"
        End If
        Cmd.Parameters.AddWithValue("@E", CmbEmpNo.Text)
        Cmd.Parameters.AddWithValue("@D", DtOpen.Text)
        Cmd.Parameters.AddWithValue("@N", Val(TxtOpenLeave.Text))
        ' @ID is added for the INSERT too, where the statement does not use it; Val("") gives 0.
        Cmd.Parameters.AddWithValue("@ID", Val(TxtID.Text))
        Try
            Cmd.Connection.Open()
            ' Only a changed row returns to browse mode and reloads. Zero rows or a caught error
            ' keep edit mode and the typed values.
            If Cmd.ExecuteNonQuery() > 0 Then
                BTNENABLEDTRUE()
                LoadData()
            End If
        Catch ex As Exception
        End Try
        Cmd.Connection.Close()
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        X = False
        TxtID.Text = ""
        TxtOpenLeave.Text = ""
        ' A new row starts with today's date, written as yyyy/MM/dd.
        DtOpen.Text = Format(Now, "yyyy/MM/dd")
        BtnEnableFalse()
        TxtOpenLeave.Focus()
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        ' An empty TxtID means no grid row was clicked since the last load.
        If TxtID.Text = "" Then MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        X = True
        BtnEnableFalse()
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        If TxtID.Text = "" Then MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        If MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        ' The delete finds the row by ID alone, while the UPDATE also checks the employee.
        Dim Cmd As New SqlCommand("DELETE FROM OpenBalanceLeave WHERE ID=@ID", New SqlConnection(SqlConstring))
        Cmd.Parameters.AddWithValue("@ID", Val(TxtID.Text))
        Cmd.Connection.Open()
        Cmd.ExecuteNonQuery()
        Cmd.Connection.Close()
        ' The reload runs whether or not a row was removed, and it clears TxtID.
        LoadData()
    End Sub

    Private Sub BtnUndo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        ' Undo returns to browse mode and reloads, which drops typed values and clears the
        ' selected row.
        BTNENABLEDTRUE()
        LoadData()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ' While Save is enabled, a grid click does not overwrite the fields being edited.
            If BtnSave.Enabled Then Exit Sub
            TxtID.Text = DataGridView1.CurrentRow.Cells("ID").Value.ToString
            DtOpen.Text = DataGridView1.CurrentRow.Cells("OpenDate").Value.ToString
            TxtOpenLeave.Text = DataGridView1.CurrentRow.Cells("OpenLeave").Value.ToString
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        ' The name combo follows the number text, so typing or choosing a code also moves the name
        ' and reloads the rows.
        CmbEmpName.SelectedValue = CmbEmpNo.Text
        LoadData()
    End Sub

    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        ' Setting the number text moves CmbEmpNo's selection, and its SelectedIndexChanged handler
        ' then loads that employee's rows.
        CmbEmpNo.Text = CmbEmpName.SelectedValue.ToString
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        ' EmpS is set to "1" before the search opens. After the dialog closes, EmployeeCodeR goes
        ' into the number box, which loads that employee.
        EmpS = "1"
        Dim Frm As New FrmSearchEmployees
        Frm.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR
    End Sub

    Private Sub TxtOpenLeave_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOpenLeave.KeyPress
        ' Digits, the point, Backspace (8) and Enter (13) are let through. A second point can
        ' still be typed, and Val reads "1.5.2" as 1.5.
        If Asc(e.KeyChar) <> 8 And Asc(e.KeyChar) <> 13 And e.KeyChar <> "." And Not IsNumeric(e.KeyChar) Then e.Handled = True
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' F2 to F8 press the enabled button, so each click handler's own checks run. F10 and F12
        ' both open the search, and only Escape is consumed.
        If keyData = Keys.F2 And BtnNew.Enabled Then BtnNew.PerformClick()
        If keyData = Keys.F3 And BtnEdit.Enabled Then BtnEdit.PerformClick()
        If keyData = Keys.F5 And BtnSave.Enabled Then BtnSave.PerformClick()
        If keyData = Keys.F6 And BtnUndo.Enabled Then BtnUndo.PerformClick()
        If keyData = Keys.F8 And BtnDelete.Enabled Then BtnDelete.PerformClick()
        If (keyData = Keys.F10 Or keyData = Keys.F12) And BtnBrowse.Enabled Then BtnBrowse.PerformClick()
        If keyData = Keys.Escape And BtnExit.Enabled Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
