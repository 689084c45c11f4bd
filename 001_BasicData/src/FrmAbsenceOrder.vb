Imports System.Data.SqlClient
''' <summary>
''' Absence orders (AbsenceOrder): the absent days from start to end and the amount deducted for them.
''' The table has no order number, so an order is known by its ID. ReDate is the first absent day, as
''' FrmStatusLeaveMonths writes it, and TypeID is 0 like its rows; once the payroll of that day's month
''' is prepared the order is locked.
''' </summary>
Public Class FrmAbsenceOrder
    ''' <summary>
    ''' False (set by BTNADDRECORD) inserts a new order; True (set by BTNUPDATERECORD) updates the
    ''' shown one.
    ''' </summary>
    Dim X As Boolean = True
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Tb is created once and reused. LoadOrders clears and refills it, and the employee handler
    ''' reads its first row, which is the order with the lowest ID.
    ''' </summary>
    Dim Tb As New DataTable
    ''' <summary>The caption from the layout; PostGaid adds the order's state to it.</summary>
    Dim Caption As String = ""
    ''' <summary>
    ''' Each button follows its own permission number in PermissionString, which the Load handler
    ''' reads before the first call. This only sets buttons, so BTNENABLEDTRUE calls it after
    ''' enabling them and it can only turn them off.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim ClsPer As New FilesManager.ClsPermissions
        BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 228)
        BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 229)
        BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 230)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 231)
    End Sub
    ''' <summary>
    ''' Enables or disables every input, at any depth.
    ''' </summary>
    Sub EnableInputs(ByVal root As Control, ByVal Value As Boolean)
        ' Children are visited before the type test, so inputs inside panels, group boxes and tab
        ' pages are reached. Containers, the grid and buttons are not among the four types, so
        ' they keep their state.
        For Each ctrl As Control In root.Controls
            EnableInputs(ctrl, Value)
            If TypeOf ctrl Is TextBox OrElse TypeOf ctrl Is ComboBox OrElse TypeOf ctrl Is DateTimePicker OrElse TypeOf ctrl Is CheckBox Then ctrl.Enabled = Value
        Next
    End Sub
    Private Sub CLEARDATA()
        ' Only text boxes placed directly on the form are cleared. Text boxes inside a container
        ' keep their text, and date pickers and combos are left as they are.
        For Each ctl As Control In Controls
            If TypeOf ctl Is TextBox Then ctl.Text = ""
        Next
    End Sub
    ''' <summary>
    ''' Browse mode. Permissions, the archived year and PostGaid run after it and can only switch
    ''' buttons off.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnNew.Enabled = True
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True
        ' Inputs are disabled first and the employee pickers and Browse are re-enabled last. In
        ' browse mode the employee can still be changed while everything else is read-only.
        EnableInputs(Me, False)
        SetThisFormPermissions()
        ArchiveFiles()
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        BtnBrowse.Enabled = True
    End Sub
    ''' <summary>
    ''' Edit mode. The employee pickers are locked while an order is open.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnNew.Enabled = False
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        BtnPrint.Enabled = False
        ' EnableInputs enables the employee combos too, so they are switched off again right after
        ' it. TxtDays is ReadOnly from Load, so enabling it still leaves it uneditable.
        EnableInputs(Me, True)
        CmbEmpNo.Enabled = False
        CmbEmpName.Enabled = False
        BtnBrowse.Enabled = False
    End Sub
    ''' <summary>
    ''' With FYear True (an archived year) every write button is disabled.
    ''' </summary>
    Sub ArchiveFiles()
        If FYear = True Then
            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub
    Private Sub FrmAbsenceOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The layout's caption is kept before anything changes Me.Text, because PostGaid rebuilds
        ' the title from it each time.
        Caption = Me.Text
        ' The permission string must be loaded before the employee handler below runs, because
        ' that handler reaches SetThisFormPermissions through BTNENABLEDTRUE.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        TxtDays.ReadOnly = True
        FillComboBoxes()
        CmbEmpNo.Text = EmployeeCodeR
        ' The handler is called directly so the orders load even when setting the text raises no
        ' index change, for example when the code is empty.
        CmbEmpNo_SelectedIndexChanged(sender, e)
    End Sub
    Sub FillComboBoxes()
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
        End If
    End Sub
    ''' <summary>
    ''' Lists the employee's orders and shows the first; an employee without orders leaves the
    ''' fields empty.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        ' The name combo's value is set to the code. Order matters here: CLEARDATA and
        ' BTNENABLEDTRUE reset the fields and buttons before PostGaid and ShowConData apply the
        ' first order's data and its payroll lock.
        CmbEmpName.SelectedValue = CmbEmpNo.Text
        LoadOrders()
        CLEARDATA()
        BTNENABLEDTRUE()
        PostGaid()
        If Tb.Rows.Count > 0 Then ShowConData(Tb.Rows(0)("ID").ToString)
    End Sub
    Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        CmbEmpNo.Text = CmbEmpName.SelectedValue & ""
    End Sub
    Private Sub LoadOrders()
        ' Only the grid's columns are selected. ShowConData reads the full row, including Note, by
        ' ID.
        Dim Ad As New SqlDataAdapter("Select ID,AbsenceOrderStartDate,AbsenceOrderEndDate,CountAbsentNo,AbsenceAmount from AbsenceOrder where EmployeeCode=@EmployeeCode order by ID", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        ' Clear removes the rows but keeps the columns, so each refill replaces the previous
        ' employee's orders in the same bound table.
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
    End Sub
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' This acts only in browse mode (Save disabled), so a click while adding or editing cannot
        ' overwrite what is being typed.
        If BtnSave.Enabled = False AndAlso DataGridView1.CurrentRow IsNot Nothing Then ShowConData(DataGridView1.CurrentRow.Cells("ID").Value & "")
    End Sub
    ''' <summary>
    ''' Loads one order into the fields, then applies the buttons, the permissions and the locks.
    ''' </summary>
    Sub ShowConData(ByVal OrderNo As String)
        Try
            ' Browse mode is applied before the read and PostGaid after it, so the payroll lock
            ' has the last word on Edit and Delete. Val turns an empty or non-numeric OrderNo into
            ' 0, which matches no row and leaves the fields as they were. Any error is swallowed.
            BTNENABLEDTRUE()
            Using cnn As New SqlConnection(SqlConstring)
                Dim cmd As New SqlCommand("Select * from AbsenceOrder where ID=@ID", cnn)
                cmd.Parameters.AddWithValue("@ID", Val(OrderNo))
                cnn.Open()
                Dim Dr As SqlDataReader = cmd.ExecuteReader
                If Dr.Read Then
                    TxtOrderNo.Text = Dr("ID").ToString
                    ' Values are rounded to two places for display, so a stored 150.456 shows as
                    ' 150.46.
                    TxtDays.Text = Math.Round(Val(Dr("CountAbsentNo").ToString), 2)
                    ' When a date actually changes, DTStart_ValueChanged recomputes TxtDays from
                    ' the dates and replaces the stored CountAbsentNo just shown.
                    DTStart.Text = Dr("AbsenceOrderStartDate").ToString
                    DTEnd.Text = Dr("AbsenceOrderEndDate").ToString
                    TxtAmount.Text = Math.Round(Val(Dr("AbsenceAmount").ToString), 2)
                    TxtNote.Text = Dr("Note").ToString
                End If
                Dr.Close()
            End Using
            PostGaid()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shows in the caption whether the payroll of the first absent day's month is prepared; if it is,
    ''' Edit and Delete stay disabled.
    ''' </summary>
    Public Sub PostGaid()
        Me.Text = Caption
        ' With no order shown, the caption stays plain and the buttons keep what BTNENABLEDTRUE
        ' and the permissions gave them.
        If TxtOrderNo.Text = "" Then Exit Sub
        If PayRollDone() Then
            Me.Text = Caption & " | " & Clsmain.GetMsg("PayRollPost")
            BtnDelete.Enabled = False
            BtnEdit.Enabled = False
        Else
            Me.Text = Caption & " | " & Clsmain.GetMsg("PayRollNoPost")
        End If
    End Sub
    ''' <summary>
    ''' True when the payroll of the order's month (month text, a slash and its last day, as
    ''' PayRoll.PayRollDate holds it) is already prepared for the employee.
    ''' </summary>
    Function PayRollDone() As Boolean
        Using cnn As New SqlConnection(SqlConstring)
            Dim cmd As New SqlCommand("Select count(*) from PayRoll where EmployeeCode=@EmployeeCode and PayRollDate=@PayRollDate", cnn)
            cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            ' This assumes DTStart.Text begins with the year and month as 'yyyy/MM', the form
            ' BTNADDRECORD writes. The key is its first seven characters, a slash and the
            ' Clsmain.GetAnyDays result. The employee comes from CmbEmpNo, so the check always
            ' uses the shown employee.
            cmd.Parameters.AddWithValue("@PayRollDate", DTStart.Text.Substring(0, 7) & "/" & Clsmain.GetAnyDays(DTStart.Value))
            cnn.Open()
            ' A null result becomes "" and Val gives 0, so only a non-zero count means the payroll
            ' is prepared.
            Return Val(cmd.ExecuteScalar() & "") <> 0
        End Using
    End Function
    Function Validations() As Boolean
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Return False
        End If
        ' Dates are compared without time. Equal dates pass and give a one-day order.
        If DTStart.Value.Date > DTEnd.Value.Date Then
            MessageBox.Show(Clsmain.GetMsg("DataMin"), Clsmain.GetMsg("HeaderRepN"))
            DTStart.Focus()
            Return False
        End If
        ' Val of an empty or non-numeric text is 0, so a blank amount is rejected here too.
        If Val(TxtAmount.Text) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("Amount"), Clsmain.GetMsg("HeaderRepN"))
            TxtAmount.Focus()
            Return False
        End If
        ' The check uses the start date as it stands now, so it refuses both a new order and an
        ' edit that moves into a prepared month.
        If PayRollDone() Then
            MessageBox.Show(Clsmain.GetMsg("DonePay"), Clsmain.GetMsg("HeaderRepN"))
            Return False
        End If
        Return True
    End Function
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    Sub BTNSAVEANDUPDATERECORD()
        If Validations() = False Then Exit Sub
        Using cnn As New SqlConnection(SqlConstring)
            Dim cmd As New SqlCommand("", cnn)
            ' Every parameter is added for both statements. The insert does not use @ID.
            cmd.Parameters.AddWithValue("@ID", Val(TxtOrderNo.Text))
            cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            cmd.Parameters.AddWithValue("@CountAbsentNo", Val(TxtDays.Text))
            cmd.Parameters.AddWithValue("@AbsenceOrderStartDate", DTStart.Text)
            cmd.Parameters.AddWithValue("@AbsenceOrderEndDate", DTEnd.Text)
            cmd.Parameters.AddWithValue("@AbsenceAmount", Val(TxtAmount.Text))
            cmd.Parameters.AddWithValue("@Note", TxtNote.Text)
            ' ReDate takes the start date text, keeping it equal to AbsenceOrderStartDate.
            cmd.Parameters.AddWithValue("@ReDate", DTStart.Text)
            cmd.Parameters.AddWithValue("@TypeID", 0)
            If X = False Then
                cmd.CommandText = "Insert into AbsenceOrder (EmployeeCode,CountAbsentNo,AbsenceOrderStartDate,AbsenceOrderEndDate,AbsenceAmount,Note,ReDate,TypeID) Values (@EmployeeCode,@CountAbsentNo,@AbsenceOrderStartDate,@AbsenceOrderEndDate,@AbsenceAmount,@Note,@ReDate,@TypeID)"
            Else
                cmd.CommandText = "Update AbsenceOrder set EmployeeCode=@EmployeeCode,CountAbsentNo=@CountAbsentNo,AbsenceOrderStartDate=@AbsenceOrderStartDate,AbsenceOrderEndDate=@AbsenceOrderEndDate,AbsenceAmount=@AbsenceAmount,Note=@Note,ReDate=@ReDate,TypeID=@TypeID where ID=@ID"
            End If
            Try
                cnn.Open()
                ' When no row is affected or an error is swallowed, nothing else happens and the
                ' form stays in edit mode with the entries intact.
                If cmd.ExecuteNonQuery() > 0 Then
                    If X = False Then
                        ' The same command and parameters are reused, and the employee's highest
                        ' ID is taken as the new order's number.
                        cmd.CommandText = "Select max(ID) from AbsenceOrder where EmployeeCode=@EmployeeCode"
                        TxtOrderNo.Text = cmd.ExecuteScalar() & ""
                    End If
                    LoadOrders()
                    ' ShowConData returns the form to browse mode and applies the payroll lock for
                    ' the saved order.
                    ShowConData(TxtOrderNo.Text)
                    Beep()
                End If
            Catch ex As Exception
            End Try
        End Using
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    Sub BTNADDRECORD()
        ' X stays False after a save until Edit runs, because only BTNUPDATERECORD sets it True.
        X = False
        CLEARDATA()
        BtnEnableFalse()
        ' Setting both dates to today raises ValueChanged, so TxtDays starts at 1. The caption is
        ' reset because no order is shown yet.
        DTStart.Text = Format(Now, "yyyy/MM/dd")
        DTEnd.Text = Format(Now, "yyyy/MM/dd")
        Me.Text = Caption
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    Sub BTNUPDATERECORD()
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        ' The update targets the ID in TxtOrderNo, which the non-empty check above requires.
        X = True
        BtnEnableFalse()
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    Sub BTNUNDORECORD()
        CLEARDATA()
        BTNENABLEDTRUE()
        ' PostGaid runs on whatever is left in TxtOrderNo. ShowConData then reloads the current
        ' grid row, resetting the fields and reapplying the lock. With no current row, the cleared
        ' form remains.
        PostGaid()
        If DataGridView1.CurrentRow IsNot Nothing Then ShowConData(DataGridView1.CurrentRow.Cells("ID").Value & "")
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    Sub DELETEDRECORD()
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        If MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Try
            Using cnn As New SqlConnection(SqlConstring)
                ' The employee code is part of the condition, so only an order of the shown
                ' employee can be removed.
                Dim cmd As New SqlCommand("Delete from AbsenceOrder where ID=@ID and EmployeeCode=@EmployeeCode", cnn)
                cmd.Parameters.AddWithValue("@ID", Val(TxtOrderNo.Text))
                cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                cnn.Open()
                cmd.ExecuteNonQuery()
            End Using
            ' Re-running the employee handler reloads the list and shows the first remaining
            ' order, or an empty form.
            CmbEmpNo_SelectedIndexChanged(Nothing, Nothing)
        Catch ex As Exception
            MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Sub
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' The print options give this order (1), all orders (2) or the employee's orders (3), and a
    ''' filter (SqlTypefrm) on the columns of ViewAbsence.
    ''' </summary>
    Sub BTNPRINTED()
        Try
            EmployeeCodeR = CmbEmpNo.Text
            ' TypeFrm is set only while the options dialog is open and is cleared right after it.
            ' PrintOpID and SqlTypefrm are read once the dialog closes.
            TypeFrm = "FrmAbes"
            Dim FSo As New FrmOptionsPrintSearch
            FSo.ShowDialog()
            TypeFrm = ""
            Dim RptSql As String = "Select * from ViewAbsence where "
            ' An empty PrintOpID prints nothing, and any value other than 1 or 2 falls to the
            ' employee filter.
            If PrintOpID = "" Then
                Exit Sub
            ElseIf PrintOpID = "1" Then
                RptSql &= "ID=@ID"
            ElseIf PrintOpID = "2" Then
                RptSql &= "ID<>0"
            Else
                RptSql &= "EmployeeCode=@EmployeeCode"
            End If
            ' SqlTypefrm is appended straight after the condition, so it must be empty or start
            ' with its own space and connector.
            Dim RptAd As New SqlDataAdapter(RptSql & SqlTypefrm, SqlConstring)
            ' Both parameters are always supplied, whichever one the chosen filter uses.
            RptAd.SelectCommand.Parameters.AddWithValue("@ID", Val(TxtOrderNo.Text))
            RptAd.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Dim Ds As New Reports.DSReport
            RptAd.Fill(Ds, "ViewAbsence")
            Dim Slc As New Reports.ClsReport
            ' ClsReport receives the filled dataset and the report file from the program's folder.
            ' FrmMainReport is shown without waiting, and any error ends the print silently.
            Slc.SetvaluesForReport("", Ds, Application.StartupPath & "\RbtAbsenceOrder.rpt", "ViewAbsence")
            Dim FRpt As New Reports.FrmMainReport
            FRpt.Show()
        Catch ex As Exception
        End Try
    End Sub
    Sub BTNBROWSEEMPLOYEE()
        ' EmpS is set before the search dialog opens. EmployeeCodeR, read after it closes, becomes
        ' the code, and setting that text can raise CmbEmpNo_SelectedIndexChanged to load the
        ' employee.
        EmpS = "1"
        Dim FSO As New FrmSearchEmployees()
        FSO.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR
    End Sub
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub TxtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDays.KeyPress, TxtAmount.KeyPress
        ' Backspace (8), '.' (46) and digits are kept. More than one dot can still be typed, and
        ' Val stops at the second, so "12.5.3" gives 12.5.
        If Asc(e.KeyChar) <> 8 AndAlso Asc(e.KeyChar) <> 46 AndAlso Not IsNumeric(e.KeyChar) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' The day count follows the dates: end minus start plus one.
    ''' </summary>
    Private Sub DTStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTStart.ValueChanged, DTEnd.ValueChanged
        ' Start and end on the same day give 1. An end one day before the start gives 0, which
        ' Validations refuses through its date check.
        TxtDays.Text = DateDiff(DateInterval.Day, DTStart.Value.Date, DTEnd.Value.Date) + 1
    End Sub
    ''' <summary>
    ''' The sibling screens' keys; each acts only when its button is enabled. Escape closes the
    ''' form and stops here; every other key then goes on to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter is turned into Tab but not marked handled, so it also reaches the base. Each key
        ' is tested on its own and calls the same routine as its button.
        If keyData = Keys.Return Then SendKeys.Send("{TAB}")
        If keyData = Keys.F2 AndAlso BtnNew.Enabled Then BTNADDRECORD()
        If keyData = Keys.F3 AndAlso BtnEdit.Enabled Then BTNUPDATERECORD()
        If keyData = Keys.F4 AndAlso BtnPrint.Enabled Then BTNPRINTED()
        If keyData = Keys.F5 AndAlso BtnSave.Enabled Then BTNSAVEANDUPDATERECORD()
        If keyData = Keys.F6 AndAlso BtnUndo.Enabled Then BTNUNDORECORD()
        If keyData = Keys.F8 AndAlso BtnDelete.Enabled Then DELETEDRECORD()
        ' F12 depends on CmbEmpNo, which is disabled while an order is open.
        If keyData = Keys.F12 AndAlso CmbEmpNo.Enabled Then BTNBROWSEEMPLOYEE()
        ' Escape returns True only when it closes the form. While editing, BtnExit is disabled and
        ' Escape falls through to the base.
        If keyData = Keys.Escape AndAlso BtnExit.Enabled Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
