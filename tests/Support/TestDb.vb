Imports Classes

''' <summary>
''' The test database: created once a run on the SQL Server stand-in (tests/run.sh starts it on port
''' 1433; HR_SQL_PORT names another) from
''' the program's own script, with its first rows (branch 1, administrator 1, financial year 1).
''' </summary>
Public Module TestDb
    Public Const Name As String = "HRTest"
    Public Const UserID As String = "1"
    Public Const BranchID As String = "1"
    Public Const FinancialID As String = "1"
    Public ReadOnly ConnectionString As String = "Data Source=127.0.0.1," & If(Environment.GetEnvironmentVariable("HR_SQL_PORT"), "1433") & ";Initial Catalog=" & Name & ";User ID=sa;Password=sa;connect Timeout=20"
    Private Created As Boolean

    ''' <summary>Creates the database on first use and sets every part's session values to it.</summary>
    Public Sub Use(Optional Language As String = "en-Us")
        If Not Created Then
            Using Cn As New SqlConnection(ConnectionString.Replace("Initial Catalog=" & Name, "Initial Catalog=master"))
                Cn.Open()
                If Scalar(Cn, "SELECT count(*) FROM master..sysdatabases WHERE Name=@p0", Name) > 0 Then Run(Cn, "DROP DATABASE [" & Name & "]")
                Run(Cn, "CREATE DATABASE [" & Name & "]")
            End Using
            Dim Script = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ScriptBraterixAccounting.sql"))
            Using Cn As New SqlConnection(ConnectionString)
                Cn.Open()
                For Each Batch In Text.RegularExpressions.Regex.Split(Script, "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
                    If Batch.Trim() <> "" Then Run(Cn, Batch)
                Next
            End Using
            Created = True
        End If
        ' Every part's session values, as MainMDI.SetModuleValues sets them after a login; a test
        ' sets its own part's values again where it needs others.
        Call New ClsClasses().Setvalues(ConnectionString, UserID, BranchID, FinancialID, "True", Language)
        Call New Reports.ClsReport().Setvalues(ConnectionString, UserID, BranchID, FinancialID, "False", "Main")
        Call New FilesManager.ClsFiles().Setvalues(ConnectionString, UserID, BranchID, FinancialID, "False", Language, Name, "127.0.0.1", "1", "sa", "sa")
        Call New Accounting.ClsAccounting().Setvalues(ConnectionString, UserID, BranchID, FinancialID, "False", Language)
        Call New SettingSystem.ClsSetting().Setvalues(ConnectionString, UserID, BranchID, "False", Language, Name, "", "1", "sa", "sa")
        Call New BasicData.ClsBasicData().Setvalues(ConnectionString, UserID, BranchID, "False", Language, FinancialID)
        ' No employee picked yet, as at a start: the screens open on EmployeeCodeR.
        GetType(BasicData.ClsBasicData).Assembly.GetType("BasicData.ModBaiscData").GetField("EmployeeCodeR").SetValue(Nothing, "")
    End Sub

    ''' <summary>Runs SQL on the test database and returns the first value (Nothing for none).</summary>
    Public Function Scalar(Sql As String, ParamArray Values() As Object) As Object
        Using Cn As New SqlConnection(ConnectionString)
            Cn.Open()
            Return Scalar(Cn, Sql, Values)
        End Using
    End Function

    Private Function Scalar(Cn As SqlConnection, Sql As String, ParamArray Values() As Object) As Object
        Using Cmd As New SqlCommand(Sql, Cn)
            For i = 0 To Values.Length - 1 : Cmd.Parameters.AddWithValue("@p" & i, Values(i)) : Next
            Return Cmd.ExecuteScalar()
        End Using
    End Function

    Private Sub Run(Cn As SqlConnection, Sql As String)
        Using Cmd As New SqlCommand(Sql, Cn)
            Cmd.CommandTimeout = 300
            Cmd.ExecuteNonQuery()
        End Using
    End Sub
End Module
