' Holds process-wide session values and SQL Server settings, and builds connections and the
' database from them. SetDbPath loads the server, authentication type, login, decrypted password
' and database name from the registry into module fields. Sqlconstring calls it on every use and
' assembles a connection string. When the setup script file is present, Script drops and recreates
' the database with CreateDatabase, runs the file against it through SMO, then deletes it.
' CreateDatabase and ExecuteSqlScriptsWithOsql read DbPath, AppTyp and DBName without loading
' them, so SetDbPath must have run first.
Imports System.Data.SqlClient
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports Classes
Imports Microsoft.Win32
Imports Newtonsoft.Json
Imports System.IO
Imports Microsoft.SqlServer.Management.Smo

Module ModInventory_Account
    Public Const SqlConnectionString As String = "Server=(local);DataBase=;Integrated Security=SSPI"
    Public KeySTr As String = "KeyInvHR"
    Public KeySTrSC As String = "KeyInvScHR"
    Public ApplicationDemo As String = "INVDHR"
    Public ApplicationDemo1 As String = "WindowSys32"
    Public UserLoginID As String
    Public Password As String = ""
    Public BranchID As String
    Public FinicailID As String
    Public BeginDateYearG As String
    Public EndDateYearG As String
    Public DateIn As String = "DateInvoice"
    Public NumberIn As String = "InvoiceNo"
    Public Active As String = "0X000000(0)"
    Public PermissionString As String = ""
    Friend DbPath As String = ""
    Public FinancialID As String
    Public FYear As Boolean = False
    Public FClos As String = ""
    Public Tdemo As Int32 = 0
    Public currentLanguage As String = ""
    Public MyConRemote As New SqlConnection
    Friend UserIdRemote As String = ""
    Friend UserPasswordRemote As String = ""
    ''' <summary>
    ''' Holds registry text that Sqlconstring and CreateDatabase compare numerically with 0, so it
    ''' must parse as a number. A value of 0 selects Windows authentication; anything else selects
    ''' the stored SQL login.
    ''' </summary>
    Friend AppTyp As String = ""
    Friend PKEY As String = ""
    Friend DBName As String = ""
    ''' <summary>
    ''' Returns True once the value is written and False on any exception, including a hive outside
    ''' the listed cases, which leaves ParentKey Nothing.
    ''' </summary>
    Public Function WriteToRegistry(ByVal ParentKeyHive As Microsoft.Win32.RegistryHive, ByVal SubKeyName As String, ByVal ValueName As String, ByVal Value As Object) As Boolean
        Try
            Dim ParentKey As Microsoft.Win32.RegistryKey
            Select Case ParentKeyHive
                Case Microsoft.Win32.RegistryHive.ClassesRoot
                    ParentKey = Registry.ClassesRoot
                Case Microsoft.Win32.RegistryHive.CurrentConfig
                    ParentKey = Registry.CurrentConfig
                Case Microsoft.Win32.RegistryHive.CurrentUser
                    ParentKey = Registry.CurrentUser
                Case Microsoft.Win32.RegistryHive.DynData
                    ParentKey = Registry.DynData
                Case Microsoft.Win32.RegistryHive.LocalMachine
                    ParentKey = Registry.LocalMachine
                Case Microsoft.Win32.RegistryHive.PerformanceData
                    ParentKey = Registry.PerformanceData
                Case Microsoft.Win32.RegistryHive.Users
                    ParentKey = Registry.Users
            End Select

            Dim regKey As Microsoft.Win32.RegistryKey
            ' Opened writable so SetValue is allowed; a missing key is created instead.
            regKey = ParentKey.OpenSubKey(SubKeyName, True)
            If regKey Is Nothing Then
                ' key doesn't exist
                regKey = ParentKey.CreateSubKey(SubKeyName)
            End If
            Try
                regKey.SetValue(ValueName, Value)
            Finally
                ' Closed even when SetValue throws; the outer Catch then returns False.
                regKey.Close()
            End Try
            Return True
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' With AppTyp "0", DbPath " SRV " and DBName "HR", this gives "Data Source=SRV;Initial
    ''' Catalog=HR;Integrated Security=True". The other branch adds User ID, Password and a
    ''' 2000-second connect timeout. Any exception returns Nothing.
    ''' </summary>
    Public Function Sqlconstring() As String
        Try
            Dim MyString As String

            SetDbPath()

            If AppTyp = 0 Then
                MyString = "Data Source=" & DbPath.Trim() & ";Initial Catalog=" & DBName _
                & ";Integrated Security=True"
            Else
                Dim DS As String = ""
                DS = DbPath.Trim()
                MyString = "Data Source=" & DbPath.Trim() & ";Initial Catalog=" & DBName _
                & ";User ID=" & UserIdRemote & ";Password=" & UserPasswordRemote & ";connect Timeout=2000;"
            End If

            Return MyString
        Catch ex As Exception
        End Try
    End Function

    Private Sub CreateDatabase()
        ' Doubles closing brackets so the name stays one identifier; for example, a]b becomes
        ' [a]]b].
        Dim QuotedName As String = "[" + Replace(DBName, "]", "]]") + "]"
        ' An existing database with the same name is dropped, with all its data, before it is
        ' created again.
        Dim sqlText As String = _
      "IF EXISTS (SELECT * FROM master..sysdatabases WHERE Name = @Name)" + ControlChars.NewLine + _
      "DROP DATABASE " + QuotedName + ControlChars.NewLine + _
      "CREATE DATABASE " + QuotedName + ""

        Try
            ' As Sqlconstring: Windows login only when AppTyp is 0, else the SQL login from the registry.
            Using connection As New SqlConnection("Server=" + DbPath.Trim() + ";DataBase=;" + If(AppTyp = 0, "Integrated Security=SSPI", "User ID=" + UserIdRemote + ";Password=" + UserPasswordRemote))
            Using cmd As New SqlCommand(sqlText, connection)
            ' Substitutes empty text when DBName is Nothing so the parameter always carries a
            ' value.
            cmd.Parameters.AddWithValue("@Name", If(DBName, ""))
            connection.Open()
            cmd.ExecuteNonQuery()
            connection.Close()
            End Using
            End Using
        Catch ex As SqlException
            ' Errors are only shown, not rethrown, so Script still goes on to run the script file.
            MsgBox(ex.Message, , "SQL Exception Error")
        Catch ex As Exception
            MsgBox(ex.Message, , "Connection failed.")
        End Try
    End Sub

    Public Sub Script()
        Dim SqlFile As String

        Try
            If File.Exists(Application.StartupPath + "\ScriptBraterixAccounting.sql") Then
                CreateDatabase()
                SqlFile = Application.StartupPath + "\ScriptBraterixAccounting.sql"
                ' Always uses Windows authentication with an empty login and password, against the
                ' server in DbPath.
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

    ''' <summary>
    ''' Reads the whole first script file and executes it as one SMO call on the database named
    ''' DBName. isWinAuth, login, pwd and any further files are not consulted.
    ''' </summary>
    Public Sub ExecuteSqlScriptsWithOsql(ByVal SrvName As String, ByVal isWinAuth As Boolean, _
                          ByVal login As String, ByVal pwd As String, _
                          ByVal ParamArray scriptFiles() As String)
        Dim ssrv As New Server(SrvName)
        Dim sr As StreamReader
        Try
            Dim db As Database = ssrv.Databases("" + DBName + "")
            sr = File.OpenText(scriptFiles(0).ToString)
            Dim strScript As String = sr.ReadToEnd()
            db.ExecuteNonQuery(strScript)
            sr.Close()
        Catch ex As Exception
            ' sr is Nothing when opening the file itself failed; the rethrow hands the error to
            ' Script's handler.
            If sr IsNot Nothing Then sr.Close()
            Throw
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Values are assigned in order, so an exception shows its full text and leaves earlier fields
    ''' updated and later ones at their previous values.
    ''' </summary>
    Friend Sub SetDbPath()
        Try
            Dim R As New ClsClasses
            Dim Ndec As New ClsEncr_Descr

            DbPath = R.GetRegValue(R.GetApplicationName(), "DataPath")
            AppTyp = R.GetRegValue(R.GetApplicationName(), "AppTyp")
            UserIdRemote = R.GetRegValue(R.GetApplicationName(), "UserName")
            UserPasswordRemote = Ndec.DecryptPassword(R.GetRegValue(R.GetApplicationName(), "UserPassword"))
            DBName = R.GetRegValue(R.GetApplicationName(), "NameDB")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

End Module
