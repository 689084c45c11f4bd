' Stand-in for Microsoft SQL Server, for the program's tests and runs on this machine (SQL Server can't run here).
' A small TDS server on 127.0.0.1 (the program's own System.Data.SqlClient talks to it) that hands every statement
' to SQLite: one SQLite file per database in a data folder. T-SQL is parsed with ScriptDom, translated to SQLite SQL;
' procedures and scalar functions are kept as text in each database and interpreted when called.
' Start: dotnet SqlServer.dll [port=1433] [data folder=./data]. Any SQL login user and password is accepted.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Public DataDir As String

    Sub Main(args As String())
        Dim port = If(args.Length > 0, CInt(args(0)), 1433)
        DataDir = IO.Path.GetFullPath(If(args.Length > 1, args(1), "data"))
        IO.Directory.CreateDirectory(DataDir)
        SQLitePCL.Batteries_V2.Init()
        Text.Encoding.RegisterProvider(Text.CodePagesEncodingProvider.Instance)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine($"SqlServer stand-in listening on 127.0.0.1:{port}, data in {DataDir}")
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Call New Session(client).Run()) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub
End Module
