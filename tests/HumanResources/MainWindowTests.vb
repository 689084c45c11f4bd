Imports Classes
Imports Human_Resources

''' <summary>
''' The main window's menu items for adding an employee and leaving the program, after a login.
''' </summary>
Public Class MainWindowTests
    ''' <summary>
    ''' Supplies the application name for the registry and the ExitSystemN text the last test
    ''' expects.
    ''' </summary>
    Private ReadOnly Cls As New ClsClasses
    ''' <summary>
    ''' Kept so CloseMain can restore the UI culture after a login that may change it.
    ''' </summary>
    Private ReadOnly UICulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture

    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        Return CType(F.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>The connection values the program reads from the registry, for the test database.</summary>
    Private Sub Connect()
        ' TestDb.Use is called here too, so each test needs only Connect before logging in.
        TestDb.Use()
        Dim App = Cls.GetApplicationName()
        Cls.SetCommCurrentUserVar(App, "DataPath", "127.0.0.1," & If(Environment.GetEnvironmentVariable("HR_SQL_PORT"), "1433"))
        Cls.SetCommCurrentUserVar(App, "NameDB", TestDb.Name)
        Cls.SetCommCurrentUserVar(App, "AppTyp", "1")
        Cls.SetCommCurrentUserVar(App, "UserName", "sa")
        Cls.SetCommCurrentUserVar(App, "UserPassword", ClsEncr_Descr.Encrypt("sa"))
    End Sub

    Private Sub Pick(Combo As ComboBox, Value As String)
        Combo.SelectedIndex = Enumerable.Range(0, Combo.Items.Count).First(Function(i) CType(Combo.Items(i), DataRowView)(Combo.ValueMember).ToString = Value)
    End Sub

    ''' <summary>Logs in as the administrator in English and returns the main window.</summary>
    Private Function Login(F As FrmLogin) As MainMDI
        ' Same order as the other login helpers: branch, user, stored password, year, language
        ' index 1, then BtnLogin. Single fails unless the login opened exactly one main window.
        F.Show() : Dialogs.Pump()
        Pick(Ctl(Of ComboBox)(F, "CmbBranch"), TestDb.BranchID)
        Pick(Ctl(Of ComboBox)(F, "CmbUser"), TestDb.UserID)
        Ctl(Of TextBox)(F, "TxtPassword").Text = TestDb.Scalar("SELECT Password FROM UsersData WHERE UserID=@p0", TestDb.UserID).ToString
        Pick(Ctl(Of ComboBox)(F, "CmbYear"), TestDb.FinancialID)
        Ctl(Of ComboBox)(F, "CmbLanguage").SelectedIndex = 1
        Ctl(Of Button)(F, "BtnLogin").PerformClick()
        Dialogs.Pump(300)
        Return Application.OpenForms.OfType(Of MainMDI)().Single()
    End Function

    Private Function MenuItem(Items As ToolStripItemCollection, Name As String) As ToolStripMenuItem
        For Each Item In Items.OfType(Of ToolStripMenuItem)()
            Dim Found = If(Item.Name = Name, Item, MenuItem(Item.DropDownItems, Name))
            If Found IsNot Nothing Then Return Found
        Next
        Return Nothing
    End Function

    Private Sub Click(Main As MainMDI, Item As String)
        ' A wrong item name gives Nothing from MenuItem and a NullReferenceException here;
        ' Pump(300) waits for what the item opens.
        MenuItem(Ctl(Of MenuStrip)(Main, "MenuStrip1").Items, Item).PerformClick()
        Dialogs.Pump(300)
    End Sub

    ''' <summary>Closes the main window without its exit steps (which end the process), as a new login does.</summary>
    Private Sub CloseMain()
        ' GetField without binding flags finds only public fields, so FClos must be public for
        ' this call.
        GetType(MainMDI).Assembly.GetType("Human_Resources.ModInventory_Account").GetField("FClos").SetValue(Nothing, "1")
        For Each M In Application.OpenForms.OfType(Of MainMDI)().ToList() : M.Close() : Next
        GetType(MainMDI).Assembly.GetType("Human_Resources.ModInventory_Account").GetField("FClos").SetValue(Nothing, "")
        Threading.Thread.CurrentThread.CurrentUICulture = UICulture
    End Sub

    <Fact>
    Public Sub AddEmployeeOpensTheAddEmployeeScreen()
        Connect()
        Try
            Using d As New Dialogs(), F As New FrmLogin
                Dim Main = Login(F)
                Click(Main, "FrmAddEmp")
                Assert.True(Main.MdiChildren.OfType(Of BasicData.FrmAddEmp)().Single().Visible)
            End Using
        Finally
            CloseMain()
        End Try
    End Sub

    ''' <summary>
    ''' Run as the program runs: the login window is the application's main form, in its message loop.
    ''' </summary>
    <Fact>
    Public Sub ExitProgramAsksAndNoKeepsTheMainWindowOpen()
        ' Application.Run blocks, so the steps run in a Timer's Tick inside the loop. Stop comes
        ' first so Tick runs once, and Dialogs answers No to the exit question. MainForm is
        ' cleared before ExitThread, so the context no longer holds F when the loop ends. Results
        ' are copied to locals and asserted only after Run returns.
        Connect()
        Dim Asked As String() = Nothing, StillOpen As Boolean
        Using d As New Dialogs(DialogResult.No), F As New FrmLogin, Steps As New Timer With {.Interval = 100}
            Dim Program As New ApplicationContext(F)
            AddHandler Steps.Tick, Sub()
                                       Steps.Stop()
                                       Try
                                           Dim Main = Login(F)
                                           Click(Main, "ExitSystem")
                                           Asked = d.Messages.ToArray()
                                           StillOpen = Main.Visible AndAlso Main.Enabled AndAlso Not Main.IsDisposed
                                       Finally
                                           CloseMain()
                                           Program.MainForm = Nothing
                                           Application.ExitThread()
                                       End Try
                                   End Sub
            Steps.Start()
            Application.Run(Program)
        End Using
        ' Exactly one question is expected, and after the No answer the main window must still be
        ' visible, enabled and not disposed.
        Assert.Equal({Cls.GetMsg("ExitSystemN")}, Asked)
        Assert.True(StillOpen)
    End Sub
End Class
