' Collects report options for a print request and hands them back through the shared ModBaiscData
' fields instead of a return value. On load, the global TypeFrm decides which type list fills
' CmTypeLeave and which date pickers are shown, and SqlTypefrm and PrintOpID are cleared. BtnPrint
' turns the report choice into PrintOpID and builds SqlTypefrm, a string of " and ..." SQL
' conditions for the selected type and date range, while BtnUndo clears both fields. Either button
' closes the form, so TypeFrm must be set before it opens and the results are read once it has
' closed.
Imports System.Data.SqlClient
Imports Classes

Public Class FrmOptionsPrintSearch
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Sets the caption and fills the type combo for the current TypeFrm, then resets the shared
    ''' output fields so values from an earlier print cannot leak into this one.
    ''' </summary>
    Private Sub FrmOptionsPrintSearch_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim ds As New DataSet
        Dim str As String = ""
        ' The caption adds the result of Clsmain.GetEnter6, called on EmployeesDetails and
        ' EmployeeNameA with BranchID and EmployeeCodeR as the key values. Only the fixed prefix
        ' changes with the language.
        If currentLanguage = "ar-Sa" Then
            Me.Text = "خيارات الطباعه / " & Clsmain.GetEnter6("EmployeesDetails", "EmployeeNameA", "BranchID", ModBaiscData.BranchID, "EmployeeCode", EmployeeCodeR)
        Else
            Me.Text = "Print Option / " & Clsmain.GetEnter6("EmployeesDetails", "EmployeeNameA", "BranchID", BranchID, "EmployeeCode", EmployeeCodeR)
        End If

        Me.CmbTypeReport.SelectedIndex = 0
        ' Each branch selects the ID first and then puts the name column in the current language
        ' ahead of the other, so every query has the same three-column shape whichever language is
        ' active. If TypeFrm matches no branch, str stays empty.
        If TypeFrm = "FrmCon" Then
            If currentLanguage = "ar-Sa" Then
                str = "SELECT ContractTypeID,ContractTypeNameA,ContractTypeNameE FROM ContractType"
            Else
                str = "SELECT ContractTypeID,ContractTypeNameE,ContractTypeNameA FROM ContractType"
            End If
        ElseIf TypeFrm = "FrmPas" Then
            If currentLanguage = "ar-Sa" Then
                str = "SELECT ID,PassportA,PassportE FROM PassportType"
            Else
                str = "SELECT ID,PassportE,PassportA FROM PassportType"
            End If
            ' Passport records use a different pair of pickers. BtnPrint tests these with IsDate
            ' on their text rather than with their Checked state.
            Me.DTFrom.Visible = False
            Me.DTTo.Visible = False
            Me.DTLeaveStart.Visible = True
            Me.DTPLeaveEnd.Visible = True
        ElseIf TypeFrm = "FrmLeav" Then
            If currentLanguage = "ar-Sa" Then
                str = "SELECT LeaveTypeID,LeaveTypeNameAr,LeaveTypeNameEn FROM LeaveType"
            Else
                str = "SELECT LeaveTypeID,LeaveTypeNameEn,LeaveTypeNameAr FROM LeaveType"
            End If

        ElseIf TypeFrm = "FrmOver" Or TypeFrm = "FrmExit" Or TypeFrm = "FrmAbes" Or TypeFrm = "FrmLoan" Or TypeFrm = "FrmTic" Or TypeFrm = "FrmPorSal" Or TypeFrm = "FrmPorJob" Then
            Me.CmTypeLeave.Enabled = False
            If currentLanguage = "ar-Sa" Then
                str = "SELECT LeaveTypeID,LeaveTypeNameAr,LeaveTypeNameEn FROM LeaveType"
            Else
                str = "SELECT LeaveTypeID,LeaveTypeNameEn,LeaveTypeNameAr FROM LeaveType"
            End If
        ElseIf TypeFrm = "FrmBouns" Then
            If currentLanguage = "ar-Sa" Then
                str = "SELECT BonusTypeID,BonusTypeNameA,BonusTypeNameE FROM BonusTypes"
            Else
                str = "SELECT BonusTypeID,BonusTypeNameE,BonusTypeNameA FROM BonusTypes"
            End If
        ElseIf TypeFrm = "FrmDisO" Or TypeFrm = "FrmDisIn" Then
            If currentLanguage = "ar-Sa" Then
                str = "SELECT DeductionTypeID,DeductionTypeNameA,DeductionTypeNameE FROM DeductionType"
            Else
                str = "SELECT DeductionTypeID,DeductionTypeNameE,DeductionTypeNameA FROM DeductionType"
            End If
        ElseIf TypeFrm = "FrmOhda" Then
            If currentLanguage = "ar-Sa" Then
                str = "SELECT OhdaTypeID,OhdaTypeNameA,OhdaTypeNameE FROM TypeOhda"
            Else
                str = "SELECT OhdaTypeID,OhdaTypeNameE,OhdaTypeNameA FROM TypeOhda"
            End If
        End If
        ' Loads the query result into CmTypeLeave. BtnPrint later reads the chosen row's key
        ' through SelectedValue.
        Clsmain.filldataset(Me.CmTypeLeave, ds, str, "1")
        ' Clearing here keeps a cancelled or abandoned form from leaving the filter and report
        ' choice of a previous run in the shared fields.
        ModBaiscData.SqlTypefrm = ""
        ModBaiscData.PrintOpID = ""
    End Sub
    ''' <summary>
    ''' Cancel path: both outputs are left empty, which matches the state right after Load.
    ''' </summary>
    Private Sub BtnUndo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        ModBaiscData.PrintOpID = ""
        ModBaiscData.SqlTypefrm = ""
        Me.Close()
    End Sub
    ''' <summary>
    ''' Turns the form's choices into PrintOpID and a filter fragment in SqlTypefrm, then closes.
    ''' Each fragment begins with " and " so it can be appended after an existing condition.
    ''' </summary>
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        ' The mapping is not in index order: index 0 gives "1", index 1 gives "3" and index 2
        ' gives "2". Any other index leaves PrintOpID as Load cleared it.
        If CmbTypeReport.SelectedIndex = 0 Then
            ModBaiscData.PrintOpID = "1"
        ElseIf CmbTypeReport.SelectedIndex = 1 Then
            ModBaiscData.PrintOpID = "3"
        ElseIf CmbTypeReport.SelectedIndex = 2 Then
            ModBaiscData.PrintOpID = "2"
        End If
        ' Every branch follows the same pattern. A type value of 0 adds no type condition, and a
        ' nonzero value becomes an equality on that screen's column. The date range is added only
        ' when both pickers are checked. Example: type 3 with both dates checked gives " and
        ' ContractType=3 and ContractStart BETWEEN 'from' AND 'to'".
        If ModBaiscData.TypeFrm = "FrmCon" Then
            If CmTypeLeave.SelectedValue = 0 Then
            Else
                ModBaiscData.SqlTypefrm = " and ContractType=" & Me.CmTypeLeave.SelectedValue & ""
            End If
            ' The date condition is appended with &, so it combines with the type condition when
            ' both apply. The picker text goes into the SQL unchanged, so its display format
            ' decides the literal.
            If DTFrom.Checked = True And DTTo.Checked = True Then
                ModBaiscData.SqlTypefrm = ModBaiscData.SqlTypefrm & " and ContractStart  BETWEEN '" & Me.DTFrom.Text & "' AND '" & Me.DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmPas" Then
            If CmTypeLeave.SelectedValue = 0 Then
            Else
                ModBaiscData.SqlTypefrm = " and TypeID=" & Me.CmTypeLeave.SelectedValue & ""
            End If
            ' Here the range depends only on both texts parsing as dates, not on a Checked box.
            If IsDate(DTLeaveStart.Text) = True And IsDate(DTPLeaveEnd.Text) = True Then
                ModBaiscData.SqlTypefrm = ModBaiscData.SqlTypefrm & " and IssuPassportDate  BETWEEN '" & Me.DTLeaveStart.Text & "' AND '" & Me.DTPLeaveEnd.Text & "'"
            End If
        ElseIf TypeFrm = "FrmLeav" Then
            If CmTypeLeave.SelectedValue = 0 Then
            Else
                ModBaiscData.SqlTypefrm = " and LeaveTypeID=" & Me.CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                ModBaiscData.SqlTypefrm = ModBaiscData.SqlTypefrm & " and LeaveOrderDate  BETWEEN '" & Me.DTFrom.Text & "' AND '" & Me.DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmOver" Then
            ' For overtime, the combo value is compared with AccFundID even though the list came
            ' from LeaveType.
            If CmTypeLeave.SelectedValue = 0 Then
            Else
                ModBaiscData.SqlTypefrm = " and AccFundID=" & Me.CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                ModBaiscData.SqlTypefrm = ModBaiscData.SqlTypefrm & " and OverTimeOrderDate  BETWEEN '" & Me.DTFrom.Text & "' AND '" & Me.DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmAbes" Then
            If CmTypeLeave.SelectedValue = 0 Then
            Else
                ModBaiscData.SqlTypefrm = " and TypeID=" & Me.CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                ModBaiscData.SqlTypefrm = ModBaiscData.SqlTypefrm & " and AbsenceOrderStartDate  BETWEEN '" & Me.DTFrom.Text & "' AND '" & Me.DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmExit" Then
            If CmTypeLeave.SelectedValue = 0 Then
            Else
                ModBaiscData.SqlTypefrm = " and PermissionType=" & Me.CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                ModBaiscData.SqlTypefrm = ModBaiscData.SqlTypefrm & " and PermissionOrderDate  BETWEEN '" & Me.DTFrom.Text & "' AND '" & Me.DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmLoan" Then
            ' As with overtime, loans filter on AccFundID using the value from the locked
            ' LeaveType combo.
            If CmTypeLeave.SelectedValue = 0 Then
            Else
                ModBaiscData.SqlTypefrm = " and AccFundID=" & Me.CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                ModBaiscData.SqlTypefrm = ModBaiscData.SqlTypefrm & " and LoanOrderDate  BETWEEN '" & Me.DTFrom.Text & "' AND '" & Me.DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmBouns" Then
            If CmTypeLeave.SelectedValue = 0 Then
            Else
                ModBaiscData.SqlTypefrm = " and BonusTypeID=" & Me.CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                ModBaiscData.SqlTypefrm = ModBaiscData.SqlTypefrm & " and BonusOrderDate  BETWEEN '" & Me.DTFrom.Text & "' AND '" & Me.DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmDisO" Then
            If CmTypeLeave.SelectedValue = 0 Then
            Else
                ModBaiscData.SqlTypefrm = " and DeductionType=" & Me.CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                ModBaiscData.SqlTypefrm = ModBaiscData.SqlTypefrm & " and DeductionOrderDate  BETWEEN '" & Me.DTFrom.Text & "' AND '" & Me.DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmDisIn" Then
            If CmTypeLeave.SelectedValue = 0 Then
            Else
                ModBaiscData.SqlTypefrm = " and DeductionType=" & Me.CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                ModBaiscData.SqlTypefrm = ModBaiscData.SqlTypefrm & " and DisOrderDate  BETWEEN '" & Me.DTFrom.Text & "' AND '" & Me.DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmOhda" Then
            If CmTypeLeave.SelectedValue = 0 Then
            Else
                ModBaiscData.SqlTypefrm = " and TypeOhdaID=" & Me.CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                ModBaiscData.SqlTypefrm = ModBaiscData.SqlTypefrm & " and OhdaOrderDate  BETWEEN '" & Me.DTFrom.Text & "' AND '" & Me.DTTo.Text & "'"
            End If

        ElseIf TypeFrm = "FrmTic" Then
            ' Tickets and both order types compare the combo value with an order number column,
            ' not a type ID.
            If CmTypeLeave.SelectedValue = 0 Then
            Else
                ModBaiscData.SqlTypefrm = " and TicOrderNo=" & Me.CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                ModBaiscData.SqlTypefrm = ModBaiscData.SqlTypefrm & " and TicOrderDate  BETWEEN '" & Me.DTFrom.Text & "' AND '" & Me.DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmPorSal" Then
            If CmTypeLeave.SelectedValue = 0 Then
            Else
                ModBaiscData.SqlTypefrm = " and OrderNo=" & Me.CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                ModBaiscData.SqlTypefrm = ModBaiscData.SqlTypefrm & " and OrderDate  BETWEEN '" & Me.DTFrom.Text & "' AND '" & Me.DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmPorJob" Then
            If CmTypeLeave.SelectedValue = 0 Then
            Else
                ModBaiscData.SqlTypefrm = " and OrderNo=" & Me.CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                ModBaiscData.SqlTypefrm = ModBaiscData.SqlTypefrm & " and OrderDate  BETWEEN '" & Me.DTFrom.Text & "' AND '" & Me.DTTo.Text & "'"
            End If
        End If
        ' Closing hands control back to the opener, which reads PrintOpID and SqlTypefrm from
        ' ModBaiscData.
        Me.Close()
    End Sub

    Private Sub RBPrintOnly_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Pressing Enter moves focus to the next control by sending a Tab. The key is still passed to
    ''' the base handling, so any default Enter behaviour also runs.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
