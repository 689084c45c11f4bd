' Maintains an employee's training records in the Training table through a single form that
' switches between a browse mode and an edit mode. Picking an employee by code or name fills the
' grid with that employee's rows, and clicking a row loads it into the input fields. New and Edit
' set the X flag and unlock the fields; Save checks the inputs and then inserts or updates based
' on that flag. After every successful write or delete, the grid is refreshed and the inputs are
' cleared. Toolbar buttons and function keys run the same routines, and permission checks decide
' which buttons stay enabled.
Imports System.Data.SqlClient
Public Class FrmLearnning
    ''' <summary>
    ''' Chooses what Save does: False means the next save inserts a new row, True means it updates
    ''' the row whose ID is in TxtID. BTNADDRECORD sets it to False and BTNUPDATERECORD sets it to
    ''' True.
    ''' </summary>
    Dim X As Boolean = True
    Dim Clsmain As New Classes.ClsClasses
    Dim PermData As New FilesManager.ClsPermissions
    ''' <summary>
    ''' A single DataTable that stays bound to the grid for the form's whole life; LoadLeave clears
    ''' and refills it rather than replacing it.
    ''' </summary>
    Dim Tb As New System.Data.DataTable
    Dim Ad As SqlDataAdapter
    ''' <summary>
    ''' Set by LoadLeave; the save, update and delete routines declare their own local cmd, which
    ''' hides this field inside those methods.
    ''' </summary>
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Each of the four buttons ends up enabled only if its numeric code is granted in the shared
    ''' PermissionString. This runs at the end of BTNENABLEDTRUE so that it overrides the blanket
    ''' Enabled = True settings made there.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim xpermission As New FilesManager.ClsPermissions

        BtnNew.Enabled = xpermission.HasPermission(PermissionString, 180)
        BtnEdit.Enabled = xpermission.HasPermission(PermissionString, 182)
        BtnDelete.Enabled = xpermission.HasPermission(PermissionString, 181)
        BtnPrint.Enabled = xpermission.HasPermission(PermissionString, 183)

    End Sub
    ''' <summary>
    ''' Clears text in TextBoxes and ComboBoxes that sit directly on the form or one container level
    ''' below it; controls nested deeper are not touched.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each Ctrl In Me.Controls
            If TypeOf Ctrl Is TextBox Or TypeOf Ctrl Is ComboBox Then Ctrl.Text = ""
            For Each TCtrl As Control In Ctrl.Controls
                If TypeOf TCtrl Is TextBox Or TypeOf TCtrl Is ComboBox Then
                    With TCtrl
                        .Text = ""
                    End With
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Works depth-first through every descendant of root, so controls inside any level of nested
    ''' containers are locked as well.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then CType(ctrl, TextBox).Enabled = False
            If TypeOf ctrl Is ComboBox Then CType(ctrl, ComboBox).Enabled = False
            If TypeOf ctrl Is DateTimePicker Then CType(ctrl, DateTimePicker).Enabled = False
        Next
    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox: it walks the whole control tree and unlocks every TextBox,
    ''' ComboBox and DateTimePicker.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then CType(ctrl, TextBox).Enabled = True
            If TypeOf ctrl Is ComboBox Then CType(ctrl, ComboBox).Enabled = True
            If TypeOf ctrl Is DateTimePicker Then CType(ctrl, DateTimePicker).Enabled = True

        Next
    End Sub
    ''' <summary>
    ''' Switches to browse mode. Every input is locked first, and then the two employee selectors
    ''' and Browse are unlocked again; if this order were reversed, the recursive lock would leave
    ''' them disabled.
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
        ' Must come after the Enabled = True lines above so that New, Edit, Delete and Print
        ' reflect the user's permissions rather than staying on.
        SetThisFormPermissions()
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        BtnBrowse.Enabled = True

    End Sub
    ''' <summary>
    ''' Switches to edit mode. All inputs are unlocked and then the employee selectors are locked
    ''' again, which keeps the employee fixed while a record is being entered or edited.
    ''' </summary>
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
    ''' Nothing is written unless every check in Validations passes; X then decides whether an
    ''' insert or an update runs.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            If X = False Then
                SAVERECORD()
            ElseIf X = True Then
                UPDATERECORD()
            End If
        End If
    End Sub
    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()

    End Sub
    ''' <summary>
    ''' Stops at the first empty required field, shows its message, focuses it and returns False. If
    ''' no check fails, the True assigned at the start is returned.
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
        ' Only this field is trimmed before the comparison; the other text checks compare the raw
        ' text.
        If TxtNameComp.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("NameLer"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameComp.Focus()
            Validations = False
            Exit Function
        End If
        If TxtWorkComp.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("NamePeriod"), Clsmain.GetMsg("HeaderRepN"))
            TxtWorkComp.Focus()
            Validations = False
            Exit Function
        End If

        ' A country or city SelectedValue of 0 fails without any message; the control only
        ' receives focus.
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
    End Function

    ''' <summary>
    ''' Inserts a new Training row built from the form's inputs on its own connection, which is
    ''' closed after the command is disposed.
    ''' </summary>
    Public Sub SAVERECORD()
        Dim Con As New SqlConnection
        Con.ConnectionString = SqlConstring
        Con.Open()

        Dim cmd As New SqlCommand
        With cmd
            .Connection = Con
            .CommandType = CommandType.Text
            Try
                .CommandText = "Insert into Training (EmployeeCode,StartDate,EndDate,WorkInCompany,TrainName,TrainDiscription,CityID,CountryID) Values (@EmployeeCode,@StartDate,@EndDate,@WorkInCompany,@TrainName,@TrainDiscription,@CityID,@CountryID)"

                ' Parameters are later filled by index 0 to 7, so these Add calls must stay in the
                ' same order as the value assignments below.
                .Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                .Parameters.Add("@StartDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                .Parameters.Add("@EndDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                .Parameters.Add("@WorkInCompany", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                .Parameters.Add("@TrainName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                .Parameters.Add("@TrainDiscription", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                .Parameters.Add("@CityID", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters.Add("@CountryID", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters(0).Value = CmbEmpNo.Text
                ' Dates are sent as the pickers' display text in NVarChar parameters, not as date
                ' values.
                .Parameters(1).Value = DtStartDate.Text
                .Parameters(2).Value = DTEndDate.Text
                .Parameters(3).Value = TxtWorkComp.Text
                .Parameters(4).Value = TxtNameComp.Text
                .Parameters(5).Value = TxtJobDiscription.Text
                .Parameters(6).Value = CmbCity.SelectedValue
                .Parameters(7).Value = CmbCountry.SelectedValue

                Dim rowAffected As Integer = .ExecuteNonQuery()

                ' On success the form returns to browse mode, and LoadLeave reloads the grid for
                ' the current employee and clears the inputs.
                If rowAffected > 0 Then
                    BTNENABLEDTRUE()
                    LoadLeave()
                    Beep()
                End If
            Catch ex As Exception
                ' Database errors are shown using the exception's own message, and the method
                ' still goes on to dispose and close below.
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            End Try
        End With
        cmd.Dispose()
        Con.Close()
    End Sub
    ''' <summary>
    ''' Same flow as SAVERECORD, with a ninth positional parameter for the row key taken from TxtID,
    ''' which ShowConData fills when a grid row is clicked.
    ''' </summary>
    Public Sub UPDATERECORD()
        Dim Con As New SqlConnection
        Con.ConnectionString = SqlConstring
        Con.Open()

        Dim cmd As New SqlCommand
        With cmd
            .Connection = Con
            .CommandType = CommandType.Text
            Try

                .CommandText = "UPDATE dbo.Training SET    EmployeeCode=@EmployeeCode, StartDate=@StartDate,EndDate=@EndDate,WorkInCompany=@WorkInCompany,TrainName=@TrainName,TrainDiscription=@TrainDiscription,CityID=@CityID,CountryID=@CountryID where  TrainID=@TrainID"

                .Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                .Parameters.Add("@StartDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                .Parameters.Add("@EndDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                .Parameters.Add("@WorkInCompany", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                .Parameters.Add("@TrainName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                .Parameters.Add("@TrainDiscription", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                .Parameters.Add("@CityID", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters.Add("@CountryID", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters.Add("@TrainID", SqlDbType.Int).Direction = ParameterDirection.Input

                .Parameters(0).Value = CmbEmpNo.Text
                .Parameters(1).Value = DtStartDate.Text
                .Parameters(2).Value = DTEndDate.Text
                .Parameters(3).Value = TxtWorkComp.Text
                .Parameters(4).Value = TxtNameComp.Text
                .Parameters(5).Value = TxtJobDiscription.Text
                .Parameters(6).Value = CmbCity.SelectedValue
                .Parameters(7).Value = CmbCountry.SelectedValue
                ' The text in TxtID is converted to the Int parameter when the command runs; for
                ' example, "15" updates only the row with TrainID 15.
                .Parameters(8).Value = TxtID.Text

                Dim rowAffected As Integer = .ExecuteNonQuery()
                If rowAffected > 0 Then
                    LoadLeave()
                    BTNENABLEDTRUE()
                    Beep()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            End Try
        End With
        cmd.Dispose()
        Con.Close()


    End Sub
    Private Sub BtnEdit_Click(sender As System.Object, e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Editing needs a loaded record; an empty TxtID means no grid row has been picked, so a
    ''' message is shown instead of switching modes.
    ''' </summary>
    Public Sub BTNUPDATERECORD()

        If TxtID.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
        Else
            X = True
            BtnEnableFalse()
        End If
    End Sub

    Private Sub BtnUndo_Click(sender As System.Object, e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Only restores browse-mode enabled states; any text typed into the fields stays in place
    ''' until the next load or clear.
    ''' </summary>
    Public Sub BTNUNDORECORD()
        BTNENABLEDTRUE()


    End Sub
    Private Sub BtnExit_Click(sender As System.Object, e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()


    End Sub
    ''' <summary>
    ''' Every shortcut checks the matching control's Enabled state, so keys follow the
    ''' same permission and mode rules as the buttons. Escape, and a shortcut whose button is
    ''' disabled (Exit Function), stop here; every other key then goes on to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
        ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter is turned into Tab to move focus, and the key still goes on through the checks
        ' below to the base call at the end.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If (keyData = Keys.F8) Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else
                ' Exit Function returns the Boolean default, False, so the key is reported as not
                ' handled here.
                Exit Function
            End If
        End If
        If (keyData = Keys.F2) Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            Else
                Exit Function
            End If
        End If
        If (keyData = Keys.F10) Then
            ' If Browse is disabled, F10 falls through to the base call at the end rather than
            ' leaving early.
            If BtnBrowse.Enabled = True Then BTNBROWSEEMPLOYEE()
        End If
        If (keyData = Keys.F4) Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
                Exit Function
            End If
        End If
        If (keyData = Keys.F6) Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else
                Exit Function
            End If
        End If
        If (keyData = Keys.F3) Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            Else
                Exit Function
            End If
        End If
        If (keyData = Keys.F5) Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
                Exit Function
            End If
        End If
        If (keyData = Keys.Escape) Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            Else
                Exit Function
            End If
        End If
        ' F12 opens the same employee search as F10, but it is gated on the employee-number combo
        ' instead of the Browse button.
        If (keyData = Keys.F12) Then
            If CmbEmpNo.Enabled = True Then
                BTNBROWSEEMPLOYEE()
                Exit Function
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Deletes the loaded record after a Yes/No confirmation in which No is the default button.
    ''' </summary>
    Public Sub DELETEDRECORD()
        If TxtID.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        Else
            ' The DialogResult is stored as its numeric text; Yes gives "6", which equals
            ' MsgBoxResult.Yes (6) in the comparison below.
            Dim SS As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If SS = MsgBoxResult.Yes Then

                Dim Con As New SqlConnection
                Con.ConnectionString = SqlConstring
                Con.Open()

                Dim cmd As New SqlCommand
                With cmd
                    .Connection = Con
                    .CommandType = CommandType.Text
                    Try
                        .CommandText = "Delete from dbo.Training   where  TrainID =@TrainID"
                        ' TxtID is passed as an Int parameter, so only the row loaded into the
                        ' form is deleted.
                        .Parameters.Add("@TrainID", SqlDbType.Int).Value = TxtID.Text

                        Dim rowAffected As Integer = .ExecuteNonQuery()
                        If rowAffected > 0 Then
                            LoadLeave()
                        End If
                    Catch ex As Exception
                        ' Failures show a fixed localized message instead of the exception text.
                        MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))


                    End Try
                End With
                cmd.Dispose()
                Con.Close()


            Else
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' A SelectedValue of 0 opens the country maintenance dialog and then reloads the country list,
    ''' which sets the selection back to 0. Any other value reloads the city combo with that
    ''' country's cities.
    ''' </summary>
    Private Sub CmbCountry_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles CmbCountry.SelectionChangeCommitted
        If CmbCountry.SelectedValue = 0 Then
            Dim Frm As New FrmCountries
            Frm.ShowDialog()
            fillCombox()
        Else

            Dim Str1 As String = ""
            Dim ds1 As New DataSet

            If currentLanguage = "ar-Sa" Then

                ' The localized name column comes right after CityID, and the two name columns
                ' switch places depending on currentLanguage.
                Str1 = "SELECT CityID,CityNameArb,CityNameEng FROM Cities where CountryID=" & CmbCountry.SelectedValue & ""
            Else
                Str1 = "SELECT CityID,CityNameEng,CityNameArb FROM Cities where CountryID=" & CmbCountry.SelectedValue & ""
            End If

            Clsmain.filldataset(CmbCity, ds1, Str1, "4")

        End If
    End Sub
    ''' <summary>
    ''' Loads one Training row by TrainID into the inputs. The reader and connection are closed in
    ''' Finally, and any failure clears the fields and shows the error. Nothing is assigned as a
    ''' return value.
    ''' </summary>
    Public Function ShowConData(ByVal ConNo As String)
        Try

            Dim Con As New SqlConnection
            Con.ConnectionString = SqlConstring
            Dim command As New SqlCommand
            command.Connection = Con
            Con.Open()
            command.CommandText = "Select * from dbo.Training where TrainID =@TrainID"
            command.Parameters.Add("@TrainID", SqlDbType.Int).Value = ConNo
            Dim Dr As SqlDataReader = Nothing
            Try
            Dr = command.ExecuteReader()
            If Dr.Read() Then
                ' TxtID is set only when the row exists, so an ID that matches nothing leaves the
                ' fields as they were.
                TxtID.Text = ConNo
                DtStartDate.Text = Dr("StartDate").ToString
                DTEndDate.Text = Dr("EndDate").ToString
                TxtNameComp.Text = Dr("TrainName").ToString
                TxtJobDiscription.Text = Dr("TrainDiscription").ToString
                CmbCountry.SelectedValue = Dr("CountryID").ToString
                If currentLanguage = "ar-Sa" Then
                    ' The city list is rebuilt for the record's country before CityID is assigned
                    ' below; the city value has to be in the current list for the selection to
                    ' take.
                    Clsmain.FILLCOMBOBOX6("Cities", "CityNameArb", "CityID", "CountryID", CmbCountry.SelectedValue, CmbCity)
                Else
                    Clsmain.FILLCOMBOBOX6("Cities", "CityNameEng", "CityID", "CountryID", CmbCountry.SelectedValue, CmbCity)
                End If
                CmbCity.SelectedValue = Dr("CityID")
                TxtWorkComp.Text = Dr("WorkInCompany").ToString
            End If

            Finally
                If Dr IsNot Nothing Then Dr.Close()
                Con.Close()
            End Try

        Catch ex As Exception
            CLEARDATA()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))

        End Try

    End Function
    Private Sub BtnPrint_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    Public Function BTNPRINTED()
        Try
            ' EmployeeCodeR is a shared value set here before the print options dialog opens.
            EmployeeCodeR = CmbEmpNo.Text
            Dim Frm As New FrmOptionsPrint
            Frm.ShowDialog()

            Dim strreport As String = ""
            Dim ds As New Reports.DSReport
            '--------------
            If PrintOpID = "" Then
                Exit Function
            ElseIf PrintOpID = "1" Then
                strreport = "Select * from ViewTraninig where EmployeeCode='" & CmbEmpNo.Text & "' and TrainID=" & TxtID.Text & ""
            ElseIf PrintOpID = "2" Then
                strreport = "Select * from ViewTraninig"
            ElseIf PrintOpID = "3" Then
                strreport = "Select * from ViewTraninig where EmployeeCode='" & CmbEmpNo.Text & "'"
            End If
            '--------------
            Dim STRrPT As String = ""
            If currentLanguage = "ar-Sa" Then
                ' Both language branches point at the same report file; any other language leaves
                ' the path empty.
                STRrPT = Application.StartupPath & "\RbtTraining.rpt"
            ElseIf currentLanguage = "en-Us" Then
                STRrPT = Application.StartupPath & "\RbtTraining.rpt"
            End If
            '----------
            Dim RP As New Reports.ClsReport
            RP.SetvaluesForReport(strreport, CType(ds, DataSet), STRrPT, "ViewTraninig")
            Dim view As New Reports.FrmMainReport
            ' The viewer is shown without waiting, so this method returns while the report is
            ' still open.
            view.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Function
    
    ''' <summary>
    ''' Rebuilds the adapter for each call, filtered by whatever CmbEmpNo shows at that moment. It
    ''' then refills the bound table and clears the inputs.
    ''' </summary>
    Private Sub LoadLeave()
        Ad = New SqlDataAdapter("Select TrainID,TrainName,StartDate,EndDate,WorkInCompany from Training where EmployeeCode =@EmployeeCode", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        cmd = New SqlCommandBuilder(Ad)
        ' Clearing before Fill stops rows from the previous employee from building up in the same
        ' table.
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
        ' Runs after the fill, so clearing the inputs cannot change the employee code the query
        ' has already used.
        CLEARDATA()
    End Sub


    ''' <summary>
    ''' The order matters. Lists are filled first so the preset employee code can match an entry,
    ''' and the change handler is called by hand to sync the name and grid. PermissionString is
    ''' loaded before BTNENABLEDTRUE applies it.
    ''' </summary>
    Private Sub FrmLearnning_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()

        fillCombox()

        CmbEmpNo.Text = EmployeeCodeR
        CmbEmpNo_SelectedIndexChanged(sender, e)
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
    End Sub


    ''' <summary>
    ''' Loads the country list and selects value 0. Any error is swallowed, so a failure leaves the
    ''' combo as it was with no message.
    ''' </summary>
    Public Sub fillCombox()
        Try
            Dim Str1 As String = ""
            Dim ds1 As New DataSet

            If currentLanguage = "ar-Sa" Then

                Str1 = "SELECT CountryID,CConNameArb,CConNameEng FROM Country"
            Else
                Str1 = "SELECT CountryID,CConNameEng,CConNameArb FROM Country"
            End If

            Clsmain.filldataset(CmbCountry, ds1, Str1, "4")
            CmbCountry.SelectedValue = 0

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Both employee combos list the same view with EmployeeCode as the value, so a code and its
    ''' name line up on the same key.
    ''' </summary>
    Public Sub FillComboBoxes()
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
        End If
    End Sub

    Private Sub BtnNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' Prepares an insert: X = False routes the next save to SAVERECORD, the inputs are cleared and
    ''' unlocked, and the country is reset to 0.
    ''' </summary>
    Public Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtNameComp.Focus()
        CmbCountry.SelectedValue = 0
    End Sub

    ''' <summary>
    ''' Looks up the employee name for the code that was entered or selected, then reloads that
    ''' employee's training rows. Errors are ignored.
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
    ''' Reverse lookup that finds the code from the chosen name in the current language, followed by
    ''' the same grid reload.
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

    ''' <summary>
    ''' Lets through only the ASCII digits 48 to 57: '7' (55) passes, while 'a' (97) or Backspace
    ''' (8) is marked handled and dropped.
    ''' </summary>
    Private Sub TxtAmount_KeyPress(sender As Object, e As KeyPressEventArgs)
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then


        Else
            e.Handled = True
        End If
    End Sub



    ''' <summary>
    ''' Loads the clicked row's TrainID into the inputs. Any exception, such as one caused by a
    ''' missing current row, is swallowed.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ShowConData(DataGridView1.CurrentRow.Cells("TrainID").Value)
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
    ''' A SelectedValue of 0 opens the city maintenance dialog and then reloads cities for the
    ''' country currently selected.
    ''' </summary>
    Private Sub CmbCity_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbCity.SelectionChangeCommitted
        If CmbCity.SelectedValue = 0 Then
            Dim Frm As New FrmCitys
            Frm.ShowDialog()
            Dim Str1 As String = ""
            Dim ds1 As New DataSet

            If currentLanguage = "ar-Sa" Then

                Str1 = "SELECT CityID,CityNameArb,CityNameEng FROM Cities where CountryID=" & CmbCountry.SelectedValue & ""
            Else
                Str1 = "SELECT CityID,CityNameEng,CityNameArb FROM Cities where CountryID=" & CmbCountry.SelectedValue & ""
            End If

            Clsmain.filldataset(CmbCity, ds1, Str1, "4")


        End If
    End Sub
    ''' <summary>
    ''' Sets the shared EmpS flag before opening the search dialog. After the dialog closes,
    ''' whatever EmployeeCodeR holds is copied into the employee-number combo.
    ''' </summary>
    Public Sub BTNBROWSEEMPLOYEE()
        EmpS = "1"
        Dim frm As New FrmSearchEmployees
        frm.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR

    End Sub
    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub

End Class
