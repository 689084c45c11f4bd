' A Windows form that keeps the ContractType table, a numeric ID with an Arabic and an English
' name per row: it lists rows, searches them, and adds, edits and deletes them. On load it fills
' the list, reads the user's permission string, shows the selected row and enters browse mode,
' where the inputs are locked and only search works. New or Edit switches to edit mode and sets X
' to choose between an insert and an update. Save validates and then runs the matching SQL. A
' successful save restores browse mode and refills the list. Function keys run the same routines
' as the buttons.
Imports System
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports Classes
Imports FilesManager
Public Class FrmTypeContract
    ''' <summary>
    ''' Shared helper for lookups, message texts, list filling and searching.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Pending save mode: False means Save inserts, True means it updates. BTNADDRECORD and
    ''' BTNUPDATERECORD set it, and Validations and BTNSAVEANDUPDATERECORD read it.
    ''' </summary>
    Dim X As Boolean = True
    Dim PermData As New ClsPermissions

    Private Sub FrmTypeContract_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbSearch.SelectedIndex = 0
        FillCom()
        ' PermissionString has to be loaded before BTNENABLEDTRUE below, since that call ends in
        ' SetThisFormPermissions, which reads it.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        ' Shows the row for whatever FillCom left selected, so the fields are filled before browse
        ' mode locks them.
        LisBSearch_SelectedIndexChanged(sender, e)
        BTNENABLEDTRUE()

    End Sub
    ''' <summary>
    ''' Runs last in BTNENABLEDTRUE and overrides the blanket True it gave New, Edit and Delete.
    ''' Each button stays enabled only if the permission string grants its code: 147 for New, 149
    ''' for Edit, 148 for Delete.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim permissions As New ClsPermissions()
        BtnNew.Enabled = permissions.HasPermission(PermissionString, 147)
        BtnEdit.Enabled = permissions.HasPermission(PermissionString, 149)
        BtnDelete.Enabled = permissions.HasPermission(PermissionString, 148)
    End Sub
    ''' <summary>
    ''' The list shows Arabic names when currentLanguage is "ar-Sa" and English names otherwise,
    ''' with ContractTypeID as the value in both cases. Save and delete call this again to refresh
    ''' the list.
    ''' </summary>
    Sub FillCom()
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("ContractType", "ContractTypeNameA", "ContractTypeID", LisBSearch)
        Else
            Clsmain.FILLCOMBOBOX4("ContractType", "ContractTypeNameE", "ContractTypeID", LisBSearch)
        End If
    End Sub
    ''' <summary>
    ''' Blanks the text of every TextBox and ComboBox that sits directly on the form or one
    ''' container level down. Controls nested deeper are not reached.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each ctl In Me.Controls
            If TypeOf (ctl) Is System.Windows.Forms.TextBox Or TypeOf (ctl) Is System.Windows.Forms.ComboBox Then
                ctl.Text = ""
            End If
            For Each b As Control In ctl.Controls
                If TypeOf (b) Is System.Windows.Forms.TextBox Or TypeOf (b) Is System.Windows.Forms.ComboBox Then
                    With b
                        .Text = ""
                    End With
                End If
            Next
        Next
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    Public Sub BTNADDRECORD()
        ' X is set before the fields are cleared, so a later Save takes the insert path and
        ' Validations runs the ID-exists check.
        X = False
        CLEARDATA()
        BtnEnableFalse()

        TxtTypeNo.ReadOnly = False
        ' Proposes the next ID from MaxRecord2. The box is editable, so the user may type another
        ' number, and Validations rejects one that already exists.
        TxtTypeNo.Text = Clsmain.MaxRecord2("ContractType", "ContractTypeID")
        TxtNameArb.Focus()

    End Sub
    ''' <summary>
    ''' Depth-first recursion disables every TextBox and ComboBox at any depth under root. The
    ''' search box and search combo are then re-enabled so browsing still works.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableFalseTextBox(c)
            Dim tbox = TryCast(c, TextBox)
            If tbox Is Nothing Then
                Dim combo = TryCast(c, ComboBox)
                If combo Is Nothing Then

                Else
                    combo.Enabled = False
                End If
            Else
                tbox.Enabled = False
            End If
        Next
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox: it enables every input at any depth, then disables the search
    ''' controls so the list cannot change while a record is being edited.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableTrueTextBox(c)
            Dim tbox = TryCast(c, TextBox)
            If tbox Is Nothing Then
                Dim combo = TryCast(c, ComboBox)
                If combo Is Nothing Then

                Else
                    combo.Enabled = True
                End If
            Else
                tbox.Enabled = True
            End If
        Next
        TxtSearch.Enabled = False
        CmbSearch.Enabled = False
    End Sub
    ''' <summary>
    ''' Browse mode: Save and Undo are off, navigation is on, and inputs are locked. Permissions are
    ''' applied last, so they can still turn off New, Edit or Delete.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        LisBSearch.Enabled = True
        Call EnableFalseTextBox(Me)
        SetThisFormPermissions()
    End Sub
    ''' <summary>
    ''' Edit mode: only Save and Undo are usable, and the list is disabled so the shown record
    ''' cannot be swapped out during the edit.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        LisBSearch.Enabled = False
        Call EnableTrueTextBox(Me)

    End Sub
    Private Sub BTNSAVEANDUPDATERECORD()
        ' When validation fails, nothing more happens here, because Validations has already shown
        ' its message and set focus.
        If Validations() = True Then
            If X = False Then
                SAVERECORD()
            Else
                If X = True Then
                    UPDATERECORD()
                End If
            End If
        Else
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub

    ''' <summary>
    ''' Returns True only if every check passes. The first failure shows a message, focuses the
    ''' field and returns False. An empty name is first copied from the other name: Arabic "" with
    ''' English "Fixed" gives both "Fixed", so one name is enough and the Arabic-name check only
    ''' fails when both are blank.
    ''' </summary>
    Function Validations() As Boolean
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
        ' The ID-exists check runs only on insert, since an update always targets the record's own
        ' existing ID.
        If X = False Then
            '''''''''''''''عند الاضافة
            If Clsmain.GetCount3("ContractType", "ContractTypeID", TxtTypeNo.Text) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtTypeNo.Focus()
                Validations = False
                Exit Function
            End If
        End If
        ''''''التاكد من عدم تكرار الاسم المسجل''''
        If Clsmain.GetCountNot5("ContractType", "ContractTypeNameA", TxtNameArb.Text, "ContractTypeID", TxtTypeNo.Text) = "0" Then
        Else
            ' Reached when GetCountNot5 finds the Arabic name on a row with a different ID.
            ' Excluding the current ID lets an update that keeps its own name pass. English names
            ' are not checked here.
            MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Validations = False
            Exit Function
        End If


    End Function



    ''' <summary>
    ''' Inserts by position with no column list, so the table's column order must be ID, Arabic
    ''' name, English name. The ID text is passed to an Int parameter, and the KeyPress filter keeps
    ''' it to digits. Errors during the command are shown with their message. The connection is
    ''' opened before the Try block.
    ''' </summary>
    Sub SAVERECORD()

        Dim oradoconnect As New SqlConnection
        oradoconnect.ConnectionString = SqlConstring

        oradoconnect.Open()

        Dim ocmd As New SqlCommand
        ocmd.Connection = oradoconnect
        ocmd.CommandType = CommandType.Text
        Try

            ocmd.CommandText = "Insert into dbo.ContractType values (@ContractTypeID,@ContractTypeNameA,@ContractTypeNameE)"


            ocmd.Parameters.Add("@ContractTypeID", SqlDbType.Int).Direction = ParameterDirection.Input
            ocmd.Parameters.Add("@ContractTypeNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            ocmd.Parameters.Add("@ContractTypeNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input


            ocmd.Parameters(0).Value = TxtTypeNo.Text
            ocmd.Parameters(1).Value = TxtNameArb.Text
            ocmd.Parameters(2).Value = TxtNameEng.Text

            Dim orowsaffect As Integer = ocmd.ExecuteNonQuery()

            ' On success: lock the ID, return to browse mode, refresh the list and beep. If no row
            ' was affected, the form stays in edit mode.
            If orowsaffect > 0 Then

                TxtTypeNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()
                Beep()
            Else

            End If

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        ocmd.Dispose()
        oradoconnect.Close()
    End Sub


    ''' <summary>
    ''' Updates only the two names, with the ID as the key. If no row matches, zero rows are
    ''' affected and the form stays in edit mode. Unlike the insert, there is no beep.
    ''' </summary>
    Sub UPDATERECORD()

        Dim oradoconnect As New SqlConnection
        oradoconnect.ConnectionString = SqlConstring

        oradoconnect.Open()

        Dim ocmd As New SqlCommand
        ocmd.Connection = oradoconnect
        ocmd.CommandType = CommandType.Text
        Try

            ocmd.CommandText = "UPDATE dbo.ContractType SET  ContractTypeNameA = @ContractTypeNameA,ContractTypeNameE=@ContractTypeNameE where ContractTypeID=@ContractTypeID"


            ocmd.Parameters.Add("@ContractTypeID", SqlDbType.Int).Direction = ParameterDirection.Input
            ocmd.Parameters.Add("@ContractTypeNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            ocmd.Parameters.Add("@ContractTypeNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input


            ocmd.Parameters(0).Value = TxtTypeNo.Text
            ocmd.Parameters(1).Value = TxtNameArb.Text
            ocmd.Parameters(2).Value = TxtNameEng.Text

            Dim orowsaffect As Integer = ocmd.ExecuteNonQuery()

            If orowsaffect > 0 Then

                TxtTypeNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()


            Else

            End If

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        ocmd.Dispose()
        oradoconnect.Close()
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub

    ''' <summary>
    ''' Editing needs a loaded record, which means a non-empty ID. X is set to True so Save takes
    ''' the update path.
    ''' </summary>
    Public Sub BTNUPDATERECORD()
        If TxtTypeNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        Else
        End If
        X = True

        BtnEnableFalse()
        TxtNameArb.Focus()
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub

    ''' <summary>
    ''' Drops unsaved edits by reloading the row for the list's selected value. After an abandoned
    ''' add, this brings back the record that was selected before New was pressed.
    ''' </summary>
    Public Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        TxtTypeNo.ReadOnly = True
        ShowBranches(LisBSearch.SelectedValue)

    End Sub


    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' Shortcuts act only when the matching button is enabled, so keys obey the same mode and
    ''' permission rules as the buttons. Escape closes the form and stops here; every other key
    ''' then goes on to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Enter sends a Tab so focus moves to the next field.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        ' Each function key checks its button's Enabled state, so a shortcut follows the same mode
        ' and permissions: F8 Delete, F2 New, F6 Undo, F3 Edit, F5 Save.
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else
            End If
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            Else
            End If
        End If

        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else
            End If

        End If
        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            Else
            End If

        End If
        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
            End If
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            Else
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Needs a loaded ID. The confirmation defaults to No (Button2), so pressing Enter alone does
    ''' not delete. Any failure in the command shows the generic NotDeleteN text instead of the
    ''' exception message.
    ''' </summary>
    Sub DELETEDRECORD()
        If TxtTypeNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If

        Dim Result As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If Result = DialogResult.Yes Then
            Dim myConnection As New SqlConnection
            Dim mycommand As New SqlCommand
            myConnection.ConnectionString = SqlConstring
            myConnection.Open()
            mycommand.Connection = myConnection
            mycommand.CommandType = CommandType.Text


            Try

                mycommand.CommandText = "Delete from dbo.ContractType   where  ContractTypeID =@ContractTypeID"
                mycommand.Parameters.AddWithValue("@ContractTypeID", TxtTypeNo.Text)

                Dim i = mycommand.ExecuteNonQuery
                If i > 0 Then
                    ' Only the list is refreshed. The text boxes keep showing the deleted row's
                    ' values until another row is selected.
                    FillCom()

                Else

                End If
            Catch ex As Exception
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            mycommand.Dispose()
            myConnection.Close()
        Else
            Exit Sub

        End If
    End Sub

    ''' <summary>
    ''' Any exception from loading the selected row is swallowed, so a selection change never raises
    ''' an error to the user.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ShowBranches(LisBSearch.SelectedValue)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Reads one row by ID into the three text boxes. If no row matches, the boxes keep their
    ''' previous contents. Errors are swallowed after the connection is closed, and no return value
    ''' is set.
    ''' </summary>
    Function ShowBranches(ByVal ValueID As String)
        Dim cn As New SqlConnection
        Try
            cn.ConnectionString = SqlConstring
            Dim cmdd As New SqlCommand
            cmdd.Connection = cn
            cn.Open()
            cmdd.CommandText = "select * from ContractType where ContractTypeID =@ContractTypeID"
            cmdd.Parameters.AddWithValue("@ContractTypeID", ValueID)
            Dim dr As SqlDataReader
            dr = cmdd.ExecuteReader
            If dr.Read Then
                TxtTypeNo.Text = dr.Item("ContractTypeID").ToString
                TxtNameArb.Text = dr.Item("ContractTypeNameA").ToString
                TxtNameEng.Text = dr.Item("ContractTypeNameE").ToString
            End If

            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Search option 0 filters the list by ID and option 1 by name. The name column and display
    ''' column both follow currentLanguage, as in FillCom.
    ''' </summary>
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        If CmbSearch.SelectedIndex = 0 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("ContractType", "ContractTypeNameA", "ContractTypeID", "ContractTypeID", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("ContractType", "ContractTypeNameE", "ContractTypeID", "ContractTypeID", TxtSearch.Text, LisBSearch)
            End If
        ElseIf CmbSearch.SelectedIndex = 1 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("ContractType", "ContractTypeNameA", "ContractTypeID", "ContractTypeNameA", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("ContractType", "ContractTypeNameE", "ContractTypeID", "ContractTypeNameE", TxtSearch.Text, LisBSearch)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Switches the keyboard layout to match the field's language. A failed switch is ignored, so
    ''' focusing the field always works.
    ''' </summary>
    Private Sub TxtNameArb_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNameArb.GotFocus
        Try
            SetKeyboardLanguage("ar-SA")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TxtNameEng_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNameEng.GotFocus
        Try
            SetKeyboardLanguage("en")
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Handles the ID box: digits pass, and so do character codes 13, 0 and 8 (Enter, null,
    ''' Backspace). Every other key is dropped by setting Handled.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTypeNo.KeyPress
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtBranchID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBranchID.TextChanged

    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

    End Sub
End Class
