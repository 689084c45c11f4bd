Imports System.Reflection
Imports Classes
Imports Human_Resources

''' <summary>
''' The program's start: FrmLogin (and its first-start connection values) leading to MainMDI and its menus.
''' </summary>
Public Class HumanResourcesTests
    ''' <summary>
    ''' Supplies the application name, registry access and the message texts used in the assertions.
    ''' </summary>
    Private ReadOnly Cls As New ClsClasses
    ''' <summary>
    ''' Captured when the class is built, so CloseMain can undo the UI culture that a login's
    ''' language choice may change.
    ''' </summary>
    Private ReadOnly UICulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture

    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        ' No guard here: a missing name fails on index 0, and a wrong type fails in CType.
        Return CType(F.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>A session value of a part's module (the modules are Friend to their part).</summary>
    Private Function Session(Part As Assembly, ModuleName As String, Field As String) As Object
        ' Each part keeps its own static session fields. An unknown module name makes GetType
        ' return Nothing, which ends in a NullReferenceException.
        Return Part.GetType(ModuleName).GetField(Field, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
    End Function

    Private Sub SetHR(Field As String, Value As Object)
        GetType(MainMDI).Assembly.GetType("Human_Resources.ModInventory_Account").GetField(Field, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Value)
    End Sub

    Private ReadOnly Server As String = "127.0.0.1," & If(Environment.GetEnvironmentVariable("HR_SQL_PORT"), "1433")

    ''' <summary>The connection values the program reads from the registry (Sqlconstring / SetDbPath).</summary>
    Private Sub SetConnection(DataBase As String)
        ' The password is stored encrypted; FirstStartStoresTheSettingsAndCreatesTheDatabase
        ' checks the same pairs by reading them back.
        Dim App = Cls.GetApplicationName()
        Cls.SetCommCurrentUserVar(App, "DataPath", Server)
        Cls.SetCommCurrentUserVar(App, "NameDB", DataBase)
        Cls.SetCommCurrentUserVar(App, "AppTyp", "1")
        Cls.SetCommCurrentUserVar(App, "UserName", "sa")
        Cls.SetCommCurrentUserVar(App, "UserPassword", ClsEncr_Descr.Encrypt("sa"))
    End Sub

    Private Sub Pick(Combo As ComboBox, Value As String)
        ' The combos are bound to rows, so each item is a DataRowView and its ValueMember column
        ' is compared as text; an id of 1 matches the row whose column prints as "1". First throws
        ' if no row matches, so the test database must hold the branch, user and financial year.
        Combo.SelectedIndex = Enumerable.Range(0, Combo.Items.Count).First(Function(i) CType(Combo.Items(i), DataRowView)(Combo.ValueMember).ToString = Value)
    End Sub

    ''' <summary>Fills FrmLogin as the user does: branch, user, password, year, language; then Login.</summary>
    Private Sub Login(F As FrmLogin, Password As String)
        ' Language index 1 is the choice that later shows up as "en-Us" in the session. Pump(300)
        ' gives the login time to open MainMDI before the caller looks for it.
        F.Show() : Dialogs.Pump()
        Pick(Ctl(Of ComboBox)(F, "CmbBranch"), TestDb.BranchID)
        Pick(Ctl(Of ComboBox)(F, "CmbUser"), TestDb.UserID)
        Ctl(Of TextBox)(F, "TxtPassword").Text = Password
        Pick(Ctl(Of ComboBox)(F, "CmbYear"), TestDb.FinancialID)
        Ctl(Of ComboBox)(F, "CmbLanguage").SelectedIndex = 1
        Ctl(Of Button)(F, "BtnLogin").PerformClick()
        Dialogs.Pump(300)
    End Sub

    ''' <summary>
    ''' Depth-first search through the menus and their drop-downs, returning the first item with
    ''' that name or Nothing. Separators and other non-menu items are skipped.
    ''' </summary>
    Private Function MenuItem(Items As ToolStripItemCollection, Name As String) As ToolStripMenuItem
        For Each Item In Items.OfType(Of ToolStripMenuItem)()
            Dim Found = If(Item.Name = Name, Item, MenuItem(Item.DropDownItems, Name))
            If Found IsNot Nothing Then Return Found
        Next
        Return Nothing
    End Function

    Private Function AdminPassword() As String
        ' The stored password column is read as text and typed into the form exactly as stored.
        Return TestDb.Scalar("SELECT Password FROM UsersData WHERE UserID=@p0", TestDb.UserID).ToString
    End Function

    ''' <summary>Closes the main window without its exit steps (which end the process), as a new login does.</summary>
    Private Sub CloseMain()
        ' FClos is "1" only while the main windows close, then cleared so later closes behave
        ' normally. ToList copies the list first because closing a form removes it from OpenForms
        ' during the loop.
        SetHR("FClos", "1")
        For Each M In Application.OpenForms.OfType(Of MainMDI)().ToList() : M.Close() : Next
        SetHR("FClos", "")
        Threading.Thread.CurrentThread.CurrentUICulture = UICulture
    End Sub

    <Fact>
    Public Sub LoginReachesMainWithTheSessionInEveryPart()
        TestDb.Use()
        SetConnection(TestDb.Name)
        ' Removing the user's UsersLogin row means the StatsUser of 1 checked below can only come
        ' from this login.
        TestDb.Scalar("DELETE FROM UsersLogin WHERE UserID=@p0", TestDb.UserID)
        Try
            Using d As New Dialogs(), F As New FrmLogin
                Login(F, AdminPassword())
                ' Single also fails if an earlier test left a main window open.
                Dim Main = Application.OpenForms.OfType(Of MainMDI)().Single()
                Assert.True(Main.Visible)
                Assert.False(F.Visible)
                Assert.Empty(d.Messages)
                ' The login must copy the user and branch into every part's module. The
                ' SqlConstring check is skipped for the Human Resources module. Each module's
                ' assembly must already be loaded, or First throws.
                For Each Part In {"Classes.ModClasses", "FilesManager.ModFilesvb", "BasicData.ModBaiscData", "Reports.ModReports", "SettingSystem.ModSetting", "Accounting.ModAccounting", "Human_Resources.ModInventory_Account"}
                    Dim Asm = AppDomain.CurrentDomain.GetAssemblies().First(Function(a) a.GetType(Part) IsNot Nothing)
                    Assert.Equal(TestDb.UserID, Session(Asm, Part, "UserLoginID").ToString)
                    Assert.Equal(TestDb.BranchID, Session(Asm, Part, "BranchID").ToString)
                    If Part <> "Human_Resources.ModInventory_Account" Then Assert.Contains("Initial Catalog=" & TestDb.Name, Session(Asm, Part, "SqlConstring").ToString)
                Next
                Assert.Equal("en-Us", Session(GetType(ClsClasses).Assembly, "Classes.ModClasses", "currentLanguage"))
                ' The reports' header names the branch logged in to.
                Assert.Equal(TestDb.Scalar("SELECT BWBrWaName FROM BranchsAndWarehouse WHERE BWCode=@p0", TestDb.BranchID), Session(GetType(Reports.ClsReport).Assembly, "Reports.ModReports", "NamBranch"))
                ' The login is logged and the user is marked as logged in; the status bar names the user; demo title.
                Assert.Equal(1, CInt(TestDb.Scalar("SELECT StatsUser FROM UsersLogin WHERE UserID=@p0", TestDb.UserID)))
                Dim Status = Ctl(Of StatusStrip)(Main, "StatusStrip")
                Assert.Equal(TestDb.Scalar("SELECT UserName FROM UsersData WHERE UserID=@p0", TestDb.UserID).ToString, Status.Items("TsUserNameR").Text)
                Assert.Contains(Cls.GetMsg("DemoN"), Main.Text)
            End Using
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub WrongPasswordOrEmptyChoiceIsRefused()
        TestDb.Use()
        SetConnection(TestDb.Name)
        Using d As New Dialogs(), F As New FrmLogin
            ' Appending "x" makes the password wrong. The only expected message is PassEnterKeyN,
            ' so neither MainMDI nor any other message appears.
            Login(F, AdminPassword() & "x")
            Assert.Equal({Cls.GetMsg("PassEnterKeyN")}, d.Messages)
            ' Clearing the user and clicking again adds SelectNameN as the newest message; the
            ' login window stays shown and no main window opens.
            Ctl(Of ComboBox)(F, "CmbUser").SelectedIndex = -1
            Ctl(Of Button)(F, "BtnLogin").PerformClick()
            Assert.Equal(Cls.GetMsg("SelectNameN"), d.Messages.Last())
            Assert.Empty(Application.OpenForms.OfType(Of MainMDI)())
            Assert.True(F.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub MenuItemOpensItsScreenAsMdiChild()
        TestDb.Use()
        SetConnection(TestDb.Name)
        Try
            Using d As New Dialogs(), F As New FrmLogin
                Login(F, AdminPassword())
                Dim Main = Application.OpenForms.OfType(Of MainMDI)().Single()
                Dim Item = MenuItem(Ctl(Of MenuStrip)(Main, "MenuStrip1").Items, "FrmRecoreduser")
                ' A disabled ToolStripItem ignores PerformClick, so Enabled is asserted before the
                ' click.
                Assert.True(Item.Enabled)
                Item.PerformClick()
                Dialogs.Pump()
                ' The item named FrmRecoreduser is expected to open exactly one
                ' FrmReportOfAllTransUser parented to this main window.
                Dim Child = Main.MdiChildren.OfType(Of FilesManager.FrmReportOfAllTransUser)().Single()
                Assert.Same(Main, Child.MdiParent)
                Assert.True(Child.Visible)
            End Using
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub FirstStartStoresTheSettingsAndCreatesTheDatabase()
        Dim App = Cls.GetApplicationName()
        ' Connects to master, because the database being dropped cannot be the one in use, so
        ' FrmLogin must take its create path.
        Using Cn As New SqlConnection(TestDb.ConnectionString.Replace("Initial Catalog=" & TestDb.Name, "Initial Catalog=master")), Cmd As New SqlCommand("IF EXISTS (SELECT * FROM master..sysdatabases WHERE Name='HRFirstStart') DROP DATABASE [HRFirstStart]", Cn)
            Cn.Open() : Cmd.ExecuteNonQuery()
        End Using
        ' With the application's key removed (False means no error if it is already gone),
        ' FrmLogin finds no stored connection and treats this as a first start.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\Braterix\Common\" & App, False)
        ' Script deletes the script file once it has run: keep it for the other tests.
        Dim ScriptFile = IO.Path.Combine(Application.StartupPath, "ScriptBraterixAccounting.sql")
        ' The write time is kept along with the bytes, so Finally can put the file back with both
        ' unchanged.
        Dim Script = IO.File.ReadAllBytes(ScriptFile), Written = IO.File.GetLastWriteTimeUtc(ScriptFile)
        Try
            Using d As New Dialogs(), F As New FrmLogin
                F.Show() : Dialogs.Pump()
                ' With no stored connection, only the connection group can be used and the login
                ' group stays disabled until the save succeeds.
                Assert.True(Ctl(Of GroupBox)(F, "GrpConnection").Enabled)
                Assert.False(Ctl(Of GroupBox)(F, "GrpLogin").Enabled)
                Ctl(Of TextBox)(F, "TxtDataPath").Text = Server
                Ctl(Of TextBox)(F, "TxtNameDB").Text = "HRFirstStart"
                ' Index 1 of CmbAppTyp is what is stored as AppTyp "1".
                Ctl(Of ComboBox)(F, "CmbAppTyp").SelectedIndex = 1
                Ctl(Of TextBox)(F, "TxtUserName").Text = "sa"
                Ctl(Of TextBox)(F, "TxtUserPassword").Text = "sa"
                Ctl(Of Button)(F, "BtnSaveConnection").PerformClick()
                Assert.Empty(d.Messages)
                Assert.Equal(Server, Cls.GetRegValue(App, "DataPath"))
                Assert.Equal("HRFirstStart", Cls.GetRegValue(App, "NameDB"))
                Assert.Equal("1", Cls.GetRegValue(App, "AppTyp"))
                Assert.Equal("sa", Cls.GetRegValue(App, "UserName"))
                ' The password goes into the registry encrypted; decrypting it gives back the
                ' typed "sa".
                Assert.Equal("sa", ClsEncr_Descr.Decrypt(Cls.GetRegValue(App, "UserPassword")))
                ' The new database holds the first rows: the login lists its branch and user.
                Assert.True(Ctl(Of GroupBox)(F, "GrpLogin").Enabled)
                Assert.NotEmpty(Ctl(Of ComboBox)(F, "CmbBranch").Items)
                Assert.NotEmpty(Ctl(Of ComboBox)(F, "CmbUser").Items)
            End Using
        Finally
            IO.File.WriteAllBytes(ScriptFile, Script)
            IO.File.SetLastWriteTimeUtc(ScriptFile, Written)
        End Try
    End Sub
    <Fact>
    Public Sub LogoutComesBackToTheLoginAndTheNextLoginOpensAFreshMain()
        TestDb.Use()
        SetConnection(TestDb.Name)
        ' Clears earlier rows with TypeForm -1, so the counts below come from this test alone.
        TestDb.Scalar("DELETE FROM AllTransUser WHERE TypeForm=-1")
        Try
            Using d As New Dialogs(), F As New FrmLogin
                Login(F, AdminPassword())
                Dim Main = Application.OpenForms.OfType(Of MainMDI)().Single()
                Dim SeenLogin As Boolean
                ' ExitUser shows FrmLogin modally while the main window is hidden. The handler
                ' fills the password and logs in again, and SeenLogin keeps it to the first login
                ' window.
                d.OnModal = Sub(M)
                                If TypeOf M Is FrmLogin AndAlso Not SeenLogin Then
                                    SeenLogin = True
                                    Assert.False(Main.Visible)
                                    Ctl(Of TextBox)(M, "TxtPassword").Text = AdminPassword()
                                    Ctl(Of Button)(M, "BtnLogin").PerformClick()
                                End If
                            End Sub
                MenuItem(Ctl(Of MenuStrip)(Main, "MenuStrip1").Items, "ExitUser").PerformClick()
                Dialogs.Pump(300)
                Assert.True(SeenLogin)
                ' The logout disposes the old main window; the second login must create a new one,
                ' the only MainMDI left.
                Assert.True(Main.IsDisposed)
                Assert.True(Application.OpenForms.OfType(Of MainMDI)().Single().Visible)
                ' The logout and both logins are in the users' log.
                Assert.Equal(1, CInt(TestDb.Scalar("SELECT COUNT(*) FROM AllTransUser WHERE UserID=@p0 AND TypeForm=-1 AND NameButton=2", TestDb.UserID)))
                Assert.Equal(2, CInt(TestDb.Scalar("SELECT COUNT(*) FROM AllTransUser WHERE UserID=@p0 AND TypeForm=-1 AND NameButton=0", TestDb.UserID)))
                Assert.Equal(1, CInt(TestDb.Scalar("SELECT StatsUser FROM UsersLogin WHERE UserID=@p0", TestDb.UserID)))
            End Using
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub LanguageSwitchRebuildsTheMenusAndScreensStillOpen()
        TestDb.Use()
        SetConnection(TestDb.Name)
        Try
            Using d As New Dialogs(), F As New FrmLogin
                Login(F, AdminPassword())
                Dim Main = Application.OpenForms.OfType(Of MainMDI)().Single()
                Dim OldMenu = Ctl(Of MenuStrip)(Main, "MenuStrip1")
                ' Clicking this item while the session is in English switches both modules to
                ' "ar-Sa", keeps the branch name and replaces the menu strip with a new instance.
                ' It also closes every MDI child; the screen opened from the new menu shows that
                ' its handlers still work.
                MenuItem(OldMenu.Items, "EnglishLanIToolStripMenuItem").PerformClick()
                Dialogs.Pump()
                Dim HR = GetType(MainMDI).Assembly.GetType("Human_Resources.ModInventory_Account")
                Assert.Equal("ar-Sa", HR.GetField("currentLanguage").GetValue(Nothing))
                Assert.Equal("ar-Sa", Session(GetType(ClsClasses).Assembly, "Classes.ModClasses", "currentLanguage"))
                Assert.Equal(TestDb.Scalar("SELECT BWBrWaName FROM BranchsAndWarehouse WHERE BWCode=@p0", TestDb.BranchID), Session(GetType(Reports.ClsReport).Assembly, "Reports.ModReports", "NamBranch"))
                Dim NewMenu = Ctl(Of MenuStrip)(Main, "MenuStrip1")
                Assert.NotSame(OldMenu, NewMenu)
                Assert.Empty(Main.MdiChildren)
                MenuItem(NewMenu.Items, "FrmRecoreduser").PerformClick()
                Dialogs.Pump()
                Assert.True(Main.MdiChildren.OfType(Of FilesManager.FrmReportOfAllTransUser)().Single().Visible)
            End Using
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub CtrlMOffersTheDatabaseMaintenance()
        TestDb.Use()
        SetConnection(TestDb.Name)
        Try
            Using d As New Dialogs(DialogResult.Yes), F As New FrmLogin
                Login(F, AdminPassword())
                Dim Main = Application.OpenForms.OfType(Of MainMDI)().Single()
                Dim Maintenance As FilesManager.FrmProgressBackup = Nothing
                d.OnModal = Sub(M)
                                If TypeOf M Is FilesManager.FrmProgressBackup Then Maintenance = M : M.Close()
                            End Sub
                ' Calls the form's protected ProcessCmdKey with Ctrl+M and an empty Message, the
                ' path a key press takes through the main window.
                GetType(Form).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {New Message(), Keys.Control Or Keys.M})
                Assert.Equal({Cls.GetMsg("MantanDataBase")}, d.Messages)
                Assert.Equal("M", Maintenance.TR)
            End Using
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub AStoredValueThatIsNotThisMachinesActivationLeavesTheDemo()
        TestDb.Use()
        SetConnection(TestDb.Name)
        ' Appending "" turns a missing value into "", which Finally uses to choose between
        ' deleting the value and restoring it.
        Dim Stored As String = Cls.GetRegValueDemo("INVDHR", "KeyInvScHR") & ""
        ' A stored value that is not a valid key must leave Tdemo at 0 and the demo text in the
        ' title.
        Cls.SetCommCurrentUserVarDemo("INVDHR", "KeyInvScHR", "not-a-key")
        Try
            Using d As New Dialogs(), F As New FrmLogin
                Login(F, AdminPassword())
                Assert.Equal(0, CInt(GetType(MainMDI).Assembly.GetType("Human_Resources.ModInventory_Account").GetField("Tdemo").GetValue(Nothing)))
                Assert.Contains(Cls.GetMsg("DemoN"), Application.OpenForms.OfType(Of MainMDI)().Single().Text)
            End Using
        Finally
            If Stored = "" Then
                ' Nothing was stored before, so the value is deleted; False means no error if it
                ' is already absent.
                Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\INVDHR", True).DeleteValue("KeyInvScHR", False)
            Else
                Cls.SetCommCurrentUserVarDemo("INVDHR", "KeyInvScHR", Stored)
            End If
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub TheExitBackupWritesTheDatabaseIntoTheBackupFolder()
        TestDb.Use()
        SetConnection(TestDb.Name)
        ' The folder is recreated empty, so exactly one file starting with the database name and
        ' "_" can only be the new backup.
        Dim Folder = IO.Path.Combine(IO.Path.GetTempPath(), "hr-backup-test")
        If IO.Directory.Exists(Folder) Then IO.Directory.Delete(Folder, True)
        IO.Directory.CreateDirectory(Folder)
        Try
            Using d As New Dialogs(), F As New FrmLogin
                Login(F, AdminPassword())
                ' What Backup runs on exit for SettingSystemHR.BackupPath (the exit itself ends the process).
                Application.OpenForms.OfType(Of MainMDI)().Single().BackupBath(Folder)
            End Using
            Dim Files = IO.Directory.GetFiles(Folder, TestDb.Name & "_*")
            Assert.Single(Files)
            Assert.True(New IO.FileInfo(Files(0)).Length > 0)
        Finally
            CloseMain()
            IO.Directory.Delete(Folder, True)
        End Try
    End Sub
End Class
