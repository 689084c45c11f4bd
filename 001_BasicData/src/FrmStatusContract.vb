' Maintains the ContractStatus table (an ID, an Arabic name and an English name) through a browse
' mode and an edit mode. In browse mode, LisBSearch lists the rows, and choosing one loads it into
' the text boxes through ShowBranches. New and Edit switch to edit mode and set X, which
' BTNSAVEANDUPDATERECORD reads to choose between an insert and an update once Validations passes.
' A successful save returns to browse mode and refills the list. Permissions are applied last
' whenever browse mode is entered, so they override the buttons that BTNENABLEDTRUE turns on.
Imports System.Data.SqlClient
Imports FilesManager
Public Class FrmStatusContract


    ''' <summary>
    ''' Shared helper instance used for every list fill, lookup, count check and localized message
    ''' on this form.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses

    ''' <summary>
    ''' False while a new record is being entered and True while an existing one is edited;
    ''' BTNSAVEANDUPDATERECORD and Validations both branch on it.
    ''' </summary>
    Dim X As Boolean = True
    Dim PermData As New ClsPermissions
    ''' <summary>
    ''' Order matters here: PermissionString must be loaded before BTNENABLEDTRUE, because
    ''' SetThisFormPermissions reads it at the end of that call.
    ''' </summary>
    Private Sub FrmStatusContract_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CmbSearch.SelectedIndex = 0
        Call FillCom()
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        ' Loads whichever row the freshly filled list has selected into the text boxes.
        LisBSearch_SelectedIndexChanged(sender, e)

        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' Runs after the buttons are switched on, so a missing right leaves its button disabled.
    ''' BtnEnableFalse does not call this method, so New, Edit and Delete stay off in edit mode
    ''' whatever the user's rights.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim temp As New ClsPermissions
        BtnNew.Enabled = temp.HasPermission(PermissionString, 150)
        BtnEdit.Enabled = temp.HasPermission(PermissionString, 152)
        BtnDelete.Enabled = temp.HasPermission(PermissionString, 151)
    End Sub

    Sub FillCom()
        ' The comparison is exact text, so only "ar-Sa" selects Arabic display names; any other
        ' language value lists the English names.
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("ContractStatus", "ContractStatusNameA", "ContractStatusID", LisBSearch)
        Else
            Clsmain.FILLCOMBOBOX4("ContractStatus", "ContractStatusNameE", "ContractStatusID", LisBSearch)
        End If

    End Sub

    ''' <summary>
    ''' Clears TextBox and ComboBox text on the form itself and one level down inside direct
    ''' containers; controls nested deeper keep their text.
    ''' </summary>
    Private Sub CLEARDATA()

        For Each C As Object In Controls
            Dim Cntrl = C
            If TypeOf C Is TextBox Or TypeOf C Is ComboBox Then
                C.Text = ""

            End If
            Cntrl = Nothing

            For Each C1 As Control In C.Controls
                If TypeOf C1 Is TextBox Or TypeOf C1 Is ComboBox Then

                    With C1
                        .Text = ""
                    End With

                End If
            Next
        Next
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    Sub BTNADDRECORD()
        X = False
        ' Clears the fields before entering edit mode, then makes the ID editable and proposes an
        ' ID from the value MaxRecord2 returns for ContractStatusID.
        CLEARDATA()
        BtnEnableFalse()
        TxtTypeNo.ReadOnly = False
        TxtTypeNo.Text = Clsmain.MaxRecord2("ContractStatus", "ContractStatusID")
        TxtNameArb.Focus()


    End Sub
    ''' <summary>
    ''' Recurses before testing each control, so text boxes and combo boxes at every depth are
    ''' disabled. The two search controls are turned back on after each level, so searching stays
    ''' available in browse mode.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)


        For Each C As Control In root.Controls

            EnableFalseTextBox(C)
            If TypeOf C Is TextBox Then
                Dim TxtB As TextBox = C
                TxtB.Enabled = False
            End If
            If TypeOf C Is ComboBox Then
                Dim CmbB As ComboBox = C
                CmbB.Enabled = False
            End If

        Next
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
    End Sub
    ''' <summary>
    ''' Enables inputs at every depth for edit mode. By the end CmbSearch is disabled and TxtSearch
    ''' is enabled.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)


        For Each C As Control In root.Controls

            EnableTrueTextBox(C)
            If TypeOf C Is TextBox Then
                Dim TxtB As TextBox = C
                TxtB.Enabled = True
            End If
            If TypeOf C Is ComboBox Then
                Dim CmbB As ComboBox = C
                CmbB.Enabled = True
            End If

        Next
        TxtSearch.Enabled = False
        CmbSearch.Enabled = False

        TxtSearch.Enabled = True
    End Sub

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
    ''' Does nothing when validation fails, so the form stays in edit mode with the user's input
    ''' kept.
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
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Fills each empty name from the other before any check. For example, a blank Arabic name with
    ''' the English name "Active" saves "Active" in both. Because the copy happens first, the text
    ''' boxes stay changed even if a later check fails. If both are blank, the SelectNameN message
    ''' is shown.
    ''' </summary>
    Public Function Validations() As Boolean
        If TxtNameArb.Text.Trim = "" Then
            TxtNameArb.Text = TxtNameEng.Text
        End If
        If TxtNameEng.Text.Trim = "" Then
            TxtNameEng.Text = TxtNameArb.Text
        End If
        Validations = True

        If TxtTypeNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtTypeNo.Focus()
            Validations = False
            Exit Function
        End If
        If TxtNameArb.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Validations = False
            Exit Function
        End If

        ' Only a new record needs this check. Edit keeps the existing ID, so a count other than
        ' "0" here means the ID is already taken.
        If X = False Then
            If Clsmain.GetCount3("ContractStatus", "ContractStatusID", TxtTypeNo.Text) = "0" Then

            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtTypeNo.Focus()
                Validations = False
                Exit Function
            End If
        End If

        ''check if Arabic Name before or not
        If Clsmain.GetCountNot5("ContractStatus", "ContractStatusNameA", TxtNameArb.Text, "ContractStatusID", TxtTypeNo.Text) = "0" Then
            Exit Function
        Else
            MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Validations = False
            Exit Function
        End If

    End Function
    Sub SAVERECORD()
        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = SqlConstring
        SQLCon.Open()
        Dim SQLcmd As New SqlCommand
        SQLcmd.Connection = SQLCon
        SQLcmd.CommandType = CommandType.Text
        Try

            ' The insert gives no column list, so the table's columns must be in the order ID,
            ' Arabic name, English name.
            SQLcmd.CommandText = "Insert into dbo.ContractStatus values (@ContractStatusID,@ContractStatusNameA,@ContractStatusNameE)"


            SQLcmd.Parameters.Add("@ContractStatusID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SQLcmd.Parameters.Add("@ContractStatusNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SQLcmd.Parameters.Add("@ContractStatusNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SQLcmd.Parameters(0).Value = TxtTypeNo.Text
            SQLcmd.Parameters(1).Value = TxtNameArb.Text
            SQLcmd.Parameters(2).Value = TxtNameEng.Text

            Dim aa As Integer
            aa = SQLcmd.ExecuteNonQuery

            ' Only an affected row returns the form to browse mode. After an exception, the
            ' message is shown and the user stays in edit mode to correct the input.
            If aa > 0 Then
                TxtTypeNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()
                Beep()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        SQLcmd.Dispose()
        SQLCon.Close()
    End Sub
    Sub UPDATERECORD()
        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = SqlConstring
        SQLCon.Open()
        Dim SQLcmd As New SqlCommand
        SQLcmd.Connection = SQLCon
        SQLcmd.CommandType = CommandType.Text
        Try

            SQLcmd.CommandText = "UPDATE dbo.ContractStatus SET  ContractStatusNameA = @ContractStatusNameA,ContractStatusNameE=@ContractStatusNameE where ContractStatusID=@ContractStatusID"


            SQLcmd.Parameters.Add("@ContractStatusID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SQLcmd.Parameters.Add("@ContractStatusNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SQLcmd.Parameters.Add("@ContractStatusNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SQLcmd.Parameters(0).Value = TxtTypeNo.Text
            SQLcmd.Parameters(1).Value = TxtNameArb.Text
            SQLcmd.Parameters(2).Value = TxtNameEng.Text

            Dim aa As Integer
            aa = SQLcmd.ExecuteNonQuery

            ' If no row has this ID, nothing is updated and the form stays in edit mode without a
            ' message.
            If aa > 0 Then
                TxtTypeNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        SQLcmd.Dispose()
        SQLCon.Close()
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Needs a loaded ID. Unlike BTNADDRECORD, it leaves TxtTypeNo.ReadOnly unchanged and keeps the
    ''' current field values for editing.
    ''' </summary>
    Sub BTNUPDATERECORD()
        If TxtTypeNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        X = True
        BtnEnableFalse()
        TxtNameArb.Focus()
    End Sub

    Private Sub BtnUndo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Discards unsaved input by reloading the row currently selected in the list; after a
    ''' cancelled New, this brings back the row shown before.
    ''' </summary>
    Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        TxtTypeNo.ReadOnly = True
        ShowBranches(LisBSearch.SelectedValue)
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub

    'ADD for "Enter=tab in form"
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter moves focus like Tab. Each shortcut acts only when its button is enabled, so mode
        ' and user rights apply to keys as well. Escape, and a shortcut whose button is disabled,
        ' stop here; every other key then goes on to the base.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            Else
                Exit Function
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Sub DELETEDRECORD()
        If TxtTypeNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Dim MsgB As String
        ' The second button, No, is the default, so pressing Enter on the prompt does not delete.
        MsgB = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo,
                                               MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)

        If MsgB = vbYes Then
            Dim SQLCon As SqlConnection
            SQLCon = New SqlConnection
            SQLCon.ConnectionString = SqlConstring
            SQLCon.Open()
            Dim SQLCmd As New SqlCommand
            SQLCmd.Connection = SQLCon
            SQLCmd.CommandType = CommandType.Text
            Try

                SQLCmd.CommandText = "Delete from dbo.ContractStatus   where  ContractStatusID =@ContractStatusID"
                SQLCmd.Parameters.Add("@ContractStatusID", SqlDbType.NVarChar, 50).Value = TxtTypeNo.Text

                Dim bb As Integer
                bb = SQLCmd.ExecuteNonQuery

                ' On success only the list is refilled; the text boxes are not cleared here.
                If bb > 0 Then
                    FillCom()
                End If
            Catch ex As Exception
                ' Every failure shows the same localized message instead of the exception text.
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            SQLCmd.Dispose()
            SQLCon.Close()

        Else
            Exit Sub
        End If
    End Sub

    Private Sub LisBSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LisBSearch.SelectedIndexChanged
        ' Any exception while loading the selection is ignored, so selection changes never raise
        ' an error from here.
        Try
            ShowBranches(LisBSearch.SelectedValue)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies the first row with the given ID into the three text boxes. If no row matches, the
    ''' boxes keep their previous values. Errors only close the connection, and the function returns
    ''' no value.
    ''' </summary>
    Function ShowBranches(ByVal ValueID As String)
        Dim SQLCon As New SqlConnection
        Try
            SQLCon.ConnectionString = SqlConstring
            Dim SQLCmd As New SqlCommand
            SQLCmd.Connection = SQLCon
            SQLCon.Open()
            SQLCmd.CommandText = "select * from ContractStatus where ContractStatusID =@ContractStatusID"
            SQLCmd.Parameters.Add("@ContractStatusID", SqlDbType.NVarChar, 50).Value = ValueID
            Dim dr As SqlDataReader
            dr = SQLCmd.ExecuteReader
            If dr.Read Then
                TxtTypeNo.Text = dr("ContractStatusID").ToString
                TxtNameArb.Text = dr("ContractStatusNameA").ToString
                TxtNameEng.Text = dr("ContractStatusNameE").ToString

            End If
            dr.Close()
            SQLCon.Close()
        Catch ex As Exception
            SQLCon.Close()
        End Try
    End Function

    Private Sub TxtSearch_TextChanged(sender As Object, e As EventArgs) Handles TxtSearch.TextChanged
        ' Index 0 searches the ID column and index 1 searches the name column in the display
        ' language. The list always shows names in the current language with the ID as value, and
        ' any other index does nothing.
        If CmbSearch.SelectedIndex = 0 Then
            If currentLanguage = "ar-Sa" Then
                Call Clsmain.SearchTabNo6("ContractStatus", "ContractStatusNameA", "ContractStatusID", "ContractStatusID", TxtSearch.Text, LisBSearch)
            Else
                Call Clsmain.SearchTabNo6("ContractStatus", "ContractStatusNameE", "ContractStatusID", "ContractStatusID", TxtSearch.Text, LisBSearch)
            End If

        ElseIf CmbSearch.SelectedIndex = 1 Then
            If currentLanguage = "ar-Sa" Then
                Call Clsmain.SearchTabNo6("ContractStatus", "ContractStatusNameA", "ContractStatusID", "ContractStatusNameA", TxtSearch.Text, LisBSearch)
            Else
                Call Clsmain.SearchTabNo6("ContractStatus", "ContractStatusNameE", "ContractStatusID", "ContractStatusNameE", TxtSearch.Text, LisBSearch)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Switches the keyboard layout to match the field; a failure to switch is ignored, so typing
    ''' still works.
    ''' </summary>
    Private Sub TxtNameArb_GotFocus(sender As Object, e As EventArgs) Handles TxtNameArb.GotFocus
        Try
            SetKeyboardLanguage("ar-SA")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TxtNameEng_GotFocus(sender As Object, e As EventArgs) Handles TxtNameEng.GotFocus
        Try
            SetKeyboardLanguage("en")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtBranchPhone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTypeNo.KeyPress
        ' On the ID box, lets through only digits, Enter (13), backspace (8) and character 0;
        ' every other key is discarded.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
End Class
