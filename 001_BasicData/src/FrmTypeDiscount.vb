' Maintains the DeductionType table, whose rows each hold an ID, an Arabic name and an English
' name, through a single form that switches between a browse mode and an edit mode. On load the
' list is filled, the user's permission string is read, and the selected row is shown with the
' buttons set for browsing. New or Edit switches to edit mode and sets the X flag, which Save
' reads to choose between an INSERT and an UPDATE. Each database call opens its own connection
' from SqlConstring. A successful write returns the form to browse mode and refills the list.
Imports System.Data.SqlClient
Imports FilesManager
Imports Classes
Public Class FrmTypeDiscount
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Mode flag read by Save: False means a new row is being added (INSERT), True means the shown
    ''' row is being edited (UPDATE).
    ''' </summary>
    Dim X As Boolean = True
    Dim PermData As New ClsPermissions
    Private Sub FrmTypeDiscount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 makes the search box match on the ID column until the user picks another search
        ' mode.
        CmbSearch.SelectedIndex = 0
        If currentLanguage = "ar-Sa" Then
        ElseIf currentLanguage = "en-Us" Then
            flipflop()
        End If
        FillCom()
        ' The permission string must be loaded before BTNENABLEDTRUE below, because that call sets
        ' the New/Edit/Delete buttons from it.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        ' Shows the row for whatever item FillCom left selected, so the fields are not empty on
        ' first display.
        LisBSearch_SelectedIndexChanged(sender, e)

        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' Mirrors the children of each top-level GroupBox left to right: the new Left is the group
    ''' width minus the child's right edge. For example, in a 400-wide group, a child at Left 20
    ''' with Width 100 moves to Left 280.
    ''' </summary>
    Sub flipflop()
        Dim ctrl As Control
        For Each ctrl In Me.Controls
            If TypeOf ctrl Is GroupBox Then
                For Each grpb As Control In ctrl.Controls
                    grpb.Location = New Point(CInt(Val(ctrl.Width - (grpb.Left + grpb.Width))), grpb.Top)
                Next

            End If
        Next
    End Sub
    ''' <summary>
    ''' Runs after the buttons have been switched on, so a user without the matching permission code
    ''' keeps New, Edit or Delete disabled.
    ''' </summary>
    Private Sub SetThisFormPermissions()

        Dim PermData As New ClsPermissions
        BtnNew.Enabled = PermData.HasPermission(PermissionString, 168)
        BtnEdit.Enabled = PermData.HasPermission(PermissionString, 170)
        BtnDelete.Enabled = PermData.HasPermission(PermissionString, 169)
    End Sub
    ''' <summary>
    ''' The list shows names in the current language, with the ID as the value. ShowBranches and the
    ''' search code use that value.
    ''' </summary>
    Sub FillCom()
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("DeductionType", "DeductionTypeNameA", "DeductionTypeID", LisBSearch)
        Else
            Clsmain.FILLCOMBOBOX4("DeductionType", "DeductionTypeNameE", "DeductionTypeID", LisBSearch)
        End If
    End Sub
    ''' <summary>
    ''' Clears the TextBoxes and ComboBoxes on the form itself and one container level below it.
    ''' Controls nested deeper keep their text.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each ctrl In Me.Controls
            If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Then
                ctrl.Text = ""
            End If
            For Each ctl As Control In CType(ctrl, Object).Controls
                If TypeOf ctl Is TextBox Or TypeOf ctl Is ComboBox Then
                    ctl.Text = ""
                End If
            Next
        Next
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click

        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' Enters add mode. The fields are cleared and unlocked, and the ID box gets the value
    ''' MaxRecord2 returns for the DeductionType ID column.
    ''' </summary>
    Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtDepNo.Text = Clsmain.MaxRecord2("DeductionType", "DeductionTypeID")
        TxtNameArb.Focus()
    End Sub
    ''' <summary>
    ''' Recursive, so TextBoxes and ComboBoxes inside nested containers are disabled too. The search
    ''' box and search-mode combo are then switched back on, so browsing still works.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableFalseTextBox(ctrl)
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
    ''' The mirror of EnableFalseTextBox: it unlocks every input and locks the search controls while
    ''' a record is being edited.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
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
    ''' Browse mode: Save and Undo are off, and every input except the search controls is locked.
    ''' The permission check at the end can still turn New, Edit or Delete back off.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        LisBSearch.Enabled = True
        EnableFalseTextBox(Me)
        SetThisFormPermissions()
    End Sub
    ''' <summary>
    ''' Edit mode: only Save and Undo are active, and the list is disabled so the shown row cannot
    ''' change mid-edit.
    ''' </summary>
    Private Sub BtnEnableFalse()

        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False

        LisBSearch.Enabled = False
        EnableTrueTextBox(Me)
    End Sub
    ''' <summary>
    ''' Nothing is written unless Validations passes; then the X flag set by New or Edit picks the
    ''' statement.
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
    ''' <summary>
    ''' If one name is blank, it is filled from the other, so entering only the English name gives
    ''' the same text in both. The save is refused if both are blank, or if GetCountNot5 finds the
    ''' Arabic name under this table's ID column with a result other than "0".
    ''' </summary>
    Function Validations() As Boolean

        If TxtNameArb.Text.Trim = "" Then
            TxtNameArb.Text = TxtNameEng.Text
        End If

        If TxtNameEng.Text.Trim = "" Then
            TxtNameEng.Text = TxtNameArb.Text
        End If
        If TxtNameArb.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("TypeDiscount"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Return False
        End If
        If Clsmain.GetCountNot5("DeductionType", "DeductionTypeNameA", TxtNameArb.Text, "DeductionTypeID", TxtDepNo.Text) <> "0" Then
            MessageBox.Show(Clsmain.GetMsg("TypeDiscountR"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Return False
        End If

        Return True
    End Function
    Sub SAVERECORD()


        Dim Conn As New SqlConnection
        Conn.ConnectionString = SqlConstring
        Conn.Open()
        Dim cmd As New SqlCommand
        ' declare an ADO command object
        cmd.Connection = Conn
        cmd.CommandType = CommandType.Text


        Try
            ' The INSERT has no column list, so the three values must follow the table's column
            ' order: ID, Arabic name, English name.
            cmd.CommandText = "Insert into dbo.DeductionType values (@DeductionTypeID,@DeductionTypeNameA,@DeductionTypeNameE)"
            cmd.Parameters.Add("@DeductionTypeID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DeductionTypeNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DeductionTypeNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            ' The ID is passed as text into an Int parameter. It is converted when the command
            ' runs, and a conversion failure lands in the Catch below.
            cmd.Parameters(0).Value = TxtDepNo.Text
            cmd.Parameters(1).Value = TxtNameArb.Text
            cmd.Parameters(2).Value = TxtNameEng.Text
            Dim recAffected As Integer = cmd.ExecuteNonQuery()

            ' Only a write that affects at least one row returns the form to browse mode and
            ' refreshes the list. Otherwise the form stays in edit mode.
            If recAffected > 0 Then
                TxtDepNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        Conn.Close()
    End Sub
    ''' <summary>
    ''' Rewrites both names of the row whose ID is in TxtDepNo. The ID itself is never changed here.
    ''' </summary>
    Sub UPDATERECORD()

        Dim Conn As New SqlConnection
        Conn.ConnectionString = SqlConstring
        Conn.Open()
        Dim cmd As New SqlCommand
        ' declare an ADO command object
        cmd.Connection = Conn
        cmd.CommandType = CommandType.Text


        Try
            cmd.CommandText = "UPDATE dbo.DeductionType SET  DeductionTypeNameA = @DeductionTypeNameA,DeductionTypeNameE=@DeductionTypeNameE where DeductionTypeID=@DeductionTypeID"
            cmd.Parameters.Add("@DeductionTypeID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DeductionTypeNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DeductionTypeNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters(0).Value = TxtDepNo.Text
            cmd.Parameters(1).Value = TxtNameArb.Text
            cmd.Parameters(2).Value = TxtNameEng.Text
            Dim recAffected As Integer = cmd.ExecuteNonQuery()
            ' If no row matches the ID, nothing changes and the form stays in edit mode.
            If recAffected > 0 Then

                TxtDepNo.ReadOnly = True
                BTNENABLEDTRUE()

                FillCom()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        Conn.Close()
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Edit needs a loaded row. With an empty ID it shows a message and stays in browse mode.
    ''' </summary>
    Sub BTNUPDATERECORD()
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        X = True
        BtnEnableFalse()
        TxtNameArb.Focus()
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Drops unsaved edits by returning to browse mode and reloading the row still selected in the
    ''' list.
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
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, _
                                               ByVal keyData As Keys) _
                                               As Boolean
        ' Enter moves to the next field. Escape closes the form and stops here; every other key
        ' then goes on to the base.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        ' Each function key triggers the action of its button only while that button is enabled,
        ' so shortcuts follow the same mode and permission rules as clicks.
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            End If
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            End If
        End If
        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            End If
        End If
        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            End If
        End If
        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            End If
        End If
        ' Escape is ignored while Exit is disabled, so the form cannot be closed with Escape in
        ' the middle of an edit.
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Deletes the row whose ID is in TxtDepNo after a Yes/No prompt whose default button is No.
    ''' </summary>
    Sub DELETEDRECORD()
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))

        Else
            Dim Y As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If Y = vbYes Then
                Dim CONN As New SqlConnection

                CONN.ConnectionString = SqlConstring
                CONN.Open()
                Dim cmd1 As New SqlCommand

                ' declare a command object
                cmd1.Connection = CONN
                cmd1.CommandType = CommandType.Text

                ' A failed delete shows a generic cannot-delete message, not the database error
                ' text.
                Try
                    cmd1.CommandText = "Delete from dbo.DeductionType   where  DeductionTypeID = @DeductionTypeID"
                    cmd1.Parameters.AddWithValue("@DeductionTypeID", TxtDepNo.Text)
                    Dim X1 As Integer = cmd1.ExecuteNonQuery
                    ' The list is refilled after a successful delete. The text boxes keep the
                    ' deleted row's values until another item is selected.
                    If X1 > 0 Then
                        FillCom()
                    End If

                Catch ex As Exception
                    MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
                End Try
                cmd1.Dispose()
                CONN.Close()

            End If

        End If

    End Sub
    ''' <summary>
    ''' Errors while loading the selected row are ignored, so an empty or changing list does not
    ''' interrupt the user.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ShowBranches(LisBSearch.SelectedValue)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Copies the row with the given ID into the three text boxes. If no row matches, the boxes
    ''' keep their previous text. Any error is swallowed, and the connection is closed in Finally
    ''' whether or not the read succeeded.
    ''' </summary>
    Function ShowBranches(ByVal ValueID As String)

        Dim CN As New SqlConnection
        Try


            CN.ConnectionString = SqlConstring
            Dim CMD As New SqlCommand
            CMD.Connection = CN
            CN.Open()
            CMD.CommandText = "select * from DeductionType where DeductionTypeID = @DeductionTypeID"
            CMD.Parameters.AddWithValue("@DeductionTypeID", ValueID)

            Dim RDR As SqlDataReader = CMD.ExecuteReader
            If RDR.Read Then
                TxtDepNo.Text = RDR.Item("DeductionTypeID").ToString

                TxtNameArb.Text = RDR.Item("DeductionTypeNameA").ToString
                TxtNameEng.Text = RDR.Item("DeductionTypeNameE").ToString


            End If
            RDR.Close()
            CN.Close()
        Catch ex As Exception

        Finally
            CN.Close()
        End Try
    End Function

    ''' <summary>
    ''' Search mode 0 filters the list on the ID column and mode 1 on the name column of the current
    ''' language. Both refill LisBSearch with names in the current language.
    ''' </summary>
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        If CmbSearch.SelectedIndex = 0 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("DeductionType", "DeductionTypeNameA", "DeductionTypeID", "DeductionTypeID", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("DeductionType", "DeductionTypeNameE", "DeductionTypeID", "DeductionTypeID", TxtSearch.Text, LisBSearch)
            End If
        ElseIf CmbSearch.SelectedIndex = 1 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("DeductionType", "DeductionTypeNameA", "DeductionTypeID", "DeductionTypeNameA", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("DeductionType", "DeductionTypeNameE", "DeductionTypeID", "DeductionTypeNameE", TxtSearch.Text, LisBSearch)
            End If
        End If

    End Sub


    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDepNo.KeyPress
        ' Allows Digits & backspace Only.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub


    Private Sub TxtNameArb_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNameArb.GotFocus
        Try
            ' Switches the input language to Arabic while the Arabic name box has focus; a failure
            ' to switch is ignored.
            SetKeyboardLanguage("ar-SA")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtNameEng_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNameEng.GotFocus
        Try
            ' Switches the input language to English for the English name box; errors are ignored
            ' here too.
            SetKeyboardLanguage("en")
        Catch ex As Exception

        End Try

    End Sub
End Class
