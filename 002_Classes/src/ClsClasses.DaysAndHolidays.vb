' Holds date, calendar and logging helpers for the shared ClsClasses type. Two methods insert
' rows: a user action log into AllTransUser and an attendance punch into
' AttendanceEmployessAutomated. Two methods query SQL Server to tell whether a date is a weekly
' day off or falls inside a holiday range. The rest compute month lengths, year/month/day spans,
' and localized day and month names. Each database method opens its own connection from
' SqlConstring and closes it before returning. Output language is picked by comparing
' currentLanguage with "ar-Sa" (and "en-Us"), and month length follows the calendar named by the
' HR setting TypeCalendarNo, kept in the shared myCals field.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports System.Management
Imports System.Net.Sockets
Imports System
Imports System.Globalization
Partial Public Class ClsClasses
    ''' <summary>
    ''' Records one user action in AllTransUser, stamped with the current date, time and
    ''' UserLoginID. InvoiceNo goes to the No column and SpareNo to AllBranch. Failures while
    ''' opening the connection or inserting are swallowed without any message, so callers get no
    ''' sign that the row was not written.
    ''' </summary>
    Function SaveAllTransferItems(ByVal DisFormR As String, ByVal TypeFormR As Integer, ByVal NameButtonR As Integer, ByVal InvoiceNo As String, ByVal BrID As String, ByVal SpareNo As String)
        Try
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            Dim cmdInsert As New SqlCommand
            cmdInsert.Connection = cn
            cmdInsert.CommandType = CommandType.Text

            Try
                cmdInsert.Parameters.Clear()
                ' Parameters are filled by position further down, so the order of the Add calls
                ' must stay the same as the indexes 0 to 9 used there.
                cmdInsert.CommandText = "INSERT INTO [AllTransUser]([DateCreate],[TimeCreate],[UserID],[DisForm],[TypeForm],[NameButton],[BranchID],[Status],[No],[AllBranch]) VALUES " +
                    "(@DateCreate,@TimeCreate,@UserID,@DisForm,@TypeForm,@NameButton,@BranchID,@Status,@No,@AllBranch)"

                cmdInsert.Parameters.Add("@DateCreate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdInsert.Parameters.Add("@TimeCreate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdInsert.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdInsert.Parameters.Add("@DisForm", SqlDbType.NText).Direction = ParameterDirection.Input
                cmdInsert.Parameters.Add("@TypeForm", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdInsert.Parameters.Add("@NameButton", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdInsert.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdInsert.Parameters.Add("@Status", SqlDbType.Bit).Direction = ParameterDirection.Input
                cmdInsert.Parameters.Add("@No", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdInsert.Parameters.Add("@AllBranch", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input


                ' Date and time are stored as text; the time uses a 12-hour clock with an AM/PM
                ' designator, for example 03:07:09 PM, so it does not sort as a 24-hour value.
                cmdInsert.Parameters(0).Value = Format(Now, "yyyy/MM/dd")
                cmdInsert.Parameters(1).Value = Format(Now, "hh:mm:ss tt")
                cmdInsert.Parameters(2).Value = UserLoginID
                cmdInsert.Parameters(3).Value = DisFormR
                cmdInsert.Parameters(4).Value = TypeFormR
                cmdInsert.Parameters(5).Value = NameButtonR
                cmdInsert.Parameters(6).Value = BrID
                ' Every new log row starts with Status false.
                cmdInsert.Parameters(7).Value = "False"
                cmdInsert.Parameters(8).Value = InvoiceNo
                cmdInsert.Parameters(9).Value = SpareNo

                'Execute the INSERT SQL through the Command object now
                Dim RowsAffected As Integer = cmdInsert.ExecuteNonQuery()
                'Make Sure we got at least one row back
                If RowsAffected > 0 Then
                End If

            Catch ex As Exception

            End Try

            cmdInsert.Dispose()
            cn.Close()
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Returns the number of days in Dt's month under the calendar chosen by the TypeCalendarNo
    ''' setting: "0" gives Gregorian and any other value gives Hijri. For example, 15 Feb 2024 under
    ''' Gregorian returns 29. The chosen calendar is left in the shared myCals field. If the
    ''' calendar throws after the 0 default is set, such as for a date outside the Hijri range, the
    ''' result stays 0.
    ''' </summary>
    Function GetAnyDays(ByVal Dt As Date)
        Try
            If GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
                myCals = New System.Globalization.GregorianCalendar
            Else
                myCals = New System.Globalization.HijriCalendar
            End If

            Dim CurrentYear As Integer
            Dim CurrentMonth As Integer
            GetAnyDays = 0
            With myCals
                CurrentYear = .GetYear(Dt)
                CurrentMonth = .GetMonth(Dt)
                GetAnyDays = .GetDaysInMonth(CurrentYear, CurrentMonth)

            End With
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Splits the span from DF1 to DT1 into whole years, leftover months and leftover days; T picks
    ''' "D", "M", "Y" or, for any other value, a localized text of all three. Trace for "2023/01/15"
    ''' to "2024/03/20": 14 whole months, which becomes 1 year 2 months, and 5 days from 2024/03/15
    ''' to 2024/03/20, giving "1 Year(s), 2 month(s), 5 day(s)".
    ''' </summary>
    Function GetAnyDataAll(ByVal DF1 As String, ByVal DT1 As String, ByVal T As String)
        Dim VR As Integer = 0
        Dim VRM As Integer = 0
        Dim VRY As Integer = 0


        ' Dates are compared as strings, which orders them correctly only because both are
        ' zero-padded "yyyy/MM/dd" text.
        If DF1 < DT1 Then
            Dim Df2 As String = Format(DateAdd("M", 1, DF1), "yyyy/MM/dd")
            Dim Dt2 As String = DT1
            ' Df2 starts one month after DF1 and each pass counts one whole month, so the loop
            ' ends one month past DT1. Dates less than a month apart, like 2024/03/10 to
            ' 2024/03/20, skip the loop and leave VRM at 0.
            While Df2 <= Dt2

                VRM = VRM + 1
                Df2 = Format(DateAdd("M", 1, Df2), "yyyy/MM/dd")
            End While
            ' Steps back to the last monthly anniversary of DF1 that is not after DT1; the day
            ' remainder is measured from there.
            Df2 = Format(DateAdd("M", -1, Df2), "yyyy/MM/dd")

            ' Turns the month count into years plus months, e.g. 14 gives VRY 1, and then VRM
            ' becomes 14 - 12 = 2.
            If Val(VRM) >= 12 Then
                VRY = Math.Floor(Val(VRM) / 12)
            Else
                VRY = 0
            End If
            VRM = Val(VRM) - (12 * VRY)
            If Df2 = Dt2 Then
                VR = 0
            Else
                ' Remaining whole days between the last anniversary and DT1; in the 2024/03/10 to
                ' 2024/03/20 case this is 10.
                VR = DateDiff("D", Df2, Dt2, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            End If

            If T = "D" Then
                GetAnyDataAll = VR
            ElseIf T = "M" Then
                GetAnyDataAll = VRM
            ElseIf T = "Y" Then
                GetAnyDataAll = VRY
            Else

                ' If currentLanguage is neither "ar-Sa" nor "en-Us", nothing is assigned and the
                ' function returns Nothing.
                If currentLanguage = "ar-Sa" Then
                    GetAnyDataAll = VRY & " سنوات , " & VRM & " أشهر , " & VR & " أيام "
                ElseIf currentLanguage = "en-Us" Then
                    GetAnyDataAll = VRY & " Year(s), " & VRM & " month(s)" & ", " & VR & " day(s)"
                End If

            End If
        Else
            ' When DF1 equals or comes after DT1, all three parts stay 0. A T other than "D", "M"
            ' or "Y" returns Nothing here.
            If T = "D" Then
                GetAnyDataAll = VR
            ElseIf T = "M" Then
                GetAnyDataAll = VRM
            ElseIf T = "Y" Then
                GetAnyDataAll = VRY
            End If
        End If


    End Function
    ''' <summary>
    ''' Inserts one attendance punch for EmpID, with Done set to false and DayID holding the weekday
    ''' of DataIN. DataIN must be text that CDate can parse.
    ''' </summary>
    Function SAVERECORD(ByVal EmpID As String, ByVal DataIN As String, ByVal TimeIn As String, ByVal TypeAtt As Integer)
        ' An attendance row that can't be written is reported with the error's message.
        Try
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            Dim cmdInsert As New SqlCommand
            cmdInsert.Connection = cn
            cmdInsert.CommandType = CommandType.Text

            Try
                cmdInsert.CommandText = "INSERT INTO [dbo].[AttendanceEmployessAutomated] ([EmployeeCode] ,[DateInsert],[TimeInsert],[Type],[Done],[DayID]) VALUES" +
                 "(@EmployeeCode,@DateInsert,@TimeInsert,@Type,@Done,@DayID)"
                cmdInsert.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdInsert.Parameters.Add("@DateInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                cmdInsert.Parameters.Add("@TimeInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                cmdInsert.Parameters.Add("@Type", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdInsert.Parameters.Add("@Done", SqlDbType.Bit).Direction = ParameterDirection.Input
                cmdInsert.Parameters.Add("@DayID", SqlDbType.Int).Direction = ParameterDirection.Input


                cmdInsert.Parameters(0).Value = EmpID
                cmdInsert.Parameters(1).Value = DataIN
                cmdInsert.Parameters(2).Value = TimeIn
                cmdInsert.Parameters(3).Value = TypeAtt
                cmdInsert.Parameters(4).Value = False
                ' DatePart with FirstDayOfWeek.Sunday numbers days from Sunday = 1 to Saturday =
                ' 7, applied to the value ConvertDateCalendar returns for DataIN. A Sunday gives 1
                ' and a Friday gives 6.
                cmdInsert.Parameters(5).Value = DatePart("w", ConvertDateCalendar(CDate(DataIN), "Gregorian", "ar-Sa"), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

                'Execute the INSERT SQL through the Command object now
                Dim RowsAffected As Integer = cmdInsert.ExecuteNonQuery()
                'Make Sure we got at least one row back
                If RowsAffected > 0 Then
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, GetMsg("HeaderRepN"))
            End Try

            ' Runs even when the insert fails, because the inner Try catches the error.
            cmdInsert.Dispose()
            cn.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetMsg("HeaderRepN"))
        End Try
    End Function

    ''' <summary>
    ''' Returns "1" when an active LeaveDays row has a DayValue equal to SQL Server's weekday number
    ''' for the date, and "0" otherwise. datepart(dw) numbering follows the server's DATEFIRST
    ''' setting, so stored DayValue numbers must use the same numbering.
    ''' </summary>
    Function GetLeaveWeek(ByVal DT As String)
        Dim cn As New SqlConnection
        Try
            ' Set first, so a failed query or an error leaves the result at "0".
            GetLeaveWeek = "0"
            cn.ConnectionString = SqlConstring
            Dim cmdGet As New SqlCommand
            cmdGet.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            cmdGet.CommandText = "Select  count(*)  from LeaveDays where Status='True' and  DayValue=(Select datepart (dw, (@DT)))"
            ' The date is passed through ConvertDateCalendar before SQL Server takes its weekday.
            cmdGet.Parameters.AddWithValue("@DT", ConvertDateCalendar(CDate(DT), "Gregorian", "ar-Sa"))

            Dim DR1 As SqlDataReader
            DR1 = cmdGet.ExecuteReader
            If DR1.Read = True Then
                ' count(*) always yields exactly one row, so Read succeeds whenever the query
                ' runs, and any positive count becomes "1".
                If DR1(0) = 0 Then
                    GetLeaveWeek = "0"
                Else
                    GetLeaveWeek = "1"
                End If
            End If

            cmdGet.Dispose()
            DR1.Close()
            cn.Close()
        Catch ex As Exception
        Finally
            ' Finally closes the connection even after an error; closing a connection that is
            ' already closed does nothing.
            cn.Close()

        End Try
    End Function

    ''' <summary>
    ''' Returns "1" when DT falls inside at least one Holidays range, counting both StartDate and
    ''' EndDate, and "0" otherwise or on error. DT is sent exactly as given, so the comparison
    ''' follows the text or date form that the columns and DT share.
    ''' </summary>
    Function GetLeaveYear(ByVal DT As String)
        Dim cn As New SqlConnection
        Try
            GetLeaveYear = "0"
            cn.ConnectionString = SqlConstring
            Dim cmdGet As New SqlCommand
            cmdGet.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If



            ' Both bounds are inclusive: a holiday from 2024/04/10 to 2024/04/12 matches DT values
            ' of 2024/04/10, 2024/04/11 and 2024/04/12.
            cmdGet.CommandText = "Select  count(*)  from Holidays where StartDate <=@DT and EndDate>=@DT"
            cmdGet.Parameters.AddWithValue("@DT", DT)

            Dim DR1 As SqlDataReader
            DR1 = cmdGet.ExecuteReader


            If DR1.Read = True Then
                If DR1(0) = 0 Then
                    GetLeaveYear = "0"
                Else
                    GetLeaveYear = "1"
                End If
            End If

            cmdGet.Dispose()
            DR1.Close()
            cn.Close()
        Catch ex As Exception
        Finally
            cn.Close()

        End Try
    End Function

    ''' <summary>
    ''' Returns the Arabic weekday name when currentLanguage is "ar-Sa", and the uppercase English
    ''' name for any other value, including an empty one.
    ''' </summary>
    Function GetDayName(ByVal MyDate As Date) As String
        Dim DayName As String = ""
        If currentLanguage = "ar-Sa" Then
            Select Case MyDate.DayOfWeek
                Case DayOfWeek.Saturday
                    DayName = "السبت"

                Case DayOfWeek.Sunday
                    DayName = "الأحد"

                Case DayOfWeek.Monday
                    DayName = "الاثنين"

                Case DayOfWeek.Tuesday
                    DayName = "الثلاثاء"

                Case DayOfWeek.Wednesday
                    DayName = "الأربعاء"

                Case DayOfWeek.Thursday
                    DayName = "الخميس"

                Case DayOfWeek.Friday
                    DayName = "الجمعة"

            End Select

        Else

            Select Case MyDate.DayOfWeek
                Case DayOfWeek.Saturday
                    DayName = "SATURDAY"

                Case DayOfWeek.Sunday
                    DayName = "SUNDAY"

                Case DayOfWeek.Monday
                    DayName = "MONDAY"

                Case DayOfWeek.Tuesday
                    DayName = "TUESDAY"

                Case DayOfWeek.Wednesday
                    DayName = "WEDNESDAY"

                Case DayOfWeek.Thursday
                    DayName = "THURSDAY"

                Case DayOfWeek.Friday
                    DayName = "FRIDAY"

            End Select
        End If

        'Return of the Day Name
        Return DayName

    End Function

    ''' <summary>
    ''' Returns the Gregorian month name for MyDate's month, in Arabic for "ar-Sa" and in English
    ''' for any other language.
    ''' </summary>
    Function GetMonthGogre(ByVal MyDate As Date) As String
        Dim MonthName As String = ""
        If currentLanguage = "ar-Sa" Then
            Select Case MyDate.Month
                ' Or on two numeric strings converts both to the same number, so "01" Or "1" is 1
                ' Or 1 = 1 and the case matches month 1. Likewise "09" Or "9" gives 9. Months 10
                ' to 12 use a single string.
                Case "01" Or "1"
                    MonthName = "يناير"
                Case "02" Or "2"
                    MonthName = "فبراير"
                Case "03" Or "3"
                    MonthName = "مارس"
                Case "04" Or "4"
                    MonthName = "أبريل"
                Case "05" Or "5"
                    MonthName = "مايو"
                Case "06" Or "6"
                    MonthName = "يونيو"
                Case "07" Or "7"
                    MonthName = "يوليو"
                Case "08" Or "8"
                    MonthName = "أغسطس"
                Case "09" Or "9"
                    MonthName = "سبتمبر"
                Case "10"
                    MonthName = "أكتوبر"
                Case "11"
                    MonthName = "نوفمبر"
                Case "12"
                    MonthName = "ديسمبر"
            End Select
        Else
            Select Case MyDate.Month
                Case "01" Or "1"
                    MonthName = "January"
                Case "02" Or "2"
                    MonthName = "February"
                Case "03" Or "3"
                    MonthName = "March"
                Case "04" Or "4"
                    MonthName = "April"
                Case "05" Or "5"
                    MonthName = "May"
                Case "06" Or "6"
                    MonthName = "June"
                Case "07" Or "7"
                    MonthName = "July"
                Case "08" Or "8"
                    MonthName = "August"
                Case "09" Or "9"
                    MonthName = "September"
                Case "10"
                    MonthName = "October"
                Case "11"
                    MonthName = "November"
                Case "12"
                    MonthName = "December"
            End Select
        End If

        Return MonthName
    End Function

    ''' <summary>
    ''' Maps MyDate.Month, from 1 to 12, to a Hijri month name, in Arabic for "ar-Sa" and in
    ''' transliterated English for any other language. The cases use the same numeric-string Or
    ''' matching as GetMonthGogre.
    ''' </summary>
    Function GetMonthHig(ByVal MyDate As Date) As String
        Dim MonthName As String = ""
        If currentLanguage = "ar-Sa" Then
            Select Case MyDate.Month
                Case "01" Or "1"
                    MonthName = "محرم"
                Case "02" Or "2"
                    MonthName = "صفر"
                Case "03" Or "3"
                    MonthName = "ربيع الاول"
                Case "04" Or "4"
                    MonthName = "ربيع الثاني"
                Case "05" Or "5"
                    MonthName = "جماد الاول"
                Case "06" Or "6"
                    MonthName = "جماد الثاني"
                Case "07" Or "7"
                    MonthName = "رجب"
                Case "08" Or "8"
                    MonthName = "شعبان"
                Case "09" Or "9"
                    MonthName = "رمضان"
                Case "10"
                    MonthName = "شوال"
                Case "11"
                    MonthName = "ذو القعدة"
                Case "12"
                    MonthName = "ذو الحجة"
            End Select
        Else
            Select Case MyDate.Month
                Case "01" Or "1"
                    MonthName = "Muharram"
                Case "02" Or "2"
                    MonthName = "Safar"
                Case "03" Or "3"
                    MonthName = "Rabi' I"
                Case "04" Or "4"
                    MonthName = "Rabi' II"
                Case "05" Or "5"
                    MonthName = "Jumada I"
                Case "06" Or "6"
                    MonthName = "Jumada II"
                Case "07" Or "7"
                    MonthName = "Rajab"
                Case "08" Or "8"
                    MonthName = "Sha'aban"
                Case "09" Or "9"
                    MonthName = "Ramadan"
                Case "10"
                    MonthName = "Shawwal"
                Case "11"
                    MonthName = "Dhu al-Qi'dah"
                Case "12"
                    MonthName = "Dhu al-Hijjah"
            End Select
        End If

        Return MonthName
    End Function


End Class
