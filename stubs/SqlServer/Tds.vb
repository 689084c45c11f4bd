' TDS 7.4 wire format: packets, the LOGIN7/PRELOGIN handshake, and the tokens of the server's answers.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

Public Enum K
    Int = 1 : Big : Small : Tiny : Bit : Float : Real : Money : Dec : Str : StrMax : BinMax : DateTime
End Enum

Public Class Col
    Public Name As String, Kind As K, Size As Integer = 4000, Prec As Byte = 18, Scale As Byte = 2
    Public BaseTable As String, BaseCol As String, IsKey As Boolean, Ident As Boolean, Decl As String
End Class

Public Class SqlErr
    Inherits Exception
    Public Number As Integer, Cls As Byte
    Sub New(msg As String, Optional num As Integer = 50000, Optional cls As Byte = 16)
        MyBase.New(msg) : Number = num : Me.Cls = cls
    End Sub
End Class

Public Class TokenWriter
    Public Buf As New MemoryStream
    Sub B(v As Integer)
        Buf.WriteByte(CByte(v And &HFF))
    End Sub
    Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub
    Sub I32(v As Integer)
        Buf.Write(BitConverter.GetBytes(v))
    End Sub
    Sub I64(v As Long)
        Buf.Write(BitConverter.GetBytes(v))
    End Sub
    Sub Bytes(b As Byte())
        Buf.Write(b)
    End Sub
    Sub BVar(s As String)
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Sub USVar(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Shared Collation As Byte() = {&H1, &H4, &HD0, &H0, &H0} ' Arabic_CI_AS

    Sub Env(type As Integer, nv As String, ov As String)
        B(&HE3) : U16(3 + 2 * (nv.Length + ov.Length)) : B(type) : BVar(nv) : BVar(ov)
    End Sub
    Sub EnvBytes(type As Integer, nv As Byte(), ov As Byte())
        B(&HE3) : U16(3 + nv.Length + ov.Length) : B(type) : B(nv.Length) : Bytes(nv) : B(ov.Length) : Bytes(ov)
    End Sub
    Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
        B(token) : U16(status) : U16(curCmd) : I64(count)
    End Sub
    Sub Err(num As Integer, msg As String, cls As Byte, Optional info As Boolean = False)
        If msg.Length > 2000 Then msg = msg.Substring(0, 2000)
        B(If(info, &HAB, &HAA)) : U16(4 + 1 + 1 + 2 + 2 * msg.Length + 1 + 2 * 9 + 1 + 4)
        ' The state is always 1, the server name is fixed, the procedure name is empty and the
        ' line number is 1, whereas SQL Server reports the real state, server, procedure and line
        ' of each error.
        I32(num) : B(1) : B(cls) : USVar(msg) : BVar("SqlServer") : BVar("") : I32(1)
    End Sub

    Sub TypeInfo(c As Col)
        Select Case c.Kind
            Case K.Int : B(&H26) : B(4)
            Case K.Big : B(&H26) : B(8)
            Case K.Small : B(&H26) : B(2)
            Case K.Tiny : B(&H26) : B(1)
            Case K.Bit : B(&H68) : B(1)
            Case K.Float : B(&H6D) : B(8)
            Case K.Real : B(&H6D) : B(4)
            Case K.Money : B(&H6E) : B(8)
            ' Decimals always declare the 17-byte maximum and Value always writes 17 bytes,
            ' whereas SQL Server uses 5, 9, 13 or 17 bytes according to the precision.
            Case K.Dec : B(&H6A) : B(17) : B(c.Prec) : B(c.Scale)
            ' String kinds are always sent as nvarchar, so a varchar OUTPUT parameter comes back
            ' as nvarchar, while SQL Server keeps its type.
            Case K.Str : B(&HE7) : U16(c.Size * 2) : Bytes(Collation)
            Case K.StrMax : B(&HE7) : U16(&HFFFF) : Bytes(Collation)
            Case K.BinMax : B(&HA5) : U16(&HFFFF)
            Case K.DateTime : B(&H6F) : B(8)
        End Select
    End Sub

    Sub ColMeta(cols As IList(Of Col))
        B(&H81) : U16(cols.Count)
        For Each c In cols
            ' User type is 0 and every column is flagged nullable and updatable whatever its
            ' definition, whereas SQL Server sends each column's real flags.
            I32(0) : U16(&H9 Or If(c.Ident, &H10, 0)) ' nullable, updatable
            TypeInfo(c) : BVar(c.Name)
        Next
    End Sub

    ' browse-mode key information (SET NO_BROWSETABLE ON / CommandBehavior.KeyInfo)
    Sub BrowseInfo(cols As IList(Of Col))
        Dim tabs = cols.Where(Function(c) c.BaseTable IsNot Nothing).Select(Function(c) c.BaseTable).Distinct(StringComparer.OrdinalIgnoreCase).ToList()
        If tabs.Count = 0 Then Return
        Dim tw As New TokenWriter
        For Each t In tabs : tw.B(1) : tw.USVar(t) : Next
        B(&HA4) : U16(CInt(tw.Buf.Length)) : Bytes(tw.Buf.ToArray())
        tw = New TokenWriter
        For i = 0 To cols.Count - 1
            Dim c = cols(i)
            tw.B(i + 1)
            If c.BaseTable Is Nothing Then
                tw.B(0) : tw.B(&H4)
            Else
                Dim diff = Not String.Equals(c.BaseCol, c.Name, StringComparison.OrdinalIgnoreCase)
                tw.B(tabs.FindIndex(Function(x) String.Equals(x, c.BaseTable, StringComparison.OrdinalIgnoreCase)) + 1)
                tw.B(If(c.IsKey, 8, 0) Or If(diff, &H20, 0))
                If diff Then tw.BVar(c.BaseCol)
            End If
        Next
        B(&HA5) : U16(CInt(tw.Buf.Length)) : Bytes(tw.Buf.ToArray())
    End Sub

    Sub Row(cols As IList(Of Col), vals As Object())
        B(&HD1)
        For i = 0 To cols.Count - 1 : Value(cols(i), vals(i)) : Next
    End Sub

    Sub Plp(data As Byte())
        If data Is Nothing Then I64(-1) : Return
        I64(data.Length)
        If data.Length > 0 Then I32(data.Length) : Bytes(data)
        I32(0)
    End Sub

    Sub Value(c As Col, v As Object)
        If v Is Nothing OrElse TypeOf v Is DBNull Then
            Select Case c.Kind
                Case K.Str : U16(&HFFFF)
                Case K.StrMax, K.BinMax : Plp(Nothing)
                Case Else : B(0)
            End Select
            Return
        End If
        Select Case c.Kind
            Case K.Int : B(4) : I32(CInt(Conv.ToLong(v)))
            Case K.Big : B(8) : I64(Conv.ToLong(v))
            Case K.Small : B(2) : U16(CInt(Conv.ToLong(v)))
            Case K.Tiny : B(1) : B(CInt(Conv.ToLong(v)))
            Case K.Bit : B(1) : B(If(Conv.ToBit(v), 1, 0))
            Case K.Float : B(8) : Buf.Write(BitConverter.GetBytes(Conv.ToDbl(v)))
            Case K.Real : B(4) : Buf.Write(BitConverter.GetBytes(CSng(Conv.ToDbl(v))))
            Case K.Money
                Dim m = CLng(Math.Round(CDec(Conv.ToDbl(v)) * 10000D))
                B(8) : I32(CInt(m >> 32)) : I32(CInt(m And &HFFFFFFFFL))
            Case K.Dec
                Dim d = Math.Round(CDec(Conv.ToDbl(v)), c.Scale)
                Dim scaled = Decimal.Truncate(d * CDec(Math.Pow(10, c.Scale)))
                Dim bits = Decimal.GetBits(scaled)
                B(17) : B(If(scaled < 0, 0, 1)) : I32(bits(0)) : I32(bits(1)) : I32(bits(2)) : I32(0)
            Case K.Str
                Dim s = Conv.ToStr(v) : U16(s.Length * 2) : Bytes(Encoding.Unicode.GetBytes(s))
            Case K.StrMax : Plp(Encoding.Unicode.GetBytes(Conv.ToStr(v)))
            Case K.BinMax : Plp(If(TypeOf v Is Byte(), DirectCast(v, Byte()), Encoding.Unicode.GetBytes(Conv.ToStr(v))))
            Case K.DateTime
                Dim dt = Conv.ToDate(v)
                Dim days = CInt((dt.Date - New Date(1900, 1, 1)).TotalDays)
                B(8) : I32(days) : I32(CInt(Math.Round(dt.TimeOfDay.TotalMilliseconds * 0.3)))
        End Select
    End Sub
End Class

' Reads the client's messages (a message is one or more packets) and sends answers split in packets.
Public Class Wire
    Private ReadOnly S As NetworkStream
    Public PacketSize As Integer = 4096
    Sub New(s As NetworkStream)
        Me.S = s
    End Sub

    Private Sub Fill(buf As Byte(), n As Integer)
        Dim got = 0
        While got < n
            Dim r = S.Read(buf, got, n - got)
            If r <= 0 Then Throw New EndOfStreamException()
            got += r
        End While
    End Sub

    ' returns the message type; status of the first packet in firstStatus
    Function ReadMessage(ByRef data As Byte(), ByRef firstStatus As Integer) As Integer
        Dim ms As New MemoryStream, hdr(7) As Byte, type = -1
        Do
            Fill(hdr, 8)
            If type = -1 Then type = hdr(0) : firstStatus = hdr(1)
            Dim len = (CInt(hdr(2)) << 8) Or hdr(3)
            Dim body(len - 9) As Byte
            Fill(body, len - 8) : ms.Write(body)
            If (hdr(1) And 1) = 1 Then Exit Do
        Loop
        data = ms.ToArray()
        Return type
    End Function

    Sub Send(type As Byte, data As Byte())
        Dim max = PacketSize - 8, off = 0, id = 1
        Do
            Dim n = Math.Min(max, data.Length - off)
            Dim last = off + n >= data.Length
            Dim pk(n + 7) As Byte
            pk(0) = type : pk(1) = If(last, 1, 0) : pk(2) = CByte((n + 8) >> 8) : pk(3) = CByte((n + 8) And &HFF)
            ' Every packet carries session id 51 whatever the connection, whereas SQL Server puts
            ' each session's own id here.
            pk(4) = 0 : pk(5) = 51 : pk(6) = CByte(id And &HFF) : pk(7) = 0
            Array.Copy(data, off, pk, 8, n)
            S.Write(pk, 0, pk.Length)
            off += n : id += 1
            If last Then Exit Do
        Loop
    End Sub
End Class

' Reads request payloads (RPC parameters, LOGIN7 fields, ALL_HEADERS)
Public Class Reader
    Public D As Byte(), P As Integer
    Shared ReadOnly Ansi As Encoding = Encoding.GetEncoding(1256) ' varchar/text of the Arabic_CI_AS collation
    Sub New(d As Byte())
        Me.D = d
    End Sub
    Function B() As Integer
        P += 1 : Return D(P - 1)
    End Function
    Function U16() As Integer
        P += 2 : Return BitConverter.ToUInt16(D, P - 2)
    End Function
    Function I32() As Integer
        P += 4 : Return BitConverter.ToInt32(D, P - 4)
    End Function
    Function I64() As Long
        P += 8 : Return BitConverter.ToInt64(D, P - 8)
    End Function
    Function Take(n As Integer) As Byte()
        Dim r(n - 1) As Byte : Array.Copy(D, P, r, 0, n) : P += n : Return r
    End Function
    Function UStr(chars As Integer) As String
        Return Encoding.Unicode.GetString(Take(chars * 2))
    End Function
    Function Plp() As Byte()
        Dim total = I64()
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(Take(n))
        Loop
        Return ms.ToArray()
    End Function

    ' TYPE_INFO + value of one RPC parameter; col gets the kind to answer an OUTPUT parameter with
    Function TypedValue(col As Col) As Object
        Dim t = B()
        Select Case t
            Case &H1F : col.Kind = K.Int : Return Nothing
            Case &H30 : col.Kind = K.Tiny : Return CLng(B())
            Case &H32 : col.Kind = K.Bit : Return CLng(B())
            Case &H34 : col.Kind = K.Small : Return CLng(BitConverter.ToInt16(Take(2), 0))
            Case &H38 : col.Kind = K.Int : Return CLng(I32())
            Case &H7F : col.Kind = K.Big : Return I64()
            Case &H3B : col.Kind = K.Real : Return CDbl(BitConverter.ToSingle(Take(4), 0))
            Case &H3E : col.Kind = K.Float : Return BitConverter.ToDouble(Take(8), 0)
            Case &H3C : col.Kind = K.Money : Return Money8()
            Case &H7A : col.Kind = K.Money : Return I32() / 10000.0
            Case &H3D : col.Kind = K.DateTime : Return DateTime8()
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24, &H7A
                Dim max = B(), n = B()
                Select Case t
                    Case &H26 : col.Kind = If(max = 8, K.Big, If(max = 2, K.Small, If(max = 1, K.Tiny, K.Int)))
                    Case &H68 : col.Kind = K.Bit
                    Case &H6D : col.Kind = If(max = 4, K.Real, K.Float)
                    Case &H6E : col.Kind = K.Money
                    Case &H6F : col.Kind = K.DateTime
                    Case Else : col.Kind = K.Str
                End Select
                If n = 0 Then Return Nothing
                Select Case t
                    Case &H26 : Return If(n = 1, CLng(B()), If(n = 2, CLng(BitConverter.ToInt16(Take(2), 0)), If(n = 4, CLng(I32()), I64())))
                    Case &H68 : Return CLng(B())
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(Take(4), 0)), BitConverter.ToDouble(Take(8), 0))
                    Case &H6E : Return If(n = 4, I32() / 10000.0, Money8())
                    Case &H6F : If n = 4 Then Dim dd = U16(), mm = U16() : Return Conv.Canon(New Date(1900, 1, 1).AddDays(dd).AddMinutes(mm))
                        Return DateTime8()
                    Case Else : Return New Guid(Take(16)).ToString()
                End Select
            Case &H6A, &H6C
                B() : col.Prec = CByte(B()) : col.Scale = CByte(B()) : col.Kind = K.Dec
                Dim n = B()
                If n = 0 Then Return Nothing
                Dim sign = B(), mag = Take(n - 1), v As Decimal = 0
                For i = mag.Length - 1 To 0 Step -1 : v = v * 256D + mag(i) : Next
                v /= CDec(Math.Pow(10, col.Scale))
                ' The decimal is returned as a Double, so values with more than about 15
                ' significant digits lose precision, while SQL Server keeps up to 38 exact digits.
                Return CDbl(If(sign = 1, v, -v))
            Case &H28 : col.Kind = K.DateTime
                Dim n = B() : If n = 0 Then Return Nothing
                Dim b3 = Take(3) : Return Conv.Canon(New Date(1, 1, 1).AddDays(b3(0) Or (CInt(b3(1)) << 8) Or (CInt(b3(2)) << 16)))
            Case &H29, &H2A, &H2B
                Dim scale = B(), n = B() : col.Kind = If(t = &H29, K.Str, K.DateTime)
                If n = 0 Then Return Nothing
                Dim raw = Take(n), tl = If(t = &H2B, n - 2, n), tn = If(t = &H29, tl, tl - 3)
                Dim ticks As Long = 0
                For i = tn - 1 To 0 Step -1 : ticks = ticks * 256 + raw(i) : Next
                ticks *= CLng(Math.Pow(10, 7 - scale))
                Dim dt = New Date(ticks)
                ' For datetimeoffset the two offset bytes are dropped, so the UTC date and time
                ' come back without their offset, while SQL Server keeps it.
                If t <> &H29 Then dt = New Date(1, 1, 1).AddDays(raw(tn) Or (CInt(raw(tn + 1)) << 8) Or (CInt(raw(tn + 2)) << 16)).Add(New TimeSpan(ticks))
                ' A time comes back as text to whole seconds with its fraction dropped.
                Return If(t = &H29, dt.ToString("HH:mm:ss"), Conv.Canon(dt))
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim max = U16(), uni = t = &HE7 OrElse t = &HEF, bin = t = &HA5 OrElse t = &HAD
                ' The five collation bytes are skipped, so varchar values are always decoded with
                ' code page 1256 whatever collation the client sends, while SQL Server decodes
                ' them by that collation.
                If Not bin Then Take(5)
                col.Kind = If(bin, K.BinMax, If(max = &HFFFF, K.StrMax, K.Str))
                If Not bin AndAlso max <> &HFFFF Then col.Size = Math.Max(1, If(uni, max \ 2, max))
                Dim data As Byte()
                If max = &HFFFF Then
                    data = Plp()
                Else
                    Dim n = U16() : data = If(n = &HFFFF, Nothing, Take(n))
                End If
                If data Is Nothing Then Return Nothing
                If bin Then Return data
                Return If(uni, Encoding.Unicode.GetString(data), Ansi.GetString(data))
            Case &H23, &H63, &H22
                I32() : If t <> &H22 Then Take(5)
                col.Kind = If(t = &H22, K.BinMax, K.StrMax)
                Dim n = I32() : If n = -1 Then Return Nothing
                Dim data = Take(n)
                Return If(t = &H22, CObj(data), If(t = &H63, Encoding.Unicode.GetString(data), Ansi.GetString(data)))
            Case Else
                ' Other types, such as xml, sql_variant and table-valued parameters, are refused
                ' with error 50000, though SQL Server accepts them.
                Throw New SqlErr("Unsupported parameter type 0x" & t.ToString("X2"))
        End Select
    End Function

    Private Function Money8() As Double
        Dim hi = I32(), lo = CUInt(I32() And &HFFFFFFFFL)
        Return ((CLng(hi) << 32) Or lo) / 10000.0
    End Function
    Private Function DateTime8() As String
        Dim days = I32(), ticks = I32()
        Return Conv.Canon(New Date(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks / 0.3)))
    End Function
End Class
