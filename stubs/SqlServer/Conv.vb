' SQL Server's value conversions and the T-SQL built-in functions that SQLite lacks (registered on each connection).
Imports System.Globalization
Imports System.Text

''' <summary>
''' Maps values as SQLite stores them (Long, Double, String, Byte(), DBNull) onto SQL Server's
''' conversion and operator rules. ToStr, TryNum, ToLong, ToDbl and ToDate are the base conversions
''' the other functions build on, and a value SQL Server would reject raises SqlErr with SQL
''' Server's error number. The date functions and string functions return DBNull for a NULL
''' argument. Dates are read through ParseDate and returned as text in the single Canon form, which
''' sorts in date order.
''' </summary>
Public Module Conv
    ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Function IsNull(v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    Function Canon(d As Date) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    Function ToStr(v As Object) As String
        If TypeOf v Is String Then Return DirectCast(v, String)
        If TypeOf v Is Double Then Return DirectCast(v, Double).ToString("0.############", Inv)
        If TypeOf v Is Byte() Then Return Encoding.Unicode.GetString(DirectCast(v, Byte()))
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        Return Convert.ToString(v, Inv)
    End Function

    Function TryNum(v As Object, ByRef d As Double) As Boolean
        If TypeOf v Is Long OrElse TypeOf v Is Integer Then d = CDbl(v) : Return True
        If TypeOf v Is Double Then d = CDbl(v) : Return True
        If TypeOf v Is Boolean Then d = If(CBool(v), 1, 0) : Return True
        Dim s = ToStr(v).Trim()
        If s = "" Then d = 0 : Return True
        Return Double.TryParse(s, NumberStyles.Float, Inv, d)
    End Function

    Function ToDbl(v As Object) As Double
        Dim d As Double
        If TryNum(v, d) Then Return d
        Throw New SqlErr($"Error converting data type nvarchar to float.", 8114)
    End Function

    Function ToLong(v As Object) As Long
        If TypeOf v Is Long Then Return CLng(v)
        If TypeOf v Is Double Then Return CLng(Math.Truncate(CDbl(v)))
        If TypeOf v Is Integer OrElse TypeOf v Is Boolean Then Return CLng(v)
        Dim s = ToStr(v).Trim(), l As Long
        If s = "" Then Return 0
        If Long.TryParse(s, NumberStyles.AllowLeadingSign, Inv, l) Then Return l
        Throw New SqlErr($"Conversion failed when converting the nvarchar value '{s}' to data type int.", 245)
    End Function

    Function ToBit(v As Object) As Boolean
        If TypeOf v Is String Then
            Dim s = DirectCast(v, String).Trim()
            If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return True
            If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return False
        End If
        Return ToDbl(v) <> 0
    End Function

    ' text -> date as SQL Server (us_english: mdy, DATEFIRST 7) reads it; years before 1753 are out of range
    Function ParseDate(s As String, ByRef d As Date) As Boolean
        s = s.Trim()
        Dim fmts = {"yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy/M/d", "yyyy/M/d H:m:s", "yyyy/M/d H:m",
            "yyyy/M/d h:m:s tt", "yyyy/M/d h:m tt", "yyyy-M-d", "yyyyMMdd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff", "M/d/yyyy", "M/d/yyyy H:m:s",
            "M/d/yyyy h:m:s tt", "M-d-yyyy", "yyyy.M.d", "H:m:s", "H:m", "h:m:s tt", "h:m tt", "yyyy-MM-dd HH:mm:ss.fffffff", "d MMM yyyy", "MMM d yyyy"}
        Return Date.TryParseExact(s, fmts, Inv, DateTimeStyles.AllowWhiteSpaces, d)
    End Function

    Function ToDate(v As Object) As Date
        If TypeOf v Is Date Then Return CDate(v)
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return New Date(1900, 1, 1).AddDays(ToDbl(v))
        Dim s = ToStr(v), d As Date
        If Not ParseDate(s, d) Then Throw New SqlErr("Conversion failed when converting date and/or time from character string.", 241)
        ' This year bound applies to every date type ConvertTo handles, date and datetime2
        ' included, which in SQL Server go back to year 1.
        If d.Year < 1753 Then
            Throw New SqlErr("The conversion of a nvarchar data type to a datetime data type resulted in an out-of-range value.", 242)
        End If
        Return d
    End Function

    ' CAST / CONVERT(type, value, style)
    Function ConvertTo(type As String, v As Object, Optional style As Integer = -1) As Object
        If IsNull(v) Then Return DBNull.Value
        type = type.ToLowerInvariant().Replace("[", "").Replace("]", "").Trim()
        Dim baseT = type, size = -1
        Dim p = type.IndexOf("("c)
        If p >= 0 Then
            baseT = type.Substring(0, p).Trim()
            Dim inner = type.Substring(p + 1).TrimEnd(")"c).Split(","c)(0).Trim()
            If inner <> "max" Then Integer.TryParse(inner, size)
        End If
        Select Case baseT
            ' Every integer type ends as a Long with no range check, so a value outside the type's
            ' range is returned unchanged, where SQL Server raises an overflow error.
            Case "int", "bigint", "smallint", "tinyint"
                If TypeOf v Is String Then
                    Dim s = DirectCast(v, String).Trim(), d As Double
                    If s.Contains("."c) AndAlso Double.TryParse(s, NumberStyles.Float, Inv, d) Then
                        Throw New SqlErr($"Conversion failed when converting the nvarchar value '{s}' to data type int.", 245)
                    End If
                End If
                Return ToLong(v)
            Case "bit" : Return If(ToBit(v), 1L, 0L)
            Case "float", "real" : Return ToDbl(v)
            Case "decimal", "numeric", "money", "smallmoney"
                Dim scale = If(baseT.EndsWith("money"), 4, 0)
                If p >= 0 Then
                    Dim parts = type.Substring(p + 1).TrimEnd(")"c).Split(","c)
                    scale = If(parts.Length > 1, CInt(parts(1).Trim()), 0)
                End If
                ' The result is a Double rounded to the scale, not an exact decimal as in SQL
                ' Server, so digits beyond about 15 significant places can differ.
                Return Math.Round(ToDbl(v), scale, MidpointRounding.AwayFromZero)
            Case "datetime", "date", "smalldatetime", "datetime2"
                Dim d As Date
                If (style = 103 OrElse style = 104 OrElse style = 105) AndAlso TypeOf v Is String AndAlso
                   Date.TryParseExact(CStr(v).Trim(), {"d/M/yyyy", "d.M.yyyy", "d-M-yyyy"}, Inv, DateTimeStyles.None, d) Then
                    Return Canon(If(baseT = "date", d.Date, d))
                End If
                d = ToDate(v)
                Return Canon(If(baseT = "date", d.Date, d))
            Case "varbinary", "binary", "image"
                Return If(TypeOf v Is Byte(), v, Encoding.Unicode.GetBytes(ToStr(v)))
            Case Else ' character types
                Dim s As String
                Dim d As Date
                ' A style is applied to any string that parses as a date, whereas SQL Server
                ' ignores the style when converting one character type to another.
                If style >= 0 AndAlso TypeOf v Is String AndAlso ParseDate(DirectCast(v, String), d) Then
                    Select Case style
                        Case 101 : s = d.ToString("MM/dd/yyyy", Inv)
                        Case 103 : s = d.ToString("dd/MM/yyyy", Inv)
                        Case 111 : s = d.ToString("yyyy/MM/dd", Inv)
                        Case 112 : s = d.ToString("yyyyMMdd", Inv)
                        Case 108 : s = d.ToString("HH:mm:ss", Inv)
                        Case 120, 20 : s = d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
                        Case 23 : s = d.ToString("yyyy-MM-dd", Inv)
                        Case Else : s = d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
                    End Select
                Else
                    s = ToStr(v)
                End If
                If size < 0 AndAlso p < 0 AndAlso Not baseT.EndsWith("text") Then size = 30
                If size > 0 AndAlso s.Length > size Then s = s.Substring(0, size)
                Return s
        End Select
    End Function

    Function IsText(v As Object) As Boolean
        Return TypeOf v Is String
    End Function

    ' T-SQL "+": text + text concatenates, otherwise numbers add; NULL + anything is NULL
    Function Add(a As Object, b As Object) As Object
        If IsNull(a) OrElse IsNull(b) Then Return DBNull.Value
        If IsText(a) AndAlso IsText(b) Then Return CStr(a) & CStr(b)
        If TypeOf a Is Byte() AndAlso TypeOf b Is Byte() Then Return DirectCast(a, Byte()).Concat(DirectCast(b, Byte())).ToArray()
        If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return CLng(a) + CLng(b)
        If (IsText(a) AndAlso TypeOf b Is Long) OrElse (TypeOf a Is Long AndAlso IsText(b)) Then
            Return ToLong(a) + ToLong(b)
        End If
        Return ToDbl(a) + ToDbl(b)
    End Function

    ' comparison of two values that carry no column affinity: numbers against text compare as numbers
    Function Cmp(a As Object, b As Object) As Object
        If IsNull(a) OrElse IsNull(b) Then Return DBNull.Value
        If IsText(a) AndAlso IsText(b) Then
            Return CLng(Math.Sign(String.Compare(CStr(a).TrimEnd(" "c), CStr(b).TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)))
        End If
        If TypeOf a Is Byte() OrElse TypeOf b Is Byte() Then
            Return CLng(Math.Sign(String.CompareOrdinal(Convert.ToBase64String(If(TryCast(a, Byte()), {})), Convert.ToBase64String(If(TryCast(b, Byte()), {})))))
        End If
        Return CLng(Math.Sign(CmpNum(a, b).CompareTo(CmpNum(b, a))))
    End Function

    ' one side of a text/number comparison as a number ('True'/'False' as bit), with SQL Server's conversion error
    Private Function CmpNum(v As Object, other As Object) As Double
        If Not IsText(v) Then Return ToDbl(v)
        Dim s = CStr(v).Trim(), d As Double
        If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return 1
        If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return 0
        If TryNum(s, d) Then Return d
        Throw New SqlErr($"Conversion failed when converting the nvarchar value '{s}' to data type {If(TypeOf other Is Long, "int", "float")}.", 245)
    End Function

    Function BitArg(v As Object) As Object
        If TypeOf v Is String Then
            Dim s = DirectCast(v, String).Trim()
            If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return 1L
            If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return 0L
        End If
        Return If(v, DBNull.Value)
    End Function

    Function DatePart(part As String, v As Object) As Object
        If IsNull(v) Then Return DBNull.Value
        Dim d = ToDate(v)
        Select Case part.ToLowerInvariant()
            Case "yy", "yyyy", "year" : Return CLng(d.Year)
            Case "mm", "m", "month" : Return CLng(d.Month)
            Case "dd", "d", "day" : Return CLng(d.Day)
            Case "dw", "weekday" : Return CLng(d.DayOfWeek) + 1
            Case "dy", "y", "dayofyear" : Return CLng(d.DayOfYear)
            Case "wk", "ww", "week" : Return CLng((d.DayOfYear + CInt(New Date(d.Year, 1, 1).DayOfWeek) - 1) \ 7 + 1)
            Case "qq", "q", "quarter" : Return CLng((d.Month - 1) \ 3 + 1)
            Case "hh", "hour" : Return CLng(d.Hour)
            Case "mi", "n", "minute" : Return CLng(d.Minute)
            Case "ss", "s", "second" : Return CLng(d.Second)
            Case "ms", "millisecond" : Return CLng(d.Millisecond)
        End Select
        Throw New SqlErr($"'{part}' is not a recognized datepart option.", 155)
    End Function

    Function DateAdd(part As String, n As Object, v As Object) As Object
        If IsNull(v) OrElse IsNull(n) Then Return DBNull.Value
        Dim d = ToDate(v), k = ToLong(n)
        Select Case part.ToLowerInvariant()
            Case "yy", "yyyy", "year" : d = d.AddYears(CInt(k))
            Case "mm", "m", "month" : d = d.AddMonths(CInt(k))
            Case "qq", "q", "quarter" : d = d.AddMonths(CInt(k) * 3)
            Case "wk", "ww", "week" : d = d.AddDays(k * 7)
            Case "hh", "hour" : d = d.AddHours(k)
            Case "mi", "n", "minute" : d = d.AddMinutes(k)
            Case "ss", "s", "second" : d = d.AddSeconds(k)
            Case "ms", "millisecond" : d = d.AddMilliseconds(k)
            ' Any part not listed here adds days, an unknown one included, whereas SQL Server
            ' raises error 155 for an unknown datepart.
            Case Else : d = d.AddDays(k)
        End Select
        Return Canon(d)
    End Function

    Function DateDiff(part As String, a As Object, b As Object) As Object
        If IsNull(a) OrElse IsNull(b) Then Return DBNull.Value
        Dim x = ToDate(a), y = ToDate(b)
        Select Case part.ToLowerInvariant()
            Case "yy", "yyyy", "year" : Return CLng(y.Year - x.Year)
            Case "mm", "m", "month" : Return CLng((y.Year - x.Year) * 12 + y.Month - x.Month)
            Case "wk", "ww", "week" : Return CLng(Math.Floor((y.Date.AddDays(-CInt(y.DayOfWeek)) - x.Date.AddDays(-CInt(x.DayOfWeek))).TotalDays / 7))
            ' Hours, minutes and seconds count whole elapsed units, rounded down, whereas SQL
            ' Server counts the boundaries crossed: 10:59 to 11:01 gives 0 hours here and 1 there.
            Case "hh", "hour" : Return CLng(Math.Floor((y - x).TotalHours))
            Case "mi", "n", "minute" : Return CLng(Math.Floor((y - x).TotalMinutes))
            Case "ss", "s", "second" : Return CLng(Math.Floor((y - x).TotalSeconds))
            ' Any other part, quarter included, counts the days between the two dates' midnights,
            ' whereas SQL Server counts quarters for qq.
            Case Else : Return CLng((y.Date - x.Date).TotalDays)
        End Select
    End Function

    Function SubStr(s As Object, start As Object, len As Object) As Object
        If IsNull(s) OrElse IsNull(start) OrElse IsNull(len) Then Return DBNull.Value
        Dim t = ToStr(s), st = ToLong(start), ln = ToLong(len)
        If ln < 0 Then Throw New SqlErr("Invalid length parameter passed to the substring function.", 537)
        Dim fromI = Math.Max(st, 1), toI = Math.Min(st + ln - 1, t.Length)
        If toI < fromI Then Return ""
        Return t.Substring(CInt(fromI - 1), CInt(toI - fromI + 1))
    End Function

    Function Len(s As Object) As Object
        If IsNull(s) Then Return DBNull.Value
        Return CLng(ToStr(s).TrimEnd(" "c).Length)
    End Function

    Function CharIndex(find As Object, s As Object, start As Object) As Object
        If IsNull(find) OrElse IsNull(s) Then Return DBNull.Value
        Dim st = If(IsNull(start), 1, Math.Max(1, ToLong(start)))
        Dim t = ToStr(s)
        If st > t.Length Then Return 0L
        Return CLng(t.IndexOf(ToStr(find), CInt(st - 1), StringComparison.OrdinalIgnoreCase) + 1)
    End Function

    Function LeftRight(s As Object, n As Object, right As Boolean) As Object
        If IsNull(s) OrElse IsNull(n) Then Return DBNull.Value
        Dim t = ToStr(s), k = CInt(Math.Min(ToLong(n), t.Length))
        Return If(right, t.Substring(t.Length - k), t.Substring(0, k))
    End Function

    Function IsNumeric(v As Object) As Object
        Dim d As Double
        If IsNull(v) Then Return 0L
        Return If(Not (IsText(v) AndAlso CStr(v).Trim() = "") AndAlso TryNum(v, d), 1L, 0L)
    End Function

    Function Str(v As Object, len As Object, dec As Object) As Object
        If IsNull(v) Then Return DBNull.Value
        Dim l = If(IsNull(len), 10, CInt(ToLong(len))), dc = If(IsNull(dec), 0, CInt(ToLong(dec)))
        Dim s = Math.Round(ToDbl(v), dc, MidpointRounding.AwayFromZero).ToString("F" & dc, Inv)
        Return If(s.Length > l, New String("*"c, l), s.PadLeft(l))
    End Function
End Module
