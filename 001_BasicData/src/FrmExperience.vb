' Maintains an employee's earlier-job records in the Experience table. The user picks an employee
' by code or by name, and the grid then lists that employee's rows; clicking a row loads it into
' the fields. New, Edit, Save, Undo, Delete and Print then act on the loaded row. Field X chooses
' the Save path: BTNADDRECORD sets it to False so Save inserts, and BTNUPDATERECORD sets it to
' True so Save updates the row whose ID is in TxtID. BTNENABLEDTRUE and BtnEnableFalse switch
' between a browse state (fields locked, employee pickers open) and an edit state (fields open,
' pickers locked). After each successful write, LoadLeave reloads the grid; shared values such as
' SqlConstring, currentLanguage, PermissionString and EmployeeCodeR carry the connection, language
' and chosen employee in and out of the form.
Imports System.Data.SqlClient
Imports FilesManager
Imports Classes
Imports Reports
Public Class FrmExperience
    ''' <summary>
    ''' Chooses what Save does: False inserts a new row and True updates the row in TxtID. It starts
    ''' as True and changes only in BTNADDRECORD and BTNUPDATERECORD.
    ''' </summary>
    Dim X As Boolean = True
    Dim Clsmain As New ClsClasses
    Private PermData As New ClsPermissions
    ''' <summary>
    ''' Lives as long as the form and is only cleared before each refill, so the grid stays bound to
    ''' the same table while its rows are replaced.
    ''' </summary>
    Private Tb As New DataTable
    Private Ad As SqlDataAdapter
    Private cmd As SqlCommandBuilder
    ''' <summary>
    ''' Runs after BTNENABLEDTRUE has switched the buttons on, so a missing permission turns a
    ''' button back off. Only New, Edit, Delete and Print are tied to a permission number checked
    ''' against PermissionString; Save, Undo and Exit are not gated here.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim PermData As New ClsPermissions()
        BtnNew.Enabled = PermData.HasPermission(PermissionString, 184)
        BtnEdit.Enabled = PermData.HasPermission(PermissionString, 186)
        BtnDelete.Enabled = PermData.HasPermission(PermissionString, 185)
        BtnPrint.Enabled = PermData.HasPermission(PermissionString, 187)
    End Sub
    ''' <summary>
    ''' Blanks text boxes and combo boxes at the form's top level and one level inside each
    ''' container; controls nested deeper keep their text. Date pickers are not touched, so their
    ''' dates stay as they were.
    ''' </summary>
    Private Sub CLEARDATA()
        Dim objectControls As Object
        For Each objectControls In Me.Controls

            Dim Cnt As Object
            Cnt = objectControls
            If TypeOf (objectControls) Is TextBox Or TypeOf (objectControls) Is ComboBox Then
                objectControls.Text = ""
            End If
            Cnt = Nothing

            For Each ctrl As Control In objectControls.Controls
                If TypeOf (ctrl) Is TextBox Or TypeOf (ctrl) Is ComboBox Then
                    With ctrl
                        .Text = ""
                    End With
                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Recurses into each child before testing its type, so text boxes, combo boxes and date
    ''' pickers at any depth are locked; buttons and the grid are left alone.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                CType(ctrl, TextBox).Enabled = False
            End If
            If TypeOf ctrl Is ComboBox Then
                CType(ctrl, ComboBox).Enabled = False
            End If
            If TypeOf ctrl Is DateTimePicker Then
                CType(ctrl, DateTimePicker).Enabled = False
            End If

        Next
    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox: the same three control types, at any depth, are enabled.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                CType(ctrl, TextBox).Enabled = True
            End If
            If TypeOf ctrl Is ComboBox Then
                CType(ctrl, ComboBox).Enabled = True
            End If
            If TypeOf ctrl Is DateTimePicker Then
                CType(ctrl, DateTimePicker).Enabled = True
            End If

        Next
    End Sub
    ''' <summary>
    ''' Browse state: Save and Undo are turned off and every data field is locked, then permissions
    ''' trim the buttons. The employee pickers and Browse are turned back on last, because
    ''' EnableFalseTextBox has just locked the two combo boxes, so the employee can be changed only
    ''' outside editing.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()

        BtnNew.Enabled = True
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True
        EnableFalseTextBox(Me)
        SetThisFormPermissions()
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        BtnBrowse.Enabled = True

    End Sub
    Private Sub BtnEnableFalse()
        BtnNew.Enabled = False
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        BtnPrint.Enabled = False
        EnableTrueTextBox(Me)
        CmbEmpNo.Enabled = False
        CmbEmpName.Enabled = False
        BtnBrowse.Enabled = False
    End Sub
    ''' <summary>
    ''' Nothing is written unless every check in Validations passes; only after that is X read to
    ''' choose insert or update.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() Then
            If Not (X) Then
                SAVERECORD()
            ElseIf X Then
                UPDATERECORD()
            End If
        End If
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub


    ''' <summary>
    ''' Checks run in order and stop at the first failure, which focuses the control at fault and
    ''' returns False. The last three checks only move the focus and show no message; the dates are
    ''' not checked at all.
    ''' </summary>
    Public Function Validations() As Boolean
        Validations = True
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Validations = False
            Exit Function
        End If
        If CmbEmpName.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            Validations = False

            Exit Function
        End If
        If TxtNameComp.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("CompanyName"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameComp.Focus()
            Validations = False

            Exit Function
        End If
        ' Val reads the leading number in the text: "12.5" gives 12.5 and passes, while "" or
        ' "0.00" gives 0 and fails.
        If Val(TxtAmount.Text) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("SalerGana"), Clsmain.GetMsg("HeaderRepN"))
            TxtAmount.Focus()
            Validations = False

            Exit Function
        End If

        ' A SelectedValue of 0 is treated as no choice; fillCombox and BTNADDRECORD put the
        ' country back to 0 for that reason.
        If CmbCountry.SelectedValue = 0 Then
            CmbCountry.Focus()
            Validations = False

            Exit Function
        End If
        If CmbCity.SelectedValue = 0 Then
            CmbCity.Focus()
            Validations = False

            Exit Function
        End If
        If CmbJobDepartment.SelectedValue = 0 Then
            CmbJobDepartment.Focus()
            Validations = False

            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Opens its own connection on each call. The parameters are filled by position, so Item
    ''' indices 0 to 10 must keep the order of the Add calls above. Dates are sent as the pickers'
    ''' displayed text. On success the form returns to browse state and the grid reloads; on an
    ''' error the message is shown and the form stays in edit state.
    ''' </summary>
    Public Sub SAVERECORD()
        Dim ConSQL As New SqlConnection
        ConSQL.ConnectionString = SqlConstring
        ConSQL.Open()
        Dim CMD As New SqlCommand
        CMD.Connection = ConSQL
        CMD.CommandType = CommandType.Text
        Try
            CMD.CommandText = "Insert into Experience (EmployeeCode,StartDate,EndDate,WorkInCompany,CompanyName,ExitCompany,BasicSalary,JobDiscription,CityID,CountryID,DepartmentID) Values (@EmployeeCode,@StartDate,@EndDate,@WorkInCompany,@CompanyName,@ExitCompany,@BasicSalary,@JobDiscription,@CityID,@CountryID,@DepartmentID)"
            CMD.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@StartDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@EndDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@WorkInCompany", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@CompanyName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@ExitCompany", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@BasicSalary", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@JobDiscription", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@CityID", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@CountryID", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@DepartmentID", SqlDbType.NVarChar).Direction = ParameterDirection.Input
            CMD.Parameters.Item(0).Value = CmbEmpNo.Text
            CMD.Parameters.Item(1).Value = DtStartDate.Text
            CMD.Parameters.Item(2).Value = DTEndDate.Text
            CMD.Parameters.Item(3).Value = TxtWorkComp.Text
            CMD.Parameters.Item(4).Value = TxtNameComp.Text
            CMD.Parameters.Item(5).Value = TxtExitCompany.Text
            ' The amount box lets through only digits and one point, so Val sees either a plain
            ' number or an empty string.
            CMD.Parameters.Item(6).Value = Val(TxtAmount.Text)
            CMD.Parameters.Item(7).Value = TxtJobDiscription.Text
            CMD.Parameters.Item(8).Value = CmbCity.SelectedValue
            CMD.Parameters.Item(9).Value = CmbCountry.SelectedValue
            CMD.Parameters.Item(10).Value = CmbJobDepartment.SelectedValue
            Dim IntRowsEffected As Integer = CMD.ExecuteNonQuery
            If IntRowsEffected > 0 Then
                BTNENABLEDTRUE()
                LoadLeave()
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        CMD.Dispose()
        ConSQL.Close()
    End Sub

    ''' <summary>
    ''' Uses the same columns and positional filling as SAVERECORD, plus ExperienceID as the twelfth
    ''' parameter taken from TxtID. If no row matches, the count is 0: nothing is reloaded, no
    ''' message is shown, and the form stays in edit state.
    ''' </summary>
    Public Sub UPDATERECORD()
        Dim ConSQL As New SqlConnection
        ConSQL.ConnectionString = SqlConstring
        ConSQL.Open()
        Dim CMD As New SqlCommand
        CMD.Connection = ConSQL
        CMD.CommandType = CommandType.Text
        Try

            CMD.CommandText = "UPDATE dbo.Experience SET    EmployeeCode=@EmployeeCode, StartDate=@StartDate,EndDate=@EndDate,WorkInCompany=@WorkInCompany,CompanyName=@CompanyName,ExitCompany=@ExitCompany,BasicSalary=@BasicSalary,JobDiscription=@JobDiscription,CityID=@CityID,CountryID=@CountryID,DepartmentID=@DepartmentID where  ExperienceID=@ExperienceID"

            CMD.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@StartDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@EndDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@WorkInCompany", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@CompanyName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@ExitCompany", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@BasicSalary", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@JobDiscription", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@CityID", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@CountryID", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@DepartmentID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@ExperienceID", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Item(0).Value = CmbEmpNo.Text
            CMD.Parameters.Item(1).Value = DtStartDate.Text
            CMD.Parameters.Item(2).Value = DTEndDate.Text
            CMD.Parameters.Item(3).Value = TxtWorkComp.Text
            CMD.Parameters.Item(4).Value = TxtNameComp.Text
            CMD.Parameters.Item(5).Value = TxtExitCompany.Text
            CMD.Parameters.Item(6).Value = Val(TxtAmount.Text)
            CMD.Parameters.Item(7).Value = TxtJobDiscription.Text
            CMD.Parameters.Item(8).Value = CmbCity.SelectedValue
            CMD.Parameters.Item(9).Value = CmbCountry.SelectedValue
            CMD.Parameters.Item(10).Value = CmbJobDepartment.SelectedValue
            ' TxtID holds the ID that ShowConData wrote from the clicked grid row; BTNUPDATERECORD
            ' has already refused an empty value.
            CMD.Parameters.Item(11).Value = TxtID.Text

            Dim IntRowsEffected As Integer = CMD.ExecuteNonQuery
            If IntRowsEffected > 0 Then
                LoadLeave()
                BTNENABLEDTRUE()
                Beep()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        CMD.Dispose()
        ConSQL.Close()
    End Sub
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Edit requires a loaded row. TxtID is set by ShowConData when a grid row is clicked; only
    ''' then does the form switch to edit state, with X set so that Save updates.
    ''' </summary>
    Public Sub BTNUPDATERECORD()
        If (TxtID.Text = "") Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
        Else
            X = True
            BtnEnableFalse()
        End If
    End Sub


    Private Sub BtnUndo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub

    ''' <summary>
    ''' Only returns to browse state: nothing is written, and values typed so far stay on screen
    ''' until the next load or clear.
    ''' </summary>
    Public Sub BTNUNDORECORD()
        BTNENABLEDTRUE()

    End Sub


    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()


    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()

    End Sub


    ''' <summary>
    ''' Enter is turned into Tab to move to the next field. Each shortcut runs only while its button
    ''' is enabled, so permissions and the edit state apply to keys too; F10 and F12 browse only while
    ''' the employee box is enabled. Escape closes the form and stops here; every other key then goes on to the
    ''' base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then

            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
        If keyData = (Keys.F8) Then
            If (BtnDelete.Enabled = True) Then
                DELETEDRECORD()


            Else 'the button is disabled and its function should not execute

            End If
        End If
        If keyData = (Keys.F2) Then
            If (BtnNew.Enabled = True) Then
                BTNADDRECORD()
            Else 'the button is disabled and its function should not execute

            End If
        End If

        If keyData = (Keys.F4) Then
            If (BtnPrint.Enabled = True) Then
                BTNPRINTED()
            Else 'the button is disabled and its function should not execute

            End If
        End If
        If (keyData = Keys.F10) Then
            If CmbEmpNo.Enabled Then
                BTNBROWSEEMPLOYEE()
            End If

        End If
        If keyData = (Keys.F6) Then
            If (BtnUndo.Enabled = True) Then
                Call BTNUNDORECORD()
            Else 'the button is disabled and its function should not execute

            End If
        End If
        If keyData = (Keys.F3) Then
            If (BtnEdit.Enabled = True) Then
                Call BTNUPDATERECORD()
            Else 'the button is disabled and its function should not execute

            End If
        End If


        If keyData = (Keys.F5) Then
            If (BtnSave.Enabled = True) Then
                Call BTNSAVEANDUPDATERECORD()

            Else 'the button is disabled and its function should not execute

            End If
        End If
        If keyData = (Keys.Escape) Then
            If (BtnExit.Enabled = True) Then
                Me.Close()
                Return True
            Else 'the button is disabled and its function should not execute

            End If
        End If
        If (keyData = Keys.F12) Then
            If CmbEmpNo.Enabled Then

                BTNBROWSEEMPLOYEE()
            End If

        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Asks Yes/No with No as the default button and deletes only on Yes. A failed delete shows a
    ''' general message, not the exception text. On success only the grid is reloaded; the button
    ''' state is unchanged, since Delete is enabled only in browse state.
    ''' </summary>
    Public Sub DELETEDRECORD()
        Dim result As String

        If (TxtID.Text = "") Then

            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))

        Else

            result = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If (result = vbYes) Then
                Dim ConSQL As New SqlConnection
                ConSQL.ConnectionString = SqlConstring
                ConSQL.Open()
                Dim CMD As New SqlCommand
                CMD.Connection = ConSQL
                CMD.CommandType = CommandType.Text
                Try
                    CMD.CommandText = "Delete from " & "dbo.Experience   where  ExperienceID =@ExperienceID"
                    CMD.Parameters.AddWithValue("@ExperienceID", TxtID.Text)

                    Dim IntRowsEffected As Integer = CMD.ExecuteNonQuery
                    If IntRowsEffected > 0 Then
                        LoadLeave()

                    End If
                Catch ex As Exception
                    MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))

                End Try
                CMD.Dispose()
                ConSQL.Close()
            Else
            End If
        End If
    End Sub



    ''' <summary>
    ''' A selection whose value is 0 opens FrmCountries as a dialog; afterwards the country list is
    ''' refilled and reset to 0 so that new entries appear. Any other country refills CmbCity with
    ''' that country's cities.
    ''' </summary>
    Private Sub CmbCountry_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbCountry.SelectionChangeCommitted
        If CmbCountry.SelectedValue = 0 Then
            Dim FrmEn As New FrmCountries
            FrmEn.ShowDialog()
            fillCombox()
            Exit Sub
        End If
        Dim Selected As String = ""
        Dim Ds As DataSet = New DataSet

        ' Both queries return the ID first and the name in the current language second, with the
        ' other language last; only the column order differs between them.
        If currentLanguage = "ar-Sa" Then
            Selected = "SELECT CityID,CityNameArb,CityNameEng FROM Cities where CountryID=" & CmbCountry.SelectedValue & ""
        Else
            Selected = "SELECT CityID,CityNameEng,CityNameArb FROM Cities where CountryID=" & CmbCountry.SelectedValue & ""

        End If
        Clsmain.filldataset(CmbCity, Ds, Selected, "4")
    End Sub
    ''' <summary>
    ''' Loads one Experience row by its ID into the fields. The city list is refilled for the row's
    ''' country before CmbCity.SelectedValue is set, so the saved city ID is present in the list to
    ''' be selected. If no row is found, the fields are unchanged; any error is swallowed, which can
    ''' leave the fields partly filled.
    ''' </summary>
    Public Function ShowConData(ConNo As String)
        Try
            Dim cn As New SqlConnection
            Dim cmd As New SqlCommand
            Dim dr As SqlDataReader
            cn.ConnectionString = SqlConstring
            cmd.Connection = cn
            cn.Open()
            cmd.CommandText = "Select * from " & "dbo.Experience where ExperienceID =@ExperienceID"
            cmd.Parameters.AddWithValue("@ExperienceID", ConNo)
            dr = cmd.ExecuteReader
            If dr.Read Then
                TxtID.Text = ConNo
                DtStartDate.Text = dr("StartDate").ToString
                DTEndDate.Text = dr("EndDate").ToString
                ' A stored salary of 1500.456 is shown as 1500.46.
                TxtAmount.Text = Math.Round(Val(dr("BasicSalary").ToString), 2)
                TxtNameComp.Text = dr("CompanyName").ToString
                TxtExitCompany.Text = dr("ExitCompany").ToString
                TxtJobDiscription.Text = dr("JobDiscription").ToString
                CmbCountry.SelectedValue = dr("CountryID").ToString
                If currentLanguage = "ar-Sa" Then


                    Clsmain.FILLCOMBOBOX6("Cities", "CityNameArb", "CityID", "CountryID", CmbCountry.SelectedValue, CmbCity)
                Else
                    Clsmain.FILLCOMBOBOX6("Cities", "CityNameEng", "CityID", "CountryID", CmbCountry.SelectedValue, CmbCity)

                End If
                CmbCity.SelectedValue = dr("CityID")

                CmbJobDepartment.SelectedValue = dr("DepartmentID").ToString
                TxtWorkComp.Text = dr("WorkInCompany").ToString

            End If
            dr.Close()
            cn.Close()
        Catch ex As Exception
        End Try
    End Function

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Hands the code in CmbEmpNo to FrmOptionsPrint through EmployeeCodeR, then reads the choice
    ''' that dialog leaves in PrintOpID. An empty choice prints nothing; "1" prints this employee's
    ''' row with the ID in TxtID, "2" prints every row of ViewExperience, and "3" prints all rows
    ''' for this employee. Errors are swallowed.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            EmployeeCodeR = CmbEmpNo.Text
            Dim frm As New FrmOptionsPrint
            frm.ShowDialog()
            Dim SelectStr As String = ""

            Dim rptDoc As DSReport = New DSReport()
            If (PrintOpID = "") Then

            Else
                If PrintOpID = "1" Then
                    ' Single quotes in the employee code are doubled before the code is placed
                    ' inside the quoted SQL literal.
                    SelectStr = "Select * from ViewExperience where EmployeeCode='" & Replace(CmbEmpNo.Text, "'", "''") & "' and ExperienceID=" & TxtID.Text & ""
                ElseIf PrintOpID = "2" Then

                    SelectStr = "Select * from ViewExperience"
                ElseIf PrintOpID = "3" Then
                    SelectStr = "Select * from ViewExperience where EmployeeCode='" & Replace(CmbEmpNo.Text, "'", "''") & "'"

                End If
                Dim Reppath As String = ""

                If currentLanguage = "ar-Sa" Then
                    ' Both languages use the same report file.
                    Reppath = Application.StartupPath & "\RbtExperience.rpt"
                ElseIf currentLanguage = "en-Us" Then
                    Reppath = Application.StartupPath & "\RbtExperience.rpt"
                End If
                Dim R As New ClsReport
                R.SetvaluesForReport(SelectStr, rptDoc, Reppath, "ViewExperience")
                Dim FrmReport As New FrmMainReport
                FrmReport.Show()

            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills Tb with the rows for the code in CmbEmpNo.Text and binds it to the grid. The code is
    ''' taken as a parameter before CLEARDATA runs, so the grid shows the chosen employee even after
    ''' the entry fields are blanked.
    ''' </summary>
    Private Sub LoadLeave()

        Ad = New SqlDataAdapter("Select ExperienceID,CompanyName,StartDate,EndDate,WorkInCompany,BasicSalary from Experience where EmployeeCode =@EmployeeCode", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        cmd = New SqlCommandBuilder(Ad)
        ' Clear drops the rows but keeps the columns, so each refill replaces the rows instead of
        ' adding to them.
        Tb.Clear()

        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb


        CLEARDATA()

    End Sub

    ''' <summary>
    ''' Order matters here. The lists are filled first so that the code taken from EmployeeCodeR can
    ''' be matched. The change handler is called directly to load the name and the grid, and
    ''' PermissionString is read for the logged-in user and branch before BTNENABLEDTRUE applies it.
    ''' </summary>
    Private Sub FrmExperience_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillComboBoxes()
        fillCombox()
        CmbEmpNo.Text = EmployeeCodeR
        CmbEmpNo_SelectedIndexChanged(sender, e)
        PermissionString = CStr(Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID))

        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' Loads the country list in the current language and leaves it at 0, the no-choice value that
    ''' Validations rejects.
    ''' </summary>
    Public Sub fillCombox()
        Try


            Dim Selected As String = ""
            Dim Ds As DataSet = New DataSet

            If currentLanguage = "ar-Sa" Then
                Selected = "SELECT CountryID,CConNameArb,CConNameEng FROM Country"
            Else
                Selected = "SELECT CountryID,CConNameEng,CConNameArb FROM Country"
            End If
            Clsmain.filldataset(CmbCountry, Ds, Selected, "4")
            CmbCountry.SelectedValue = 0
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Both employee lists take EmployeeCode as their value, so the code box and the name box share
    ''' one key; the department list uses the language-dependent name as its second column.
    ''' </summary>
    Public Sub FillComboBoxes()
        Dim Selected As String
        Dim Ds As DataSet = New DataSet

        If currentLanguage = "ar-Sa" Then
            Selected = "SELECT DepartmentID,DepartmentNameA,DepartmentNameE FROM Departments"
        Else
            Selected = "SELECT DepartmentID,DepartmentNameE,DepartmentNameA FROM Departments"
        End If
        Clsmain.filldataset(CmbJobDepartment, Ds, Selected, "2")



        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", CStr(0), CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", CStr(0), CmbEmpName)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", CStr(0), CmbEmpName)

        End If
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub

    ''' <summary>
    ''' Sets X to False so that Save inserts, clears the fields and then unlocks them. Department
    ''' and country are reset to 0 so that Validations requires a fresh choice.
    ''' </summary>
    Public Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtNameComp.Focus()
        CmbJobDepartment.SelectedValue = 0
        CmbCountry.SelectedValue = 0
    End Sub

    ''' <summary>
    ''' Looks up the name for the typed or chosen code, then reloads the grid for that code; errors
    ''' in either step are ignored.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)

            End If
            LoadLeave()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reverse of the code handler: finds the code that belongs to the chosen name, then reloads
    ''' the grid.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
            Else
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)

            End If
            LoadLeave()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TxtAmount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAmount.KeyPress
        ' Only the digits 0 to 9, character codes 48 to 57, Backspace and one decimal point get
        ' through; every other key is swallowed.
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or e.KeyChar = ControlChars.Back Or (e.KeyChar = "."c And Not TxtAmount.Text.Contains(".")) Then
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Loads the clicked row through its ExperienceID cell; errors, such as a click when no current
    ''' row exists, are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ShowConData((DataGridView1.CurrentRow.Cells("ExperienceID").Value))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub CmbCountry_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCountry.SelectedIndexChanged


    End Sub

    Private Sub CmbCity_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCity.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' A city value of 0 opens FrmCitys as a dialog, then refills the cities for the selected
    ''' country. Unlike the country handler, choosing a real city does nothing more here.
    ''' </summary>
    Private Sub CmbCity_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbCity.SelectionChangeCommitted
        If CmbCity.SelectedValue = 0 Then
            Dim FrmEn As New FrmCitys
            FrmEn.ShowDialog()

            Dim Selected As String = ""
            Dim Ds As DataSet = New DataSet

            If currentLanguage = "ar-Sa" Then
                Selected = "SELECT CityID,CityNameArb,CityNameEng FROM Cities where CountryID=" & CmbCountry.SelectedValue & ""
            Else
                Selected = "SELECT CityID,CityNameEng,CityNameArb FROM Cities where CountryID=" & CmbCountry.SelectedValue & ""

            End If
            Clsmain.filldataset(CmbCity, Ds, Selected, "4")

        End If

    End Sub
    ''' <summary>
    ''' Sets EmpS before opening the search dialog and, after it closes, takes the chosen code from
    ''' EmployeeCodeR.
    ''' </summary>
    Public Sub BTNBROWSEEMPLOYEE()
        EmpS = "1"
        Dim FrmSearchEmployee As New FrmSearchEmployees
        FrmSearchEmployee.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR

    End Sub
    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub

    Private Sub CmbEmpName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpName.SelectedIndexChanged

    End Sub
End Class
