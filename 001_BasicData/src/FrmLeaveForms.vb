Imports System.Data.SqlClient

''' <summary>
''' An employee's leave request, printed (RptLeaveForms, code 5) with the days asked for and the
''' leave balance as FrmLeaveOrder works them out. Nothing is stored: the order itself is entered in
''' FrmLeaveOrder.
''' </summary>
Public Class FrmLeaveForms
    Dim Clsmain As New Classes.ClsClasses
    Dim ObE(20) As Object

    Private Sub FrmLeaveForms_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Nm As String = If(currentLanguage = "ar-Sa", "EmployeeNameA", "EmployeeNameE")
        Clsmain.filldataset(CmbEmpNo, New DataSet, "SELECT EmployeeCode,EmployeeCode FROM ViewEmployessStatus where Active=0", "2")
        Clsmain.filldataset(CmbEmpName, New DataSet, "SELECT EmployeeCode," & Nm & " FROM ViewEmployessStatus where Active=0", "2")
        Clsmain.filldataset(CmbEmpNameC, New DataSet, "SELECT EmployeeCode," & Nm & " FROM ViewEmployessStatus where Active=0", "3")
        Clsmain.filldataset(CmTypeLeave, New DataSet, If(currentLanguage = "ar-Sa", "SELECT LeaveTypeID,LeaveTypeNameAr FROM LeaveType", "SELECT LeaveTypeID,LeaveTypeNameEn FROM LeaveType"), "2")
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", Nm, "EmployeeCode", "Active", 0, CmbManager)
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", Nm, "EmployeeCode", "Active", 0, CmbManagerC)
        CmbEmpNo.SelectedValue = "0"
        CmbEmpName.SelectedValue = "0"
        CmbEmpNameC.SelectedValue = "0"
        CmTypeLeave.SelectedValue = "0"
        CmbManager.Text = ""
        CmbManagerC.Text = ""
        If FYear = True Then BtnPrint.Enabled = False
    End Sub

    ''' <summary>
    ''' The checks of FrmLeaveOrder: employee, leave type and a start not after the end.
    ''' </summary>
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
        If CmTypeLeave.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("WorkLeave"), Clsmain.GetMsg("HeaderRepN"))
            CmTypeLeave.Focus()
            Return False
        End If
        If DTLeaveStart.Text > DTPLeaveEnd.Text Then
            MessageBox.Show(Clsmain.GetMsg("Dateleave"), Clsmain.GetMsg("HeaderRepN"))
            DTLeaveStart.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The days from start to end less the weekly holiday, as FrmLeaveOrder counts them, and the
    ''' employee's leave balance at the start (annual leave taken already deducted).
    ''' </summary>
    Sub GetDays()
        Try
            TxtNoLeave.Text = DateDiff("D", CDate(DTLeaveStart.Text), CDate(DTPLeaveEnd.Text)) + 1 - Val(Clsmain.GetLeaveWeek(DTPLeaveEnd.Text))
            TxtLeaveNo.Text = If(CmbEmpNo.SelectedIndex > 0, Clsmain.GetLeaveNo(CmbEmpNo.Text, DTLeaveStart.Text, "2") & "", "")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DTLeaveStart_ValueChanged(sender As Object, e As EventArgs) Handles DTLeaveStart.ValueChanged, DTPLeaveEnd.ValueChanged
        GetDays()
    End Sub

    ''' <summary>
    ''' A chosen employee brings his address and mobile from his file, and his balance.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        CmbEmpName.SelectedValue = CmbEmpNo.SelectedValue & ""
        TxtAddress.Text = Clsmain.GetEnter4None("EmployeesDetails", "AddressA", "EmployeeCode", CmbEmpNo.Text)
        TxtMobile.Text = Clsmain.GetEnter4None("EmployeesDetails", "Mobile", "EmployeeCode", CmbEmpNo.Text)
        GetDays()
    End Sub

    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        CmbEmpNo.SelectedValue = CmbEmpName.SelectedValue & ""
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Slots of code 5. The return date is the day after the end; the total is the balance left once
    ''' the days asked for are taken, for a type that counts against the yearly leave; the order number
    ''' is the one FrmLeaveOrder will give next.
    ''' </summary>
    Sub BTNPRINTED()
        Try
            If Not Validations() Then Exit Sub
            GetDays()
            Dim Rpt As New Reports.ClsReport
            Rpt.SetvaluesForReport1(Application.StartupPath & "\RptLeaveForms.rpt")
            Dim FrmReport As New Reports.FrmMainReport
            Dim Yearly As Boolean = Clsmain.GetEnter4None("LeaveType", "ChLeaveYear", "LeaveTypeID", CmTypeLeave.SelectedValue & "") = "True"
            ObE(0) = CmbEmpNo.Text
            ObE(1) = CmbEmpName.Text
            ObE(2) = DtOrder.Text
            ObE(3) = CmTypeLeave.Text
            ObE(4) = Clsmain.GetEnter4None("ViewManagerDep", "DepartmentNameA", "EmployeeCode", CmbEmpNo.Text)
            ObE(5) = DTLeaveStart.Text
            ObE(6) = DTPLeaveEnd.Text
            ObE(7) = TxtAddress.Text
            ObE(8) = TxtNoLeave.Text
            ObE(9) = TxtMobile.Text
            ObE(10) = TxtNote.Text
            ObE(11) = If(CmbEmpNameC.SelectedIndex > 0, CmbEmpNameC.SelectedValue & "", "")
            ObE(12) = CmbEmpNameC.Text
            ObE(13) = Clsmain.GetEnter4None("ViewManagerDep", "MEmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            ObE(14) = Clsmain.GetEnter4None("ViewManagerDep", "Manager", "EmployeeCode", CmbEmpNo.Text)
            ObE(15) = Format(DateAdd("D", 1, CDate(DTPLeaveEnd.Text)), "yyyy/MM/dd")
            ObE(16) = TxtLeaveNo.Text
            ObE(17) = CmbManager.Text
            ObE(18) = CmbManagerC.Text
            ObE(19) = Math.Round(Val(TxtLeaveNo.Text) - If(Yearly, Val(TxtNoLeave.Text), 0), 2)
            ObE(20) = Clsmain.MaxRecordC2("LeaveOrder", "LeaveOrderNo")
            FrmReport.GetValueOb(5, ObE)
            FrmReport.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Sub BTNBROWSEEMPLOYEE()
        EmpS = "1"
        Dim Frm As New FrmSearchEmployees()
        Frm.ShowDialog()
        CmbEmpNo.SelectedValue = EmployeeCodeR
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F4 AndAlso BtnPrint.Enabled Then BTNPRINTED()
        If keyData = Keys.F10 OrElse keyData = Keys.F12 Then BTNBROWSEEMPLOYEE()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
