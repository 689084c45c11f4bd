' Maintains the TypeOhda table (ID, Arabic name, English name) in one form that switches between a
' browse mode and an edit mode. LisBSearch lists the rows; FillCom fills it and TxtSearch filters
' it, and each selection makes ShowBranches copy that row into the text boxes. New and Edit set X
' and call BtnEnableFalse to unlock the fields, then Save runs Validations followed by SAVERECORD
' or UPDATERECORD according to X, and Undo reloads the row from the database. BTNENABLEDTRUE
' returns the form to browse mode and applies the user's permissions last. ProcessCmdKey gives
' each button a function key.
Imports System.Data.SqlClient
Imports Classes
Imports FilesManager
Public Class FrmOhda
    Dim Clsmain As New ClsClasses

    ''' <summary>
    ''' Starts True; BTNADDRECORD sets it False and BTNUPDATERECORD sets it True, and
    ''' BTNSAVEANDUPDATERECORD and Validations branch on it, so it must be set before the fields are
    ''' unlocked.
    ''' </summary>
    Dim X As Boolean = True
    Dim PermData As New ClsPermissions

    Private Sub FrmOhda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        CmbSearch.SelectedIndex = 0

        FillCom()
        ' PermissionString has to be loaded before BTNENABLEDTRUE runs below, because that call
        ' ends in SetThisFormPermissions, which reads it.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        ' Calling the selection handler directly shows the row selected after FillCom without
        ' waiting for a user click.
        LisBSearch_SelectedIndexChanged(sender, e)
        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' Called last in BTNENABLEDTRUE, after the buttons are switched on, so a missing permission
    ''' turns a button back off. The numbers 171, 172 and 173 are the permission codes passed for
    ''' New, Delete and Edit.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim clsPermission As New ClsPermissions()

        BtnNew.Enabled = clsPermission.HasPermission(PermissionString, 171)
        BtnEdit.Enabled = clsPermission.HasPermission(PermissionString, 173)
        BtnDelete.Enabled = clsPermission.HasPermission(PermissionString, 172)

    End Sub
    Public Sub FillCom()
        ' The language decides which name column is shown in the list; the ID column is the value
        ' in both cases.
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("TypeOhda", "OhdaTypeNameA", "OhdaTypeID", LisBSearch)
        Else
            Clsmain.FILLCOMBOBOX4("TypeOhda", "OhdaTypeNameE", "OhdaTypeID", LisBSearch)
        End If
    End Sub

    ''' <summary>
    ''' Only reaches two levels: the form's own text boxes and combo boxes, and those directly
    ''' inside a container such as a group box. Controls nested deeper keep their text.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each ctrl In Me.Controls
            If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Then ctrl.Text = ""
            For Each ControlinGroupBox As Control In ctrl.Controls
                If TypeOf ControlinGroupBox Is TextBox Or TypeOf ControlinGroupBox Is ComboBox Then
                    With ControlinGroupBox
                        .Text = ""
                    End With
                End If

            Next
        Next
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub

    Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtDepNo.ReadOnly = False
        ' The ID box is made writable, so the value from MaxRecord2 is only a proposal that the
        ' user may change; Validations still checks it for duplicates.
        TxtDepNo.Text = Clsmain.MaxRecord2("TypeOhda", "OhdaTypeID")
        TxtNameArb.Focus()
    End Sub

    ''' <summary>
    ''' Recurses before testing each control, so text boxes and combo boxes at any depth are
    ''' disabled. The two search controls are switched back on after each pass, so they stay usable
    ''' in browse mode.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            Me.EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                CType(ctrl, TextBox).Enabled = False
            End If
            If TypeOf ctrl Is ComboBox Then
                CType(ctrl, ComboBox).Enabled = False
            End If
        Next
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox for edit mode: every text box and combo box is enabled, and
    ''' then the search controls are disabled so the selection cannot change while a record is being
    ''' edited.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)

        For Each ctrl As Control In root.Controls
            Me.EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                CType(ctrl, TextBox).Enabled = True
            End If
            If TypeOf ctrl Is ComboBox Then
                CType(ctrl, ComboBox).Enabled = True
            End If
        Next
        TxtSearch.Enabled = False
        CmbSearch.Enabled = False
    End Sub

    ''' <summary>
    ''' Browse mode: Save and Undo are off, the other buttons are on, and input fields are locked.
    ''' SetThisFormPermissions then narrows New, Edit and Delete.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()


        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True

        LisBSearch.Enabled = True
        Me.EnableFalseTextBox(Me)
        SetThisFormPermissions()
    End Sub


    ''' <summary>
    ''' Edit mode: only Save and Undo are active, and the list and Exit are blocked until one of
    ''' them is used.
    ''' </summary>
    Private Sub BtnEnableFalse()


        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False

        LisBSearch.Enabled = False
        Me.EnableTrueTextBox(Me)
    End Sub

    ''' <summary>
    ''' Nothing is written unless Validations passes. With X False the row is inserted, and with X
    ''' True it is updated.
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
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        BTNSAVEANDUPDATERECORD()


    End Sub
    Function Validations() As Boolean

        ' Each empty name is copied from the other before any check, so one name is enough. For
        ' example, an empty Arabic name and the English name "Laptop" give "Laptop" in both boxes.
        ' Only when both are empty does the Arabic-name check below fail.
        If TxtNameArb.Text.Trim = "" Then TxtNameArb.Text = Me.TxtNameEng.Text
        If TxtNameEng.Text.Trim = "" Then TxtNameEng.Text = Me.TxtNameArb.Text
        Validations = True


        If TxtDepNo.Text = "" Then

            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN")) : TxtDepNo.Focus() : Validations = False : Exit Function
        End If


        If TxtNameArb.Text.Trim = "" Then

            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN")) : TxtNameArb.Focus() : Validations = False : Exit Function
        End If

        ' The ID check runs only for new records (X False), and a result of "0" from GetCount3
        ' lets validation go on. In edit mode the ID is not checked again.
        If X = False Then
            If Clsmain.GetCount3("TypeOhda", "OhdaTypeID", TxtDepNo.Text) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN")) : TxtDepNo.Focus() : Validations = False : Exit Function
            End If

        End If

        ' Runs in both modes and looks only at the Arabic name, passing the current ID as well.
        ' Any result other than "0" stops the save.
        If Clsmain.GetCountNot5("TypeOhda", "OhdaTypeNameA", TxtNameArb.Text, "OhdaTypeID", TxtDepNo.Text) = "0" Then
        Else
            MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN")) : TxtNameArb.Focus() : Validations = False : Exit Function
        End If




    End Function

    Private Sub TxtNameArb_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtNameArb.GotFocus
        Try
            ' Any error from the keyboard switch is ignored, so a failed language change never
            ' stops focus from moving.
            SetKeyboardLanguage("ar-SA")
        Catch ex As Exception
            ' Handle exception if necessary
        End Try
    End Sub
    Private Sub TxtNameEng_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtNameEng.GotFocus
        Try
            SetKeyboardLanguage("en")
        Catch ex As Exception
            ' Handle exception if necessary
        End Try
    End Sub
    Public Sub SAVERECORD()

        Dim sqlconnection1 As New SqlConnection
        sqlconnection1.ConnectionString = SqlConstring
        ' The connection is opened outside the Try, so a failure to open goes to the caller rather
        ' than to the message box below.
        sqlconnection1.Open()
        Dim command As New SqlCommand
        command.Connection = sqlconnection1
        command.CommandType = CommandType.Text
        Try
            ' write the insert statement
            command.CommandText = "Insert into dbo.TypeOhda values (@OhdaTypeID,@OhdaTypeNameA,@StTypeNameE)"

            'add the parameters for command object
            command.Parameters.Add("@OhdaTypeID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' A parameter size of 50 limits each value sent to 50 characters.
            command.Parameters.Add("@OhdaTypeNameA", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            command.Parameters.Add("@StTypeNameE", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            'initialize the parameters 
            command.Parameters(0).Value = TxtDepNo.Text
            command.Parameters(1).Value = TxtNameArb.Text
            command.Parameters(2).Value = TxtNameEng.Text

            'ExecuteNonQuery used for insert, delete and update statement.

            Dim rowInserted = command.ExecuteNonQuery()
            ' Only a successful insert locks the ID, returns to browse mode and refreshes the
            ' list. After an error the form stays in edit mode with the user's input kept.
            If rowInserted > 0 Then
                TxtDepNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()
                Beep()
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try

        ' Runs whether or not the insert failed, because the Catch above handles the error.
        command.Dispose()
        sqlconnection1.Close() 'release the connection resources 
    End Sub
    Public Sub UPDATERECORD()

        Dim sqlconnection1 As New SqlConnection
        sqlconnection1.ConnectionString = SqlConstring
        sqlconnection1.Open()
        Dim command As New SqlCommand
        command.Connection = sqlconnection1
        command.CommandType = CommandType.Text

        Try
            ' write the update statement
            command.CommandText = _
                "UPDATE dbo.TypeOhda " & _
                        "SET  OhdaTypeNameA = @OhdaTypeNameA,OhdaTypeNameE=@OhdaTypeNameE where OhdaTypeID=@OhdaTypeID"

            'add the parameters for command object
            command.Parameters.Add("@OhdaTypeID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' Here the names are sized at 100 characters.
            command.Parameters.Add("@OhdaTypeNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            command.Parameters.Add("@OhdaTypeNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            'initialize the parameters 
            command.Parameters(0).Value = TxtDepNo.Text
            command.Parameters(1).Value = TxtNameArb.Text
            command.Parameters(2).Value = TxtNameEng.Text
            'ExecuteNonQuery used for insert, delete and update statement.

            Dim rowInserted = command.ExecuteNonQuery()
            If rowInserted > 0 Then
                TxtDepNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try

        command.Dispose()
        sqlconnection1.Close() 'release the connection resources 
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()

    End Sub
    Sub BTNUPDATERECORD()
        ' An empty ID means nothing is loaded, so edit mode is refused.
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
        Else
            X = True
            TxtNameArb.Focus()
            BtnEnableFalse()
        End If
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click

        BTNUNDORECORD()

    End Sub
    ''' <summary>
    ''' Discards the edits by reading the selected row again from the database. ShowBranches handles
    ''' its own errors, including when nothing is selected.
    ''' </summary>
    Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        TxtDepNo.ReadOnly = True
        ShowBranches(LisBSearch.SelectedValue)
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' Each shortcut acts only when its button is enabled, so keys follow the same mode and
    ''' permission rules as the buttons. Escape, and a shortcut whose button is disabled, stop
    ''' here; every other key then goes on to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        ' Enter is sent on as a Tab to move to the next field, and the key then also reaches the
        ' base handler on the last line.
        If keyData = Keys.Enter Then SendKeys.Send("{TAB}")
        If keyData = Keys.F8 Then If BtnDelete.Enabled = True Then DELETEDRECORD() Else Exit Function
        If keyData = Keys.F2 Then If BtnNew.Enabled = True Then BTNADDRECORD() Else Exit Function
        If keyData = Keys.F6 Then If BtnUndo.Enabled = True Then BTNUNDORECORD() Else Exit Function
        If keyData = Keys.F3 Then If BtnEdit.Enabled = True Then BTNUPDATERECORD() Else Exit Function
        If keyData = Keys.F5 Then If BtnSave.Enabled = True Then BTNSAVEANDUPDATERECORD() Else Exit Function
        ' Escape closes the form only when Exit is enabled, so it does nothing while a record is
        ' being edited.
        If keyData = Keys.Escape Then If BtnExit.Enabled = True Then Me.Close() : Return True Else Exit Function
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Sub DELETEDRECORD()
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        Else

            ' The No button is the default, so pressing Enter on the prompt leaves the record in
            ' place.
            Dim ITEM As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, _
                                          MessageBoxIcon.Question, _
                                          MessageBoxDefaultButton.Button2, _
                                          MessageBoxOptions.RightAlign)

            If ITEM = vbYes Then

                Dim sqlconnection1 As New SqlConnection
                sqlconnection1.ConnectionString = SqlConstring
                sqlconnection1.Open()
                Dim command As New SqlCommand
                command.Connection = sqlconnection1
                command.CommandType = CommandType.Text
                Try
                    ' The row is deleted by the ID shown in TxtDepNo, which is normally the row
                    ' last loaded by ShowBranches.
                    command.CommandText = "Delete from dbo.TypeOhda   where  OhdaTypeID = @OhdaTypeID"
                    command.Parameters.AddWithValue("@OhdaTypeID", TxtDepNo.Text)
                    Dim rowInserted = command.ExecuteNonQuery()
                    If rowInserted > 0 Then
                        FillCom()
                    End If
                Catch ex As Exception
                    ' Every failure shows this same message, and the exception text is not
                    ' displayed.
                    MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
                End Try

                command.Dispose()
                sqlconnection1.Close() 'release the connection resources 
            Else


            End If
        End If
    End Sub
    ''' <summary>
    ''' Errors are ignored here because the event also fires while FillCom or a search refills the
    ''' list.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ShowBranches(LisBSearch.SelectedValue)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Used only for its effect on the text boxes; no return value is ever set, so it returns
    ''' Nothing. If no row matches, the boxes keep their previous text.
    ''' </summary>
    Public Function ShowBranches(ByVal ValueID As String) As Object
        Dim Sqlconnection As New SqlConnection
        Try
            Sqlconnection.ConnectionString = SqlConstring
            Dim sqlcommand As New SqlCommand
            sqlcommand.Connection = Sqlconnection
            Sqlconnection.Open()


            sqlcommand.CommandText = "select * from TypeOhda where OhdaTypeID = @OhdaTypeID"
            sqlcommand.Parameters.AddWithValue("@OhdaTypeID", ValueID)
            Dim sqlreader As SqlDataReader
            sqlreader = sqlcommand.ExecuteReader

            If sqlreader.Read Then
                TxtDepNo.Text = sqlreader.Item("OhdaTypeID").ToString
                TxtNameArb.Text = sqlreader.Item("OhdaTypeNameA").ToString
                TxtNameEng.Text = sqlreader.Item("OhdaTypeNameE").ToString
            End If
            sqlreader.Close()
            Sqlconnection.Close()
        Catch ex As Exception
        Finally
            ' Closes the connection again when an error skipped the close above; closing an
            ' already closed connection is allowed.
            Sqlconnection.Close()
        End Try
    End Function
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        ' Search mode 0 passes OhdaTypeID as the fourth argument and mode 1 passes the name column
        ' of the current language. In both modes the displayed column follows the language.
        If CmbSearch.SelectedIndex = 0 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("TypeOhda", "OhdaTypeNameA", "OhdaTypeID", "OhdaTypeID", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("TypeOhda", "OhdaTypeNameE", "OhdaTypeID", "OhdaTypeID", TxtSearch.Text, LisBSearch)
            End If

        ElseIf CmbSearch.SelectedIndex = 1 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("TypeOhda", "OhdaTypeNameA", "OhdaTypeID", "OhdaTypeNameA", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("TypeOhda", "OhdaTypeNameE", "OhdaTypeID", "OhdaTypeNameE", TxtSearch.Text, LisBSearch)
            End If
        End If

    End Sub
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDepNo.KeyPress
        ' Lets through Enter (13), code 0, Backspace (8) and digits, and blocks every other typed
        ' key. For example, "7" is accepted and "a" is discarded.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub


End Class
