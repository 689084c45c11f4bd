' Maintains rows of the RecordsCompany table from one form: a grid lists the rows, clicking a row
' copies it into the input fields, and the New, Edit, Save, Undo, Delete and Print buttons, or
' their F-key shortcuts, act on it. The form moves between a browse mode, with inputs disabled and
' New, Edit, Delete and Print limited by the permission string, and an edit mode, with inputs
' enabled and only Save and Undo usable. The flag X, set by New or Edit, tells Save whether to
' insert or update. Each write opens its own connection, and a write that changes a row returns
' the form to browse mode and reloads the grid. Start and end dates are written to one pair of
' columns and again, after a calendar check through ClsClasses, to a second pair whose names end
' in G.
Imports System.Data.SqlClient
Imports Classes
Imports Reports
Imports System.Drawing.Printing
Public Class FrmCompanyDoucment

    ''' <summary>
    ''' Save mode flag. False makes Save insert a new row and True makes it update the row in TxtID.
    ''' BTNADDRECORD sets it to False and BTNUPDATERECORD sets it to True; it starts as True.
    ''' </summary>
    Dim X As Boolean = True
    Dim Clsmain As New ClsClasses
    Dim PermData As New FilesManager.ClsPermissions

    ''' <summary>
    ''' The one table bound to DataGridView1. LoadLeave clears and refills this same instance, so
    ''' the grid keeps one data source across reloads.
    ''' </summary>
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Calendar setting read in the Load handler from SettingSystemHR. During a save, "0" sends
    ''' Hijri-typed dates through GetDate and any other value sends them through
    ''' ConvertDateCalendar.
    ''' </summary>
    Dim Cl As String = ""

    ''' <summary>
    ''' Runs at the end of BTNENABLEDTRUE, after that method has enabled all four buttons, so
    ''' permissions can only turn buttons off. Codes 114 to 117 govern New, Edit, Delete and Print;
    ''' Undo, Save and Exit are not checked here.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        ' This local instance hides the PermData field of the same name inside this method.
        Dim PermData As New FilesManager.ClsPermissions

        BtnNew.Enabled = PermData.HasPermission(PermissionString, 114)
        BtnEdit.Enabled = PermData.HasPermission(PermissionString, 115)
        BtnDelete.Enabled = PermData.HasPermission(PermissionString, 116)
        BtnPrint.Enabled = PermData.HasPermission(PermissionString, 117)

    End Sub

    Private Sub CLEARDATA()
        ' Clears the Text of every top-level TextBox and ComboBox, then of TextBoxes one level
        ' down inside each control. ComboBoxes nested deeper keep their text.
        For Each ctrl As Object In Controls
            If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Then
                ctrl.Text = ""
            End If
            For Each ctrloop As Control In ctrl.Controls()
                If TypeOf ctrloop Is TextBox Then ctrloop.Text = ""
            Next
        Next
        ' The two date controls are cleared by name so they are reset whatever the loop matched
        ' for them.
        DTLeaveStart.Text = ""
        DTPLeaveEnd.Text = ""
    End Sub


    ''' <summary>
    ''' Walks the whole control tree depth-first, recursing before checking each control, so inputs
    ''' at any nesting level are disabled. Containers themselves stay enabled.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctl As Control In root.Controls
            EnableFalseTextBox(ctl)
            If TypeOf ctl Is TextBox Then DirectCast(ctl, TextBox).Enabled = False
            If TypeOf ctl Is ComboBox Then DirectCast(ctl, ComboBox).Enabled = False
            If TypeOf ctl Is DateTimePicker Then DirectCast(ctl, DateTimePicker).Enabled = False
            If TypeOf ctl Is DateTimePicker Then DirectCast(ctl, DateTimePicker).Enabled = False

        Next
        ' The two date controls are disabled by name so they are covered even if they are not one
        ' of the types checked in the loop.
        DTLeaveStart.Enabled = False
        DTPLeaveEnd.Enabled = False

    End Sub

    ''' <summary>
    ''' Mirror of EnableFalseTextBox: the same depth-first walk, but it enables TextBoxes,
    ''' ComboBoxes and DateTimePickers and then the two named date controls.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctl As Control In root.Controls
            EnableTrueTextBox(ctl)
            If TypeOf ctl Is TextBox Then DirectCast(ctl, TextBox).Enabled = True
            If TypeOf ctl Is ComboBox Then DirectCast(ctl, ComboBox).Enabled = True
            If TypeOf ctl Is DateTimePicker Then DirectCast(ctl, DateTimePicker).Enabled = True
            If TypeOf ctl Is DateTimePicker Then DirectCast(ctl, DateTimePicker).Enabled = True

        Next

        DTLeaveStart.Enabled = True
        DTPLeaveEnd.Enabled = True


    End Sub

    ''' <summary>
    ''' Enters browse mode. Inputs are locked, Save and Undo are off, and New, Edit, Delete and
    ''' Print are on until SetThisFormPermissions narrows them. Used after load, after a successful
    ''' save or update, and on Undo.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnNew.Enabled = True
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True

        ' Me is the root, so every input on the form is reached.
        EnableFalseTextBox(Me)

        Panel7.Enabled = True
        SetThisFormPermissions()
    End Sub

    ''' <summary>
    ''' Enters edit mode. Only Save and Undo stay active, and Exit is off, so the form cannot be
    ''' closed by button or Esc until the edit is saved or undone.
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

        Panel7.Enabled = True

    End Sub
    ''' <summary>
    ''' Runs the insert or the update only when Validations passes. X chooses between them: False
    ''' inserts and True updates.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() Then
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
    ''' Checks run in order and stop at the first failure, which gets focus: record number, then
    ''' record type, then each date, then date order. Only the record-number check and the order
    ''' check show a message. The result stays True if every check passes.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True
        If TxtOrderNo.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("ZRecordNo"), Clsmain.GetMsg("HeaderRepN"))
            TxtOrderNo.Focus()
            Validations = False
            Exit Function
        ElseIf Not (CmbTypeLeave.SelectedValue IsNot Nothing Or CmbTypeLeave.Text.Trim <> "") Then
            CmbTypeLeave.Focus()
            Validations = False
            Exit Function

        ElseIf Not IsDate(DTLeaveStart.Text) Then
            DTLeaveStart.Focus()
            Validations = False
            Exit Function

        ElseIf Not IsDate(DTPLeaveEnd.Text) Then
            DTPLeaveEnd.Focus()
            Validations = False
            Exit Function

        ElseIf DTLeaveStart.Text > DTPLeaveEnd.Text Then
            MessageBox.Show(Clsmain.GetMsg("DataMin"), Clsmain.GetMsg("HeaderRepN"))
            DTPLeaveEnd.Focus()
            Validations = False
            Exit Function

        Else

        End If

    End Function
    Sub SAVERECORD()
        ' The connection is opened before the Try block, so a failure to open it is not caught by
        ' the handler below.
        Dim SconGAllary As New SqlConnection
        SconGAllary.ConnectionString = SqlConstring
        SconGAllary.Open()
        Dim Cmd As New SqlCommand
        Cmd.Connection = SconGAllary
        Cmd.CommandType = CommandType.Text
        Try
            Cmd.CommandText = "Insert into RecordsCompany (RecordNo,TypeRecord,PlaceRecord,Notes,StratNewDate,EndNewDate,StratNewDateG,EndNewDateG) Values (@RecordNo,@TypeRecord,@PlaceRecord,@Notes,@StratNewDate,@EndNewDate,@StratNewDateG,@EndNewDateG)"
            ' Values are assigned by position further down, so indexes 0 to 7 must follow the
            ' order of these Add calls. The names only bind the values to the SQL.
            Cmd.Parameters.Add("@RecordNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@TypeRecord", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@PlaceRecord", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Notes", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@StratNewDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@EndNewDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@StratNewDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@EndNewDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            Cmd.Parameters(0).Value = TxtOrderNo.Text
            Cmd.Parameters(1).Value = CmbTypeLeave.Text
            Cmd.Parameters(2).Value = TxtAddress.Text
            Cmd.Parameters(3).Value = TxtNote.Text
            ' The first pair of date columns gets the control text exactly as shown. UPDATERECORD
            ' instead reformats it as yyyy/MM/dd.
            Cmd.Parameters(4).Value = DTLeaveStart.Text
            Cmd.Parameters(5).Value = DTPLeaveEnd.Text
            ' Fills StratNewDateG. When GetDateTypeCalnder reports "H", the date is converted: by
            ' GetDate to "G" when Cl is "0", otherwise by ConvertDateCalendar to Gregorian with
            ' the ar-Sa culture. Any other result copies the text unchanged.
            If Clsmain.GetDateTypeCalnder(DTLeaveStart.Text) = "H" Then
                If Cl = "0" Then
                    Cmd.Parameters(6).Value = Clsmain.GetDate(CDate(DTLeaveStart.Text), "G")
                Else
                    Cmd.Parameters(6).Value = Clsmain.ConvertDateCalendar(CDate(DTLeaveStart.Text), "Gregorian", "ar-Sa")
                End If
            Else
                Cmd.Parameters(6).Value = DTLeaveStart.Text
            End If
            ' The same calendar rule as above, applied to the end date for EndNewDateG.
            If Clsmain.GetDateTypeCalnder(DTPLeaveEnd.Text) = "H" Then
                If Cl = "0" Then
                    Cmd.Parameters(7).Value = Clsmain.GetDate(CDate(DTPLeaveEnd.Text), "G")

                Else
                    Cmd.Parameters(7).Value = Clsmain.ConvertDateCalendar(CDate(DTPLeaveEnd.Text), "Gregorian", "ar-Sa")

                End If
            Else
                Cmd.Parameters(7).Value = DTPLeaveEnd.Text
            End If
            Dim I As Integer = Cmd.ExecuteNonQuery()
            ' Browse mode and the grid reload happen only when a row was inserted. If the insert
            ' throws or affects no row, the form stays in edit mode with the entered values, so
            ' Save can be tried again.
            If I > 0 Then
                BTNENABLEDTRUE()
                LoadLeave()
                Beep()
            End If
        Catch ex As Exception
        End Try
        Cmd.Dispose()
        SconGAllary.Close()
    End Sub
    ''' <summary>
    ''' Writes the fields back to the row whose ID is in TxtID. That ID comes from the last grid row
    ''' shown by ShowConData.
    ''' </summary>
    Sub UPDATERECORD()
        Dim SconGAllary As New SqlConnection
        SconGAllary.ConnectionString = SqlConstring
        SconGAllary.Open()
        Dim Cmd As New SqlCommand
        Cmd.Connection = SconGAllary
        Cmd.CommandType = CommandType.Text
        Try
            Cmd.CommandText = "UPDATE dbo.RecordsCompany SET    RecordNo=@RecordNo,TypeRecord=@TypeRecord,PlaceRecord=@PlaceRecord,StratNewDate=@StratNewDate,EndNewDate=@EndNewDate,Notes=@Notes,StratNewDateG=@StratNewDateG,EndNewDateG=@EndNewDateG where  ID=@ID"
            Cmd.Parameters.Add("@RecordNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@TypeRecord", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@PlaceRecord", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Notes", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@StratNewDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@EndNewDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' @ID is added seventh, so it sits at index 6 and the two G parameters move to indexes
            ' 7 and 8. Any change to this Add order must be matched in the index assignments
            ' below.
            Cmd.Parameters.Add("@ID", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@StratNewDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@EndNewDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            Cmd.Parameters(0).Value = TxtOrderNo.Text
            Cmd.Parameters(1).Value = CmbTypeLeave.Text
            Cmd.Parameters(2).Value = TxtAddress.Text
            Cmd.Parameters(3).Value = TxtNote.Text
            ' CDate parses the displayed text and Format rewrites it as yyyy/MM/dd. Text that
            ' CDate cannot parse throws, and the update is not run.
            Cmd.Parameters(4).Value = Format(CDate(DTLeaveStart.Text), "yyyy/MM/dd")
            Cmd.Parameters(5).Value = Format(CDate(DTPLeaveEnd.Text), "yyyy/MM/dd")
            ' The Int parameter receives the TxtID text, which is converted to an integer when the
            ' command runs.
            Cmd.Parameters(6).Value = TxtID.Text
            ' Fills StratNewDateG with the same Hijri check and Cl choice that SAVERECORD uses.
            If Clsmain.GetDateTypeCalnder(DTLeaveStart.Text) = "H" Then
                If Cl = "0" Then
                    Cmd.Parameters(7).Value = Clsmain.GetDate(CDate(DTLeaveStart.Text), "G")
                Else
                    Cmd.Parameters(7).Value = Clsmain.ConvertDateCalendar(CDate(DTLeaveStart.Text), "Gregorian", "ar-Sa")
                End If
            Else
                Cmd.Parameters(7).Value = DTLeaveStart.Text
            End If
            If Clsmain.GetDateTypeCalnder(DTPLeaveEnd.Text) = "H" Then
                If Cl = "0" Then
                    Cmd.Parameters(8).Value = Clsmain.GetDate(CDate(DTPLeaveEnd.Text), "G")
                Else
                    Cmd.Parameters(8).Value = Clsmain.ConvertDateCalendar(CDate(DTPLeaveEnd.Text), "Gregorian", "ar-Sa")
                End If
            Else
                Cmd.Parameters(8).Value = DTPLeaveEnd.Text
            End If
            Dim I As Integer = Cmd.ExecuteNonQuery()
            If I > 0 Then
                LoadLeave()
                BTNENABLEDTRUE()
                Beep()
            End If
        Catch ex As Exception
        End Try
        Cmd.Dispose()
        SconGAllary.Close()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Edit needs a loaded record. TxtOrderNo is filled by ShowConData, so an empty box means no
    ''' row has been picked in the grid yet.
    ''' </summary>
    Sub BTNUPDATERECORD()
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        X = True
        BtnEnableFalse()
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub

    ''' <summary>
    ''' Shortcuts: F2 New, F3 Edit, F4 Print, F5 Save, F6 Undo, F8 Delete, Esc Exit. Each one fires
    ''' only while its button is enabled, so mode and permissions apply to keys too. Esc, and a
    ''' shortcut whose button is disabled, stop here; every other key then goes on to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.F8 Then
            If Me.BtnDelete.Enabled = True Then
                Call DELETEDRECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F2 Then
            If Me.BtnNew.Enabled = True Then
                Call BTNADDRECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F4 Then
            If Me.BtnPrint.Enabled = True Then
                Call BTNPRINTED()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F6 Then
            If Me.BtnUndo.Enabled = True Then
                Call BTNUNDORECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F3 Then
            If Me.BtnEdit.Enabled = True Then
                Call BTNUPDATERECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F5 Then
            If Me.BtnSave.Enabled = True Then
                Call BTNSAVEANDUPDATERECORD()
            Else
                Exit Function
            End If
        End If
        ' In edit mode BtnExit is disabled, so Esc is not handled here and falls through to the
        ' base processing without closing the form.
        If keyData = Keys.Escape Then
            If Me.BtnExit.Enabled = True Then
                Call Me.Close()
                Exit Function
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Deletes the row named by TxtID after a Yes/No prompt. The prompt defaults to No (Button2)
    ''' and is right-aligned. The same empty-TxtOrderNo check as Edit applies.
    ''' </summary>
    Sub DELETEDRECORD()
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Dim ynsave As String
        ynsave = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, _
                                  MessageBoxIcon.Question, _
                                  MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        ' Only a Yes answer runs the delete. Any other answer leaves the record and the grid as
        ' they are.
        If ynsave = vbYes Then
            Dim SconGAllary As New SqlConnection
            SconGAllary.ConnectionString = SqlConstring
            SconGAllary.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = SconGAllary
            Cmd.CommandType = CommandType.Text
            Try
                Cmd.CommandText = "Delete from dbo.RecordsCompany   where  ID =@ID"
                Cmd.Parameters.Add("@ID", SqlDbType.Int).Value = TxtID.Text
                Dim I As Integer = Cmd.ExecuteNonQuery()
                ' The grid is reloaded only when a row was actually removed. The input fields keep
                ' the deleted row's values.
                If I > 0 Then
                    LoadLeave()
                End If
            Catch ex As Exception
                ' Any failure while deleting shows the NotDeleteN message. Unlike save and update,
                ' the failure is reported to the user.
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            Cmd.Dispose()
            SconGAllary.Close()


        Else

        End If
    End Sub

    ''' <summary>
    ''' Loads one row by ID into TxtID and the visible fields. Only the first pair of date columns
    ''' is read back, not the G columns. If no row matches, the fields keep their previous values.
    ''' </summary>
    Function ShowConData(ByVal ConNo As String)
        Try
            Dim SconGAllary As New SqlConnection
            SconGAllary.ConnectionString = SqlConstring
            Dim cmdcont As New SqlCommand
            cmdcont.Connection = SconGAllary
            SconGAllary.Open()
            cmdcont.CommandText = "Select * from dbo.RecordsCompany where ID =@ID"
            ' ConNo is a string that the Int parameter converts when the reader executes.
            cmdcont.Parameters.Add("@ID", SqlDbType.Int).Value = ConNo
            Dim contread As SqlDataReader = cmdcont.ExecuteReader
            If contread.Read Then
                TxtID.Text = contread("ID").ToString
                TxtOrderNo.Text = contread("RecordNo").ToString
                TxtAddress.Text = contread("PlaceRecord").ToString
                DTLeaveStart.Text = contread("StratNewDate").ToString
                DTPLeaveEnd.Text = contread("EndNewDate").ToString
                TxtNote.Text = contread("Notes").ToString
                CmbTypeLeave.Text = contread("TypeRecord").ToString
            End If
            contread.Close()
            SconGAllary.Close()
        Catch ex As Exception

        End Try
    End Function


    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Builds the inputs for a report on all RecordsCompany rows and then opens FrmMainReport.
    ''' ReportPath carries the SELECT text, which is passed as the first argument of
    ''' SetvaluesForReport.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim ReportPath As String = ""
            Dim Ds As New DSReport
            ReportPath = "Select * from RecordsCompany "
            Dim rptname As String = ""
            ' Both known languages point to the same report file. For any other value of
            ' currentLanguage, rptname stays "".
            If currentLanguage = "ar-Sa" Then
                rptname = Application.StartupPath & "" & "\RbtDocmentCompany.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptname = Application.StartupPath & "" & "\RbtDocmentCompany.rpt"
            End If
            Dim rpt As New ClsReport
            rpt.SetvaluesForReport(ReportPath, Ds, rptname, "RecordsCompany")
            Dim FrmMainReport As New FrmMainReport
            FrmMainReport.Show()
        Catch ex As Exception

        End Try
    End Function
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOrderNo.KeyPress
        ' Lets through Enter (13), NUL (0), Backspace (8) and any character IsNumeric accepts. It
        ' is one of two KeyPress handlers on TxtOrderNo.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from a fresh query. Clear before Fill stops rows from piling up on each
    ''' reload. The ID column selected here is the one that DataGridView1_CellClick reads.
    ''' </summary>
    Private Sub LoadLeave()
        Ad = New SqlDataAdapter("Select ID,RecordNo,TypeRecord,PlaceRecord,StratNewDate,EndNewDate from RecordsCompany", SqlConstring)
        cmd = New SqlCommandBuilder(Ad)
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
    End Sub
    Sub FillComboBoxes()
        Dim ds As New DataSet

        Dim Str As String

        ' The combo is filled from TypeRecord values already stored in this table, so it offers
        ' the types that past records used.
        Str = "SELECT ID,TypeRecord,TypeRecord FROM RecordsCompany"
        Clsmain.filldataset(CmbTypeLeave, ds, Str, "2")

    End Sub

    ''' <summary>
    ''' Mirrors the layout horizontally inside each top-level Panel: new Left = panel width − (Left
    ''' + Width). For example, in a panel 500 wide, a control with Left 20 and Width 100 moves to
    ''' Left 380. Only direct children of those panels move.
    ''' </summary>
    Sub flipflop()
        Dim ctrl As Control, ctrl1 As Control
        For Each ctrl In Me.Controls
            If TypeOf ctrl Is Panel Then
                For Each ctrl1 In ctrl.Controls
                    ctrl1.Location = New Drawing.Point(Val(ctrl.Width - (ctrl1.Left + ctrl1.Width)), ctrl1.Top)
                Next
            End If

        Next
    End Sub

    ''' <summary>
    ''' Order matters here: PermissionString must be loaded before BTNENABLEDTRUE, because that
    ''' method applies permissions to the buttons. Cl is read last and is needed only when saving.
    ''' </summary>
    Private Sub FrmCompanyDoucment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If currentLanguage = "ar-Sa" Then
        ElseIf currentLanguage = "en-Us" Then
            ' Only en-Us triggers the mirror, so the layout as designed is kept for ar-Sa.
            flipflop()
        End If

        FillComboBoxes()
        LoadLeave()

        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        Cl = Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo")
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub

    ''' <summary>
    ''' Sets X to False so the next Save inserts, clears the inputs, resets the type combo, and
    ''' switches to edit mode with focus on the type.
    ''' </summary>
    Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        CmbTypeLeave.SelectedValue = 0
        BtnEnableFalse()
        CmbTypeLeave.Focus()
        ' Looks up the row whose ID is in TxtID. If one is read, its values are copied back into
        ' the cleared fields; if none is read, they stay blank.
        ShowOldData()
    End Sub
    Private Sub TxtContNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOrderNo.KeyPress
        ' Second KeyPress handler on TxtOrderNo. Only codes 48 to 57 ('0' to '9') are left
        ' unhandled, and every other character, Backspace and Enter included, is marked handled.
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then
        Else : e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Sends the ID cell of the current row to ShowConData. Errors, such as a click when there is
    ''' no current row, are caught here.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ShowConData(DataGridView1.CurrentRow.Cells("ID").Value)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the row named by TxtID into the visible fields. Unlike ShowConData, it does not write
    ''' TxtID itself.
    ''' </summary>
    Function ShowOldData()
        Try
            Dim SconGAllary As New SqlConnection

            SconGAllary.ConnectionString = SqlConstring
            Dim cmdcont As New SqlCommand

            cmdcont.Connection = SconGAllary

            SconGAllary.Open()
            cmdcont.CommandText = "Select * from RecordsCompany where  ID=@ID"
            cmdcont.Parameters.Add("@ID", SqlDbType.Int).Value = TxtID.Text
            Dim contread As SqlDataReader = cmdcont.ExecuteReader
            If contread.Read Then
                TxtOrderNo.Text = contread("RecordNo").ToString
                TxtAddress.Text = contread("PlaceRecord").ToString
                TxtNote.Text = contread("Notes").ToString
                DTLeaveStart.Text = contread("StratNewDate").ToString
                CmbTypeLeave.Text = contread("TypeRecord").ToString
                DTPLeaveEnd.Text = contread("EndNewDate").ToString

            End If
            contread.Close()

            SconGAllary.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Enter keys move focus in order: type combo, order number, address, start date, end date.
    ''' From the end date focus goes back to the address, and from the note it goes to Save.
    ''' </summary>
    Private Sub CmbTypeLeave_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbTypeLeave.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtOrderNo.Focus()
        End Select
    End Sub

    Private Sub CmbTypeLeave_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTypeLeave.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Enter on the New button sends focus to the type combo, the first field of the Enter-key
    ''' chain.
    ''' </summary>
    Private Sub BtnNew_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnNew.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbTypeLeave.Focus()
        End Select
    End Sub
    Private Sub TxtOrderNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtOrderNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtAddress.Focus()
        End Select
    End Sub

    Private Sub TxtOrderNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOrderNo.TextChanged

    End Sub

    Private Sub TxtAddress_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAddress.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DTLeaveStart.Focus()
        End Select
    End Sub

    Private Sub TxtAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAddress.TextChanged

    End Sub
    Private Sub DTLeaveStart_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTLeaveStart.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DTPLeaveEnd.Focus()
        End Select
    End Sub

    Private Sub DTLeaveStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTLeaveStart.Load

    End Sub
    ''' <summary>
    ''' Enter on the end date returns focus to the address rather than moving on to the note.
    ''' </summary>
    Private Sub DTPLeaveEnd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPLeaveEnd.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtAddress.Focus()
        End Select
    End Sub

    Private Sub DTPLeaveEnd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPLeaveEnd.Load

    End Sub
    ''' <summary>
    ''' Enter in the note moves focus to Save, so pressing Enter again there triggers the save.
    ''' </summary>
    Private Sub TxtNote_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnSave.Focus()
        End Select
    End Sub

    Private Sub TxtNote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNote.TextChanged

    End Sub
End Class
