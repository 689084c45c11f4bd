' Builds a per-employee attendance summary for a chosen date range, shows it in a grid with a
' totals row, and can pass the same data to a report viewer. The parameterless LoadLeave turns the
' filter combos into a parameterized query on ViewEmployees that fills the shared data set Tb with
' zeroed columns. For each row, LoadLeave(EmpID, R) then runs the stored procedure
' AttendensEmplDetails and writes its output values into that row. Rows may then be dropped by
' attendance status, and the table is bound to DataGridView2 before ADDTotal appends a separator
' row and a sum row. Throughout the form, a combo SelectedValue of 0 means that no filter is
' applied.
Imports System.Data.SqlClient
Imports Classes
Imports FilesManager
Public Class FrmReportSumAttendance
  Dim X As Boolean = True
  Dim Clsmain As New ClsClasses
  '*******Permission********
  Private PermData As New FilesManager.ClsPermissions
  ''' <summary>
  ''' Shared between the loader, the per-employee overload, ADDTotal and BTNPRINTED. Table
  ''' "ViewAttan" exists only after the first LoadLeave fills it.
  ''' </summary>
  Dim Tb As New DataSet
  Dim Ad As SqlDataAdapter
  Dim cmd As SqlCommandBuilder
  Private Sub SetThisFormPermissions()
  End Sub
  Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
    Me.Close()
  End Sub

  Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
    ' Enter moves focus to the next control. Escape closes the form and stops here; every other
    ' key then goes on to the base.
    If keyData = Keys.Enter Then SendKeys.Send("{TAB}")
    ' F4 and F7 check their buttons first. ArchiveFiles disabling BtnPrint also blocks F4, and
    ' LoadLeave disabling BtnDetails while it runs also blocks F7.
    If keyData = Keys.F4 Then
      If BtnPrint.Enabled Then BTNPRINTED()
    End If
    If keyData = Keys.F7 Then
      If BtnDetails.Enabled Then LoadLeave()
    End If
    If keyData = Keys.Escape Then
      If BtnExit.Enabled Then Me.Close() : Return True
    End If
    Return MyBase.ProcessCmdKey(msg, keyData)
  End Function

  Private Sub DTFrom_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DTTo.MouseWheel, _
  DTFrom.MouseWheel
    ' Each wheel event moves the focused date field one step: up for a positive delta, down
    ' otherwise.
    If (e.Delta > 0) Then
      SendKeys.Send("{up}")
    Else
      SendKeys.Send("{DOWN}")
    End If
  End Sub

  Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
     BTNPRINTED()
  End Sub

  ''' <summary>
  ''' Chooses the report file from currentLanguage; for any other language value PathRpt stays
  ''' empty. Errors are shown in a message box, and nothing is returned.
  ''' </summary>
  Function BTNPRINTED()
    Try
        Dim DsReportSum As New Reports.DSReport
        Dim PathRpt As String = ""
        Dim PathLogo As String = ""
        Dim Pathfile As String = ""
        If currentLanguage = "ar-Sa" Then
            PathRpt = Application.StartupPath & "\RbtAttendanceSumArb.rpt"
        ElseIf currentLanguage = "en-Us" Then
            PathRpt = Application.StartupPath & "\RbtAttendanceSumArb.rpt"
        End If
        Dim Report As New Reports.ClsReport
        ' Tb is passed as it stands, so the report shows the last loaded rows, including the
        ' separator and total rows added by ADDTotal.
        Report.SetvaluesForReport(Pathfile, Tb, PathRpt, "ViewAttan")

        ' The caption is built from the branch, department and attendance-status texts and the two
        ' date texts.
        Dim PStringFormle As String = "الادارة : " & CmbBranchName.Text & ", القسم: " & CmbJobDepartment.Text & ", الحالة: " & CmbStatsAtt.Text & ", من تاريخ دوام : " & DTFrom.Text & " الى تاريخ دوام:  " & DTTo.Text

        Dim FRM As New Reports.FrmMainReport
        ' The third argument is whatever Clsmain.GetEnter4 returns for UsersData keyed by
        ' UserLoginID.
        FRM.GetValue3(3, PStringFormle, Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserLoginID))
        FRM.Show()

    Catch ex As Exception
        MessageBox.Show(ex.Message)
    End Try
  End Function

  Private Sub bgrLongProcess_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgrLongProcess.ProgressChanged
    ' Raised on the UI thread, so the bar can be set directly. DoWork reports values from 0 to
    ' 100.
    prgLongProcess.Value = e.ProgressPercentage
  End Sub

  Private Sub bgrLongProcess_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgrLongProcess.RunWorkerCompleted

  End Sub

  Private Sub bgrLongProcess_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgrLongProcess.DoWork
    ' Progress is paced only by this loop count and not by the attendance load: 10000 outer steps,
    ' each after an empty inner loop. Step 250 reports CInt(2.5) = 2 (banker's rounding), and step
    ' 10000 reports 100. Cancellation is checked once per outer step.
    For Number As Integer = 1 To 10000
      For Num As Integer = 1 To 10000
      Next
      If bgrLongProcess.CancellationPending Then
        Return
      End If
      bgrLongProcess.ReportProgress(CInt(100 * Number / 10000))
    Next
  End Sub

  Private Sub LoadLeave()
        Try
            prgLongProcess.Value = 0

            bgrLongProcess.WorkerReportsProgress = True
            bgrLongProcess.WorkerSupportsCancellation = True
            ' A worker that is still running from an earlier click is left running and is not
            ' restarted.
            If Not bgrLongProcess.IsBusy Then bgrLongProcess.RunWorkerAsync()

            ' Disabled for the whole load. Both the success path and the catch turn it back on, so
            ' an error never leaves the button dead.
            BtnDetails.Enabled = False
            Dim DayN As String = ""

            DayN = DateDiff("d", DTFrom.Text, DTTo.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1
            Dim FilterString As String = ""
            Dim FilterValues As New Dictionary(Of String, Object)

            ' Each active filter appends an "and Column =@Param" clause and records its value. The
            ' fixed "BranchID <>0" in the WHERE lets every clause start with "and". For example,
            ' department 5 and branch 2 give " and DepartmentID =@DepartmentID And BranchID
            ' =@BranchID". The employee filter uses the combo's Text because its items are codes.
            If CmbEmpNo.SelectedValue <> 0 Then
                FilterString = FilterString & " and EmployeeCode =@EmployeeCode"
                FilterValues.Add("@EmployeeCode", CmbEmpNo.Text)
            End If

            If CmbJobDepartment.SelectedValue <> 0 Then
                FilterString = FilterString & " and DepartmentID =@DepartmentID"
                FilterValues.Add("@DepartmentID", CmbJobDepartment.SelectedValue)
            End If

            If CmbStatus.SelectedValue <> 0 Then
                FilterString = FilterString & " and Status =@Status"
                FilterValues.Add("@Status", CmbStatus.SelectedValue)
            End If

            If CmbBranchName.SelectedValue = 0 Then
            Else
                FilterString = FilterString & " And BranchID  =@BranchID"
                FilterValues.Add("@BranchID", CmbBranchName.SelectedValue)
            End If

            If CmbNationality.SelectedValue = 0 Then
            Else
                FilterString = FilterString & " And Nationality  =@Nationality"
                FilterValues.Add("@Nationality", CmbNationality.SelectedValue)
            End If

            If CmbQualification.SelectedValue = 0 Then
            Else
                FilterString = FilterString & " And Qualification  =@Qualification"
                FilterValues.Add("@Qualification", CmbQualification.SelectedValue)
            End If

            If CmbJobManager.SelectedValue = 0 Then
            Else
                FilterString = FilterString & " And Manager  =@Manager"
                FilterValues.Add("@Manager", CmbJobManager.SelectedValue)
            End If

            ' Index 0 adds nothing, index 1 keeps Active=0 rows, and index 2 keeps Active=1 rows.
            If CmbTypeEmp.SelectedIndex = 0 Then
            ElseIf CmbTypeEmp.SelectedIndex = 1 Then 'Work
                FilterString = FilterString & " And Active  =0"
                'NotWork
            ElseIf CmbTypeEmp.SelectedIndex = 2 Then
                FilterString = FilterString & " And Active  =1"
            End If
            ' The localized name column is always aliased as EmployeeNameA. Grid columns, the
            ' report and the separator check in RowsAdded therefore see one column name in both
            ' languages.
            Dim NameFiled As String = ""
            If currentLanguage = "ar-Sa" Then
                NameFiled = "EmployeeNameA"
            Else
                NameFiled = "EmployeeNameE"
            End If
            ' The zero literals create every column the overload later writes; the 0.00 literals
            ' make those columns decimal. The cast in ORDER BY sorts codes numerically, so each
            ' selected EmployeeCode must convert to int or the query fails into the catch.
            Ad = New SqlDataAdapter("Select EmployeeCode," & NameFiled & " as EmployeeNameA,0 as Days,0 as AbsentH,0 as AbsentM,0 as AvertimeH,0 as AvertimeM ,0 as NetAbsentH,0 as NetAbsentM,0.00 as AbsentNet,0.00 as NetAbsentNet,0.00 as AvertimeNet,0.00 as SalaryNet ,0.00 as AmountAb from ViewEmployees where BranchID <>0 " & FilterString & " order by cast(EmployeeCode as int)", SqlConstring)
            For Each FilterValue As KeyValuePair(Of String, Object) In FilterValues
                Ad.SelectCommand.Parameters.AddWithValue(FilterValue.Key, FilterValue.Value)
            Next
            cmd = New SqlCommandBuilder(Ad)
            ' Clears every table in Tb, so separator and total rows from an earlier load are gone
            ' before the refill.
            Tb.Clear()
            Ad.Fill(Tb, "ViewAttan")
            ' Rows are matched by index. The overload swallows its own errors, so an employee
            ' whose procedure call fails keeps the zeros from the query.
            For R = 0 To Tb.Tables("ViewAttan").Rows.Count - 1
                LoadLeave(Tb.Tables("ViewAttan").Rows(R).Item("EmployeeCode"), R)
            Next
            ' Index 1 removes rows with Days = 0, and index 2 removes rows with Days other than 0.
            ' Delete only marks a row, so indexes stay valid during this loop; AcceptChanges then
            ' drops the marked rows.
            If CmbStatsAtt.SelectedIndex = 0 Then
            Else
                For R = 0 To Tb.Tables("ViewAttan").Rows.Count - 1
                    If CmbStatsAtt.SelectedIndex = 1 Then
                        If Tb.Tables("ViewAttan").Rows(R).Item("Days") = 0 Then
                            Tb.Tables("ViewAttan").Rows(R).BeginEdit()
                            Tb.Tables("ViewAttan").Rows(R).Delete()
                        End If
                    ElseIf CmbStatsAtt.SelectedIndex = 2 Then
                        If Tb.Tables("ViewAttan").Rows(R).Item("Days") <> 0 Then
                            Tb.Tables("ViewAttan").Rows(R).BeginEdit()
                            Tb.Tables("ViewAttan").Rows(R).Delete()
                        End If

                    End If
                Next
                Tb.Tables("ViewAttan").AcceptChanges()

            End If
            ' Must come before ADDTotal, because SUMTotal reads the grid's rows, not the table.
            DataGridView2.DataSource = Tb.Tables("ViewAttan")

            ADDTotal()
            BtnDetails.Enabled = True
            Exit Sub
        Catch ex As Exception
            BtnDetails.Enabled = True
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
  End Sub

  ''' <summary>
  ''' Opens a new connection for each employee and fills row R of ViewAttan from the procedure's
  ''' output parameters. DayN counts the range inclusively: the 1st to the 30th gives 29 + 1 = 30.
  ''' Any exception exits silently, and Finally closes the connection.
  ''' </summary>
  Private Sub LoadLeave(ByVal EmpID As String, ByVal R As Integer)
    Dim SqlConn As New SqlConnection
    Try
      Dim N As Integer
      Dim DayN As String = ""

            DayN = DateDiff("d", DTFrom.Text, DTTo.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1

            Dim SqlComm As New SqlCommand

            SqlConn.ConnectionString = SqlConstring
            SqlConn.Open()
            SqlComm = SqlConn.CreateCommand
            SqlComm.CommandType = CommandType.StoredProcedure
            SqlComm.CommandText = "AttendensEmplDetails"

            SqlComm.Parameters.AddWithValue("@Mont", Clsmain.GetAnyDays(CDate(DTFrom.Text)))

            SqlComm.Parameters.AddWithValue("@DayMon", DayN)
            SqlComm.Parameters.AddWithValue("@EmployeeCode", EmpID)
            SqlComm.Parameters.AddWithValue("@DateS", DTFrom.Text)
            ' @DateS gets the raw picker text, while @DateSH gets the From date reformatted as
            ' dd/MM/yyyy.
            SqlComm.Parameters.AddWithValue("@DateSH", Format(CDate(DTFrom.Text), "dd/MM/yyyy"))
            Dim SqlParamAbsentH As New SqlParameter("@AbsentH", SqlDbType.Int)
            Dim SqlParamAbsentM As New SqlParameter("@AbsentM", SqlDbType.Int)
            Dim SqlParamAbsentNet As New SqlParameter("@AbsentNet", SqlDbType.Float)
            Dim SqlParamAvertimeH As New SqlParameter("@AvertimeH", SqlDbType.Int)
            Dim SqlParamAvertimeM As New SqlParameter("@AvertimeM", SqlDbType.Int)
            Dim SqlParamAvertimeNet As New SqlParameter("@AvertimeNet", SqlDbType.Float)
            Dim SqlParamNetAbsentH As New SqlParameter("@NetAbsentH", SqlDbType.Int)
            Dim SqlParamNetAbsentM As New SqlParameter("@NetAbsentM", SqlDbType.Int)
            Dim SqlParamNetAbsentNet As New SqlParameter("@NetAbsentNet", SqlDbType.Float)
            Dim SqlParamNotAbs As New SqlParameter("@NotAbsA", SqlDbType.Int)
            Dim SqlParamSalary As New SqlParameter("@Salary", SqlDbType.Float)
            Dim SqlParamSalaryDa As New SqlParameter("@SalaryDa", SqlDbType.Float)
            Dim SqlParamIn1 As New SqlParameter("@In1", SqlDbType.NVarChar, 50)
            Dim SqlParamIn2 As New SqlParameter("@In2", SqlDbType.NVarChar, 50)
            Dim SqlParamOu1 As New SqlParameter("@Ou1", SqlDbType.NVarChar, 50)
            Dim SqlParamOu2 As New SqlParameter("@Ou2", SqlDbType.NVarChar, 50)

            SqlParamAbsentH.Direction = ParameterDirection.Output
            SqlParamAbsentM.Direction = ParameterDirection.Output
            SqlParamAbsentNet.Direction = ParameterDirection.Output
            SqlParamAvertimeH.Direction = ParameterDirection.Output
            SqlParamAvertimeM.Direction = ParameterDirection.Output
            SqlParamAvertimeNet.Direction = ParameterDirection.Output
            SqlParamNetAbsentH.Direction = ParameterDirection.Output
            SqlParamNetAbsentM.Direction = ParameterDirection.Output
            SqlParamNetAbsentNet.Direction = ParameterDirection.Output
            SqlParamNotAbs.Direction = ParameterDirection.Output
            SqlParamSalary.Direction = ParameterDirection.Output
            SqlParamSalaryDa.Direction = ParameterDirection.Output
            SqlParamIn1.Direction = ParameterDirection.Output
            SqlParamIn2.Direction = ParameterDirection.Output
            SqlParamOu1.Direction = ParameterDirection.Output
            SqlParamOu2.Direction = ParameterDirection.Output

            SqlComm.Parameters.Add(SqlParamAbsentH)
            SqlComm.Parameters.Add(SqlParamAbsentM)
            SqlComm.Parameters.Add(SqlParamAbsentNet)
            SqlComm.Parameters.Add(SqlParamAvertimeH)
            SqlComm.Parameters.Add(SqlParamAvertimeM)
            SqlComm.Parameters.Add(SqlParamAvertimeNet)
            SqlComm.Parameters.Add(SqlParamNetAbsentH)
            SqlComm.Parameters.Add(SqlParamNetAbsentM)
            SqlComm.Parameters.Add(SqlParamNetAbsentNet)
            SqlComm.Parameters.Add(SqlParamNotAbs)
            SqlComm.Parameters.Add(SqlParamSalary)
            SqlComm.Parameters.Add(SqlParamSalaryDa)
            SqlComm.Parameters.Add(SqlParamIn1)
            SqlComm.Parameters.Add(SqlParamIn2)
            SqlComm.Parameters.Add(SqlParamOu1)
            SqlComm.Parameters.Add(SqlParamOu2)

            N = SqlComm.ExecuteNonQuery()

            ' Output values are read only after ExecuteNonQuery returns. Days takes @NotAbsA, and
            ' the status filter in LoadLeave tests this column.
            Tb.Tables("ViewAttan").Rows(R).Item("Days") = SqlParamNotAbs.Value
            Tb.Tables("ViewAttan").Rows(R).Item("AbsentH") = SqlParamAbsentH.Value
            Tb.Tables("ViewAttan").Rows(R).Item("AbsentM") = SqlParamAbsentM.Value
            Tb.Tables("ViewAttan").Rows(R).Item("AbsentNet") = SqlParamAbsentNet.Value
            Tb.Tables("ViewAttan").Rows(R).Item("AvertimeH") = SqlParamAvertimeH.Value
            Tb.Tables("ViewAttan").Rows(R).Item("AvertimeM") = SqlParamAvertimeM.Value
            Tb.Tables("ViewAttan").Rows(R).Item("AvertimeNet") = SqlParamAvertimeNet.Value
            Tb.Tables("ViewAttan").Rows(R).Item("NetAbsentH") = SqlParamNetAbsentH.Value
            Tb.Tables("ViewAttan").Rows(R).Item("NetAbsentM") = SqlParamNetAbsentM.Value
            Tb.Tables("ViewAttan").Rows(R).Item("NetAbsentNet") = SqlParamNetAbsentNet.Value
            Tb.Tables("ViewAttan").Rows(R).Item("SalaryNet") = SqlParamSalary.Value

            ' The net amount is daily salary plus overtime minus absence amounts, rounded to 2
            ' places: 3000 + 150 - 200 - 50 = 2900. If any of these outputs is DBNull, the
            ' arithmetic throws and AmountAb keeps 0, while the columns above are already set.
            Tb.Tables("ViewAttan").Rows(R).Item("AmountAb") = Math.Round((SqlParamSalaryDa.Value + SqlParamAvertimeNet.Value) - SqlParamAbsentNet.Value - SqlParamNetAbsentNet.Value, 2)

            SqlConn.Close()
            Exit Sub
        Catch ex As Exception
      Exit Sub
    Finally
      SqlConn.Close()
    End Try
  End Sub

    ''' <summary>
    ''' Order matters here. The combos are filled and set to 0 first, so GetEmp sees no branch and
    ''' lists all employees. CmbEmpNo.Text then takes the shared EmployeeCodeR, and ArchiveFiles
    ''' runs last so it can disable printing.
    ''' </summary>
    Private Sub FrmReportSumAttendance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        CmbTypeEmp.SelectedIndex = 0
        CmbStatsAtt.SelectedIndex = 0
        GetEmp()
        Me.CmbEmpNo.Text = EmployeeCodeR
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID,
                                    "BranchID", BranchID)
        SetThisFormPermissions()
        ArchiveFiles()
    End Sub
    ''' <summary>
    ''' When Fyear is set, printing and its F4 shortcut are both disabled.
    ''' </summary>
    Public Sub ArchiveFiles()
        If Fyear Then
            BtnPrint.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each query returns the id first, then the name in the current language, then the other
    ''' language. One Ds is reused for every combo. Each combo is reset to 0 afterwards, which
    ''' LoadLeave reads as no filter. The branch query repeats BWBrWaName, so both languages show
    ''' the same name.
    ''' </summary>
    Sub FillComboBoxes()
        Dim StrSQL As String
        Dim Ds As New DataSet
        If currentLanguage = "ar-Sa" Then
            StrSQL = "SELECT DepartmentID,DepartmentNameA,DepartmentNameE FROM Departments"
        Else
            StrSQL = "SELECT DepartmentID,DepartmentNameE,DepartmentNameA FROM Departments"
        End If
        Clsmain.filldataset(Me.CmbJobDepartment, Ds, StrSQL, "1")
        Me.CmbJobDepartment.SelectedValue = 0
        If currentLanguage = "ar-Sa" Then
            StrSQL = "SELECT StTypeID,StTypeNameA,StTypeNameE FROM EmpStatus"
        Else
            StrSQL = "SELECT StTypeID,StTypeNameE,StTypeNameA FROM EmpStatus"
        End If
        Clsmain.filldataset(Me.CmbStatus, Ds, StrSQL, "1")
        Me.CmbStatus.SelectedValue = 0
        StrSQL = "SELECT BWCode,BWBrWaName,BWBrWaName FROM BranchsAndWarehouse where BWType=0"
        Clsmain.filldataset(Me.CmbBranchName, Ds, StrSQL, "1")
        Me.CmbBranchName.SelectedValue = 0
        If currentLanguage = "ar-Sa" Then
            StrSQL = "SELECT CountryID,CConNameArb,CConNameEng FROM Country"
        Else
            StrSQL = "SELECT CountryID,CConNameEng,CConNameArb FROM Country"
        End If
        Clsmain.filldataset(Me.CmbNationality, Ds, StrSQL, "1")
        Me.CmbNationality.SelectedValue = 0

        If currentLanguage = "ar-Sa" Then
            StrSQL = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM EmployeesDetails order by EmployeeNameA"
        Else
            StrSQL = "SELECT EmployeeCode,EmployeeNameE,EmployeeNameA FROM EmployeesDetails order by EmployeeNameE"
        End If
        Clsmain.filldataset(Me.CmbJobManager, Ds, StrSQL, "1")
        Me.CmbJobManager.SelectedValue = 0
        If currentLanguage = "ar-Sa" Then
            StrSQL = "SELECT QualificationID,QualificationNameA,QualificationNameE FROM Qualifications"
        Else
            StrSQL = "SELECT QualificationID,QualificationNameE,QualificationNameA FROM Qualifications"
        End If
        Clsmain.filldataset(Me.CmbQualification, Ds, StrSQL, "1")
        Me.CmbQualification.SelectedValue = 0

    End Sub

    ''' <summary>
    ''' Fills the code combo and the name combo with Active=0 employees, limited to the selected
    ''' branch when one is chosen. Both are reset to 0. The code combo repeats EmployeeCode, so its
    ''' display text is the code itself.
    ''' </summary>
    Sub GetEmp()
        Dim StrSQL As String
        Dim Ds As New DataSet
        If Me.CmbBranchName.SelectedValue = 0 Then
            StrSQL = "SELECT EmployeeCode,EmployeeCode,EmployeeCode FROM ViewEmployessStatus where Active=0"
        Else
            StrSQL = "SELECT EmployeeCode,EmployeeCode,EmployeeCode FROM ViewEmployessStatus where BranchID=" & Me.CmbBranchName.SelectedValue & " and Active=0"
        End If
        Clsmain.filldataset(Me.CmbEmpNo, Ds, StrSQL, "1")
        Me.CmbEmpNo.SelectedValue = 0
        Dim Dss As New DataSet

        If currentLanguage = "ar-Sa" Then
            If Me.CmbBranchName.SelectedValue = 0 Then
                StrSQL = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM ViewEmployessStatus where Active=0"
            Else
                StrSQL = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM ViewEmployessStatus where BranchID=" & Me.CmbBranchName.SelectedValue & " and Active=0"
            End If
        Else
            If Me.CmbBranchName.SelectedValue = 0 Then
                StrSQL = "SELECT EmployeeCode,EmployeeNameE,EmployeeNameA FROM ViewEmployessStatus where Active=0"
            Else
                StrSQL = "SELECT EmployeeCode,EmployeeNameE,EmployeeNameA FROM ViewEmployessStatus where BranchID=" & Me.CmbBranchName.SelectedValue & " and Active=0"
            End If
        End If
        Clsmain.filldataset(Me.CmbEmpName, Dss, StrSQL, "1")
        Me.CmbEmpName.SelectedValue = 0
    End Sub
    ''' <summary>
    ''' Adds Val of each grid cell in the column to TN and skips DBNull cells. Val turns non-numeric
    ''' text into 0. Example: Days cells 2, 0 and 3 with TN "0" give "5". The Integer 0 passed by
    ''' ADDTotal arrives as the string "0".
    ''' </summary>
    Function SUMTotal(ByVal TN As String, ByVal Filed1 As String)
    For Each r As DataGridViewRow In Me.DataGridView2.Rows
      If IsDBNull(r.Cells(Filed1 & "").Value) Then
      Else
        TN = Val(r.Cells(Filed1 & "").Value) + Val(TN)
      End If
    Next
    Return TN
  End Function

  ''' <summary>
  ''' The separator is added first, so it is part of the rows being summed; its numeric cells are
  ''' DBNull and are skipped. The total row is labelled with Clsmain.GetMsg("TotalN"). Any exception
  ''' is swallowed, which can leave the separator without a total row.
  ''' </summary>
  Private Sub ADDTotal()
        Try
            Dim R As DataRow
            R = Tb.Tables("ViewAttan").NewRow
            R.Item("EmployeeCode") = "======="
            R.Item("EmployeeNameA") = "==============="
            Tb.Tables("ViewAttan").Rows.Add(R)
            R = Tb.Tables("ViewAttan").NewRow
            R.Item("EmployeeNameA") = Clsmain.GetMsg("TotalN")
            R.Item("Days") = SUMTotal(0, "Days")
            R.Item("AbsentH") = SUMTotal(0, "AbsentH")
            R.Item("AbsentM") = SUMTotal(0, "AbsentM")
            R.Item("AbsentNet") = SUMTotal(0, "AbsentNet")
            R.Item("AvertimeH") = SUMTotal(0, "AvertimeH")
            R.Item("AvertimeM") = SUMTotal(0, "AvertimeM")
            R.Item("AvertimeNet") = SUMTotal(0, "AvertimeNet")
            R.Item("NetAbsentH") = SUMTotal(0, "NetAbsentH")
            R.Item("NetAbsentM") = SUMTotal(0, "NetAbsentM")
            R.Item("NetAbsentNet") = SUMTotal(0, "NetAbsentNet")
            R.Item("AmountAb") = SUMTotal(0, "AmountAb")
            R.Item("SalaryNet") = SUMTotal(0, "SalaryNet")
            Tb.Tables("ViewAttan").Rows.Add(R)
        Catch ex As Exception
        End Try
  End Sub
  ''' <summary>
  ''' A code of 0 clears the name combo; any other code looks up the name in the current language.
  ''' Lookup errors are ignored.
  ''' </summary>
  Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
    Try
            If CmbEmpNo.SelectedValue = 0 Then
                Me.CmbEmpName.SelectedValue = 0
            Else
                If currentLanguage = "ar-Sa" Then
                    Me.CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", Me.CmbEmpNo.Text)
                Else
                    Me.CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", Me.CmbEmpNo.Text)
                End If
            End If
        Catch ex As Exception

        End Try
  End Sub

  ''' <summary>
  ''' Handled on SelectionChangeCommitted, which fires only on a user choice. Setting CmbEmpName
  ''' from the code combo therefore does not feed back into CmbEmpNo.
  ''' </summary>
  Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
    Try
            If CmbEmpName.SelectedValue = 0 Then
                Me.CmbEmpNo.SelectedValue = 0
            Else
                If currentLanguage = "ar-Sa" Then
                    Me.CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", Me.CmbEmpName.Text)
                Else
                    Me.CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", Me.CmbEmpName.Text)
                End If
            End If
        Catch ex As Exception

        End Try

  End Sub

  Private Sub BtnDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetails.Click
    LoadLeave()
  End Sub

  ''' <summary>
  ''' Reloads both employee combos for the new branch and resets them to 0.
  ''' </summary>
  Private Sub CmbBranchName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranchName.SelectionChangeCommitted
    GetEmp()
  End Sub

  ''' <summary>
  ''' The code goes into the shared EmployeeCodeR, which the opened form can read, along with the
  ''' same date range. On the total row EmployeeCode is DBNull, whose ToString gives "", so nothing
  ''' opens.
  ''' </summary>
  Private Sub DataGridView2_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
    EmployeeCodeR = DataGridView2.CurrentRow.Cells("EmployeeCode").Value.ToString
    If EmployeeCodeR = "" Then
      Exit Sub
    End If
    Dim FrmReportAttendanceAutomated As New FrmReportAttendanceAutomated()
    FrmReportAttendanceAutomated.MdiParent = Me.MdiParent
    FrmReportAttendanceAutomated.DtOrderFrom.Text = DTFrom.Text
    FrmReportAttendanceAutomated.DtOrderTo.Text = DTTo.Text
    FrmReportAttendanceAutomated.Show()
  End Sub

  ''' <summary>
  ''' Handling this event keeps the grid from showing its default error dialog.
  ''' </summary>
  Private Sub DataGridView2_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView2.DataError
    Try
    Catch ex As Exception
      ex.ToString()
    End Try
  End Sub

  ''' <summary>
  ''' The Days cell turns pink when Days is above 0 and GreenYellow otherwise. Any exception while
  ''' formatting leaves the cell's style unchanged.
  ''' </summary>
  Private Sub DGVINVOICE_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView2.CellFormatting
    Try
      If Me.DataGridView2.Rows(e.RowIndex).Cells("Days").Value > 0 Then
        Me.DataGridView2(Me.DataGridView2.Columns("Days").Index, Me.DataGridView2.Rows(e.RowIndex).Index).Style.BackColor = Color.Pink
      Else
        Me.DataGridView2(Me.DataGridView2.Columns("Days").Index, Me.DataGridView2.Rows(e.RowIndex).Index).Style.BackColor = Color.GreenYellow
      End If
    Catch ex As Exception
      Exit Sub
    End Try

  End Sub

  Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

  End Sub

  ''' <summary>
  ''' Renumbers column S from 1 across the whole grid each time rows are added. It stops at the
  ''' separator row, so the separator and total rows get no number: three employee rows get 1, 2 and
  ''' 3.
  ''' </summary>
  Private Sub DataGridView2_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView2.RowsAdded
        Try
            Dim Nos As Integer = 1
            For Each dg As DataGridViewRow In DataGridView2.Rows
                If Not dg.IsNewRow Then
                    If dg.Cells("EmployeeNameA").Value = "===============" Then
                        Exit For

                    Else
                        dg.Cells("S").Value = Nos
                        Nos += 1
                    End If

                End If
            Next
            Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
  End Sub

  Private Sub CmbTypeEmp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTypeEmp.SelectedIndexChanged

  End Sub
End Class
