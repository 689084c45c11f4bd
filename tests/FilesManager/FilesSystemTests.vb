Imports Classes
Imports FilesManager

''' <summary>
''' The system screens of FilesManager (users and permissions, password, financial years, backup and
''' restore, maintenance) driven through their own controls against the test database.
''' </summary>
Public Class FilesSystemTests
    Private ReadOnly Cls As New ClsClasses

    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        Dim Found = F.Controls.Find(Name, True)
        ' A missing control throws an ArgumentException naming the form and the control, which is
        ' clearer than an index error.
        If Found.Length = 0 Then Throw New ArgumentException(F.Name & " has no control " & Name)
        Return CType(Found(0), T)
    End Function

    Private Sub Click(F As Form, Name As String)
        Ctl(Of Button)(F, Name).PerformClick()
        ' The pump after the click lets the form handle what the click set off before the caller
        ' reads the result.
        Dialogs.Pump(50)
    End Sub

    Private Sub Tick(F As Form, No As Integer, Value As Boolean)
        Dim L = Ctl(Of CheckedListBox)(F, "LisPermissions")
        For i = 0 To L.Items.Count - 1
            ' Val reads the leading number of the item text, so an item starting with "20" matches
            ' permission 20 and the search stops at the first match.
            If CInt(Val(L.Items(i))) = No Then L.SetItemChecked(i, Value) : Exit Sub
        Next
        ' Reached only when no item carries that number, so a missing permission fails the test
        ' rather than being skipped.
        Throw New ArgumentException("no permission " & No)
    End Sub

    <Fact>
    Public Sub AUserIsAddedWithTheBranchsPermissionsTheLoginListsThemAndEditsChangeThem()
        TestDb.Use()
        ' A random eight-character suffix keeps the user name unique across runs on the shared
        ' database.
        Dim Name = "user" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Using d As New Dialogs(DialogResult.Yes), f As New FrmPermissionsUsers
            f.Show() : Dialogs.Pump()
            Click(f, "BtnNew")
            ' BtnNew puts the new user's number in TxtUserNo, and it is read back to query the
            ' tables.
            Dim No = CInt(Ctl(Of TextBox)(f, "TxtUserNo").Text)
            Ctl(Of TextBox)(f, "TxtUserName").Text = Name
            Ctl(Of TextBox)(f, "TxtPassword").Text = "pw1"
            Ctl(Of TextBox)(f, "TxtConfirmPassword").Text = "pw1"
            Tick(f, 20, True) : Tick(f, 21, True)
            Click(f, "BtnSave")
            Assert.Equal("pw1", TestDb.Scalar("SELECT Password FROM UsersData WHERE UserID=@p0 AND TypeUser=1 AND NoActive=0", No))
            Dim Perm = Function() TestDb.Scalar("SELECT PermssisonString FROM UserDataPermissionHR WHERE UserID=@p0 AND BranchID=1", No).ToString
            ' Permission N sits at character N of PermssisonString, so 20 and 21 are at zero-based
            ' index 19 and 20; exactly two '1' characters means nothing else was granted.
            Assert.Equal("11", Perm().Substring(19, 2))
            Assert.Equal(2, Perm().Count(Function(c) c = "1"c))
            Dim Combo As New ComboBox With {.BindingContext = New BindingContext}
            ' The ComboBox gets its own BindingContext so its DataSource can bind while it is on
            ' no form; the new user must appear in the list filled for branch 1.
            Cls.FILLCOMBOBOXUSER8("1", Combo)
            Assert.Contains(Name, CType(Combo.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("UserName").ToString))

            Ctl(Of ListBox)(f, "LisBSearch").SelectedValue = No
            Click(f, "BtnEdit")
            Tick(f, 21, False)
            Ctl(Of ComboBox)(f, "CmbTypeUser").SelectedIndex = 0
            Click(f, "BtnSave")
            ' After unticking 21 the pair reads "10", and index 0 of CmbTypeUser was saved as
            ' TypeUser 0.
            Assert.Equal("10", Perm().Substring(19, 2))
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT TypeUser FROM UsersData WHERE UserID=@p0", No)))

            Ctl(Of ListBox)(f, "LisBSearch").SelectedValue = No
            Click(f, "BtnDelete")
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM UsersData WHERE UserID=@p0", No)))
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM UserDataPermissionHR WHERE UserID=@p0", No)))
            ' Deleting removes both the user row and its permission row, and the only message
            ' allowed is the delete question that Dialogs answered Yes.
            Assert.Empty(d.Messages.Where(Function(m) m <> Cls.GetMsg("DeleteN")))
        End Using
    End Sub

    <Fact>
    Public Sub AUnconfirmedPasswordADuplicateNameAndDeletingTheLoggedInUserAreRefused()
        TestDb.Use()
        Using d As New Dialogs(), f As New FrmPermissionsUsers
            f.Show() : Dialogs.Pump()
            Click(f, "BtnNew")
            Dim No = CInt(Ctl(Of TextBox)(f, "TxtUserNo").Text)
            Ctl(Of TextBox)(f, "TxtUserName").Text = "admin"
            ' The first save is refused for the duplicate name "admin", the second for a password
            ' whose confirmation is empty; the messages must come in that order and no row is
            ' written.
            Click(f, "BtnSave")
            Ctl(Of TextBox)(f, "TxtPassword").Text = "a"
            Ctl(Of TextBox)(f, "TxtUserName").Text = "someone new"
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("NameFoundN"), Cls.GetMsg("ConfirnPasswordN")}, d.Messages)
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM UsersData WHERE UserID=@p0", No)))
            Click(f, "BtnUndo")
            ' The logged-in user's own number is selected, and deleting it must give NotDeleteN
            ' and leave its row in place.
            Ctl(Of ListBox)(f, "LisBSearch").SelectedValue = CInt(TestDb.UserID)
            Click(f, "BtnDelete")
            Assert.Equal(Cls.GetMsg("NotDeleteN"), d.Messages.Last)
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM UsersData WHERE UserID=@p0", TestDb.UserID)))
        End Using
    End Sub
    ''' <summary>A user of its own (so the admin's password stays) logged in to FilesManager.</summary>
    Private Function UseOwnUser() As Integer
        TestDb.Use()
        ' max+1 gives a user number that no row holds yet.
        Dim No = CInt(TestDb.Scalar("SELECT max(UserID)+1 FROM UsersData"))
        TestDb.Scalar("INSERT INTO UsersData (UserID, UserName, Password, TypeUser, NoActive) VALUES (@p0, @p1, 'old', 1, 0)", No, "pwuser" & No)
        ' FilesManager is logged in as this new user, so changing the password leaves the admin's
        ' untouched.
        Call New ClsFiles().Setvalues(TestDb.ConnectionString, No.ToString, TestDb.BranchID, TestDb.FinancialID, "False", "en-Us", TestDb.Name, "127.0.0.1", "1", "sa", "sa")
        Return No
    End Function

    <Fact>
    Public Sub TheLoggedInUsersPasswordIsChangedAsTheLoginComparesIt()
        Dim No = UseOwnUser()
        Using d As New Dialogs(), f As New FrmChangePassword
            f.Show() : Dialogs.Pump()
            Assert.Equal("pwuser" & No, Ctl(Of TextBox)(f, "TxtUserArb").Text)
            Ctl(Of TextBox)(f, "TxtOldPassword").Text = "old"
            Ctl(Of TextBox)(f, "TxtPassword").Text = "New7"
            Ctl(Of TextBox)(f, "TxtConfirmPassword").Text = "New7"
            Click(f, "BtnSave")
            Assert.Empty(d.Messages)
            ' A successful save shows no message and hides the form.
            Assert.False(f.Visible)
        End Using
        ' GetCount5 counts rows that match both the user ID and the new password, so 1 means the
        ' stored text is exactly "New7".
        Assert.Equal(1, Cls.GetCount5("UsersData", "UserID", No.ToString, "Password", "New7"))
        ' TestDb.Use is called again because UseOwnUser changed the logged-in user for the
        ' classes.
        TestDb.Use()
    End Sub

    <Fact>
    Public Sub AWrongCurrentPasswordOrAnUnconfirmedNewOneChangesNothing()
        Dim No = UseOwnUser()
        Using d As New Dialogs(), f As New FrmChangePassword
            f.Show() : Dialogs.Pump()
            Ctl(Of TextBox)(f, "TxtOldPassword").Text = "wrong"
            Ctl(Of TextBox)(f, "TxtPassword").Text = "x"
            Ctl(Of TextBox)(f, "TxtConfirmPassword").Text = "x"
            ' A wrong current password is refused with PassEnterKeyN; next the right one with a
            ' mismatched confirmation is refused with ConfirnPasswordN, and the stored password
            ' stays "old".
            Click(f, "BtnSave")
            Ctl(Of TextBox)(f, "TxtOldPassword").Text = "old"
            Ctl(Of TextBox)(f, "TxtConfirmPassword").Text = "y"
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("PassEnterKeyN"), Cls.GetMsg("ConfirnPasswordN")}, d.Messages)
        End Using
        Assert.Equal("old", TestDb.Scalar("SELECT Password FROM UsersData WHERE UserID=@p0", No))
        TestDb.Use()
    End Sub
    <Fact>
    Public Sub AYearIsAddedMadeCurrentForTheLoginArchivedAndDeleted()
        TestDb.Use()
        Dim Name = "FY" & Guid.NewGuid.ToString("N").Substring(0, 6)
        Try
            Using d As New Dialogs(DialogResult.Yes), f As New FrmOpenYears
                f.Show() : Dialogs.Pump()
                Click(f, "BtnNew")
                Dim No = CInt(Ctl(Of TextBox)(f, "TxtYearNo").Text)
                Ctl(Of TextBox)(f, "TxtYearName").Text = Name
                ' Dates in 2099 keep the new year apart from the years already in the database.
                Ctl(Of NullableDateTimePicker)(f, "DTFrom").Value = New Date(2099, 1, 1)
                Ctl(Of NullableDateTimePicker)(f, "DTTo").Value = New Date(2099, 12, 31)
                Ctl(Of CheckBox)(f, "ChkStatus").Checked = True
                Click(f, "BtnSave")
                ' The dates are stored as yyyy/MM/dd text, and a newly saved year is not archived.
                Assert.Equal("2099/01/01|2099/12/31|False", TestDb.Scalar("SELECT BeginingFYGr + '|' + EndingFYGr + '|' + CASE WHEN Archive=1 THEN 'True' ELSE 'False' END FROM FinancialYear WHERE FinancialID=@p0", No))
                ' With ChkStatus ticked the new year is the one returned for Status='True'; the
                ' Finally puts Status back on the login's financial year even when an assertion
                ' fails.
                Assert.Equal(No, CInt(TestDb.Scalar("SELECT FinancialID FROM FinancialYear WHERE Status='True'")))

                Ctl(Of ListBox)(f, "LisBSearch").SelectedValue = No
                Click(f, "BtnEdit")
                Ctl(Of CheckBox)(f, "ChkStatus").Checked = False
                Ctl(Of CheckBox)(f, "ChkArchive").Checked = True
                Click(f, "BtnSave")
                ' One edit can clear Status and set Archive together.
                Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM FinancialYear WHERE FinancialID=@p0 AND Archive='True' AND Status='False'", No)))

                Ctl(Of ListBox)(f, "LisBSearch").SelectedValue = No
                Click(f, "BtnDelete")
                Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM FinancialYear WHERE FinancialID=@p0", No)))
                ' The only message is the delete question that Dialogs answered Yes.
                Assert.Equal({Cls.GetMsg("DeleteN")}, d.Messages)
            End Using
        Finally
            TestDb.Scalar("UPDATE FinancialYear SET Status=1 WHERE FinancialID=@p0", TestDb.FinancialID)
        End Try
    End Sub

    <Fact>
    Public Sub AYearEndingBeforeItStartsAndDeletingTheLoginsYearAreRefused()
        TestDb.Use()
        Using d As New Dialogs(), f As New FrmOpenYears
            f.Show() : Dialogs.Pump()
            Click(f, "BtnNew")
            Dim No = CInt(Ctl(Of TextBox)(f, "TxtYearNo").Text)
            Ctl(Of TextBox)(f, "TxtYearName").Text = "FY" & Guid.NewGuid.ToString("N").Substring(0, 6)
            Ctl(Of NullableDateTimePicker)(f, "DTFrom").Value = New Date(2099, 12, 31)
            Ctl(Of NullableDateTimePicker)(f, "DTTo").Value = New Date(2099, 1, 1)
            ' A year ending before it starts is refused with DataMin and no row is written.
            Click(f, "BtnSave")
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM FinancialYear WHERE FinancialID=@p0", No)))
            Click(f, "BtnUndo")
            Ctl(Of ListBox)(f, "LisBSearch").SelectedValue = CInt(TestDb.FinancialID)
            ' The login's own financial year cannot be deleted and gives NotDeleteN.
            Click(f, "BtnDelete")
            Assert.Equal({Cls.GetMsg("DataMin"), Cls.GetMsg("NotDeleteN")}, d.Messages)
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM FinancialYear WHERE FinancialID=@p0", TestDb.FinancialID)))
        End Using
    End Sub
    <Fact>
    Public Sub ABackupMadeToAFolderIsRestoredOverLaterChanges()
        TestDb.Use()
        ' A fresh folder in the temp path makes the single backup file the only file in it.
        Dim Folder = IO.Path.Combine(IO.Path.GetTempPath(), "i19backup" & Guid.NewGuid.ToString("N").Substring(0, 6))
        IO.Directory.CreateDirectory(Folder)
        ' One past the highest CountryID, or 1 for an empty table through isnull; this row is
        ' inserted after the backup, so its absence after the restore shows the data was replaced.
        Dim Marker = CInt(TestDb.Scalar("SELECT isnull(max(CountryID),0)+1 FROM Country"))
        ' The answers are used in order: OK for the backup message, Yes for the restore question,
        ' OK for the restore message.
        Using d As New Dialogs(DialogResult.OK, DialogResult.Yes, DialogResult.OK), f As New FrmBackupRestor
            f.Show() : Dialogs.Pump()
            Ctl(Of TextBox)(f, "TxtBackupPath").Text = Folder
            Click(f, "BtnBackup")
            Dim Backup = IO.Directory.GetFiles(Folder).Single()
            ' The backup file name begins with the database name and an underscore.
            Assert.StartsWith(TestDb.Name & "_", IO.Path.GetFileName(Backup))
            TestDb.Scalar("INSERT INTO Country (CountryID, CConNameArb, CConNameEng) VALUES (@p0, 'x', 'After the backup')", Marker)
            Ctl(Of TextBox)(f, "TxtRestoreFile").Text = Backup
            Click(f, "BtnRestore")
            Assert.Equal({Cls.GetMsg("BackupDone"), Cls.GetMsg("ConN"), Cls.GetMsg("RestoreDone")}, d.Messages)
        End Using
        Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM Country WHERE CountryID=@p0", Marker)))
        ' The logged-in user's row survives the restore.
        Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM UsersData WHERE UserID=@p0", TestDb.UserID)))
        IO.Directory.Delete(Folder, True)
    End Sub

    <Fact>
    Public Sub NoFolderNoFileOrAMissingFileBacksUpAndRestoresNothing()
        TestDb.Use()
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.Yes, DialogResult.OK), f As New FrmBackupRestor
            f.Show() : Dialogs.Pump()
            Ctl(Of TextBox)(f, "TxtBackupPath").Text = ""
            Click(f, "BtnBackup")
            Click(f, "BtnRestore")
            Ctl(Of TextBox)(f, "TxtRestoreFile").Text = "/tmp/i19-no-such-backup"
            Click(f, "BtnRestore")
            ' An empty folder gives SelectFolderN, a restore with no file gives OpenFile, and a
            ' missing file passes the question and then reports an error naming the path.
            Assert.Equal({Cls.GetMsg("SelectFolderN"), Cls.GetMsg("OpenFile"), Cls.GetMsg("ConN")}, d.Messages.Take(3))
            Assert.Contains("i19-no-such-backup", d.Messages(3))
        End Using
        Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM UsersData WHERE UserID=@p0", TestDb.UserID)))
    End Sub
    <Fact>
    Public Sub MaintenanceRunsTheUpdateScriptBesideTheProgramBatchByBatch()
        TestDb.Use()
        ' The update script is read by this name from the program's startup folder.
        Dim Script = IO.Path.Combine(Application.StartupPath, "ScriptBraterixAccountingUpdate.sql")
        ' GO lines in either case split the batches; the INSERT needs the table made by the first
        ' batch, and two batches bring the progress bar to 2.
        IO.File.WriteAllText(Script, "CREATE TABLE dbo.I19Maintenance (ID int NOT NULL)" & vbLf & "GO" & vbLf & "INSERT INTO dbo.I19Maintenance VALUES (7)" & vbLf & "go" & vbLf)
        Try
            ' TR "M" makes the form run the maintenance when it is shown.
            Using d As New Dialogs(), f As New FrmProgressBackup With {.TR = "M"}
                f.Show() : Dialogs.Pump()
                Assert.Equal(Cls.GetMsg("MaintenanceDone"), Ctl(Of Label)(f, "LblStatus").Text)
                Assert.Equal(2, Ctl(Of ProgressBar)(f, "ProgressBar1").Value)
            End Using
            Assert.Equal(7, CInt(TestDb.Scalar("SELECT ID FROM I19Maintenance")))
        Finally
            ' The script and the table are removed even when an assertion fails.
            IO.File.Delete(Script)
            TestDb.Scalar("DROP TABLE I19Maintenance")
        End Try
        ' With the script file gone, the same form reports NoUpdateScript.
        Using d As New Dialogs(), f As New FrmProgressBackup With {.TR = "M"}
            f.Show() : Dialogs.Pump()
            Assert.Equal(Cls.GetMsg("NoUpdateScript"), Ctl(Of Label)(f, "LblStatus").Text)
        End Using
    End Sub
End Class
