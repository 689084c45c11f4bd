' Helpers for an HR and payroll program, in one part of ClsClasses. They cover phone-number
' shaping and SMS sending through the configured sender type, and per-month branch totals for
' charts read from SQL Server. They also gather a cost center's code list from a parent/child
' table, read and write registry values under the current user, compute an employee's leave
' balance and format dates in the Gregorian or Hijri calendar. Settings come from GetEnter2, and
' the queries shown run against SqlConstring. LoadTreeCostCenter refills _costCenterTable, which
' the recursive cost-center helpers then search, so it must run first. Many methods swallow
' exceptions and then return Nothing, 0 or an empty string.
Imports System.Drawing
Imports System.Data
Imports System.Data.SqlClient
Imports System.Globalization
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports Classes.ModClasses

Imports System.Management
Partial Public Class ClsClasses
#Region " «· €—Ì»  "


    ''' <summary>
    ''' Left-pads a string of one to three characters with zeros to four characters, so "7" becomes
    ''' "0007". Four characters pass through unchanged. An empty string or one longer than four
    ''' matches no case and returns String.Empty.
    ''' </summary>
    Private Function FourDigits(ByVal val As String) As String
        Dim NewString As String = String.Empty
        Select Case val.Length
            Case 1
                NewString = "000" & val
            Case 2
                NewString = "00" & val
            Case 3
                NewString = "0" & val
            Case 4
                NewString = val
        End Select
        Return NewString
    End Function

    ''' <summary>
    ''' Calls ConvertToUnicode with each character as a Char and joins the returned strings in input
    ''' order. If any call throws, the Catch falls through and the function returns Nothing.
    ''' </summary>
    Private Function ConvertToUnicode(ByVal val As String) As String
        Try
            Dim NewString As String = String.Empty
            For index As Integer = 0 To val.Length - 1
                NewString &= ConvertToUnicode(Convert.ToChar(val.Substring(index, 1)))
            Next
            Return NewString
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Normalises a mobile number to 12 characters with the "966" prefix. For example, "0512345678"
    ''' (10 characters) drops its first character and becomes "966512345678", and "512345678" (9)
    ''' gets the prefix added. Any other length returns Nothing.
    ''' </summary>
    Public Function CheckMobileCustomer(ByVal M As String) As String
        If Len(M) = 12 Then
            Return M
        ElseIf Len(M) = 9 Then
            Return "966" & M
        ElseIf Len(M) = 10 Then
            Return "966" & M.Substring(1, 9)
        End If
    End Function


    ''' <summary>
    ''' Passes a 256-character buffer of spaces for the connection description and its length to
    ''' InternetGetConnectedStateEx. The result is True only when that call reports a connection.
    ''' Any exception, such as a failed API call, is reported as False.
    ''' </summary>
    Public Function ConnectToInternet() As Boolean
        Dim lpszDescription As String
        Dim dwFlags As Int32

        lpszDescription = Space(256)
        Try
            ' Check the Internet connection
            If InternetGetConnectedStateEx(dwFlags, lpszDescription, lpszDescription.Length, 0) Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Sends one message through the sender selected by the SMSSettings TypeID: 0 or 1. An empty
    ''' SenderName, or any other TypeID, sends nothing. Type 0 gets the message after
    ''' ConvertToUnicode and also receives T. Type 1 gets the raw text and no T. Exceptions from
    ''' either sender are swallowed.
    ''' </summary>
    Public Function SendMobile(ByVal MobileNo As String, ByVal Notes As String, ByVal T As String)
        Try
            Dim NewMsg As String = Notes
            Dim s As String = ""
            If GetEnter2("SMSSettings", "TypeID") = 0 Then
                If GetEnter2("SMSSettings", "SenderName") <> "" Then
                    s = SendMessageMobiley(GetEnter2("SMSSettings", "UserName"), GetEnter2("SMSSettings", "Password"), ConvertToUnicode(NewMsg), GetEnter2("SMSSettings", "SenderName"), MobileNo, T)
                End If
            ElseIf GetEnter2("SMSSettings", "TypeID") = 1 Then
                If GetEnter2("SMSSettings", "SenderName") <> "" Then
                    s = SendMessageResalty(GetEnter2("SMSSettings", "UserName"), GetEnter2("SMSSettings", "Password"), NewMsg, GetEnter2("SMSSettings", "SenderName"), MobileNo)
                End If
            End If

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Returns one chart figure for a branch and month, chosen by T from "0" to "17". Each query
    ''' counts or sums rows whose date falls in that calendar month and between DF and DT inclusive.
    ''' Most queries reach the branch through the employees' BranchID. T "0" filters
    ''' EmployeesDetails directly, and T "16" has no branch filter.
    ''' </summary>
    Public Function SumChartBranches(ByVal Month As String, ByVal DF As String, ByVal DT As String, ByVal T As String, ByVal BraID As String) As Double
        Dim SqlCon As New SqlConnection
        Try
            ' Set first so that an unknown T, whose empty CommandText makes ExecuteReader throw,
            ' and any other failure still return 0.
            SumChartBranches = 0
            SqlCon.ConnectionString = SqlConstring
            Dim SqlCmd As New SqlCommand
            SqlCmd.Connection = SqlCon
            SqlCon.Open()
            If T = "0" Then
                SqlCmd.CommandText = "SELECT Count(*) FROM EmployeesDetails where (select month(HireDate))=@Month and BranchID=@BraID and HireDate >=@DF and HireDate<=@DT" 'Count(*) ÚœœÖ«·Â„ 
            ElseIf T = "1" Then
                SqlCmd.CommandText = "SELECT Count(*) FROM AdministrativeDecisions where (select month(DecisionsDate))=@Month and DecisionsDate >=@DF and DecisionsDate<=@DT and EmployeeCode in (Select EmployeeCode from EmployeesDetails where BranchID=@BraID)" 'Count(*) ÚœœÿÊ·«法«œÌ„ 
            ElseIf T = "2" Then
                SqlCmd.CommandText = "SELECT count(*) FROM EvaluationEmployees where (select month(PerDate))=@Month  and PerDate >=@DF and PerDate<=@DT and EmployeeCode in (select EmployeeCode from EmployeesDetails where BranchID=@BraID)" 'count(*) ÊﬁÌÌællÃœÊ·
            ElseIf T = "3" Then
                SqlCmd.CommandText = "SELECT sum(OverTimeAmount) FROM OverTimeOrder where (select month(AddOverDate))=@Month and AddOverDate >=@DF and AddOverDate<=@DT and EmployeeCode in (select EmployeeCode from EmployeesDetails where BranchID=@BraID)" 'Sum(OverTimeAmount)≈÷«›ÈœÀ Ã— ≈÷«›Ì
            ElseIf T = "4" Then
                SqlCmd.CommandText = "SELECT Sum(AbsenceAmount) FROM AbsenceOrder where (select month(ReDate))=@Month and ReDate >=@DF and ReDate<=@DT and EmployeeCode in (select EmployeeCode from EmployeesDetails where BranchID=@BraID)" 'ŒŸ„ Ì«ÂÌ ÌŒÌ—
            ElseIf T = "5" Then
                SqlCmd.CommandText = "SELECT Sum(BonusAmount) FROM BonusOrder where (select month(AddBounsDate))=@Month and AddBounsDate >=@DF and AddBounsDate<=@DT and EmployeeCode in (select EmployeeCode from EmployeesDetails where BranchID=@BraID)" 'حوافز
            ElseIf T = "6" Then
                SqlCmd.CommandText = "SELECT Sum(TicAmount) FROM Tickets where (select month(TicOrderDate))=@Month and TicOrderDate >=@DF and TicOrderDate<=@DT and EmployeeCode in (select EmployeeCode from EmployeesDetails where BranchID=@BraID)" 'ÃÊ«”Ì” 
            ElseIf T = "7" Then
                SqlCmd.CommandText = "SELECT Sum(DeductionAmount) FROM DeductionOrder where (select month(DeductionForDate))=@Month and DeductionForDate >=@DF and DeductionForDate<=@DT and EmployeeCode in (select EmployeeCode from EmployeesDetails where BranchID=@BraID)" 'ŒÊ«„
            ElseIf T = "8" Then
                SqlCmd.CommandText = "SELECT Sum(OhdaAmount) FROM OhdaOrder where (select month(OhdaOrderDate))=@Month and OhdaOrderDate >=@DF and OhdaOrderDate<=@DT and EmployeeCode in (select EmployeeCode from EmployeesDetails where BranchID=@BraID)" 'ﬁÊ«—«  Â«∆Ì…
            ElseIf T = "9" Then
                SqlCmd.CommandText = "SELECT Count(*) FROM PermissionExit where (select month(PermissionOrderDate))=@Month and PermissionOrderDate >=@DF and PermissionOrderDate<=@DT and EmployeeCode in (select EmployeeCode from EmployeesDetails where BranchID=@BraID)" 'Count(*)«–‰Õ—ÊÃÃ
            ElseIf T = "10" Then
                SqlCmd.CommandText = "SELECT Sum(TotalPay) FROM PayRoll where (select month(PayRollDate))=@Month and PayRollDate >=@DF and PayRollDate<=@DT and EmployeeCode in (select EmployeeCode from EmployeesDetails where BranchID=@BraID)"
            ElseIf T = "11" Then
                SqlCmd.CommandText = "SELECT Sum(TotalPay) FROM SettlementEmp where (select month(SettDate))=@Month and SettDate >=@DF and SettDate<=@DT and EmployeeCode in (select EmployeeCode from EmployeesDetails where BranchID=@BraID)" 'ÚÌ·»’—› —Ãﬂ
            ElseIf T = "12" Then
                SqlCmd.CommandText = "SELECT Sum(Socialinsurance) FROM PayRoll where (select month(PayRollDate))=@Month and PayRollDate >=@DF and PayRollDate<=@DT and EmployeeCode in (select EmployeeCode from EmployeesDetails where BranchID=@BraID)" 'Sum(Socialinsurance)ÊﬁÌÌ—”Êﬁ«Ê«Ì—»ÊÃ—Ì”ÂœÊœ«·« Ã„«⁄Ì·œÃ·« Ã„«⁄Ì
            ElseIf T = "13" Then
                SqlCmd.CommandText = "SELECT Count(*) FROM PromotionJob where (select month(OrderDate))=@Month and OrderDate >=@DF and OrderDate<=@DT and EmployeeCode in (select EmployeeCode from EmployeesDetails where BranchID=@BraID)"
            ElseIf T = "14" Then
                SqlCmd.CommandText = "SELECT Count(*) FROM PromotionSalary where (select month(OrderDate))=@Month and OrderDate >=@DF and OrderDate<=@DT and EmployeeCode in (select EmployeeCode from EmployeesDetails where BranchID=@BraID)" 'Count(*)—ﬁÌ  ⁄÷Ê
            ElseIf T = "15" Then
                SqlCmd.CommandText = "SELECT sum(Amount) FROM LeaveOrder where (select month(DateAddPayment))=@Month and DateAddPayment >=@DF and DateAddPayment<=@DT and EmployeeCode in (select EmployeeCode from EmployeesDetails where BranchID=@BraID)" 'Sum(Amount)”œ«œ…ÊÌ „‘ÌÌÀÌ–ÂœÊœ«·« Ã„«⁄Ì·‰œÃ·« Ã„«⁄Ì
            ElseIf T = "16" Then
                SqlCmd.CommandText = "SELECT Count(*) FROM RecordsCompany where (select month(StratNewDate))=@Month and StratNewDate >=@DF and StratNewDate<=@DT" 'Count(*)ÕœÀ—ÂÊ1ÌœŒ· ⁄—Ê÷
            ElseIf T = "17" Then
                SqlCmd.CommandText = "SELECT Count(*) FROM Documents where (select month(DocumentDate))=@Month and DocumentDate >=@DF and DocumentDate<=@DT and EmployeeCode in (select EmployeeCode from EmployeesDetails where BranchID=@BraID)" 'Count(*)“«⁄‰ﬂÊŸº”
            End If
            ' Null arguments are bound as empty strings. @BraID is bound even for queries that do
            ' not use it.
            SqlCmd.Parameters.AddWithValue("@Month", If(Month, ""))
            SqlCmd.Parameters.AddWithValue("@DF", If(DF, ""))
            SqlCmd.Parameters.AddWithValue("@DT", If(DT, ""))
            SqlCmd.Parameters.AddWithValue("@BraID", If(BraID, ""))
            Dim SqlRead As SqlDataReader = SqlCmd.ExecuteReader()
            If SqlRead.Read Then
                ' A Sum over no rows comes back as DBNull, whose text is empty, so Val yields 0.
                ' Math.Round rounds half to even, so a sum of 1234.5 gives 1234 and 1235.5 gives
                ' 1236.
                SumChartBranches = Math.Round(Val(SqlRead(0).ToString), 0)
            End If
            SqlRead.Close()
            SqlCon.Close()
        Catch ex As Exception
        Finally
            ' Closes the connection on the error path as well. Calling Close on an already closed
            ' connection does nothing.
            SqlCon.Close()
        End Try
    End Function

    ''' <summary>
    ''' Loads every MainData row with MFrmValue=5 for the class's BranchID, then returns CostRID
    ''' followed by all its descendant codes, separated by commas. A row's PerNo holds its parent's
    ''' MDCode. For example, if 11 and 12 have parent 10 and 13 has parent 11, CostRID "10" gives
    ''' "10,11,13,12", depth first. The same text is also written back through Childs.
    ''' </summary>
    Public Function LoadTreeCostCenter(ByVal CostRID As String, ByRef Childs As String)
        _mainDataAdapter = New SqlDataAdapter("select MDCode,MDCodeID,PerNo from MainData where MFrmValue=5 and MBranchID=@BranchID", SqlConstring)
        _mainDataAdapter.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
        _commandBuilder = New SqlCommandBuilder(_mainDataAdapter)
        ' Cleared first because Fill adds rows to the table, so rows from an earlier call would
        ' otherwise stay and could repeat codes.
        _costCenterTable.Clear()
        _mainDataAdapter.Fill(_costCenterTable)
        AddParrentNodeCostCenter(CostRID, Childs)
        Return Childs
    End Function


    ''' <summary>
    ''' Starts the list with CostID itself. A code with no children returns just that code. The
    ''' filter is the ID text placed after "PerNo=", so the ID must form a valid DataTable
    ''' expression, such as a number. If Select or the recursion throws, the error is swallowed and
    ''' Childs keeps whatever it held at that point.
    ''' </summary>
    Private Sub AddParrentNodeCostCenter(ByVal CostID As String, ByRef Childs As String)
        Try
            Childs = CostID 
            Dim StrSql As String = "PerNo=" & CostID & ""
            Dim rows() As DataRow = _costCenterTable.Select(StrSql)
            If rows.Length > 0 Then
            Else
                Exit Sub
            End If
            PopulateTreeViewCosteCenter(CostID, Childs)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns the rows whose PerNo equals ParrentID, searched in the already loaded
    ''' _costCenterTable, not the database.
    ''' </summary>
    Private Function GetChildsCostCenter(ByVal ParrentID As String) As DataRow()
        Dim StrSql As String = "PerNo=" & ParrentID & ""
        Dim rows() As DataRow = _costCenterTable.Select(StrSql)
        Return rows
    End Function
    ''' <summary>
    ''' Appends each child's trimmed MDCode and then recurses into it before moving to the next
    ''' sibling, which gives the depth-first order. Recursion ends only at codes with no children,
    ''' so the parent links must not loop back.
    ''' </summary>
    Private Sub PopulateTreeViewCosteCenter(ByVal ParrentID As String, ByRef Childs As String)
        Dim ChildRows() As DataRow = GetChildsCostCenter(ParrentID)
        For Each ChildRow In ChildRows
            Childs = Childs & "," & ChildRow("MDCode").ToString.Trim
            PopulateTreeViewCosteCenter(ChildRow("MDCode").ToString.Trim, Childs)
        Next
    End Sub

    ''' <summary>
    ''' Returns True only when the value exists under DataBasePath\RegKey in HKEY_CURRENT_USER and
    ''' is not empty. If the key is missing, OpenSubKey returns Nothing and the call on it throws.
    ''' That is caught, and the function ends with its default Boolean, False.
    ''' </summary>
    Function CheckVarValueValidiation(ByVal RegKey As String, ByVal VarName As String) As Boolean
        Try
            Dim SubKey As String = DataBasePath + "\" + RegKey
            Dim myKey As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey(SubKey)
            If IsNothing(myKey.GetValue(VarName)) Or myKey.GetValue(VarName, "") = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Reads from HKEY_CURRENT_USER\SOFTWARE\RegKey. A missing value gives Nothing, while a missing
    ''' key throws and returns "".
    ''' </summary>
    Function GetRegValueDemo(ByVal RegKey As String, ByVal VarName As String)
        Try
            Dim SubKey As String = "SOFTWARE\" + RegKey
            Dim myKey As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey(SubKey)
            Return myKey.GetValue(VarName)
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' CreateSubKey makes the key if needed. The key is then reopened writable before the value is
    ''' stored as a string.
    ''' </summary>
    Sub SetCommCurrentUserVarDemo(ByVal RegKey As String, ByVal VarName As String, ByVal datapath As String)
        Dim SubKey As String = "SOFTWARE\" + RegKey
        Dim myKey As RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey(SubKey)
        ' Set the value.
        myKey = My.Computer.Registry.CurrentUser.OpenSubKey(SubKey, True)
        myKey.SetValue(VarName, datapath)
    End Sub
    Function GetApplicationName() As String
        Dim AppName As String = "ApplicationHumanAccounting"
        AppName = AppName
        Return AppName
    End Function
    ''' <summary>
    ''' Only makes sure the key DataBasePath\RegKey exists under the current user. It writes no
    ''' value.
    ''' </summary>
    Sub SetCommCurrentUserFolder(ByVal RegKey As String, ByVal VarName As String)
        Dim SubKey2 = DataBasePath + "\" + RegKey
        Dim BranchKey = My.Computer.Registry.CurrentUser.CreateSubKey(SubKey2)
    End Sub
    ''' <summary>
    ''' Same lookup as GetRegValueDemo but under DataBasePath instead of SOFTWARE. A missing key
    ''' gives "" and a missing value gives Nothing.
    ''' </summary>
    Function GetRegValue(ByVal RegKey As String, ByVal VarName As String)
        Try
            Dim SubKey As String = DataBasePath + "\" + RegKey
            Dim myKey As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey(SubKey)
            Return myKey.GetValue(VarName)
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Creates or opens the key, closes it, and reopens it writable before setting the value. Each
    ''' handle is closed after use.
    ''' </summary>
    Sub SetCommCurrentUserVar(ByVal RegKey As String, ByVal VarName As String, ByVal datapath As String)
        Dim SubKey2 = DataBasePath + "\" + RegKey
        Dim BranchKey = My.Computer.Registry.CurrentUser.CreateSubKey(SubKey2)
        BranchKey.Close()
        BranchKey = My.Computer.Registry.CurrentUser.OpenSubKey(SubKey2, True)
        BranchKey.SetValue(VarName, datapath)
        BranchKey.Close()
    End Sub
    ''' <summary>
    ''' Only stores GaidOnly in the PostGaidOnly field for other code to read. It returns nothing.
    ''' </summary>
    Function GetDatePost(ByVal GaidOnly As String)
        PostGaidOnly = GaidOnly
    End Function

    ''' <summary>
    ''' Computes an employee's leave entitlement up to ToDate. The service period runs from the hire
    ''' date to ToDate, moved back by the days of completed leave. Entitlement accrues per year,
    ''' month and day of that period. The rate is the latest contract's vacation days for the first
    ''' five years and the LeaveFiveYear setting after that.
    ''' </summary>
    Function GetLeaveNo(ByVal EmpID As String, ByVal ToDate As String, ByVal T As String)
        Dim ToDate1 As String
        Dim LeaveNo As String = ""
        Dim LeaveDays As String = ""
        Dim LeaveSub2 As String = ""
        Dim Leave24 As String = ""
        Dim LeaveSub1 As String = ""
        Dim LeaveSub3 As String = ""
        Try
            ToDate1 = ToDate
            ' Empty results from LeaveScalar become 0 through Val. HD is used as returned, so an
            ' employee without a hire date makes the date arithmetic below fail into the Catch.
            Dim HD As String = LeaveScalar("select HireDate from EmployeesDetails where EmployeeCode=@EmpID", EmpID, ToDate)
            Dim OpenBalLeave As String = Val(LeaveScalar("Select Sum(OpenLeave) from OpenBalanceLeave where EmployeeCode=@EmpID", EmpID, ToDate))
            Dim LeaveSett As String = Val(LeaveScalar("Select sum(DaysLeave) from SettlementEmp where EmployeeCode=@EmpID", EmpID, ToDate))
            ' Counts only orders ending by ToDate that are flagged both done and returned.
            ' LeaveSub2 below counts only leave types marked ChLeaveYear.
            LeaveNo = LeaveScalar("Select isnull(SUM(CountDayLeaveWork),0)  from LeaveOrder where EmployeeCode=@EmpID and LeaveEnd<=@ToDate and RetLeaveDone='True' and LeaveDone='True'", EmpID, ToDate)
            LeaveSub2 = LeaveScalar("Select isnull(SUM(CountDayLeave),0)     from LeaveOrder where EmployeeCode=@EmpID and LeaveEnd<=@ToDate and LeaveDone='True' and TypeLeaveID in (select LeaveTypeID from LeaveType where ChLeaveYear='true') ", EmpID, ToDate)

            LeaveDays = Val(MaxAccount("Select isnull(LeaveYears,0) from SettingSystemHR"))
            Leave24 = Val(LeaveScalar("Select isnull(Sum(NoOfVacationDay),0) from Contracts where EmployeeCode=@EmpID and ContractStart in (select max(ContractStart) from Contracts where  EmployeeCode=@EmpID)", EmpID, ToDate))
            LeaveSub1 = Val(MaxAccount("Select isnull(LeaveFiveYear,0) from SettingSystemHR"))

            If Val(LeaveNo) + Val(LeaveSub2) + Val(LeaveSett) <> 0 Then
                ' Shortens the service period by all counted leave and settlement days. For
                ' example, a ToDate of 2024/01/31 with 10 + 20 + 0 days becomes 2024/01/01.
                ToDate1 = Format(DateAdd("D", (-1 * (Val(LeaveNo) + Val(LeaveSub2) + Val(LeaveSett))), ToDate1), "yyyy/MM/dd")
            End If



            Dim Y1 As String = GetAnyDataAll(HD, ToDate1, "Y")
            Dim M1 As String = GetAnyDataAll(HD, ToDate1, "M")
            Dim D1 As String = GetAnyDataAll(HD, ToDate1, "D")

            ' Y1 is text, and VB converts it to a number for this comparison and the arithmetic
            ' below. Months accrue a twelfth of the yearly rate, and days a thirtieth of that. For
            ' example, with Leave24=21, LeaveSub1=30 and 6 years, 3 months, 15 days: 105 + 30 +
            ' 7.5 + 1.25 = 143.75.
            If Y1.ToString >= 5 Then
                LeaveSub3 = 5 * Leave24
                LeaveSub3 = LeaveSub3 + ((Y1.ToString - 5) * LeaveSub1)
                LeaveSub3 = LeaveSub3 + M1.ToString * (LeaveSub1 / 12)
                LeaveSub3 = LeaveSub3 + D1.ToString * (LeaveSub1 / 12) / 30
            Else
                ' Under five years, everything accrues at the contract rate. For example, 2 years
                ' and 6 months at 21 days gives 42 + 10.5 = 52.5.
                LeaveSub3 = Y1.ToString * Leave24
                LeaveSub3 = LeaveSub3 + M1.ToString * (Leave24 / 12)
                LeaveSub3 = LeaveSub3 + D1.ToString * (Leave24 / 12) / 30
            End If

            ' T "1" is the entitlement plus the opening balance. T "2" also subtracts the annual
            ' leave taken and the days paid in settlements. Any other T returns Nothing.
            If T = "1" Then
                Return Math.Round(Val(LeaveSub3) + Val(OpenBalLeave), 2)
            ElseIf T = "2" Then
                Return Math.Round(Val(LeaveSub3) + Val(OpenBalLeave) - Val(LeaveSub2) - Val(LeaveSett), 2)
            End If
        Catch ex As Exception
        End Try
    End Function

    Private Function LeaveScalar(ByVal Sql As String, ByVal EmpID As String, ByVal ToDate As String) As String
        Using SqlCon As New SqlConnection(SqlConstring)
            Using SqlCmd As New SqlCommand(Sql, SqlCon)
                SqlCmd.Parameters.AddWithValue("@EmpID", If(EmpID, ""))
                SqlCmd.Parameters.AddWithValue("@ToDate", If(ToDate, ""))
                SqlCon.Open()
                Dim Result As Object = SqlCmd.ExecuteScalar()
                If Result Is Nothing OrElse IsDBNull(Result) Then Return ""
                Return Result.ToString
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Returns a date in the calendar chosen by TypeCalendarNo: 0 means Gregorian, anything else
    ''' Hijri. A year above 1700 is taken as already Gregorian and a year below 1700 as already
    ''' Hijri, so such dates are only formatted. Format uses the current culture, and that culture's
    ''' date separator replaces "/".
    ''' </summary>
    Function GetDate(ByVal MyDate As Date) As String
        Dim TypeCa As String = ""
        If GetEnter2("SettingSystemHR", "TypeCalendarNo") = 0 Then
            TypeCa = "G"
        Else
            TypeCa = "H"
        End If
        If TypeCa = "G" Then
            If MyDate.Year > 1700 Then Return Format(MyDate, "yyyy/MM/dd")
        ElseIf TypeCa = "H" Then
            If MyDate.Year < 1700 Then Return Format(MyDate, "yyyy/MM/dd")
        Else
            Return Format(MyDate, "yyyy/MM/dd")
        End If

        Dim DayFrom As Integer = 0
        Dim MonthFrom As Integer = 0
        Dim YearFrom As Integer = 0
        Dim DayBarcode As String = ""
        Dim MonthBarcode As String = ""
        Dim YearBarcode As String = ""
        Dim DatBarcode As String = ""

        If TypeCa = "G" Then
            Dim GC As New System.Globalization.GregorianCalendar
            ' For Gregorian output, the date's year, month and day are read as an Umm al-Qura
            ' date. For example, 1445/01/01 becomes 2023/07/19. The Date constructor throws if the
            ' parts fall outside that calendar's supported range, and nothing here catches it.
            Dim Dt As New Date(MyDate.Year, MyDate.Month, MyDate.Day, New System.Globalization.UmAlQuraCalendar)

            DayFrom = GC.GetDayOfMonth(Dt)
            MonthFrom = GC.GetMonth(Dt)
            YearFrom = GC.GetYear(Dt)

        Else

            Dim UM As New System.Globalization.UmAlQuraCalendar
            ' For Hijri output, the same parts are read as a Gregorian date and the Umm al-Qura
            ' year, month and day are taken from it.
            Dim Dt As New Date(MyDate.Year, MyDate.Month, MyDate.Day, New System.Globalization.GregorianCalendar)

            DayFrom = UM.GetDayOfMonth(Dt)
            MonthFrom = UM.GetMonth(Dt)
            YearFrom = UM.GetYear(Dt)

        End If


        DayBarcode = DayFrom.ToString
        MonthBarcode = MonthFrom.ToString
        YearBarcode = YearFrom.ToString

        ' Pads with zeros to 2, 2 and 4 digits and joins the parts with literal slashes, so this
        ' path does not depend on the culture.
        Do While Len(DayBarcode) < 2 : DayBarcode = "0" & DayBarcode : Loop
        Do While Len(MonthBarcode) < 2 : MonthBarcode = "0" & MonthBarcode : Loop
        Do While Len(YearBarcode) < 4 : YearBarcode = "0" & YearBarcode : Loop

        DatBarcode = YearBarcode & "/" & MonthBarcode & "/" & DayBarcode
        Return DatBarcode
    End Function


    ''' <summary>
    ''' Formats the date with the ar-SA culture but replaces its calendar with HijriCalendar rather
    ''' than the Umm al-Qura calendar, so results can differ by a day from GetDate. An error returns
    ''' Nothing.
    ''' </summary>
    Public Function ConvertDateCalendarH(ByVal dt As Date) As String
        Try
            Dim Calend As System.Globalization.DateTimeFormatInfo = New System.Globalization.CultureInfo("ar-sa", False).DateTimeFormat
            Calend.Calendar = New System.Globalization.HijriCalendar
            Calend.ShortDatePattern = "yyyy/MM/dd"
            ConvertDateCalendarH = dt.Date.ToString("yyyy/MM/dd", Calend)
            Return ConvertDateCalendarH
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Only the calendar used to print the date changes. The Date value itself is not converted.
    ''' The setting goes through Val, so empty or non-numeric text counts as 0. An error returns
    ''' Nothing.
    ''' </summary>
    Public Function ConvertDateCalendarG(ByVal dt As Date) As String
        Try
            Dim miDate As Date = dt
            ' Setting 0 (Gregorian, as GetDate reads it) formats with the en-US Gregorian calendar.
            ' Otherwise the date is formatted with the ar-SA culture's default calendar.
            If Val(GetEnter2("SettingSystemHR", "TypeCalendarNo")) = 0 Then
                Dim myCIintl As New CultureInfo("en-US")
                ConvertDateCalendarG = (dt.ToString("yyyy/MM/dd", myCIintl))
            Else
                Dim myCIintl As New CultureInfo("ar-SA")
                ConvertDateCalendarG = (dt.ToString("yyyy/MM/dd", myCIintl))
            End If

            Return ConvertDateCalendarG
        Catch ex As Exception

        End Try
    End Function


#End Region


End Class
