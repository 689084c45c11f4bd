' One client session's database work: runs T-SQL statements on SQLite and writes the answers as TDS tokens.
' Procedures and scalar functions are stored as their CREATE text in the table __procs and interpreted here.
Imports System.Collections.Concurrent
Imports System.IO
Imports Microsoft.Data.Sqlite
Imports Microsoft.SqlServer.TransactSql.ScriptDom

''' <summary>
''' Runs T-SQL sessions against SQLite files, with one database per file. Engine parses each batch
''' with ScriptDom, caching the parse per text in a shared dictionary. Exec walks the statements one
''' by one and runs the SQL text produced by Tr.Run and Tr.Gen through Guard, so that failures
''' surface as SqlErr. Var and Scope hold the variables. ReturnEx and LoopEx carry RETURN, BREAK and
''' CONTINUE up the call stack, where CallProc, CallFunction and the WHILE case catch them. A shared
''' generation counter per database name lets a session notice that another session dropped, created
''' or restored its database.
''' </summary>
Public Class Var
    Public Type As String, Value As Object
End Class

Public Class Scope
    Public ReadOnly Vars As New Dictionary(Of String, Var)(StringComparer.OrdinalIgnoreCase)
    Public Function GetValue(n As String) As Object
        Dim v As Var = Nothing
        If Vars.TryGetValue(n, v) Then Return v.Value
        Throw New SqlErr($"Must declare the scalar variable ""{n}"".", 137, 15)
    End Function
End Class

Public Class ReturnEx
    Inherits Exception
    Public Value As Object
End Class
Public Class LoopEx
    Inherits Exception
    Public IsBreak As Boolean
End Class

Public Class Engine
    Public Shared ReadOnly Trace As Boolean = Environment.GetEnvironmentVariable("SQLTRACE") = "1"
    Public Shared Gens As New ConcurrentDictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
    Private Shared ReadOnly Parsed As New ConcurrentDictionary(Of String, TSqlFragment)
    Private Shared ReadOnly DbLock As New Object

    Public Db As String, LoginDb As String, Conn As SqliteConnection
    Private MyGen As Integer
    Public Out As New TokenWriter
    Public InRpc As Boolean, NoCount As Boolean, FmtOnly As Boolean, Browse As Boolean
    Public TranCount As Integer, TranId As Long
    Public RowCount As Long, Ident As Object = DBNull.Value
    Public FuncErr As Exception
    Private ReadOnly TempTables As New List(Of String)
    Private Depth As Integer
    Private BitCols As HashSet(Of String), UserFuncs As HashSet(Of String)

    ' database <name> is the file <name>.db, or <name>~<n>.db once re-created after a DROP (sessions still holding the
    ' dropped file must not touch the new one's -wal file when they close)
    Shared Function DbName(f As String) As String
        Return Path.GetFileNameWithoutExtension(f).Split("~"c)(0)
    End Function

    Shared Function DbFile(name As String) As String
        Return Directory.GetFiles(DataDir, "*.db").FirstOrDefault(Function(x) DbName(x).Equals(name, StringComparison.OrdinalIgnoreCase))
    End Function

    Sub Open(name As String)
        If name Is Nothing OrElse name = "" Then name = "master"
        Dim f = DbFile(name)
        If f Is Nothing AndAlso name.Equals("master", StringComparison.OrdinalIgnoreCase) Then f = Path.Combine(DataDir, "master.db") : CreateFile(f)
        If f Is Nothing Then Throw New SqlErr($"Database '{name}' does not exist. Make sure that the name is entered correctly.", 911)
        Conn?.Dispose()
        TranCount = 0 : TempTables.Clear()
        Conn = New SqliteConnection("Data Source=" & f & ";Pooling=False")
        Conn.Open()
        Db = DbName(f) : MyGen = Gens.GetOrAdd(Db, 0)
        NonQuery("PRAGMA busy_timeout=30000")
        Register()
        BitCols = Nothing : UserFuncs = Nothing : ViewTypes = Nothing
    End Sub

    Shared Sub CreateFile(f As String)
        Using c As New SqliteConnection("Data Source=" & f & ";Pooling=False")
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = "PRAGMA journal_mode=WAL; CREATE TABLE IF NOT EXISTS __procs(name TEXT PRIMARY KEY COLLATE NOCASE, kind TEXT, body TEXT);" &
                    "CREATE TABLE IF NOT EXISTS __viewtypes(view TEXT COLLATE NOCASE, col TEXT COLLATE NOCASE, type TEXT)"
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' another session dropped or re-created this database: reopen it
    Sub CheckGen()
        ColCache.Clear() : BitCols = Nothing : ViewTypes = Nothing : UserFuncs = Nothing
        Dim g = 0
        If Db IsNot Nothing AndAlso Gens.TryGetValue(Db, g) AndAlso g <> MyGen Then Open(Db)
    End Sub

    ' sp_reset_connection of a pooled connection (keepTran: RESETCONNECTIONSKIPTRAN)
    Sub Reset(Optional keepTran As Boolean = False)
        If TranCount > 0 AndAlso Not keepTran Then
            Try : NonQuery("ROLLBACK") : Catch : End Try
            TranCount = 0
        End If
        For Each t In TempTables.ToList() : Try : NonQuery("DROP TABLE IF EXISTS temp." & Tr.Q(t)) : Catch : End Try : Next
        TempTables.Clear() : NoCount = False : FmtOnly = False : Browse = False
        If Not String.Equals(Db, LoginDb, StringComparison.OrdinalIgnoreCase) Then Open(LoginDb)
    End Sub

    Sub Close()
        If TranCount > 0 Then Try : NonQuery("ROLLBACK") : Catch : End Try
        Conn?.Dispose()
    End Sub

    Private Sub Register()
        Dim fn = Sub(name As String, f As Func(Of Object(), Object)) Conn.CreateFunction(Of Object)(name,
            Function(a As Object())
                Try
                    Return f(a)
                Catch ex As Exception
                    FuncErr = ex : Throw
                End Try
            End Function, False)
        ' text columns compare as under Arabic_CI_AS: without case, trailing spaces ignored
        Conn.CreateCollation("NOCASE", Function(x, y) String.Compare(x.TrimEnd(" "c), y.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase))
        fn("tadd", Function(a) Conv.Add(a(0), a(1)))
        fn("tcmp", Function(a) Conv.Cmp(a(0), a(1)))
        fn("tbit", Function(a) Conv.BitArg(a(0)))
        fn("ttext", Function(a) If(TypeOf a(0) Is Long OrElse TypeOf a(0) Is Double, Conv.ToStr(a(0)), If(a(0), DBNull.Value)))
        fn("tlen", Function(a) Conv.Len(a(0)))
        fn("tsubstr", Function(a) Conv.SubStr(a(0), a(1), a(2)))
        fn("tleft", Function(a) Conv.LeftRight(a(0), a(1), False))
        fn("tright", Function(a) Conv.LeftRight(a(0), a(1), True))
        fn("tcharindex", Function(a) Conv.CharIndex(a(0), a(1), a(2)))
        fn("tconvert", Function(a) Conv.ConvertTo(CStr(a(0)), a(1), If(a.Length > 2 AndAlso Not Conv.IsNull(a(2)), CInt(Conv.ToLong(a(2))), -1)))
        fn("tdatepart", Function(a) Conv.DatePart(CStr(a(0)), a(1)))
        fn("tdateadd", Function(a) Conv.DateAdd(CStr(a(0)), a(1), a(2)))
        fn("tdatediff", Function(a) Conv.DateDiff(CStr(a(0)), a(1), a(2)))
        fn("tisnumeric", Function(a) Conv.IsNumeric(a(0)))
        fn("tstr", Function(a) Conv.Str(a(0), a(1), a(2)))
        ' REPLICATE with a negative count gives an empty string in this stub, whereas SQL Server
        ' returns NULL for a negative count.
        fn("treplicate", Function(a) If(Conv.IsNull(a(0)) OrElse Conv.IsNull(a(1)), DBNull.Value, String.Concat(Enumerable.Repeat(Conv.ToStr(a(0)), CInt(Math.Max(0, Conv.ToLong(a(1))))))))
        fn("tceiling", Function(a) If(Conv.IsNull(a(0)), DBNull.Value, CObj(If(TypeOf a(0) Is Long, a(0), Math.Ceiling(Conv.ToDbl(a(0)))))))
        fn("tfloor", Function(a) If(Conv.IsNull(a(0)), DBNull.Value, CObj(If(TypeOf a(0) Is Long, a(0), Math.Floor(Conv.ToDbl(a(0)))))))
        fn("tobjectid", Function(a) ObjectId(Conv.ToStr(a(0))))
        fn("tudf", Function(a) CallFunction(CStr(a(0)), a.Skip(1).ToArray()))
    End Sub

    ' ---------- catalog ----------
    Function IsBitColumn(name As String) As Boolean
        If name Is Nothing Then Return False
        If BitCols Is Nothing Then
            BitCols = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each r In Rows("SELECT p.name FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type='table' AND lower(p.type) LIKE 'bit%'")
                BitCols.Add(CStr(r(0)))
            Next
        End If
        Return BitCols.Contains(name)
    End Function

    Function IsUserFunction(name As String) As Boolean
        If UserFuncs Is Nothing Then
            UserFuncs = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each r In Rows("SELECT name FROM __procs WHERE kind='F'") : UserFuncs.Add(CStr(r(0))) : Next
        End If
        Return UserFuncs.Contains(name)
    End Function

    Class ColInfo
        Public Name As String, Type As String, Generated As Boolean
    End Class

    Private ReadOnly ColCache As New Dictionary(Of String, List(Of ColInfo))(StringComparer.OrdinalIgnoreCase)
    Function TableCols(t As String) As List(Of ColInfo)
        Dim l As List(Of ColInfo) = Nothing
        If ColCache.TryGetValue(t, l) Then Return l
        l = New List(Of ColInfo)
        For Each r In Rows("PRAGMA table_xinfo(" & Tr.Q(t) & ")")
            l.Add(New ColInfo With {.Name = CStr(r(1)), .Type = Conv.ToStr(r(2)).ToLowerInvariant(), .Generated = Conv.ToLong(r(6)) <> 0})
        Next
        If l.Count > 0 Then ColCache(t) = l
        Return l
    End Function

    Private ViewTypes As Dictionary(Of String, String)
    Function ViewType(view As String, col As String) As String
        If ViewTypes Is Nothing Then
            ViewTypes = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Try
                For Each r In Rows("SELECT view, col, type FROM __viewtypes") : ViewTypes(r(0) & "." & r(1)) = CStr(r(2)) : Next
            Catch ex As SqliteException
            End Try
        End If
        Dim t As String = Nothing
        Return If(ViewTypes.TryGetValue(view & "." & col, t), t, Nothing)
    End Function

    ' declared type of a table's or view's column (Nothing if unknown)
    Function ColumnType(table As String, col As String) As String
        Dim c = TableCols(table).FirstOrDefault(Function(x) x.Name.Equals(col, StringComparison.OrdinalIgnoreCase))
        If c Is Nothing Then Return Nothing
        If c.Type <> "" Then Return c.Type.Replace(" identity", "")
        Return ViewType(table, col)
    End Function

    Function ObjectId(name As String) As Object
        name = name.Replace("[", "").Replace("]", "")
        If name.Contains("."c) Then name = name.Substring(name.LastIndexOf("."c) + 1)
        Dim q = If(name.StartsWith("#"), "SELECT rowid FROM sqlite_temp_master WHERE name=@n COLLATE NOCASE",
            "SELECT rowid FROM sqlite_master WHERE name=@n COLLATE NOCASE AND type IN ('table','view') UNION ALL SELECT rowid + 100000 FROM __procs WHERE name=@n")
        Using c = Conn.CreateCommand()
            c.CommandText = q : c.Parameters.AddWithValue("@n", name)
            Dim v = c.ExecuteScalar()
            Return If(v, DBNull.Value)
        End Using
    End Function

    Sub FillSysDatabases()
        NonQuery("CREATE TEMP TABLE IF NOT EXISTS __sysdatabases(name TEXT COLLATE NOCASE, dbid INTEGER, filename TEXT, database_id INTEGER)")
        NonQuery("DELETE FROM temp.__sysdatabases")
        Dim i = 1
        For Each f In Directory.GetFiles(DataDir, "*.db")
            Using c = Conn.CreateCommand()
                c.CommandText = "INSERT INTO temp.__sysdatabases VALUES(@n,@i,@f,@i)"
                c.Parameters.AddWithValue("@n", DbName(f)) : c.Parameters.AddWithValue("@i", i) : c.Parameters.AddWithValue("@f", f)
                c.ExecuteNonQuery()
            End Using
            i += 1
        Next
    End Sub

    Sub FillSysObjects()
        NonQuery("CREATE TEMP VIEW IF NOT EXISTS __sysobjects AS SELECT name, rowid AS id, rowid AS object_id, CASE type WHEN 'table' THEN 'U' ELSE 'V' END AS type, CASE type WHEN 'table' THEN 'U' ELSE 'V' END AS xtype FROM main.sqlite_master WHERE type IN ('table','view') UNION ALL SELECT name, rowid + 100000, rowid + 100000, CASE kind WHEN 'P' THEN 'P' ELSE 'FN' END, CASE kind WHEN 'P' THEN 'P' ELSE 'FN' END FROM main.__procs")
        NonQuery("CREATE TEMP VIEW IF NOT EXISTS __is_tables AS SELECT 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, CASE type WHEN 'table' THEN 'BASE TABLE' ELSE 'VIEW' END AS TABLE_TYPE FROM main.sqlite_master WHERE type IN ('table','view')")
        NonQuery("CREATE TEMP VIEW IF NOT EXISTS __is_routines AS SELECT 'dbo' AS ROUTINE_SCHEMA, name AS ROUTINE_NAME, CASE kind WHEN 'P' THEN 'PROCEDURE' ELSE 'FUNCTION' END AS ROUTINE_TYPE FROM main.__procs")
    End Sub

    ' ---------- plain SQLite helpers ----------
    Function NonQuery(sql As String) As Integer
        Using c = Conn.CreateCommand()
            c.CommandText = sql
            Return c.ExecuteNonQuery()
        End Using
    End Function

    Function Rows(sql As String) As List(Of Object())
        Dim l As New List(Of Object())
        Using c = Conn.CreateCommand()
            c.CommandText = sql
            Using r = c.ExecuteReader()
                While r.Read()
                    Dim v(r.FieldCount - 1) As Object : r.GetValues(v) : l.Add(v)
                End While
            End Using
        End Using
        Return l
    End Function

    Function Cmd(sql As String, tr As Tr, sc As Scope) As SqliteCommand
        Dim c = Conn.CreateCommand()
        c.CommandText = sql
        If Trace Then Console.Error.WriteLine("SQL: " & sql)
        For Each n In tr.Vars
            Dim v As Object
            Select Case n.ToLowerInvariant()
                Case "@__rowcount" : v = RowCount
                Case "@__ident" : v = Ident
                Case "@__trancount" : v = CLng(TranCount)
                Case Else : v = sc.GetValue(n)
            End Select
            If sql.IndexOf(n, StringComparison.OrdinalIgnoreCase) >= 0 Then c.Parameters.AddWithValue(n, If(v, DBNull.Value))
        Next
        Return c
    End Function

    ' runs an SQLite action; SQLite errors and errors of the registered functions come out as SQL Server errors
    Function Guard(Of T)(f As Func(Of T)) As T
        FuncErr = Nothing
        Try
            Return f()
        Catch ex As SqliteException
            If TypeOf FuncErr Is SqlErr Then Throw FuncErr
            If FuncErr IsNot Nothing Then Throw New SqlErr(FuncErr.Message)
            Throw ToErr(ex)
        End Try
    End Function

    ' SQLite's message as the SQL Server error the client expects
    Shared Function ToErr(ex As SqliteException) As SqlErr
        Dim m = ex.Message
        Dim i = m.IndexOf("'"c)
        If m.StartsWith("SQLite Error") AndAlso i > 0 Then m = m.Substring(i + 1).TrimEnd("."c).TrimEnd("'"c)
        If m.StartsWith("no such table: ") Then Return New SqlErr("Invalid object name '" & m.Substring(15).Replace("main.", "") & "'.", 208)
        If m.StartsWith("no such column: ") Then Return New SqlErr("Invalid column name '" & m.Substring(16) & "'.", 207)
        ' Every UNIQUE failure is reported as a PRIMARY KEY violation, and the message names the
        ' columns. SQL Server says UNIQUE KEY for unique constraints, and its message names the
        ' constraint, the object and the duplicate key value.
        If m.StartsWith("UNIQUE constraint failed") Then Return New SqlErr("Violation of PRIMARY KEY constraint. Cannot insert duplicate key (" & m.Substring(26) & ").", 2627, 14)
        If m.StartsWith("NOT NULL constraint failed") Then Return New SqlErr("Cannot insert the value NULL into column '" & m.Substring(28) & "'; column does not allow nulls. INSERT fails.", 515)
        Return New SqlErr(m)
    End Function

    ' ---------- parsing ----------
    Shared Function Parse(sql As String) As TSqlScript
        Dim frag As TSqlFragment = Nothing
        If Parsed.TryGetValue(sql, frag) Then Return DirectCast(frag, TSqlScript)
        Dim p As New TSql160Parser(True)
        Dim errs As IList(Of ParseError) = Nothing
        frag = p.Parse(New StringReader(sql), errs)
        If errs.Count > 0 Then Throw New SqlErr(errs(0).Message & " (line " & errs(0).Line & ")", 102, 15)
        If Parsed.Count > 5000 Then Parsed.Clear()
        Parsed(sql) = frag
        Return DirectCast(frag, TSqlScript)
    End Function

    ' ---------- requests ----------
    Sub RunBatch(sql As String, sc As Scope)
        For Each b In Parse(sql).Batches
            ExecList(b.Statements, sc)
        Next
    End Sub

    Sub ExecList(l As IEnumerable(Of TSqlStatement), sc As Scope)
        For Each s In l : Exec(s, sc) : Next
    End Sub

    Sub Done(count As Long, curCmd As Integer, Optional hasCount As Boolean = True)
        Out.Done(If(InRpc OrElse Depth > 0, &HFF, &HFD), 1 Or If(hasCount AndAlso Not NoCount, &H10, 0), curCmd, count)
    End Sub

    Sub Exec(s As TSqlStatement, sc As Scope)
        Select Case True
            Case TypeOf s Is SelectStatement : ExecSelect(DirectCast(s, SelectStatement), sc)
            Case TypeOf s Is InsertStatement, TypeOf s Is UpdateStatement, TypeOf s Is DeleteStatement : ExecDml(s, sc)
            Case TypeOf s Is DeclareVariableStatement
                For Each d In DirectCast(s, DeclareVariableStatement).Declarations
                    Dim t = Tr.TypeText(d.DataType)
                    sc.Vars(d.VariableName.Value) = New Var With {.Type = t, .Value = If(d.Value Is Nothing, DBNull.Value, ConvertVar(t, Eval(d.Value, sc)))}
                Next
            Case TypeOf s Is DeclareTableVariableStatement
                Dim d = DirectCast(s, DeclareTableVariableStatement).Body
                CreateTable(d.VariableName.Value, d.Definition, True)
                sc.Vars(d.VariableName.Value) = New Var With {.Type = "table", .Value = DBNull.Value}
            Case TypeOf s Is SetVariableStatement
                Dim sv = DirectCast(s, SetVariableStatement)
                Dim name = sv.Variable.Name, v = Eval(sv.Expression, sc)
                Dim slot As Var = Nothing
                If Not sc.Vars.TryGetValue(name, slot) Then sc.GetValue(name)
                ' Only += and -= combine with the variable's current value. Any other compound
                ' assignment, such as *= or /=, stores the right-hand value as it is, whereas SQL
                ' Server applies the operator.
                If sv.AssignmentKind = AssignmentKind.AddEquals Then v = Conv.Add(slot.Value, v)
                If sv.AssignmentKind = AssignmentKind.SubtractEquals Then v = Conv.ToDbl(slot.Value) - Conv.ToDbl(v)
                slot.Value = ConvertVar(slot.Type, v)
            Case TypeOf s Is IfStatement
                Dim i = DirectCast(s, IfStatement)
                If Cond(i.Predicate, sc) Then
                    Exec(i.ThenStatement, sc)
                ElseIf i.ElseStatement IsNot Nothing Then
                    Exec(i.ElseStatement, sc)
                End If
            Case TypeOf s Is WhileStatement
                Dim w = DirectCast(s, WhileStatement), n = 0
                While Cond(w.Predicate, sc)
                    n += 1
                    ' SQL Server runs a WHILE loop for as long as its condition holds, but this
                    ' stub raises an error after one million iterations.
                    If n > 1000000 Then Throw New SqlErr("WHILE loop did not end.")
                    Try
                        Exec(w.Statement, sc)
                    Catch ex As LoopEx
                        If ex.IsBreak Then Exit While
                    End Try
                End While
            Case TypeOf s Is BreakStatement : Throw New LoopEx With {.IsBreak = True}
            Case TypeOf s Is ContinueStatement : Throw New LoopEx
            Case TypeOf s Is BeginEndBlockStatement : ExecList(DirectCast(s, BeginEndBlockStatement).StatementList.Statements, sc)
            Case TypeOf s Is ReturnStatement
                Dim r = DirectCast(s, ReturnStatement)
                Throw New ReturnEx With {.Value = If(r.Expression Is Nothing, DBNull.Value, Eval(r.Expression, sc))}
            Case TypeOf s Is ExecuteStatement : ExecProcStatement(DirectCast(s, ExecuteStatement), sc)
            Case TypeOf s Is CreateTableStatement
                Dim c = DirectCast(s, CreateTableStatement)
                CreateTable(Tr.ObjName(c.SchemaObjectName), c.Definition, False)
            Case TypeOf s Is CreateViewStatement, TypeOf s Is AlterViewStatement
                Dim v = DirectCast(s, ViewStatementBody)
                Dim name = Tr.ObjName(v.SchemaObjectName), t As New Tr(Me)
                If TypeOf s Is AlterViewStatement Then NonQuery("DROP VIEW IF EXISTS " & Tr.Q(name))
                Dim cols = If(v.Columns.Count > 0, "(" & String.Join(",", v.Columns.Select(Function(c) Tr.Q(c.Value))) & ")", "")
                Guard(Function() NonQuery("CREATE VIEW " & Tr.Q(name) & cols & " AS " & t.Run(v.SelectStatement)))
                ' keep the types of the view's computed columns (SQLite declares none for them)
                Dim qe = v.SelectStatement.QueryExpression
                Do While TypeOf qe Is BinaryQueryExpression : qe = DirectCast(qe, BinaryQueryExpression).FirstQueryExpression : Loop
                Dim qs = TryCast(qe, QuerySpecification)
                If qs IsNot Nothing Then
                    NonQuery("DELETE FROM __viewtypes WHERE view=" & Tr.Lit(name))
                    Dim types = t.SelectTypes(qs), vcols = TableCols(name)
                    For i = 0 To Math.Min(types.Count, vcols.Count) - 1
                        If types(i) IsNot Nothing AndAlso vcols(i).Type = "" Then NonQuery("INSERT INTO __viewtypes VALUES(" & Tr.Lit(name) & "," & Tr.Lit(vcols(i).Name) & "," & Tr.Lit(types(i)) & ")")
                    Next
                End If
                ViewTypes = Nothing
            Case TypeOf s Is ProcedureStatementBody, TypeOf s Is FunctionStatementBody
                StoreProc(s)
            Case TypeOf s Is DropObjectsStatement
                Dim d = DirectCast(s, DropObjectsStatement)
                For Each o In d.Objects
                    Dim name = Tr.ObjName(o)
                    If TypeOf s Is DropProcedureStatement OrElse TypeOf s Is DropFunctionStatement Then
                        Using c = Conn.CreateCommand()
                            c.CommandText = "DELETE FROM __procs WHERE name=@n" : c.Parameters.AddWithValue("@n", name)
                            ' The message speaks of a procedure even when DROP FUNCTION fails,
                            ' where SQL Server's message says function.
                            If c.ExecuteNonQuery() = 0 AndAlso Not d.IsIfExists Then Throw New SqlErr($"Cannot drop the procedure '{name}', because it does not exist or you do not have permission.", 3701, 11)
                        End Using
                        UserFuncs = Nothing
                    Else
                        Dim kind = If(TypeOf s Is DropViewStatement, "VIEW", If(TypeOf s Is DropIndexStatement, "INDEX", "TABLE"))
                        Guard(Function() NonQuery("DROP " & kind & If(d.IsIfExists, " IF EXISTS ", " ") & If(name.StartsWith("#"), "temp.", "") & Tr.Q(name)))
                        BitCols = Nothing
                    End If
                Next
            Case TypeOf s Is AlterTableAddTableElementStatement
                Dim a = DirectCast(s, AlterTableAddTableElementStatement)
                Dim t As New Tr(Me)
                For Each cd In a.Definition.ColumnDefinitions
                    t.Prepare(cd)
                    Guard(Function() NonQuery("ALTER TABLE " & Tr.Q(Tr.ObjName(a.SchemaObjectName)) & " ADD COLUMN " & ColumnDef(cd, t, Nothing)))
                Next
                BitCols = Nothing
            Case TypeOf s Is TruncateTableStatement
                NonQuery("DELETE FROM " & Tr.Q(Tr.ObjName(DirectCast(s, TruncateTableStatement).TableName)))
            Case TypeOf s Is PredicateSetStatement
                Dim p = DirectCast(s, PredicateSetStatement)
                If p.Options.HasFlag(SetOptions.NoCount) Then NoCount = p.IsOn
                If p.Options.HasFlag(SetOptions.FmtOnly) Then FmtOnly = p.IsOn
                If p.Options.HasFlag(SetOptions.NoBrowsetable) Then Browse = p.IsOn
            Case TypeOf s Is CreateDatabaseStatement
                Dim name = DirectCast(s, CreateDatabaseStatement).DatabaseName.Value
                SyncLock DbLock
                    If DbFile(name) IsNot Nothing Then Throw New SqlErr($"Database '{name}' already exists. Choose a different database name.", 1801)
                    Dim g = Gens.AddOrUpdate(name, 1, Function(k, n) n + 1)
                    CreateFile(Path.Combine(DataDir, name & If(g > 1, "~" & g, "") & ".db"))
                End SyncLock
            Case TypeOf s Is DropDatabaseStatement
                For Each n In DirectCast(s, DropDatabaseStatement).Databases
                    Dim name = n.Value
                    SyncLock DbLock
                        Dim f = DbFile(name)
                        If f Is Nothing Then
                            If Not DirectCast(s, DropDatabaseStatement).IsIfExists Then Throw New SqlErr($"Cannot drop the database '{name}', because it does not exist or you do not have permission.", 3701)
                            Continue For
                        End If
                        If String.Equals(Db, name, StringComparison.OrdinalIgnoreCase) Then Throw New SqlErr($"Cannot drop database ""{name}"" because it is currently in use.", 3702)
                        For Each x In {f, f & "-wal", f & "-shm"} : If File.Exists(x) Then File.Delete(x)
                        Next
                        Gens.AddOrUpdate(name, 1, Function(k, g) g + 1)
                    End SyncLock
                Next
            Case TypeOf s Is UseStatement
                Dim old = Db
                Open(DirectCast(s, UseStatement).DatabaseName.Value)
                Out.Env(1, Db, old)
            Case TypeOf s Is BackupDatabaseStatement
                Dim b = DirectCast(s, BackupDatabaseStatement)
                Dim name = If(b.DatabaseName.Identifier IsNot Nothing, b.DatabaseName.Identifier.Value, Conv.ToStr(Eval(b.DatabaseName.ValueExpression, sc)))
                ' SQL Server on Windows reads "\" in the path as a folder separator, as the program writes it.
                Dim dest = Conv.ToStr(Eval(b.Devices(0).PhysicalDevice, sc)).Replace("\"c, "/"c)
                Dim f = DbFile(name)
                If f Is Nothing Then Throw New SqlErr($"Database '{name}' does not exist.", 911)
                If Path.GetDirectoryName(Path.GetFullPath(dest)) <> "" Then Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(dest)))
                Using src As New SqliteConnection("Data Source=" & f & ";Pooling=False"), dst As New SqliteConnection("Data Source=" & dest & ";Pooling=False")
                    src.Open() : dst.Open() : src.BackupDatabase(dst)
                End Using
                SqliteConnection.ClearAllPools()
                ' The success message leaves out the page count and timing that SQL Server's
                ' message 3014 reports.
                Out.Err(3014, $"BACKUP DATABASE successfully processed.", 0, True)
            Case TypeOf s Is RestoreStatement
                ' the backup file copied back as a new generation of the database (as DROP then CREATE), so other sessions reopen it
                Dim r = DirectCast(s, RestoreStatement)
                Dim name = If(r.DatabaseName.Identifier IsNot Nothing, r.DatabaseName.Identifier.Value, Conv.ToStr(Eval(r.DatabaseName.ValueExpression, sc)))
                Dim src = Conv.ToStr(Eval(r.Devices(0).PhysicalDevice, sc)).Replace("\"c, "/"c)
                If Not File.Exists(src) Then Throw New SqlErr($"Cannot open backup device '{src}'. Operating system error 2(The system cannot find the file specified.).", 3201)
                If String.Equals(Db, name, StringComparison.OrdinalIgnoreCase) Then Throw New SqlErr("Exclusive access could not be obtained because the database is in use.", 3101)
                SyncLock DbLock
                    Dim f = DbFile(name)
                    Dim g = Gens.AddOrUpdate(name, 1, Function(k, n) n + 1)
                    Dim tmp = Path.Combine(DataDir, name & "~" & g & ".restore")
                    Using a As New SqliteConnection("Data Source=" & src & ";Mode=ReadOnly;Pooling=False"), b As New SqliteConnection("Data Source=" & tmp & ";Pooling=False")
                        a.Open() : b.Open() : a.BackupDatabase(b)
                    End Using
                    If f IsNot Nothing Then
                        For Each x In {f, f & "-wal", f & "-shm"} : If File.Exists(x) Then File.Delete(x)
                        Next
                    End If
                    File.Move(tmp, Path.ChangeExtension(tmp, ".db"))
                End SyncLock
                SqliteConnection.ClearAllPools()
                Out.Err(3014, $"RESTORE DATABASE successfully processed.", 0, True)
            Case TypeOf s Is BeginTransactionStatement
                ' IMMEDIATE: the write lock is taken at once, so a transaction never has to upgrade a stale read snapshot
                If TranCount = 0 Then NonQuery("BEGIN IMMEDIATE") : TranId += 1 : Out.EnvBytes(8, BitConverter.GetBytes(TranId), {})
                TranCount += 1
            Case TypeOf s Is CommitTransactionStatement
                ' COMMIT with no open transaction is silently ignored here, whereas SQL Server
                ' raises error 3902. A COMMIT at a deeper nesting level only decrements the count,
                ' as in SQL Server.
                If TranCount = 1 Then NonQuery("COMMIT") : Out.EnvBytes(9, {}, BitConverter.GetBytes(TranId))
                If TranCount > 0 Then TranCount -= 1
            Case TypeOf s Is RollbackTransactionStatement
                ' ROLLBACK with no open transaction passes silently here, while SQL Server raises
                ' error 3903.
                If TranCount > 0 Then NonQuery("ROLLBACK") : Out.EnvBytes(10, {}, BitConverter.GetBytes(TranId))
                TranCount = 0
            Case TypeOf s Is RaiseErrorStatement
                Dim r = DirectCast(s, RaiseErrorStatement)
                Dim sev = CInt(Conv.ToLong(Eval(r.SecondParameter, sc)))
                Dim msg = Conv.ToStr(Eval(r.FirstParameter, sc))
                ' Severities above 16 are lowered to 16, whereas SQL Server keeps the given
                ' severity. Extra RAISERROR arguments are never substituted into the message,
                ' whereas SQL Server fills placeholders such as %d or %s from them. The state
                ' argument is not used.
                If sev > 10 Then Throw New SqlErr(msg, 50000, CByte(Math.Min(sev, 16)))
                Out.Err(50000, msg, 0, True)
            Case TypeOf s Is ThrowStatement
                Dim t = DirectCast(s, ThrowStatement)
                ' THROW with no arguments re-raises the error caught by the enclosing CATCH block
                ' in SQL Server. Here it raises a new error 50000 with the text "Error", and the
                ' state argument is ignored.
                Throw New SqlErr(If(t.Message Is Nothing, "Error", Conv.ToStr(Eval(t.Message, sc))), If(t.ErrorNumber Is Nothing, 50000, CInt(Conv.ToLong(Eval(t.ErrorNumber, sc)))))
            Case TypeOf s Is PrintStatement
                Out.Err(0, Conv.ToStr(Eval(DirectCast(s, PrintStatement).Expression, sc)), 0, True)
            ' Unlike in SQL Server, these statements change nothing. SET IDENTITY_INSERT has no
            ' say over explicit identity values, isolation-level settings have no effect, and
            ' ALTER TABLE forms other than adding columns leave the table as it was.
            Case TypeOf s Is CreateIndexStatement, TypeOf s Is SetIdentityInsertStatement, TypeOf s Is AlterTableConstraintModificationStatement,
                 TypeOf s Is SetTransactionIsolationLevelStatement, TypeOf s Is SetCommandStatement,
                 TypeOf s Is AlterDatabaseSetStatement, TypeOf s Is SetOnOffStatement, TypeOf s Is AlterTableStatement
                ' nothing to do on SQLite (indexes, constraints added later, session options)
            Case Else
                ' TRY...CATCH, cursors and every other statement kind not matched above end up
                ' here as an error, where SQL Server would run them.
                Throw New SqlErr("Statement not supported by the SQL Server stand-in: " & s.GetType().Name)
        End Select
    End Sub

    ' ---------- expressions ----------
    Function Eval(e As ScalarExpression, sc As Scope) As Object
        If TypeOf e Is IntegerLiteral Then Return CLng(DirectCast(e, IntegerLiteral).Value)
        If TypeOf e Is StringLiteral Then Return DirectCast(e, StringLiteral).Value
        If TypeOf e Is VariableReference Then Return sc.GetValue(DirectCast(e, VariableReference).Name)
        Dim t As New Tr(Me)
        Dim sql = "SELECT " & t.Run(e)
        Return Guard(Function()
                         Using c = Cmd(sql, t, sc)
                             Return c.ExecuteScalar()
                         End Using
                     End Function)
    End Function

    Function Cond(b As BooleanExpression, sc As Scope) As Boolean
        Dim t As New Tr(Me)
        Dim sql = "SELECT CASE WHEN " & t.Run(b) & " THEN 1 ELSE 0 END"
        Return Guard(Function()
                         Using c = Cmd(sql, t, sc)
                             Return CLng(c.ExecuteScalar()) = 1
                         End Using
                     End Function)
    End Function

    Shared Function ConvertVar(type As String, v As Object) As Object
        If type Is Nothing OrElse Conv.IsNull(v) Then Return If(v, DBNull.Value)
        Return Conv.ConvertTo(If(type.StartsWith("nvarchar") OrElse type.StartsWith("varchar"), If(type.Contains("("c), type, type & "(4000)"), type), v)
    End Function

    ' ---------- SELECT ----------
    Sub ExecSelect(s As SelectStatement, sc As Scope)
        Dim t As New Tr(Me)
        Dim qe = s.QueryExpression
        Do While TypeOf qe Is QueryParenthesisExpression AndAlso qe.OrderByClause Is Nothing
            qe = DirectCast(qe, QueryParenthesisExpression).QueryExpression
        Loop
        Dim sql = t.Run(qe)
        If s.Into IsNot Nothing Then
            Dim name = Tr.ObjName(s.Into)
            Dim n = Guard(Function()
                              Using c = Cmd("CREATE " & If(name.StartsWith("#"), "TEMP ", "") & "TABLE " & Tr.Q(name) & " AS " & sql, t, sc)
                                  c.ExecuteNonQuery()
                              End Using
                              Return CLng(Rows("SELECT count(*) FROM " & Tr.Q(name))(0)(0))
                          End Function)
            If name.StartsWith("#") Then TempTables.Add(name)
            RowCount = n : Done(n, &HC1) : Return
        End If
        Dim qs = TryCast(qe, QuerySpecification)
        Dim setVars = If(qs IsNot Nothing, qs.SelectElements.OfType(Of SelectSetVariable)().ToList(), New List(Of SelectSetVariable))
        Dim rowsList As New List(Of Object()), cols As New List(Of Col)
        Guard(Function()
                  Using c = Cmd(sql, t, sc), r = c.ExecuteReader()
                      For i = 0 To r.FieldCount - 1
                          Dim nm = r.GetName(i)
                          cols.Add(New Col With {.Name = If(nm.StartsWith("__noname"), "", nm), .Decl = DeclType(r, i)})
                          If cols.Last().Decl = "" AndAlso t.Hints IsNot Nothing AndAlso t.Hints.Count = r.FieldCount Then cols.Last().Decl = If(t.Hints(i), "")
                          If cols.Last().Decl = "" AndAlso t.FromTables IsNot Nothing Then cols.Last().Decl = If(t.FromTables.Select(Function(x) ViewType(x, nm)).FirstOrDefault(Function(x) x IsNot Nothing), "")
                      Next
                      If Browse Then AddKeyInfo(r, cols)
                      While r.Read()
                          Dim v(r.FieldCount - 1) As Object : r.GetValues(v) : rowsList.Add(v)
                      End While
                  End Using
                  Return 0
              End Function)
        RowCount = rowsList.Count
        If setVars.Count > 0 Then
            If rowsList.Count > 0 Then
                Dim last = rowsList.Last()
                For i = 0 To setVars.Count - 1
                    Dim slot As Var = Nothing
                    If Not sc.Vars.TryGetValue(setVars(i).Variable.Name, slot) Then sc.GetValue(setVars(i).Variable.Name)
                    slot.Value = ConvertVar(slot.Type, last(i))
                Next
            End If
            Return
        End If
        SendRows(cols, rowsList)
    End Sub

    Shared Function DeclType(r As SqliteDataReader, i As Integer) As String
        Try
            Dim d = r.GetDataTypeName(i)
            Return If(",integer,real,text,blob,".Contains("," & d.ToLowerInvariant() & ","), "", d)
        Catch
            Return ""
        End Try
    End Function

    Private Sub AddKeyInfo(r As SqliteDataReader, cols As List(Of Col))
        Dim st = r.GetSchemaTable()
        For i = 0 To cols.Count - 1
            Dim row = st.Rows(i)
            Dim bt = TryCast(row("BaseTableName"), String)
            cols(i).Ident = False
            If Not String.IsNullOrEmpty(bt) Then
                cols(i).BaseCol = TryCast(row("BaseColumnName"), String)
                cols(i).IsKey = row("IsKey") IsNot DBNull.Value AndAlso CBool(row("IsKey"))
                Dim baseCol = cols(i).BaseCol
                cols(i).Ident = TableCols(bt).Any(Function(c) c.Name.Equals(baseCol, StringComparison.OrdinalIgnoreCase) AndAlso c.Type.Contains("identity"))
                cols(i).BaseTable = bt
            End If
        Next
    End Sub

    ' column types: from the declared type where SQLite knows it, else from the values
    Sub SendRows(cols As List(Of Col), rows As List(Of Object()))
        For i = 0 To cols.Count - 1
            Dim c = cols(i), decl = If(c.Decl, "").ToLowerInvariant(), ci = i
            Dim vals = rows.Select(Function(r) r(ci)).Where(Function(v) Not Conv.IsNull(v)).ToList()
            Dim kind As K
            Select Case True
                Case decl.StartsWith("bigint") : kind = K.Big
                Case decl.StartsWith("smallint") : kind = K.Small
                Case decl.StartsWith("tinyint") : kind = K.Tiny
                Case decl.StartsWith("int") : kind = K.Int
                Case decl.StartsWith("bit") : kind = K.Bit
                Case decl.StartsWith("float") OrElse decl.StartsWith("double") : kind = K.Float
                Case decl.StartsWith("real") : kind = K.Real
                Case decl.StartsWith("money") OrElse decl.StartsWith("smallmoney") OrElse decl.StartsWith("decimal") OrElse decl.StartsWith("numeric") : kind = K.Money
                Case decl.Contains("char") OrElse decl.Contains("text") OrElse decl = "xml" OrElse decl = "sysname" OrElse decl = "uniqueidentifier" OrElse decl = "time" : kind = K.Str
                Case decl.Contains("binary") OrElse decl = "image" OrElse decl = "blob" OrElse decl = "timestamp" : kind = K.BinMax
                Case decl.StartsWith("date") OrElse decl = "smalldatetime" : kind = K.DateTime
                Case Else
                    If vals.Count = 0 Then
                        kind = K.Str
                    ElseIf vals.All(Function(v) TypeOf v Is Long) Then
                        kind = K.Int
                    ElseIf vals.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double) Then
                        kind = K.Float
                    ElseIf vals.All(Function(v) TypeOf v Is Byte()) Then
                        kind = K.BinMax
                    Else
                        kind = K.Str
                    End If
            End Select
            Dim d As Double, dt As Date
            Select Case kind
                Case K.Int, K.Small, K.Tiny
                    If vals.Any(Function(v) TypeOf v Is Long AndAlso (CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue)) Then kind = K.Big
                    If vals.Any(Function(v) Not (TypeOf v Is Long)) Then kind = If(vals.All(Function(v) Conv.TryNum(v, d)), K.Float, K.Str)
                Case K.Big, K.Float, K.Real, K.Money
                    If Not vals.All(Function(v) Conv.TryNum(v, d)) Then kind = K.Str
                Case K.Bit
                    If Not vals.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double OrElse TypeOf v Is String AndAlso ("," & "true,false,1,0,").Contains("," & CStr(v).Trim().ToLowerInvariant() & ",")) Then kind = K.Str
                Case K.DateTime
                    If Not vals.All(Function(v) TypeOf v Is String AndAlso Conv.ParseDate(CStr(v), dt)) Then kind = K.Str
            End Select
            If kind = K.Str AndAlso vals.Any(Function(v) Conv.ToStr(v).Length > 4000 OrElse TypeOf v Is Byte()) Then
                kind = If(vals.All(Function(v) TypeOf v Is Byte()), K.BinMax, K.StrMax)
            End If
            c.Kind = kind
        Next
        Out.ColMeta(cols)
        If Browse Then Out.BrowseInfo(cols)
        If Not FmtOnly Then
            For Each r In rows : Out.Row(cols, r) : Next
        End If
        Done(If(FmtOnly, 0, rows.Count), &HC1)
    End Sub

    ' ---------- INSERT / UPDATE / DELETE ----------
    Sub ExecDml(s As TSqlStatement, sc As Scope)
        If FmtOnly Then Return
        Dim t As New Tr(Me)
        t.Prepare(s)
        Dim sql As String, cur As Integer, identTable As String = Nothing
        If TypeOf s Is InsertStatement Then
            Dim ins = DirectCast(s, InsertStatement).InsertSpecification
            Dim name = TargetName(ins.Target)
            identTable = name
            Dim tcols = TableCols(name)
            If tcols.Count = 0 Then Throw New SqlErr($"Invalid object name '{name}'.", 208)
            Dim cols = If(ins.Columns.Count > 0, ins.Columns.Select(Function(c) c.MultiPartIdentifier.Identifiers.Last().Value).ToList(),
                          tcols.Where(Function(c) Not c.Generated AndAlso Not c.Type.Contains("identity")).Select(Function(c) c.Name).ToList())
            Dim types = cols.Select(Function(c) tcols.FirstOrDefault(Function(x) x.Name.Equals(c, StringComparison.OrdinalIgnoreCase))?.Type).ToList()
            sql = "INSERT INTO " & If(name.StartsWith("#"), "temp.", "") & Tr.Q(name) & " (" & String.Join(",", cols.Select(Function(c) Tr.Q(c))) & ") "
            If TypeOf ins.InsertSource Is ValuesInsertSource Then
                Dim vs = DirectCast(ins.InsertSource, ValuesInsertSource)
                If vs.IsDefaultValues Then
                    sql = "INSERT INTO " & Tr.Q(name) & " DEFAULT VALUES"
                Else
                    sql &= "VALUES " & String.Join(",", vs.RowValues.Select(Function(rv) "(" & String.Join(",", rv.ColumnValues.Select(Function(v, i) ToColumn(If(i < types.Count, types(i), Nothing), t.Gen(v)))) & ")"))
                End If
            ElseIf TypeOf ins.InsertSource Is SelectInsertSource Then
                sql &= t.Gen(DirectCast(ins.InsertSource, SelectInsertSource).Select)
            Else
                Throw New SqlErr("INSERT ... EXEC is not supported by the SQL Server stand-in.")
            End If
            cur = &HC3
        ElseIf TypeOf s Is UpdateStatement Then
            Dim u = DirectCast(s, UpdateStatement).UpdateSpecification
            Dim name = TargetName(u.Target)
            Dim tcols = TableCols(name)
            Dim sets As New List(Of String)
            For Each sc0 In u.SetClauses
                Dim a = TryCast(sc0, AssignmentSetClause)
                If a Is Nothing OrElse a.Column Is Nothing Then Throw New SqlErr("UPDATE form not supported by the SQL Server stand-in.")
                Dim cn = a.Column.MultiPartIdentifier.Identifiers.Last().Value
                Dim v = t.Gen(a.NewValue)
                ' As with variables, only += and -= use the column's current value. Any other
                ' compound operator in an UPDATE stores the right-hand value alone, unlike SQL
                ' Server.
                If a.AssignmentKind = AssignmentKind.AddEquals Then v = "tadd(" & Tr.Q(cn) & "," & v & ")"
                If a.AssignmentKind = AssignmentKind.SubtractEquals Then v = Tr.Q(cn) & "-(" & v & ")"
                v = ToColumn(tcols.FirstOrDefault(Function(x) x.Name.Equals(cn, StringComparison.OrdinalIgnoreCase))?.Type, v)
                sets.Add(Tr.Q(cn) & "=" & v)
            Next
            sql = "UPDATE " & If(name.StartsWith("#"), "temp.", "") & Tr.Q(name) & " SET " & String.Join(",", sets)
            If u.FromClause IsNot Nothing Then sql &= " " & t.Gen(u.FromClause)
            If u.WhereClause IsNot Nothing Then sql &= " " & t.Gen(u.WhereClause)
            cur = &HC5
        Else
            Dim d = DirectCast(s, DeleteStatement).DeleteSpecification
            Dim name = TargetName(d.Target)
            sql = "DELETE FROM " & If(name.StartsWith("#"), "temp.", "") & Tr.Q(name)
            If d.FromClause IsNot Nothing Then
                sql &= " WHERE rowid IN (SELECT " & Tr.Q(name) & ".rowid " & t.Gen(d.FromClause) & If(d.WhereClause IsNot Nothing, " " & t.Gen(d.WhereClause), "") & ")"
            ElseIf d.WhereClause IsNot Nothing Then
                sql &= " " & t.Gen(d.WhereClause)
            End If
            cur = &HC4
        End If
        Dim n = Guard(Function()
                          Using c = Cmd(sql, t, sc)
                              Return CLng(c.ExecuteNonQuery())
                          End Using
                      End Function)
        If identTable IsNot Nothing AndAlso n > 0 Then
            Dim ic = TableCols(identTable).FirstOrDefault(Function(c) c.Type.Contains("identity"))
            If ic IsNot Nothing Then Ident = Rows("SELECT " & Tr.Q(ic.Name) & " FROM " & Tr.Q(identTable) & " WHERE rowid=last_insert_rowid()").FirstOrDefault()?(0)
        End If
        RowCount = n
        Done(n, cur)
    End Sub

    ' SQL Server's implicit conversion of a value stored into a column: 'True'/'False' into bit, numbers into text as text,
    ' text into numbers ('' is 0)
    Shared Function ToColumn(type As String, v As String) As String
        If type Is Nothing Then Return v
        type = type.Replace(" identity", "")
        If type.StartsWith("bit") Then Return "tbit(" & v & ")"
        If type.Contains("char") OrElse type.Contains("text") Then Return "ttext(" & v & ")"
        If type.Contains("int") OrElse type.StartsWith("float") OrElse type.StartsWith("real") OrElse type.Contains("money") OrElse
           type.StartsWith("decimal") OrElse type.StartsWith("numeric") Then Return "tconvert(" & Tr.Lit(type) & "," & v & ")"
        Return v
    End Function

    Shared Function TargetName(t As TableReference) As String
        If TypeOf t Is NamedTableReference Then Return Tr.ObjName(DirectCast(t, NamedTableReference).SchemaObject)
        If TypeOf t Is VariableTableReference Then Return DirectCast(t, VariableTableReference).Variable.Name
        Throw New SqlErr("Unsupported target table.")
    End Function

    ' ---------- CREATE TABLE ----------
    Function ColumnDef(cd As ColumnDefinition, t As Tr, pk As List(Of String)) As String
        Dim typ = If(cd.DataType Is Nothing, "", Tr.TypeText(cd.DataType))
        If cd.IdentityOptions IsNot Nothing Then typ &= " identity"
        Dim s = Tr.Q(cd.ColumnIdentifier.Value) & " " & typ
        If cd.ComputedColumnExpression IsNot Nothing Then Return s & " AS (" & t.Gen(cd.ComputedColumnExpression) & ")"
        For Each con In cd.Constraints
            If TypeOf con Is NullableConstraintDefinition AndAlso Not DirectCast(con, NullableConstraintDefinition).Nullable AndAlso cd.IdentityOptions Is Nothing Then s &= " NOT NULL"
            If TypeOf con Is UniqueConstraintDefinition Then
                If DirectCast(con, UniqueConstraintDefinition).IsPrimaryKey Then pk?.Add(cd.ColumnIdentifier.Value) Else s &= " UNIQUE"
            End If
        Next
        If cd.DefaultConstraint IsNot Nothing Then s &= " DEFAULT (" & t.Gen(cd.DefaultConstraint.Expression) & ")"
        ' Every character column gets the case-insensitive NOCASE collation. A COLLATE clause in
        ' the column definition is not read, whereas SQL Server applies it.
        If typ.Contains("char") OrElse typ.Contains("text") OrElse typ = "sysname" Then s &= " COLLATE NOCASE"
        Return s
    End Function

    Sub CreateTable(name As String, def As TableDefinition, isVar As Boolean)
        Dim temp = isVar OrElse name.StartsWith("#")
        If isVar Then NonQuery("DROP TABLE IF EXISTS temp." & Tr.Q(name))
        Dim t As New Tr(Me)
        t.Prepare(def)
        Dim pk As New List(Of String), parts As New List(Of String)
        For Each cd In def.ColumnDefinitions : parts.Add(ColumnDef(cd, t, pk)) : Next
        For Each con In def.TableConstraints
            Dim u = TryCast(con, UniqueConstraintDefinition)
            If u Is Nothing Then Continue For
            Dim cols = u.Columns.Select(Function(c) c.Column.MultiPartIdentifier.Identifiers.Last().Value).ToList()
            If u.IsPrimaryKey Then pk.AddRange(cols) Else parts.Add("UNIQUE (" & String.Join(",", cols.Select(Function(c) Tr.Q(c))) & ")")
        Next
        If pk.Count > 0 Then parts.Add("PRIMARY KEY (" & String.Join(",", pk.Select(Function(c) Tr.Q(c))) & ")")
        Dim q = Tr.Q(name)
        Guard(Function() NonQuery("CREATE " & If(temp, "TEMP ", "") & "TABLE " & q & " (" & String.Join(", ", parts) & ")"))
        Dim ident = def.ColumnDefinitions.FirstOrDefault(Function(c) c.IdentityOptions IsNot Nothing)
        If ident IsNot Nothing Then
            Dim ic = Tr.Q(ident.ColumnIdentifier.Value)
            Dim seed = If(ident.IdentityOptions.IdentitySeed IsNot Nothing, Conv.ToLong(Eval(ident.IdentityOptions.IdentitySeed, New Scope)), 1)
            ' The trigger fills an identity value from max(column)+1 over the current rows, or
            ' from the seed when the table is empty. The increment is therefore ignored, and a
            ' deleted highest value is handed out again, unlike SQL Server, which keeps its own
            ' counter. An explicit value is always accepted, as if IDENTITY_INSERT were ON.
            NonQuery("CREATE " & If(temp, "TEMP ", "") & "TRIGGER " & Tr.Q("__ident_" & name) & " AFTER INSERT ON " & q & " FOR EACH ROW WHEN NEW." & ic &
                     " IS NULL BEGIN UPDATE " & q & " SET " & ic & "=(SELECT ifnull(max(" & ic & ")+1," & seed & ") FROM " & q & ") WHERE rowid=NEW.rowid; END")
        End If
        If temp AndAlso Not isVar Then TempTables.Add(name)
        ' Table variables outlive their batch here. They stay as temp tables until Reset, Open,
        ' the end of the procedure that declared them, or a later DECLARE of the same name. In SQL
        ' Server a table variable ends with its batch.
        If isVar Then TempTables.Add(name)
        BitCols = Nothing
    End Sub

    ' ---------- procedures and functions ----------
    Sub StoreProc(s As TSqlStatement)
        Dim name As String, kind As String, isAlter = False
        If TypeOf s Is ProcedureStatementBody Then
            name = Tr.ObjName(DirectCast(s, ProcedureStatementBody).ProcedureReference.Name) : kind = "P"
            isAlter = TypeOf s Is AlterProcedureStatement OrElse TypeOf s Is CreateOrAlterProcedureStatement
        Else
            name = Tr.ObjName(DirectCast(s, FunctionStatementBody).Name) : kind = "F"
            isAlter = TypeOf s Is AlterFunctionStatement OrElse TypeOf s Is CreateOrAlterFunctionStatement
        End If
        Dim sb As New Text.StringBuilder
        For i = s.FirstTokenIndex To s.LastTokenIndex : sb.Append(s.ScriptTokenStream(i).Text) : Next
        Using c = Conn.CreateCommand()
            c.CommandText = If(isAlter, "INSERT OR REPLACE", "INSERT") & " INTO __procs(name, kind, body) VALUES(@n,@k,@b)"
            c.Parameters.AddWithValue("@n", name) : c.Parameters.AddWithValue("@k", kind) : c.Parameters.AddWithValue("@b", sb.ToString())
            Try
                c.ExecuteNonQuery()
            Catch ex As SqliteException
                Throw New SqlErr($"There is already an object named '{name}' in the database.", 2714)
            End Try
        End Using
        UserFuncs = Nothing
    End Sub

    Function LoadProc(name As String) As TSqlStatement
        name = name.Replace("[", "").Replace("]", "")
        If name.Contains("."c) Then name = name.Substring(name.LastIndexOf("."c) + 1)
        Dim body As String = Nothing
        Using c = Conn.CreateCommand()
            c.CommandText = "SELECT body FROM __procs WHERE name=@n" : c.Parameters.AddWithValue("@n", name.Trim())
            body = TryCast(c.ExecuteScalar(), String)
        End Using
        If body Is Nothing Then Throw New SqlErr($"Could not find stored procedure '{name}'.", 2812)
        Return Parse(body).Batches(0).Statements(0)
    End Function

    Class Arg
        Public Name As String, Value As Object, IsOutput As Boolean, Col As Col
    End Class

    ' runs a procedure: named or positional arguments; OUTPUT arguments get their values back in args
    Function CallProc(name As String, args As List(Of Arg)) As Object
        Dim p = TryCast(LoadProc(name), ProcedureStatementBody)
        If p Is Nothing Then Throw New SqlErr($"'{name}' is not a procedure.", 2812)
        Dim sc As New Scope
        For i = 0 To p.Parameters.Count - 1
            Dim pp = p.Parameters(i), pn = pp.VariableName.Value, typ = Tr.TypeText(pp.DataType)
            Dim a = args.FirstOrDefault(Function(x) x.Name IsNot Nothing AndAlso x.Name.Trim().Equals(pn, StringComparison.OrdinalIgnoreCase))
            If a Is Nothing AndAlso i < args.Count AndAlso args(i).Name Is Nothing Then a = args(i)
            Dim v As Object
            If a IsNot Nothing AndAlso Not (a.IsOutput AndAlso a.Value Is Nothing AndAlso pp.Value IsNot Nothing) Then
                v = a.Value
            ElseIf pp.Value IsNot Nothing Then
                v = Eval(pp.Value, New Scope)
            ElseIf pp.Modifier = ParameterModifier.Output Then
                v = DBNull.Value
            Else
                Throw New SqlErr($"Procedure or function '{name}' expects parameter '{pn}', which was not supplied.", 201)
            End If
            sc.Vars(pn) = New Var With {.Type = typ, .Value = ConvertVar(typ, v)}
        Next
        For Each a In args
            ' Only named arguments are checked here. Extra positional arguments are dropped
            ' without error, whereas SQL Server raises error 8144 for them.
            If a.Name IsNot Nothing AndAlso Not sc.Vars.ContainsKey(a.Name.Trim()) Then
                Throw New SqlErr($"Procedure or function {name} has too many arguments specified.", 8144)
            End If
        Next
        Dim ret As Object = 0L
        Dim saveNoCount = NoCount, nTemp = TempTables.Count
        Depth += 1
        Try
            ExecList(p.StatementList.Statements, sc)
        Catch r As ReturnEx
            ret = If(Conv.IsNull(r.Value), 0L, r.Value)
        Finally
            Depth -= 1 : NoCount = saveNoCount
            For Each tt In TempTables.Skip(nTemp).ToList()
                Try : NonQuery("DROP TABLE IF EXISTS temp." & Tr.Q(tt)) : Catch : End Try
                TempTables.Remove(tt)
            Next
        End Try
        For Each a In args
            If a.IsOutput Then
                Dim key = If(a.Name IsNot Nothing, a.Name.Trim(), p.Parameters(args.IndexOf(a)).VariableName.Value)
                Dim v As Var = Nothing
                If sc.Vars.TryGetValue(key, v) Then a.Value = v.Value
            End If
        Next
        Return ret
    End Function

    Function CallFunction(name As String, vals As Object()) As Object
        Dim f = TryCast(LoadProc(name), FunctionStatementBody)
        If f Is Nothing Then Throw New SqlErr($"'{name}' is not a recognized function name.", 195)
        Dim sc As New Scope
        For i = 0 To f.Parameters.Count - 1
            Dim pp = f.Parameters(i), typ = Tr.TypeText(pp.DataType)
            Dim v = If(i < vals.Length, vals(i), If(pp.Value IsNot Nothing, Eval(pp.Value, New Scope), DBNull.Value))
            sc.Vars(pp.VariableName.Value) = New Var With {.Type = typ, .Value = ConvertVar(typ, v)}
        Next
        Dim rt = TryCast(f.ReturnType, ScalarFunctionReturnType)
        ' Inline and multi-statement table-valued functions are refused here, while SQL Server
        ' runs them.
        If rt Is Nothing Then Throw New SqlErr("Only scalar functions are supported by the SQL Server stand-in.")
        Dim saveOut = Out
        Out = New TokenWriter
        Depth += 1
        Try
            ExecList(f.StatementList.Statements, sc)
        Catch r As ReturnEx
            Return If(ConvertVar(Tr.TypeText(rt.DataType), r.Value), DBNull.Value)
        Finally
            Depth -= 1 : Out = saveOut
        End Try
        Return DBNull.Value
    End Function

    Sub ExecProcStatement(s As ExecuteStatement, sc As Scope)
        Dim pr = TryCast(s.ExecuteSpecification.ExecutableEntity, ExecutableProcedureReference)
        If pr Is Nothing Then
            ' EXEC('sql text')
            Dim st = TryCast(s.ExecuteSpecification.ExecutableEntity, ExecutableStringList)
            If st Is Nothing Then Throw New SqlErr("EXEC form not supported by the SQL Server stand-in.")
            RunBatch(String.Concat(st.Strings.Select(Function(x) Conv.ToStr(Eval(x, sc)))), New Scope)
            Return
        End If
        Dim name = Tr.ObjName(pr.ProcedureReference.ProcedureReference.Name)
        Dim args As New List(Of Arg)
        For Each p In pr.Parameters
            Dim a As New Arg With {.Name = p.Variable?.Name, .IsOutput = p.IsOutput}
            a.Value = If(TypeOf p.ParameterValue Is DefaultLiteral, Nothing, Eval(p.ParameterValue, sc))
            args.Add(a)
        Next
        Dim ret = CallProc(name, args)
        For i = 0 To args.Count - 1
            Dim p = pr.Parameters(i)
            If p.IsOutput AndAlso TypeOf p.ParameterValue Is VariableReference Then
                Dim slot As Var = Nothing
                If sc.Vars.TryGetValue(DirectCast(p.ParameterValue, VariableReference).Name, slot) Then slot.Value = ConvertVar(slot.Type, args(i).Value)
            End If
        Next
        If s.ExecuteSpecification.Variable IsNot Nothing Then
            Dim slot As Var = Nothing
            If sc.Vars.TryGetValue(s.ExecuteSpecification.Variable.Name, slot) Then slot.Value = ret
        End If
    End Sub
End Class
