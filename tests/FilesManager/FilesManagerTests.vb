Imports FilesManager
Imports CrystalDecisions.CrystalReports.Engine

Public Class FilesManagerTests

    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        ' Searches nested containers too and takes the first match; indexing an empty result
        ' throws, so a renamed control fails the test at once.
        Return CType(F.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>
    ''' The test database with three log rows of March 2031: two of user 1 (one of them outside the
    ''' period searched below) and one of user 2.
    ''' </summary>
    Private Sub UseLog()
        TestDb.Use()
        ' The FilesManager and Reports classes are both given the test connection and the user,
        ' branch and financial-year IDs before any form from them is opened.
        Call New ClsFiles().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, TestDb.FinancialID, "True", "en-Us", TestDb.Name, "127.0.0.1,1433", "1", "sa", "sa")
        Call New Reports.ClsReport().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, TestDb.FinancialID, "True", "Main")
        ' Rows dated 2031 are removed first so the exact row lists asserted below hold even when
        ' an earlier run left rows behind; DateCreate is yyyy/MM/dd text, hence the LIKE.
        TestDb.Scalar("DELETE FROM AllTransUser WHERE DateCreate LIKE '2031/%'")
        ' @p2 fills both DisForm and No, so each row is known in the grid and in the report by its
        ' No.
        Dim Add = "INSERT INTO AllTransUser (DateCreate, TimeCreate, UserID, DisForm, TypeForm, NameButton, BranchID, Status, No) VALUES (@p0, '10:00:00 AM', @p1, @p2, 1, 0, 1, 1, @p2)"
        TestDb.Scalar(Add, "2031/03/05", 1, "LogIn")
        ' The April row of user 1 lies outside the 1 to 31 March search and the row of user 2
        ' fails the user filter, so a search finds only LogIn.
        TestDb.Scalar(Add, "2031/04/20", 1, "LogLate")
        TestDb.Scalar(Add, "2031/03/06", 2, "LogOther")
    End Sub

    ''' <summary>Opens the activity log and searches March 2031 for user 1.</summary>
    Private Function SearchLog(f As FrmReportOfAllTransUser) As DataGridView
        f.Show() : Dialogs.Pump()
        Ctl(Of Classes.NullableDateTimePicker)(f, "DTFrom").Value = New Date(2031, 3, 1)
        Ctl(Of Classes.NullableDateTimePicker)(f, "DTTo").Value = New Date(2031, 3, 31)
        Ctl(Of ComboBox)(f, "CmbUserName").SelectedValue = "1"
        Ctl(Of Button)(f, "BtnDetails").PerformClick()
        Return Ctl(Of DataGridView)(f, "DGVINVOICE")
    End Function

    Private Function Nos(Rows As IEnumerable(Of DataRow)) As String()
        Return Rows.Select(Function(r) r("No").ToString).ToArray()
    End Function

    <Fact>
    Public Sub ActivityLogShowsTheUsersRowsOfThePeriod()
        UseLog()
        Using d As New Dialogs(), f As New FrmReportOfAllTransUser
            Dim Grid = SearchLog(f)
            ' The grid may carry an empty row for new entries, which is skipped before the values
            ' are read.
            Assert.Equal({"LogIn"}, Grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("No").Value.ToString).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub PrintedLogHandsTheViewerTheRowsTheHeaderAndTheCompanyNameSetting()
        UseLog()
        ' PrintNameC=0 must reach the report as the "Per" parameter value "0"; the Finally puts 1
        ' back for other tests.
        TestDb.Scalar("UPDATE SettingSystemHR SET PrintNameC=0")
        Try
            ' Dialogs answers No to the question raised when printing, and Assert.Single below
            ' checks that exactly one message was shown.
            Using d As New Dialogs(DialogResult.No), f As New FrmReportOfAllTransUser
                SearchLog(f)
                Ctl(Of Button)(f, "BtnPrint").PerformClick() : Dialogs.Pump()
                ' The report form is found among the open forms, and Using disposes it after its
                ' report has been inspected.
                Using Shown = Application.OpenForms.OfType(Of Reports.FrmMainReport).Single()
                    Dim Rpt = CType(Ctl(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(Shown, "CrystalReportViewer1").ReportSource, ReportDocument)
                    Assert.EndsWith("RptAllTransUser.rpt", Rpt.FileName)
                    Assert.Equal({"LogIn"}, Nos(Rpt.DataSource.Tables("ViewAllTranUser").Rows.Cast(Of DataRow)))
                    Dim Company = TestDb.Scalar("SELECT CINameArb FROM ViewCompanyData").ToString
                    Assert.StartsWith(Company, Rpt.DataSource.Tables("ViewCompanyData").Rows(0)("CINameArb").ToString)
                    Assert.Equal("0", CType(Rpt.DataDefinition.ParameterFields("Per").CurrentValues(0), CrystalDecisions.Shared.ParameterDiscreteValue).Value)
                End Using
                Assert.Single(d.Messages)
            End Using
        Finally
            TestDb.Scalar("UPDATE SettingSystemHR SET PrintNameC=1")
        End Try
    End Sub

    <Fact>
    Public Sub TheKindChoiceKeepsTheLoginsApart()
        UseLog()
        ' The extra row has TypeForm -1, so it differs from the LogIn row of TypeForm 1 although
        ' both belong to user 1 in March.
        TestDb.Scalar("INSERT INTO AllTransUser (DateCreate, TimeCreate, UserID, DisForm, TypeForm, NameButton, BranchID, Status, No) VALUES ('2031/03/07', '08:00:00 AM', 1, 'Login', -1, 0, 1, 1, 'LogLogin')")
        Using d As New Dialogs(), f As New FrmReportOfAllTransUser
            Dim Grid = SearchLog(f)
            Dim Shown = Function() Grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("No").Value.ToString).ToArray()
            Assert.Equal({"LogIn", "LogLogin"}, Shown())
            ' With no kind chosen both rows show; index 4 of CmbType keeps only the TypeForm -1
            ' row and index 1 only the TypeForm 1 row.
            Ctl(Of ComboBox)(f, "CmbType").SelectedIndex = 4
            Ctl(Of Button)(f, "BtnDetails").PerformClick()
            Assert.Equal({"LogLogin"}, Shown())
            Ctl(Of ComboBox)(f, "CmbType").SelectedIndex = 1
            Ctl(Of Button)(f, "BtnDetails").PerformClick()
            Assert.Equal({"LogIn"}, Shown())
        End Using
    End Sub

    <Fact>
    Public Sub PermissionNumberNIsTheNthCharacter()
        Dim P As New ClsPermissions
        ' Permission N is the Nth character, counted from 1: "0101" grants 2 and 4 but not 3, and
        ' a position past the end or a Nothing string means no permission.
        Assert.True(P.HasPermission("0101", 2))
        Assert.True(P.HasPermission("0101", 4))
        Assert.False(P.HasPermission("0101", 3))
        Assert.False(P.HasPermission("0101", 5))
        Assert.False(P.HasPermission(Nothing, 1))
    End Sub
End Class
