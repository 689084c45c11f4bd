' Lets a user create, edit, delete, view and print leave orders for one employee at a time, stored
' in the LeaveOrder table and listed from ViewLeave. The form switches between a browse mode
' (BTNENABLEDTRUE) and an editing mode (BtnEnableFalse), and the field X tells the shared save
' path whether to insert or update once Validations passes. Choosing an employee reloads the grid
' through LoadLeave, and clicking a grid row fills the inputs through ShowConData. While editing,
' changes to the dates, day count, payment type and payment month recompute the day counts and the
' payment amount. Module-level values such as EmployeeCodeR, LeaveID, PrintOpID and TypeFrm carry
' data to and from the other forms this one opens.
Imports System.Data.SqlClient
Imports Classes
Imports FilesManager
Imports Reports
Public Class FrmLeaveOrder
    ''' <summary>
    ''' Save-mode flag. False makes the next save insert and True makes it update. BTNADDRECORD sets
    ''' it to False and BTNUPDATERECORD sets it to True, and it starts as True.
    ''' </summary>
    Dim X As Boolean = True
    Dim Clsmain As New ClsClasses
    Dim PermData As New ClsPermissions
    ''' <summary>
    ''' Each of the four buttons is enabled only when its own code passes the check against
    ''' PermissionString. It runs after BTNENABLEDTRUE has set these buttons to True, so it can only
    ''' turn them off, never on.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim PermData As New ClsPermissions
        BtnNew.Enabled = PermData.HasPermission(PermissionString, 219)
        BtnEdit.Enabled = PermData.HasPermission(PermissionString, 221)
        BtnDelete.Enabled = PermData.HasPermission(PermissionString, 220)
        BtnPrint.Enabled = PermData.HasPermission(PermissionString, 223)
    End Sub
    ''' <summary>
    ''' Blanks TextBox and ComboBox text at two levels only: controls placed directly on the form
    ''' and their direct children. Controls nested deeper keep their text. Check boxes and date
    ''' pickers are left untouched.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each c As Object In MyBase.Controls
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then
                c.Text = ""
            End If
            ' The outer variable is typed Object, so c.Controls is resolved late. This still works
            ' because every item in a Controls collection is a Control.
            For Each c1 As Control In c.Controls
                If TypeOf c1 Is TextBox Or TypeOf c1 Is ComboBox Then c1.Text = ""
            Next
        Next
    End Sub
    ''' <summary>
    ''' Walks depth first through every level of nesting, unlike CLEARDATA, so inputs inside nested
    ''' panels are disabled too.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctl As Control In root.Controls
            EnableFalseTextBox(ctl)
            If TypeOf ctl Is TextBox Then CType(ctl, TextBox).Enabled = False
            If TypeOf ctl Is ComboBox Then CType(ctl, ComboBox).Enabled = False
            If TypeOf ctl Is DateTimePicker Then CType(ctl, DateTimePicker).Enabled = False
        Next
    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox. It enables every TextBox, ComboBox and DateTimePicker at any
    ''' depth.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctl As Control In root.Controls
            EnableTrueTextBox(ctl)
            If TypeOf ctl Is TextBox Then CType(ctl, TextBox).Enabled = True
            If TypeOf ctl Is ComboBox Then CType(ctl, ComboBox).Enabled = True
            If TypeOf ctl Is DateTimePicker Then CType(ctl, DateTimePicker).Enabled = True
        Next
    End Sub
    ''' <summary>
    ''' Browse mode: record inputs are locked and the record-level buttons are offered. Undo and
    ''' Save are off because there is no pending edit.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnNew.Enabled = True
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True
        ' This also disables the employee combos, which is why they and the browse button are
        ' switched back on after the permission pass.
        EnableFalseTextBox(Me)
        ' Must follow the blanket True assignments above so permissions have the last word on New,
        ' Edit, Delete and Print.
        SetThisFormPermissions()
        BtnPrintWork.Enabled = True
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        BtnBrowse.Enabled = True
        ' EnableFalseTextBox does not touch panels, so this re-syncs Panel5 with the payment check
        ' box for the mode just entered.
        ChPaymentLeave()
    End Sub
    ''' <summary>
    ''' Editing mode: inputs open, record-level buttons closed. The employee selectors are locked so
    ''' the record being saved stays tied to the employee chosen before editing began.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnNew.Enabled = False
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        BtnPrint.Enabled = False
        ' This enables the employee combos along with every other input, so they are disabled
        ' again a few lines below.
        EnableTrueTextBox(Me)
        BtnPrintWork.Enabled = False
        CmbEmpNo.Enabled = False
        CmbEmpName.Enabled = False
        BtnBrowse.Enabled = False
        ChPaymentLeave()
    End Sub
    ''' <summary>
    ''' Nothing is written unless every check passes. A failed check leaves the form in editing mode
    ''' with focus on the offending control.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            If X = False Then
                SAVERECORD()
            ElseIf X = True Then
                UPDATERECORD()
            End If
        End If
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which focuses a control and
    ''' returns False. The leave-type and payment-type checks fail without a message. If every check
    ''' passes, the result is True.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Validations = False
            Exit Function
        End If
        If CmbEmpName.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            Validations = False
            Exit Function
        End If
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtOrderNo.Focus()
            Validations = False
            Exit Function
        End If
        ' BTNADDRECORD sets the leave type to 0, so a new order cannot be saved until a real type
        ' is picked.
        If CmTypeLeave.SelectedValue = 0 Then
            CmTypeLeave.Focus()
            Validations = False
            Exit Function
        End If

        ' Start and end are compared as the pickers' display strings, character by character, not
        ' as DateTime values.
        If Me.DTLeaveStart.Text > Me.DTPLeaveEnd.Text Then
            MessageBox.Show(Clsmain.GetMsg("Dateleave"), Clsmain.GetMsg("HeaderRepN"))
            Me.DTPLeaveEnd.Focus()
            Validations = False
            Exit Function
        End If
        ' Only when the return flag is on must the return date be strictly later than the leave
        ' end. Equal dates are rejected.
        If ChRe.Checked = True Then
            If Me.DTPLeaveEnd.Text >= Me.DtRetLeave.Text Then
                MessageBox.Show(Clsmain.GetMsg("DateBack"), Clsmain.GetMsg("HeaderRepN"))
                Me.DTPLeaveEnd.Focus()
                Validations = False
                Exit Function
            End If
        End If
        ' A lookup result of 1 from GetLeaveWeek rejects the date. The return date is tested
        ' first, then the start, then the end.
        If Clsmain.GetLeaveWeek(DtRetLeave.Text) = 1 Then
            MessageBox.Show(Clsmain.GetMsg("WorkLeave"), Clsmain.GetMsg("HeaderRepN"))
            Me.DtRetLeave.Focus()
            Validations = False
            Exit Function
        End If
        If Clsmain.GetLeaveWeek(DTLeaveStart.Text) = 1 Then
            MessageBox.Show(Clsmain.GetMsg("WorkLeaveSt"), Clsmain.GetMsg("HeaderRepN"))
            Me.DTLeaveStart.Focus()
            Validations = False
            Exit Function
        End If

        If Clsmain.GetLeaveWeek(DTPLeaveEnd.Text) = 1 Then
            MessageBox.Show(Clsmain.GetMsg("WorkLeaveEn"), Clsmain.GetMsg("HeaderRepN"))
            Me.DTLeaveStart.Focus()
            Validations = False
            Exit Function
        End If
        ' The same rejection rule is applied with GetLeaveYear, this time in the order start, end,
        ' return.
        If Clsmain.GetLeaveYear(DTLeaveStart.Text) = 1 Then
            MessageBox.Show(Clsmain.GetMsg("WorkLeaveSt"), Clsmain.GetMsg("HeaderRepN"))
            Me.DTLeaveStart.Focus()
            Validations = False
            Exit Function
        End If

        If Clsmain.GetLeaveYear(DTPLeaveEnd.Text) = 1 Then
            MessageBox.Show(Clsmain.GetMsg("WorkLeaveEn"), Clsmain.GetMsg("HeaderRepN"))
            Me.DTLeaveStart.Focus()
            Validations = False
            Exit Function
        End If
        If Clsmain.GetLeaveYear(DtRetLeave.Text) = 1 Then
            MessageBox.Show(Clsmain.GetMsg("WorkLeave"), Clsmain.GetMsg("HeaderRepN"))
            Me.DtRetLeave.Focus()
            Validations = False
            Exit Function
        End If
        ' With payment for the leave turned on, the first payment-type entry (index 0) is not
        ' accepted.
        If ChAltLeave.Checked = True Then
            If CmbTypePayment.SelectedIndex = 0 Then
                CmbTypePayment.Focus()
                Validations = False
                Exit Function
            End If
        End If
        ' The balance check applies only when ChkLeave is ticked and the chosen type's ChLeaveYear
        ' lookup is true. For example, a balance of 10 against 12 requested days prompts the user,
        ' while 12 against 12 passes silently. Answering Yes lets the save go on.
        If ChkLeave.Checked = True Then
            If Clsmain.GetEnter4("LeaveType", "ChLeaveYear", "LeaveTypeID", CmTypeLeave.SelectedValue) = True Then
                ' This local X shadows the form's X field for this block only, so the
                ' insert/update flag read later by BTNSAVEANDUPDATERECORD is unaffected.
                Dim X As String = Clsmain.GetLeaveNo(CmbEmpNo.Text, Me.DTLeaveStart.Text, "2")
                If Val(X) < Val(TxtNoLeave.Text) Then
                    Dim Bn As String
                    Bn = MessageBox.Show(Clsmain.GetMsg("LeaveNo") & " = " & X & vbNewLine & Clsmain.GetMsg("LeaveNoE") & " = " & Val(TxtNoLeave.Text) & vbNewLine & Clsmain.GetMsg("ConN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    If Bn = vbYes Then
                    Else
                        Me.DTPLeaveEnd.Focus()
                        Validations = False
                        Exit Function
                    End If
                End If
            End If
        End If
        ' The payroll date is built as the payment-month text, a slash, and the day value from
        ' GetAnyDays. If any PayRoll row already exists for this employee on that date, the order
        ' is refused.
        If ChAltLeave.Checked = True Then
            Dim NoD As String
            NoD = Clsmain.GetAnyDays(DtTypePayment.Text)
            If Clsmain.MaxAccount("Select count(*) from PayRoll where EmployeeCode='" & CmbEmpNo.Text.Replace("'", "''") & "' and PayRollDate='" & DtTypePayment.Text & "/" & NoD & "'") > 0 Then
                MessageBox.Show(Clsmain.GetMsg("DonePay"), Clsmain.GetMsg("HeaderRepN"))
                Me.DtTypePayment.Focus()
                Validations = False
                Exit Function
            End If
        Else

        End If
    End Function
    ''' <summary>
    ''' The connection is opened before the Try block, so a failure to connect is not caught here.
    ''' Parameters are added in a fixed order and then filled by position, so the Add order and the
    ''' index assignments below must stay aligned.
    ''' </summary>
    Public Sub SAVERECORD()
        Dim conn As New SqlConnection
            conn.ConnectionString = SqlConstring
            conn.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
        Try
            ' Column order in the insert list does not matter because values bind by parameter
            ' name. Only the Parameters collection order matters for the index assignments.
            cmd.CommandText = "Insert into LeaveOrder (LeaveOrderNo,EmployeeCode,LeaveOrderDate,TypeLeaveID,LeaveStart,LeaveEnd,LAddress,Mobile,Note,LeaveDone,CountDayLeave,RetLeaveDone,ReDate,ChPayment,TypePaymentID,Amount,DateAddPayment,CountDayLeaveWork) Values (@LeaveOrderNo,@EmployeeCode,@LeaveOrderDate,@TypeLeaveID,@LeaveStart," & vbTab & "@LeaveEnd,@LAddress,@Mobile,@Note,@LeaveDone,@CountDayLeave,@RetLeaveDone,@ReDate,@ChPayment,@TypePaymentID,@Amount,@DateAddPayment,@CountDayLeaveWork)"
            cmd.Parameters.Add("@LeaveOrderNo", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LeaveOrderDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TypeLeaveID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LeaveStart", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LeaveEnd", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LAddress", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Note", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LeaveDone", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CountDayLeave", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@RetLeaveDone", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ReDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ChPayment", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TypePaymentID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Amount", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DateAddPayment", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CountDayLeaveWork", SqlDbType.Float).Direction = ParameterDirection.Input

            ' Control text is handed to the typed parameters as is, and SqlClient converts it to
            ' the declared type when the command runs.
            cmd.Parameters(0).Value = Me.TxtOrderNo.Text
            cmd.Parameters(1).Value = Me.CmbEmpNo.Text
            cmd.Parameters(2).Value = Me.DtOrder.Text
            cmd.Parameters(3).Value = Me.CmTypeLeave.SelectedValue
            cmd.Parameters(4).Value = Me.DTLeaveStart.Text
            cmd.Parameters(5).Value = Me.DTPLeaveEnd.Text
            cmd.Parameters(6).Value = Me.TxtAddress.Text
            cmd.Parameters(7).Value = Me.TxtMobile.Text
            cmd.Parameters(8).Value = Me.TxtNote.Text
            cmd.Parameters(9).Value = Me.ChkLeave.Checked
            cmd.Parameters(10).Value = Val(TxtNoLeave.Text)
            cmd.Parameters(11).Value = Me.ChRe.Checked
            cmd.Parameters(12).Value = Me.DtRetLeave.Text
            cmd.Parameters(13).Value = Me.ChAltLeave.Checked
            ' Stores the payment combo's position rather than a looked-up value. ShowConData puts
            ' it back into SelectedIndex, so reordering the combo's items changes the meaning of
            ' stored rows.
            cmd.Parameters(14).Value = CmbTypePayment.SelectedIndex
            cmd.Parameters(15).Value = Val(TxtAmount.Text)
            ' Only a month is picked, so "/01" is appended to store the first day of that month.
            cmd.Parameters(16).Value = Me.DtTypePayment.Text & "/01"
            cmd.Parameters(17).Value = Val(TxtLeaveNotWork.Text)

            Dim r As Integer = cmd.ExecuteNonQuery

            ' Only a positive row count returns the form to browse mode and reloads the grid. An
            ' insert that affects no row shows no message and leaves the form in editing state.
            If r > 0 Then
                Me.TxtOrderNo.ReadOnly = True
                BTNENABLEDTRUE()
                LoadLeave()
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        conn.Close()
    End Sub
    ''' <summary>
    ''' Sends the same eighteen parameters as SAVERECORD. LeaveOrderNo is used only in the WHERE
    ''' clause, so an order number itself is never changed. A row count of zero changes nothing on
    ''' screen.
    ''' </summary>
    Public Sub UPDATERECORD()
        Dim conn As New SqlConnection
        conn.ConnectionString = SqlConstring
        conn.Open()
                Dim cmd As New SqlCommand
        cmd.Connection = conn
        cmd.CommandType = CommandType.Text
        Try
            cmd.CommandText = "UPDATE dbo.LeaveOrder SET " & "   EmployeeCode=@EmployeeCode, LeaveOrderDate=@LeaveOrderDate,TypeLeaveID=@TypeLeaveID,LeaveEnd=@LeaveEnd,LAddress=@LAddress,Note=@Note,LeaveDone=@LeaveDone,CountDayLeave=@CountDayLeave,LeaveStart=@LeaveStart,RetLeaveDone=@RetLeaveDone,ReDate=@ReDate,Mobile=@Mobile,ChPayment=@ChPayment,TypePaymentID=@TypePaymentID,Amount=@Amount,DateAddPayment=@DateAddPayment,CountDayLeaveWork=@CountDayLeaveWork where " & " LeaveOrderNo=@LeaveOrderNo"
            cmd.Parameters.Add("@LeaveOrderNo", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LeaveOrderDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TypeLeaveID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LeaveStart", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LeaveEnd", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LAddress", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Note", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LeaveDone", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CountDayLeave", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@RetLeaveDone", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ReDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ChPayment", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TypePaymentID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Amount", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DateAddPayment", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CountDayLeaveWork", SqlDbType.Float).Direction = ParameterDirection.Input

            cmd.Parameters(0).Value = Me.TxtOrderNo.Text
            cmd.Parameters(1).Value = Me.CmbEmpNo.Text
            cmd.Parameters(2).Value = Me.DtOrder.Text
            cmd.Parameters(3).Value = Me.CmTypeLeave.SelectedValue
            cmd.Parameters(4).Value = Me.DTLeaveStart.Text
            cmd.Parameters(5).Value = Me.DTPLeaveEnd.Text
            cmd.Parameters(6).Value = Me.TxtAddress.Text
            cmd.Parameters(7).Value = Me.TxtMobile.Text
            cmd.Parameters(8).Value = Me.TxtNote.Text
            cmd.Parameters(9).Value = Me.ChkLeave.Checked
            cmd.Parameters(10).Value = Val(TxtNoLeave.Text)
            cmd.Parameters(11).Value = Me.ChRe.Checked
            cmd.Parameters(12).Value = Me.DtRetLeave.Text
            cmd.Parameters(13).Value = Me.ChAltLeave.Checked
            cmd.Parameters(14).Value = Me.CmbTypePayment.SelectedIndex
            cmd.Parameters(15).Value = Val(TxtAmount.Text)
            cmd.Parameters(16).Value = Me.DtTypePayment.Text & "/01"
            cmd.Parameters(17).Value = Val(TxtLeaveNotWork.Text)

            Dim r As Integer = cmd.ExecuteNonQuery
            If r > 0 Then
                ' LoadLeave ends by calling CLEARDATA, so after a successful update the inputs are
                ' blank until a grid row is clicked.
                LoadLeave()
                Me.TxtOrderNo.ReadOnly = True
                BTNENABLEDTRUE()
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        conn.Close()
    End Sub
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Editing requires a displayed order number. The current field values become the starting
    ''' point of the edit.
    ''' </summary>
    Sub BTNUPDATERECORD()
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        X = True
        BtnEnableFalse()
    End Sub
    Private Sub BtnUndo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Leaves editing mode without reloading the record, so any edited values stay on screen until
    ''' a grid row is clicked or the employee changes.
    ''' </summary>
    Sub BTNUNDORECORD()

        BTNENABLEDTRUE()
        Me.TxtOrderNo.ReadOnly = True
    End Sub
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' Each shortcut acts only when its matching control is enabled, so the keys follow the same
    ''' mode and permission state as the buttons. Escape, and a shortcut whose control is disabled,
    ''' stop here; every other key then goes on to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else
                ' Exit Function returns False by default, so the key is reported as unprocessed
                ' and does not reach the base class.
                Exit Function
            End If
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F7 Then
            If BtnDetails.Enabled = True Then
                BTNFINDRECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F10 Then
            If BtnBrowse.Enabled = True Then
                BTNBROWSEEMPLOYEE()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            Else
                Exit Function
            End If
        End If
        ' F12 is gated on CmbEmpNo rather than BtnBrowse, but the two mode methods switch both
        ' together, so F10 and F12 behave alike.
        If keyData = Keys.F12 Then
            If CmbEmpNo.Enabled = True Then
                BTNBROWSEEMPLOYEE()
            Else
                Exit Function
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Needs a displayed order number and a Yes answer. A delete that removes a row reloads the
    ''' grid, which also clears the inputs. Any database error shows a fixed not-deleted message
    ''' instead of the error text.
    ''' </summary>
    Sub DELETEDRECORD()
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Dim h As String
        ' Button2 is the default, so pressing Enter on the prompt answers No.
        h = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If h = vbYes Then
            Dim conn As New SqlConnection
            conn.ConnectionString = SqlConstring
            conn.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            Try
                cmd.CommandText = "Delete from dbo.LeaveOrder  " & " where " & " LeaveOrderNo =@LeaveOrderNo"
                cmd.Parameters.AddWithValue("@LeaveOrderNo", TxtOrderNo.Text)
                Dim r As Integer = cmd.ExecuteNonQuery()
                If r > 0 Then
                    LoadLeave()
                End If
            Catch ex As Exception
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            cmd.Dispose()
            conn.Close()
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Fills the inputs from the first row matching the order number. If no row matches, the fields
    ''' are left as they are. The employee combos are not set here, so callers set CmbEmpNo
    ''' themselves. Any exception closes the reader and connection and is swallowed, which can leave
    ''' the fields partly filled.
    ''' </summary>
    Function ShowConData(ByVal ConNo As String)
        Dim conn As New SqlConnection
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            conn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = conn
            conn.Open()
            cmd.CommandText = "Select * from dbo.LeaveOrder where " & " LeaveOrderNo =@LeaveOrderNo"
            cmd.Parameters.AddWithValue("@LeaveOrderNo", ConNo)
            dr = cmd.ExecuteReader
            If dr.Read Then
                TxtOrderNo.Text = dr.Item("LeaveOrderNo").ToString
                DtOrder.Text = dr.Item("LeaveOrderDate").ToString
                CmTypeLeave.SelectedValue = dr.Item("TypeLeaveID").ToString
                DTLeaveStart.Text = dr.Item("LeaveStart").ToString
                DTPLeaveEnd.Text = dr.Item("LeaveEnd").ToString
                TxtAddress.Text = dr.Item("LAddress").ToString
                TxtMobile.Text = dr.Item("Mobile").ToString
                TxtNote.Text = dr.Item("Note").ToString
                ' The bit column arrives as the text "True" or "False" and is converted back to
                ' Boolean.
                ChkLeave.Checked = CType(dr.Item("LeaveDone").ToString, Boolean)
                ChRe.Checked = CType(dr.Item("RetLeaveDone").ToString, Boolean)
                DtRetLeave.Text = dr.Item("ReDate").ToString
                TxtNoLeave.Text = dr.Item("CountDayLeave").ToString
                ' Val turns an empty or null amount into 0 instead of failing.
                TxtAmount.Text = Val(dr.Item("Amount").ToString)
                DtTypePayment.Text = dr.Item("DateAddPayment").ToString
                ' Restores the stored combo position written by SAVERECORD or UPDATERECORD. A null
                ' value becomes index 0.
                CmbTypePayment.SelectedIndex = Val(dr.Item("TypePaymentID").ToString)
                ' ChPayment is null-checked before conversion, so a row with no payment flag shows
                ' the box unchecked.
                If IsDBNull(dr.Item("ChPayment")) Then
                    ChAltLeave.Checked = False
                Else
                    ChAltLeave.Checked = CType(dr.Item("ChPayment").ToString, Boolean)
                End If
                TxtLeaveNotWork.Text = Val(dr.Item("CountDayLeaveWork").ToString)
            End If
            dr.Close()
            conn.Close()
        Catch ex As Exception
            If dr IsNot Nothing Then dr.Close()
            conn.Close()
        End Try
    End Function
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Prints the work-return report for the displayed order. The leave balance is taken as of the
    ''' return date when the return flag is on, otherwise as of the leave end. Every error,
    ''' including a non-numeric order number failing CInt, is swallowed without output.
    ''' </summary>
    Function BTNPRINTED1()
        Try
            Dim Back As String = ""
            If TxtOrderNo.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
                Exit Function
            End If
            If ChRe.Checked Then
                Back = Clsmain.GetLeaveNo(CmbEmpNo.Text, DtRetLeave.Text, "2")
            Else
                Back = Clsmain.GetLeaveNo(CmbEmpNo.Text, DTPLeaveEnd.Text, "2")
            End If
            Dim sql As String = ""
            Dim Ds As New DSReport
            ' The balance text is placed into the select list as it stands, so it appears as a
            ' constant LeaveDue column on every row of the report.
            sql = "Select ViewLeave.*," & Back & " as LeaveDue from ViewLeave where EmployeeCode='" & CmbEmpNo.Text.Replace("'", "''") & "'" & " and LeaveOrderNo=" & CInt(TxtOrderNo.Text).ToString(Globalization.CultureInfo.InvariantCulture) & ""
            Dim ReportName As String = ""
            ' Both language branches load the same report file. Any other language value leaves
            ' ReportName empty.
            If currentLanguage = "ar-Sa" Then
                ReportName = Application.StartupPath & "\RbtLeaveOrderWork.rpt"
            ElseIf currentLanguage = "en-Us" Then
                ReportName = Application.StartupPath & "\RbtLeaveOrderWork.rpt"
            End If
            Dim ObjRpt As New ClsReport
            ObjRpt.SetvaluesForReport(sql, Ds, ReportName, "ViewLeave")
            Dim Frm As New FrmMainReport
            Frm.Show()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' TypeFrm is set only while the options dialog is open, and the dialog's choice comes back in
    ''' PrintOpID. An empty PrintOpID means nothing is printed. Option 1 selects this order, 2 all
    ''' orders and 3 all of this employee's orders, each followed by SqlTypefrm. Any other value
    ''' leaves sql empty.
    ''' </summary>
    Function BTNPRINTED()
        Try


            EmployeeCodeR = CmbEmpNo.Text
            TypeFrm = "FrmLeav"
            Dim Frm As New FrmOptionsPrintSearch
            Frm.ShowDialog()
            TypeFrm = ""
            Dim sql As String = ""
            Dim Ds As New DSReport
            If PrintOpID = "" Then
                Exit Function
            End If
            If PrintOpID = "1" Then
                ' With option 1 and no order displayed, CInt throws, and the Catch below ends the
                ' print silently.
                sql = "Select * from ViewLeave where EmployeeCode='" & CmbEmpNo.Text.Replace("'", "''") & "'" & " and LeaveOrderNo=" & CInt(TxtOrderNo.Text).ToString(Globalization.CultureInfo.InvariantCulture) & "" & SqlTypefrm
            ElseIf PrintOpID = "2" Then
                sql = "Select * from ViewLeave where LeaveOrderNo<>0" & SqlTypefrm
            ElseIf PrintOpID = "3" Then
                sql = "Select * from ViewLeave where EmployeeCode='" & CmbEmpNo.Text.Replace("'", "''") & "'" & SqlTypefrm
            End If

            Dim ReportName As String = ""
            If currentLanguage = "ar-Sa" Then
                ReportName = Application.StartupPath & "\RbtLeaveOrder.rpt"
            ElseIf currentLanguage = "en-Us" Then
                ReportName = Application.StartupPath & "\RbtLeaveOrder.rpt"
            End If
            Dim ObjRpt As New ClsReport
            ObjRpt.SetvaluesForReport(sql, Ds, ReportName, "ViewLeave")
            Dim FrmR As New FrmMainReport
            FrmR.Show()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Lets through Enter (13), the NUL character (0), Backspace (8) and digits, and blocks every
    ''' other character. TxtOrderNo is also wired to the handler below, which applies the same
    ''' filter.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMobile.KeyPress, TxtOrderNo.KeyPress
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Rebinds the grid to the selected employee's orders. The name column is aliased to
    ''' LeaveTypeNameAr in both languages so the grid always sees one column name. The inputs are
    ''' cleared last, so any reload leaves no record displayed.
    ''' </summary>
    Private Sub LoadLeave()
        Dim ln As String = ""
        If currentLanguage = "ar-Sa" Then
            ln = "LeaveTypeNameAr"
        Else
            ln = "LeaveTypeNameEn"
        End If
        ' The adapter and builder are kept in form fields and recreated on every call.
        Ad = New SqlDataAdapter("Select LeaveOrderNo," & ln & " as LeaveTypeNameAr,LeaveStart,LeaveEnd,Mobile,CountDayLeave,CountDayLeaveWork,LeaveDone from ViewLeave where EmployeeCode =@EmployeeCode", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        cmd = New SqlCommandBuilder(Ad)
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
        CLEARDATA()
    End Sub
    ''' <summary>
    ''' The single DataTable bound to the grid. It is cleared before each fill so rows from the
    ''' previous employee do not remain.
    ''' </summary>
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Combos are filled before the employee text is set, and the change handler is then called
    ''' directly so the name and grid match the code passed in EmployeeCodeR. PermissionString must
    ''' be loaded before BTNENABLEDTRUE, because the permission pass reads it.
    ''' </summary>
    Private Sub FrmLeaveOrder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillComboBoxes()
        CmTypeLeave.SelectedIndex = 0
        CmbEmpNo.Text = EmployeeCodeR
        CmbEmpNo_SelectedIndexChanged(sender, e)

        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        ' A TypeCalendarNo setting of "0" shows the payment month as year first, and any other
        ' value shows it month first.
        If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
            DtTypePayment.CustomFormat = "yyyy/MM"
        Else
            DtTypePayment.CustomFormat = "MM/yyyy"
        End If
        ' LeaveID opens one specific order on entry. It is cleared afterwards so it is not reused
        ' the next time the form opens.
        If LeaveID <> "" Then
            CmbEmpNo.Text = Clsmain.GetEnter4("LeaveOrder", "EmployeeCode", "LeaveOrderNo", LeaveID)
            ShowConData(LeaveID)
            LeaveID = ""
        End If

        ' Called last so the archive lock overrides the button states set above.
        ArchiveFiles()
    End Sub
    ''' <summary>
    ''' When FYear is set, every button that leads to a change is disabled, while printing and
    ''' browsing stay available. The shortcut keys test these same buttons, so they are blocked as
    ''' well.
    ''' </summary>
    Sub ArchiveFiles()
        If FYear Then
            Me.BtnUndo.Enabled = False
            Me.BtnSave.Enabled = False
            Me.BtnNew.Enabled = False
            Me.BtnEdit.Enabled = False
            Me.BtnDelete.Enabled = False
        End If
    End Sub
    Sub FillComboBoxes()
        Dim ds As New DataSet
        Dim sql As String
        ' The column order is swapped so the name in the current language comes right after the
        ' id.
        If currentLanguage = "ar-Sa" Then
            sql = "SELECT LeaveTypeID,LeaveTypeNameAr,LeaveTypeNameEn FROM LeaveType"
        Else
            sql = "SELECT LeaveTypeID,LeaveTypeNameEn,LeaveTypeNameAr FROM LeaveType"
        End If

        Clsmain.filldataset(CmTypeLeave, ds, sql, "2")

        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, Me.CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, Me.CmbEmpName)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, Me.CmbEmpName)
        End If

    End Sub
    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' X is set to False first so the later save inserts. The mode switch comes before the date
    ''' assignments because the date handlers recompute only while Save is enabled. With start and
    ''' end both today, TxtNoLeave becomes 1 minus the GetLeaveWeek result for today.
    ''' </summary>
    Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        ' The proposed order number comes from MaxRecordC2 on LeaveOrderNo. The user can still
        ' type over it, because the order-number box accepts digits.
        Me.TxtOrderNo.Text = Clsmain.MaxRecordC2("LeaveOrder", "LeaveOrderNo")
        CmTypeLeave.SelectedValue = 0
        Me.ChRe.Checked = False
        Me.ChkLeave.Checked = False
        Me.DTLeaveStart.Text = Format(Now(), "yyyy/MM/dd")
        Me.DtOrder.Text = Format(Now(), "yyyy/MM/dd")
        Me.DTPLeaveEnd.Text = Format(Now(), "yyyy/MM/dd")
        Me.DtTypePayment.Text = Format(Now(), "yyyy/MM")
        Panel5.Enabled = False
        Me.ChAltLeave.Checked = False
        Me.CmbTypePayment.SelectedIndex = 0
        CmTypeLeave.Focus()
    End Sub

    ''' <summary>
    ''' Enter moves focus along a fixed chain: employee, leave type, day count, start, end, address,
    ''' mobile, note, leave-done box, return box, then return date or payment or Save. On Error
    ''' Resume Next keeps a failed focus change from surfacing.
    ''' </summary>
    Private Sub CmbEmpNo_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbEmpNo.KeyUp, CmbEmpName.KeyUp, BtnBrowse.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmTypeLeave.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Looks up the name column for the current language using the typed code, then reloads the
    ''' grid. Any error is ignored, so an unknown code leaves the name as returned or unchanged.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            If currentLanguage = "ar-Sa" Then
                Me.CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", Me.CmbEmpNo.Text)
            Else
                Me.CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", Me.CmbEmpNo.Text)
            End If
            LoadLeave()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reverse lookup from the chosen name to the code, followed by a grid reload. It runs only on
    ''' a user-committed choice, not when code sets the name text.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If currentLanguage = "ar-Sa" Then
                Me.CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", Me.CmbEmpName.Text)
            Else
                Me.CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", Me.CmbEmpName.Text)
            End If
            LoadLeave()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub TxtContNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOrderNo.KeyPress, TxtNoLeave.KeyPress, TxtLeaveNotWork.KeyPress
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking any cell loads that row's order, even in editing mode, where it overwrites the
    ''' fields being edited. A click with no current row is ignored by the empty Catch.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ShowConData(Me.DataGridView1.CurrentRow.Cells("LeaveOrderNo").Value)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ChRe_CheckedChanged(sender As Object, e As EventArgs) Handles ChRe.CheckedChanged

    End Sub

    ''' <summary>
    ''' Panel2 is visible only while the leave-done box is ticked.
    ''' </summary>
    Private Sub ChkLeave_CheckedChanged(sender As Object, e As EventArgs) Handles ChkLeave.CheckedChanged
        Try
            If ChkLeave.Checked Then
                Panel2.Visible = True
            Else
                Panel2.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Passes the current employee code to FrmLeaveNo through EmployeeCodeR before opening it
    ''' modally.
    ''' </summary>
    Sub BTNFINDRECORD()
        EmployeeCodeR = CmbEmpNo.Text
        EmployeeCodeR = CmbEmpNo.Text
        Dim Frm As New FrmLeaveNo
        Frm.ShowDialog()

    End Sub

    Private Sub BtnDetails_Click(sender As Object, e As EventArgs) Handles BtnDetails.Click
        BTNFINDRECORD()
    End Sub
    ''' <summary>
    ''' EmpS is set before the search dialog opens. Afterwards CmbEmpNo takes whatever EmployeeCodeR
    ''' holds, which is the old value if the dialog did not change it.
    ''' </summary>
    Sub BTNBROWSEEMPLOYEE()
        EmpS = "1"
        Dim Frm As New FrmSearchEmployees
        Frm.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR
    End Sub
    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub

    Private Sub CmbEmpName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpName.SelectedIndexChanged

    End Sub


    Private Sub DTLeaveStart_KeyUp(sender As Object, e As KeyEventArgs) Handles DTLeaveStart.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                Me.DTPLeaveEnd.Focus()
        End Select
    End Sub

    Private Sub DTLeaveStart_Leave(sender As Object, e As EventArgs) Handles DTLeaveStart.Leave

    End Sub

    Private Sub DTPLeaveEnd_KeyUp(sender As Object, e As KeyEventArgs) Handles DTPLeaveEnd.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                Me.TxtAddress.Focus()
        End Select
    End Sub


    ''' <summary>
    ''' Skips the payment box when it is disabled, which CmTypeLeave_SelectionChangeCommitted does
    ''' for leave types without the yearly flag.
    ''' </summary>
    Private Sub DtRetLeave_KeyUp(sender As Object, e As KeyEventArgs) Handles DtRetLeave.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If ChAltLeave.Enabled = True Then
                    ChAltLeave.Focus()
                Else
                    BtnSave.Focus()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Joined to ValueChanged as well: Mono's DateTimePicker raises no TextChanged when its date changes.
    ''' </summary>
    Private Sub DTLeaveStart_TextChanged(sender As Object, e As EventArgs) Handles DTLeaveStart.TextChanged, DtRetLeave.TextChanged, DTPLeaveEnd.TextChanged, DTLeaveStart.ValueChanged, DtRetLeave.ValueChanged, DTPLeaveEnd.ValueChanged
        ' Recomputes only in editing mode. Leave days count from start through end inclusive,
        ' minus the GetLeaveWeek result for the end date: start on day 1 and end on day 5 gives 4
        ' + 1 = 5, less that result. Days not worked count the days strictly between end and
        ' return, minus the lookup for the day before the return date: end on day 5 and return on
        ' day 8 gives 3 - 1 = 2, less that result.
        If BtnSave.Enabled = True Then
            Dim LeaveDuration As Integer = "0"
            Dim LeaveBack As Integer = "0"
            LeaveDuration = Clsmain.GetLeaveWeek(DTPLeaveEnd.Text)
            TxtNoLeave.Text = DateDiff("D", Format(CDate(DTLeaveStart.Text), "yyyy/MM/dd"), Format(CDate(DTPLeaveEnd.Text), "yyyy/MM/dd")) + 1 - LeaveDuration
            LeaveBack = Clsmain.GetLeaveWeek(DateAdd("D", -1, Format(CDate(DtRetLeave.Text), "yyyy/MM/dd")))
            TxtLeaveNotWork.Text = DateDiff("D", Format(CDate(DTPLeaveEnd.Text), "yyyy/MM/dd"), Format(CDate(DtRetLeave.Text), "yyyy/MM/dd")) - 1 - LeaveBack
            ' In editing mode this reset also zeroes the amount through
            ' CmbTypePayment_SelectedIndexChanged, so a date change always asks for the payment
            ' type again.
            CmbTypePayment.SelectedIndex = 0
        End If
    End Sub

    Private Sub TxtNoLeave_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtNoLeave.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                Me.DTLeaveStart.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Works the dates out from the typed day count: end = start + days - 1 and return = start +
    ''' days. For example, a start on day 1 with 5 days gives an end on day 5 and a return on day 6.
    ''' These assignments fire the date handler, which recomputes the day counts from the new dates.
    ''' </summary>
    Private Sub TxtNoLeave_Leave(sender As Object, e As EventArgs) Handles TxtNoLeave.Leave
        If BtnSave.Enabled = True Then
            DTPLeaveEnd.Text = DateAdd("D", Val(TxtNoLeave.Text) - 1, Format(CDate(DTLeaveStart.Text), "yyyy/MM/dd"))
            DtRetLeave.Text = DateAdd("D", Val(TxtNoLeave.Text), Format(CDate(DTLeaveStart.Text), "yyyy/MM/dd"))
            CmbTypePayment.SelectedIndex = 0
        End If
        ' In editing mode the payment index was just reset to 0, which no branch of
        ' GetAmountAbseDays matches, so the amount it writes is 0.
        If ChAltLeave.Checked = True Then
            GetAmountAbseDays()
        End If
    End Sub

    Private Sub BtnPrintWork_Click(sender As Object, e As EventArgs) Handles BtnPrintWork.Click
        BTNPRINTED1()
    End Sub

    Private Sub TxtNoLeave_TextChanged(sender As Object, e As EventArgs) Handles TxtNoLeave.TextChanged

    End Sub

    Private Sub DtRetLeave_ValueChanged(sender As Object, e As EventArgs) Handles DtRetLeave.ValueChanged

    End Sub

    Private Sub DTPLeaveEnd_ValueChanged(sender As Object, e As EventArgs) Handles DTPLeaveEnd.ValueChanged

    End Sub

    Private Sub DTLeaveStart_ValueChanged(sender As Object, e As EventArgs) Handles DTLeaveStart.ValueChanged

    End Sub

    Private Sub Panel3_Paint(sender As Object, e As PaintEventArgs) Handles Panel3.Paint

    End Sub

    Private Sub ChAltLeave_CheckedChanged(sender As Object, e As EventArgs) Handles ChAltLeave.CheckedChanged
        ChPaymentLeave()
    End Sub
    ''' <summary>
    ''' Panel5 is usable only while payment for the leave is ticked. Unticking also returns the
    ''' payment type to its first entry.
    ''' </summary>
    Sub ChPaymentLeave()
        If ChAltLeave.Checked = True Then
            Panel5.Enabled = True
        Else
            Panel5.Enabled = False
            CmbTypePayment.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Computes a daily rate from the PayrollDes components tied to the chosen payment type (1:
    ''' component 1; 2: components 1 to 5; 3: 1 and 2; 4: 1, 2 and 5; 5: 1 and 3), then multiplies
    ''' it by the leave days and rounds to 2 places. For example, a net of 3000 over 30 days gives
    ''' 100 a day, so 5 days give 500. Index 0 matches no branch and yields 0. Any error leaves the
    ''' amount unchanged.
    ''' </summary>
    Sub GetAmountAbseDays()
        Try

            Dim NoD As String
            Dim NoDays As String = Clsmain.GetAnyDays(Me.DtTypePayment.Text)
            ' A DayMoType setting of 0 divides by the day count GetAnyDays gives for the payment
            ' month, and any other value divides by a flat 30.
            If Clsmain.GetEnter2("SettingSystemHR", "DayMoType") = 0 Then
                NoD = NoDays
            Else
                NoD = 30
            End If
            Dim AmountD As String = ""
            If CmbTypePayment.SelectedIndex = 1 Then
                AmountD = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'" & DtTypePayment.Text & "/" & NoDays & "','',1) as Net from EmployeesDetails where EmployeeCode ='" & CmbEmpNo.Text.Replace("'", "''") & "' ") / NoD
            ElseIf CmbTypePayment.SelectedIndex = 2 Then
                AmountD = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'" & DtTypePayment.Text & "/" & NoDays & "','',1) + dbo.PayrollDes(EmployeeCode,'" & DtTypePayment.Text & "/" & NoDays & "','',2) + dbo.PayrollDes(EmployeeCode,'" & DtTypePayment.Text & "/" & NoDays & "','',3) + dbo.PayrollDes(EmployeeCode,'" & DtTypePayment.Text & "/" & NoDays & "','',4) + dbo.PayrollDes(EmployeeCode,'" & DtTypePayment.Text & "/" & NoDays & "','',5)  as Net from EmployeesDetails where EmployeeCode ='" & CmbEmpNo.Text.Replace("'", "''") & "' ") / NoD
            ElseIf CmbTypePayment.SelectedIndex = 3 Then
                AmountD = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'" & DtTypePayment.Text & "/" & NoDays & "','',1) + dbo.PayrollDes(EmployeeCode,'" & DtTypePayment.Text & "/" & NoDays & "','',2) as Net from EmployeesDetails where EmployeeCode ='" & CmbEmpNo.Text.Replace("'", "''") & "' ") / NoD
            ElseIf CmbTypePayment.SelectedIndex = 4 Then
                AmountD = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'" & DtTypePayment.Text & "/" & NoDays & "','',1) + dbo.PayrollDes(EmployeeCode,'" & DtTypePayment.Text & "/" & NoDays & "','',2) + dbo.PayrollDes(EmployeeCode,'" & DtTypePayment.Text & "/" & NoDays & "','',5) as Net from EmployeesDetails where EmployeeCode ='" & CmbEmpNo.Text.Replace("'", "''") & "' ") / NoD
            ElseIf CmbTypePayment.SelectedIndex = 5 Then
                AmountD = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'" & DtTypePayment.Text & "/" & NoDays & "','',1) + dbo.PayrollDes(EmployeeCode,'" & DtTypePayment.Text & "/" & NoDays & "','',3) as Net from EmployeesDetails where EmployeeCode ='" & CmbEmpNo.Text.Replace("'", "''") & "' ") / NoD
            End If
            TxtAmount.Text = Math.Round(Val(Val(AmountD) * Val(TxtNoLeave.Text)), 2)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CmbTypePayment_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbTypePayment.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtAmount.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Picking a payment type recomputes the amount right away, in any mode.
    ''' </summary>
    Private Sub CmbTypePayment_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbTypePayment.SelectionChangeCommitted

        GetAmountAbseDays()
    End Sub

    Private Sub CmTypeLeave_KeyUp(sender As Object, e As KeyEventArgs) Handles CmTypeLeave.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNoLeave.Focus()
        End Select
    End Sub

    Private Sub CmTypeLeave_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmTypeLeave.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The leave type's ChLeaveYear flag drives the payment box: a false flag unticks and locks it,
    ''' a true flag ticks and unlocks it, which also enables Panel5. This runs only on a user
    ''' choice, so records loaded by ShowConData keep their stored payment state.
    ''' </summary>
    Private Sub CmTypeLeave_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmTypeLeave.SelectionChangeCommitted
        Try
            If Clsmain.GetEnter4("LeaveType", "ChLeaveYear", "LeaveTypeID", CmTypeLeave.SelectedValue) = False Then
                ChAltLeave.Checked = False
                ChAltLeave.Enabled = False
            Else
                ChAltLeave.Checked = True
                ChAltLeave.Enabled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A new payment month changes both the salary period and the day divisor, so the amount is
    ''' recomputed, but only while editing and only when there is a positive day count.
    ''' </summary>
    Private Sub DtTypePayment_ValueChanged(sender As Object, e As EventArgs) Handles DtTypePayment.ValueChanged
        If BtnSave.Enabled = True Then
            If Val(TxtNoLeave.Text) > 0 Then

                GetAmountAbseDays()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Choosing the first payment entry while editing forces the amount to 0. In browse mode the
    ''' stored amount is left alone.
    ''' </summary>
    Private Sub CmbTypePayment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTypePayment.SelectedIndexChanged
        If BtnSave.Enabled = True Then
            If CmbTypePayment.SelectedIndex = 0 Then
                TxtAmount.Text = 0
            End If
        End If
    End Sub

    Private Sub TxtAddress_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtAddress.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                Me.TxtMobile.Focus()
        End Select
    End Sub

    Private Sub TxtAddress_TextChanged(sender As Object, e As EventArgs) Handles TxtAddress.TextChanged

    End Sub

    Private Sub TxtMobile_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtMobile.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                Me.TxtNote.Focus()
        End Select
    End Sub

    Private Sub TxtMobile_TextChanged(sender As Object, e As EventArgs) Handles TxtMobile.TextChanged

    End Sub

    Private Sub TxtNote_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtNote.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                Me.ChkLeave.Focus()
        End Select
    End Sub

    Private Sub TxtNote_TextChanged(sender As Object, e As EventArgs) Handles TxtNote.TextChanged

    End Sub

    ''' <summary>
    ''' Enter goes to the return date when it is shown. Otherwise it goes to the payment type when
    ''' that combo is enabled, or else straight to Save.
    ''' </summary>
    Private Sub ChRe_KeyUp(sender As Object, e As KeyEventArgs) Handles ChRe.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If DtRetLeave.Visible = True Then
                    DtRetLeave.Focus()
                Else
                    If CmbTypePayment.Enabled = False Then
                        BtnSave.Focus()
                    Else
                        CmbTypePayment.Focus()
                    End If

                End If

        End Select
    End Sub

    Private Sub ChkLeave_KeyUp(sender As Object, e As KeyEventArgs) Handles ChkLeave.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                Me.ChRe.Focus()
        End Select
    End Sub

    Private Sub ChAltLeave_KeyUp(sender As Object, e As KeyEventArgs) Handles ChAltLeave.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                Me.CmbTypePayment.Focus()
        End Select
    End Sub

    Private Sub TxtAmount_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtAmount.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                Me.BtnSave.Focus()
        End Select
    End Sub

    Private Sub TxtAmount_TextChanged(sender As Object, e As EventArgs) Handles TxtAmount.TextChanged

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
