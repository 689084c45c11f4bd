Imports Classes
Imports System.Data.SqlClient

''' <summary>
''' Options of the program: shows and saves the one row of SettingSystemHR that the other parts
''' read (alerts, calendar, icons screen, printing, attendance allowances, end of service, backup).
''' </summary>
Public Class FrmOptionsSystem
    Dim Clsmain As New ClsClasses

    Private Sub FrmOptionsSystem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSetting()
    End Sub

    ''' <summary>
    ''' Fills the controls from the first SettingSystemHR row. Empty values show as off, 0 or the
    ''' first choice.
    ''' </summary>
    Private Sub LoadSetting()
        ' Any failure here ends the load at that field without a message, for example a missing
        ' column or a stored value CBool can't read. Controls above that field then show stored
        ' values, and those below keep what they had.
        Try
            Dim Tb As New DataTable
            ' Every row is read but only the first is shown. UPDATERECORD's statement has no
            ' WHERE, so it writes the same values to every row.
            Dim Ad As New SqlDataAdapter("SELECT * FROM SettingSystemHR", SqlConstring)
            Ad.Fill(Tb)
            Ad.Dispose()
            ' With no row the controls keep their designer values. A save then changes nothing,
            ' since UPDATERECORD only updates and never inserts.
            If Tb.Rows.Count = 0 Then Exit Sub
            Dim R As DataRow = Tb.Rows(0)

            ' Lists store the position of the chosen item, because SelectedIndex is what
            ' UPDATERECORD writes. Reordering a list's items therefore changes what the stored
            ' numbers mean.
            CmbTypeCalendar.SelectedIndex = ListValue(R("TypeCalendarNo"), CmbTypeCalendar)
            ChkShowIcons.Checked = CheckValue(R("ShowIcons"))
            ChkPrintNameC.Checked = CheckValue(R("PrintNameC"))

            ChkAramPossPort.Checked = CheckValue(R("AramPossPortCh"))
            ' NumValue clamps to the control's range because assigning a Value outside
            ' Minimum..Maximum throws, which would end the load here.
            NumAramPossPortDay.Value = NumValue(R("AramPossPortDay"), NumAramPossPortDay)
            ChkAramCon.Checked = CheckValue(R("AramConCh"))
            NumAramConDay.Value = NumValue(R("AramConDay"), NumAramConDay)
            ChkAramDocument.Checked = CheckValue(R("AramDocumentCh"))
            NumAramDocumentDay.Value = NumValue(R("AramDocumentDay"), NumAramDocumentDay)
            ChkAramOhd.Checked = CheckValue(R("AramOhdCh"))
            NumAramDocumentOhda.Value = NumValue(R("AramDocumentOhda"), NumAramDocumentOhda)
            ChkAramLeave.Checked = CheckValue(R("AramLeaveCh"))
            NumAramLeaveDay.Value = NumValue(R("AramLeaveDay"), NumAramLeaveDay)

            NumOpenPeriodOne.Value = NumValue(R("OpenPeriodOne"), NumOpenPeriodOne)
            NumOpenPeriodTwo.Value = NumValue(R("OpenPeriodTwo"), NumOpenPeriodTwo)
            NumClosePeriodOne.Value = NumValue(R("ClosePeriodOne"), NumClosePeriodOne)
            NumClosePeriodTwo.Value = NumValue(R("ClosePeriodTwo"), NumClosePeriodTwo)
            CmbChAbsent.SelectedIndex = ListValue(R("ChAbsent"), CmbChAbsent)
            CmbDayMoType.SelectedIndex = ListValue(R("DayMoType"), CmbDayMoType)

            CmbChkBouns.SelectedIndex = ListValue(R("ChkBouns"), CmbChkBouns)
            NumBounsYears.Value = NumValue(R("BounsYears"), NumBounsYears)
            NumBounsDays.Value = NumValue(R("BounsDays"), NumBounsDays)
            NumBounsFiveYear.Value = NumValue(R("BounsFiveYear"), NumBounsFiveYear)
            NumLeaveYears.Value = NumValue(R("LeaveYears"), NumLeaveYears)
            NumLeaveFiveYear.Value = NumValue(R("LeaveFiveYear"), NumLeaveFiveYear)

            ChkCeateBackupExitP.Checked = CheckValue(R("CeateBackupExitP"))
            ' ToString turns a DBNull path into an empty string.
            TxtBackupPath.Text = R("BackupPath").ToString
            TxtBackupPathDoc.Text = R("BackupPathDoc").ToString
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Null or empty reads as unchecked. Otherwise CBool takes a bit, a number (nonzero is True) or
    ''' "True"/"False" text, and anything else throws into LoadSetting's catch.
    ''' </summary>
    Private Function CheckValue(ByVal V As Object) As Boolean
        If IsDBNull(V) OrElse V.ToString = "" Then Return False
        Return CBool(V)
    End Function

    Private Function NumValue(ByVal V As Object, ByVal Num As NumericUpDown) As Decimal
        ' Val reads the leading number of the text and gives 0 for empty or null text, and the
        ' result is then clamped. With Minimum 0 and Maximum 100, "250" shows as 100, "-3" as 0
        ' and "12 days" as 12.
        Return Math.Min(Math.Max(CDec(Val(V.ToString)), Num.Minimum), Num.Maximum)
    End Function

    Private Function ListValue(ByVal V As Object, ByVal Cmb As ComboBox) As Integer
        ' CInt rounds Val's result, and any index outside the list's items falls back to the first
        ' item. With three items, 5 or -1 give 0, while "1.6" gives 2.
        Dim I As Integer = CInt(Val(V.ToString))
        If I < 0 Or I >= Cmb.Items.Count Then I = 0
        Return I
    End Function

    ''' <summary>
    ''' The connection is opened before the Try, so a failure to open is not caught here and reaches
    ''' the button or key handler.
    ''' </summary>
    Private Sub UPDATERECORD()
        Dim CON As New SqlConnection
        CON.ConnectionString = SqlConstring
        CON.Open()
        Dim CMD As New SqlCommand
        CMD.Connection = CON
        CMD.CommandType = CommandType.Text
        Try
            ' There is no WHERE clause, so every row of SettingSystemHR takes these values, and
            ' with no row nothing is stored.
            CMD.CommandText = "Update SettingSystemHR set TypeCalendarNo=@TypeCalendarNo, ShowIcons=@ShowIcons, PrintNameC=@PrintNameC, " &
                "AramPossPortCh=@AramPossPortCh, AramPossPortDay=@AramPossPortDay, AramConCh=@AramConCh, AramConDay=@AramConDay, " &
                "AramDocumentCh=@AramDocumentCh, AramDocumentDay=@AramDocumentDay, AramOhdCh=@AramOhdCh, AramDocumentOhda=@AramDocumentOhda, " &
                "AramLeaveCh=@AramLeaveCh, AramLeaveDay=@AramLeaveDay, OpenPeriodOne=@OpenPeriodOne, OpenPeriodTwo=@OpenPeriodTwo, " &
                "ClosePeriodOne=@ClosePeriodOne, ClosePeriodTwo=@ClosePeriodTwo, ChAbsent=@ChAbsent, DayMoType=@DayMoType, ChkBouns=@ChkBouns, " &
                "BounsYears=@BounsYears, BounsDays=@BounsDays, BounsFiveYear=@BounsFiveYear, LeaveYears=@LeaveYears, LeaveFiveYear=@LeaveFiveYear, " &
                "CeateBackupExitP=@CeateBackupExitP, BackupPath=@BackupPath, BackupPathDoc=@BackupPathDoc"
            ' An unselected list gives -1 here, which ListValue shows as the first item on the
            ' next load.
            CMD.Parameters.AddWithValue("@TypeCalendarNo", CmbTypeCalendar.SelectedIndex)
            CMD.Parameters.AddWithValue("@ShowIcons", ChkShowIcons.Checked)
            CMD.Parameters.AddWithValue("@PrintNameC", ChkPrintNameC.Checked)
            CMD.Parameters.AddWithValue("@AramPossPortCh", ChkAramPossPort.Checked)
            CMD.Parameters.AddWithValue("@AramPossPortDay", NumAramPossPortDay.Value)
            CMD.Parameters.AddWithValue("@AramConCh", ChkAramCon.Checked)
            CMD.Parameters.AddWithValue("@AramConDay", NumAramConDay.Value)
            CMD.Parameters.AddWithValue("@AramDocumentCh", ChkAramDocument.Checked)
            CMD.Parameters.AddWithValue("@AramDocumentDay", NumAramDocumentDay.Value)
            CMD.Parameters.AddWithValue("@AramOhdCh", ChkAramOhd.Checked)
            CMD.Parameters.AddWithValue("@AramDocumentOhda", NumAramDocumentOhda.Value)
            CMD.Parameters.AddWithValue("@AramLeaveCh", ChkAramLeave.Checked)
            CMD.Parameters.AddWithValue("@AramLeaveDay", NumAramLeaveDay.Value)
            CMD.Parameters.AddWithValue("@OpenPeriodOne", NumOpenPeriodOne.Value)
            CMD.Parameters.AddWithValue("@OpenPeriodTwo", NumOpenPeriodTwo.Value)
            CMD.Parameters.AddWithValue("@ClosePeriodOne", NumClosePeriodOne.Value)
            CMD.Parameters.AddWithValue("@ClosePeriodTwo", NumClosePeriodTwo.Value)
            CMD.Parameters.AddWithValue("@ChAbsent", CmbChAbsent.SelectedIndex)
            CMD.Parameters.AddWithValue("@DayMoType", CmbDayMoType.SelectedIndex)
            CMD.Parameters.AddWithValue("@ChkBouns", CmbChkBouns.SelectedIndex)
            CMD.Parameters.AddWithValue("@BounsYears", NumBounsYears.Value)
            CMD.Parameters.AddWithValue("@BounsDays", NumBounsDays.Value)
            CMD.Parameters.AddWithValue("@BounsFiveYear", NumBounsFiveYear.Value)
            CMD.Parameters.AddWithValue("@LeaveYears", NumLeaveYears.Value)
            CMD.Parameters.AddWithValue("@LeaveFiveYear", NumLeaveFiveYear.Value)
            CMD.Parameters.AddWithValue("@CeateBackupExitP", ChkCeateBackupExitP.Checked)
            ' Paths are trimmed before storing; the text boxes are refreshed by the reload below.
            CMD.Parameters.AddWithValue("@BackupPath", TxtBackupPath.Text.Trim)
            CMD.Parameters.AddWithValue("@BackupPathDoc", TxtBackupPathDoc.Text.Trim)
            CMD.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        ' These lines run whatever the update's outcome, because the Catch above swallows every
        ' error without a message.
        CMD.Dispose()
        CON.Close()
        ' Reloading shows what was actually stored. After a failed update the form returns to the
        ' old values, which is the only visible sign of the failure.
        LoadSetting()
    End Sub

    Private Sub BrowseFolder(ByVal Txt As TextBox)
        ' Starting the dialog at the current path lets the user adjust it; Cancel leaves the text
        ' unchanged.
        FolderBrowserDialog1.SelectedPath = Txt.Text
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            Txt.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub BtnBackupPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBackupPath.Click
        BrowseFolder(TxtBackupPath)
    End Sub

    Private Sub BtnBackupPathDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBackupPathDoc.Click
        BrowseFolder(TxtBackupPathDoc)
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        UPDATERECORD()
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        LoadSetting()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F5 saves and F6 reloads like the buttons, and both keys are still passed on to the base
        ' handler. Escape closes the form and returns True so the key is not processed further.
        If keyData = Keys.F5 Then
            UPDATERECORD()
        ElseIf keyData = Keys.F6 Then
            LoadSetting()
        ElseIf keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
