' Gathers one employee's personal, sponsor, residence and passport details into a form and prints
' them through the RptEstmartJwazat report. Picking an employee by code, by name or through the
' search dialog fills the fields from SQL views: ShowEmp runs first, then ShowEmpLecData, then
' ShowEmpPassportData, and each opens its own connection. BTNPRINTED pads the name and maps the
' radio choices. Validations must then pass before the values are packed into the ObE array for
' FrmMainReport. Module-level values (IDPR, EmployeeCodeR, EmpS, FYear) carry data to and from the
' search and passport dialogs. Enter-key handlers move focus through the fields in a fixed chain.
Imports FilesManager
Imports Reports
Imports System.Data.SqlClient
Public Class FrmNewVisaForms
    Inherits System.Windows.Forms.Form

    Private Sub SetThisFormPermissions()
    End Sub
    ''' <summary>
    ''' Supplies the localized message text for every prompt, plus the GetEnter4/GetEnter6 lookups
    ''' and the filldataset combo loader used throughout.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    Dim PermData As New FilesManager.ClsPermissions
    ''' <summary>
    ''' Holds 27 slots, indexes 0 to 26, and lives as long as the form, so the same array is
    ''' refilled on each print. BTNPRINTED sets slots 0–22 and 24 and leaves 23, 25 and 26
    ''' untouched.
    ''' </summary>
    Dim ObE(26) As Object
    ''' <summary>
    ''' Checks the required fields in a fixed order and returns at the first failure, leaving focus
    ''' on that control. The employee combos fail when their value is still the "0" that
    ''' FillComboBoxes assigns after loading.
    ''' </summary>
    Public Function Validations() As Boolean
        Dim Valid As Boolean = True
        If CmbEmpNo.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Valid = False
            Return Valid
        End If
        If CmbEmpName.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            Valid = False
            Return Valid
        End If
        If TxtJCity.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("LocationPassport"), Clsmain.GetMsg("HeaderRepN"))
            TxtJCity.Focus()
            Valid = False
            Return Valid
        End If
        If TxtPeriod.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("PeriodIDno"), Clsmain.GetMsg("HeaderRepN"))
            TxtPeriod.Focus()
            Valid = False
            Return Valid
        End If
        If TxtIndCode.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("IDno"), Clsmain.GetMsg("HeaderRepN"))
            TxtIndCode.Focus()
            Valid = False
            Return Valid
        End If

        ' Unlike the checks above, a missing nationality or profession shows no message; the
        ' method only moves focus there and returns False.
        If CmbNationality.SelectedValue = 0 Then
            CmbNationality.Focus()
            Valid = False
            Return Valid
        End If

        If CmbLis.SelectedValue = 0 Then
            CmbLis.Focus()
            Valid = False
            Return Valid
        End If
        Return Valid
    End Function
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape closes the form and stops here; every other key goes on to the base after any
    ''' shortcut has run. F4 respects BtnPrint.Enabled, which ArchiveFiles may turn off. F10 and
    ''' F12 both open the employee search, but F12 only while CmbEmpNo is enabled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
            End If
        End If
        If keyData = Keys.F10 Then
            BTNBROWSEEMPLOYEE()
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            Else
            End If
        End If
        If keyData = Keys.F12 Then
            If CmbEmpNo.Enabled = True Then
                BTNBROWSEEMPLOYEE()
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Counts runs of non-whitespace characters: "Ali Omar Saleh" gives 3, and an empty or blank
    ''' string gives 0.
    ''' </summary>
    Function CountWords(value As String) As Integer
        Dim collection As System.Text.RegularExpressions.MatchCollection = System.Text.RegularExpressions.Regex.Matches(value, "\S+")
        Return collection.Count
    End Function
    Function BTNPRINTED() As Object
        Try
            Dim EmpNameSpace As String = ""

            ' Pads the displayed name with one " -" per missing word up to four words. "Ali Omar"
            ' becomes "Ali Omar - -", an empty name becomes " - - - -", and names of five or more
            ' words pass unchanged.
            Select Case CountWords(CmbEmpName.Text)
                Case 0
                    EmpNameSpace = " - - - -"
                Case 1
                    EmpNameSpace = CmbEmpName.Text & " - - -"
                Case 2
                    EmpNameSpace = CmbEmpName.Text & " - -"
                Case 3
                    EmpNameSpace = CmbEmpName.Text & " -"
                Case Else
                    EmpNameSpace = CmbEmpName.Text
            End Select

            ' Cafial takes 0, 1 or 2 from RadioButton1, 2 or 4, and stays 0 if none is checked.
            ' Rasmi runs in reverse order, from RadioButton11 (3) to RadioButton14 (0). This
            ' matches the SType mapping ShowEmp uses, so a loaded SType of 1 checks RadioButton13
            ' and prints Rasmi 1.
            Dim Cafial As Integer = 0
            Dim Rasmi As Integer = 0
            If RadioButton1.Checked = True Then
                Cafial = 0
            ElseIf RadioButton2.Checked = True Then
                Cafial = 1
            ElseIf RadioButton4.Checked = True Then
                Cafial = 2
            End If
            If RadioButton11.Checked = True Then
                Rasmi = 3
            ElseIf RadioButton12.Checked = True Then
                Rasmi = 2
            ElseIf RadioButton13.Checked = True Then
                Rasmi = 1
            ElseIf RadioButton14.Checked = True Then
                Rasmi = 0
            End If

            ' The name padding and radio mapping above are computed before validation, but nothing
            ' is filled or shown unless Validations passes.
            If Validations() = True Then
                Dim strBoundReportFile As String = ""
                Dim ReportName As String = ""
                ' The report file is looked up in the application's startup folder.
                ReportName = Application.StartupPath & "\RptEstmartJwazat.rpt"

                Dim myClsReports As New ClsReport()
                myClsReports.SetvaluesForReport1(ReportName)
                Dim REPORT As New FrmMainReport

                ObE(0) = TxtJCity.Text
                ObE(1) = TxtPeriod.Text
                ObE(2) = EmpNameSpace
                ObE(3) = TxtCafialName.Text
                ObE(4) = TxtCafialNo.Text
                ObE(5) = CmbNationality.Text
                ObE(6) = CmbReligion.Text
                ObE(7) = CmbLis.Text
                ObE(8) = DtBrith.Text
                ObE(9) = TxtAddressA.Text
                ObE(10) = TxtMobile.Text

                ' Slot 11 always holds the English name, found by both BranchID and employee code.
                ' Slot 2 uses the name as displayed, which is Arabic when currentLanguage is
                ' "ar-Sa".
                ObE(11) = Clsmain.GetEnter6("EmployeesDetails", "EmployeeNameE", "BranchID", BranchID, "EmployeeCode", CmbEmpNo.Text)
                ObE(12) = TxtIndCode.Text
                ObE(13) = DTTo.Text
                ObE(14) = ""
                ObE(15) = ""
                ObE(16) = ""
                ObE(17) = TxtPassNo.Text
                ObE(18) = TxtIssPass.Text
                ObE(19) = DTFromPass.Text
                ObE(20) = DTToPass.Text
                ObE(21) = Cafial
                ObE(22) = Rasmi
                ObE(24) = CmbEmpNo.Text
                REPORT.GetValueOb(11, ObE)

                ' Show is modeless, so this form stays usable while the report window is open.
                REPORT.Show()
            End If
        Catch ex As Exception
            ' Any exception while building or showing the report ends up here as a message box
            ' with the localized header, instead of propagating.
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Function

    Private Sub RadioButton1_KeyUp(sender As Object, e As KeyEventArgs) Handles RadioButton4.KeyUp, RadioButton2.KeyUp, RadioButton1.KeyUp
        ' Errors from Focus are ignored; this same pattern repeats in every Enter-key handler
        ' below.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtJCity.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' The Enter chain runs: employee code, browse or name → RadioButton1 → TxtJCity → TxtPeriod →
    ''' TxtCafialNo → TxtCafialName → TxtMobile → TxtAddressA → RadioButton14 → CmbNationality →
    ''' CmbReligion → CmbLis → DtBrith. Separate chains run TxtIndCode → DTTo and TxtPassNo →
    ''' TxtIssPass → DTFromPass.
    ''' </summary>
    Private Sub CmbEmpNo_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbEmpNo.KeyUp, BtnBrowse.KeyUp, CmbEmpName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                RadioButton1.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Keeps the name combo in step with the chosen code, reading the name column that matches
    ''' currentLanguage, then reloads every dependent field. Exceptions are swallowed, so a failing
    ''' loader can leave some fields from the previous employee.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            If CmbEmpNo.SelectedValue = 0 Then
                CmbEmpName.SelectedValue = "0"
            End If
            If currentLanguage = "ar-Sa" Then

                CmbEmpName.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else

                CmbEmpName.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
            End If
            ShowEmp()
            ShowEmpLecData()
            ShowEmpPassportData()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reads the first ViewEmployees row for the current code. If no row matches, every field keeps
    ''' its previous value. The combos are set by their ID as a string, so an ID missing from a
    ''' combo's list does not select an item there.
    ''' </summary>
    Function ShowEmp() As Object
        Dim cn As New SqlConnection
        Try
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            cn.Open()
            cmd.CommandText = "Select * from ViewEmployees where EmployeeCode = @EmployeeCode"
            cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Dim Reader As SqlClient.SqlDataReader = cmd.ExecuteReader
            If Reader.Read Then
                TxtPassNo.Text = Reader.Item("PassportNo").ToString

                TxtIndCode.Text = Reader.Item("ResidenceNo").ToString
                TxtCafialNo.Text = Reader.Item("SponsorNameID").ToString
                TxtCafialName.Text = Reader.Item("SName").ToString
                TxtMobile.Text = Reader.Item("SPhone").ToString
                TxtAddressA.Text = Reader.Item("SAddress").ToString

                CmbReligion.SelectedValue = Reader.Item("ReligionID").ToString
                CmbNationality.SelectedValue = Reader.Item("Nationality").ToString
                CmbLis.SelectedValue = Reader.Item("ProfessionsID").ToString
                DtBrith.Text = Reader.Item("DOBGR").ToString

                ' Maps SType 0–3 onto RadioButton14 down to RadioButton11. Any other value leaves
                ' the previous choice checked.
                If Reader.Item("SType").ToString = 0 Then
                    RadioButton14.Checked = True
                ElseIf Reader.Item("SType").ToString = 1 Then
                    RadioButton13.Checked = True
                ElseIf Reader.Item("SType").ToString = 2 Then
                    RadioButton12.Checked = True
                ElseIf Reader.Item("SType").ToString = 3 Then
                    RadioButton11.Checked = True
                End If

            End If
            Reader.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reads the TypeID=2 record whose EndNewDateG equals the employee's latest one. Of two
    ''' records, the one ending later wins, and only the first row returned is read. The passport
    ''' number itself comes from ShowEmp.
    ''' </summary>
    Function ShowEmpPassportData() As Object
        Try
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            cn.Open()
            cmd.CommandText = "Select * from ViewPassport where EmployeeCode = @EmployeeCode and EndNewDateG in (select DISTINCT max(EndNewDateG) from ViewPassport where EmployeeCode = @EmployeeCode and TypeID=2) and  TypeID=2"
            cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Dim Reader As SqlClient.SqlDataReader = cmd.ExecuteReader
            If Reader.Read Then
                ' Setting DTFromPass first fires DTFromPass_TextChanged, which computes a one-year
                ' end date. The stored end date written on the next line then replaces it.
                DTFromPass.Text = Reader.Item("StratNewDate").ToString
                DTToPass.Text = Reader.Item("EndNewDate").ToString
                TxtIssPass.Text = Reader.Item("IssuCountry").ToString
            End If
            Reader.Close()
            cn.Close()
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Same latest-record query as ShowEmpPassportData but for TypeID=1. Only its end date is used,
    ''' filling DTTo, which prints in slot 13 next to TxtIndCode.
    ''' </summary>
    Function ShowEmpLecData() As Object
        Try
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            cn.Open()
            cmd.CommandText = "Select * from ViewPassport where EmployeeCode = @EmployeeCode and EndNewDateG in (select DISTINCT max(EndNewDateG) from ViewPassport where EmployeeCode = @EmployeeCode and TypeID=1) and  TypeID=1"
            cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Dim Reader As SqlClient.SqlDataReader = cmd.ExecuteReader
            If Reader.Read Then
                DTTo.Text = Reader.Item("EndNewDate").ToString
            End If
            Reader.Close()
            cn.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user pick. Setting CmbEmpNo.Text below can also
    ''' select that code and raise CmbEmpNo_SelectedIndexChanged, so the three loaders can run from
    ''' that handler as well as here.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If CmbEmpName.SelectedValue = 0 Then
                CmbEmpNo.SelectedValue = "0"
            End If
            If currentLanguage = "ar-Sa" Then

                CmbEmpNo.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
            Else
                CmbEmpNo.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)
            End If
            ShowEmp()
            ShowEmpLecData()
            ShowEmpPassportData()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The combos must be filled before anything reads or sets their SelectedValue. ArchiveFiles
    ''' then decides whether printing is allowed.
    ''' </summary>
    Private Sub FrmNewVisaForms_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        FillComboBoxes()
        ArchiveFiles()
    End Sub
    ''' <summary>
    ''' When the module-level FYear flag is True, printing is turned off for both the button and F4.
    ''' Nothing in this form turns it back on.
    ''' </summary>
    Sub ArchiveFiles()
        If FYear = True Then
            BtnPrint.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Each query returns the ID, then the current-language name, then the other-language name;
    ''' only the two middle columns swap with currentLanguage. Both employee lists include only rows
    ''' with Active=0 and are reset to "0" after loading.
    ''' </summary>
    Sub FillComboBoxes()
        Dim X As String

        Dim Ds As New DataSet
        If currentLanguage = "ar-Sa" Then
            X = "SELECT IDProfessions,NameProfessionsA,NameProfessionsE FROM Professions"
        Else
            X = "SELECT IDProfessions,NameProfessionsE,NameProfessionsA FROM Professions"
        End If
        Clsmain.filldataset(CmbLis, Ds, X, "2")


        Dim DsRe As New DataSet
        If currentLanguage = "ar-Sa" Then
            X = "SELECT ReligionID,ReligionNameA,ReligionNameE FROM Religion"
        Else
            X = "SELECT ReligionID,ReligionNameE,ReligionNameA FROM Religion"
        End If
        Clsmain.filldataset(CmbReligion, DsRe, X, "2")

        Dim DsNi As New DataSet
        If currentLanguage = "ar-Sa" Then
            X = "SELECT CountryID,CConNameArb,CConNameEng FROM Country"
        Else
            X = "SELECT CountryID,CConNameEng,CConNameArb FROM Country"
        End If
        Clsmain.filldataset(CmbNationality, DsNi, X, "2")

        Dim DsREmp As New DataSet
        ' The code list repeats EmployeeCode in all three columns, so its value and its display
        ' text are the same code.
        X = "SELECT EmployeeCode,EmployeeCode,EmployeeCode FROM ViewEmployessStatus where Active=0"
        Clsmain.filldataset(CmbEmpNo, DsREmp, X, "2")
        CmbEmpNo.SelectedValue = "0"

        Dim DsREmpN As New DataSet
        If currentLanguage = "ar-Sa" Then
            X = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM ViewEmployessStatus where  Active=0"
        Else
            X = "SELECT EmployeeCode,EmployeeNameE,EmployeeNameA FROM ViewEmployessStatus where Active=0"
        End If
        Clsmain.filldataset(CmbEmpName, DsREmpN, X, "2")
        CmbEmpName.SelectedValue = "0"
    End Sub

    Private Sub TxtIndCode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtIndCode.KeyPress
        ' Lets through digits, Enter (13), NUL (0) and Backspace (8); every other typed character
        ' is discarded.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso IsNumeric(e.KeyChar) <> True Then
            e.Handled = True
        End If
    End Sub

    Private Sub CmbEmpName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpName.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Hands the dialog "P" in IDPR and the current code in EmployeeCodeR. After the modal dialog
    ''' closes, ShowPassData looks up whatever IDPR then holds, with T=0. IDPR is cleared afterwards
    ''' so later dialogs start fresh.
    ''' </summary>
    Private Sub BtnAddLis_Click(sender As Object, e As EventArgs) Handles BtnAddLis.Click
        IDPR = "P"
        EmployeeCodeR = CmbEmpNo.Text
        Dim NewFrmCAF As New FrmPassportData
        NewFrmCAF.ShowDialog()
        ShowPassData(IDPR, 0)
        IDPR = ""
    End Sub

    ''' <summary>
    ''' Loads one PassportData row by ID. T=0 fills DTTo and puts its PassportNo into TxtIndCode;
    ''' any other T fills the passport dates, issuing country and TxtPassNo. A missing row or a
    ''' failing query changes nothing.
    ''' </summary>
    Function ShowPassData(ID As String, T As Integer) As Object
        Try
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            cn.Open()
            cmd.CommandText = "Select * from PassportData where ID = @ID"
            cmd.Parameters.AddWithValue("@ID", ID)
            Dim Reader As SqlClient.SqlDataReader = cmd.ExecuteReader
            If Reader.Read Then
                If T = 0 Then
                    DTTo.Text = Reader.Item("EndNewDate").ToString
                    TxtIndCode.Text = Reader.Item("PassportNo").ToString
                Else
                    ' As in ShowEmpPassportData, the start date is written before the end date, so
                    ' the stored end date replaces the one computed by DTFromPass_TextChanged.
                    DTFromPass.Text = Reader.Item("StratNewDate").ToString
                    DTToPass.Text = Reader.Item("EndNewDate").ToString
                    TxtIssPass.Text = Reader.Item("IssuCountry").ToString
                    TxtPassNo.Text = Reader.Item("PassportNo").ToString
                End If
            End If
            Reader.Close()
            cn.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same flow as BtnAddLis_Click, but T=1 sends the saved record into the passport fields.
    ''' </summary>
    Private Sub BtnAddPass_Click(sender As Object, e As EventArgs) Handles BtnAddPass.Click
        IDPR = "P"
        EmployeeCodeR = CmbEmpNo.Text
        Dim NewFrmCAF As New FrmPassportData
        NewFrmCAF.ShowDialog()
        ShowPassData(IDPR, 1)
        IDPR = ""
    End Sub

    ''' <summary>
    ''' Sets EmpS to "1" before opening the search dialog, then copies EmployeeCodeR into the code
    ''' combo. When that code is in the list, selecting it runs CmbEmpNo_SelectedIndexChanged and
    ''' the loaders.
    ''' </summary>
    Sub BTNBROWSEEMPLOYEE()
        EmpS = "1"
        Dim servicesForm As New FrmSearchEmployees
        servicesForm.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR
    End Sub
    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub

    Private Sub DTFromPass_Load(sender As Object, e As EventArgs) Handles DTFromPass.Load

    End Sub

    Private Sub DTFromPass_TextChanged(sender As Object, e As EventArgs) Handles DTFromPass.TextChanged
        Try
            ' Proposes an end date one year after the start, formatted yyyy/MM/dd: 15 March gives
            ' 15 March of the next year, and 29 February gives 28 February. Text that cannot be
            ' read as a date is ignored and DTToPass keeps its value.
            DTToPass.Text = Format(DateAdd("yyyy", 1, DTFromPass.Text), "yyyy/MM/dd")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtIssPass_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtIssPass.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DTFromPass.Focus()
        End Select
    End Sub


    Private Sub TxtIssPass_TextChanged(sender As Object, e As EventArgs) Handles TxtIssPass.TextChanged

    End Sub
    Private Sub TxtPassNo_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPassNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtIssPass.Focus()
        End Select
    End Sub


    Private Sub TxtPassNo_TextChanged(sender As Object, e As EventArgs) Handles TxtPassNo.TextChanged

    End Sub

    Private Sub TxtIndCode_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtIndCode.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DTTo.Focus()
        End Select
    End Sub

    Private Sub TxtIndCode_TextChanged(sender As Object, e As EventArgs) Handles TxtIndCode.TextChanged

    End Sub

    Private Sub CmbLis_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbLis.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DtBrith.Focus()
        End Select
    End Sub

    Private Sub CmbLis_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbLis.SelectedIndexChanged

    End Sub

    Private Sub CmbReligion_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbReligion.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbLis.Focus()
        End Select
    End Sub

    Private Sub CmbReligion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbReligion.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Enter on any of the four RadioButton11–14 options moves on to nationality.
    ''' </summary>
    Private Sub RadioButton14_KeyUp(sender As Object, e As KeyEventArgs) Handles RadioButton13.KeyUp, RadioButton12.KeyUp, RadioButton11.KeyUp, RadioButton14.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbNationality.Focus()
        End Select
    End Sub
    Private Sub CmbNationality_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbNationality.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbReligion.Focus()
        End Select
    End Sub

    Private Sub CmbNationality_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbNationality.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Enter from the address jumps to RadioButton14, the entry point of the group whose choice
    ''' becomes Rasmi.
    ''' </summary>
    Private Sub TxtAddressA_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtAddressA.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                RadioButton14.Focus()
        End Select
    End Sub

    Private Sub TxtAddressA_TextChanged(sender As Object, e As EventArgs) Handles TxtAddressA.TextChanged

    End Sub

    Private Sub TxtMobile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMobile.KeyPress

    End Sub
    Private Sub TxtMobile_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtMobile.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtAddressA.Focus()
        End Select
    End Sub

    Private Sub TxtMobile_TextChanged(sender As Object, e As EventArgs) Handles TxtMobile.TextChanged

    End Sub

    Private Sub TxtCafialName_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtCafialName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtMobile.Focus()
        End Select
    End Sub

    Private Sub TxtCafialName_TextChanged(sender As Object, e As EventArgs) Handles TxtCafialName.TextChanged

    End Sub

    Private Sub TxtCafialNo_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtCafialNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtCafialName.Focus()
        End Select
    End Sub

    Private Sub TxtCafialNo_TextChanged(sender As Object, e As EventArgs) Handles TxtCafialNo.TextChanged

    End Sub

    Private Sub TxtPeriod_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPeriod.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtCafialNo.Focus()
        End Select
    End Sub

    Private Sub TxtPeriod_TextChanged(sender As Object, e As EventArgs) Handles TxtPeriod.TextChanged

    End Sub

    ''' <summary>
    ''' TxtJCity is the first text field in the Enter chain, reached from the RadioButton1 group.
    ''' </summary>
    Private Sub TxtJCity_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtJCity.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtPeriod.Focus()
        End Select
    End Sub

    Private Sub TxtJCity_TextChanged(sender As Object, e As EventArgs) Handles TxtJCity.TextChanged

    End Sub
End Class
