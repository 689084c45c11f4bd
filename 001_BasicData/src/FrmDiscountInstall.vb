' Edits an employee's installment deduction orders: one header row in Deduction, plus one
' DeductionDetails row per monthly installment, shown in DataGridView2. Picking an employee fills
' DataGridView1 through LoadLeave, and ShowConData loads the selected order into the fields and
' the saved schedule into the grid. New and Edit put the form into entry mode through
' BtnEnableFalse and set X, which decides whether Save inserts or updates; both paths then rewrite
' the schedule through SAVERECORDLoan. PostGaid checks PayRoll for the start month, shows the
' result in the caption, and can lock Edit and Delete. ProcessCmdKey maps function keys to the
' same actions, each gated by its button's Enabled state.
Imports System.Data
Imports System.Data.SqlClient
Public Class FrmDiscountInstall
    ''' <summary>
    ''' Mode flag. BTNADDRECORD sets it False and BTNUPDATERECORD sets it True.
    ''' BTNSAVEANDUPDATERECORD reads it to pick insert or update. SAVERECORDLoan reads it to decide
    ''' whether old detail rows are deleted before the new ones are inserted.
    ''' </summary>
    Dim X As Boolean = True
    Dim Clsmain As New Classes.ClsClasses
    Dim PermData As New FilesManager.ClsPermissions
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Dim Tb As New DataTable
    ''' <summary>
    ''' Rebuilt on every LoadLeave call, together with the command builder below it.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Holds one table named "Deduction" that is bound to DataGridView2 as the installment
    ''' schedule. FillGridInsta clears and refills it, and BTNADDRECORD empties it for a new order.
    ''' </summary>
    Dim TbL As New DataSet
    '-----------------------------------------------------------------
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub SetThisFormPermissions()
        ' Each button is enabled only when PermissionString grants its numeric code. Because
        ' BTNENABLEDTRUE calls this after enabling every button, these results override that
        ' blanket enabling.
        Dim ClsPer As New FilesManager.ClsPermissions
        BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 240)
        BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 242)
        BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 241)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 243)
    End Sub
    ''' <summary>
    ''' Walks two levels only: the form's own controls and their direct children. TextBoxes and
    ''' ComboBoxes found there are blanked. DateTimePickers and the check box keep their values.
    ''' </summary>
    Private Sub CLEARDATA()
        ' Clear All TextBoxes  
        For Each ctl In Controls
            If (TypeOf ctl Is TextBox) Or (TypeOf ctl Is ComboBox) Then
                ctl.Text = ""
            End If
            ' Clear All TextBoxes  Inside GroupBox
            For Each i As Control In ctl.Controls
                If (TypeOf i Is TextBox) Or (TypeOf i Is ComboBox) Then
                    i.Text = ""
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Depth-first over every descendant of root. The call recurses before testing the control
    ''' itself, so nested group boxes are reached. Only TextBox, ComboBox and DateTimePicker are
    ''' disabled; buttons, grids and check boxes are untouched.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            ' Recurse into children
            EnableFalseTextBox(ctrl)

            If TypeOf ctrl Is TextBox Then
                Dim tb As TextBox = DirectCast(ctrl, TextBox)
                tb.Enabled = False
            End If


            If TypeOf ctrl Is ComboBox Then
                Dim cmb As ComboBox = DirectCast(ctrl, ComboBox)
                cmb.Enabled = False
            End If
            If TypeOf ctrl Is DateTimePicker Then
                Dim D As DateTimePicker = DirectCast(ctrl, DateTimePicker)
                D.Enabled = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox. It re-enables the same three control types at any depth.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            'Recurse into children
            EnableTrueTextBox(ctrl)

            If TypeOf ctrl Is TextBox Then
                Dim tb As TextBox = DirectCast(ctrl, TextBox)
                tb.Enabled = True
            End If
            If TypeOf ctrl Is ComboBox Then
                Dim cmb As ComboBox = DirectCast(ctrl, ComboBox)
                cmb.Enabled = True
            End If
            If TypeOf ctrl Is DateTimePicker Then
                Dim D As DateTimePicker = DirectCast(ctrl, DateTimePicker)
                D.Enabled = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Browse mode. Every button is enabled first, the inputs are disabled, and then
    ''' SetThisFormPermissions narrows New, Edit, Delete and Print.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnNew.Enabled = True
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True
        EnableFalseTextBox(Me)
        SetThisFormPermissions()

        ' EnableFalseTextBox just disabled these combos. They are re-enabled here so the user can
        ' still switch to another employee while browsing.
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        BtnBrowse.Enabled = True
    End Sub
    ''' <summary>
    ''' Entry mode. Exit is disabled, so neither the Exit button nor Escape can close the form
    ''' mid-edit. The employee pickers are locked so the order being typed stays tied to the chosen
    ''' employee.
    ''' </summary>
    Private Sub BtnEnableFalse()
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
    ''' Nothing is written unless Validations passes. X = False inserts a new order; X = True
    ''' updates the loaded one.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            If X = False Then
                'save Record
                SAVERECORD()
            ElseIf X = True Then
                'Update record
                UPDATERECORD()
            End If
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub

    ''' <summary>
    ''' Runs only when an order number is present, and updates only the caption and button states.
    ''' With ChkLeave unchecked the caption says the order is not posted to salary. With it checked,
    ''' the code counts PayRoll rows for this employee on the start-month date. Any count disables
    ''' Edit and Delete. Exceptions are swallowed, so on a failed query the caption keeps its
    ''' previous text.
    ''' </summary>
    Public Sub PostGaid()
        Try
            If TxtOrderNo.Text <> "" Then
                Dim Rec As Double
                Dim RecString As String = ""
                If ChkLeave.Checked = False Then
                    Me.Text = Clsmain.GetMsg("DiscountInstall") + " | " + Clsmain.GetMsg("NotPostInvoice")

                Else
                    ' The result of GetAnyDays is appended after a slash to the month text. The
                    ' same date string is built in SAVERECORD, so this lookup matches the
                    ' FromMonth value stored there.
                    Dim Dayss As String = Clsmain.GetAnyDays(DTADDMonth.Text)

                    RecString = ExecuteScalarText("Select count(*) from PayRoll where EmployeeCode=@EmployeeCode and PayRollDate=@PayRollDate",
                        New SqlParameter("@EmployeeCode", CmbEmpNo.Text),
                        New SqlParameter("@PayRollDate", DTADDMonth.Text & "/" & Dayss))
                    ' Implicit string-to-Double conversion. ExecuteScalarText returns "0" when the
                    ' query yields no value, so this always receives digits.
                    Rec = RecString
                    If Rec <> 0 Then
                        Me.Text = Clsmain.GetMsg("DiscountInstall") + " | " + Clsmain.GetMsg("PayRollPost")

                        BtnDelete.Enabled = False
                        BtnEdit.Enabled = False
                    Else
                        Me.Text = Clsmain.GetMsg("DiscountInstall") + " | " + Clsmain.GetMsg("PayRollNoPost")

                    End If
                End If
            End If
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Checks run in a fixed order, and the first failure focuses the offending field and returns
    ''' False. Later checks, including the database query, are skipped after a failure.
    ''' </summary>
    Function Validations() As Boolean
        Dim Registered As Boolean
        Registered = True
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Registered = False
            Return Registered
        End If
        If CmbEmpName.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            Registered = False
            Return Registered
        End If
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtOrderNo.Focus()
            Registered = False
            Return Registered
        End If
        If Val(TxtAmount.Text) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("AmountDiscount"), Clsmain.GetMsg("HeaderRepN"))
            TxtAmount.Focus()
            Registered = False
            Return Registered
        End If


        ' A deduction type whose value is 0 fails without any message box; only the focus moves.
        If CmTypeLeave.SelectedValue = 0 Then
            CmTypeLeave.Focus()
            Registered = False

            Return Registered
        End If


        ' Besides this check, TxtInsNo must be nonzero, because FillGridInsta divides the amount
        ' by it.
        If Val(TxtInsNo.Text) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("InstaAmount"), Clsmain.GetMsg("HeaderRepN"))
            TxtInsNo.Focus()
            Registered = False
            Return Registered
        End If
        ' The schedule total, rounded to cents, must equal the order amount, so a difference of one
        ' cent blocks the save.
        If Math.Round(Val(SUMTotal()), 2) <> Math.Round(Val(TxtAmount.Text), 2) Then
            MessageBox.Show(Clsmain.GetMsg("NoeEqelLoans"), Clsmain.GetMsg("HeaderRepN"))
            Registered = False
            Return Registered

        End If
        ' When the deduction is taken from salary, saving is refused if a payroll row already
        ' exists for this employee on the start-month date. This is the same lookup PostGaid uses
        ' for the caption.
        If ChkLeave.Checked = True Then

            Dim Dayss As String = Clsmain.GetAnyDays(DTADDMonth.Text)

            If ExecuteScalarText("Select count(*) from PayRoll where EmployeeCode=@EmployeeCode and PayRollDate=@PayRollDate",
                    New SqlParameter("@EmployeeCode", CmbEmpNo.Text),
                    New SqlParameter("@PayRollDate", DTADDMonth.Text & "/" & Dayss)) > 0 Then

                MessageBox.Show(Clsmain.GetMsg("DonePay"), Clsmain.GetMsg("HeaderRepN"))
                DTADDMonth.Focus()
                Registered = False
                Return Registered
            End If

        Else

        End If
        Return Registered
    End Function

    ''' <summary>
    ''' For each schedule row, looks for a DeductionDetails row in the same month for the same
    ''' employee under a different order number. It stops at the first hit and returns that value's
    ''' first seven characters. When no row clashes it returns "0", the value ExecuteScalarText
    ''' gives for no result.
    ''' </summary>
    Function CheckLoansMonthly() As String
        Dim Msg As String = ""
        For Each R As DataGridViewRow In DataGridView2.Rows
            Msg = ExecuteScalarText("Select FromMonth from  DeductionDetails where FromMonth=@FromMonth and EmployeeCode=@EmployeeCode and DisOrderNo<>@DisOrderNo",
                New SqlParameter("@FromMonth", Convert.ToString(R.Cells("MonthDate").Value)),
                New SqlParameter("@EmployeeCode", CmbEmpNo.Text),
                New SqlParameter("@DisOrderNo", TxtOrderNo.Text))

            If Msg <> "0" Then
                Msg = Msg.Substring(0, 7)
                Exit For
            End If

        Next
        Return Msg
    End Function
    ''' <summary>
    ''' Opens a new connection for every call, and the Using blocks close it on return or on error.
    ''' The first column of the first row is returned as text. Both Nothing and DBNull map to "0",
    ''' so callers can compare the result with "0" or treat it as a number.
    ''' </summary>
    Private Function ExecuteScalarText(ByVal sql As String, ByVal ParamArray args() As SqlParameter) As String
        Using cnn As New SqlConnection(SqlConstring)
            Using command As New SqlCommand(sql, cnn)
                command.Parameters.AddRange(args)
                cnn.Open()
                Dim v As Object = command.ExecuteScalar()
                If v Is Nothing OrElse IsDBNull(v) Then Return "0"
                Return v.ToString()
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Wraps the value in single quotes and doubles any embedded quote, so O'Neil becomes
    ''' 'O''Neil'. Nothing becomes ''. BTNPRINTED uses it to place values into report SQL text.
    ''' </summary>
    Private Function SqlLiteral(ByVal value As String) As String
        Return "'" & If(value, "").Replace("'", "''") & "'"
    End Function
    ''' <summary>
    ''' Adds Val of every InstallAmount cell, so text that does not start with a number counts as 0.
    ''' The result is returned as an Object holding a Double, and Validations rounds it to cents.
    ''' </summary>
    Function SUMTotal()
        Dim SumTotalValue As Object = 0

        For Each R As DataGridViewRow In DataGridView2.Rows
            SumTotalValue = Val(R.Cells("InstallAmount").Value) + Val(SumTotalValue)
        Next
        Return SumTotalValue
    End Function
    ''' <summary>
    ''' The Deduction row is inserted on its own connection, outside the transaction used in
    ''' SAVERECORDLoan. A rollback of the schedule therefore leaves this header row saved. Errors
    ''' are shown in a message, and the form then stays in edit mode because the reset below runs only after
    ''' a successful insert.
    ''' </summary>
    Public Sub SAVERECORD()


        Dim cnn As New SqlClient.SqlConnection
        cnn.ConnectionString = SqlConstring
        cnn.Open()
        Dim cmd As New SqlClient.SqlCommand
        Dim n As Integer
        cmd.Connection = cnn
        cmd.CommandType = CommandType.Text
        Try
            cmd.CommandText = "Insert into Deduction (DisOrderNo,EmployeeCode,DisOrderDate,FromMonth,InstallmentAmount,Note,InstallmentIn,ChPaymentSalar,DeductionType) Values (@DisOrderNo,@EmployeeCode,@DisOrderDate,@FromMonth,@InstallmentAmount,@Note,@InstallmentIn,@ChPaymentSalar,@DeductionType)"
            cmd.Parameters.Add("@DisOrderNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DisOrderDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@FromMonth", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@InstallmentAmount", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Note", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@InstallmentIn", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ChPaymentSalar", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DeductionType", SqlDbType.Int).Direction = ParameterDirection.Input
            ' GetAnyDays receives the month text. Its result becomes the day part of FromMonth,
            ' giving a full date string for the stored start month.
            Dim Dayss As String = Clsmain.GetAnyDays(DTADDMonth.Text)

            cmd.Parameters(0).Value = TxtOrderNo.Text
            cmd.Parameters(1).Value = CmbEmpNo.Text
            cmd.Parameters(2).Value = DtOrder.Text
            cmd.Parameters(3).Value = DTADDMonth.Text & "/" & Dayss
            cmd.Parameters(4).Value = Val(TxtAmount.Text)
            cmd.Parameters(5).Value = TxtNote.Text
            cmd.Parameters(6).Value = Val(TxtInsNo.Text)
            cmd.Parameters(7).Value = ChkLeave.Checked

            ' Sent as the combo's SelectedValue, which Validations has already required to be
            ' nonzero.
            cmd.Parameters(8).Value = CmTypeLeave.SelectedValue

            n = cmd.ExecuteNonQuery
            ' The schedule is written only after the header insert reports a row. If
            ' SAVERECORDLoan throws, the Catch below shows the message and the form stays in entry
            ' mode. After a save, FillGridInsta(1) reloads the schedule from the database, so the
            ' grid shows the stored rows with their payment columns set to 0.
            If n > 0 Then
                SAVERECORDLoan()
                TxtOrderNo.ReadOnly = True
                BTNENABLEDTRUE()
                LoadLeave()
                FillGridInsta(1)
                PostGaid()
                Beep()
                DataGridView2.ReadOnly = True

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        cnn.Close()
    End Sub

    ''' <summary>
    ''' The optional delete and all inserts share one transaction. Any failure rolls all of them
    ''' back and rethrows, so the caller's Catch reports the error. The caller's header change is on
    ''' another connection and stays committed.
    ''' </summary>
    Public Sub SAVERECORDLoan()
        Dim tr As SqlTransaction
        Dim cnn As New SqlClient.SqlConnection
        cnn.ConnectionString = SqlConstring
        cnn.Open()
        Dim cmd As New SqlClient.SqlCommand
        Dim n As Integer
        cmd.Connection = cnn
        tr = cnn.BeginTransaction
        cmd.Transaction = tr
        cmd.CommandType = CommandType.Text

        Try
            ' In update mode, the order's existing detail rows for this employee are removed
            ' first. The grid is then inserted as a full replacement, so rows are not appended
            ' twice.
            If X = True Then
                cmd.Parameters.Clear()

                cmd.CommandText = "Delete from DeductionDetails where EmployeeCode=@EmployeeCode and IDDis=@IDDis"
                cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                cmd.Parameters.AddWithValue("@IDDis", TxtOrderNo.Text)
                n = cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()

            ElseIf X = False Then
            End If


            cmd.CommandText = "Insert into DeductionDetails (EmployeeCode,FromMonth,InstallmentAmount,PaymentAm,RemainAm,IDDis) Values (@EmployeeCode,@FromMonth,@InstallmentAmount,@PaymentAm,@RemainAm,@IDDis)"
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@FromMonth", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@InstallmentAmount", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PaymentAm", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@RemainAm", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@IDDis", SqlDbType.Int).Direction = ParameterDirection.Input
            ' One insert per grid row, reusing the same parameter objects with new values each
            ' time. The month cell gets its own GetAnyDays day part, and IDDis receives the order
            ' number text.
            For i As Integer = 0 To DataGridView2.Rows.Count - 1
                Dim Dayss As String = Clsmain.GetAnyDays(DataGridView2.Rows(i).Cells("MonthDate").Value)

                cmd.Parameters(0).Value = CmbEmpNo.Text
                cmd.Parameters(1).Value = DataGridView2.Rows(i).Cells("MonthDate").Value & "/" & Dayss
                cmd.Parameters(2).Value = Val(DataGridView2.Rows(i).Cells("InstallAmount").Value)
                cmd.Parameters(3).Value = Val(DataGridView2.Rows(i).Cells("PaymentAmount").Value)
                cmd.Parameters(4).Value = Val(DataGridView2.Rows(i).Cells("RemainPa").Value)
                cmd.Parameters(5).Value = TxtOrderNo.Text
                n = cmd.ExecuteNonQuery
            Next
            tr.Commit()
            If n > 0 Then
            End If
        Catch ex As Exception
            tr.Rollback()
            cmd.Dispose()
            cnn.Close()
            Throw
        End Try
        cmd.Dispose()
        cnn.Close()
    End Sub
    ''' <summary>
    ''' The header is located by DisOrderNo, so the order number itself is never changed here; the
    ''' other fields are overwritten. The schedule is rewritten and the form refreshed only when a
    ''' row was updated. Errors show a message and leave the form in entry mode.
    ''' </summary>
    Public Sub UPDATERECORD()

        Dim cnn As New SqlClient.SqlConnection
        cnn.ConnectionString = SqlConstring
        cnn.Open()
        Dim cmd As New SqlClient.SqlCommand
        Dim n As Integer
        cmd.Connection = cnn
        cmd.CommandType = CommandType.Text
        Try
            cmd.CommandText = "UPDATE dbo.Deduction SET    EmployeeCode=@EmployeeCode, DisOrderDate=@DisOrderDate,FromMonth=@FromMonth,Note=@Note,InstallmentAmount=@InstallmentAmount,InstallmentIn=@InstallmentIn,ChPaymentSalar=@ChPaymentSalar,DeductionType=@DeductionType where  DisOrderNo=@DisOrderNo"
            cmd.Parameters.Add("@DisOrderNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DisOrderDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@FromMonth", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@InstallmentAmount", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Note", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@InstallmentIn", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ChPaymentSalar", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DeductionType", SqlDbType.Int).Direction = ParameterDirection.Input
            Dim Dayss As String = Clsmain.GetAnyDays(DTADDMonth.Text)

            cmd.Parameters(0).Value = TxtOrderNo.Text
            cmd.Parameters(1).Value = CmbEmpNo.Text
            cmd.Parameters(2).Value = DtOrder.Text
            cmd.Parameters(3).Value = DTADDMonth.Text & "/" & Dayss
            cmd.Parameters(4).Value = Val(TxtAmount.Text)
            cmd.Parameters(5).Value = TxtNote.Text
            cmd.Parameters(6).Value = Val(TxtInsNo.Text)
            cmd.Parameters(7).Value = ChkLeave.Checked

            cmd.Parameters(8).Value = CmTypeLeave.SelectedValue
            n = cmd.ExecuteNonQuery
            If n > 0 Then
                SAVERECORDLoan()
                LoadLeave()
                FillGridInsta(1)
                PostGaid()

                TxtOrderNo.ReadOnly = True
                BTNENABLEDTRUE()
                Beep()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        cnn.Close()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()

    End Sub
    ''' <summary>
    ''' Requires a loaded order. Sets update mode and opens the grid, but keeps RemainPa,
    ''' PaymentAmount and the S serial read-only, so only month and amount can be typed.
    ''' ReasOnlyDataGrid then locks those too on rows that already carry a payment.
    ''' </summary>
    Sub BTNUPDATERECORD()
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))

            Exit Sub
        Else
            X = True
            DataGridView2.ReadOnly = False
            DataGridView2.Columns("RemainPa").ReadOnly = True
            DataGridView2.Columns("PaymentAmount").ReadOnly = True
            DataGridView2.Columns("S").ReadOnly = True
            BtnEnableFalse()
            ReasOnlyDataGrid()
        End If
    End Sub

    ''' <summary>
    ''' A row with any nonzero PaymentAmount has its month and amount locked. Rows with no payment
    ''' stay editable.
    ''' </summary>
    Sub ReasOnlyDataGrid()
        For Each R As DataGridViewRow In DataGridView2.Rows
            If Val(R.Cells("PaymentAmount").Value) <> 0 Then
                R.Cells("MonthDate").ReadOnly = True
                R.Cells("InstallAmount").ReadOnly = True
            Else
            End If
        Next
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Leaves entry mode without saving. It reloads the order selected in DataGridView1, or clears
    ''' the fields when none is selected. FillGridInsta(1) then replaces any unsaved grid edits with
    ''' the stored schedule.
    ''' </summary>
    Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        TxtOrderNo.ReadOnly = True
        If DataGridView1.CurrentRow IsNot Nothing Then
            ShowConData(DataGridView1.CurrentRow.Cells("DisOrderNo").Value)
        Else
            CLEARDATA()
        End If
        FillGridInsta(1)
        PostGaid()

    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()

    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()

    End Sub
    ''' <summary>
    ''' Escape closes the form and stops here; every other key goes on to the base after its
    ''' shortcut has run.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter becomes Tab, moving focus to the next field. The key still falls through to the
        ' base call at the end.
        If keyData = Keys.Return Then
            SendKeys.Send("{TAB}")
        End If
        If (keyData = Keys.F8) Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()

            End If
        End If
        ' Each shortcut compares keyData exactly, so combinations with Shift, Ctrl or Alt never
        ' match. Each one runs only when its matching button is enabled, which keeps the keyboard
        ' under the same mode and permission rules as the buttons.
        If (keyData = Keys.F2) Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            End If
        End If

        If (keyData = Keys.F4) Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            End If
        End If

        If (keyData = Keys.F6) Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            End If
        End If
        If (keyData = Keys.F3) Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            End If
        End If
        If (keyData = Keys.F10) Then
            If BtnBrowse.Enabled = True Then
                BTNBROWSEEMPLOYEE()
            End If
        End If
        If (keyData = Keys.F5) Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            End If
        End If
        If (keyData = Keys.Escape) Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            End If


        End If

        ' F12 opens the same employee browser as F10. It is gated on the employee combo instead of
        ' the Browse button; both are enabled and disabled together.
        If (keyData = Keys.F12) Then
            If CmbEmpNo.Enabled = True Then
                BTNBROWSEEMPLOYEE()
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Asks for confirmation, with No as the default button. It then deletes the header and the
    ''' detail rows on one connection, each filtered by order number and employee. The lists are
    ''' refreshed only when the detail delete removed at least one row. Any database error shows the
    ''' generic not-deleted message.
    ''' </summary>
    Sub DELETEDRECORD()
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))

            Exit Sub
        End If

        Dim Response As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If Response = vbYes Then
            Dim cnn As New SqlConnection
            cnn.ConnectionString = SqlConstring
            cnn.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = cnn
            cmd.CommandType = CommandType.Text
            Try
                cmd.Parameters.AddWithValue("@OrderNo", TxtOrderNo.Text)
                cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                cmd.CommandText = "Delete from dbo.Deduction          where  DisOrderNo =@OrderNo and EmployeeCode=@EmployeeCode"
                Dim n As Integer = cmd.ExecuteNonQuery
                cmd.CommandText = "Delete from dbo.DeductionDetails   where  IDDis =@OrderNo and EmployeeCode=@EmployeeCode"
                n = cmd.ExecuteNonQuery
                If n > 0 Then
                    LoadLeave()
                    FillGridInsta(1)
                    PostGaid()

                End If
            Catch ex As Exception
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            cmd.Dispose()
            cnn.Close()
        Else
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Always switches to browse mode first. The header row is read by order number and copied into
    ''' the fields. When no row matches, the fields keep their previous values. Errors are
    ''' swallowed, and Finally closes the reader and the connection either way.
    ''' </summary>
    Function ShowConData(ByVal ConNo As String)
        Dim cnn As New SqlConnection
        Dim Dr As SqlDataReader = Nothing
        Try

            BTNENABLEDTRUE()

            cnn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cnn
            cnn.Open()
            cmd.CommandText = "Select * from dbo.Deduction where DisOrderNo =@DisOrderNo"
            ' A Nothing order number, such as from an empty cell, is sent as an empty string.
            cmd.Parameters.AddWithValue("@DisOrderNo", If(ConNo, ""))
            Dr = cmd.ExecuteReader
            If Dr.Read Then
                TxtOrderNo.Text = Dr("DisOrderNo").ToString
                DtOrder.Text = Dr("DisOrderDate").ToString
                TxtInsNo.Text = Math.Round(Val(Dr("InstallmentIn").ToString), 2)
                TxtAmount.Text = Math.Round(Val(Dr("InstallmentAmount").ToString), 2)
                TxtNote.Text = Dr("Note").ToString
                DTADDMonth.Text = Dr("FromMonth").ToString
                ' The stored value arrives as text and is converted to Boolean on assignment to
                ' Checked.
                ChkLeave.Checked = Dr("ChPaymentSalar").ToString
                CmTypeLeave.SelectedValue = Dr("DeductionType").ToString

                ' The stored schedule is loaded only for a nonzero installment count. Otherwise
                ' the grid keeps whatever it showed before.
                If Val(TxtInsNo.Text) <> 0 Then
                    FillGridInsta(1)
                End If

            End If
            SetThisFormPermissions()
            ' Runs after the permission pass so that the archive lock has the last word on the
            ' editing buttons. PostGaid may then disable Edit and Delete further.
            ArchiveFiles()
            PostGaid()
        Catch ex As Exception
        Finally
            If Dr IsNot Nothing Then Dr.Close()
            cnn.Close()
        End Try
    End Function
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()

    End Sub
    ''' <summary>
    ''' Shows the print options dialog modally and then reads PrintOpID. "1" prints this order, "2"
    ''' prints every order, and "3" prints all of this employee's orders. An empty value ends
    ''' without printing. SqlTypefrm is appended to each query, and any error is swallowed.
    ''' </summary>
    Function BTNPRINTED()
        Try
            EmployeeCodeR = CmbEmpNo.Text
            '---------------------------------------
            TypeFrm = "FrmDisIn"
            Dim FSo As New FrmOptionsPrintSearch

            FSo.ShowDialog()
            TypeFrm = ""
            '----------------------------------------
            Dim RptSql As String = ""
            Dim Ds As New Reports.DSReport
            If PrintOpID = "" Then
                Exit Function

            ElseIf PrintOpID = "1" Then
                RptSql = ("Select DisOrderNo,EmployeeCode,DisOrderDate,InstallmentAmount,InstallmentAmountD,EmployeeNameA,EmployeeNameE,FromMonthD,0 as PaymentAm,0 as PaymentAm,DeductionTypeNameA,DeductionTypeNameE  from ViewDedctionDetials where EmployeeCode=" & SqlLiteral(CmbEmpNo.Text) & " and DisOrderNo=" & SqlLiteral(TxtOrderNo.Text) & " " & SqlTypefrm & " order by FromMonthD")
            ElseIf PrintOpID = "2" Then
                RptSql = ("Select DisOrderNo,EmployeeCode,DisOrderDate,InstallmentAmount,InstallmentAmountD,EmployeeNameA,EmployeeNameE,FromMonthD,0 as RemainAm,0  as  PaymentAm,DeductionTypeNameA,DeductionTypeNameE  from ViewDedctionDetials where DisOrderNo<>0 " & SqlTypefrm & " order by FromMonthD")
            ElseIf PrintOpID = "3" Then
                RptSql = ("Select DisOrderNo,EmployeeCode,DisOrderDate,InstallmentAmount,InstallmentAmountD,EmployeeNameA,EmployeeNameE,FromMonthD,0 as PaymentAm,0 as PaymentAm,DeductionTypeNameA,DeductionTypeNameE   from ViewDedctionDetials where EmployeeCode=" & SqlLiteral(CmbEmpNo.Text) & " " & SqlTypefrm & " order by FromMonthD")
            End If
            '-----------------------------------------
            Dim RptPath As String = ""
            '--------------------------------------
            If currentLanguage = "ar-Sa" Then
                ' Both language branches use the same report file. Any other language value leaves
                ' RptPath empty.
                RptPath = Application.StartupPath & "\RbtDedctionOrder.rpt"
            ElseIf currentLanguage = "en-Us" Then
                RptPath = Application.StartupPath & "\RbtDedctionOrder.rpt"
            End If
            '-----------------------------------
            Dim Slc As New Reports.ClsReport
            Slc.SetvaluesForReport(RptSql, Ds, RptPath, "ViewDedctionDetials")
            Dim FRpt As New Reports.FrmMainReport
            FRpt.Show()

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Lets Enter, NUL and Backspace through. Any other key that is not a digit is marked handled,
    ''' which stops it from reaching the text box.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOrderNo.KeyPress, TxtAmount.KeyPress, TxtInsNo.KeyPress
        If Asc(e.KeyChar) = 13 OrElse Asc(e.KeyChar) = 0 OrElse Asc(e.KeyChar) = 8 Then Return
        If Not IsNumeric(e.KeyChar) Then e.Handled = True

    End Sub
    '-------------------------------------------------------
    Private Sub LoadLeave()
        ' Payment and Remain are constant zero columns that give the list its layout. Clearing and
        ' refilling the same table keeps DataGridView1 bound to it.
        Ad = New SqlDataAdapter("Select DisOrderNo,DisOrderDate,InstallmentIn,InstallmentAmount,0 as Payment,0 as Remain from Deduction where EmployeeCode =@EmployeeCode", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        cmd = New SqlCommandBuilder(Ad)
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
    End Sub
    Private Sub FrmDiscountInstall_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        ' The employee combo is filled first so it can match EmployeeCodeR. The change handler is
        ' called directly, so the employee's orders load even if setting Text raised no event.
        CmbEmpNo.Text = EmployeeCodeR
        CmbEmpNo_SelectedIndexChanged(sender, e)
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        ' Runs after PermissionString is loaded so that the permission pass inside it uses the
        ' current user's rights.
        BTNENABLEDTRUE()

        ' SAVERECORD, UPDATERECORD and PostGaid build dates from DTADDMonth.Text, so the stored
        ' month text follows this format. FillGridInsta formats DTADDMonth.Value instead, so it
        ' always uses yyyy/MM.
        If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
            DTADDMonth.CustomFormat = "yyyy/MM"
        Else
            DTADDMonth.CustomFormat = "MM/yyyy"
        End If
        ArchiveFiles()
        PostGaid()


    End Sub

    ''' <summary>
    ''' When FYear is set, every editing button is disabled, while Print and Exit keep their state.
    ''' Load and ShowConData call this after the permission pass so the lock is not undone.
    ''' </summary>
    Sub ArchiveFiles()
        If FYear = True Then
            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False

        Else

        End If

    End Sub
    Sub FillComboBoxes()
        Dim Ds As New DataSet
        Dim Sql As String

        ' The column order is swapped by language, so the name in the current language comes
        ' second, right after the ID.
        If currentLanguage = "ar-Sa" Then
            Sql = "SELECT DeductionTypeID,DeductionTypeNameA,DeductionTypeNameE FROM DeductionType"
        Else
            Sql = "SELECT DeductionTypeID,DeductionTypeNameE,DeductionTypeNameA FROM DeductionType"
        End If
        Clsmain.filldataset(CmTypeLeave, Ds, Sql, "2")
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
        End If
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()

    End Sub
    ''' <summary>
    ''' Sets insert mode and clears the fields before the defaults are written, so the cleared
    ''' values do not overwrite them. Setting DTADDMonth raises its change handler. Because TxtInsNo
    ''' was just cleared, that handler builds no schedule. The grid stays empty until an installment
    ''' count is typed.
    ''' </summary>
    Sub BTNADDRECORD()

        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtOrderNo.Text = Clsmain.MaxRecordC2("Deduction", "DisOrderNo")
        TxtOrderNo.Focus()
        DtOrder.Text = Format(Now, "yyyy/MM/dd")
        DTADDMonth.Text = Format(Now, "yyyy/MM")
        ChkLeave.Checked = False
        TbL.Clear()
        PostGaid()
    End Sub

    ''' <summary>
    ''' Fills the name and loads the employee's orders, then shows the current row of DataGridView1.
    ''' An employee with no orders has no current row, so the reference fails and the Catch clears
    ''' the fields.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try


            If currentLanguage = "ar-Sa" Then
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
            End If
            LoadLeave()
            ShowConData(DataGridView1.CurrentRow.Cells("DisOrderNo").Value)
        Catch ex As Exception
            CLEARDATA()
        End Try
    End Sub

    ''' <summary>
    ''' Reverse lookup from the chosen name to the code, followed by the same load as selecting a
    ''' code, including clearing the fields when the employee has no orders.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
            Else
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)
            End If

            LoadLeave()
            ShowConData(DataGridView1.CurrentRow.Cells("DisOrderNo").Value)
        Catch ex As Exception
            CLEARDATA()

        End Try
    End Sub
    ''' <summary>
    ''' Allows digits 0-9, the decimal point (46) and Backspace (8). Any other key is marked
    ''' handled. It handles the same three text boxes as the KeyPress handler above.
    ''' </summary>
    Private Sub TxtContNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOrderNo.KeyPress, TxtAmount.KeyPress, TxtInsNo.KeyPress
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
        Else
            If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Then
            Else
                e.Handled = True
            End If
        End If
    End Sub


    Private Sub DataGridView1_CellBorderStyleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.CellBorderStyleChanged

    End Sub

    ''' <summary>
    ''' FillGridInsta(1) runs again after ShowConData, so the stored schedule is reloaded even for
    ''' an order whose installment count is 0. Errors, such as a click with no current row, are
    ''' ignored.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try

            ShowConData(DataGridView1.CurrentRow.Cells("DisOrderNo").Value)
            FillGridInsta(1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmount.TextChanged

    End Sub

    ''' <summary>
    ''' Only in entry mode and only for a nonzero count. Each change rebuilds the schedule from
    ''' scratch, which discards any amounts edited in the grid. DTADDMonth_ValueChanged reuses this
    ''' method, so changing the start month also rebuilds the schedule.
    ''' </summary>
    Private Sub TxtInsNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInsNo.TextChanged
        If BtnSave.Enabled = True Then
            If Val(TxtInsNo.Text) <> 0 Then
                FillGridInsta(0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' T = 0 generates a new even schedule from the amount, count and start month. Any other value
    ''' loads the stored rows for this employee and order, with the payment columns forced to 0.
    ''' SUBSTRING(FromMonth,0,8) keeps the first seven characters, turning a stored yyyy/MM/dd value
    ''' into yyyy/MM.
    ''' </summary>
    Private Sub FillGridInsta(ByVal T As Short)
        Try
            Dim Sql As String
            If T = "0" Then
                ' The IDDis=0 query loads any rows stored under order 0. It also gives the table
                ' its four columns before the generated rows are appended.
                Sql = "select  SUBSTRING(FromMonth,0,8) as MonthDate ,InstallmentAmount as InstallAmount, PaymentAm  as  PaymentAmount,RemainAm as RemainPa  from DeductionDetails where IDDis=0"
            Else
                Sql = "select  SUBSTRING(FromMonth,0,8) as MonthDate ,InstallmentAmount as InstallAmount,0 as PaymentAmount,0 as RemainPa  from DeductionDetails where EmployeeCode=@EmployeeCode and IDDis=@IDDis "
            End If
            Dim Ad As New SqlDataAdapter(Sql, SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@IDDis", TxtOrderNo.Text)
            Dim cmd As New SqlCommandBuilder(Ad)
            TbL.Clear()
            Ad.Fill(TbL, "Deduction")
            Dim Rec As Integer = 0
            Dim Dayss As String
            Dim Month As String = ""
            Dim InsAmount As Double = 0.0
            Dim MonthDate As String = ""
            Dim RemainPaO As Double = 0.0
            Dim PaymentAmount As Double = 0.0
            If T = "0" Then
                Rec = 1
                ' Example: an amount of 1200 and a count of 3 with a start month of March give
                ' rows for March, April and May. Each row has 400 installment, 0 payment and 400
                ' remaining. The share is rounded to cents, so uneven splits can fall short of the
                ' total.
                InsAmount = Math.Round(Val(TxtAmount.Text) / Val(TxtInsNo.Text), 2)
                ' The schedule starts on day 01, so adding one month at a time never lands on a
                ' shortened month-end day.
                MonthDate = Format(DTADDMonth.Value, "yyyy/MM") & "/01"
                Do While Val(TxtInsNo.Text) >= Rec

                    RemainPaO = Val(InsAmount) - Val(PaymentAmount)
                    Dim R = TbL.Tables("Deduction").NewRow
                    R("MonthDate") = Format(DateAdd("M", 0, MonthDate), "yyyy/MM")
                    R.Item("InstallAmount") = Math.Round(Val(InsAmount), 2)
                    R.Item("PaymentAmount") = Math.Round(Val(PaymentAmount), 2)
                    R.Item("RemainPa") = Math.Round(Val(RemainPaO), 2)

                    TbL.Tables("Deduction").Rows.Add(R)
                    Rec = Rec + 1
                    MonthDate = Format(DateAdd("M", 1, MonthDate), "yyyy/MM/dd")
                    ' Payment is reset every pass, so each generated row starts with nothing paid.
                    PaymentAmount = 0.0
                Loop
            Else
            End If
            DataGridView2.DataSource = TbL.Tables("Deduction")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Called after row RD's amount is edited. Rows up to RD keep their amounts, and those amounts
    ''' are summed. Every later row gets an equal share of what is left, rounded to cents, and
    ''' RemainPa is recomputed on all rows. Example: 1000 over 4 rows with row 0 set to 400 leaves
    ''' 600 over 3 rows, or 200 each. When RD is the last row, no later row exists, so no division
    ''' takes place.
    ''' </summary>
    Function Loansddd(ByVal RD As Short)
        Try
            Dim SumLoans As Double = 0
            Dim Loan As Double = 0
            For Each R As DataGridViewRow In DataGridView2.Rows
                If R.Index > RD Then

                    ' The share is computed on the first row after RD and reused for the remaining
                    ' rows.
                    If Val(Loan) = 0 Then
                        Loan = Math.Round((Val(TxtAmount.Text) - Val(SumLoans)) / (DataGridView2.Rows.Count - RD - 1), 2)
                    End If
                    R.Cells("InstallAmount").Value = Val(Loan)
                    R.Cells("RemainPa").Value = Val(R.Cells("InstallAmount").Value) - Val(R.Cells("PaymentAmount").Value)
                Else
                    SumLoans = Val(R.Cells("InstallAmount").Value) + Val(SumLoans)
                    R.Cells("RemainPa").Value = Val(R.Cells("InstallAmount").Value) - Val(R.Cells("PaymentAmount").Value)

                End If
            Next
        Catch ex As Exception

        End Try
    End Function


    Private Sub DataGridView2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick

    End Sub

    Private Sub DataGridView2_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellEnter

    End Sub

    Private Sub DataGridView2_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged

    End Sub


    ''' <summary>
    ''' Having a handler stops DataGridView from showing its default error dialog for values that
    ''' fail to convert. The rejected value is left in the cell for the user to correct.
    ''' </summary>
    Private Sub DataGridView2_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView2.DataError
        Try

        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    ''' <summary>
    ''' Renumbers the S column from 1 over every row except the new-row placeholder each time rows
    ''' are added. The serial therefore always matches row order.
    ''' </summary>
    Private Sub DataGridView2_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView2.RowsAdded
        Try

            Dim counter As Integer = 1
            For Each row As DataGridViewRow In DataGridView2.Rows
                'add value to first cell 
                If Not row.IsNewRow Then
                    row.Cells("S").Value = counter
                    'increment after value added 
                    counter += 1
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub



    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DTADDMonth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTADDMonth.ValueChanged
        Try
            TxtInsNo_TextChanged(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmbEmpName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectedIndexChanged

    End Sub


    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click

    End Sub
    ''' <summary>
    ''' Sets EmpS before the modal search dialog opens, and reads EmployeeCodeR after it closes.
    ''' Assigning the code to the combo lets its change handler load that employee's orders when the
    ''' selection changes.
    ''' </summary>
    Sub BTNBROWSEEMPLOYEE()
        EmpS = "1"
        Dim FSO As New FrmSearchEmployees()
        FSO.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR

    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    ''' <summary>
    ''' Reacts only in entry mode. An InstallAmount edit re-spreads the remainder through Loansddd.
    ''' A PaymentAmount above the installment is capped at the installment; otherwise RemainPa is
    ''' recomputed. A MonthDate edit renumbers the months of every later row. If the current month
    ''' cell cannot be read as a date, the Catch skips all of this.
    ''' </summary>
    Private Sub DataGridView2_CellValidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellValidated

        Try
            Dim MonthDate As Date = DataGridView2.CurrentRow.Cells("MonthDate").Value.ToString()
            Dim Rows As Integer = e.RowIndex
            If BtnSave.Enabled = True Then
                If e.ColumnIndex = DataGridView2.Columns("InstallAmount").Index.ToString Then
                    Loansddd(Rows)
                ElseIf e.ColumnIndex = DataGridView2.Columns("PaymentAmount").Index.ToString Then
                    If Val(DataGridView2.CurrentRow.Cells("InstallAmount").Value.ToString()) < Val(DataGridView2.CurrentRow.Cells("PaymentAmount").Value.ToString()) Then
                        DataGridView2.CurrentRow.Cells("PaymentAmount").Value = DataGridView2.CurrentRow.Cells("InstallAmount").Value.ToString
                    Else
                        DataGridView2.CurrentRow.Cells("RemainPa").Value = Val(DataGridView2.CurrentRow.Cells("InstallAmount").Value.ToString()) - Val(DataGridView2.CurrentRow.Cells("PaymentAmount").Value.ToString)

                    End If
                End If
                If e.ColumnIndex = DataGridView2.Columns("MonthDate").Index.ToString Then
                    For Each R As DataGridViewRow In DataGridView2.Rows
                        If R.Index > Rows Then

                            ' Each later row is one month after the row above it. If the edited
                            ' row holds month M, the next rows become M+1, M+2 and so on, in
                            ' yyyy/MM form.
                            MonthDate = DateAdd("M", 1, MonthDate)
                            R.Cells("MonthDate").Value = Format(DateAdd("M", 0, MonthDate), "yyyy/MM")
                        End If
                    Next
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
