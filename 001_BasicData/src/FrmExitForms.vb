Imports System.Data.SqlClient

''' <summary>
''' An employee's exit permission (leaving work between two times): recorded as a pending
''' PermissionExit row (PermissionDone 0) that Alerts lists and approves, and printed (RptExitForms,
''' code 8).
''' </summary>
Public Class FrmExitForms
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Sixteen report slots (0 to 15) that are handed to the report as code 8; each print
    ''' overwrites every slot, so nothing from an earlier print carries over.
    ''' </summary>
    Dim ObE(15) As Object

    Private Sub FrmExitForms_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The combos are filled before NewRequest runs, so its SelectedValue of "0" is applied to
        ' lists that are already loaded.
        FillComboBoxes()
        NewRequest()
        ' An archived year also blocks printing. NewRequest has already kept Save disabled, and
        ' BtnNew cannot re-enable it while FYear is set.
        If FYear = True Then
            BtnSave.Enabled = False
            BtnPrint.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The employee combos as FrmPaymentForms fills them; the managers list the active employees. The
    ''' permission types are the leave types, the list the print options offer for exit permissions.
    ''' </summary>
    Sub FillComboBoxes()
        Dim Nm As String = If(currentLanguage = "ar-Sa", "EmployeeNameA", "EmployeeNameE")
        Clsmain.filldataset(CmbEmpNo, New DataSet, "SELECT EmployeeCode,EmployeeCode FROM ViewEmployessStatus where Active=0", "2")
        Clsmain.filldataset(CmbEmpName, New DataSet, "SELECT EmployeeCode," & Nm & " FROM ViewEmployessStatus where Active=0", "2")
        Clsmain.filldataset(CmbPermissionType, New DataSet, If(currentLanguage = "ar-Sa", "SELECT LeaveTypeID,LeaveTypeNameAr FROM LeaveType", "SELECT LeaveTypeID,LeaveTypeNameEn FROM LeaveType"), "2")
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", Nm, "EmployeeCode", "Active", 0, CmbManager)
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", Nm, "EmployeeCode", "Active", 0, CmbManagerC)
        ' The manager pickers start blank, so a print carries no manager names until the user
        ' picks them.
        CmbManager.Text = ""
        CmbManagerC.Text = ""
    End Sub

    ''' <summary>
    ''' A blank request under the next order number.
    ''' </summary>
    Sub NewRequest()
        ' The order number is shown as text and saved through Val, so text that is not numeric is
        ' stored as 0.
        TxtOrderNo.Text = Clsmain.MaxRecordC2("PermissionExit", "PermissionOrderNo")
        ' "0" is the blank choice that Validations rejects. The times, minutes and manager pickers
        ' are not reset, so they keep the previous request's values.
        CmbEmpNo.SelectedValue = "0"
        CmbEmpName.SelectedValue = "0"
        CmbPermissionType.SelectedValue = "0"
        DtOrder.Text = Format(Now, "yyyy/MM/dd")
        TxtNote.Text = ""
        ' This re-enables Save after a successful save turned it off, unless the year is archived.
        BtnSave.Enabled = Not FYear
    End Sub

    Function Validations() As Boolean
        If CmbEmpNo.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Return False
        End If
        If CmbEmpName.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            Return False
        End If
        ' The minutes must be positive. For example, 08:00 to 09:30 gives 90, while an end time
        ' earlier than the start time gives a negative count and is refused. Focus moves to the
        ' end time.
        If Val(TxtMinutes.Text) <= 0 Then
            MessageBox.Show(Clsmain.GetMsg("ExitTimes"), Clsmain.GetMsg("HeaderRepN"))
            TimTo.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The minutes between the two times, which Alerts shows next to them.
    ''' </summary>
    Private Sub TimFrom_ValueChanged(sender As Object, e As EventArgs) Handles TimFrom.ValueChanged, TimTo.ValueChanged
        ' Both pickers share this handler, so a change to either one recomputes the count.
        ' DateDiff with "n" counts minute boundaries, so 13:15 to 14:05 gives 50.
        TxtMinutes.Text = DateDiff("n", CDate(TimFrom.Text), CDate(TimTo.Text))
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If Not Validations() Then Exit Sub
        Try
            Using cn As New SqlConnection(SqlConstring)
                cn.Open()
                ' PermissionDone is written as 0, so every new row starts as a pending request.
                Dim cm As New SqlCommand("Insert into PermissionExit (PermissionOrderNo,EmployeeCode,PermissionOrderDate,PermissionType,FromTime,ToTime,NoMinutes,Note,PermissionDone) Values (@PermissionOrderNo,@EmployeeCode,@PermissionOrderDate,@PermissionType,@FromTime,@ToTime,@NoMinutes,@Note,0)", cn)
                cm.Parameters.AddWithValue("@PermissionOrderNo", Val(TxtOrderNo.Text))
                ' The code is read from the combo's text, which shows EmployeeCode because both
                ' columns of its query are that field.
                cm.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                cm.Parameters.AddWithValue("@PermissionOrderDate", DtOrder.Text)
                ' The permission type is not validated, so a request without a type is stored with
                ' type 0.
                cm.Parameters.AddWithValue("@PermissionType", CInt(Val(CmbPermissionType.SelectedValue & "")))
                cm.Parameters.AddWithValue("@FromTime", TimFrom.Text)
                cm.Parameters.AddWithValue("@ToTime", TimTo.Text)
                cm.Parameters.AddWithValue("@NoMinutes", Val(TxtMinutes.Text))
                cm.Parameters.AddWithValue("@Note", TxtNote.Text)
                cm.ExecuteNonQuery()
            End Using
            ' Save is turned off after one insert so the same request is not inserted twice. If
            ' the insert throws, the error is swallowed, Save stays enabled and there is no beep.
            BtnSave.Enabled = False
            Beep()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        NewRequest()
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Slots of code 8: the permission type, the two times, the note and the minutes.
    ''' </summary>
    Sub BTNPRINTED()
        Try
            ' Printing runs the same checks as saving but does not require the request to have
            ' been saved.
            If Not Validations() Then Exit Sub
            Dim Rpt As New Reports.ClsReport
            Rpt.SetvaluesForReport1(Application.StartupPath & "\RptExitForms.rpt")
            Dim FrmReport As New Reports.FrmMainReport
            ObE(0) = CmbEmpNo.Text
            ObE(1) = CmbEmpName.Text
            ObE(2) = DtOrder.Text
            ' Index 0 counts as no type, and the slot prints blank.
            ObE(3) = If(CmbPermissionType.SelectedIndex > 0, CmbPermissionType.Text, "")
            ' The department name always comes from the Arabic column, whatever the interface
            ' language is.
            ObE(4) = Clsmain.GetEnter4None("ViewManagerDep", "DepartmentNameA", "EmployeeCode", CmbEmpNo.Text)
            ObE(5) = TimFrom.Text
            ObE(6) = TimTo.Text
            ' Slots 7 and 11 are sent empty, which keeps the positions the report expects.
            ObE(7) = ""
            ObE(8) = TxtNote.Text
            ObE(9) = Clsmain.GetEnter4None("ViewManagerDep", "MEmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            ObE(10) = Clsmain.GetEnter4None("ViewManagerDep", "Manager", "EmployeeCode", CmbEmpNo.Text)
            ObE(11) = ""
            ObE(12) = CmbManager.Text
            ObE(13) = CmbManagerC.Text
            ObE(14) = TxtMinutes.Text
            ObE(15) = TxtOrderNo.Text
            ' Code 8 picks this layout in FrmMainReport, so the slot order above must match it.
            FrmReport.GetValueOb(8, ObE)
            FrmReport.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        ' The name combo handles only SelectionChangeCommitted, which fires for user choices, so
        ' setting its value here does not trigger this handler again.
        CmbEmpName.SelectedValue = CmbEmpNo.SelectedValue & ""
    End Sub

    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        CmbEmpNo.SelectedValue = CmbEmpName.SelectedValue & ""
    End Sub

    Sub BTNBROWSEEMPLOYEE()
        ' EmpS is set before the modal search opens, and EmployeeCodeR is read only after the
        ' search closes.
        EmpS = "1"
        Dim Frm As New FrmSearchEmployees()
        Frm.ShowDialog()
        CmbEmpNo.SelectedValue = EmployeeCodeR
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub

    ''' <summary>
    ''' F4 print, F5 save, F10/F12 the employee search and Esc, as the request-form siblings.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' F4 prints without returning True, so the key still goes on to the base. F10 and F12 open
        ' the search without checking whether any button is enabled.
        If keyData = Keys.F4 AndAlso BtnPrint.Enabled Then BTNPRINTED()
        If keyData = Keys.F5 AndAlso BtnSave.Enabled Then BtnSave.PerformClick()
        If keyData = Keys.F10 OrElse keyData = Keys.F12 Then BTNBROWSEEMPLOYEE()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
