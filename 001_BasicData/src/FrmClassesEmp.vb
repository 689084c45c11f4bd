' Windows form for maintaining rows of the EmployeeCategory table: browsing them through a
' searchable list, and adding, editing and deleting them. On load it fills the list, reads the
' user's permission string and shows the selected row. It then enters browse mode, where inputs
' are disabled and buttons follow permissions. New and Edit switch to edit mode and set the shared
' flag X, which makes Save either insert or update after Validations passes. A successful save or
' Undo returns to browse mode, and keyboard shortcuts call the same methods only while their
' button is enabled.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports FilesManager
Imports SemacV14
Imports Classes

Public Class FrmClassesEmp
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Mode flag shared by add, edit, validation and save: False means a new row is being entered
    ''' and Save inserts; True means Save updates the row with the shown ID.
    ''' </summary>
    Dim X As Boolean = True
    Private PermData As New FilesManager.ClsPermissions

    Private Sub FrmClassesEmp_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CmbSearch.SelectedIndex = 0
        FillCom()
        ' The permission string must be loaded before BTNENABLEDTRUE runs, because that method
        ' ends with SetThisFormPermissions, which reads it.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        LisBSearch_SelectedIndexChanged(sender, e)
        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' Called last in BTNENABLEDTRUE, after all buttons are enabled, so these checks can turn New,
    ''' Edit and Delete back off. Each button stays enabled only if its code (139, 141 or 140)
    ''' passes HasPermission.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim Mpermission As New FilesManager.ClsPermissions
        BtnNew.Enabled = Mpermission.HasPermission(PermissionString, 139)
        BtnEdit.Enabled = Mpermission.HasPermission(PermissionString, 141)
        BtnDelete.Enabled = Mpermission.HasPermission(PermissionString, 140)
    End Sub

    ''' <summary>
    ''' Switches the keyboard input language to Arabic while the Arabic name has focus; any failure
    ''' is ignored so focus handling never raises.
    ''' </summary>
    Private Sub TxtNameArb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNameArb.GotFocus
        Try
            SetKeyboardLanguage("ar-SA")
            Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub TxtNameEng_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNameEng.GotFocus
        Try
            SetKeyboardLanguage("en")
            Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub


    Public Sub FillCom()
        ' Only an exact "ar-Sa" match shows Arabic names in the list; every other language shows
        ' English. CategoryID is the value behind each entry in both cases.
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("EmployeeCategory", "CategoryNameA", "CategoryID", LisBSearch)
        Else
            Clsmain.FILLCOMBOBOX4("EmployeeCategory", "CategoryNameE", "CategoryID", LisBSearch)
        End If
    End Sub

    ''' <summary>
    ''' Blanks text boxes and combo boxes placed directly on the form and one container level below;
    ''' controls nested deeper keep their text.
    ''' </summary>
    Private Sub CLEARDATA()
        Dim ctl As Object
        Dim ctl2 As Object
        For Each ctl In Me.Controls
            If TypeOf ctl Is TextBox Or TypeOf ctl Is ComboBox Then
                ctl.Text = ""
            End If
            ctl2 = ctl
            For Each ctl3 As Object In ctl2.Controls
                If TypeOf ctl3 Is TextBox Or TypeOf ctl3 Is ComboBox Then
                    ctl3.Text = ""
                End If
            Next
        Next
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' Enters add mode: X becomes False so Save inserts. The ID box is made editable and prefilled
    ''' from MaxRecord2 over CategoryID, and the user may still change it.
    ''' </summary>
    Public Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        Call BtnEnableFalse()
        TxtDepNo.ReadOnly = False
        TxtDepNo.Text = Clsmain.MaxRecord2("dbo.EmployeeCategory", "CategoryID")
        TxtNameArb.Focus()
    End Sub

    ''' <summary>
    ''' Recurses depth-first through every nested container, so all text and combo boxes are
    ''' disabled. The search box and search mode combo are inside the form too, so they are
    ''' re-enabled afterwards to keep searching possible in browse mode.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each C As Control In root.Controls
            EnableFalseTextBox(C)
            If TypeOf C Is TextBox Then
                TryCast(C, TextBox).Enabled = False
            End If
            If TypeOf C Is ComboBox Then
                TryCast(C, ComboBox).Enabled = False
            End If
        Next
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox. Search controls are disabled here so the list selection cannot
    ''' be changed while a record is being edited.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each C As Control In root.Controls
            EnableTrueTextBox(C)
            If TypeOf C Is TextBox Then
                TryCast(C, TextBox).Enabled = True
            End If
            If TypeOf C Is ComboBox Then
                TryCast(C, ComboBox).Enabled = True
            End If

        Next
        TxtSearch.Enabled = False
        CmbSearch.Enabled = False
    End Sub

    ''' <summary>
    ''' Browse mode: Save and Undo are off and inputs are read-only. The permission check must run
    ''' after the buttons are enabled so it can override them.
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
    ''' Nothing is written unless Validations passes. X then picks insert (add mode) or update (edit
    ''' mode).
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            If X = False Then
                Call SAVERECORD()
            ElseIf X = True Then
                Call UPDATERECORD()
            End If
        Else
            Exit Sub
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Before checking, a blank name is filled from the other language, so both columns are always
    ''' stored. The checks run in order, and only the first failure is shown. The ID must be
    ''' present, the Arabic name must be present, in add mode the ID must not exist yet, and the
    ''' Arabic name must not belong to another ID. Example: adding ID 7 with Arabic blank and
    ''' English "Driver" copies "Driver" into Arabic, then checks both duplicates.
    ''' </summary>
    Public Function Validations() As Boolean
        If TxtNameArb.Text.Trim = "" Then
            TxtNameArb.Text = TxtNameEng.Text
        End If
        If TxtNameEng.Text.Trim = "" Then
            TxtNameEng.Text = TxtNameArb.Text
        End If
        ' Starts as True; each failing branch below turns it to False.
        Validations = True
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtDepNo.Focus()
            Validations = False
        ElseIf TxtNameArb.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Validations = False
        ElseIf X = False AndAlso Clsmain.GetCount3("EmployeeCategory", "CategoryID", TxtDepNo.Text) <> "0" Then
            MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
            TxtDepNo.Focus()
            Validations = False
            Exit Function
        ElseIf Clsmain.GetCountNot5("EmployeeCategory", "CategoryNameA", TxtNameArb.Text, "CategoryID", TxtDepNo.Text) <> "0" Then
            MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Validations = False
        End If
    End Function

    ''' <summary>
    ''' The INSERT has no column list, so values must follow the table's column order: ID, Arabic
    ''' name, English name, Description. The connection is opened outside the Try, so a failure to
    ''' connect propagates to the caller instead of being shown here.
    ''' </summary>
    Public Sub SAVERECORD()
        Dim sqlconnection1 As New SqlConnection
        sqlconnection1.ConnectionString = SqlConstring
        sqlconnection1.Open()
        Dim sqlcomm As New SqlCommand
        sqlcomm.Connection = sqlconnection1
        sqlcomm.CommandType = CommandType.Text

        Dim icount As Integer = 0
        Try
            sqlcomm.CommandText = "Insert into dbo.EmployeeCategory " & _
            "values (@CategoryID,@CategoryNameA,@CategoryNameE,@Description)"
            sqlcomm.Parameters.Add("@CategoryID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            sqlcomm.Parameters.Add("@CategoryNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            sqlcomm.Parameters.Add("@CategoryNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            sqlcomm.Parameters.Add("@Description", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input

            sqlcomm.Parameters(0).Value = TxtDepNo.Text
            sqlcomm.Parameters(1).Value = TxtNameArb.Text
            sqlcomm.Parameters(2).Value = TxtNameEng.Text
            sqlcomm.Parameters(3).Value = TxtJobDescription.Text
            icount = sqlcomm.ExecuteNonQuery()
            ' Only after a row is actually inserted does the form lock the ID, return to browse
            ' mode and refresh the list. On an error it stays in edit mode so the user can correct
            ' and save again.
            If icount > 0 Then
                TxtDepNo.ReadOnly = True
                Call BTNENABLEDTRUE()
                FillCom()
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        sqlcomm.Dispose()
        sqlconnection1.Close()
    End Sub

    ''' <summary>
    ''' Updates the names and description of the row whose CategoryID matches the ID box; the ID
    ''' itself is never changed.
    ''' </summary>
    Public Sub UPDATERECORD()
        Dim sqlconnection1 As New SqlConnection
        sqlconnection1.ConnectionString = SqlConstring
        sqlconnection1.Open()
        Dim sqlcomm As New SqlCommand
        sqlcomm.Connection = sqlconnection1
        sqlcomm.CommandType = CommandType.Text

        Dim icount As Integer = 0
        Try
            sqlcomm.CommandText = "UPDATE dbo.EmployeeCategory SET  CategoryNameA = @CategoryNameA,CategoryNameE=@CategoryNameE, " & _
            "Description=@Description where CategoryID=@CategoryID"

            sqlcomm.Parameters.Add("@CategoryID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            sqlcomm.Parameters.Add("@CategoryNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            sqlcomm.Parameters.Add("@CategoryNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            sqlcomm.Parameters.Add("@Description", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input

            sqlcomm.Parameters(0).Value = TxtDepNo.Text
            sqlcomm.Parameters(1).Value = TxtNameArb.Text
            sqlcomm.Parameters(2).Value = TxtNameEng.Text
            sqlcomm.Parameters(3).Value = TxtJobDescription.Text
            icount = sqlcomm.ExecuteNonQuery
            ' If no row matched (zero rows affected), the form stays in edit mode with no message.
            If icount > 0 Then
                TxtDepNo.ReadOnly = True
                Call BTNENABLEDTRUE()
                FillCom()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        sqlcomm.Dispose()
        sqlconnection1.Close()
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Editing requires a displayed ID. X becomes True so Save updates, and the inputs are enabled.
    ''' </summary>
    Public Sub BTNUPDATERECORD()
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        Else
            X = True
            TxtNameArb.Focus()
            BtnEnableFalse()
            Exit Sub
        End If
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Discards unsaved edits, including a prefilled new ID. It returns to browse mode and reloads
    ''' the list's selected row from the database.
    ''' </summary>
    Public Sub BTNUNDORECORD()
        Call BTNENABLEDTRUE()
        TxtDepNo.ReadOnly = True
        ShowBranches(LisBSearch.SelectedValue)
        Exit Sub
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Call DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' Enter is turned into Tab so it moves focus to the next field, and the key still goes on to
    ''' the base handler. Each function key acts only when its button is enabled, so shortcuts obey
    ''' the same mode and permission rules as the buttons. Returning True consumes the key.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        Select Case keyData
            Case Keys.F8
                If BtnDelete.Enabled = True Then
                    DELETEDRECORD()
                    Return True
                End If
            Case Keys.F2
                If BtnNew.Enabled = True Then
                    BTNADDRECORD()
                    Return True
                End If
            Case Keys.F6
                If BtnUndo.Enabled = True Then
                    BTNUNDORECORD()
                    Return True
                End If
            Case Keys.F3
                If BtnEdit.Enabled = True Then
                    BTNUPDATERECORD()
                    Return True
                End If
            Case Keys.F5
                If BtnSave.Enabled = True Then
                    BTNSAVEANDUPDATERECORD()
                    Return True
                End If
            Case Keys.Escape
                If BtnExit.Enabled = True Then
                    Close()
                    Return True
                End If
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Requires a displayed ID and a Yes answer; the dialog defaults to No. A database error shows
    ''' a generic not-deleted message. On success the list is refilled, and the text boxes are not
    ''' cleared.
    ''' </summary>
    Public Sub DELETEDRECORD()
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Dim selection As String
        selection = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If selection = vbYes Then
            Dim sqlconnection1 As New SqlConnection
            sqlconnection1.ConnectionString = SqlConstring
            sqlconnection1.Open()
            Dim sqlcomm As New SqlCommand
            sqlcomm.Connection = sqlconnection1
            sqlcomm.CommandType = CommandType.Text

            Dim icount As Integer = 0
            Try
                sqlcomm.CommandText = "Delete from dbo.EmployeeCategory  " & _
                " where  CategoryID = @CategoryID"
                sqlcomm.Parameters.Add("@CategoryID", SqlDbType.NVarChar, 50).Value = TxtDepNo.Text
                icount = sqlcomm.ExecuteNonQuery
                If icount > 0 Then
                    Call FillCom()
                End If
            Catch ex As Exception
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            sqlcomm.Dispose()
            sqlconnection1.Close()
        End If
    End Sub
    ''' <summary>
    ''' Any exception while showing the selection is ignored.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ShowBranches(LisBSearch.SelectedValue)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the single row with the given ID into the text boxes. If no row matches, the boxes
    ''' keep their current text. Errors are swallowed, and the Finally block closes the reader and
    ''' connection even when the Try block already closed them. The function returns no value.
    ''' </summary>
    Function ShowBranches(ByVal ValueID As String)
        Dim sqlconnection As New SqlConnection
        Dim sqlcomm As New SqlCommand
        Dim sqldr As SqlDataReader = Nothing
        Try
            sqlconnection.ConnectionString = SqlConstring
            sqlcomm.Connection = sqlconnection
            sqlconnection.Open()
            sqlcomm.CommandText = "select * from EmployeeCategory where CategoryID = @CategoryID"
            sqlcomm.Parameters.Add("@CategoryID", SqlDbType.NVarChar, 50).Value = ValueID
            sqldr = sqlcomm.ExecuteReader
            If (sqldr.Read = True) Then
                TxtDepNo.Text = sqldr.Item("CategoryID").ToString
                TxtNameArb.Text = sqldr.Item("CategoryNameA").ToString
                TxtNameEng.Text = sqldr.Item("CategoryNameE").ToString
                TxtJobDescription.Text = sqldr.Item("Description").ToString
            End If
            sqldr.Close()
            sqlconnection.Close()
        Catch ex As Exception
        Finally
            If sqldr IsNot Nothing Then sqldr.Close()
            sqlcomm.Dispose()
            sqlconnection.Close()

        End Try
    End Function

    ''' <summary>
    ''' Search mode 0 filters the list by ID and mode 1 by name. The name column used for both
    ''' filtering and display follows the current language.
    ''' </summary>
    Private Sub TxtSearch_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtSearch.TextChanged
        If CmbSearch.SelectedIndex = 0 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("EmployeeCategory", "CategoryNameA", "CategoryID", "CategoryID", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("EmployeeCategory", "CategoryNameE", "CategoryID", "CategoryID", TxtSearch.Text, LisBSearch)
            End If
        ElseIf CmbSearch.SelectedIndex = 1 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("EmployeeCategory", "CategoryNameA", "CategoryID", "CategoryNameA", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("EmployeeCategory", "CategoryNameE", "CategoryID", "CategoryNameE", TxtSearch.Text, LisBSearch)
            End If

        End If
    End Sub

    ''' <summary>
    ''' The ID box accepts only digits plus Enter (13), NUL (0) and Backspace (8). Any other key is
    ''' marked handled and discarded.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDepNo.KeyPress
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

End Class
