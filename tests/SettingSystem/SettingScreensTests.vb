Imports Classes
Imports SettingSystem

''' <summary>
''' The e-mail, SMS, send-SMS and styles screens of SettingSystem driven through their own controls
''' against the test database; the settings rows are given back after each test.
''' </summary>
Public Class SettingScreensTests
    Implements IDisposable
    ''' <summary>
    ''' This is used to fetch message texts in the current language for comparison, and to read
    ''' single settings columns.
    ''' </summary>
    Private ReadOnly Cls As New ClsClasses

    Public Sub New()
        ' xUnit builds a new instance for each test, so this runs before every test.
        TestDb.Use()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Both settings rows are blanked, with TypeID set to 0, and LogoHR is emptied. This keeps
        ' each test from depending on what an earlier one saved.
        TestDb.Scalar("UPDATE EmailSettings SET SenderName='', UserName='', Password=''; UPDATE SMSSettings SET TypeID=0, SenderName='', UserName='', Password=''; DELETE FROM LogoHR")
    End Sub

    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        Dim Found = F.Controls.Find(Name, True)
        ' A missing control throws with the form and control named, rather than an index error
        ' from an empty array.
        If Found.Length = 0 Then Throw New ArgumentException(F.Name & " has no control " & Name)
        Return CType(Found(0), T)
    End Function

    Private Sub Click(F As Form, Name As String)
        Ctl(Of Button)(F, Name).PerformClick()
        ' The short pump lets events that follow the click run before the test checks anything.
        Dialogs.Pump(50)
    End Sub

    <Fact>
    Public Sub EmailSettingsKeepTheSenderWithThePasswordEncryptedAsTheLettersScreenReadsIt()
        Using d As New Dialogs(), f As New FrmEmail_Task
            f.Show() : Dialogs.Pump()
            Ctl(Of TextBox)(f, "TxtSenderName").Text = "HR office"
            Ctl(Of TextBox)(f, "TxtUserName").Text = "hr@gmail.com"
            Ctl(Of TextBox)(f, "TxtPassword").Text = "s3cret"
            Click(f, "BtnSave")
            ' No message means the save passed every check.
            Assert.Empty(d.Messages)
        End Using
        Assert.Equal("HR office|hr@gmail.com", TestDb.Scalar("SELECT SenderName + '|' + UserName FROM EmailSettings"))
        Dim Stored = TestDb.Scalar("SELECT Password FROM EmailSettings").ToString
        Assert.NotEqual("s3cret", Stored)
        ' The stored password differs from the typed text, yet Decrypt returns the typed text.
        Assert.Equal("s3cret", ClsEncr_Descr.Decrypt(Stored))
        Using f As New FrmEmail_Task
            f.Show() : Dialogs.Pump()
            ' Reopening the form proves the screen decrypts the stored value back into the box.
            Assert.Equal("s3cret", Ctl(Of TextBox)(f, "TxtPassword").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnEmailSettingWithoutNameOrWithABadAddressIsRefused()
        Using d As New Dialogs(), f As New FrmEmail_Task
            f.Show() : Dialogs.Pump()
            Ctl(Of TextBox)(f, "TxtUserName").Text = "hr@gmail.com"
            ' This first save has no sender name and is refused with SelectNameN.
            Click(f, "BtnSave")
            Ctl(Of TextBox)(f, "TxtSenderName").Text = "HR office"
            Ctl(Of TextBox)(f, "TxtUserName").Text = "hr.gmail.com"
            ' This second save has a name but an address without "@", and is refused with
            ' OnlyEimal. The assertion checks both messages in this order.
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("SelectNameN"), Cls.GetMsg("OnlyEimal")}, d.Messages)
        End Using
        ' Neither save wrote anything, so UserName is still the blank that Dispose leaves.
        Assert.Equal("", TestDb.Scalar("SELECT UserName FROM EmailSettings"))
    End Sub

    <Fact>
    Public Sub SmsSettingsKeepTheProviderAccountAsSendMobileReadsIt()
        Using d As New Dialogs(), f As New FrmSMS_Email_Task
            f.Show() : Dialogs.Pump()
            ' Index 1 is stored as TypeID "1", as the final assertion checks.
            Ctl(Of ComboBox)(f, "CmbTypeID").SelectedIndex = 1
            Ctl(Of TextBox)(f, "TxtSenderName").Text = "HRCO"
            Ctl(Of TextBox)(f, "TxtUserName").Text = "966500000000"
            Ctl(Of TextBox)(f, "TxtPassword").Text = "pw"
            Click(f, "BtnSave")
            ' Undo reloads what was saved. The combo staying at index 1 shows the save was stored
            ' and read back.
            Click(f, "BtnUndo")
            Assert.Equal(1, Ctl(Of ComboBox)(f, "CmbTypeID").SelectedIndex)
            ' Clearing the name and saving again is refused, so the stored row keeps "HRCO".
            Ctl(Of TextBox)(f, "TxtSenderName").Text = ""
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("SelectNameN")}, d.Messages)
        End Using
        ' Each column is read on its own, and the password is compared as it was typed.
        Assert.Equal({"1", "HRCO", "966500000000", "pw"}, {"TypeID", "SenderName", "UserName", "Password"}.Select(Function(c) Cls.GetEnter2("SMSSettings", c).ToString))
    End Sub
    ''' <summary>A new active employee of branch 1 with this mobile; the send screen opened and searched for him.</summary>
    Private Function SmsScreen(d As Dialogs, Code As String, Mobile As String) As FrmSendSMS
        ' @p1 fills both name columns. The employee is put in branch 1, the session branch.
        TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode, EmployeeNameA, EmployeeNameE, BranchID, Mobile) VALUES (@p0, @p1, @p1, 1, @p2)", Code, "SMS " & Code, Mobile)
        Dim f As New FrmSendSMS
        f.Show() : Dialogs.Pump()
        ' There is no pump after setting the text, so the grid must already be filtered to this
        ' one employee when the next line reads it.
        Ctl(Of TextBox)(f, "TxtSearch").Text = Code
        Dim Grid = Ctl(Of DataGridView)(f, "DGVEmployees")
        Assert.Equal({Mobile}, Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Mobile").Value.ToString))
        Return f
    End Function

    <Fact>
    Public Sub SendingToATickedEmployeeSaysThereIsNoInternetConnection()
        ' The settings are filled so that sending passes the settings check and reaches the
        ' connection attempt, which the test expects to fail.
        TestDb.Scalar("UPDATE SMSSettings SET SenderName='HRCO', UserName='u', Password='p'")
        Using d As New Dialogs(), f = SmsScreen(d, "951201", "0512345678")
            Ctl(Of DataGridView)(f, "DGVEmployees").Rows(0).Cells("SelectA").Value = True
            Ctl(Of TextBox)(f, "TxtMessage").Text = "Hello"
            Click(f, "BtnSend")
            Assert.Equal({Cls.GetMsg("InterntNotfoundN")}, d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub NoTextNoTickedMobileOrNoSmsSettingsSendsNothing()
        ' Trace: no text gives MessageTextN. Text with no tick gives EmpNa. A tick with mobile
        ' "123" gives EmpNa again. A 12-digit mobile starting 966 passes, but the blanked settings
        ' give SmsSettingsN.
        Using d As New Dialogs(), f = SmsScreen(d, "951202", "123")
            Click(f, "BtnSend")
            Ctl(Of TextBox)(f, "TxtMessage").Text = "Hello"
            Click(f, "BtnSend")
            Ctl(Of DataGridView)(f, "DGVEmployees").Rows(0).Cells("SelectA").Value = True
            Click(f, "BtnSend")
            Ctl(Of DataGridView)(f, "DGVEmployees").Rows(0).Cells("Mobile").Value = "966512345678"
            Click(f, "BtnSend")
            Assert.Equal({Cls.GetMsg("MessageTextN"), Cls.GetMsg("EmpNa"), Cls.GetMsg("EmpNa"), Cls.GetMsg("SmsSettingsN")}, d.Messages)
        End Using
    End Sub
    <Fact>
    Public Sub TheStylesScreenKeepsOneMainWindowBackgroundOrNone()
        Dim Pic = IO.Path.Combine(IO.Path.GetTempPath(), "i19background.png")
        ' The bitmap is 6 pixels wide, and that width is checked on the picture box later.
        Using B As New Drawing.Bitmap(6, 4) : B.Save(Pic, Drawing.Imaging.ImageFormat.Png) : End Using
        Using d As New Dialogs(), f As New FrmStyleSystem
            f.Show() : Dialogs.Pump()
            ' Saving before any picture is chosen is refused with SelectImageN.
            Click(f, "BtnSave")
            Assert.Equal({Cls.GetMsg("SelectImageN")}, d.Messages)
            ' Saving the same file twice must replace the row, not add a second one.
            For i = 1 To 2
                ' OpenFileDialog1 is a non-public instance property read by reflection. Setting
                ' its FileName gives the save a picture without the dialog being shown.
                CType(f.GetType().GetProperty("OpenFileDialog1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), OpenFileDialog).FileName = Pic
                Click(f, "BtnSave")
            Next
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT count(*) FROM LogoHR")))
            ' The stored bytes must equal the file's bytes exactly.
            Assert.Equal(IO.File.ReadAllBytes(Pic), CType(TestDb.Scalar("SELECT ImageHo FROM LogoHR"), Byte()))
            Assert.Equal(6, Ctl(Of PictureBox)(f, "PicBackground").Image.Width)
            ' Delete removes the row and clears the picture box.
            Click(f, "BtnDelete")
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT count(*) FROM LogoHR")))
            Assert.Null(Ctl(Of PictureBox)(f, "PicBackground").Image)
        End Using
    End Sub
End Class
