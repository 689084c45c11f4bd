Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports System.Management
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Drawing


Partial  Public Class ClsClasses

   #Region "Time Sul"

    ''' <summary>
    ''' Builds period attendance rows for every day from FromDate to ToDate. For each employee with
    ''' automated punches in that range, it takes the earliest and latest punch inside each period's
    ''' widened window and writes one row for the check-in and one for the check-out. Each row gets
    ''' two minute figures: MHoure, the lateness or early leaving measured against the period, and
    ''' MC, the time spent outside the period. The source punches for that employee and day are then
    ''' flagged Done. The function has no Return, so callers get no result from it.
    ''' </summary>
    Public Function SAVERECORDAFTERSAVE(ByVal SqlIn As String, ByVal FromDate As String, ByVal ToDate As String)

        Dim mscon1 As New SqlConnection
        Dim cmd1 As New SqlCommand
        Try

            ' Runs first, before any of the OpenOffset/CloseOffset values below are read.
            GetPeriodSetting()
            ' The Yes/No answer applies to the whole run. Yes means that when an employee has a
            ' single punch in a period, the period's end time is used as the check-out.
            Dim DialogResult As String = MessageBox.Show(GetMsg("ZAttenEmp"), GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button3)
            Dim PeriodNo As Integer = 0
            Dim aa As String = ""
            Dim bb As String = ""
            Dim DateFrom As DateTime
            Dim DateTo As DateTime
            Dim DateAtten As DateTime
            Dim hours As TimeSpan
            Dim MHoure As Integer
            Dim MC As Integer = 0
            Dim rr1 As Integer = 0
            Dim po11 As String = ""
            Dim pc11 As String = ""

            ' DateLoop is kept as text. The loop compares it with ToDate as strings, which only
            ' orders correctly when both use the same zero-padded yyyy/MM/dd form that the day
            ' step at the bottom of the loop produces.
            Dim DateLoop As String = FromDate

            mscon1.ConnectionString = SqlConstring
            If mscon1.State = ConnectionState.Closed Then
                mscon1.Open()
            End If
            cmd1.Connection = mscon1
            cmd1.CommandType = CommandType.Text

            ' Selects only employees who have at least one automated punch whose DateInsert text
            ' falls in the range. SqlIn is appended right after the IN (...) clause, so it must be
            ' empty or begin with a connector such as " And ...".
            AttendanceAdapter = New SqlDataAdapter("SELECT   EmployeeCode,DepartmentID    FROM EmployeesDetails  Where EmployeeCode In (Select  EmployeeCode from AttendanceEmployessAutomated where DateInsert>=@FromDate and DateInsert<=@ToDate) " & SqlIn & " Order By  EmployeeCode", SqlConstring)
            AttendanceAdapter.SelectCommand.Parameters.AddWithValue("@FromDate", If(FromDate, ""))
            AttendanceAdapter.SelectCommand.Parameters.AddWithValue("@ToDate", If(ToDate, ""))
            cmdAtt = New SqlCommandBuilder(AttendanceAdapter)
            ' Clearing first stops rows from an earlier call from being processed again alongside
            ' the new ones.
            AttendanceTable.Clear()
            AttendanceAdapter.Fill(AttendanceTable)

            Do
                If DateLoop > ToDate Then
                    Exit Do
                End If


                For x As Integer = 0 To AttendanceTable.Rows.Count - 1
                    ' An employee/day pair is handled only when no period rows exist for it yet.
                    ' Days that were already processed are neither rewritten nor flagged again by
                    ' this run.
                    If GetCount5("AttendanceEmployessPeriod", "EmployeeCode", AttendanceTable.Rows(x).Item("EmployeeCode").ToString(), "DateInsert", DateLoop) = "0" Then
                        cmd1.Parameters.Clear()
                        ' Parameters are later set by position, so the order of the Add calls
                        ' below must match the indexes 0 to 12 used when the values are filled in.
                        cmd1.CommandText = "INSERT INTO [dbo].[AttendanceEmployessPeriod] ([FromTime],[ToTime] ,[Hourse] ,[EmployeeCode] ,[PeriodNo] ,[DepartmentID] ,[Notes] ,[DateInsert],[TimeInsert],[TypePeriod],[TypeAtten],[AveLeat],[MuLeat]) VALUES(@FromTime,@ToTime ,@Hourse ,@EmployeeCode ,@PeriodNo ,@DepartmentID ,@Notes ,@DateInsert,@TimeInsert,@TypePeriod,@TypeAtten,@AveLeat,@MuLeat)"
                        cmd1.Parameters.Add("@FromTime", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                        cmd1.Parameters.Add("@ToTime", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                        cmd1.Parameters.Add("@Hourse", SqlDbType.Float).Direction = ParameterDirection.Input
                        cmd1.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                        cmd1.Parameters.Add("@PeriodNo", SqlDbType.Int).Direction = ParameterDirection.Input
                        cmd1.Parameters.Add("@DepartmentID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                        cmd1.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
                        cmd1.Parameters.Add("@DateInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                        cmd1.Parameters.Add("@TimeInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                        cmd1.Parameters.Add("@TypePeriod", SqlDbType.Int).Direction = ParameterDirection.Input
                        cmd1.Parameters.Add("@TypeAtten", SqlDbType.Int).Direction = ParameterDirection.Input
                        cmd1.Parameters.Add("@AveLeat", SqlDbType.Float).Direction = ParameterDirection.Input
                        cmd1.Parameters.Add("@MuLeat", SqlDbType.Int).Direction = ParameterDirection.Input

                        ' Counts the period definitions for this employee on the weekday of
                        ' DateLoop, using SQL Server's datepart(dw, ...).
                        PeriodNo = MaxAccount(" Select Count(*) from EmployessPeriod where EmployeeCode='" & AttendanceTable.Rows(x).Item("EmployeeCode").ToString() & "' and DayID=(Select datepart (dw, ('" & DateLoop & "'))) ")

                        ' A count of exactly 1 selects the first offset pair; any other count,
                        ' including 0, selects the second pair.
                        If PeriodNo = 1 Then
                            OpenOffset = OpenOffsetFirst
                            CloseOffset = CloseOffsetFirst
                        Else
                            OpenOffset = OpenOffsetSecond
                            CloseOffset = CloseOffsetSecond
                        End If

                        ' Any nonzero count becomes 2, so periods 1 and 2 are both tried. With a
                        ' count of 1 the first offsets are used for both; with a count of 3 the
                        ' second offsets are used and only two periods are processed. A count of 0
                        ' skips the loop, but the day is still flagged Done below.
                        If PeriodNo = 0 Then
                        Else
                            PeriodNo = 2
                        End If

                        For i As Integer = 1 To PeriodNo
                            bb = "0"
                            ' rr1 is reset for each period so that the check-out step only looks
                            ' at the check-in result of the same period.
                            rr1 = 0

                            ' From here on, Obj(0) and Obj(1) act as the period's start and end
                            ' time of day, Obj(2) as a minute threshold, and Obj(3)/Obj(4) as hour
                            ' values checked for crossing midnight.
                            If GetAttandancePriod(AttendanceTable.Rows(x).Item("EmployeeCode").ToString(), CStr(i), DateLoop) <> "" Then

                                For ii As Integer = 0 To 1

                                    po11 = "0"
                                    pc11 = "0"

                                    ' po11 becomes "1" only when Obj(3) is negative and Obj(3)
                                    ' minus OpenOffset is negative as well. For example, Obj(3) =
                                    ' -2 with OpenOffset 1 moves the period's start date back one
                                    ' day.
                                    If Val(Obj(3)) - Val(OpenOffset) < 0 Then
                                        If Val(Obj(3)) < 0 Then
                                            po11 = "1"
                                        Else
                                            po11 = "0"
                                        End If
                                    Else
                                        po11 = "0"
                                    End If


                                    ' pc11 becomes "1" only when Obj(4) is 24 or more and Obj(4)
                                    ' plus CloseOffset is as well, which moves the period's end
                                    ' date forward one day.
                                    If Val(Obj(4)) + Val(CloseOffset) >= 24 Then
                                        If Val(Obj(4)) >= 24 Then
                                            pc11 = "1"
                                        Else
                                            pc11 = "0"
                                        End If
                                    Else
                                        pc11 = "0"
                                    End If


                                    ' The search window runs from the start time minus OpenOffset
                                    ' hours to the end time plus CloseOffset hours. For a
                                    ' 08:00–16:00 period with offsets 2 and 3, that is 06:00 to
                                    ' 19:00. The first pass takes the earliest punch in it; bb
                                    ' keeps that value for the second pass.
                                    If ii = 0 Then

                                        aa = MaxAccount("SELECT    Min(DateInsert+' '+Timeinsert)  FROM AttendanceEmployessAutomated   where DateInsert+' '+Timeinsert >= '" _
                                                & Format(DateAdd(DateInterval.Hour, CInt(-OpenOffset), CDate(Format(DateAdd("D", CInt(-po11), CDate(DateLoop)), "yyyy/MM/dd") + " " + Obj(0))), "yyyy/MM/dd HH:mm:ss") _
                                                & "'  and DateInsert+' '+Timeinsert <='" _
                                                & Format(DateAdd(DateInterval.Hour, CInt(CloseOffset), CDate(Format(DateAdd("D", CInt(pc11), CDate(DateLoop)), "yyyy/MM/dd") + " " + Obj(1))), "yyyy/MM/dd HH:mm:ss") _
                                                & "'  and EmployeeCode='" & AttendanceTable.Rows(x).Item("EmployeeCode").ToString() & "'")

                                        bb = aa

                                    Else
                                        aa = MaxAccount("SELECT    Max(DateInsert+' '+Timeinsert)  FROM AttendanceEmployessAutomated   where DateInsert+' '+Timeinsert >= '" _
                                                & Format(DateAdd(DateInterval.Hour, CInt(-OpenOffset), CDate(Format(DateAdd("D", CInt(-po11), CDate(DateLoop)), "yyyy/MM/dd") + " " + Obj(0))), "yyyy/MM/dd HH:mm:ss") _
                                                & "'  and DateInsert+' '+Timeinsert <='" _
                                                & Format(DateAdd(DateInterval.Hour, CInt(CloseOffset), CDate(Format(DateAdd("D", CInt(pc11), CDate(DateLoop)), "yyyy/MM/dd") + " " + Obj(1))), "yyyy/MM/dd HH:mm:ss") _
                                                & "'  and EmployeeCode='" & AttendanceTable.Rows(x).Item("EmployeeCode").ToString() & "'")
                                        ' Min and Max are equal when the window holds one punch,
                                        ' or none. With a Yes answer and a punch present, the
                                        ' check-out becomes the period end, so a lone 07:55 punch
                                        ' in a 08:00–16:00 period yields a 16:00 check-out.
                                        If bb.ToString = aa.ToString Then
                                            If DialogResult = vbYes Then
                                                If aa.ToString() <> "0" Then
                                                    aa = Format(DateAdd(DateInterval.Hour, 0, CDate(Format(DateAdd("D", CInt(pc11), CDate(DateLoop)), "yyyy/MM/dd") + " " + Obj(1))), "yyyy/MM/dd HH:mm:ss")
                                                End If
                                            End If
                                        End If
                                    End If


                                    ' A value of "0" means no punch was found in the window, and
                                    ' then no row is written for that pass.
                                    If aa <> "0" Then

                                        ' DateFrom and DateTo are the exact period bounds, with no
                                        ' offsets, on the day-shifted dates.
                                        DateFrom = Format(DateAdd(DateInterval.Hour, 0, CDate(Format(DateAdd("D", CInt(-po11), CDate(DateLoop)), "yyyy/MM/dd") + " " + Obj(0))), "yyyy/MM/dd HH:mm:ss")
                                        DateTo = Format(DateAdd(DateInterval.Hour, 0, CDate(Format(DateAdd("D", CInt(pc11), CDate(DateLoop)), "yyyy/MM/dd") + " " + Obj(1))), "yyyy/MM/dd HH:mm:ss")
                                        DateAtten = CDate(aa)

                                        ' For the check-in, MHoure is minutes late. A punch at or
                                        ' before the start gives 0; a punch at or after the end
                                        ' gives the whole period; otherwise it is the minutes
                                        ' after the start. Only the Hours and Minutes parts of the
                                        ' span are used, so whole days and seconds are dropped.
                                        If ii = 0 Then

                                            If DateAtten <= DateFrom Then
                                                MHoure = 0
                                            ElseIf DateAtten >= DateTo Then
                                                If DateTo >= DateFrom Then
                                                    hours = DateTo - DateFrom
                                                Else
                                                    hours = DateFrom - DateTo
                                                End If
                                                MHoure = CInt((hours.Hours * 60) + hours.Minutes)
                                            ElseIf (DateAtten >= DateFrom And DateAtten <= DateTo) Then
                                                If DateAtten >= DateFrom Then
                                                    hours = DateAtten - DateFrom
                                                Else
                                                    hours = DateFrom - DateAtten
                                                End If
                                                MHoure = CInt((hours.Hours * 60) + hours.Minutes)
                                            End If


                                            ' Lateness up to Obj(2) minutes counts as none. With
                                            ' Obj(2) = 15, a 08:10 punch against 08:00 gives 10,
                                            ' which becomes 0, while 08:30 stays 30.
                                            If Val(MHoure) <= Obj(2) Then
                                                MHoure = 0
                                            End If

                                        Else
                                            ' For the check-out, MHoure is minutes of early
                                            ' leaving. At or after the end gives 0; at or before
                                            ' the start gives the whole period; otherwise it is
                                            ' the minutes before the end. For example, 15:20
                                            ' against 16:00 gives 40.
                                            If DateAtten >= DateTo Then
                                                MHoure = 0
                                            ElseIf DateAtten <= DateFrom Then
                                                If DateTo >= DateFrom Then
                                                    hours = DateTo - DateFrom
                                                Else
                                                    hours = DateFrom - DateTo
                                                End If
                                                MHoure = CInt((hours.Hours * 60) + hours.Minutes)
                                            ElseIf (DateAtten >= DateFrom And DateAtten <= DateTo) Then
                                                If (DateAtten >= DateTo) Then
                                                    hours = DateAtten - DateTo
                                                Else
                                                    hours = DateTo - DateAtten
                                                End If
                                                MHoure = CInt((hours.Hours * 60) + hours.Minutes)
                                            End If

                                        End If

                                        ' For the check-in, MC is the minutes outside the period.
                                        ' rr1 records the side: 1 for before the start (a punch
                                        ' exactly at the start lands here with 0), 2 for after the
                                        ' end. The check-out pass reads this.
                                        If ii = 0 Then
                                            If DateAtten <= DateFrom Then
                                                hours = DateFrom - DateAtten
                                                MC = CInt((hours.Hours * 60) + hours.Minutes)
                                                rr1 = 1
                                            ElseIf DateAtten >= DateTo Then
                                                hours = DateAtten - DateTo
                                                MC = CInt((hours.Hours * 60) + hours.Minutes)
                                                rr1 = 2
                                            ElseIf (DateAtten >= DateFrom And DateAtten <= DateTo) Then
                                                MC = 0
                                            End If
                                        Else
                                            ' When both punches fall on the same side of the period, the check-in row already
                                            ' holds its MC, so MC is taken off twice here: the two rows then add up to the time
                                            ' between the punches (in 17:00, out 19:00 after a 16:00 end: 60 + 60 = 120).
                                            If DateAtten >= DateTo Then
                                                hours = DateAtten - DateTo
                                                If rr1 = 2 Then
                                                    MC = CInt((hours.Hours * 60) + hours.Minutes - MC - MC)
                                                Else
                                                    MC = CInt((hours.Hours * 60) + hours.Minutes)
                                                End If

                                            ElseIf DateAtten <= DateFrom Then
                                                hours = DateFrom - DateAtten

                                                ' Both punches before the start: MC minus x minus MC
                                                ' leaves -x. For example, in at 06:00 and out at
                                                ' 07:00 against an 08:00 start gives 120 on the
                                                ' check-in row and -60 here, which sum to the 60
                                                ' minutes between the punches.
                                                If rr1 = 1 Then
                                                    MC = CInt(MC - ((hours.Hours * 60) + hours.Minutes) - MC)
                                                Else
                                                    MC = CInt((hours.Hours * 60) + hours.Minutes)
                                                End If

                                            ElseIf (DateAtten >= DateFrom And DateAtten <= DateTo) Then

                                                MC = 0

                                            End If
                                        End If
                                        ' FromTime and ToTime store the period's own bounds, not
                                        ' the punch times; the punch time goes into TimeInsert.
                                        cmd1.Parameters(0).Value = Format(Obj(0), "HH:mm:ss")
                                        cmd1.Parameters(1).Value = Format(Obj(1), "HH:mm:ss")
                                        cmd1.Parameters(2).Value = MHoure
                                        cmd1.Parameters(3).Value = AttendanceTable.Rows(x).Item("EmployeeCode").ToString()
                                        cmd1.Parameters(4).Value = i
                                        cmd1.Parameters(5).Value = AttendanceTable.Rows(x).Item("DepartmentID").ToString()
                                        cmd1.Parameters(6).Value = ""
                                        cmd1.Parameters(7).Value = DateLoop
                                        ' Takes characters 11 to 18 of aa, so aa must be a
                                        ' 10-character date, a space, then HH:mm:ss, as in the
                                        ' yyyy/MM/dd HH:mm:ss text built above.
                                        cmd1.Parameters(8).Value = aa.Substring(11, 8)
                                        cmd1.Parameters(9).Value = ii 'Type Period Open=0 & Close=1
                                        cmd1.Parameters(10).Value = 2 'Type Atten
                                        cmd1.Parameters(11).Value = MC
                                        cmd1.Parameters(12).Value = 1
                                        ' No transaction wraps these writes, so rows inserted
                                        ' before an exception stay in the table.
                                        Dim ret = cmd1.ExecuteNonQuery()
                                    End If
                                Next
                            End If
                        Next

                        cmd1.Parameters.Clear()
                        ' Flags all automated punches of this employee on DateLoop as Done,
                        ' whether or not any period row was written for them.
                        cmd1.CommandText = "Update AttendanceEmployessAutomated set Done='True' where EmployeeCode=@EmployeeCode and DateInsert=@DateInsert"
                        cmd1.Parameters.AddWithValue("@EmployeeCode", AttendanceTable.Rows(x).Item("EmployeeCode").ToString())
                        cmd1.Parameters.AddWithValue("@DateInsert", If(DateLoop, ""))
                        Dim ret1 = cmd1.ExecuteNonQuery()
                    End If
                Next

                ' Steps forward one day and rewrites the value in yyyy/MM/dd form, which the
                ' string comparison at the top of the loop depends on.
                DateLoop = Format(DateAdd("D", 1, CDate(DateLoop)), "yyyy/MM/dd")
            Loop

            MessageBox.Show(GetMsg("TransferDataWezird"), GetMsg("HeaderRepN"))

            cmd1.Dispose()
            mscon1.Close()
        Catch ex As Exception
            ' Any exception ends the whole run with only its message shown, so the remaining
            ' employees and days are not processed.
            MessageBox.Show(ex.Message, GetMsg("HeaderRepN"))
        Finally
            ' Finally also disposes the command and closes the connection when an exception
            ' occurred.
            cmd1.Dispose()
            mscon1.Close()
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Returns a years label in Arabic when currentLanguage is "ar-Sa", otherwise in English. Val
    ''' gives 0 for "0" and for non-numeric text, and both return the "less than a year" wording;
    ''' for example, "3" returns "3 /  Year  ".
    ''' </summary>
    Public Function LetterYear(ByVal Year As String) As Object
        If currentLanguage = "ar-Sa" Then
            If Val(Year) = 0 Then
                Return "أقل من سنه"
            Else
                Return Year & " /  سنه  "
            End If
        Else
            If Val(Year) = 0 Then
                Return "Less than year"
            Else
                Return Year & " /  Year  "
            End If
        End If
    End Function

    ''' <summary>
    ''' Spells an amount in English words as Riyals and Halalahs, for example 1250.75 gives "One
    ''' Thousand Two Hundreds Fifty Riyals And Seventy Five Halalahs". Zero or negative input
    ''' returns an empty string.
    ''' </summary>
    Public Function tafketEng(ByVal No As Double) As String
        Dim WholePart, FractionPart, Remainder As Long
        Dim Digits(9) As Long
        Dim FractionDigits(2) As Long
        If No <= 0 Then
            Return ""
        Else
            WholePart = CLng(Int(No))
            ' The fraction is rounded to whole hundredths, so 1.15, whose binary fraction is just
            ' under 0.15, still gives 15 rather than 14.
            FractionPart = CInt((No - WholePart) * 100)
            Dim Index As Integer
            Dim Result As String = ""
            Remainder = WholePart
            ' Digits(k) holds the decimal digit worth 10^(k-1); index 0 is unused. For one billion
            ' or more, Digits(9) exceeds 9, and HundredsToWords turns that into empty text.
            For Index = 9 To 1 Step -1
                Digits(Index) = Remainder \ 10 ^ (Index - 1)
                Remainder = Remainder Mod 10 ^ (Index - 1)
            Next
            Remainder = FractionPart
            For Index = 2 To 1 Step -1
                FractionDigits(Index) = Remainder \ 10 ^ (Index - 1)
                Remainder = Remainder Mod 10 ^ (Index - 1)
            Next

            Dim Group As String = HundredsToWords(CInt(Digits(9)))
            Dim Tens As String = ""
            ' A tens digit of 1 with a nonzero ones digit uses the teen words; otherwise the tens
            ' word and the ones word are joined, and either may be empty. The thousands and units
            ' groups below follow the same steps.
            If Digits(8) <> 0 Or Digits(7) <> 0 Then
                Tens = TensToWords(CInt(Digits(8)))
                If Digits(7) <> 0 Then
                    If Digits(8) = 1 Then
                        Tens = TeensToWords(CInt(Digits(7)))
                    Else
                        If Tens <> "" Then Tens &= " "
                        Tens &= OneDigitToWords(CInt(Digits(7)))
                    End If
                End If
            End If
            If Tens <> "" Then
                If Group <> "" Then Group &= " "
                Group &= Tens
            End If
            If Group <> "" Then
                ' The plural unit is chosen from the group's whole value, so 1 gives "Million" and
                ' 2 or more gives "Millions".
                Remainder = Digits(9) * 100 + Digits(8) * 10 + Digits(7)
                If Remainder > 1 Then
                    Group &= " Millions"
                Else
                    Group &= " Million"
                End If
            End If
            Result = Group

            Group = HundredsToWords(CInt(Digits(6)))
            Tens = ""
            If Digits(5) <> 0 Or Digits(4) <> 0 Then
                Tens = TensToWords(CInt(Digits(5)))
                If Digits(4) <> 0 Then
                    If Digits(5) = 1 Then
                        Tens = TeensToWords(CInt(Digits(4)))
                    Else
                        If Tens <> "" Then Tens &= " "
                        Tens &= OneDigitToWords(CInt(Digits(4)))
                    End If
                End If
            End If
            If Tens <> "" Then
                If Group <> "" Then Group &= " "
                Group &= Tens
            End If
            If Group <> "" Then
                Remainder = Digits(6) * 100 + Digits(5) * 10 + Digits(4)
                If Remainder > 1 Then
                    Group &= " Thousands"
                Else
                    Group &= " Thousand"
                End If
                If Result <> "" Then Result &= " "
                Result &= Group
            End If

            Group = HundredsToWords(CInt(Digits(3)))
            Tens = ""
            If Digits(2) <> 0 Or Digits(1) <> 0 Then
                Tens = TensToWords(CInt(Digits(2)))
                If Digits(1) <> 0 Then
                    If Digits(2) = 1 Then
                        Tens = TeensToWords(CInt(Digits(1)))
                    Else
                        If Tens <> "" Then Tens &= " "
                        Tens &= OneDigitToWords(CInt(Digits(1)))
                    End If
                End If
            End If
            If Tens <> "" Then
                If Group <> "" Then Group &= " "
                Group &= Tens
            End If
            If Group <> "" Then
                Remainder = Digits(3) * 100 + Digits(2) * 10 + Digits(1)
                If Remainder > 1 Then
                    Group &= " Riyals"
                Else
                    Group &= " Riyal"
                End If
                If Result <> "" Then Result &= " "
                Result &= Group
            ElseIf Result <> "" Then
                Result &= " Riyal"
            End If

            Tens = ""
            If FractionDigits(2) <> 0 Or FractionDigits(1) <> 0 Then
                Tens = TensToWords(CInt(FractionDigits(2)))
                If FractionDigits(1) <> 0 Then
                    If FractionDigits(2) = 1 Then
                        Tens = TeensToWords(CInt(FractionDigits(1)))
                    Else
                        If Tens <> "" Then Tens &= " "
                        Tens &= OneDigitToWords(CInt(FractionDigits(1)))
                    End If
                End If
            End If
            ' The fraction is joined with " And " only after a whole part; 0.5 gives just "Fifty
            ' Halalahs".
            If Tens <> "" Then
                Remainder = FractionDigits(2) * 10 + FractionDigits(1)
                If Remainder > 1 Then
                    Tens &= " Halalahs"
                Else
                    Tens &= " Halalah"
                End If
                If Result <> "" Then Result &= " And "
                Result &= Tens
            End If
            Return Result
        End If
    End Function

    ''' <summary>
    ''' Digit words for 1 to 9. Any other value, including 0, returns an empty string, which callers
    ''' rely on to skip empty positions. The same holds for the three helpers below.
    ''' </summary>
    Public Function OneDigitToWords(ByVal No As Integer) As String
        Dim Words As String = ""
        Select Case No
            Case 1
                Words = "One"
            Case 2
                Words = "Two"
            Case 3
                Words = "Three"
            Case 4
                Words = "Four"
            Case 5
                Words = "Five"
            Case 6
                Words = "Six"
            Case 7
                Words = "Seven"
            Case 8
                Words = "Eight"
            Case 9
                Words = "Nine"
        End Select
        Return Words
    End Function

    Public Function TensToWords(ByVal No As Integer) As String
        Dim Words As String = ""
        Select Case No
            Case 1
                Words = "Ten"
            Case 2
                Words = "Twenty"
            Case 3
                Words = "Thirty"
            Case 4
                Words = "Forty"
            Case 5
                Words = "Fifty"
            Case 6
                Words = "Sixty"
            Case 7
                Words = "Seventy"
            Case 8
                Words = "Eighty"
            Case 9
                Words = "Ninety"
        End Select
        Return Words
    End Function

    ''' <summary>
    ''' Takes the ones digit of 11 to 19, so 3 gives "Thirteen". Ten itself comes from TensToWords.
    ''' </summary>
    Public Function TeensToWords(ByVal No As Integer) As String
        Dim Words As String = ""
        Select Case No
            Case 1
                Words = "Eleven"
            Case 2
                Words = "Twelve"
            Case 3
                Words = "Thirteen"
            Case 4
                Words = "Fourteen"
            Case 5
                Words = "Fifteen"
            Case 6
                Words = "Sixteen"
            Case 7
                Words = "Seventeen"
            Case 8
                Words = "Eighteen"
            Case 9
                Words = "Nineteen"
        End Select
        Return Words
    End Function

    ''' <summary>
    ''' Uses the singular "Hundred" for 1 and "Hundreds" for 2 to 9.
    ''' </summary>
    Public Function HundredsToWords(ByVal No As Integer) As String
        Dim Words As String = ""
        Select Case No
            Case 1
                Words = "One Hundred"
            Case 2
                Words = "Two Hundreds"
            Case 3
                Words = "Three Hundreds"
            Case 4
                Words = "Four Hundreds"
            Case 5
                Words = "Five Hundreds"
            Case 6
                Words = "Six Hundreds"
            Case 7
                Words = "Seven Hundreds"
            Case 8
                Words = "Eight Hundreds"
            Case 9
                Words = "Nine Hundreds"
        End Select
        Return Words
    End Function

    ''' <summary>
    ''' Every value is explicit and they are not in declaration order: Add_Users_Data is 52 although
    ''' it is listed before 49 to 51. Any conversion to or from an integer goes by these numbers,
    ''' not by position.
    ''' </summary>
    Public Enum Permissions As Integer
        Login = 1
        Property_definition = 2
        Upload = 3
        Set_Server = 4
        Sale_to_Customer = 5
        Purchase_from_Customer = 6
        Pricing = 7
        Pay_Back_Supplier = 8
        Banks = 9
        Purchase_from_Supplier = 10
        Users = 11
        Access_Permission = 12
        Inventory = 13
        Correct_Account = 14
        Customers = 15
        Suppliers = 16
        Product_Definition = 17
        Product_Types = 18
        Account_Types = 19
        Gold_Status = 20
        Customer_Status = 21
        Backup = 22
        Users_Download = 23
        View_Errors = 24
        Delete_Errors = 25
        Auto_Operation = 26
        StartOp = 27
        StopOp = 28
        Time_Cycle = 29
        Vouchers = 30
        No_Purchase = 31
        Accounting = 32
        Ledger = 33
        Reports = 34
        Status = 35
        Sales_Management = 36
        Entities = 37
        Settings = 38
        Tools = 39
        File = 40
        Save_Bank = 41
        Save_Voucher = 42
        Search_Voucher = 43
        Add_Customer_Data = 44
        Edit_Customer_Data = 45
        Search_Customer_Data = 46
        Print_Customer_Data = 47
        Details_Customer_Data = 48
        Add_Users_Data = 52
        Edit_Users_Data = 49
        Search_Users_Data = 50
        Print_Users_Data = 51
        Add_Supplier_Data = 53
        Edit_Supplier_Data = 54
        Search_Supplier_Data = 55
        Print_Supplier_Data = 56
        Delete_Supplier_Data = 57
        Add_Product_Definition_Data = 58
        Edit_Product_Definition_Data = 59
        Print_Product_Definition_Data = 60
        Delete_Product_Definition_Data = 61
        Add_Backup = 62
        Backup_Backup = 63
        Restore_Backup = 64
    End Enum

End Class
