Imports System.Data.SqlClient
''' <summary>
''' An employee's end of service. No table holds exit data: what the rest of the program reads is the
''' employee's status, so saving points EmployeesDetails.Status at an end-of-service status (an
''' EmpStatus row whose Active is 1), and the employee leaves every working list (ViewEmployessStatus).
''' </summary>
Public Class FrmExitData
    Dim Clsmain As New Classes.ClsClasses

    Private Sub FrmExitData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        CmbEmpNo.Text = EmployeeCodeR
        ' An archived year is read only.
        BtnSave.Enabled = Not FYear
    End Sub
    Sub FillComboBoxes()
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
            Clsmain.filldataset(CmbStatus, New DataSet, "SELECT StTypeID,StTypeNameA,StTypeNameE FROM EmpStatus where Active=1", "2")
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
            Clsmain.filldataset(CmbStatus, New DataSet, "SELECT StTypeID,StTypeNameE,StTypeNameA FROM EmpStatus where Active=1", "2")
        End If
    End Sub
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        CmbEmpName.SelectedValue = CmbEmpNo.Text
    End Sub
    Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        CmbEmpNo.Text = CmbEmpName.SelectedValue & ""
    End Sub
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        EmpS = "1"
        Dim FSO As New FrmSearchEmployees()
        FSO.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR
    End Sub
    ''' <summary>
    ''' Asks once (ConN), then sets the status; the employee then drops out of the pickers.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Exit Sub
        End If
        If Val(CmbStatus.SelectedValue & "") = 0 Then
            ' No message key fits a missing choice here; as in FrmDiscountInstall only the focus moves.
            CmbStatus.Focus()
            Exit Sub
        End If
        If MessageBox.Show(Clsmain.GetMsg("ConN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Try
            Using cnn As New SqlConnection(SqlConstring)
                Dim cmd As New SqlCommand("Update EmployeesDetails set Status=@Status where EmployeeCode=@EmployeeCode", cnn)
                cmd.Parameters.AddWithValue("@Status", Val(CmbStatus.SelectedValue & ""))
                cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                cnn.Open()
                cmd.ExecuteNonQuery()
            End Using
            FillComboBoxes()
            Beep()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F5 AndAlso BtnSave.Enabled Then BtnSave.PerformClick()
        If keyData = Keys.F12 AndAlso CmbEmpNo.Enabled Then BtnBrowse.PerformClick()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
