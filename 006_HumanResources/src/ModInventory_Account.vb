' Holds application-wide session values and the database setup code. SetDbPath loads the server,
' database name, app type and remote credentials from the registry into module fields, and
' Sqlconstring turns them into a connection string. Script recreates the database and runs a setup
' script from the startup folder. CreateDatabase and ExecuteSqlScriptsWithOsql read DbPath and
' DBName but never load them, so SetDbPath (for example through Sqlconstring) must run before
' Script. WriteToRegistry is a standalone helper for storing values under a chosen hive.
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.IO
Imports Microsoft.SqlServer.Management.Smo
Module ModInventory_Account
    Public Const SqlConnectionString As String = "Server=(local);DataBase=;Integrated Security=SSPI"
    Public UserLoginID As String

    Public BranchID As String
    Public FinicailID As String
    Public BeginDateYearG As String
    Public EndDateYearG As String
    Friend DbPath As String = ""
    Public FinancialID As String

    Public KeySTr As String = "KeyInvHR"
    Public KeySTrSC As String = "KeyInvScHR"
    Public ApplicationDemo As String = "INVDHR"
    Public PermissionString As String = ""

    Public MyConRemote As New SqlConnection
    Friend UserIdRemote As String = ""
    Friend UserPasswordRemote As String = ""
    Friend AppTyp As String = ""
    Friend PKEY As String = ""
    Friend DBName As String = ""
    Public Password As String = ""
    Public FYear As Boolean = False
    Public FClos As String = ""
    Public Tdemo As Integer = 0
    ''' <summary>
    ''' Maps the hive enum to its root key, opens SubKeyName for writing or creates it, then stores
    ''' the value. Any exception, including a hive not listed in the Select, returns False instead
    ''' of throwing.
    ''' </summary>
    Public Function WriteToRegistry(ByVal ParentKeyHive As RegistryHive, ByVal SubKeyName As String, ByVal ValueName As String, ByVal Value As Object) As Boolean
        Dim ParentKey As RegistryKey
        Dim Result As Boolean
        Dim SubKey As RegistryKey
        Try
            Select Case ParentKeyHive
                Case RegistryHive.ClassesRoot
                    ParentKey = Registry.ClassesRoot
                Case RegistryHive.CurrentUser
                    ParentKey = Registry.CurrentUser
                Case RegistryHive.LocalMachine
                    ParentKey = Registry.LocalMachine
                Case RegistryHive.Users
                    ParentKey = Registry.Users
                Case RegistryHive.PerformanceData
                    ParentKey = Registry.PerformanceData
                Case RegistryHive.CurrentConfig
                    ParentKey = Registry.CurrentConfig
                Case RegistryHive.DynData
                    ParentKey = Registry.DynData
            End Select
            SubKey = ParentKey.OpenSubKey(SubKeyName, True)
            ' OpenSubKey returns Nothing when the key is missing, so the first write creates the
            ' whole path.
            If SubKey Is Nothing Then SubKey = ParentKey.CreateSubKey(SubKeyName)
            SubKey.SetValue(ValueName, Value)
            Result = True
        Catch ex As Exception
            Result = False
        Finally
            If SubKey IsNot Nothing Then SubKey.Close()
        End Try

        Return Result
    End Function

    Public currentLanguage As String = ""
    ''' <summary>
    ''' Reloads the registry settings on every call, so a change stored there is picked up by the
    ''' next connection string built.
    ''' </summary>
    Public Function Sqlconstring() As String
        Try
            SetDbPath()
            ' An AppTyp of 0 selects Windows authentication against DbPath. Any other value uses
            ' the stored remote user name and password, with a connect timeout of 2000 seconds.
            If AppTyp = 0 Then
                Sqlconstring = "Data Source=" & DbPath.Trim & ";Initial Catalog=" & DBName & ";Integrated Security=True"
            Else
                Dim DB As String = ""
                DB = DbPath.Trim()

                Sqlconstring = "Data Source=" & (DbPath.Trim) _
                & ";Initial Catalog=" & (DBName) _
                & ";User ID=" & (UserIdRemote) _
                & ";Password=" & (UserPasswordRemote) _
                & ";connect Timeout=2000;"
            End If

        Catch ex As Exception

        End Try
    End Function

    Private Sub CreateDatabase()
        ' Brackets the name and doubles any closing bracket, so a name like a]b becomes [a]b]] and
        ' stays a single identifier in the DROP and CREATE text.
        Dim QuotedName As String = "[" + Replace(DBName, "]", "]]") + "]"
        ' An existing database with that name is dropped before it is created, so any data in it
        ' is lost. The existence check compares against the @Name parameter, not the quoted text.
        Dim sqlText As String = _
      "IF EXISTS (SELECT * FROM master..sysdatabases WHERE Name = @Name)" + ControlChars.NewLine + _
      "DROP DATABASE " + QuotedName + ControlChars.NewLine + _
      "CREATE DATABASE " + QuotedName + ""

        Try
            ' Connects to the server in DbPath without choosing a database, because the target may
            ' not exist yet.
            Using connection As New SqlConnection("Server=" + DbPath.Trim() + ";DataBase=;Integrated Security=SSPI")
            Using cmd As New SqlCommand(sqlText, connection)
            cmd.Parameters.AddWithValue("@Name", If(DBName, ""))
            connection.Open()
            cmd.ExecuteNonQuery()
            connection.Close()
            End Using
            End Using
        Catch ex As SqlException
            MsgBox(ex.Message, , "SQL Exception Error")
        Catch ex As Exception
            MsgBox(ex.Message, , "Connection failed.")
        End Try
    End Sub

    Public Sub Script()
        Dim SqlFile As String

        Try
            ' Runs only when the script file is present, so its absence means setup has already
            ' happened.
            If File.Exists(Application.StartupPath + "\ScriptBraterixAccounting.sql") Then
                CreateDatabase()
                SqlFile = Application.StartupPath + "\ScriptBraterixAccounting.sql"
                ExecuteSqlScriptsWithOsql(DbPath, True, "", "", SqlFile)
                ' Deleting the script makes this run once. Script errors propagate from
                ' ExecuteSqlScriptsWithOsql and skip the delete, so a failed script is kept.
                Kill(Application.StartupPath + "\ScriptBraterixAccounting.sql")
            Else
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub ExecuteSqlScriptsWithOsql(ByVal SrvName As String, ByVal isWinAuth As Boolean, _
                          ByVal login As String, ByVal pwd As String, _
                          ByVal ParamArray scriptFiles() As String)
        ' Runs the full text of the first script file against database DBName on server SrvName
        ' through SMO's Database.ExecuteNonQuery. Errors are rethrown after the reader is closed,
        ' which lets Script skip deleting the file.
        Dim ssrv As New Server(SrvName)
        Dim sr As StreamReader
        Try
            Dim db As Database = ssrv.Databases("" + DBName + "")
            sr = File.OpenText(scriptFiles(0).ToString)
            Dim strScript As String = sr.ReadToEnd()
            db.ExecuteNonQuery(strScript)
            sr.Close()
        Catch ex As Exception
            If sr IsNot Nothing Then sr.Close()
            Throw
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Each setting is read from the registry under the application name. On a failure the full
    ''' exception is shown, settings read before it keep their new values, and the rest stay as they
    ''' were.
    ''' </summary>
    Friend Sub SetDbPath()
        Try
            Dim Object_S As New Classes.ClsClasses

            DbPath = Object_S.GetRegValue(Object_S.GetApplicationName(), "DataPath")
            AppTyp = Object_S.GetRegValue(Object_S.GetApplicationName(), "AppTyp")
            UserIdRemote = Object_S.GetRegValue(Object_S.GetApplicationName(), "UserName")
            UserPasswordRemote = Object_S.GetRegValue(Object_S.GetApplicationName(), "UserPassword")
            DBName = Object_S.GetRegValue(Object_S.GetApplicationName(), "NameDB")

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

End Module
