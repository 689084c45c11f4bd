' One client connection: handshake, then SQL batches, RPCs and transaction requests until the client leaves.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions

Public Class Session
    Private ReadOnly Client As TcpClient
    Private ReadOnly W As Wire
    Private E As New Engine

    Sub New(c As TcpClient)
        Client = c : c.NoDelay = True : W = New Wire(c.GetStream())
    End Sub

    Sub Run()
        Try
            Do
                Dim data As Byte() = Nothing, status = 0
                Dim type = W.ReadMessage(data, status)
                Select Case type
                    Case &H12 : PreLogin()
                    Case &H10 : Login(data)
                    Case &H1, &H3, &HE : Request(type, data, status)
                    Case &H6
                        ' An attention is only acknowledged with a DONE that carries the attention
                        ' flag. Each request runs to completion before the next message is read,
                        ' so nothing is cancelled, whereas SQL Server stops the running batch.
                        Dim t As New TokenWriter : t.Done(&HFD, &H20, 0, 0) : W.Send(4, t.Buf.ToArray())
                End Select
            Loop
        Catch ex As Exception When TypeOf ex Is EndOfStreamException OrElse TypeOf ex Is IOException OrElse TypeOf ex Is SocketException
        Catch ex As Exception
            Console.Error.WriteLine("session: " & ex.ToString())
        Finally
            E.Close()
            Client.Close()
        End Try
    End Sub

    Private Sub PreLogin()
        Dim d As New MemoryStream
        ' option headers: VERSION(6), ENCRYPTION(1) = not supported, INSTOPT(1), THREADID(0), MARS(1)
        Dim opts = {(0, 6), (1, 1), (2, 1), (3, 0), (4, 1)}
        Dim off = opts.Length * 5 + 1
        For Each o In opts
            d.WriteByte(CByte(o.Item1)) : d.WriteByte(CByte(off >> 8)) : d.WriteByte(CByte(off And &HFF)) : d.WriteByte(0) : d.WriteByte(CByte(o.Item2))
            off += o.Item2
        Next
        d.WriteByte(&HFF)
        d.Write({15, 0, 7, &HD0, 0, 0}) : d.WriteByte(2) : d.WriteByte(0) : d.WriteByte(0)
        W.Send(4, d.ToArray())
    End Sub

    Private Sub Login(data As Byte())
        Dim r As New Reader(data)
        r.P = 4 : Dim ver = r.Take(4) : Dim packet = r.I32()
        Dim fld = Function(offset As Integer) As String
                      r.P = offset : Dim ib = r.U16(), cch = r.U16()
                      r.P = ib : Return r.UStr(cch)
                  End Function
        Dim db = fld(68), user = fld(40)
        Dim t As New TokenWriter
        Try
            E.Open(If(db = "", "master", db))
            E.LoginDb = E.Db
        Catch ex As SqlErr
            ' one error numbered 18456: with SQL Server's 4060 in the list, Mono's SqlClient retries the login until its timeout
            t.Err(18456, $"Cannot open database ""{db}"" requested by the login. The login failed. Login failed for user '{user}'.", 14)
            t.Done(&HFD, 2, 0, 0) : W.Send(4, t.Buf.ToArray()) : Return
        End Try
        If packet < 512 OrElse packet > 32767 Then packet = 4096
        t.Env(1, E.Db, "master")
        t.EnvBytes(7, TokenWriter.Collation, {})
        t.Env(2, "us_english", "")
        t.Env(4, packet.ToString(), "4096")
        Dim prog = "Microsoft SQL Server"
        t.B(&HAD) : t.U16(1 + 4 + 1 + prog.Length * 2 + 4) : t.B(1)
        t.Bytes({ver(3), ver(2), ver(1), ver(0)}) : t.BVar(prog) : t.Bytes({15, 0, 7, &HD0})
        t.Done(&HFD, 0, 0, 0)
        W.Send(4, t.Buf.ToArray())
        W.PacketSize = packet
    End Sub

    Private Sub Request(type As Integer, data As Byte(), status As Integer)
        Dim r As New Reader(data)
        If data.Length >= 4 Then r.P = BitConverter.ToInt32(data, 0) ' skip ALL_HEADERS (transaction descriptor)
        E.Out = New TokenWriter
        E.InRpc = type = 3
        Try
            If (status And &H18) <> 0 Then E.Reset((status And &H8) = 0) : E.Out.EnvBytes(18, {}, {})
            E.CheckGen()
            Select Case type
                Case 1
                    Dim sql = Encoding.Unicode.GetString(data, r.P, data.Length - r.P)
                    E.RunBatch(sql, New Scope)
                    E.Out.Done(&HFD, If(E.TranCount > 0, 4, 0), 0, 0)
                Case 3 : Rpc(r)
                Case &HE : Tm(r)
            End Select
        Catch ex As ReturnEx
            E.Out.Done(If(type = 3, &HFE, &HFD), 0, 0, 0)
        Catch ex As Exception When Not (TypeOf ex Is IOException OrElse TypeOf ex Is SocketException)
            Dim se = TryCast(ex, SqlErr)
            If se IsNot Nothing Then
                E.Out.Err(se.Number, se.Message, se.Cls)
            ElseIf TypeOf ex Is Microsoft.Data.Sqlite.SqliteException Then
                se = Engine.ToErr(DirectCast(ex, Microsoft.Data.Sqlite.SqliteException))
                E.Out.Err(se.Number, se.Message, se.Cls)
            Else
                Console.Error.WriteLine("request: " & ex.ToString())
                E.Out.Err(50000, ex.GetType().Name & ": " & ex.Message, 16)
            End If
            If Engine.Trace Then Console.Error.WriteLine("ERROR: " & ex.Message)
            E.Out.Done(If(type = 3, &HFE, &HFD), 2, 0, 0)
        End Try
        W.Send(4, E.Out.Buf.ToArray())
    End Sub

    Private Sub Rpc(r As Reader)
        Dim nameLen = r.U16(), name As String
        If nameLen = &HFFFF Then
            Dim id = r.U16()
            ' Only procedure id 10 is understood. Every other id that SQL Server accepts, such as
            ' the sp_prepare and sp_cursor procedures, ends in error 50000 here.
            name = If(id = 10, "sp_executesql", "#" & id)
        Else
            name = r.UStr(nameLen)
        End If
        r.U16() ' option flags
        Dim args As New List(Of Engine.Arg)
        While r.P < r.D.Length
            Dim pn = r.UStr(r.B()), st = r.B()
            Dim col As New Col
            Dim v = r.TypedValue(col)
            args.Add(New Engine.Arg With {.Name = If(pn = "", Nothing, pn), .Value = v, .IsOutput = (st And 1) = 1, .Col = col})
        End While
        Dim ret As Object = 0L
        If name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim sc As New Scope
            Dim decl = If(args.Count > 1, Conv.ToStr(args(1).Value), "")
            For Each a In args.Skip(2)
                Dim m = Regex.Match(decl, Regex.Escape(a.Name.Trim()) & "\s+([a-z]+(\s*\([^)]*\))?)", RegexOptions.IgnoreCase)
                Dim typ = If(m.Success, m.Groups(1).Value.ToLowerInvariant(), Nothing)
                sc.Vars(a.Name.Trim()) = New Var With {.Type = typ, .Value = If(a.Value, DBNull.Value)}
            Next
            E.RunBatch(Conv.ToStr(args(0).Value), sc)
            For Each a In args.Skip(2)
                If a.IsOutput Then a.Value = sc.Vars(a.Name.Trim()).Value
            Next
        ElseIf name.StartsWith("#") Then
            Throw New SqlErr("RPC procedure id " & name & " is not supported by the SQL Server stand-in.")
        Else
            ret = E.CallProc(name, args)
            E.Out.B(&H79) : E.Out.I32(CInt(Conv.ToLong(ret)))
        End If
        For i = 0 To args.Count - 1
            Dim a = args(i)
            If Not a.IsOutput Then Continue For
            E.Out.B(&HAC) : E.Out.U16(i) : E.Out.BVar(a.Name) : E.Out.B(1) : E.Out.I32(0) : E.Out.U16(1)
            E.Out.TypeInfo(a.Col) : E.Out.Value(a.Col, a.Value)
        Next
        E.Out.Done(&HFE, 0, &HE0, 0)
    End Sub

    Private Sub Tm(r As Reader)
        ' Only begin, commit and rollback are acted on, and the isolation level and transaction
        ' name they carry are never read. Any other transaction-manager request, such as a save
        ' point, gets a plain DONE and has no effect, unlike SQL Server.
        Dim req = r.U16()
        Select Case req
            Case 5 ' begin
                E.RunBatch("BEGIN TRANSACTION", New Scope)
            Case 7 ' commit
                E.RunBatch("COMMIT TRANSACTION", New Scope)
            Case 8 ' rollback
                E.RunBatch("ROLLBACK TRANSACTION", New Scope)
        End Select
        E.Out.Done(&HFD, 0, 0, 0)
    End Sub
End Class
