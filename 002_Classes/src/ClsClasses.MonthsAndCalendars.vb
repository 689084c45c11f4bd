Option Explicit On
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Globalization
Imports System.Management
Partial Public Class ClsClasses

#Region "GetMonthsName"
    ''' <summary>
    ''' Converts dates to zero-padded "yyyy/MM/dd" text in Gregorian, Hijri or Um Al-Qura terms,
    ''' names months, and holds the session values the rest of the class reads. Setvalues fills the
    ''' shared SqlConstring, UserLoginID, BranchID, FinancialID, FYear and currentLanguage, so it
    ''' has to run before the database methods and the language-dependent lookups. GetDate and
    ''' GetDateTypeCalnder both treat a year above 1700 as Gregorian and any other year as Hijri.
    ''' GetMonthGogre1 takes the month number as text, with or without a leading zero, and gives ""
    ''' for anything else, such as "13".
    ''' </summary>
    Public Function GetMonthGogre1(ByVal M As String) As String
        Dim MonthStr As String = ""
        If currentLanguage = "ar-Sa" Then
            Select Case M
                Case "01", "1"
                    MonthStr = "يناير"
                Case "02", "2"
                    MonthStr = "فبراير"
                Case "03", "3"
                    MonthStr = "مارس"
                Case "04", "4"
                    MonthStr = "أبريل"
                Case "05", "5"
                    MonthStr = "مايو"
                Case "06", "6"
                    MonthStr = "يونيو"
                Case "07", "7"
                    MonthStr = "يوليو"
                Case "08", "8"
                    MonthStr = "أغسطس"
                Case "09", "9"
                    MonthStr = "سبتمبر"
                Case "10"
                    MonthStr = "أكتوبر"
                Case "11"
                    MonthStr = "نوفمبر"
                Case "12"
                    MonthStr = "ديسمبر"

            End Select
        Else

            Select Case M
                Case "01", "1"
                    MonthStr = "January"
                Case "02", "2"
                    MonthStr = "February"
                Case "03", "3"
                    MonthStr = "March"
                Case "04", "4"
                    MonthStr = "April"
                Case "05", "5"
                    MonthStr = "May"
                Case "06", "6"
                    MonthStr = "June"
                Case "07", "7"
                    MonthStr = "July"
                Case "08", "8"
                    MonthStr = "August"
                Case "09", "9"
                    MonthStr = "September"
                Case "10"
                    MonthStr = "October"
                Case "11"
                    MonthStr = "November"
                Case "12"
                    MonthStr = "December"

            End Select
        End If
        Return MonthStr
    End Function

    ''' <summary>
    ''' Matches M the same way as GetMonthGogre1 but returns Hijri month names. For example, "9" or
    ''' "09" gives Ramadan, and only an exact "ar-Sa" gets the Arabic form.
    ''' </summary>
    Public Function GetMonthHig1(ByVal M As String) As String
        Dim MonthStr As String = ""
        If currentLanguage = "ar-Sa" Then

            Select Case M
                Case "01", "1"
                    MonthStr = "محرم"
                Case "02", "2"
                    MonthStr = "صفر"
                Case "03", "3"
                    MonthStr = "ربيع الاول"
                Case "04", "4"
                    MonthStr = "ربيع الثاني"
                Case "05", "5"
                    MonthStr = "جماد الاول"
                Case "06", "6"
                    MonthStr = "جماد الثاني"
                Case "07", "7"
                    MonthStr = "رجب"
                Case "08", "8"
                    MonthStr = "شعبان"
                Case "09", "9"
                    MonthStr = "رمضان"
                Case "10"
                    MonthStr = "شوال"
                Case "11"
                    MonthStr = "ذو القعدة"
                Case "12"
                    MonthStr = "ذو الحجة"

            End Select
        Else
            Select Case M
                Case "01", "1"
                    MonthStr = "Muharram"
                Case "02", "2"
                    MonthStr = "Safar"
                Case "03", "3"
                    MonthStr = "Rabi' I"
                Case "04", "4"
                    MonthStr = "Rabi' II"
                Case "05", "5"
                    MonthStr = "Jumada I"
                Case "06", "6"
                    MonthStr = "Jumada II"
                Case "07", "7"
                    MonthStr = "Rajab"
                Case "08", "8"
                    MonthStr = "Sha'aban"
                Case "09", "9"
                    MonthStr = "Ramadan"
                Case "10"
                    MonthStr = "Shawwal"
                Case "11"
                    MonthStr = "Dhu al-Qi'dah"
                Case "12"
                    MonthStr = "Dhu al-Hijjah"

            End Select

        End If
        Return MonthStr
    End Function

    Public Function ConvertDateCalendar(ByVal dt As Date, ByVal Calendar As String, ByVal DateLangCulture As String) As String
        Try
            DateLangCulture = DateLangCulture.ToLower
            If Calendar = "Hijri" Then
                If DateLangCulture.StartsWith("en-") Then DateLangCulture = "ar-sa"
            End If

            ' The date is read through the calendar itself: Mono's cultures accept no Hijri (and
            ' ar-SA no Gregorian) calendar in their DateTimeFormat, .NET gives the same text.
            Dim Cal As System.Globalization.Calendar
            ' A calendar name other than exactly "Hijri" or "Gregorian" returns an empty string.
            ' Any exception also returns an empty string, such as a date outside the chosen
            ' calendar's supported range.
            Select Case Calendar
                Case "Hijri"
                    Cal = New HijriCalendar()
                Case "Gregorian"
                    Cal = New GregorianCalendar()
                Case Else
                    Return ""
            End Select

            ' Each part is padded, so 5 March 2024 in the Gregorian calendar gives "2024/03/05".
            ' Padded text like this sorts correctly as a string.
            Return Format(Cal.GetYear(dt), "0000") & "/" & Format(Cal.GetMonth(dt), "00") & "/" & Format(Cal.GetDayOfMonth(dt), "00")

        Catch ex As Exception
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Returns MyDate in the calendar named by MyCalendar, "G" or "H", as "yyyy/MM/dd" text.
    ''' </summary>
    Public Function GetDate(ByVal MyDate As Date, ByVal MyCalendar As String) As String
        Dim Day As Integer = 0
        Dim Month As Integer = 0
        Dim Year As Integer = 0
        Dim DayStr As String = ""
        Dim MonthStr As String = ""
        Dim YearStr As String = ""
        Dim DateStr As String = ""
        ' A year above 1700 is taken to be Gregorian already and a year below 1700 Hijri already,
        ' so those cases are only formatted. Any MyCalendar value other than "G" or "H" formats
        ' MyDate unchanged.
        If MyCalendar = "G" Then
            If MyDate.Year > 1700 Then
                DateStr = Format(MyDate, "yyyy/MM/dd")
                Return DateStr
            End If
        ElseIf MyCalendar = "H" Then
            If MyDate.Year < 1700 Then
                DateStr = Format(MyDate, "yyyy/MM/dd")
                Return DateStr
            End If
        Else
            DateStr = Format(MyDate, "yyyy/MM/dd")
            Return DateStr
        End If


        ' Reached only for "G" with a year of 1700 or less. MyDate's year, month and day are read
        ' as Um Al-Qura parts, and the DateTime constructor throws if they don't form a valid Um
        ' Al-Qura date.
        If MyCalendar = "G" Then
            Dim objGC As New System.Globalization.GregorianCalendar()
            Dim dtOurCaltoUMQalCalendar As New DateTime(MyDate.Year, MyDate.Month, MyDate.Day, New System.Globalization.UmAlQuraCalendar)
            Day = objGC.GetDayOfMonth(dtOurCaltoUMQalCalendar)
            Month = objGC.GetMonth(dtOurCaltoUMQalCalendar)
            Year = objGC.GetYear(dtOurCaltoUMQalCalendar)
        Else
            ' Reached only for "H" with a year of 1700 or more. The Gregorian parts are converted
            ' to Um Al-Qura ones.
            Dim objHC As New System.Globalization.UmAlQuraCalendar()
            Dim dtUMQalCalendartoOurCal As New DateTime(MyDate.Year, MyDate.Month, MyDate.Day, New System.Globalization.GregorianCalendar)
            Day = objHC.GetDayOfMonth(dtUMQalCalendartoOurCal)
            Month = objHC.GetMonth(dtUMQalCalendartoOurCal)
            Year = objHC.GetYear(dtUMQalCalendartoOurCal)
        End If

        DayStr = Day.ToString
        MonthStr = Month.ToString
        YearStr = Year.ToString

        ' Pads the day and month to two digits and the year to four, so day 7 becomes "07" and
        ' year 945 becomes "0945".
        While Len(DayStr) < 2
            DayStr = "0" & DayStr
        End While
        While Len(MonthStr) < 2
            MonthStr = "0" & MonthStr
        End While
        While Len(YearStr) < 4
            YearStr = "0" & YearStr
        End While

        DateStr = YearStr & "/" & MonthStr & "/" & DayStr
        Return DateStr
    End Function
    ''' <summary>
    ''' Decides from the first "/"-separated part only. "2024/01/05" gives "G" and "1445/06/20"
    ''' gives "H". Text that Val reads as 0, such as an empty string, also gives "H".
    ''' </summary>
    Public Function GetDateTypeCalnder(ByVal DateS As String) As String
        Dim Dstr As Array = Nothing
        Dstr = Split(DateS, "/")

        If Val(Dstr(0)) > 1700 Then
            Return "G"
        Else
            Return "H"
        End If
    End Function
#End Region
    ''' <summary>
    ''' Other members read these shared fields instead of taking them as arguments, and nothing is
    ''' checked here.
    ''' </summary>
    Public Sub Setvalues(ByVal ConStringR As String, ByVal UserIDR As String, ByVal BranchIDR As String, ByVal FinancialIDR As String, ByVal FYearR As String, ByVal currentLanguageR As String)
        SqlConstring = ConStringR
        UserLoginID = UserIDR
        BranchID = BranchIDR
        FinancialID = FinancialIDR
        FYear = FYearR
        currentLanguage = currentLanguageR
    End Sub
    ''' <summary>
    ''' Loads Classes.dll from the application folder on every call and looks Msg up in the
    ''' "Classes.Msgs" resources. ResourceManager uses the current UI culture and returns Nothing
    ''' when the key is absent.
    ''' </summary>
    Public Function GetMsg(ByVal Msg As String) As String
        Dim Culture As String
        Culture = Globalization.CultureInfo.CurrentUICulture.Name
        Dim a As System.Reflection.Assembly = System.Reflection.Assembly.LoadFrom(My.Application.Info.DirectoryPath & "\Classes.dll")

        Dim rm As New Resources.ResourceManager("Classes.Msgs", a)
        Return rm.GetString(Msg)
    End Function
    ''' <summary>
    ''' Keeps the extension from the last dot, dot included, and puts a random nine-digit number in
    ''' front of it. For example, "photo.jpg" can become "482913706.jpg", and a name with no dot
    ''' gets just the number.
    ''' </summary>
    Public Function getRandomRename(ByVal s As String) As String
        Dim ext As String = ""
        Dim dd As Integer
        dd = s.LastIndexOf(".")
        Dim f As Integer
        f = s.Length - dd
        If dd >= 0 Then ext = s.Substring(dd, f)
        Randomize()
        Dim rnd As New Random
        Dim aa As Double = rnd.Next(111111111, 999999999)
        Return aa & ext

    End Function
    ''' <summary>
    ''' Returns how many rows come before the first row whose Filed1 matches IdNo, which is that
    ''' row's zero-based position. When no row matches, the total row count is returned.
    ''' </summary>
    Public Function GetCount(ByVal IdNo As Integer, ByVal Tabl As String, ByVal Filed1 As String, ByVal Filed2 As String, ByVal Filed3 As String, ByVal Value As String, ByVal BrID As String) As Integer
        Dim ColCon As New SqlClient.SqlConnection
        ColCon.ConnectionString = SqlConstring
        If ColCon.State = ConnectionState.Closed Then ColCon.Open()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = ColCon
        Dim colcount As Int16 = 0
        ' Tabl and the field names go into the SQL text as written. Value "0" reads the whole
        ' table ordered by Filed1. Value "1" filters by branch and the shared FinancialID with no
        ' ORDER BY. Value "2" also requires Filed2 to equal Filed3. Any other Value leaves the
        ' command text empty.
        If Value = "0" Then
            cmd.CommandText = " select * from " + Tabl + " order By " + Filed1
        ElseIf Value = "1" Then
            cmd.CommandText = " select * from " + Tabl + " where BranchID=@BranchID and FinancialID=@FinancialID"
            cmd.Parameters.AddWithValue("@BranchID", BrID)
            cmd.Parameters.AddWithValue("@FinancialID", FinancialID)
        ElseIf Value = "2" Then
            cmd.CommandText = " select * from " + Tabl + " where BranchID=@BranchID and FinancialID=@FinancialID and  " + Filed2 + "=" + Filed3 + " order By " + Filed1 + ""
            cmd.Parameters.AddWithValue("@BranchID", BrID)
            cmd.Parameters.AddWithValue("@FinancialID", FinancialID)
        End If

        Dim Readcol As SqlClient.SqlDataReader = Nothing
        Try
            Readcol = cmd.ExecuteReader()
            While Readcol.Read()
                ' The values are compared as text, so the column's string form has to equal
                ' IdNo.ToString exactly.
                If Readcol(Filed1 & "").ToString = IdNo.ToString Then
                    Exit While
                Else
                    colcount = colcount + 1
                End If
            End While
        Finally
            ' Runs even when the query throws, so the reader and the connection are closed. The
            ' exception still reaches the caller.
            cmd.Dispose()
            If Readcol IsNot Nothing Then Readcol.Close()
            ColCon.Close()
        End Try
        Return colcount
    End Function
    ''' <summary>
    ''' Walks from AccID up the chain of accounts that GetMainNo returns and writes StartDebit and
    ''' StartCredit at each step, for the given branch and the shared FinancialID.
    ''' </summary>
    Public Function UpdateBalance(ByVal SDebit As String, ByVal SCredit As String, ByVal AccID As String, ByVal BranID As String)
        Dim mainno As String = 0
        Dim No1 As Integer = 0
        Dim SDebit1 As String = 0
        Dim SCredit1 As String = 0
        Dim accid1 As String = AccID
        While No1 = 0
            Dim ColCon As New SqlClient.SqlConnection
            ColCon.ConnectionString = SqlConstring
            If ColCon.State = ConnectionState.Closed Then ColCon.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = ColCon
            cmd.CommandType = CommandType.Text

            Dim rowsaffected As Integer
            Try
                cmd.Parameters.Clear()
                ' The first pass works out the change against AccID's stored balance and then
                ' writes the new values. Example: a stored StartDebit of 100 and a new SDebit of
                ' 150 give a change of 50.
                If accid1 = AccID Then
                    SDebit1 = Val(SDebit) - Val(GetBalance(accid1, "StartDebit", BranID))
                    SCredit1 = Val(SCredit) - Val(GetBalance(accid1, "StartCredit", BranID))
                    cmd.CommandText = "Update  AccountBalance  Set [StartDebit]=@StartDebit ,[StartCredit]=@StartCredit  where AccID=@AccID  and BranchID=@BranchID and FinancialID=@FinancialID"
                Else
                    ' Later passes add that change to each parent's stored balance, so a parent
                    ' holding 400 is set to 450.
                    SDebit = Val(SDebit1) + Val(GetBalance(accid1, "StartDebit", BranID))
                    SCredit = Val(SCredit1) + Val(GetBalance(accid1, "StartCredit", BranID))
                    cmd.CommandText = "Update  AccountBalance  Set [StartDebit]=@StartDebit ,[StartCredit]=@StartCredit  where AccID=@AccID  and BranchID=@BranchID and FinancialID=@FinancialID"
                End If
                cmd.Parameters.AddWithValue("@StartDebit", Val(SDebit))
                cmd.Parameters.AddWithValue("@StartCredit", Val(SCredit))
                cmd.Parameters.AddWithValue("@AccID", accid1)
                cmd.Parameters.AddWithValue("@BranchID", BranID)
                cmd.Parameters.AddWithValue("@FinancialID", FinancialID)

                rowsaffected = cmd.ExecuteNonQuery()
                ' The loop ends when GetMainNo returns 0, when an update changes no row, or when
                ' any step throws.
                If rowsaffected > 0 Then
                    mainno = GetMainNo(accid1)
                    accid1 = mainno
                    If accid1 = 0 Then
                        No1 = 1
                    Else
                        No1 = 0
                    End If
                End If
                If rowsaffected = 0 Then
                    No1 = 1
                End If
            Catch ex As Exception
                No1 = 1
            End Try
            cmd.Dispose()
            ColCon.Close()
        End While

    End Function

End Class
