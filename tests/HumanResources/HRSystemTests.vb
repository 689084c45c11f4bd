Imports System.Reflection
Imports Classes
Imports Human_Resources

''' <summary>
''' The system screens of the HumanResources part (company setup, tasks, about) driven through their
''' own controls against the test database.
''' </summary>
Public Class HRSystemTests
    ''' <summary>
    ''' Supplies the application name for the registry writes, and the message texts that the
    ''' assertions compare with what the screens showed.
    ''' </summary>
    Private ReadOnly Cls As New ClsClasses

    ''' <summary>
    ''' Searches the whole control tree, so controls inside group boxes or panels are found too, and
    ''' casts the first match to T. A missing name throws an ArgumentException naming both the form
    ''' and the control, and a control of another type fails in CType.
    ''' </summary>
    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        Dim Found = F.Controls.Find(Name, True)
        If Found.Length = 0 Then Throw New ArgumentException(F.Name & " has no control " & Name)
        Return CType(Found(0), T)
    End Function

    Private Sub Click(F As Form, Name As String)
        Ctl(Of Button)(F, Name).PerformClick()
        ' Pump runs after every click, so the assertions that follow see what the click's handler
        ' did.
        Dialogs.Pump(50)
    End Sub

    ''' <summary>The test database, reached as the program reaches it (Sqlconstring reads the registry).</summary>
    Private Sub UseHR()
        TestDb.Use()
        Dim App = Cls.GetApplicationName()
        Cls.SetCommCurrentUserVar(App, "DataPath", "127.0.0.1," & If(Environment.GetEnvironmentVariable("HR_SQL_PORT"), "1433"))
        Cls.SetCommCurrentUserVar(App, "NameDB", TestDb.Name)
        Cls.SetCommCurrentUserVar(App, "AppTyp", "1")
        Cls.SetCommCurrentUserVar(App, "UserName", "sa")
        Cls.SetCommCurrentUserVar(App, "UserPassword", ClsEncr_Descr.Encrypt("sa"))
        ' Each inner array is a field name and its value. The fields are set by reflection on the
        ' part's module so the screens see a logged-in user, branch and language without going
        ' through FrmLogin. Both Public and NonPublic are given because the module need not be
        ' public; a wrong field name ends in a NullReferenceException.
        For Each V In {({"UserLoginID", TestDb.UserID}), ({"BranchID", TestDb.BranchID}), ({"currentLanguage", "en-Us"})}
            GetType(MainMDI).Assembly.GetType("Human_Resources.ModInventory_Account").GetField(V(0), BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, V(1))
        Next
    End Sub

    <Fact>
    Public Sub CompanySetupWritesTheHeaderEveryReportReadsWithItsLogo()
        UseHR()
        ' Takes the next free id, so the new country cannot collide with existing rows: a max of 7
        ' gives 8, and an empty table gives 0+1 = 1. Cities below uses the same rule.
        Dim Country = CInt(TestDb.Scalar("SELECT isnull(max(CountryID),0)+1 FROM Country"))
        TestDb.Scalar("INSERT INTO Country (CountryID, CConNameArb, CConNameEng) VALUES (@p0, N'بلد', 'Setupland')", Country)
        Dim City = CInt(TestDb.Scalar("SELECT isnull(max(CityID),0)+1 FROM Cities"))
        TestDb.Scalar("INSERT INTO Cities (CityID, CountryID, CityNameArb, CityNameEng) VALUES (@p0, @p1, N'مدينة', 'Setup city')", City, Country)
        ' Saves a blank 4×4 PNG to the temp folder; its exact file bytes are later compared with
        ' the stored CIImage.
        Dim Logo = IO.Path.Combine(IO.Path.GetTempPath(), "i19logo.png")
        Using B As New Drawing.Bitmap(4, 4) : B.Save(Logo, Drawing.Imaging.ImageFormat.Png) : End Using
        ' Keeps the current Arabic name, both to check that the form loads it and to restore it in
        ' Finally.
        Dim Old = TestDb.Scalar("SELECT CINameArb FROM CompanyInformation").ToString
        Try
            ' d is created before the form and, in VB's reverse disposal order, disposed after it,
            ' so it records messages from the form's whole life.
            Using d As New Dialogs(), f As New FrmSettingSetup
                f.Show() : Dialogs.Pump()
                Assert.Equal(Old, Ctl(Of TextBox)(f, "TxtNameArb").Text)
                Ctl(Of TextBox)(f, "TxtNameArb").Text = "شركة التجربة"
                Ctl(Of TextBox)(f, "TxtNameEng").Text = "Trial Co"
                Ctl(Of TextBox)(f, "TxtPhone").Text = "0111"
                Ctl(Of ComboBox)(f, "CmbCountry").SelectedValue = Country
                ' Called directly so the city list holds the new city before CmbCity is set; a
                ' value missing from the list would select nothing.
                f.GetType().GetMethod("FillCities", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
                Ctl(Of ComboBox)(f, "CmbCity").SelectedValue = City
                ' OpenFileDialog1 is read as a non-public property; setting FileName hands the
                ' form the logo path without showing the dialog.
                CType(f.GetType().GetProperty("OpenFileDialog1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), OpenFileDialog).FileName = Logo
                Click(f, "BtnSave")
                Assert.Empty(d.Messages)
            End Using
            ' Joins the four values into one string from the view, so a single assertion checks
            ' the company's names, phone, country and city together.
            Assert.Equal("Trial Co|0111|Setupland|Setup city", TestDb.Scalar("SELECT CINameEng + '|' + Phone + '|' + CConNameEng + '|' + CityNameEng FROM ViewCompanyData"))
            Assert.Equal(IO.File.ReadAllBytes(Logo), CType(TestDb.Scalar("SELECT CIImage FROM ViewCompanyData"), Byte()))

            Using d As New Dialogs(), f As New FrmSettingSetup
                f.Show() : Dialogs.Pump()
                Ctl(Of TextBox)(f, "TxtNameArb").Text = ""
                Ctl(Of TextBox)(f, "TxtNameEng").Text = ""
                Click(f, "BtnSave")
                Assert.Equal({Cls.GetMsg("CompanyName")}, d.Messages)
            End Using
            Assert.Equal("Trial Co", TestDb.Scalar("SELECT CINameEng FROM CompanyInformation"))
        Finally
            ' Restores the Arabic name, puts back a fixed English name and clears the image; the
            ' Country and City rows inserted above stay in the database.
            TestDb.Scalar("UPDATE CompanyInformation SET CINameArb=@p0, CINameEng='Company Name', CIImage=NULL", Old)
        End Try
    End Sub
    ''' <summary>The unread count the main window's TsMsg shows (MainMDI.SelectMsg).</summary>
    Private Function Unread() As Integer
        ' ReadTask is compared with the text 'False', counting only the test user's unread tasks.
        Return CInt(TestDb.Scalar("Select count(*) as C from TasksMessages where UserID = @p0 And ReadTask='False'", TestDb.UserID))
    End Function

    ''' <summary>
    ''' The task is sent to the test user, who is also its sender, so one save raises that user's
    ''' unread count by exactly one.
    ''' </summary>
    <Fact>
    Public Sub ATaskSentToAUserIsListedAndMarkingItReadLowersTheUnreadCount()
        UseHR()
        Dim Before = Unread()
        ' A new GUID makes the text unique, so the LIKE queries without wildcards match only this
        ' task.
        Dim Text = "Task " & Guid.NewGuid.ToString("N")
        ' Dialogs is given Yes as its answer, which the delete at the end needs to go through.
        Using d As New Dialogs(DialogResult.Yes), f As New FrmTask
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbUser").SelectedValue = CInt(TestDb.UserID)
            Ctl(Of TextBox)(f, "TxtTaskText").Text = Text
            Click(f, "BtnSave")
            Assert.Equal(Before + 1, Unread())
            ' TaskDate is matched as today's date in yyyy/MM/dd under the invariant culture,
            ' together with the sender.
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM TasksMessages WHERE TaskText LIKE @p0 AND FromUserID=@p1 AND TaskDate=@p2", Text, TestDb.UserID, Now.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture))))
            Dim Grid = Ctl(Of DataGridView)(f, "DGVTasks")
            ' The new task is expected in the first grid row, with the test user's name "admin" as
            ' its sender.
            Assert.Equal(Text, Grid.Rows(0).Cells("ColText").Value.ToString)
            Assert.Equal("admin", Grid.Rows(0).Cells("ColFrom").Value.ToString)
            ' BtnRead and BtnDelete act on the current row, so the first row is made current
            ' before each click.
            Grid.CurrentCell = Grid.Rows(0).Cells(0)
            Click(f, "BtnRead")
            Assert.Equal(Before, Unread())
            Assert.True(CBool(Grid.Rows(0).Cells("ColRead").Value))
            Grid.CurrentCell = Grid.Rows(0).Cells(0)
            Click(f, "BtnDelete")
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM TasksMessages WHERE TaskText LIKE @p0", Text)))
            Assert.Equal({Cls.GetMsg("DeleteN")}, d.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' The first click has no recipient and the second has text made only of a space. Each is
    ''' expected to be refused with its own message, in click order, and the table's row count must
    ''' stay the same.
    ''' </summary>
    <Fact>
    Public Sub ATaskWithoutARecipientOrTextIsNotSent()
        UseHR()
        Dim Count = CInt(TestDb.Scalar("SELECT count(*) FROM TasksMessages"))
        Using d As New Dialogs(), f As New FrmTask
            f.Show() : Dialogs.Pump()
            Ctl(Of TextBox)(f, "TxtTaskText").Text = "No one"
            Click(f, "BtnSave")
            Ctl(Of ComboBox)(f, "CmbUser").SelectedValue = CInt(TestDb.UserID)
            Ctl(Of TextBox)(f, "TxtTaskText").Text = " "
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("SelectNameN"), Cls.GetMsg("TaskTextN")}, d.Messages)
        End Using
        Assert.Equal(Count, CInt(TestDb.Scalar("SELECT count(*) FROM TasksMessages")))
    End Sub
    <Fact>
    Public Sub AboutShowsTheProgramsNameVersionAndCompany()
        ' Needs no database or session: the title and the three labels are compared with fixed
        ' product, version and company values.
        Using f As New FrmAboutBox
            f.Show() : Dialogs.Pump()
            Assert.Equal("About Human Resources", f.Text)
            Assert.Equal({"Human Resources", "1.0.0.0", "Braterix"}, {Ctl(Of Label)(f, "LabelProductName").Text, Ctl(Of Label)(f, "LabelVersion").Text, Ctl(Of Label)(f, "LabelCompanyName").Text})
        End Using
    End Sub
End Class
