Imports Classes

Public Class ClassesRulesTests
    Private ReadOnly Cls As New ClsClasses

    <Fact>
    Public Sub GetMsgReadsTheMessageTable()
        Assert.Equal("Human Resources", Cls.GetMsg("HeaderRepN"))
        Assert.Equal("Do you want to delete this record?", Cls.GetMsg("DeleteN"))
        Assert.Null(Cls.GetMsg("NoSuchKey"))
    End Sub

    <Fact>
    Public Sub AmountsInWords()
        Assert.Equal("One Hundred Twenty Five Riyals And Fifty Halalahs", Cls.tafketEng(125.5))
        Assert.Equal("", Cls.tafketEng(0))
        Assert.Equal("مائة و خمسة و عشرون ريال و خمسون هللة", Cls.tafket(125.5))
        Assert.Equal("ألفان و أحد عشر ريال", Cls.tafket(2011))
        Assert.Equal("ثلاثة آلاف ريال", Cls.tafket(3000))
        Assert.Equal("خمسة عشر ألف ريال", Cls.tafket(15000))
        Assert.Equal("مليون ريال", Cls.tafket(1000000))
        Assert.Equal("", Cls.tafket(-4))
    End Sub

    <Fact>
    Public Sub ConvertDateCalendarBetweenGregorianAndHijri()
        Dim d As New Date(2024, 3, 11)
        Assert.Equal("2024/03/11", Cls.ConvertDateCalendar(d, "Gregorian", "ar-Sa"))
        Assert.Equal("1445/09/02", Cls.ConvertDateCalendar(d, "Hijri", "en-US"))
        Assert.Equal("", Cls.ConvertDateCalendar(d, "Julian", "en-US"))
    End Sub

    <Fact>
    Public Sub EncryptionRoundTrip()
        Dim Stored As String = ClsEncr_Descr.Encrypt("sa-Pässword")
        Assert.NotEqual("sa-Pässword", Stored)
        Assert.Equal("sa-Pässword", ClsEncr_Descr.Decrypt(Stored))
        Assert.Equal("sa-Pässword", New ClsEncr_Descr().DecryptPassword(Stored))
        Assert.Equal("", ClsEncr_Descr.Decrypt("not encrypted"))
    End Sub
End Class
