' Runs a Windows form for maintaining the BankData table, where each bank has an ID, an Arabic
' name and an English name. The list LisBSearch drives browsing: picking an entry loads that row
' through ShowBranches. Save, Undo and Delete can refill or reload it. The boolean field X records
' whether the next save inserts (False, set by BTNADDRECORD) or updates (True, set by
' BTNUPDATERECORD). BTNENABLEDTRUE and BtnEnableFalse switch the form between browse mode and edit
' mode, and the function-key handler calls the same routines as the buttons.
Imports System.Data.SqlClient

Public Class FrmBanksData
    Private Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Mode flag read by Validations and BTNSAVEANDUPDATERECORD: False means the pending save is an
    ''' insert, True means it is an update.
    ''' </summary>
    Private X As Boolean = True
    Private PermData As New FilesManager.ClsPermissions
#Region "Event"
    Private Sub FrmBanksData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbSearch.SelectedIndex = 0
        Call FillCom()
        ' PermissionString must be loaded before BTNENABLEDTRUE runs below, because that call ends
        ' in SetThisFormPermissions, which reads it.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)

        ' Calls the list handler directly so the form opens showing the bank that is selected
        ' after FillCom.
        LisBSearch_SelectedIndexChanged(sender, e)

        BTNENABLEDTRUE()

    End Sub

    Private Sub SetThisFormPermissions()
        Dim clsPer As New FilesManager.ClsPermissions()

        ' These results override the unconditional enables in BTNENABLEDTRUE, so New, Edit and
        ' Delete end up on only where the user's permission string passes HasPermission for each
        ' code.
        BtnNew.Enabled = clsPer.HasPermission(PermissionString, 370)
        BtnEdit.Enabled = clsPer.HasPermission(PermissionString, 371)
        BtnDelete.Enabled = clsPer.HasPermission(PermissionString, 372)

    End Sub
    Sub FillCom()
        ' The list shows the Arabic name column only when CurrentLanguage is exactly "ar-Sa"; any
        ' other value shows the English column, and BankID is the value behind each entry in both
        ' cases.
        If CurrentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("BankData", "BankName", "BankID", LisBSearch)
        Else
            Clsmain.FILLCOMBOBOX4("BankData", "BankNameEng", "BankID", LisBSearch)
        End If
    End Sub
    Private Sub CLEARDATA()
        ' Clears text boxes and combo boxes on the form itself and one container level down;
        ' controls nested deeper are left untouched.
        For Each ctrl In Me.Controls
            If (TypeOf ctrl Is TextBox) Or (TypeOf ctrl Is ComboBox) Then ctrl.Text = ""

            For Each contr As Control In ctrl.Controls
                If (TypeOf contr Is TextBox) Or (TypeOf contr Is ComboBox) Then contr.Text = ""
            Next
        Next
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    Sub BTNADDRECORD()
        X = False
        Call CLEARDATA()
        BtnEnableFalse()
        ' Proposes the next ID from MaxRecord2 but leaves the box editable, so the user may type
        ' another number. Validations then rejects any ID that already exists.
        TxtDepNo.Text = Clsmain.MaxRecord2("BankData", "BankID")
        TxtDepNo.ReadOnly = False
        TxtNameArb.Focus()
    End Sub
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            ' Recurses first so that text boxes and combo boxes at every nesting depth are
            ' disabled, not just the direct children of root.
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then CType(ctrl, TextBox).Enabled = False
            If TypeOf ctrl Is ComboBox Then CType(ctrl, ComboBox).Enabled = False
        Next
        ' Search controls are re-enabled after the sweep because the recursion above disables them
        ' along with everything else.
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
    End Sub
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then CType(ctrl, TextBox).Enabled = True
            If TypeOf ctrl Is ComboBox Then CType(ctrl, ComboBox).Enabled = True

        Next
        ' While editing, the search box and mode are locked so the list cannot be filtered and the
        ' record under edit cannot be swapped out.
        TxtSearch.Enabled = False
        CmbSearch.Enabled = False
    End Sub
    Private Sub BTNENABLEDTRUE()
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        LisBSearch.Enabled = True
        ' Browse mode: every input is read-only apart from search, and Save and Undo are off until
        ' New or Edit is pressed.
        EnableFalseTextBox(Me)
        Call SetThisFormPermissions()
    End Sub
    Private Sub BtnEnableFalse()
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        ' Disabling the list keeps a selection change from calling ShowBranches and overwriting
        ' the fields being edited.
        LisBSearch.Enabled = False

        EnableTrueTextBox(Me)
    End Sub

    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            ' Nothing is written unless Validations returns True; X then chooses between the
            ' insert and the update path.
            If X = False Then SAVERECORD() Else If X = True Then UPDATERECORD()
        End If
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub

    Private Sub TxtNameArb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNameArb.GotFocus
        Try
            SetKeyboardLanguage("ar-SA")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TxtNameEng_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNameEng.GotFocus
        Try
            SetKeyboardLanguage("en")
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Saving Validating"
    Function Validations() As Boolean
        ' Each blank name is filled from the other. For example, an empty Arabic name with English
        ' "Alpha" saves both as "Alpha". If both are blank, the check on TxtNameArb below fails.
        If TxtNameArb.Text.Trim = "" Then TxtNameArb.Text = TxtNameEng.Text
        If TxtNameEng.Text.Trim = "" Then TxtNameEng.Text = TxtNameArb.Text
        Dim Result As Boolean = True
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtDepNo.Focus()
            Result = False
            ' Exit Function returns the function's implicit value, which is False for Boolean, so
            ' every rejection path yields False to the caller.
            Exit Function
        End If
        If TxtNameArb.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Result = False
            Exit Function
        End If
        ' Only in add mode must the typed ID be absent: GetCount3 has to report "0" rows for it.
        ' Edit mode keeps the loaded ID and skips this check.
        If X = False Then
            If Clsmain.GetCount3("BankData", "BankID", TxtDepNo.Text) = "0" Then

            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtDepNo.Focus()
                Result = False
                Exit Function
            End If
        End If

        ' Only the Arabic name is checked for duplicates. The lookup is passed the current ID as
        ' well, and any result other than "0" blocks the save.
        If Clsmain.GetCountNot5("BankData", "BankName", TxtNameArb.Text, "BankID", TxtDepNo.Text) = "0" Then

        Else
            MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Result = False
            Exit Function
        End If
Data:
        Return Result
    End Function
#End Region


    Sub SAVERECORD()
        Dim SQLCONN1 As New SqlConnection
        SQLCONN1.ConnectionString = SqlConstring
        SQLCONN1.Open()
        Dim SQLCOMM1 As New SqlCommand
        SQLCOMM1.Connection = SQLCONN1
        SQLCOMM1.CommandType = CommandType.Text
        Try
            ' No column list is given, so values are matched to the table's columns by position;
            ' the statement relies on BankData having exactly these three columns in this order.
            SQLCOMM1.CommandText = "Insert into dbo.BankData values (@BankID,@BankName,@BankNameEng)"
            SQLCOMM1.Parameters.Add("@BankID", SqlDbType.Int).Direction = ParameterDirection.Input
            SQLCOMM1.Parameters.Add("@BankName", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SQLCOMM1.Parameters.Add("@BankNameEng", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' The ID text is converted to Int when the command runs. Non-numeric text raises an
            ' exception, which the Catch shows as a message, and the form stays in add mode.
            SQLCOMM1.Parameters(0).Value = Me.TxtDepNo.Text
            SQLCOMM1.Parameters(1).Value = Me.TxtNameArb.Text
            SQLCOMM1.Parameters(2).Value = Me.TxtNameEng.Text

            Dim RES As Integer = SQLCOMM1.ExecuteNonQuery()

            ' On any failure the form stays in add mode, because the reset only
            ' runs when a row was written.
            If RES > 0 Then
                TxtDepNo.ReadOnly = True
                BTNENABLEDTRUE()
                Call FillCom()
                ' On success the ID box is locked again, the form returns to browse mode and the
                ' list is refilled so the new bank appears.
                Beep()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        SQLCOMM1.Dispose()
        SQLCONN1.Close()
    End Sub
    ''' <summary>
    ''' Writes both names for the bank whose ID is in TxtDepNo. If that ID no longer exists, zero
    ''' rows change and the form stays in edit mode.
    ''' </summary>
    Sub UPDATERECORD()
        Dim SQLCONN1 As New SqlConnection
        SQLCONN1.ConnectionString = SqlConstring
        SQLCONN1.Open()
        Dim SQLCOMM1 As New SqlCommand
        SQLCOMM1.Connection = SQLCONN1
        SQLCOMM1.CommandType = CommandType.Text
        Try
            SQLCOMM1.CommandText = "UPDATE dbo.BankData SET  BankName = @BankName,BankNameEng=@BankNameEng where BankID=@BankID"
            SQLCOMM1.Parameters.Add("@BankID", SqlDbType.Int).Direction = ParameterDirection.Input
            SQLCOMM1.Parameters.Add("@BankName", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SQLCOMM1.Parameters.Add("@BankNameEng", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SQLCOMM1.Parameters(0).Value = Me.TxtDepNo.Text
            SQLCOMM1.Parameters(1).Value = Me.TxtNameArb.Text
            SQLCOMM1.Parameters(2).Value = Me.TxtNameEng.Text
            Dim RES As Integer = SQLCOMM1.ExecuteNonQuery()

            If RES > 0 Then
                TxtDepNo.ReadOnly = True
                BTNENABLEDTRUE()
                Call FillCom()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        SQLCOMM1.Dispose()
        SQLCONN1.Close()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    Sub BTNUPDATERECORD()
        ' An empty ID means no bank is loaded, so there is nothing to edit.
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
    Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        TxtDepNo.ReadOnly = True
        ' Discards any typed changes by reloading the bank still selected in the list; after an
        ' aborted add this refills the fields that CLEARDATA emptied.
        ShowBranches(LisBSearch.SelectedValue)
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean
        ' Escape closes the form and stops here; every other key then goes on to the base.
        If KeyData = Keys.Enter Then
            ' Enter is turned into a Tab so it moves focus to the next field; the Enter key itself
            ' still goes on to the base handler below.
            SendKeys.Send("{TAB}")
        ElseIf KeyData = Keys.F8 Then
            ' Each shortcut only acts when its matching button is enabled, so keys follow the same
            ' mode and permission rules as the buttons.
            If BtnDelete.Enabled = True Then

                DELETEDRECORD()
            Else

            End If
        ElseIf KeyData = Keys.F2 Then
            If BtnNew.Enabled = True Then

                BTNADDRECORD()
            Else

            End If
        ElseIf KeyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then

                BTNUNDORECORD()
            Else

            End If
        ElseIf KeyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then

                BTNUPDATERECORD()
            Else

            End If
        ElseIf KeyData = Keys.F5 Then
            If BtnSave.Enabled = True Then

                BTNSAVEANDUPDATERECORD()
            Else

            End If
        ElseIf KeyData = Keys.Escape Then
            If BtnExit.Enabled = True Then

                Me.Close()
                Return True
            Else

            End If
        End If
        Return MyBase.ProcessCmdKey(msg, KeyData)
    End Function

    Sub DELETEDRECORD()
        If TxtDepNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Dim STR As String
        ' The confirmation defaults to the second button (No), so pressing Enter on the dialog
        ' does not delete.
        STR = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, _
     MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If STR = vbYes Then
            Dim SQLCONN1 As New SqlConnection
            SQLCONN1.ConnectionString = SqlConstring
            SQLCONN1.Open()
            Dim SQLCOMM1 As New SqlCommand
            SQLCOMM1.Connection = SQLCONN1
            SQLCOMM1.CommandType = CommandType.Text
            Try
                SQLCOMM1.CommandText = "Delete from dbo.BankData   where  BankID =@BankID"
                SQLCOMM1.Parameters.Add("@BankID", SqlDbType.Int).Value = TxtDepNo.Text
                Dim RES As Integer = SQLCOMM1.ExecuteNonQuery()

                ' After a delete only the list is refilled; the text boxes keep the deleted bank's
                ' values until another selection loads.
                If RES > 0 Then
                    Call FillCom()
                End If
            Catch ex As Exception
                ' Any database error, including a refused delete, is reported with one fixed
                ' message rather than the exception text.
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            SQLCOMM1.Dispose()
            SQLCONN1.Close()
        Else

        End If
    End Sub
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ShowBranches(LisBSearch.SelectedValue)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads one bank into the three text boxes. If no row matches, the boxes keep their previous
    ''' contents. Errors, such as a list value that cannot convert to Int, are swallowed with the
    ''' fields unchanged.
    ''' </summary>
    Function ShowBranches(ByVal ValueID As String)
        Dim SqlConn1 As New SqlClient.SqlConnection
        Dim RDR1 As SqlDataReader = Nothing
        Try
            SqlConn1.ConnectionString = SqlConstring
            Dim SqlComm1 As New SqlClient.SqlCommand
            SqlComm1.Connection = SqlConn1
            SqlConn1.Open()
            SqlComm1.CommandText = "select * from BankData where BankID =@BankID"
            SqlComm1.Parameters.Add("@BankID", SqlDbType.Int).Value = ValueID
            RDR1 = SqlComm1.ExecuteReader
            If RDR1.Read = True Then
                Me.TxtDepNo.Text = RDR1("BankID").ToString
                Me.TxtNameArb.Text = RDR1("BankName").ToString
                Me.TxtNameEng.Text = RDR1("BankNameEng").ToString
            End If
            RDR1.Close()
            SqlConn1.Close()

        Catch ex As Exception
        Finally
            ' The Finally block closes the reader and connection again, so they are released even
            ' when an exception skips the closes in the Try block.
            If RDR1 IsNot Nothing Then RDR1.Close()
            SqlConn1.Close()
        End Try
    End Function
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged

        ' CmbSearch index 0 searches by BankID and index 1 searches by the name column of the
        ' current language. The list always shows the language's name column with BankID as its
        ' value.
        If CmbSearch.SelectedIndex = 0 Then
            If CurrentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("BankData", "BankName", "BankID", "BankID", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("BankData", "BankNameEng", "BankID", "BankID", TxtSearch.Text, LisBSearch)
            End If
        ElseIf CmbSearch.SelectedIndex = 1 Then
            If CurrentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo6("BankData", "BankName", "BankID", "BankName", TxtSearch.Text, LisBSearch)
            Else
                Clsmain.SearchTabNo6("BankData", "BankNameEng", "BankID", "BankNameEng", TxtSearch.Text, LisBSearch)
            End If
        End If
    End Sub
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDepNo.KeyPress
        ' Allows only digits plus Enter (13), NUL (0) and Backspace (8) in the ID box, which keeps
        ' the value convertible for the Int parameters used by save, update and delete.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then e.Handled = True
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
