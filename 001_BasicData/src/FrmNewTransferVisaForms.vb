Imports Reports
Imports System.Data.SqlClient

''' <summary>
''' The government request to transfer an employee's sponsorship, printed on the form the visa and
''' passport requests use (RptEstmartJwazat, code 12) with the employee's papers, the current sponsor
''' and the new one. Nothing is stored.
''' </summary>
Public Class FrmNewTransferVisaForms
    Dim Clsmain As New Classes.ClsClasses
    Dim ObE(26) As Object

    ''' <summary>
    ''' The checks of FrmNewVisaForms, in its order: nationality and profession take the focus only.
    ''' </summary>
    Public Function Validations() As Boolean
        ' "0" is the value FillComboBoxes selects right after loading, so an employee picker
        ' nobody has touched fails this check. The employee checks compare with the text "0",
        ' while nationality and profession below compare with the number 0.
        If CmbEmpNo.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Return False
        End If
        If CmbEmpName.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            Return False
        End If
        ' These text checks reject only an empty box, so a box holding just spaces passes.
        ' Religion and the new sponsor are never checked, so an unchosen sponsor prints as an
        ' empty slot 23.
        If TxtJCity.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("LocationPassport"), Clsmain.GetMsg("HeaderRepN"))
            TxtJCity.Focus()
            Return False
        End If
        If TxtPeriod.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("PeriodIDno"), Clsmain.GetMsg("HeaderRepN"))
            TxtPeriod.Focus()
            Return False
        End If
        If TxtIndCode.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("IDno"), Clsmain.GetMsg("HeaderRepN"))
            TxtIndCode.Focus()
            Return False
        End If
        If CmbNationality.SelectedValue = 0 Then
            CmbNationality.Focus()
            Return False
        End If
        If CmbLis.SelectedValue = 0 Then
            CmbLis.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F10 browses even while CmbEmpNo is disabled, but F12 does not. Escape returns True and stops
    ''' there. After F4, F10 or F12 has acted, the key still goes on to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = Keys.F4 AndAlso BtnPrint.Enabled Then BTNPRINTED()
        If keyData = Keys.F10 Then BTNBROWSEEMPLOYEE()
        If keyData = Keys.Escape AndAlso BtnExit.Enabled Then Me.Close() : Return True
        If keyData = Keys.F12 AndAlso CmbEmpNo.Enabled Then BTNBROWSEEMPLOYEE()
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Fills the slots as FrmNewVisaForms does (the name padded with " -" to four words, the sponsor
    ''' type in reverse button order); slot 23 is the new sponsor and slot 24 the employee whose photo
    ''' the header shows. Slots 14 to 16 belong to the passport form only.
    ''' </summary>
    Sub BTNPRINTED()
        ' Any exception, whether from a lookup, the report file or the report form, is swallowed
        ' here, and then no report opens.
        Try
            If Not Validations() Then Exit Sub
            Dim Words As Integer = System.Text.RegularExpressions.Regex.Matches(CmbEmpName.Text, "\S+").Count
            Dim Rasmi As Integer = 0
            ' RadioButton11, 12 and 13 give 3, 2 and 1, and anything else gives 0, including
            ' RadioButton14. ShowEmp maps SType "3", "2", "1" and "0" back to these same buttons,
            ' so a loaded sponsor type prints as its stored number.
            If RadioButton11.Checked Then
                Rasmi = 3
            ElseIf RadioButton12.Checked Then
                Rasmi = 2
            ElseIf RadioButton13.Checked Then
                Rasmi = 1
            End If
            Dim myClsReports As New ClsReport()
            myClsReports.SetvaluesForReport1(Application.StartupPath & "\RptEstmartJwazat.rpt")
            Dim REPORT As New FrmMainReport
            ObE(0) = TxtJCity.Text
            ObE(1) = TxtPeriod.Text
            ObE(2) = CmbEmpName.Text & String.Concat(Enumerable.Repeat(" -", Math.Max(0, 4 - Words)))
            ObE(3) = TxtCafialName.Text
            ObE(4) = TxtCafialNo.Text
            ObE(5) = CmbNationality.Text
            ObE(6) = CmbReligion.Text
            ObE(7) = CmbLis.Text
            ObE(8) = DtBrith.Text
            ObE(9) = TxtAddressA.Text
            ObE(10) = TxtMobile.Text
            ' Slot 11 is always the English name, read from EmployeesDetails by branch and code.
            ' Slot 2 follows whichever language the name picker was filled in.
            ObE(11) = Clsmain.GetEnter6("EmployeesDetails", "EmployeeNameE", "BranchID", BranchID, "EmployeeCode", CmbEmpNo.Text)
            ObE(12) = TxtIndCode.Text
            ObE(13) = DTTo.Text
            ' These slots are blanked on every print because ObE is a field that keeps its values
            ' between prints. Slots 25 and 26 of the 27 are never set.
            ObE(14) = ""
            ObE(15) = ""
            ObE(16) = ""
            ObE(17) = TxtPassNo.Text
            ObE(18) = TxtIssPass.Text
            ObE(19) = DTFromPass.Text
            ObE(20) = DTToPass.Text
            ObE(21) = 0
            ObE(22) = Rasmi
            ' Index 0 counts as no choice, so the report then gets an empty new sponsor instead of
            ' the top item's text.
            ObE(23) = If(CmbNewSponsor.SelectedIndex > 0, CmbNewSponsor.Text, "")
            ObE(24) = CmbEmpNo.Text
            REPORT.GetValueOb(12, ObE)
            REPORT.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves to the next tab stop, searching inside containers and wrapping from the last
    ''' control back to the first.
    ''' </summary>
    Private Sub Field_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbEmpNo.KeyUp, CmbEmpName.KeyUp, TxtJCity.KeyUp, TxtPeriod.KeyUp, TxtIndCode.KeyUp, TxtPassNo.KeyUp, TxtIssPass.KeyUp, TxtCafialNo.KeyUp, TxtCafialName.KeyUp, TxtMobile.KeyUp, TxtAddressA.KeyUp, CmbNationality.KeyUp, CmbReligion.KeyUp, CmbLis.KeyUp, CmbNewSponsor.KeyUp
        If e.KeyCode = Keys.Enter Then Me.SelectNextControl(CType(sender, Control), True, True, True, True)
    End Sub

    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            ' A cleared code also resets the name picker to its "0" entry before the name lookup
            ' below.
            If CmbEmpNo.SelectedValue = 0 Then CmbEmpName.SelectedValue = "0"
            ' The name comes from the EmployeesDetails column that matches the UI language.
            ' ShowEmp then fills the rest, and any failure in either is swallowed here. ShowEmp
            ' writes fields only for rows it finds, so an employee without a file or papers keeps
            ' the previous employee's values.
            CmbEmpName.Text = Clsmain.GetEnter4("EmployeesDetails", If(currentLanguage = "ar-Sa", "EmployeeNameA", "EmployeeNameE"), "EmployeeCode", CmbEmpNo.Text)
            ShowEmp()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If CmbEmpName.SelectedValue = 0 Then CmbEmpNo.SelectedValue = "0"
            ' Nothing is loaded here directly. The employee's file loads only if setting
            ' CmbEmpNo.Text changes its selection and so raises CmbEmpNo_SelectedIndexChanged.
            CmbEmpNo.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeCode", If(currentLanguage = "ar-Sa", "EmployeeNameA", "EmployeeNameE"), CmbEmpName.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The employee's file and current sponsor, then the latest residence (TypeID 1) and passport
    ''' (TypeID 2) papers, read as FrmNewVisaForms reads them.
    ''' </summary>
    Sub ShowEmp()
        ' Has no exception handling of its own, so a database failure reaches the caller, which
        ' swallows it.
        Using cn As New SqlConnection(SqlConstring)
            cn.Open()
            ' One command, with its @EmployeeCode parameter, serves all three queries. Only
            ' CommandText changes between readers, and each reader is closed before the next runs
            ' on the same connection.
            Dim cmd As New SqlCommand("Select * from ViewEmployees where EmployeeCode = @EmployeeCode", cn)
            cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Using Reader = cmd.ExecuteReader
                ' Only the first matching row is read.
                If Reader.Read Then
                    TxtPassNo.Text = Reader.Item("PassportNo").ToString
                    TxtIndCode.Text = Reader.Item("ResidenceNo").ToString
                    TxtCafialNo.Text = Reader.Item("SponsorNameID").ToString
                    TxtCafialName.Text = Reader.Item("SName").ToString
                    TxtMobile.Text = Reader.Item("SPhone").ToString
                    TxtAddressA.Text = Reader.Item("SAddress").ToString
                    ' The three pickers are set by ID text. A stored ID missing from a list leaves
                    ' that picker without the value, and Validations then stops the print at
                    ' nationality or profession.
                    CmbReligion.SelectedValue = Reader.Item("ReligionID").ToString
                    CmbNationality.SelectedValue = Reader.Item("Nationality").ToString
                    CmbLis.SelectedValue = Reader.Item("ProfessionsID").ToString
                    DtBrith.Text = Reader.Item("DOBGR").ToString
                    Select Case Reader.Item("SType").ToString
                        Case "0" : RadioButton14.Checked = True
                        Case "1" : RadioButton13.Checked = True
                        Case "2" : RadioButton12.Checked = True
                        Case "3" : RadioButton11.Checked = True
                    End Select
                End If
            End Using
            ' Keeps the rows of the residence papers whose end date equals the latest one. If
            ' several share that date, the first row read gives DTTo. The residence number itself
            ' came from ViewEmployees.ResidenceNo above.
            cmd.CommandText = "Select * from ViewPassport where EmployeeCode = @EmployeeCode and EndNewDateG in (select max(EndNewDateG) from ViewPassport where EmployeeCode = @EmployeeCode and TypeID=1) and TypeID=1"
            Using Reader = cmd.ExecuteReader
                If Reader.Read Then DTTo.Text = Reader.Item("EndNewDate").ToString
            End Using
            ' String.Replace changes both "TypeID=1" occurrences, in the subquery and in the outer
            ' filter, so the same query picks the latest passport.
            cmd.CommandText = cmd.CommandText.Replace("TypeID=1", "TypeID=2")
            Using Reader = cmd.ExecuteReader
                If Reader.Read Then
                    ' The start is set before the end because setting the start runs
                    ' DTFromPass_TextChanged, which proposes start plus one year. The stored end
                    ' then overwrites that proposal.
                    DTFromPass.Text = Reader.Item("StratNewDate").ToString
                    DTToPass.Text = Reader.Item("EndNewDate").ToString
                    TxtIssPass.Text = Reader.Item("IssuCountry").ToString
                End If
            End Using
        End Using
    End Sub

    Private Sub FrmNewTransferVisaForms_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillComboBoxes()
        ' In an archived year, printing is off. F4 checks BtnPrint.Enabled, so the key is blocked
        ' too.
        If FYear = True Then BtnPrint.Enabled = False
    End Sub

    Sub FillComboBoxes()
        Dim A As Boolean = currentLanguage = "ar-Sa"
        ' Each list shows the name column in the UI language. The new-sponsor list has a single
        ' name column for both languages.
        Clsmain.filldataset(CmbLis, New DataSet, If(A, "SELECT IDProfessions,NameProfessionsA FROM Professions", "SELECT IDProfessions,NameProfessionsE FROM Professions"), "2")
        Clsmain.filldataset(CmbReligion, New DataSet, If(A, "SELECT ReligionID,ReligionNameA FROM Religion", "SELECT ReligionID,ReligionNameE FROM Religion"), "2")
        Clsmain.filldataset(CmbNationality, New DataSet, If(A, "SELECT CountryID,CConNameArb FROM Country", "SELECT CountryID,CConNameEng FROM Country"), "2")
        Clsmain.filldataset(CmbNewSponsor, New DataSet, "SELECT SNo,SName FROM Sponsors", "2")
        ' Both columns are EmployeeCode, so the code is both value and display. Only rows with
        ' Active = 0 are listed, and the same filter applies to the names below.
        Clsmain.filldataset(CmbEmpNo, New DataSet, "SELECT EmployeeCode,EmployeeCode FROM ViewEmployessStatus where Active=0", "2")
        CmbEmpNo.SelectedValue = "0"
        Clsmain.filldataset(CmbEmpName, New DataSet, If(A, "SELECT EmployeeCode,EmployeeNameA FROM ViewEmployessStatus where Active=0", "SELECT EmployeeCode,EmployeeNameE FROM ViewEmployessStatus where Active=0"), "2")
        CmbEmpName.SelectedValue = "0"
    End Sub

    Private Sub TxtIndCode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtIndCode.KeyPress
        ' Lets through Enter (13), code 0, backspace (8) and any character IsNumeric accepts, and
        ' drops every other key.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The residence (T=0) or passport (T=1) picked in FrmPassportData, which hands back its ID in IDPR.
    ''' </summary>
    Sub PickPaper(T As Integer)
        ' IDPR is shared with FrmPassportData. It is preset to "P" and the current code is put
        ' into EmployeeCodeR before the dialog opens, so the lookup below uses whatever ID the
        ' dialog leaves in IDPR.
        IDPR = "P"
        EmployeeCodeR = CmbEmpNo.Text
        Dim NewFrmCAF As New FrmPassportData
        NewFrmCAF.ShowDialog()
        Try
            Using cn As New SqlConnection(SqlConstring)
                cn.Open()
                Dim cmd As New SqlCommand("Select * from PassportData where ID = @ID", cn)
                cmd.Parameters.AddWithValue("@ID", IDPR)
                Using Reader = cmd.ExecuteReader
                    If Reader.Read Then
                        If T = 0 Then
                            ' For a residence (T = 0) only the expiry and the paper's PassportNo
                            ' column are used, and that column goes into TxtIndCode. A passport
                            ' also fills start, end and issuing country, with the start set before
                            ' the end as in ShowEmp.
                            DTTo.Text = Reader.Item("EndNewDate").ToString
                            TxtIndCode.Text = Reader.Item("PassportNo").ToString
                        Else
                            DTFromPass.Text = Reader.Item("StratNewDate").ToString
                            DTToPass.Text = Reader.Item("EndNewDate").ToString
                            TxtIssPass.Text = Reader.Item("IssuCountry").ToString
                            TxtPassNo.Text = Reader.Item("PassportNo").ToString
                        End If
                    End If
                End Using
            End Using
        Catch ex As Exception
        End Try
        ' Cleared after every pick, so a later FrmPassportData call never starts from this ID.
        IDPR = ""
    End Sub

    Private Sub BtnAddLis_Click(sender As Object, e As EventArgs) Handles BtnAddLis.Click
        PickPaper(0)
    End Sub

    Private Sub BtnAddPass_Click(sender As Object, e As EventArgs) Handles BtnAddPass.Click
        PickPaper(1)
    End Sub

    ''' <summary>
    ''' A new passport start proposes its end a year later, as in FrmNewVisaForms.
    ''' </summary>
    Private Sub DTFromPass_TextChanged(sender As Object, e As EventArgs) Handles DTFromPass.TextChanged
        Try
            ' DateAdd keeps the day where it exists, and a 29 February start gives 28 February of
            ' the next year. Text that is not yet a date makes DateAdd throw, and the end date is
            ' left unchanged.
            DTToPass.Text = Format(DateAdd("yyyy", 1, DTFromPass.Text), "yyyy/MM/dd")
        Catch ex As Exception
        End Try
    End Sub

    Sub BTNBROWSEEMPLOYEE()
        ' EmpS and EmployeeCodeR are the globals shared with FrmSearchEmployees. Setting
        ' CmbEmpNo.Text to the returned code selects that employee when it is in the list.
        EmpS = "1"
        Dim servicesForm As New FrmSearchEmployees
        servicesForm.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub
End Class
