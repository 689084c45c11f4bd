' Shows a dialog for choosing the leave type of the employee whose code is in EmployeeCodeR, and
' hands the choice back through the shared TypeLeave variable. On load it titles the window with
' that employee's name in the current language and fills CmTypeLeave from LeaveType. Save stores
' the chosen ID and Undo stores 0, and each then closes the form.
Imports System.Drawing.Color
Imports System.Data.SqlClient

Public Class FrmTypeLeavePlane

    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim Clsmain As New Classes.ClsClasses

    Private Sub FrmTypeLeavePlane_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If currentLanguage = "ar-Sa" Then
            Me.Text = "تحديد نوع إجازة الموظف / " & Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameA", "EmployeeCode", EmployeeCodeR)
        Else
            Me.Text = "Select Type Leave Employee / " & Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameE", "EmployeeCode", EmployeeCodeR)
        End If

        Dim sSQL As String
        Dim ds As New DataSet()
        If currentLanguage = "ar-Sa" Then
            sSQL = "SELECT LeaveTypeID,LeaveTypeNameAr,LeaveTypeNameEn FROM LeaveType"
        Else
            sSQL = "SELECT LeaveTypeID,LeaveTypeNameEn,LeaveTypeNameAr FROM LeaveType"
        End If
        Clsmain.filldataset(CmTypeLeave, ds, sSQL, "2") '___________LeaveType

    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        ' A value of 0 marks that no leave type was chosen.
        TypeLeave = 0
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' A zero selection keeps the dialog open with focus on the list, so 0 stays reserved for
        ' Undo.
        If CmTypeLeave.SelectedValue = 0 Then
            CmTypeLeave.Focus()
            Exit Sub
        End If
        TypeLeave = CInt(CmTypeLeave.SelectedValue)
        Me.Close()
    End Sub

End Class
