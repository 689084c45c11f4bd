''' <summary>
''' Collects an employee's residence, passport, sponsor and arrival details and prints them as a
''' report. The fields are prefilled from columns such as PassportNo, ResidenceNo and SponsorNameID.
''' An employee is picked by code, by name or through FrmSearchEmployees; the selection handlers
''' look up the matching combo and then run ShowEmp, ShowEmpLecData and ShowEmpPassportData, which
''' fill the remaining controls. BTNPRINTED reads the radio groups, runs Validations, packs the
''' field texts into the ObE array and hands it to FrmMainReport. The form shares the variables
''' EmployeeCodeR, IDPR and EmpS with the search and passport dialogs, and the Enter key moves focus
''' through a fixed chain of controls. Load must fill the combos before any selection, and an
''' archived year turns printing off.
''' </summary>
Public Class FrmNewPassportForms
    ''' <summary>
    ''' Gives access to the message texts (GetMsg), the single-value lookups (GetEnter4, GetEnter6)
    ''' and the combo filler (filldataset) used throughout the form.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    Dim PermData As New FilesManager.ClsPermissions

    Private Sub SetThisFormPermissions()
    End Sub

    ''' <summary>
    ''' Checks the required fields in a fixed order and stops at the first one that fails, so at
    ''' most one message appears and focus lands on that control. Returns True only when every check
    ''' passes.
    ''' </summary>
    Public Function Validations() As Boolean
        Dim Valid As Boolean = True

        ' "0" is the no-selection value that FillComboBoxes assigns to both employee combos after
        ' loading them.
        If CmbEmpNo.SelectedValue = "0" Then

            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Valid = False
        ElseIf CmbEmpName.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            Valid = False

            ElseIf TxtJCity.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("LocationPassport"), Clsmain.GetMsg("HeaderRepN"))

                TxtJCity.Focus()
                Valid = False
            ElseIf TxtPeriod.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("PeriodIDno"), Clsmain.GetMsg("HeaderRepN"))

                TxtPeriod.Focus()
                Valid = False
            ElseIf TxtIndCode.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("IDno"), Clsmain.GetMsg("HeaderRepN"))

                TxtIndCode.Focus()
                Valid = False
            ElseIf CmbLis.SelectedValue = 0 Then


                CmbLis.Focus()
                Valid = False
            ElseIf CmbNationality.SelectedValue = 0 Then


                CmbNationality.Focus()
                Valid = False
            
            Else


                
            End If
        Return Valid
    End Function


    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F4 prints only while BtnPrint is enabled, so archived years cannot print from the keyboard
    ''' either. F10 always opens the employee search, while F12 does so only when CmbEmpNo is
    ''' enabled. Escape, and a shortcut whose control is disabled, stop here; every other key then
    ''' goes on to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled Then
                BTNPRINTED()
            Else
                Return False
            End If
        End If
        If keyData = Keys.F10 Then
            BTNBROWSEEMPLOYEE()
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled Then
                Me.Close()
                Return True
            Else
                Return False
            End If
        End If
        If keyData = Keys.F12 Then
            If CmbEmpNo.Enabled Then
                BTNBROWSEEMPLOYEE()
            Else
                Return False
            End If
        End If
        ' F4 with printing enabled, F10, and F12 with CmbEmpNo enabled reach this line after their
        ' action has run, so the base handler still receives those keys.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click

        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Counts runs of non-whitespace characters. For example, "  Ali  Hassan " gives 2, and an
    ''' empty string gives 0.
    ''' </summary>
    Function CountWords(value As String) As Integer
        Dim wordCollection = System.Text.RegularExpressions.Regex.Matches(value, "\S+")

        Return wordCollection.Count
    End Function
    ''' <summary>
    ''' Builds the report parameters from the form and opens the report. Any exception, including
    ''' one raised inside Validations or the lookups, is shown in a message box instead of escaping.
    ''' </summary>
    Public Function BTNPRINTED()
        'print
        Try
            Dim EmployeeName As String = ""

            ' Pads the name to four space-separated slots with " -" markers. For example, "Ali
            ' Hassan" has 2 words and becomes "Ali Hassan - -". A name of four or more words is
            ' used as it stands.
            Dim s = CountWords(CmbEmpName.Text)
            If s = 0 Then
                EmployeeName = " - - - -"
            ElseIf s = 1 Then
                EmployeeName = CmbEmpName.Text & " - - -"
            ElseIf s = 2 Then
                EmployeeName = CmbEmpName.Text & " - -"
            ElseIf s = 3 Then
                EmployeeName = CmbEmpName.Text & " -"
            Else
                EmployeeName = CmbEmpName.Text

            End If

            Dim Gender As Integer = 0
            Dim AccordingSCF As Integer = 0

            ' RadioButton1 to RadioButton4 map to 0 to 3. If none is checked, Gender keeps its
            ' starting value of 0.
            If RadioButton1.Checked = True Then
                Gender = 0
            ElseIf RadioButton2.Checked = True Then
                Gender = 1
            ElseIf RadioButton3.Checked = True Then
                Gender = 2
            ElseIf RadioButton4.Checked = True Then
                Gender = 3

            End If
            ' The order is reversed here: RadioButton11 gives 3 and RadioButton14 gives 0. This is
            ' the inverse of how ShowEmp checks these buttons from SType, so a loaded value prints
            ' back unchanged.
            If RadioButton11.Checked = True Then
                AccordingSCF = 3
            ElseIf RadioButton12.Checked = True Then
                AccordingSCF = 2
            ElseIf RadioButton13.Checked = True Then
                AccordingSCF = 1
            ElseIf RadioButton14.Checked = True Then
                AccordingSCF = 0

            End If
            ' Validation runs only after the name and radio values are computed, so a failed check
            ' still costs nothing beyond those local reads.
            If Validations() = True Then
                Dim xx As String = ""

                ' The report file is expected in the application's startup folder, next to the
                ' executable.
                xx += Application.StartupPath + "\RptEstmartJwazat.rpt"


                Dim ObjectReport As New Reports.ClsReport
                ' ClsReport is given the report path before FrmMainReport is created and filled.
                ObjectReport.SetvaluesForReport1(xx)

                Dim myform As New Reports.FrmMainReport

                ' The slot positions are what the report receives. Slot 23 is never written here,
                ' and because ObE is a form field, any slot not written keeps whatever it held
                ' from an earlier print.
                ObE(0) = TxtJCity.Text
                ObE(1) = TxtPeriod.Text
                ObE(2) = EmployeeName
                ObE(3) = TxtCafialName.Text
                ObE(4) = TxtCafialNo.Text
                ObE(5) = CmbNationality.Text
                ObE(6) = CmbReligion.Text
                ObE(7) = CmbLis.Text
                ' Dates are passed as the controls' display text, not as Date values.
                ObE(8) = DtBrith.Text
                ObE(9) = TxtAddressA.Text
                ObE(10) = TxtMobile.Text
                ' Looks up EmployeeNameE for the current BranchID and employee code, independent
                ' of currentLanguage, unlike the name shown in CmbEmpName.
                ObE(11) = Clsmain.GetEnter6("EmployeesDetails", "EmployeeNameE", "BranchID", BranchID, "EmployeeCode", CmbEmpNo.Text)
                ObE(12) = TxtIndCode.Text


                ObE(13) = DTTo.Text
                ObE(14) = TxtPort.Text
                ObE(15) = DtComing.Text
                ObE(16) = TxtIncomingNo.Text
                ObE(17) = TxtPassNo.Text
                ObE(18) = TxtIssPass.Text
                ObE(19) = DTFromPass.Text
                ObE(20) = DTToPass.Text
                ' Gender and AccordingSCF are stored as Integer values in the Object array, while
                ' every other slot holds text.
                ObE(21) = Gender
                ObE(22) = AccordingSCF
                ObE(24) = CmbEmpNo.Text
                ' The whole array is passed together with the number 10.
                myform.GetValueOb(10, ObE)
                myform.Show()


            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try

    End Function
    ''' <summary>
    ''' VB array bounds are inclusive, so this declares 27 slots, indexed 0 to 26.
    ''' </summary>
    Dim ObE(26) As Object
    Private Sub TxtAccountNo_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Runs when the code combo changes, whether the change comes from the user, from
    ''' BTNBROWSEEMPLOYEE setting Text, or from the name combo's handler. Any exception is
    ''' discarded, so a failed load leaves the controls partly filled.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try

            ' A no-selection code also resets the name combo, so the two combos never keep a stale
            ' name.
            If CmbEmpNo.SelectedValue = 0 Then
                CmbEmpName.SelectedValue = "0"
            End If

            ' currentLanguage "ar-Sa" selects the Arabic name column; every other value falls
            ' through to the English column.
            If currentLanguage = "ar-Sa" Then
                CmbEmpName.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)


            End If


            ' The order matters because ShowEmpPassportData sets DTFromPass, which fires
            ' DTFromPass_TextChanged; that method then writes the stored end date over the
            ' computed one.
            ShowEmp()
            ShowEmpLecData()
            ShowEmpPassportData()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fills the employee and sponsor fields from the first ViewEmployees row whose EmployeeCode
    ''' equals the combo text. When no row matches, the controls keep their previous values.
    ''' </summary>
    Public Function ShowEmp()

        ' The connection is declared outside the Try, so the Finally block can close it even when
        ' opening or reading fails.
        Dim sqlCon As New System.Data.SqlClient.SqlConnection
        Try


            sqlCon.ConnectionString = SqlConstring
            Dim sqlComm As New System.Data.SqlClient.SqlCommand

            sqlComm.Connection = sqlCon
            sqlCon.Open()
            sqlComm.CommandText = "Select * from ViewEmployees where EmployeeCode =@EmployeeCode"
            sqlComm.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Dim sdr As System.Data.SqlClient.SqlDataReader = sqlComm.ExecuteReader

            If sdr.Read Then

                TxtPassNo.Text = sdr.Item("PassportNo").ToString
                TxtIndCode.Text = sdr.Item("ResidenceNo").ToString
                TxtCafialNo.Text = sdr.Item("SponsorNameID").ToString
                TxtCafialName.Text = sdr.Item("SName").ToString
                TxtMobile.Text = sdr.Item("SPhone").ToString
                TxtAddressA.Text = sdr.Item("SAddress").ToString
                ' The combos are set through SelectedValue as text, so each stored ID must match a
                ' value loaded by FillComboBoxes. Otherwise, that combo is not set to the stored
                ' ID.
                CmbReligion.SelectedValue = sdr.Item("ReligionID").ToString
                CmbNationality.SelectedValue = sdr.Item("Nationality").ToString
                CmbLis.SelectedValue = sdr.Item("ProfessionsID").ToString
                DtBrith.Text = sdr.Item("DOBGR").ToString
                ' SType 0 to 3 checks RadioButton14 down to RadioButton11. Any other value leaves
                ' the group as it was.
                If sdr.Item("SType").ToString = 0 Then
                    RadioButton14.Checked = True

                ElseIf sdr.Item("SType").ToString = 1 Then
                    RadioButton13.Checked = True

                ElseIf sdr.Item("SType").ToString = 2 Then
                    RadioButton12.Checked = True

                ElseIf sdr.Item("SType").ToString = 3 Then
                    RadioButton11.Checked = True

                End If
                

            End If
            sdr.Close()
            sqlCon.Close()


        Catch ex As Exception
        Finally
            ' Closing again after the explicit close at the end of the Try does no harm, so this
            ' line only matters on the error path.
            sqlCon.Close()
        End Try

    End Function
    ''' <summary>
    ''' Loads the latest TypeID 2 record for the employee into the passport fields. Errors are
    ''' discarded, and a missing record leaves the fields unchanged.
    ''' </summary>
    Public Function ShowEmpPassportData()

        Try

            Dim sqlCon As New System.Data.SqlClient.SqlConnection

            sqlCon.ConnectionString = SqlConstring
            Dim sqlComm As New System.Data.SqlClient.SqlCommand

            sqlComm.Connection = sqlCon
            sqlCon.Open()
            ' The subquery finds the largest EndNewDateG among the employee's TypeID 2 rows. With
            ' two rows ending a year apart, only the later one is returned, and if several rows
            ' share that maximum, only the first one read is used.
            sqlComm.CommandText = "Select * from ViewPassport where EmployeeCode =@EmployeeCode and EndNewDateG in (select DISTINCT max(EndNewDateG) from ViewPassport where EmployeeCode =@EmployeeCode and TypeID=2) and  TypeID=2"
            sqlComm.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Dim sdr As System.Data.SqlClient.SqlDataReader = sqlComm.ExecuteReader

            If sdr.Read Then

                ' Setting the start date first lets DTFromPass_TextChanged propose start plus one
                ' year, and the next line then replaces that proposal with the stored end date.
                DTFromPass.Text = sdr.Item("StratNewDate").ToString
                
                DTToPass.Text = sdr.Item("EndNewDate").ToString
                TxtIssPass.Text = sdr.Item("IssuCountry").ToString
               
            End If
            sdr.Close()
            sqlCon.Close()

        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Does the same as ShowEmpPassportData for TypeID 1 rows, but copies only the end date, into
    ''' DTTo.
    ''' </summary>
    Public Function ShowEmpLecData()
        Try

            Dim sqlCon As New System.Data.SqlClient.SqlConnection

            sqlCon.ConnectionString = SqlConstring
            Dim sqlComm As New System.Data.SqlClient.SqlCommand

            sqlComm.Connection = sqlCon
            sqlCon.Open()
            sqlComm.CommandText = "Select * from ViewPassport where EmployeeCode =@EmployeeCode and EndNewDateG in (select DISTINCT max(EndNewDateG) from ViewPassport where EmployeeCode =@EmployeeCode and TypeID=1) and  TypeID=1"
            sqlComm.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Dim sdr As System.Data.SqlClient.SqlDataReader = sqlComm.ExecuteReader

            If sdr.Read Then
                DTTo.Text = sdr.Item("EndNewDate").ToString
                

            End If
            sdr.Close()
            sqlCon.Close()


        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Reverse of CmbEmpNo_SelectedIndexChanged: it finds the code from the chosen name in the
    ''' current language's name column. It runs only on a committed user choice, not on changes made
    ''' in code.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted

        Try

            If CmbEmpName.SelectedValue = 0 Then
                CmbEmpNo.SelectedValue = "0"
            End If

            If currentLanguage = "ar-Sa" Then
                CmbEmpNo.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
            Else
                ' If the new text selects a different item in CmbEmpNo, that combo's
                ' SelectedIndexChanged handler also runs the three loads.
                CmbEmpNo.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)


            End If


            ShowEmp()
            ShowEmpLecData()
             ShowEmpPassportData()
        Catch ex As Exception
        End Try

    End Sub
    
    ''' <summary>
    ''' Shared by both employee combos and the browse button. Enter moves on to the gender group; On
    ''' Error Resume Next discards a focus failure.
    ''' </summary>
    Private Sub CmbEmpNo_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbEmpName.KeyUp, CmbEmpNo.KeyUp, BtnBrowse.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                RadioButton1.Focus()

            Case Else
                Return

        End Select

    End Sub

    ''' <summary>
    ''' The combos must be filled before anything else, because the selection handlers and
    ''' Validations depend on their values and on the "0" default.
    ''' </summary>
    Private Sub FrmNwePassportForms_Load(sender As Object, e As EventArgs) Handles Me.Load
        FillComboBoxes()
        ArchiveFiles()

        CmbEmpNo.Focus()

    End Sub
    Sub ArchiveFiles()
        ' FYear is tested as a Boolean. When it is True, the print button is disabled, and
        ' ProcessCmdKey then refuses F4 as well.
        If FYear Then 'Archived
            BtnPrint.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Each lookup query returns the ID, the name in the current language, then the name in the
    ''' other language, so only the column order changes with currentLanguage. Every combo is filled
    ''' through filldataset with the same "2" argument.
    ''' </summary>
    Sub FillComboBoxes()
        Dim SQL As String
        'CmbLis
        Dim DS25 As New DataSet
        If currentLanguage = "ar-Sa" Then
            SQL = "SELECT IDProfessions,NameProfessionsA,NameProfessionsE FROM Professions"
        Else
            SQL = "SELECT IDProfessions,NameProfessionsE,NameProfessionsA FROM Professions"

        End If
        Clsmain.filldataset(CmbLis, DS25, SQL, "2")

        'CmbReligion
        Dim DS26 As New DataSet
        If currentLanguage = "ar-Sa" Then
            SQL = "SELECT ReligionID,ReligionNameA,ReligionNameE FROM Religion"
        Else
            SQL = "SELECT ReligionID,ReligionNameE,ReligionNameA FROM Religion"

        End If
        Clsmain.filldataset(CmbReligion, DS26, SQL, "2")

        'CmbNationality
        Dim DS19 As New DataSet
        If currentLanguage = "ar-Sa" Then
            SQL = "SELECT CountryID,CConNameArb,CConNameEng FROM Country"
        Else
            SQL = "SELECT CountryID,CConNameEng,CConNameArb FROM Country"

        End If
        Clsmain.filldataset(CmbNationality, DS19, SQL, "2")

        Dim DS As New DataSet
        ' EmployeeCode is selected three times, so the code combo's value and its display text are
        ' both the code. This is why queries can use CmbEmpNo.Text as the code.
        SQL = "SELECT EmployeeCode,EmployeeCode,EmployeeCode FROM ViewEmployessStatus where Active=0"
        Clsmain.filldataset(CmbEmpNo, DS, SQL, "2")

        ' Leaves no employee chosen after loading, which Validations reports as a missing employee
        ' number.
        CmbEmpNo.SelectedValue = "0"

        Dim DS1 As New DataSet
        If currentLanguage = "ar-Sa" Then
            SQL = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM ViewEmployessStatus where Active=0"
        Else
            SQL = "SELECT EmployeeCode,EmployeeNameE,EmployeeNameA FROM ViewEmployessStatus where Active=0"

        End If
        Clsmain.filldataset(CmbEmpName, DS1, SQL, "2")

        CmbEmpName.SelectedValue = "0"

    End Sub

    Private Sub TxtIndCode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtIndCode.KeyPress
        ' Lets through Enter (13), NUL (0), Backspace (8) and characters IsNumeric accepts. For
        ' example, "7" is kept and "A" is swallowed by setting Handled.
        If (Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not (IsNumeric(e.KeyChar))) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all four buttons, so any change in the group re-evaluates it. The arrival
    ''' fields are editable only while RadioButton1, which is Gender 0, is checked. BTNPRINTED still
    ''' reads their text when they are disabled.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged
        If RadioButton1.Checked = False Then
            TxtIncomingNo.Enabled = False
            TxtPort.Enabled = False
            DtComing.Enabled = False

        Else
            TxtIncomingNo.Enabled = True
            TxtPort.Enabled = True
            DtComing.Enabled = True

        End If
    End Sub

    Private Sub CmbEmpName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpName.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Opens FrmPassportData modally with IDPR and EmployeeCodeR set for it. After the dialog
    ''' closes, whatever IDPR then holds is used as the PassportData ID, with mode 0, and IDPR is
    ''' then reset to an empty string.
    ''' </summary>
    Private Sub BtnAddLis_Click(sender As Object, e As EventArgs) Handles BtnAddLis.Click
        IDPR = "P"
        EmployeeCodeR = CmbEmpNo.Text
        Dim Frm = New FrmPassportData
        Frm.ShowDialog()
        ShowPassData(IDPR, 0)
        IDPR = ""

    End Sub
    ''' <summary>
    ''' Fills controls from the PassportData row with the given ID. T = 0 fills DTTo and TxtIndCode,
    ''' and any other value of T fills the passport group. Errors are discarded, and no match
    ''' changes nothing.
    ''' </summary>
    Public Function ShowPassData(ID As String, T As Integer)

        Try

            Dim sqlCon As New System.Data.SqlClient.SqlConnection

            sqlCon.ConnectionString = SqlConstring
            Dim sqlComm As New System.Data.SqlClient.SqlCommand

            sqlComm.Connection = sqlCon
            sqlCon.Open()
            sqlComm.CommandText = "Select * from PassportData where ID =@ID"
            sqlComm.Parameters.AddWithValue("@ID", ID)
            Dim sdr As System.Data.SqlClient.SqlDataReader = sqlComm.ExecuteReader

            If sdr.Read Then
                If T = 0 Then
                    DTTo.Text = sdr.Item("EndNewDate").ToString
                    TxtIndCode.Text = sdr.Item("PassportNo").ToString

                Else
                    ' As in ShowEmpPassportData, the stored end date on the next line replaces the
                    ' one-year proposal that setting the start date triggers.
                    DTFromPass.Text = sdr.Item("StratNewDate").ToString
                    DTToPass.Text = sdr.Item("EndNewDate").ToString
                    TxtIssPass.Text = sdr.Item("IssuCountry").ToString
                    TxtPassNo.Text = sdr.Item("PassportNo").ToString

                End If

            End If
            sdr.Close()
            sqlCon.Close()

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Same flow as BtnAddLis_Click, but ShowPassData runs with mode 1, so the result lands in the
    ''' passport fields.
    ''' </summary>
    Private Sub BtnAddPass_Click(sender As Object, e As EventArgs) Handles BtnAddPass.Click
        IDPR = "P"
        EmployeeCodeR = CmbEmpNo.Text
        Dim Frm = New FrmPassportData
        Frm.ShowDialog()
        ShowPassData(IDPR, 1)
        IDPR = ""

    End Sub

    ''' <summary>
    ''' EmpS is set before the search dialog opens, and EmployeeCodeR is read back once it closes.
    ''' Assigning the code to CmbEmpNo.Text lets that combo's handler load the employee.
    ''' </summary>
    Sub BTNBROWSEEMPLOYEE()
        EmpS = "1"
        Dim Frm = New FrmSearchEmployees
        Frm.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub

    Private Sub DTFromPass_TextChanged(sender As Object, e As EventArgs) Handles DTFromPass.TextChanged
        Try
            ' Proposes an end date exactly one year after the start, for example 2020/03/15 gives
            ' 2021/03/15. Text that cannot be read as a date leaves DTToPass unchanged.
            DTToPass.Text = Format(DateAdd("yyyy", 1, DTFromPass.Text), "yyyy/MM/dd")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the gender group moves to TxtJCity, the first field Validations checks after the
    ''' employee.
    ''' </summary>
    Private Sub RadioButton1_KeyUp(sender As Object, e As KeyEventArgs) Handles RadioButton1.KeyUp, RadioButton2.KeyUp, RadioButton3.KeyUp, RadioButton4.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                TxtJCity.Focus()

            Case Else
                Return

        End Select

    End Sub

    ''' <summary>
    ''' Enter on the arrival date moves to the print button, which ends this branch of the Enter
    ''' chain.
    ''' </summary>
    Private Sub DtComing_KeyUp(sender As Object, e As KeyEventArgs) Handles DtComing.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                BtnPrint.Focus()

            Case Else
                Return

        End Select

    End Sub

    Private Sub DtComing_ValueChanged(sender As Object, e As EventArgs) Handles DtComing.ValueChanged

    End Sub

    ''' <summary>
    ''' Enter moves from the port field to the arrival date.
    ''' </summary>
    Private Sub TxtPort_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPort.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                DtComing.Focus()

            Case Else
                Return

        End Select

    End Sub

    Private Sub TxtPort_TextChanged(sender As Object, e As EventArgs) Handles TxtPort.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves from the incoming number to the port field.
    ''' </summary>
    Private Sub TxtIncomingNo_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtIncomingNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                TxtPort.Focus()

            Case Else
                Return

        End Select
    End Sub

    Private Sub TxtIncomingNo_TextChanged(sender As Object, e As EventArgs) Handles TxtIncomingNo.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves from the issuing country to the passport start date.
    ''' </summary>
    Private Sub TxtIssPass_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtIssPass.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                DTFromPass.Focus()

            Case Else
                Return

        End Select

    End Sub

    Private Sub TxtIssPass_TextChanged(sender As Object, e As EventArgs) Handles TxtIssPass.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves from the passport number to the issuing country.
    ''' </summary>
    Private Sub TxtPassNo_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPassNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                TxtIssPass.Focus()

            Case Else
                Return

        End Select

    End Sub

    Private Sub TxtPassNo_TextChanged(sender As Object, e As EventArgs) Handles TxtPassNo.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves from the residence number to its expiry date.
    ''' </summary>
    Private Sub TxtIndCode_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtIndCode.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                DTTo.Focus()

            Case Else
                Return

        End Select

    End Sub

    Private Sub TxtIndCode_TextChanged(sender As Object, e As EventArgs) Handles TxtIndCode.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves from the profession combo to the birth date.
    ''' </summary>
    Private Sub CmbLis_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbLis.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                DtBrith.Focus()

            Case Else
                Return

        End Select
    End Sub

    Private Sub CmbLis_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbLis.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Enter moves from religion to profession.
    ''' </summary>
    Private Sub CmbReligion_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbReligion.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                CmbLis.Focus()

            Case Else
                Return

        End Select
    End Sub

    Private Sub CmbReligion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbReligion.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Enter moves from nationality to religion.
    ''' </summary>
    Private Sub CmbNationality_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbNationality.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                CmbReligion.Focus()

            Case Else
                Return

        End Select
    End Sub

    Private Sub CmbNationality_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbNationality.SelectedIndexChanged

    End Sub

    Private Sub RadioButton14_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton14.CheckedChanged
      
    End Sub

    ''' <summary>
    ''' Enter anywhere in the RadioButton11 to RadioButton14 group moves to nationality.
    ''' </summary>
    Private Sub RadioButton14_KeyUp(sender As Object, e As KeyEventArgs) Handles RadioButton14.KeyUp, RadioButton13.KeyUp, RadioButton12.KeyUp, RadioButton11.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                CmbNationality.Focus()

            Case Else
                Return

        End Select
    End Sub

    ''' <summary>
    ''' Enter moves from the address to the group that ShowEmp sets from SType.
    ''' </summary>
    Private Sub TxtAddressA_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtAddressA.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                RadioButton14.Focus()

            Case Else
                Return

        End Select
    End Sub

    Private Sub TxtAddressA_TextChanged(sender As Object, e As EventArgs) Handles TxtAddressA.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves from the mobile field to the address.
    ''' </summary>
    Private Sub TxtMobile_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtMobile.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                TxtAddressA.Focus()

            Case Else
                Return

        End Select
    End Sub

    Private Sub TxtMobile_TextChanged(sender As Object, e As EventArgs) Handles TxtMobile.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves from the sponsor name to the mobile field.
    ''' </summary>
    Private Sub TxtCafialName_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtCafialName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                TxtMobile.Focus()

            Case Else
                Return

        End Select
    End Sub

    Private Sub TxtCafialName_TextChanged(sender As Object, e As EventArgs) Handles TxtCafialName.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves from the sponsor number to the sponsor name.
    ''' </summary>
    Private Sub TxtCafialNo_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtCafialNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                TxtCafialName.Focus()

            Case Else
                Return

        End Select
    End Sub

    Private Sub TxtCafialNo_TextChanged(sender As Object, e As EventArgs) Handles TxtCafialNo.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves from the period field to the sponsor number.
    ''' </summary>
    Private Sub TxtPeriod_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPeriod.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                TxtCafialNo.Focus()

            Case Else
                Return

        End Select
    End Sub

    Private Sub TxtPeriod_TextChanged(sender As Object, e As EventArgs) Handles TxtPeriod.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves from TxtJCity to the period field, following the same order Validations uses.
    ''' </summary>
    Private Sub TxtJCity_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtJCity.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                TxtPeriod.Focus()

            Case Else
                Return

        End Select
    End Sub

    Private Sub TxtJCity_TextChanged(sender As Object, e As EventArgs) Handles TxtJCity.TextChanged

    End Sub
End Class
