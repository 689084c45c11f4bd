Imports Classes
Imports SettingSystem

Public Class SettingSystemTests
    Implements IDisposable
    Private ReadOnly Cls As New ClsClasses
    ''' <summary>
    ''' This is a copy of the whole settings table, taken before the test. Dispose writes it back.
    ''' </summary>
    Private ReadOnly Saved As New DataTable

    ''' <summary>Keeps the settings row of the first rows, given back after each test.</summary>
    Public Sub New()
        TestDb.Use()
        ' The setting part's values are set again with the language fixed to "en-Us", whatever Use
        ' was given.
        Call New ClsSetting().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, "False", "en-Us", TestDb.Name, "", "1", "sa", "sa")
        Using a As New SqlDataAdapter("SELECT * FROM SettingSystemHR", TestDb.ConnectionString)
            a.Fill(Saved)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ID is left out of the SET list, so only the data columns are written back.
        Dim Cols = Saved.Columns.Cast(Of DataColumn).Where(Function(c) c.ColumnName <> "ID").ToList()
        ' The UPDATE has no WHERE clause, so every row gets the first saved row's values. There is
        ' one parameter for each column, named after it.
        Using Cn As New SqlConnection(TestDb.ConnectionString), Cmd As New SqlCommand("UPDATE SettingSystemHR SET " & String.Join(", ", Cols.Select(Function(c) c.ColumnName & "=@" & c.ColumnName)), Cn)
            ' A null cell comes back as DBNull and is written back as null. An empty table would
            ' make Rows(0) throw.
            For Each c In Cols : Cmd.Parameters.AddWithValue("@" & c.ColumnName, Saved.Rows(0)(c)) : Next
            Cn.Open()
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>A control of a form by its name (the designer's fields are Friend to the part).</summary>
    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        ' There is no check here: a missing control fails with an index error.
        Return CType(F.Controls.Find(Name, True)(0), T)
    End Function

    <Fact>
    Public Sub OptionsScreenSavesTheSettingsTheProgramReads()
        ' The folder is only stored as a path, and the test never creates it.
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "HRBackup")
        Using d As New Dialogs(), f As New FrmOptionsSystem
            f.Show() : Dialogs.Pump()
            Ctl(Of ComboBox)(f, "CmbTypeCalendar").SelectedIndex = 1
            Ctl(Of CheckBox)(f, "ChkShowIcons").Checked = False
            Ctl(Of CheckBox)(f, "ChkAramCon").Checked = True
            Ctl(Of NumericUpDown)(f, "NumAramConDay").Value = 45
            Ctl(Of CheckBox)(f, "ChkAramLeave").Checked = False
            Ctl(Of NumericUpDown)(f, "NumClosePeriodOne").Value = 1.5D
            ' Index 2 is expected to be stored as ChkBouns "2".
            Ctl(Of ComboBox)(f, "CmbChkBouns").SelectedIndex = 2
            Ctl(Of CheckBox)(f, "ChkCeateBackupExitP").Checked = True
            Ctl(Of TextBox)(f, "TxtBackupPath").Text = Folder
            Ctl(Of Button)(f, "BtnSave").PerformClick()
            Assert.Empty(d.Messages)
        End Using
        Assert.Equal("1", Cls.GetEnter2("SettingSystemHR", "TypeCalendarNo").ToString)
        Assert.False(CBool(Cls.GetEnter2("SettingSystemHR", "ShowIcons")))
        ' With its check on, the day count 45 is read back. With the leave check off, the same
        ' kind of read gives an empty string.
        Assert.Equal("45", Cls.GetEnter4("SettingSystemHR", "AramConDay", "AramConCh", "True").ToString)
        Assert.Equal("", Cls.GetEnter4("SettingSystemHR", "AramLeaveDay", "AramLeaveCh", "True").ToString)
        ' Val parses the stored text with "." as the decimal mark, so trailing zeros such as
        ' "1.50" still compare equal to 1.5.
        Assert.Equal(1.5, Val(TestDb.Scalar("SELECT ClosePeriodOne FROM SettingSystemHR").ToString))
        Assert.Equal("2", Cls.GetEnter2("SettingSystemHR", "ChkBouns").ToString)
        ' The WHERE clause returns Nothing unless the backup flag was stored as 'True', which
        ' makes the equality fail.
        Assert.Equal(Folder, TestDb.Scalar("SELECT BackupPath FROM SettingSystemHR WHERE CeateBackupExitP='True'"))

        ' Opened again, the screen shows what was saved.
        Using f As New FrmOptionsSystem
            f.Show() : Dialogs.Pump()
            ' The reopened screen must load each saved value back into its control.
            Assert.Equal(1, Ctl(Of ComboBox)(f, "CmbTypeCalendar").SelectedIndex)
            Assert.Equal(45D, Ctl(Of NumericUpDown)(f, "NumAramConDay").Value)
            Assert.False(Ctl(Of CheckBox)(f, "ChkAramLeave").Checked)
            Assert.Equal(Folder, Ctl(Of TextBox)(f, "TxtBackupPath").Text)
        End Using
    End Sub

    <Fact>
    Public Sub RegistrationWithoutAConnectionSaysSoAndStoresNothing()
        Using d As New Dialogs(), f As New FrmRegisteration
            f.Show() : Dialogs.Pump()
            ' On opening, the label reports the version as not active and the online button is
            ' enabled.
            Assert.Equal(Cls.GetMsg("VerNotActiveN"), Ctl(Of Label)(f, "LblPActive").Text)
            Assert.True(Ctl(Of Button)(f, "BtnReOnline").Enabled)

            ' A key of the wrong length is refused before any connection is tried.
            Ctl(Of TextBox)(f, "TxtInvoiceNo").Text = "1001"
            Ctl(Of MaskedTextBox)(f, "DateInvoice").Text = "2024/01/15"
            ' The key "12345" has the wrong length and is refused with EnterKey.
            Ctl(Of MaskedTextBox)(f, "MaskProductNo").Text = "12345"
            Ctl(Of Button)(f, "BtnReOnline").PerformClick()
            Assert.Equal({Cls.GetMsg("EnterKey")}, d.Messages)

            ' Clearing the list means the next assertion sees only the new message.
            d.Messages.Clear()
            ' A key of four dash-separated groups of five passes the length check and reaches the
            ' connection attempt, which fails with InterntNotfoundN.
            Ctl(Of MaskedTextBox)(f, "MaskProductNo").Text = "ABCDE-FGHIJ-KLMNO-PQRST"
            Ctl(Of Button)(f, "BtnReOnline").PerformClick()
            Assert.Equal({Cls.GetMsg("InterntNotfoundN")}, d.Messages)
        End Using
        ' Appending "" turns Nothing into "", so the assertion holds whether the registry value is
        ' missing or empty.
        Assert.Equal("", CStr(Cls.GetRegValueDemo(ModSettingNames.ApplicationDemo, ModSettingNames.KeySTrSC)) & "")
        Assert.Equal("", CStr(Cls.GetRegValueDemo(ModSettingNames.ApplicationDemo, ModSettingNames.KeySTr)) & "")
    End Sub

    ''' <summary>The registry names FrmRegisteration writes (ModSetting is Friend to its part).</summary>
    Private Class ModSettingNames
        Public Const ApplicationDemo As String = "INVDHR"
        Public Const KeySTr As String = "KeyInvHR"
        Public Const KeySTrSC As String = "KeyInvScHR"
    End Class
End Class
