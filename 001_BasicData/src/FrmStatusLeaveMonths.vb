' Shows a month-by-day attendance grid for the employees of one branch and department, and lets
' the user change the status of one employee-day from a context menu. FillGrid runs the
' LeaveMonthly stored procedure into the form-level DataSet Tb and binds it to the grid.
' GetImageSsColumes then turns the numeric day codes into coloured symbols, and BTNPRINTED prints
' the same Tb. A cell click sets EmpID and a two-digit DayID, and every later action appends DayID
' to the month text to name the target day. The absence and leave conversions write their rows and
' reload the grid; the attendance conversions call SAVERECORD in in/out pairs that pass ST and OV
' between calls and need the period margins GetPeriodSetting loads at startup.
Imports Classes.ClsMain.Temp
Public Class FrmStatusLeaveMonths
    Dim Clsmain As New Classes.ClsClasses()
    ''' <summary>
    ''' Tb holds the EmployeesStats table that FillGrid loads; GetImageSsColumes takes its row count
    ''' from it and BTNPRINTED hands it to the report, so printing shows whatever the last FillGrid
    ''' loaded.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' EmpID and DayID are set by DGData_CellClick; the save routines return early while EmpID is
    ''' empty, and DayID is the two-digit day appended to the month text.
    ''' </summary>
    Dim EmpID As String = ""
    Dim DayID As String = ""
    ''' <summary>
    ''' SAVERECORD picks PO and PC on each call from PO1/PC1 or PO2/PC2, which GetPeriodSetting
    ''' fills from SettingSystemHR; they are used as hours added before the period start and after
    ''' its end, and all stay "0" if that table has no row.
    ''' </summary>
    Dim PO As String = "0"
    Dim PO1 As String = "0"
    Dim PO2 As String = "0"
    Dim PC As String = "0"
    Dim PC1 As String = "0"
    Dim PC2 As String = "0"
    ''' <summary>
    ''' GetAttandancePriod writes FromTime, ToTime, MuLeat, FromTime24 and ToTime24 into Obj slots 0
    ''' to 4, and SAVERECORD puts the reading time it was given into slot 5.
    ''' </summary>
    Dim Obj(6) As Object
    ''' <summary>
    ''' ST and OV carry state from the in-reading call of SAVERECORD (PeriodType 0) to the
    ''' out-reading call that follows for the same period; ST is 1 when the in-reading was at or
    ''' before the shift start, 2 when it was at or after the end, and OV holds those minutes.
    ''' </summary>
    Private ST As Integer = 0
    Private OV As Integer = 0
    Private Sub FrmStatusLeaveMonths_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The TypeCalendarNo setting only decides the order of year and month in DtOrder's
            ' text; every day string built later adds "/" and DayID to that text, so with "0" it
            ' reads year/month/day and otherwise month/year/day.
            If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
                DtOrder.CustomFormat = "yyyy/MM"
            Else
                DtOrder.CustomFormat = "MM/yyyy"
            End If
            ' Loads PO1, PO2, PC1 and PC2 once for the form; SAVERECORD reads them, so this must
            ' run before any attendance conversion.
            GetPeriodSetting()
            Dim SQL As String = ""
            Dim Ds As New DataSet

            SQL = "SELECT BWCode,BWBrWaName,BWBrWaName FROM BranchsAndWarehouse where BWType=0"
            ' The branch combo lists branches with BWType 0 and then starts on the shared
            ' BranchID.
            Clsmain.filldataset(CmbBranchName, Ds, SQL, "1")
            CmbBranchName.SelectedValue = BranchID
            Dim Ds1003 As New DataSet
            If currentLanguage = "ar-Sa" Then
                SQL = "SELECT DepartmentID,DepartmentNameA,DepartmentNameE FROM Departments"
            Else
                SQL = "SELECT DepartmentID,DepartmentNameE,DepartmentNameA FROM Departments"
            End If
            Clsmain.filldataset(CmbJobDepartment, Ds1003, SQL, "1")
            ' The department combo starts on value 0, which FillGrid sends unchanged as @DepID.
            CmbJobDepartment.SelectedValue = 0
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enter moves focus the way Tab does. F4, F7 and Escape run print, refresh and close only
    ''' while the matching button is enabled. Escape closes the form and stops here; every other
    ''' key then goes on to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled Then
                BTNPRINTED()
            Else
            End If
        End If
        If keyData = Keys.F7 Then
            If BtnDetails.Enabled Then
                FillGrid()
            Else
            End If
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled Then
                Me.Close()
                Return True
            Else
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Reloads the month grid: it runs LeaveMonthly with the chosen branch, month, day count and
    ''' department, fills Tb's EmployeesStats table, binds it to DGData and recolours the day cells.
    ''' It is called on Shown, on F7, from BtnDetails and after each successful absence or leave
    ''' save, and any exception is swallowed without a message.
    ''' </summary>
    Private Sub FillGrid()
        Try
            ' DayNO is whatever Clsmain.GetAnyDays returns for the month text, and it is passed to
            ' the procedure as @DNo.
            Dim DayNO As String = Clsmain.GetAnyDays(DtOrder.Text)
            Dim sqlConn As New SqlClient.SqlConnection
            Dim Ocmd As SqlClient.SqlCommand
            Dim Ad As SqlClient.SqlDataAdapter
            Dim cmd As New SqlClient.SqlCommand

            sqlConn.ConnectionString = SqlConstring
            sqlConn.Open()
            cmd = sqlConn.CreateCommand()
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "LeaveMonthly"
            cmd.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
            ' @DateRes is the month text with a trailing "/", the same prefix the save routines
            ' later complete with a two-digit day.
            cmd.Parameters.AddWithValue("@DateRes", DtOrder.Text + "/")
            cmd.Parameters.AddWithValue("@DNo", DayNO)
            cmd.Parameters.AddWithValue("@DepID", CmbJobDepartment.SelectedValue)
            ' The adapter is built from the procedure name alone; replacing its SelectCommand with
            ' cmd is what brings the stored-procedure type and the four parameters into Fill.
            Ad = New SqlClient.SqlDataAdapter(cmd.CommandText, sqlConn)
            Ad.SelectCommand = cmd
            ' Clearing Tb first makes each reload replace the earlier rows, because Fill adds rows
            ' to an existing table of the same name.
            Tb.Clear()
            Ad.Fill(Tb, "EmployeesStats")
            DGData.DataSource = Tb.Tables("EmployeesStats")
            sqlConn.Close()
            ' Recolouring must come after binding, because GetImageSsColumes reads the grid cells.
            ' Any exception it raises lands in this method's catch.
            GetImageSsColumes()
        Catch ex As Exception

        End Try
    End Sub
    Sub GetImageSsColumes()
        Dim I As Integer
        For I = 0 To Tb.Tables("EmployeesStats").Rows.Count - 1
            For J As Integer = 1 To 31
                ' Each code is overwritten by its symbol in place, so the numbers are gone from
                ' the grid after this pass, and only a fresh FillGrid brings them back.
                If DGData.Rows(I).Cells("Day" & J & "").Value = 1 Then
                    DGData.Item(DGData.Columns("Day" & J & "").Index, I).Style.BackColor = Color.LimeGreen
                    DGData.Item(DGData.Columns("Day" & J & "").Index, I).Value = "/"
                ElseIf DGData.Rows(I).Cells("Day" & J & "").Value = 2 Then
                    DGData.Item(DGData.Columns("Day" & J & "").Index, I).Style.BackColor = Color.IndianRed
                    DGData.Item(DGData.Columns("Day" & J & "").Index, I).Value = "X"
                ElseIf DGData.Rows(I).Cells("Day" & J & "").Value = 3 Then
                    DGData.Item(DGData.Columns("Day" & J & "").Index, I).Style.BackColor = Color.PowderBlue
                    DGData.Item(DGData.Columns("Day" & J & "").Index, I).Value = "@"
                ElseIf DGData.Rows(I).Cells("Day" & J & "").Value = 4 Then
                    DGData.Item(DGData.Columns("Day" & J & "").Index, I).Style.BackColor = Color.Orange
                    DGData.Item(DGData.Columns("Day" & J & "").Index, I).Value = "#"
                Else
                    DGData.Item(DGData.Columns("Day" & J & "").Index, I).Value = "!"
                End If
            Next
        Next
    End Sub
    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FillGrid()
    End Sub
    ''' <summary>
    ''' Stores the clicked row's employee in EmpID and in the shared EmployeeCodeR, and works out
    ''' DayID from the column position; the context menu and every conversion then act on that
    ''' employee and day.
    ''' </summary>
    Private Sub DGData_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGData.CellClick
        EmpID = DGData.CurrentRow.Cells("EmployeeCode").Value.ToString()
        EmployeeCodeR = DGData.CurrentRow.Cells("EmployeeCode").Value.ToString()
        ' Day columns are taken to start at index 5: clicking column index 7 gives 7 - 4 = 3,
        ' padded to "03", while index 18 gives "14" with no padding.
        DayID = Val(e.ColumnIndex.ToString()) - 4
        If Len(DayID.ToString()) = 1 Then DayID = "0" & DayID
    End Sub
    Private Sub DUY_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FillGrid()
    End Sub
    ''' <summary>
    ''' Works out the money value of one absence for EmpID. It takes a daily rate from the payroll
    ''' components that the ChAbsent setting chooses, divides it by 30 and multiplies it by the
    ''' AveAbsen figure from EmployessPeriod. It returns Nothing if any query throws, and 0 when
    ''' ChAbsent is outside 0 to 4, because DayPrice then stays empty and Val of it is 0.
    ''' </summary>
    Function GetAmountAbse()
        Try
            Dim DayPrice As String = ""
            Dim DayUse As String = Val(Clsmain.GetEnter2("SettingSystemHR", "ChAbsent"))
            Dim AveLeat As String = Clsmain.MaxAccount1("Select AveAbsen from EmployessPeriod where EmployeeCode ='" & Replace(EmpID, "'", "''") & "' ")
            ' ChAbsent chooses which dbo.PayrollDes component numbers are summed: 0 uses 1 only, 1
            ' uses 1 to 5, 2 uses 1 and 2, 3 uses 1, 2 and 5, and 4 uses 1 and 3.
            If DayUse = 0 Then
                DayPrice = (Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'','',1) as Net from EmployeesDetails where EmployeeCode ='" & Replace(EmpID, "'", "''") & "' ")) / 30
            ElseIf DayUse = 1 Then
                DayPrice = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'','',1) + dbo.PayrollDes(EmployeeCode,'','',2) + dbo.PayrollDes(EmployeeCode,'','',3) + dbo.PayrollDes(EmployeeCode,'','',4) + dbo.PayrollDes(EmployeeCode,'','',5) as Net from EmployeesDetails where EmployeeCode ='" & Replace(EmpID, "'", "''") & "' ") / 30
            ElseIf DayUse = 2 Then
                DayPrice = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'','',1) + dbo.PayrollDes(EmployeeCode,'','',2) as Net from EmployeesDetails where EmployeeCode ='" & Replace(EmpID, "'", "''") & "' ") / 30
            ElseIf DayUse = 3 Then
                DayPrice = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'','',1) + dbo.PayrollDes(EmployeeCode,'','',2) + dbo.PayrollDes(EmployeeCode,'','',5) as Net from EmployeesDetails where EmployeeCode ='" & Replace(EmpID, "'", "''") & "' ") / 30
            ElseIf DayUse = 4 Then
                DayPrice = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'','',1) + dbo.PayrollDes(EmployeeCode,'','',3)  as Net from EmployeesDetails where EmployeeCode ='" & Replace(EmpID, "'", "''") & "' ") / 30
            End If
            ' Example: components that sum to 3000 give a day rate of 100; with AveAbsen 1.5 the
            ' result is Math.Round(150, 2) = 150.
            GetAmountAbse = Math.Round(Val(Val(DayPrice) * Val(AveLeat)), 2)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Turns the selected day into an absence. In one transaction it deletes the attendance rows of
    ''' EmpID dated on that day, then inserts one AbsenceOrder row priced by GetAmountAbse. Both
    ''' steps commit or roll back together, and only a successful insert reloads the grid and beeps.
    ''' </summary>
    Sub SAVERECORDAbsent()

        If EmpID = "" Then Exit Sub

        ' The connection is opened and the transaction begun before the Try, so a failure there is
        ' not caught here and goes to the caller.
        Dim Trans As SqlClient.SqlTransaction
        Dim sqlConn As New SqlClient.SqlConnection
        sqlConn.ConnectionString = SqlConstring
        sqlConn.Open()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = sqlConn
        Trans = sqlConn.BeginTransaction
        cmd.Transaction = Trans
        cmd.CommandType = CommandType.Text
        Try
            ' The delete matches on employee and day only, so it removes both periods and both the
            ' in and out rows for that day.
            cmd.CommandText = "Delete from AttendanceEmployessPeriod where EmployeeCode=@DelEmployeeCode and DateInsert=@DelDateInsert"
            cmd.Parameters.AddWithValue("@DelEmployeeCode", EmpID)
            cmd.Parameters.AddWithValue("@DelDateInsert", DtOrder.Text & "/" & DayID)
            Dim rowsaffected = cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            cmd.CommandText = "Insert into AbsenceOrder (EmployeeCode,AbsenceOrderStartDate,AbsenceAmount,Note,ReDate,AbsenceOrderEndDate,CountAbsentNo,TypeID) Values (@EmployeeCode,@AbsenceOrderStartDate,@AbsenceAmount,@Note,@ReDate,@AbsenceOrderEndDate,@CountAbsentNo,@TypeID)"
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@AbsenceOrderStartDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@AbsenceAmount", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Note", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ReDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@AbsenceOrderEndDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CountAbsentNo", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TypeID", SqlDbType.Int).Direction = ParameterDirection.Input

            'Assign the values of the parameters.
            cmd.Parameters(0).Value = EmpID
            ' The start and end dates are today's date, while ReDate carries the selected day
            ' built from the month text and DayID.
            cmd.Parameters(1).Value = Format(Now(), "yyyy/MM/dd")
            cmd.Parameters(2).Value = GetAmountAbse()
            cmd.Parameters(3).Value = "تحويل الحضور إلى غياب"
            cmd.Parameters(4).Value = DtOrder.Text & "/" & DayID
            cmd.Parameters(5).Value = Format(Now(), "yyyy/MM/dd")
            ' CountAbsentNo 1 records a single day; SAVERECORDLeave later reads this column to
            ' decide whether an absence may become leave.
            cmd.Parameters(6).Value = 1
            cmd.Parameters(7).Value = 0

            'Execute the insert; it returns the number of rows affected.
            'it is non query since we are inserting the data.
            rowsaffected = cmd.ExecuteNonQuery()
            Trans.Commit()
            ' rowsaffected now holds the insert count, not the delete count, so a day that had no
            ' attendance rows still reloads after a successful insert.
            If rowsaffected > 0 Then
                FillGrid()
                Beep()
            End If
        Catch ex As Exception
            Trans.Rollback()
        End Try

        'Destroy the command and connection object
        cmd.Dispose()
        sqlConn.Close()
    End Sub
    ''' <summary>
    ''' Turns the selected day into a one-day leave of type TypeLeave. Like SAVERECORDAbsent, it
    ''' deletes the day's attendance rows and inserts a row in one transaction, here into
    ''' LeaveOrder, with start, end and ReDate all set to the selected day.
    ''' </summary>
    Sub SAVERECORDAbsentPersent()

        If EmpID = "" Then Exit Sub

        Dim Trans As SqlClient.SqlTransaction
        Dim sqlConn As New SqlClient.SqlConnection
        sqlConn.ConnectionString = SqlConstring
        sqlConn.Open()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = sqlConn
        Trans = sqlConn.BeginTransaction
        cmd.Transaction = Trans
        cmd.CommandType = CommandType.Text
        Try

            cmd.CommandText = "Delete from AttendanceEmployessPeriod where EmployeeCode=@DelEmployeeCode and DateInsert=@DelDateInsert"
            cmd.Parameters.AddWithValue("@DelEmployeeCode", EmpID)
            cmd.Parameters.AddWithValue("@DelDateInsert", DtOrder.Text & "/" & DayID)
            Dim rowsaffected = cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            cmd.CommandText = "Insert into LeaveOrder (LeaveOrderNo,EmployeeCode,LeaveOrderDate,TypeLeaveID,LeaveStart,LeaveEnd,LAddress,Mobile,Note,LeaveDone,CountDayLeave,RetLeaveDone,ReDate,ChPayment,TypePaymentID,Amount,DateAddPayment) Values (@LeaveOrderNo,@EmployeeCode,@LeaveOrderDate,@TypeLeaveID,@LeaveStart,	@LeaveEnd,@LAddress,@Mobile,@Note,@LeaveDone,@CountDayLeave,@RetLeaveDone,@ReDate,@ChPayment,@TypePaymentID,@Amount,@DateAddPayment)"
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
            cmd.Parameters.Add("@CountDayLeave", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@RetLeaveDone", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ReDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ChPayment", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TypePaymentID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Amount", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DateAddPayment", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            'Assign the values of the parameters.
            cmd.Parameters(0).Value = Clsmain.MaxRecordC2("LeaveOrder", "LeaveOrderNo")
            cmd.Parameters(1).Value = EmpID
            cmd.Parameters(2).Value = Format(Now(), "yyyy/MM/dd")
            ' TypeLeave is the shared value read after FrmTypeLeavePlane closes; the callers reach
            ' this point only when it is not 0.
            cmd.Parameters(3).Value = TypeLeave
            cmd.Parameters(4).Value = DtOrder.Text & "/" & DayID
            cmd.Parameters(5).Value = DtOrder.Text & "/" & DayID
            cmd.Parameters(6).Value = ""
            cmd.Parameters(7).Value = ""
            cmd.Parameters(8).Value = "تحويل الغياب إلى إجازه"
            ' The leave is stored as done and returned, for one day, with no payment: ChPayment is
            ' False, the payment type is 0 and the amount is 0.
            cmd.Parameters(9).Value = True
            cmd.Parameters(10).Value = 1
            cmd.Parameters(11).Value = True
            cmd.Parameters(12).Value = DtOrder.Text & "/" & DayID
            cmd.Parameters(13).Value = False
            cmd.Parameters(14).Value = 0
            cmd.Parameters(15).Value = 0
            cmd.Parameters(16).Value = ""

            'Execute the insert; it returns the number of rows affected.
            'it is non query since we are inserting the data.
            rowsaffected = cmd.ExecuteNonQuery()
            Trans.Commit()
            If rowsaffected > 0 Then
                ' TypeLeave is set back to 0 after a save, so the next menu action saves nothing
                ' unless TypeLeave is set again before its check.
                TypeLeave = 0
                FillGrid()
                Beep()
            End If
        Catch ex As Exception
            Trans.Rollback()
        End Try

        'Destroy the command and connection object
        cmd.Dispose()
        sqlConn.Close()
    End Sub
    ''' <summary>
    ''' Absence-to-leave menu action. It asks for a leave type, and when that type has the
    ''' ChLeaveYear flag it reads Clsmain.GetLeaveNo for the employee and today. A value below 1
    ''' needs a Yes from the user before SAVERECORDLeave runs, while a type without the flag is
    ''' saved at once.
    ''' </summary>
    Private Sub تحويلالغيابإلىإجازهToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferFrAbsToLeave.Click
        Dim TypeLeaveF As New FrmTypeLeavePlane()
        TypeLeaveF.ShowDialog()
        ' A TypeLeave of 0 after the dialog means nothing is saved.
        If TypeLeave = 0 Then
        Else
            If Clsmain.GetEnter4("LeaveType", "ChLeaveYear", "LeaveTypeID", TypeLeave) = True Then
                Dim NoOrder As String = Clsmain.GetLeaveNo(EmpID, Format(Now(), "yyyy/MM/dd"), 2)
                If Val(NoOrder) < 1 Then
                    Dim ConsumR As String
                    ConsumR = MessageBox.Show(Clsmain.GetMsg("LeaveNo") & " = " & NoOrder & vbNewLine & _
                            Clsmain.GetMsg("LeaveNoE") & " = " & 1 & vbNewLine & _
                            Clsmain.GetMsg("ConN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    ' ConsumR holds the dialog result as a string and is compared loosely with
                    ' vbYes; any other answer leaves without saving.
                    If ConsumR = vbYes Then
                        SAVERECORDLeave()
                    Else
                        Exit Sub
                    End If
                Else
                    SAVERECORDLeave()
                End If
            Else
                SAVERECORDLeave()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds a one-day LeaveOrder for the selected day with no transaction and without deleting
    ''' attendance rows. It first refuses days whose AbsenceOrder row, matched on the selected day
    ''' as start date, records more than one absent day.
    ''' </summary>
    Sub SAVERECORDLeave()
        If EmpID = "" Then Exit Sub
        Dim NTES As String = Clsmain.MaxAccount("Select CountAbsentNo from dbo.AbsenceOrder where EmployeeCode='" & Replace(EmpID, "'", "''") & "' and AbsenceOrderStartDate='" & DtOrder.Text & "/" & DayID & "'")
        ' Both sides are strings, so this is a text comparison: "2" or "10" stop with a message,
        ' while "1", "0" or an empty result let the insert go ahead.
        If NTES > "1" Then
            MessageBox.Show(Clsmain.GetMsg("ZNotTransferAbsent"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If

        ' Only the insert sits inside the Try; a failure there is swallowed without a message and
        ' the grid is not reloaded.
        Dim sqlConn As New SqlClient.SqlConnection
        sqlConn.ConnectionString = SqlConstring
        sqlConn.Open()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = sqlConn
        cmd.CommandType = CommandType.Text
        Try
            cmd.CommandText = "Insert into LeaveOrder (LeaveOrderNo,EmployeeCode,LeaveOrderDate,TypeLeaveID,LeaveStart,LeaveEnd,LAddress,Mobile,Note,LeaveDone,CountDayLeave,RetLeaveDone,ReDate,ChPayment,TypePaymentID,Amount,DateAddPayment,CountDayLeaveWork) Values (@LeaveOrderNo,@EmployeeCode,@LeaveOrderDate,@TypeLeaveID,@LeaveStart,	@LeaveEnd,@LAddress,@Mobile,@Note,@LeaveDone,@CountDayLeave,@RetLeaveDone,@ReDate,@ChPayment,@TypePaymentID,@Amount,@DateAddPayment,@CountDayLeaveWork)"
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
            cmd.Parameters.Add("@CountDayLeave", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@RetLeaveDone", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ReDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ChPayment", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TypePaymentID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Amount", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DateAddPayment", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CountDayLeaveWork", SqlDbType.Float).Direction = ParameterDirection.Input

            'Assign the values of the parameters.
            cmd.Parameters(0).Value = Clsmain.MaxRecord2("LeaveOrder", "LeaveOrderNo")
            cmd.Parameters(1).Value = EmpID
            cmd.Parameters(2).Value = Format(Now(), "yyyy/MM/dd")
            cmd.Parameters(3).Value = TypeLeave
            cmd.Parameters(4).Value = DtOrder.Text & "/" & DayID
            cmd.Parameters(5).Value = DtOrder.Text & "/" & DayID
            cmd.Parameters(6).Value = ""
            cmd.Parameters(7).Value = ""
            cmd.Parameters(8).Value = "تحويل الغياب إلى إجازه"
            cmd.Parameters(9).Value = True
            cmd.Parameters(10).Value = 1
            cmd.Parameters(11).Value = True
            cmd.Parameters(12).Value = DtOrder.Text & "/" & DayID
            cmd.Parameters(13).Value = False
            cmd.Parameters(14).Value = 0
            cmd.Parameters(15).Value = 0
            cmd.Parameters(16).Value = ""
            cmd.Parameters(17).Value = 0

            'Execute the insert; it returns the number of rows affected.
            'it is non query since we are inserting the data.
            Dim rowsaffected = cmd.ExecuteNonQuery()
            If rowsaffected > 0 Then
                TypeLeave = 0
                FillGrid()
                Beep()
            End If
        Catch ex As Exception
        End Try

        'Destroy the command and connection object
        cmd.Dispose()
        sqlConn.Close()
    End Sub
    Private Sub تحويلمنحضورإلىغيابToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransFroPerToAbsent.Click
        SAVERECORDAbsent()
    End Sub
    ''' <summary>
    ''' Decides which conversions the context menu offers for the clicked employee and day. With no
    ''' employee, or when the day's weekday is an active entry in LeaveDays, the whole menu is
    ''' disabled; otherwise the code from dbo.AttenEmp picks the items.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        Try
            If Not EmpID = "" Then
                ' datepart(dw, ...) depends on the server's DATEFIRST setting, so
                ' LeaveDays.DayValue and EmployessPeriod.DayID must follow the same numbering it
                ' produces.
                Dim LeaveDayURL As String = Clsmain.MaxAccount("Select  count(*)  from LeaveDays where Status='True' and  DayValue=(Select datepart (dw, ('" & DtOrder.Text & "/" & DayID & "')))")
                If LeaveDayURL = "0" Then  'اذا لم يك اليوم عطلة
                    ' Chck receives the code dbo.AttenEmp returns for this employee and day.
                    Dim Chck As Integer = Clsmain.MaxAccount("Select dbo.AttenEmp(EmployeeCode,'" & DtOrder.Text & "/" & DayID & "') from EmployeesDetails where  EmployeeCode='" & Replace(EmpID, "'", "''") & "'")
                    ContextMenuStrip1.Enabled = True
                    ' Code 2 offers absence-to-leave and absence-to-present, code 1 offers
                    ' present-to-absence and present-to-leave, and code 4 offers only
                    ' holiday-to-present; any other code disables the menu.
                    If Chck = 2 Then
                        TransFroPerToAbsent.Enabled = False
                        TransferFrAbsToLeave.Enabled = True
                        TransferFromPersToLeave.Enabled = False
                        TransferFromAsentToPersnt.Enabled = True
                        TransferFromHodToPers.Enabled = False
                    ElseIf Chck = 1 Then
                        TransFroPerToAbsent.Enabled = True
                        TransferFrAbsToLeave.Enabled = False
                        TransferFromPersToLeave.Enabled = True
                        TransferFromAsentToPersnt.Enabled = False
                        TransferFromHodToPers.Enabled = False
                    ElseIf Chck = 4 Then 'اذا كانت اجازة
                        TransFroPerToAbsent.Enabled = False
                        TransferFrAbsToLeave.Enabled = False
                        TransferFromPersToLeave.Enabled = False
                        TransferFromAsentToPersnt.Enabled = False
                        TransferFromHodToPers.Enabled = True
                    Else
                        ContextMenuStrip1.Enabled = False
                    End If
                Else
                    ContextMenuStrip1.Enabled = False
                End If
            Else
                ContextMenuStrip1.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Present-to-leave action: it makes the same leave-type and GetLeaveNo checks as the
    ''' absence-to-leave handler, but saves through SAVERECORDAbsentPersent, which also removes the
    ''' day's attendance rows.
    ''' </summary>
    Private Sub TransferFromPersToLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferFromPersToLeave.Click
        Dim TypeLeaveF As New FrmTypeLeavePlane()
        TypeLeaveF.ShowDialog()
        If TypeLeave = 0 Then
        Else
            If Clsmain.GetEnter4("LeaveType", "ChLeaveYear", "LeaveTypeID", TypeLeave) = True Then
                Dim NoOrder As String = Clsmain.GetLeaveNo(EmpID, Format(Now(), "yyyy/MM/dd"), 2)
                If Val(NoOrder) < 1 Then
                    Dim ConsumR As String
                    ConsumR = MessageBox.Show(Clsmain.GetMsg("LeaveNo") & " = " & NoOrder & vbNewLine & _
                            Clsmain.GetMsg("LeaveNoE") & " = " & 1 & vbNewLine & _
                            Clsmain.GetMsg("ConN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    If ConsumR = vbYes Then
                        SAVERECORDAbsentPersent()
                    Else
                        Exit Sub
                    End If
                Else
                    SAVERECORDAbsentPersent()
                End If
            Else
                SAVERECORDAbsentPersent()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Absence-to-present action: it passes the selected day to FrmEnterAttendNormal through the
    ''' shared DateAttTranc and, when TypeAttID comes back as 1, writes four attendance rows from
    ''' the shared Ob times. The grid is not reloaded afterwards.
    ''' </summary>
    Private Sub TransferFromAsentToPersnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferFromAsentToPersnt.Click
        DateAttTranc = DtOrder.Text & "/" & DayID
        Dim TypeLeaveF As New FrmEnterAttendNormal()
        TypeLeaveF.ShowDialog()
        If TypeAttID = 1 Then
            ' The order matters: each period's in-reading (PeriodType 0) runs before its
            ' out-reading (PeriodType 1), because the in call resets and sets the ST and OV values
            ' that the out call reads. Ob(0) and Ob(1) are in and out for period 1, then Ob(2) and
            ' Ob(3) for period 2.
            SAVERECORD(DateAttTranc, 0, 1, Ob(0), "تحويل الغياب الى حضور")
            SAVERECORD(DateAttTranc, 1, 1, Ob(1), "تحويل الغياب الى حضور")
            SAVERECORD(DateAttTranc, 0, 2, Ob(2), "تحويل الغياب الى حضور")
            SAVERECORD(DateAttTranc, 1, 2, Ob(3), "تحويل الغياب الى حضور")
        End If
        ' DateAttTranc is cleared whatever the dialog returned.
        DateAttTranc = ""
    End Sub
    ''' <summary>
    ''' Reads the four period columns of the first SettingSystemHR row into PO1, PO2, PC1 and PC2 as
    ''' numbers held in strings; with no row they stay "0". Nothing is caught here, so a failure
    ''' goes to Load's catch, and the rest of Load is skipped.
    ''' </summary>
    Sub GetPeriodSetting()
        Dim sqlConn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        sqlConn.ConnectionString = SqlConstring
        cmd.Connection = sqlConn
        sqlConn.Open()
        cmd.CommandText = "SELECT OpenPeriodOne,OpenPeriodTwo,ClosePeriodOne,ClosePeriodTwo FROM SettingSystemHR "
        Dim dr = cmd.ExecuteReader()
        If dr.Read() Then
            PO1 = Val(dr("OpenPeriodOne").ToString())
            PO2 = Val(dr("OpenPeriodTwo").ToString())
            PC1 = Val(dr("ClosePeriodOne").ToString())
            PC2 = Val(dr("ClosePeriodTwo").ToString())
        End If
        cmd.Dispose()
        dr.Close()
        sqlConn.Close()
    End Sub
    ''' <summary>
    ''' Looks up the employee's schedule for period PeriodNo on the weekday of DateDayIn and returns
    ''' its FromTime text, or "" when there is no such row or any step throws. As a side effect it
    ''' writes Obj(0) to Obj(4), which SAVERECORD then reads. On "" those slots keep their earlier
    ''' values, so callers must stop on an empty result. The EmpID parameter hides the form field of
    ''' the same name.
    ''' </summary>
    Function GetAttandancePriod(ByVal EmpID As String, ByVal PeriodNo As String, ByVal DateDayIn As String)
        Try
            GetAttandancePriod = ""
            Dim sqlConn As New SqlClient.SqlConnection
            sqlConn.ConnectionString = SqlConstring
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = sqlConn
            sqlConn.Open()
            cmd.CommandText = "Select FromTime,ToTime,MuLeat,FromTime24,ToTime24 from EmployessPeriod where EmployeeCode=@EmployeeCode and PeriodNo=@PeriodNo and DayID=(Select datepart (dw, (@DateDayIn)))"
            cmd.Parameters.AddWithValue("@EmployeeCode", EmpID)
            cmd.Parameters.AddWithValue("@PeriodNo", PeriodNo)
            cmd.Parameters.AddWithValue("@DateDayIn", DateDayIn)
            Dim dr = cmd.ExecuteReader()
            If dr.Read() Then
                Obj(0) = dr("FromTime").ToString()
                Obj(1) = dr("ToTime").ToString()
                Obj(2) = Val(dr("MuLeat").ToString())
                Obj(3) = Val(dr("FromTime24").ToString())
                Obj(4) = Val(dr("ToTime24").ToString())
                GetAttandancePriod = Obj(0)
            End If
            cmd.Dispose()
            dr.Close()
            sqlConn.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Writes one attendance row for EmpID on DateDayIn: PeriodType 0 is an in-reading and 1 an
    ''' out-reading for period PeriodCurrNo, and TimeCurr is the reading. It builds a widened shift
    ''' window and moves the reading to the day before or after when that window crosses midnight.
    ''' Then it works out MY and OV minutes and replaces any row with the same employee, period, day
    ''' and type. It writes nothing when there is no schedule or the reading fits no window, and it
    ''' swallows all errors.
    ''' </summary>
    Sub SAVERECORD(ByVal DateDayIn As String, ByVal PeriodType As Integer, ByVal PeriodCurrNo As String, ByVal TimeCurr As String, ByVal Notes As String)
        Try
            Dim Y As Integer
            ' An in-reading starts a new pair, so the ST left by any earlier pair is cleared here.
            If PeriodType = 0 Then ST = 0
            Obj(5) = TimeCurr
            ' Y counts the employee's schedule rows for that weekday; exactly one row selects PO1
            ' and PC1, while none or several select PO2 and PC2.
            Y = Clsmain.MaxAccount(" Select Count(*) from EmployessPeriod where EmployeeCode='" & Replace(EmpID, "'", "''") & "' and DayID=(Select datepart (dw, ('" & DateDayIn & "'))) ")
            If Y = 1 Then
                PO = PO1
                PC = PC1
            Else
                PO = PO2
                PC = PC2
            End If
            If Y = 0 Then
            Else
                Y = 2
            End If
            If GetAttandancePriod(EmpID, PeriodCurrNo, DateDayIn) = "" Then
                Exit Sub
            End If

            Dim MAX1 As String = "0", MAX2 As String = "0", MAX3 As String = "0", t2 As TimeSpan, t3 As TimeSpan, MY As Integer = 0
            ' MAX1 becomes "1" only when FromTime24 itself is negative, which moves the window
            ' start back a day; FromTime24 1 with PO 2 passes the outer test but leaves MAX1 at
            ' "0".
            If Val(Obj(3)) - Val(PO) < 0 Then
                If Val(Obj(3)) < 0 Then
                    MAX1 = "1"
                Else
                    MAX1 = "0"
                End If
            Else
                MAX1 = "0"
            End If
            ' Likewise, MAX2 becomes "1" only when ToTime24 is 24 or more, which moves the window
            ' end forward a day; ToTime24 23 with PC 2 passes the outer test but leaves MAX2 at
            ' "0".
            If Val(Obj(4)) + Val(PC) >= 24 Then
                If Val(Obj(4)) >= 24 Then
                    MAX2 = "1"
                Else
                    MAX2 = "0"
                End If
            Else
                MAX2 = "0"
            End If

            ' The widened window is built from the day shifted by MAX1 or MAX2 and the period's
            ' FromTime and ToTime in Obj(0) and Obj(1), moved PO hours earlier and PC hours later.
            ' NowMAx joins the reading in Obj(5) to the day itself, since MAX3 is still "0".
            Dim MaPrefix As DateTime = Format(DateAdd(DateInterval.Hour, CInt(-PO), Format("yyyy/MM/dd", DateAdd("D", CInt(-MAX1), DateDayIn)) + " " + Obj(0)), "yyyy/MM/dd HH:mm:ss")
            Dim MaPostfix As DateTime = Format(DateAdd(DateInterval.Hour, CInt(PC), Format("yyyy/MM/dd", DateAdd("D", CInt(MAX2), DateDayIn)) + " " + Obj(1)), "yyyy/MM/dd HH:mm:ss")
            Dim NowMAx As DateTime = Format(DateAdd(DateInterval.Hour, 0, Format("yyyy/MM/dd", DateAdd("D", CInt(MAX3), DateDayIn)) + " " + Obj(5)), "yyyy/MM/dd HH:mm:ss")
            Dim RePrefix As DateTime, ReNow As DateTime
            ' When the widened start falls before midnight, for example FromTime24 1 with PO 2
            ' giving -1, a reading outside the window is tried again on the previous day. When the
            ' widened end reaches 24, for example ToTime24 23 with PC 2 giving 25, it is tried on
            ' the next day. A reading that fits neither sets MAX3 to "2" and nothing is written.
            If Val(Obj(3)) - Val(PO) < 0 Then
                RePrefix = Format(DateAdd(DateInterval.Hour, 0, Format("yyyy/MM/dd", DateAdd("D", -1, DateDayIn)) + " " + Obj(5)), "yyyy/MM/dd HH:mm:ss")
                If NowMAx >= MaPrefix And NowMAx <= MaPostfix Then
                ElseIf RePrefix >= MaPrefix And RePrefix <= MaPostfix Then
                    NowMAx = RePrefix
                Else
                    MAX3 = "2"
                End If
            ElseIf (Val(Obj(4)) + Val(PC)) >= 24 Then
                ReNow = Format(DateAdd(DateInterval.Hour, 0, Format("yyyy/MM/dd", DateAdd("D", +1, DateDayIn)) + " " + Obj(5)), "yyyy/MM/dd HH:mm:ss")
                If NowMAx >= MaPrefix And NowMAx <= MaPostfix Then
                ElseIf ReNow >= MaPrefix And ReNow <= MaPostfix Then
                    NowMAx = ReNow
                Else
                    MAX3 = "2"
                End If
            Else
                NowMAx = Format(DateAdd(DateInterval.Hour, 0, Format("yyyy/MM/dd", DateAdd("D", CInt(MAX3), DateDayIn)) + " " + Obj(5)), "yyyy/MM/dd HH:mm:ss")
            End If
            If MAX3 = "2" Then Exit Sub
            ' Once the reading is placed, the window is rebuilt without the PO and PC margins, so
            ' MY and OV are measured against the scheduled times themselves.
            MaPrefix = Format(DateAdd(DateInterval.Hour, 0, Format("yyyy/MM/dd", DateAdd("D", CInt(-MAX1), DateDayIn)) + " " + Obj(0)), "yyyy/MM/dd HH:mm:ss")
            MaPostfix = Format(DateAdd(DateInterval.Hour, 0, Format("yyyy/MM/dd", DateAdd("D", CInt(MAX2), DateDayIn)) + " " + Obj(1)), "yyyy/MM/dd HH:mm:ss")
            ' For an in-reading, MY is the minutes late: 0 at or before the start, the whole
            ' period length at or after the end, and otherwise the minutes from start to reading.
            ' Only the Hours and Minutes parts of each TimeSpan count, so days and seconds are
            ' dropped.
            If PeriodType = 0 Then
                If NowMAx <= MaPrefix Then
                    MY = 0
                ElseIf NowMAx >= MaPostfix Then
                    If MaPostfix >= MaPrefix Then
                        t3 = MaPostfix - MaPrefix
                    Else
                        t3 = MaPrefix - MaPostfix
                    End If
                    MY = t3.Hours * 60 + t3.Minutes
                ElseIf (NowMAx >= MaPrefix) And (NowMAx <= MaPostfix) Then
                    If NowMAx >= MaPrefix Then
                        t3 = NowMAx - MaPrefix
                    Else
                        t3 = MaPrefix - NowMAx
                    End If
                    MY = t3.Hours * 60 + t3.Minutes
                End If
                ' Lateness up to MuLeat minutes (Obj(2)) is forgiven: with MuLeat 15, a reading 10
                ' minutes late stores 0 and one 20 minutes late stores 20.
                If Val(MY) <= Obj(2) Then MY = 0
            Else
                ' For an out-reading, MY is the minutes left early: 0 at or after the end, the
                ' whole length at or before the start, and otherwise the minutes from reading to
                ' end; no MuLeat allowance applies here.
                If NowMAx >= MaPostfix Then
                    MY = 0
                ElseIf NowMAx <= MaPrefix Then
                    If MaPostfix >= MaPrefix Then
                        t3 = MaPostfix - MaPrefix
                    Else
                        t3 = MaPrefix - MaPostfix
                    End If
                    MY = t3.Hours * 60 + t3.Minutes
                ElseIf (NowMAx >= MaPrefix) And (NowMAx <= MaPostfix) Then
                    If NowMAx >= MaPostfix Then
                        t3 = NowMAx - MaPostfix
                    Else
                        t3 = MaPostfix - NowMAx
                    End If
                    MY = t3.Hours * 60 + t3.Minutes
                End If
            End If
            ' For an in-reading, OV is the minutes before the start (ST 1) or after the end (ST
            ' 2); inside the shift it is 0, and ST stays at the 0 set above.
            If PeriodType = 0 Then
                If DateTime.Compare(NowMAx, MaPrefix) <= 0 Then
                    t2 = MaPrefix - NowMAx
                    OV = t2.Hours * 60 + t2.Minutes
                    ST = 1
                ElseIf NowMAx >= MaPostfix Then
                    t2 = NowMAx - MaPostfix
                    OV = t2.Hours * 60 + t2.Minutes
                    ST = 2
                ElseIf (NowMAx >= MaPrefix) And (NowMAx <= MaPostfix) Then
                    OV = 0
                End If
            Else
                ' For an out-reading after the end, when the in-reading was also after the end (ST
                ' 2), OV is the out margin minus twice the in margin: 20 minutes in and 50 out
                ' give 50 - 20 - 20 = 10. Otherwise it is the plain margin.
                If NowMAx >= MaPostfix Then
                    t2 = NowMAx - MaPostfix
                    If ST = 2 Then
                        OV = ((t2.Hours * 60 + t2.Minutes) - OV) - OV
                    Else
                        OV = t2.Hours * 60 + t2.Minutes
                    End If
                ElseIf NowMAx <= MaPrefix Then
                    t2 = MaPrefix - NowMAx
                    ' When the in-reading was early (ST 1) and the out-reading comes before the
                    ' start, the expression reduces to minus the out margin, so 30 minutes early
                    ' gives -30.
                    If ST = 1 Then
                        OV = ((OV - (t2.Hours * 60 + t2.Minutes))) - OV
                    Else
                        OV = t2.Hours * 60 + t2.Minutes
                    End If
                ElseIf (NowMAx >= MaPrefix) And (NowMAx <= MaPostfix) Then
                    OV = 0
                End If
            End If

            Dim sqlConn As New SqlClient.SqlConnection
            sqlConn.ConnectionString = SqlConstring
            sqlConn.Open()
            Dim Trans As SqlClient.SqlTransaction
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = sqlConn
            Trans = sqlConn.BeginTransaction
            cmd.Transaction = Trans
            cmd.CommandType = CommandType.Text
            ' Deleting the row for the same employee, period, day and type first keeps one row per
            ' combination, so repeating a conversion replaces the row instead of adding another.
            cmd.CommandText = "Delete  from AttendanceEmployessPeriod where EmployeeCode=@DelEmployeeCode and PeriodNo=@DelPeriodNo and DateInsert=@DelDateInsert and TypePeriod=@DelTypePeriod"
            cmd.Parameters.AddWithValue("@DelEmployeeCode", EmpID)
            cmd.Parameters.AddWithValue("@DelPeriodNo", PeriodCurrNo)
            cmd.Parameters.AddWithValue("@DelDateInsert", DateDayIn)
            cmd.Parameters.AddWithValue("@DelTypePeriod", PeriodType)
            Dim rowsaffected = cmd.ExecuteNonQuery()
            ' A failed insert also rolls back the delete, which leaves the earlier row in place.
            Try
                cmd.Parameters.Clear()
                cmd.CommandText = "INSERT INTO [dbo].[AttendanceEmployessPeriod] ([FromTime],[ToTime] ,[Hourse] ,[EmployeeCode] ,[PeriodNo] ,[DepartmentID] ,[Notes] ,[DateInsert],[TimeInsert],[TypePeriod],[TypeAtten],[AveLeat],[MuLeat]) VALUES(@FromTime,@ToTime ,@Hourse ,@EmployeeCode ,@PeriodNo ,@DepartmentID ,@Notes ,@DateInsert,@TimeInsert,@TypePeriod,@TypeAtten,@AveLeat,@MuLeat)"
                cmd.Parameters.Add("@FromTime", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@ToTime", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@Hourse", SqlDbType.Float).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@PeriodNo", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@DepartmentID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@DateInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@TimeInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@TypePeriod", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@TypeAtten", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@AveLeat", SqlDbType.Float).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@MuLeat", SqlDbType.Int).Direction = ParameterDirection.Input
                ' FromTime and ToTime store the scheduled times without margins, while TimeInsert
                ' keeps the reading as it was passed in.
                cmd.Parameters(0).Value = Format(MaPrefix, "HH:mm:ss")
                cmd.Parameters(1).Value = Format(MaPostfix, "HH:mm:ss")
                cmd.Parameters(2).Value = MY
                cmd.Parameters(3).Value = EmpID
                cmd.Parameters(4).Value = PeriodCurrNo
                ' DepartmentID is looked up from EmployeesDetails for the employee at save time.
                cmd.Parameters(5).Value = Clsmain.GetEnter4("EmployeesDetails", "DepartmentID", "EmployeeCode", EmpID)
                cmd.Parameters(6).Value = Notes
                cmd.Parameters(7).Value = DateDayIn
                cmd.Parameters(8).Value = TimeCurr
                cmd.Parameters(9).Value = PeriodType
                cmd.Parameters(10).Value = 1
                ' AveLeat receives OV and Hourse receives MY, both in minutes.
                cmd.Parameters(11).Value = OV
                cmd.Parameters(12).Value = 1
                rowsaffected = cmd.ExecuteNonQuery()
                Trans.Commit()
            Catch ex As Exception
                Trans.Rollback()
            End Try
            cmd.Dispose()
            sqlConn.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Holiday-to-present action: it follows the same flow and call order as the absence-to-present
    ''' handler, and differs only in the note stored on each row.
    ''' </summary>
    Private Sub TransferFromHodToPers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferFromHodToPers.Click
        DateAttTranc = DtOrder.Text & "/" & DayID
        Dim TypeLeaveF As New FrmEnterAttendNormal()
        TypeLeaveF.ShowDialog()
        If TypeAttID = 1 Then
            SAVERECORD(DateAttTranc, 0, 1, Ob(0), "تحويل العطلة الى حضور")
            SAVERECORD(DateAttTranc, 1, 1, Ob(1), "تحويل العطلة الى حضور")
            SAVERECORD(DateAttTranc, 0, 2, Ob(2), "تحويل العطلة الى حضور")
            SAVERECORD(DateAttTranc, 1, 2, Ob(3), "تحويل العطلة الى حضور")
        End If
        DateAttTranc = ""
    End Sub

    ''' <summary>
    ''' Prints what the grid last loaded: it hands Tb's EmployeesStats table and the report file
    ''' from the application folder to ClsReport, then opens FrmMainReport with a header that ends
    ''' in the month text. For languages other than ar-Sa and en-Us the report path stays empty, and
    ''' errors are swallowed.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim ReportSs As New Reports.DSReport()
            Dim FormulaR As String = ""
            Dim NameRpt As String = ""

            If currentLanguage = "ar-Sa" Then
                NameRpt = Application.StartupPath & "\RbtReportStatusMonthes.rpt"

            ElseIf currentLanguage = "en-Us" Then
                NameRpt = Application.StartupPath & "\RbtReportStatusMonthes.rpt"
            End If

            Dim ClassReport As New Reports.ClsReport
            ClassReport.SetvaluesForReport(FormulaR, Tb, NameRpt, "EmployeesStats")

            Dim formR As New Reports.FrmMainReport()
            Dim Header As String
            Header = "تقرير حركة تتبع الموظف لشهر : " & DtOrder.Text
            formR.GetValue(2, Header)
            formR.Show()
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' The first grid load runs here rather than in Load, so the combos and the date format are
    ''' already set when LeaveMonthly is queried.
    ''' </summary>
    Private Sub FrmStatusLeaveMonths_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        FillGrid()
    End Sub

    Private Sub BtnDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetails.Click
        FillGrid()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub Label89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label89.Click

    End Sub
End Class
