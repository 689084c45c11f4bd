Imports Classes

Public Class ClassesRulesTests
    Private ReadOnly Cls As New ClsClasses

    <Fact>
    Public Sub GetMsgReadsTheMessageTable()
        ' GetMsg looks a key up in the message table, and an unknown key gives Nothing rather than
        ' an empty string or an exception, as the third assertion pins.
        Assert.Equal("Human Resources", Cls.GetMsg("HeaderRepN"))
        Assert.Equal("Do you want to delete this record?", Cls.GetMsg("DeleteN"))
        Assert.Null(Cls.GetMsg("NoSuchKey"))
    End Sub

    <Fact>
    Public Sub AmountsInWords()
        ' The whole riyals and the fraction are spelled separately and joined by "And", so 0.5
        ' reads as fifty halalahs; zero gives an empty string instead of a word for zero.
        Assert.Equal("One Hundred Twenty Five Riyals And Fifty Halalahs", Cls.tafketEng(125.5))
        Assert.Equal("", Cls.tafketEng(0))
        Assert.Equal("مائة و خمسة و عشرون ريال و خمسون هللة", Cls.tafket(125.5))
        ' 2011, 3000, 15000 and one million each check a different Arabic form of the thousands,
        ' and a negative amount gives an empty string.
        Assert.Equal("ألفان و أحد عشر ريال", Cls.tafket(2011))
        Assert.Equal("ثلاثة آلاف ريال", Cls.tafket(3000))
        Assert.Equal("خمسة عشر ألف ريال", Cls.tafket(15000))
        Assert.Equal("مليون ريال", Cls.tafket(1000000))
        Assert.Equal("", Cls.tafket(-4))
    End Sub

    <Fact>
    Public Sub ConvertDateCalendarBetweenGregorianAndHijri()
        Dim d As New Date(2024, 3, 11)
        ' The result is yyyy/MM/dd in the named calendar whatever culture is passed, and a
        ' calendar name other than Gregorian or Hijri gives an empty string.
        Assert.Equal("2024/03/11", Cls.ConvertDateCalendar(d, "Gregorian", "ar-Sa"))
        Assert.Equal("1445/09/02", Cls.ConvertDateCalendar(d, "Hijri", "en-US"))
        Assert.Equal("", Cls.ConvertDateCalendar(d, "Julian", "en-US"))
    End Sub

    <Fact>
    Public Sub DatePickerTakesAHijriDateInEitherCalendarSetting()
        TestDb.Use()
        Using f As New Form, p As New NullableDateTimePicker
            f.Controls.Add(p) : f.Show() : Dialogs.Pump()
            Dim Box = Function(n As String) p.Controls.Find(n, True)(0)
            ' Gregorian setting: a Hijri year typed in the boxes turns into its Gregorian date.
            Box("TxtDay").Text = "15" : Box("TxtMonth").Text = "06" : Box("TxtYear").Text = "1445"
            ' The expected text comes from the same UmAlQuraCalendar conversion formatted with
            ' invariant digits, so the test rests on no hand-computed date.
            Assert.Equal(New Date(1445, 6, 15, New Globalization.UmAlQuraCalendar).ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture), p.Text)
            ' Hijri setting: a Hijri date stays as it is, and the boxes show it.
            TestDb.Scalar("UPDATE SettingSystemHR SET TypeCalendarNo=1")
            ' The Finally puts TypeCalendarNo back to 0 even when an assertion fails, so later
            ' tests on the shared database see the Gregorian setting.
            Try
                p.Text = "1445/06/15"
                Assert.Equal({"1445/06/15", "1445", "06", "15"}, {p.Text, Box("TxtYear").Text, Box("TxtMonth").Text, Box("TxtDay").Text})
            Finally
                TestDb.Scalar("UPDATE SettingSystemHR SET TypeCalendarNo=0")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub EncryptionRoundTrip()
        ' Encrypt must change a text that has a non-ASCII character, and both the shared Decrypt
        ' and the instance DecryptPassword must bring it back; text that was never encrypted gives
        ' an empty string instead of an exception.
        Dim Stored As String = ClsEncr_Descr.Encrypt("sa-Pässword")
        Assert.NotEqual("sa-Pässword", Stored)
        Assert.Equal("sa-Pässword", ClsEncr_Descr.Decrypt(Stored))
        Assert.Equal("sa-Pässword", New ClsEncr_Descr().DecryptPassword(Stored))
        Assert.Equal("", ClsEncr_Descr.Decrypt("not encrypted"))
    End Sub
End Class
