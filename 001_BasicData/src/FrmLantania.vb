' Builds an alert summary. On load it reads five day-count settings through ClsClasses and turns
' each into a cutoff date of today plus that many days. It then counts matching passport,
' contract, company record, ViewOhda and leave rows with MaxAccount, showing each count in a text
' box, or "---" when the setting comes back empty. Clicking a count opens the matching detail form
' under the same MDI parent, while Enter steps through controls and Escape closes the form.
Imports System.Data.SqlClient
Imports Classes

Public Class FrmLantania
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Shared helper used for every settings read, calendar conversion and count query in the load
    ''' handler.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    Private Sub FrmLantania_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Valuedate As String = ""
        Dim DaysEndContract As String
        ' The setting is used as a number of days ahead. Val turns "" into 0, so the cutoff below
        ' is still computed without error before the empty check decides to show "---".
        DaysEndContract = Clsmain.GetEnter4("SettingSystemHR", "AramPossPortDay", "AramPossPortCh", "True")

        ' When TypeCalendarNo is not "0", the Gregorian cutoff is converted to ar-Sa calendar text
        ' before being compared with EndNewDateG. For example, "30" gives today plus 30 days as
        ' yyyy/MM/dd, which is then converted.
        If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
            Valuedate = Format(DateAdd("D", CInt(Val(DaysEndContract)), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")
        Else
            Valuedate = Clsmain.ConvertDateCalendar(CDate(Format(DateAdd("D", CInt(Val(DaysEndContract)), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")), "Gregorian", "ar-Sa")
        End If

        If DaysEndContract = "" Then
            TxtCountPassNo.Text = "---"
        Else
            ' Counts ViewPassport rows with Active = 0 whose EndNewDateG is the latest for that
            ' employee and TypeID and is on or before the cutoff, so superseded rows are not
            ' counted.
            TxtCountPassNo.Text = Clsmain.MaxAccount("Select count(*) as P from ViewPassport where Active =0 and EndNewDateG <='" & Valuedate & "' and EndNewDateG in (select DISTINCT max(EndNewDateG) from PassportData WHERE PassportData.EmployeeCode=ViewPassport.EmployeeCode AND PassportData.TypeID=ViewPassport.TypeID)")
        End If
        '....................................................
        Dim DaysEndContract6 As String
        DaysEndContract6 = Clsmain.GetEnter4("SettingSystemHR", "AramConDay", "AramConCh", "True")
        If DaysEndContract6 = "" Then
            TxtCountConNo.Text = "---"
        Else
            ' The contract cutoff is always a Gregorian yyyy/MM/dd string with no calendar switch,
            ' and only each employee's latest ContractEnd is counted.
            TxtCountConNo.Text = Clsmain.MaxAccount("SELECT count(*) as C" &
            " FROM dbo.ViewContract WHERE Active=0 and (ContractEnd IN" &
                        " (SELECT  MAX(ContractEnd) AS DE FROM  dbo.ViewContract AS ViewContract_1 WHERE    (EmployeeCode = dbo.ViewContract.EmployeeCode))) and ContractEnd <='" & Format(DateAdd("D", CInt(Val(DaysEndContract6)), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd") & "'")
        End If
        '....................................................
        Dim DocumentDay As String
        ' Valuedate is overwritten here, replacing the passport cutoff, using the same calendar
        ' rule.
        DocumentDay = Clsmain.GetEnter4("SettingSystemHR", "AramDocumentDay", "AramDocumentCh", "True")

        If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
            Valuedate = Format(DateAdd("D", CInt(Val(DocumentDay)), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")
        Else
            Valuedate = Clsmain.ConvertDateCalendar(CDate(Format(DateAdd("D", CInt(Val(DocumentDay)), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")), "Gregorian", "ar-Sa")
        End If

        If DocumentDay = "" Then
            TxtCountDocNo.Text = "---"
        Else
            ' The IN list holds the latest EndNewDateG of each TypeRecord. A row counts if its
            ' date equals any of those maxima and is on or before the cutoff.
            TxtCountDocNo.Text = Clsmain.MaxAccount("Select count(*) as D from dbo.RecordsCompany where EndNewDateG <='" & Valuedate & "' and EndNewDateG in (select DISTINCT max(EndNewDateG) from dbo.RecordsCompany group by TypeRecord)")
        End If

        Dim DayOdaDay As String
        DayOdaDay = Clsmain.GetEnter4("SettingSystemHR", "AramDocumentOhda", "AramOhdCh", "True")
        If DayOdaDay = "" Then
            TxtCountOdaNo.Text = "---"
        Else
            ' Counts ViewOhda rows with RetOhdaDone 'False' whose ReDate is on or before the
            ' Gregorian cutoff.
            TxtCountOdaNo.Text = Clsmain.MaxAccount("SELECT count(*) as O " &
            " FROM dbo.ViewOhda WHERE Active=0 and  ReDate <='" & Format(DateAdd("D", CInt(Val(DayOdaDay)), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd") & "' and RetOhdaDone='False'")
        End If
        '....................................................
        Dim DaysEndLeave10 As String
        DaysEndLeave10 = Clsmain.GetEnter4("SettingSystemHR", "AramLeaveDay", "AramLeaveCh", "True")
        If DaysEndLeave10 = "" Then
            TxtCountLeaveNo.Text = "---"
        Else
            ' Uses strict less-than, so leaves ending exactly on the cutoff day are not counted,
            ' unlike the other queries.
            TxtCountLeaveNo.Text = Clsmain.MaxAccount("Select count(*) as L from ViewLeave where Active=0 and RetLeaveDone='False' and LeaveEnd <'" & Format(DateAdd("D", CInt(Val(DaysEndLeave10)), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd") & "'")
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus like Tab, and Escape closes the form and stops here. Every other key
    ''' then goes on to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            ' There is no Return here, so after a Tab is queued the Enter key also reaches the
            ' base handler at the end.
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Each count box creates a new detail form on every click and shows it as a child of this
    ''' form's MDI parent.
    ''' </summary>
    Private Sub TxtCountConNo_Click(sender As Object, e As EventArgs) Handles TxtCountConNo.Click
        Dim frm As New FrmAramContract
        frm.MdiParent = MdiParent
        frm.Show()
    End Sub
    Private Sub TxtCountPassNo_Click(sender As Object, e As EventArgs) Handles TxtCountPassNo.Click
        Dim frm As New FrmAramPossPorts
        frm.MdiParent = MdiParent
        frm.Show()
    End Sub
    Private Sub TxtCountLeaveNo_Click(sender As Object, e As EventArgs) Handles TxtCountLeaveNo.Click
        Dim frm As New FrmAramLeave
        frm.MdiParent = MdiParent
        frm.Show()
    End Sub
    Private Sub TxtCountDocNo_Click(sender As Object, e As EventArgs) Handles TxtCountDocNo.Click
        Dim frm As New FrmAramDocumentCompany
        frm.MdiParent = MdiParent
        frm.Show()
    End Sub

    Private Sub TxtCountOdaNo_Click(sender As Object, e As EventArgs) Handles TxtCountOdaNo.Click
        Dim frm As New FrmAramOhda
        frm.MdiParent = MdiParent
        frm.Show()
    End Sub
End Class
