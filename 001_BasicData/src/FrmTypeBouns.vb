' Maintains the BonusTypes table (ID, Arabic name, English name) through a form where a list shows
' existing rows and selecting one loads it into the entry fields. New, Edit, Save, Undo and Delete
' (by button or function key) drive inserts, updates and deletes against SQL Server. The flag X
' carries the choice between insert and update from New or Edit through to Save and validation.
' Two button-state routines switch between a browse mode (fields disabled, list usable,
' permissions applied) and an edit mode (fields enabled, list and search locked). After each
' successful write the list is refilled from the table.
Imports Classes
Imports System.Data.SqlClient
Public Class FrmTypeBouns

    Private Clsmain As ClsClasses = New ClsClasses()
    ''' <summary>
    ''' Starts True; BTNADDRECORD sets it False and BTNUPDATERECORD sets it True, and both
    ''' Validations and BTNSAVEANDUPDATERECORD branch on it to pick insert or update.
    ''' </summary>
    Private X As Boolean = True
    Private PermData As New FilesManager.ClsPermissions

    Private Sub FrmTypeBouns_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CmbSearch.SelectedIndex = 0
        FillCom()
        ' Must be loaded before BTNENABLEDTRUE, because that ends in SetThisFormPermissions, which
        ' reads PermissionString.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        ' Loads whichever row the freshly filled list has selected into the entry fields.
        LisBSearch_SelectedIndexChanged(sender, e)
        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' Runs after BTNENABLEDTRUE has enabled every button, so these numeric permission codes can
    ''' only switch New, Edit and Delete back off.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim Perm As New FilesManager.ClsPermissions
        BtnNew.Enabled = Perm.HasPermission(PermissionString, 165)
        BtnEdit.Enabled = Perm.HasPermission(PermissionString, 167)
        BtnDelete.Enabled = Perm.HasPermission(PermissionString, 166)
    End Sub
    ''' <summary>
    ''' The list shows the Arabic or English name depending on currentLanguage, but its value is
    ''' always BonusTypeID, which ShowBranches and Undo rely on.
    ''' </summary>
    Public Sub FillCom()
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("BonusTypes", "BonusTypeNameA", "BonusTypeID", LisBSearch)
        Else
            Clsmain.FILLCOMBOBOX4("BonusTypes", "BonusTypeNameE", "BonusTypeID", LisBSearch)
        End If


    End Sub
    ''' <summary>
    ''' Clears text boxes and combo boxes on the form and one level inside its containers; controls
    ''' nested deeper are not reached.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each C As Object In Me.Controls
            If TypeOf C Is TextBox Or TypeOf C Is ComboBox Then C.Text = ""
            For Each Tb As Control In C.Controls
                If TypeOf Tb Is TextBox Or TypeOf Tb Is ComboBox Then
                    With Tb
                        .Text = ""
                    End With
                End If
            Next
        Next
    End Sub
    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        BTNADDRECORD()

    End Sub
    ''' <summary>
    ''' The ID box is made writable and pre-filled with MaxRecord2's proposal; the user may
    ''' overwrite it, and Validations then checks that the ID is unused.
    ''' </summary>
    Public Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtDepNo.ReadOnly = False
        TxtDepNo.Text = Clsmain.MaxRecord2("BonusTypes", "BonusTypeID")
        TxtNameArb.Focus()
    End Sub
    ''' <summary>
    ''' Walks the whole control tree depth-first; the search controls are set after the loop so they
    ''' always end up in the opposite state to the entry fields.
    ''' </summary>
    Public Sub EnableFalseTextBox(root As Control)
        For Each ctrl As Control In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf (ctrl) Is TextBox Then DirectCast(ctrl, TextBox).Enabled = False
            If TypeOf (ctrl) Is ComboBox Then DirectCast(ctrl, ComboBox).Enabled = False
        Next
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
    End Sub
    Public Sub EnableTrueTextBox(root As Control)
        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf (ctrl) Is TextBox Then DirectCast(ctrl, TextBox).Enabled = True
            If TypeOf (ctrl) Is ComboBox Then DirectCast(ctrl, ComboBox).Enabled = True
        Next
        TxtSearch.Enabled = False
        CmbSearch.Enabled = False
    End Sub
    ''' <summary>
    ''' Browse mode: permissions are applied last so they override the blanket enabling above.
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
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            ' X False means the fields came from New, so insert; X True means they came from Edit,
            ' so update.
            If X = False Then SAVERECORD() Else If X = True Then UPDATERECORD()
        End If
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Returns False through the function's own default value whenever Exit Function is taken; Val
    ''' only matters on the final Return.
    ''' </summary>
    Public Function Validations() As Boolean
        ' A blank name is copied from the other one, so only both names blank fails; for example
        ' Arabic blank and English "Annual" saves "Annual" in both.
        If TxtNameArb.Text.Trim = "" Then TxtNameArb.Text = TxtNameEng.Text
        If TxtNameEng.Text.Trim = "" Then TxtNameEng.Text = TxtNameArb.Text
        Dim Val As Boolean = True
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtDepNo.Focus()
            Val = False
            Exit Function
        ElseIf TxtNameArb.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Val = False
            Exit Function
        End If
        ' Only new records have their ID checked for duplicates; an update keeps its existing ID.
        If X = False Then ' when flag =true update record and the user didnt change the ID else insert new record ID is chaged                          
            If (Clsmain.GetCount3("BonusTypes", "BonusTypeID", TxtDepNo.Text) = "0") Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtDepNo.Focus()
                Val = False
                Exit Function
            End If
        End If
        ' Counts other rows (different ID) with the same Arabic name, so an edit that keeps a
        ' record's own name passes; the English name is not checked.
        If (Clsmain.GetCountNot5("BonusTypes", "BonusTypeNameA", TxtNameArb.Text, "BonusTypeID", TxtDepNo.Text) = "0") Then

        Else
            MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Val = False
            Exit Function
        End If
        Return (Val)
    End Function
    ''' <summary>
    ''' The insert lists no columns, so the table's column order must be ID, Arabic name, English
    ''' name. On success the ID is locked, browse mode returns, the list is refilled and a beep
    ''' sounds; on an exception the message is shown and the form stays in edit mode.
    ''' </summary>
    Public Sub SAVERECORD()


        Dim Conn As New SqlClient.SqlConnection()
        Conn.ConnectionString = SqlConstring
        Conn.Open()
        Dim Command As New SqlClient.SqlCommand()
        With Command
            .Connection = Conn
            .CommandType = System.Data.CommandType.Text
            Dim insertsonal As Integer
            Try
                .CommandText = "Insert into dbo.BonusTypes values (@BonusTypeID,@BonusTypeNameA,@BonusTypeNameE)"
                .Parameters.Add("@BonusTypeID", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters.Add("@BonusTypeNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                .Parameters.Add("@BonusTypeNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                ' Text values are converted by the provider to the declared Int and NVarChar types
                ' at execution; a failed conversion lands in the Catch.
                .Parameters(0).Value = TxtDepNo.Text
                .Parameters(1).Value = TxtNameArb.Text
                .Parameters(2).Value = TxtNameEng.Text
                insertsonal = .ExecuteNonQuery()
                If insertsonal > 0 Then
                    TxtDepNo.ReadOnly = True
                    BTNENABLEDTRUE()
                    FillCom()
                    Beep()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            End Try


        End With
        Command.Dispose()
        Conn.Close()
    End Sub
    ''' <summary>
    ''' Only the two names change, keyed by the ID in TxtDepNo; if no row matches, nothing is
    ''' reported and the form stays in edit mode.
    ''' </summary>
    Public Sub UPDATERECORD()


        Dim Conn As New SqlClient.SqlConnection()
        Conn.ConnectionString = SqlConstring
        Conn.Open()
        Dim Command As New SqlClient.SqlCommand()
        With Command
            .Connection = Conn
            .CommandType = System.Data.CommandType.Text
            Dim insertsonal As Integer
            Try
                .CommandText = "UPDATE dbo.BonusTypes SET  BonusTypeNameA = @BonusTypeNameA,BonusTypeNameE=@BonusTypeNameE where BonusTypeID=@BonusTypeID"
                .Parameters.Add("@BonusTypeID", SqlDbType.Int).Direction = ParameterDirection.Input
                .Parameters.Add("@BonusTypeNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                .Parameters.Add("@BonusTypeNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                .Parameters(0).Value = TxtDepNo.Text
                .Parameters(1).Value = TxtNameArb.Text
                .Parameters(2).Value = TxtNameEng.Text
                insertsonal = .ExecuteNonQuery()
                If insertsonal > 0 Then
                    TxtDepNo.ReadOnly = True
                    BTNENABLEDTRUE()
                    FillCom()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            End Try


        End With
        Command.Dispose()
        Conn.Close()
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()

    End Sub
    ''' <summary>
    ''' Requires a record already loaded in the fields; it does not reload from the database before
    ''' editing.
    ''' </summary>
    Public Sub BTNUPDATERECORD()
        If TxtDepNo.Text = "" Then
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
    ''' Discards edits by reloading the row selected in the list; after New this brings back the
    ''' previously selected record.
    ''' </summary>
    Public Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        TxtDepNo.ReadOnly = True
        ShowBranches(LisBSearch.SelectedValue)

    End Sub
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()

    End Sub
    ''' <summary>
    ''' Enter is turned into Tab for field-to-field movement but still passed to the base handler.
    ''' Each function key only acts when its matching button is enabled, so shortcuts obey the same
    ''' mode and permission rules as the buttons.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}") : End If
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
                ' Returning True stops further handling of Escape once the form is closing.
                Return True
            Else
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' The confirmation defaults to No. On success only the list is refilled; the fields keep the
    ''' deleted record's values until another row is selected. Any database error shows the same
    ''' NotDeleteN message.
    ''' </summary>
    Public Sub DELETEDRECORD()

        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Dim result As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If result = DialogResult.Yes Then

            Dim Conn As New SqlClient.SqlConnection()
            Conn.ConnectionString = SqlConstring
            Conn.Open()
            Dim Command As New SqlClient.SqlCommand()
            With Command
                .Connection = Conn
                .CommandType = System.Data.CommandType.Text
                Dim Delete As Integer
                Try

                    .CommandText = "Delete from dbo.BonusTypes   where  BonusTypeID =@BonusTypeID"
                    .Parameters.Add("@BonusTypeID", SqlDbType.Int).Value = TxtDepNo.Text

                    Delete = .ExecuteNonQuery()
                    If Delete > 0 Then

                        FillCom()

                    End If
                Catch ex As Exception
                    MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
                End Try

            End With
            Command.Dispose()
            Conn.Close()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Errors are swallowed, for example when the list has no selected value yet.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ShowBranches(LisBSearch.SelectedValue)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' When no row matches ValueID, the fields keep their previous contents. Errors are ignored,
    ''' and Finally closes the connection whether or not the read succeeded.
    ''' </summary>
    Function ShowBranches(ByVal ValueID As String)
        Dim Con As New SqlConnection()
        Try
            Con.ConnectionString = SqlConstring
            Dim Cmd As New SqlCommand()
            Cmd.Connection = Con
            Con.Open()
            Cmd.CommandText = "select * from BonusTypes where BonusTypeID =@BonusTypeID"
            Cmd.Parameters.Add("@BonusTypeID", SqlDbType.Int).Value = ValueID
            Dim dr As SqlDataReader = Cmd.ExecuteReader()
            If dr.Read() Then
                TxtDepNo.Text = dr.Item("BonusTypeID").ToString()
                TxtNameArb.Text = dr.Item("BonusTypeNameA").ToString()
                TxtNameEng.Text = dr.Item("BonusTypeNameE").ToString()

            End If
            dr.Close()
            Con.Close()

        Catch ex As Exception
        Finally
            Con.Close()
        End Try

    End Function

    ''' <summary>
    ''' CmbSearch index 0 filters on the ID column, index 1 on the name column for the current
    ''' language; the list always shows names and keeps IDs as values.
    ''' </summary>
    Private Sub TxtSearch_TextChanged(sender As Object, e As EventArgs) Handles TxtSearch.TextChanged

        If CmbSearch.SelectedIndex = 0 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("BonusTypes", "BonusTypeNameA", "BonusTypeID", "BonusTypeID", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("BonusTypes", "BonusTypeNameE", "BonusTypeID", "BonusTypeID", TxtSearch.Text, LisBSearch)
            End If


        ElseIf CmbSearch.SelectedIndex = 1 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("BonusTypes", "BonusTypeNameA", "BonusTypeID", "BonusTypeNameA", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("BonusTypes", "BonusTypeNameE", "BonusTypeID", "BonusTypeNameE", TxtSearch.Text, LisBSearch)
            End If
        End If
    End Sub

    Private Sub TxtBranchPhone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDepNo.KeyPress


        ' Only digits, Enter (13), Backspace (8) and character 0 get through; typing "a" into the
        ' ID box is dropped.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then

            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Switches the keyboard input language to Arabic when the Arabic name box gains focus;
    ''' failures are ignored.
    ''' </summary>
    Private Sub TxtNameArb_GotFocus(sender As Object, e As EventArgs) Handles TxtNameArb.GotFocus
        Try
            SetKeyboardLanguage("ar-SA")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Switches input to English for the English name box; failures are ignored.
    ''' </summary>
    Private Sub TxtNameEng_GotFocus(sender As Object, e As EventArgs) Handles TxtNameEng.GotFocus
        Try
            SetKeyboardLanguage("en")
        Catch ex As Exception

        End Try
    End Sub

End Class
