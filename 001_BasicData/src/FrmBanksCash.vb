' Maintains the current branch's cash and bank records, which are the MainData rows with MFrmValue
' 0, each tied to an account in TreeAccount. The form switches between a view mode and an edit
' mode. View mode (BTNENABLEDTRUE) disables the inputs, enables the list and search, and gates the
' buttons by permissions. Edit mode (BtnEnableFalse) enables the inputs and only Save and Undo.
' New and Edit set the shared flag X to choose an insert or an update. Save runs Validations,
' which also writes the linked account, then the matching stored procedure; a successful write
' refreshes the list and returns to view mode.
Imports System.Data.SqlClient
Imports FilesManager
Imports Classes
Imports Reports


Public Class FrmBanksCash

    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Mode flag shared by the add, edit and save paths: False while adding (set by BTNADDRECORD),
    ''' True while editing (set by BTNUPDATERECORD). Validations and BTNSAVEANDUPDATERECORD read it
    ''' to choose insert or update. It starts True, so a save without New counts as an update.
    ''' </summary>
    Dim X As Boolean = True
    Dim PermData As New ClsPermissions


    Private Sub FrmBanksCash_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Index 0 makes the search filter on the record number and index 1 on the name. The same
        ' mapping is used by TxtSearch_TextChanged and BTNPRINTED.
        CmbSearch.SelectedIndex = 0
        FillCom()


        '*********تحميل الصلاحيات من الداتا بيز**************
        ModBaiscData.PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", ModBaiscData.UserLoginID, "BranchID", ModBaiscData.BranchID)
        '*****************************************

        BTNENABLEDTRUE()
        ' Runs after BTNENABLEDTRUE so that its disabling wins over the permission-based enabling
        ' done there.
        ArchiveFiles()
        ' Called directly so the fields show the list's selected record as soon as the form opens.
        LisBSearch_SelectedIndexChanged(sender, e)
    End Sub
    ''' <summary>
    ''' When FYear is set, every button that changes data is turned off, whatever the user's
    ''' permissions. Print and Exit stay available. Because ProcessCmdKey checks each button's
    ''' Enabled state, the F-key shortcuts for these actions are blocked as well.
    ''' </summary>
    Public Sub ArchiveFiles()
        If ModBaiscData.FYear = True Then
            Me.BtnUndo.Enabled = False
            Me.BtnSave.Enabled = False
            Me.BtnNew.Enabled = False
            Me.BtnEdit.Enabled = False
            Me.BtnDelete.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Overwrites the True values just set by BTNENABLEDTRUE. New, Edit and Delete stay enabled
    ''' only if the permission string grants codes 153, 155 and 154 respectively.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim PermData As New ClsPermissions

        BtnNew.Enabled = PermData.HasPermission(ModBaiscData.PermissionString, 153)
        BtnEdit.Enabled = PermData.HasPermission(ModBaiscData.PermissionString, 155)
        BtnDelete.Enabled = PermData.HasPermission(ModBaiscData.PermissionString, 154)
    End Sub

    Public Sub FillCom()
        ' Fills LisBSearch with MName values keyed by MDCode, limited to MFrmValue 0 and the
        ' current branch. LisBSearch.SelectedValue is therefore an MDCode, which is the value
        ' ShowBranches looks up.
        Clsmain.FILLCOMBOBOX8("MainData", "MName", "MDCode", "MFrmValue", "0", "MBranchID", ModBaiscData.BranchID, LisBSearch)
    End Sub

    ''' <summary>
    ''' Clears text in only two levels of controls: the form's direct children and their children. A
    ''' text box nested any deeper keeps its text.
    ''' </summary>
    Private Sub CLEARDATA()

        '****** لمسح كل عناصرالفورم*********
        For Each c As Object In Me.Controls
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then
                c.Text = ""
            End If
            For Each b As Control In c.Controls
                If TypeOf b Is TextBox Or TypeOf b Is ComboBox Then
                    b.Text = ""
                End If
            Next
        Next

    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' Prepares a blank record for insertion. The number field is made editable here and goes back
    ''' to read-only only after a successful save or an Undo.
    ''' </summary>
    Public Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtCashNo.ReadOnly = False
        TxtCashID.Text = Clsmain.MaxRecord2("MainData", "MDCode")
        TxtCashNo.Text = Clsmain.MaxRecord4("MainData", "MDCodeID", "MFrmValue", 0)

        '******* حساب شجرة الحسابات************
        If Clsmain.MaxAccount("Select MainAccountNo from TreeAccount where AccID=(select Max(MAccID) as Max from MainData where MFrmValue =0 )") = 0 Then Exit Sub
        ' The new account number is one past the highest AccID under that parent. For example, if
        ' the latest cash row uses account 1205, whose MainAccountNo is 12, and the highest AccID
        ' under 12 is 1207, the field gets 1208.
        TxtAccountNo.Text = Clsmain.MaxAccount("Select Max(AccID) As Max  from TreeAccount where MainAccountNo=(Select MainAccountNo from TreeAccount where AccID=(select Max(MAccID) as Max from MainData where MFrmValue =0))") + 1

    End Sub

    ''' <summary>
    ''' Recurses into every container before handling the control itself, so nested text boxes and
    ''' combo boxes are disabled too. The search box and search combo are re-enabled at the end so
    ''' searching still works in view mode.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                DirectCast(ctrl, TextBox).Enabled = False
            End If
            If TypeOf ctrl Is ComboBox Then
                DirectCast(ctrl, ComboBox).Enabled = False
            End If
        Next

        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox: enables every nested text box and combo box and disables the
    ''' search controls. BtnEnableFalse then turns TxtSearch back on, so in edit mode only CmbSearch
    ''' stays off.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                DirectCast(ctrl, TextBox).Enabled = True
            End If
            If TypeOf ctrl Is ComboBox Then
                DirectCast(ctrl, ComboBox).Enabled = True
            End If
        Next

        TxtSearch.Enabled = False
        CmbSearch.Enabled = False
    End Sub

    ''' <summary>
    ''' Enters view mode: the inputs are locked, the list and search work, and the New, Edit and
    ''' Delete buttons are then narrowed by SetThisFormPermissions.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        Me.BtnUndo.Enabled = False
        Me.BtnSave.Enabled = False
        Me.BtnNew.Enabled = True
        Me.BtnEdit.Enabled = True
        Me.BtnExit.Enabled = True
        Me.BtnDelete.Enabled = True
        Me.BtnPrint.Enabled = True
        EnableFalseTextBox(Me)
        LisBSearch.Enabled = True
        TxtSearch.Enabled = True

        SetThisFormPermissions()
    End Sub

    ''' <summary>
    ''' Enters edit mode: only Save and Undo remain usable, and the list is locked so a selection
    ''' change cannot reload the fields over unsaved input.
    ''' </summary>
    Private Sub BtnEnableFalse()
        Me.BtnSave.Enabled = True
        Me.BtnUndo.Enabled = True
        Me.BtnNew.Enabled = False
        Me.BtnEdit.Enabled = False
        Me.BtnExit.Enabled = False
        Me.BtnDelete.Enabled = False
        Me.BtnPrint.Enabled = False
        EnableTrueTextBox(Me)
        LisBSearch.Enabled = False
        TxtSearch.Enabled = True
    End Sub

    Private Sub BTNSAVEANDUPDATERECORD()
        ' Nothing is written unless every check passes. X then decides between the insert and
        ' update procedures.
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
    ''' Returns True unless a check fails; each failure shows a message, focuses the offending field
    ''' and sets the result to False. The method has side effects: once the number and name checks
    ''' pass, it creates or updates the TreeAccount entry. That account write therefore happens
    ''' before SAVERECORD or UPDATERECORD runs, and a failure in those does not undo it.
    ''' </summary>
    Public Function Validations() As Boolean
        Validations = True

        If TxtCashNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtCashNo.Focus()
            Validations = False
        ElseIf TxtAccountNo.Text.ToString = "" Or TxtAccountNo.Text.ToString = "0" Then
            MessageBox.Show(Clsmain.GetMsg("TxtAccountNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAccountNo.Focus()
            Validations = False

        ElseIf TxtCashEng.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtCashEng.Focus()
            Validations = False
        Else
            If TxtAccountNo.Text = "" Then
                TxtAccountNo.Text = 0
            End If
            If X = False Then
                ' In add mode the number must not already exist among cash rows. This count passes
                ' only the number and MFrmValue, not the branch.
                If Clsmain.GetCount5("MainData", "MDCodeID", TxtCashNo.Text, "MFrmValue", "0") = "0" Then
                Else
                    MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                    TxtCashNo.Focus()
                    Validations = False
                    Exit Function
                End If
            End If
            ' The name check is limited to this branch and passes the record's own number as its
            ' last pair. The account check below uses the same helper.
            If Clsmain.GetCountNot9("MainData", "MName", TxtCashEng.Text, "MBranchID", ModBaiscData.BranchID, "MFrmValue", "0", "MDCodeID", TxtCashNo.Text) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtCashEng.Focus()
                Validations = False
                Exit Function
            End If

            If TxtAccountNo.Text <> "0" Then
                If Clsmain.GetCountNot9("MainData", "MAccID", TxtAccountNo.Text, "MBranchID", ModBaiscData.BranchID, "MFrmValue", "0", "MDCodeID", TxtCashNo.Text) = "0" Then
                    If X = False Then
                        ' New account: it is named after the cash record and attached to the same
                        ' parent account that BTNADDRECORD used to compute the number.
                        Clsmain.SaveAcc(TxtAccountNo.Text, TxtCashEng.Text, Clsmain.MaxAccount("Select MainAccountNo from TreeAccount where AccID=(select Max(MAccID) as Max from MainData where MFrmValue =0 )"), ModBaiscData.BranchID, "True", TxtCashEng.Text, "")
                    Else
                        ' Edit mode only renames the existing account to match the record's name.
                        Clsmain.UpdateAcc(TxtAccountNo.Text, "", TxtCashEng.Text, TxtCashEng.Text)
                    End If
                Else
                    ' This failure path sets the result to False without leaving early; it is the
                    ' last check, so nothing else runs after it.
                    MessageBox.Show(Clsmain.GetMsg("AccountNoRepN"), Clsmain.GetMsg("HeaderRepN"))
                    TxtCashEng.Focus()
                    Validations = False
                End If
            Else
            End If
        End If
    End Function


    Public Sub SAVERECORD()
        Dim con As New SqlConnection
        con.ConnectionString = ModBaiscData.SqlConstring
        con.Open()

        Dim cmd As New SqlCommand
        cmd.Connection = con
        cmd.CommandType = CommandType.StoredProcedure
        Try
            cmd.CommandText = "Insert_MainDataBasic"

            cmd.Parameters.Add("@MDCode", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MDCodeID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MBranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MNotes", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MFrmValue", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input

            ' Values are set by position, so their order must match the Add calls above. MName and
            ' MNameEng both take TxtCashEng. MFrmValue 0 marks the row as a cash record, the
            ' filter every query in this form uses.
            cmd.Parameters(0).Value = TxtCashID.Text
            cmd.Parameters(1).Value = TxtCashNo.Text
            cmd.Parameters(2).Value = ModBaiscData.BranchID
            cmd.Parameters(3).Value = TxtCashEng.Text
            cmd.Parameters(4).Value = TxtCashNotes.Text
            cmd.Parameters(5).Value = 0
            cmd.Parameters(6).Value = TxtAccountNo.Text
            cmd.Parameters(7).Value = TxtCashEng.Text

            Dim num As Integer = cmd.ExecuteNonQuery

            ' The form leaves add mode only when a row was affected. Any exception shows its
            ' message, and the form stays in add mode with the entered data.
            If num > 0 Then
                TxtCashNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        con.Close()
    End Sub

    Public Sub UPDATERECORD()
        Dim con As New SqlConnection
        con.ConnectionString = ModBaiscData.SqlConstring
        con.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = con
        cmd.CommandType = CommandType.StoredProcedure
        Try
            cmd.CommandText = "Update_MainDataBasic"

            cmd.Parameters.Add("@MDCode", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MDCodeID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MBranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MNotes", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MFrmValue", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input

            ' Same parameter layout and positional values as SAVERECORD. Only the procedure name
            ' differs.
            cmd.Parameters(0).Value = TxtCashID.Text
            cmd.Parameters(1).Value = TxtCashNo.Text
            cmd.Parameters(2).Value = ModBaiscData.BranchID
            cmd.Parameters(3).Value = TxtCashEng.Text
            cmd.Parameters(4).Value = TxtCashNotes.Text
            cmd.Parameters(5).Value = 0
            cmd.Parameters(6).Value = TxtAccountNo.Text
            cmd.Parameters(7).Value = TxtCashEng.Text

            Dim num As Integer = cmd.ExecuteNonQuery

            ' Only an affected row returns the form to view mode. Otherwise, or after an
            ' exception, the form stays in edit mode with the user's input.
            If num > 0 Then
                TxtCashNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        con.Close()
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    Public Sub BTNUPDATERECORD()
        ' Editing needs a loaded record. The number stays read-only during the edit because
        ' ReadOnly was set after the last save or undo.
        If TxtCashNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        X = True
        BtnEnableFalse()
    End Sub

    Private Sub BtnUndo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Discards unsaved input by reloading the list's selected record. ShowBranches only overwrites
    ''' the fields when it finds a row, so if nothing is found the entered text stays.
    ''' </summary>
    Public Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        TxtCashNo.ReadOnly = True
        ShowBranches(LisBSearch.SelectedValue)
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' Escape closes the form and stops here; every other key goes on to the base after the
    ''' shortcut has run. A shortcut whose button is disabled does nothing and stops here.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' SendKeys queues a Tab so Enter moves focus to the next control. The Enter key itself
        ' still falls through to the base handler below.
        If (keyData = Keys.Enter) Then
            SendKeys.Send("{TAB}")

        End If

        ' *****حذف السجل  F8*********

        If (keyData = Keys.F8) Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else
                ' Exit Function leaves the Boolean result at its default False.
                Exit Function
            End If
        End If

        ' *****طباعة السجل  F4*********

        If (keyData = Keys.F4) Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
                Exit Function
            End If
        End If

        ' ****اضافة سجل جديد F2*******
        If (keyData = Keys.F2) Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            Else
                Exit Function
            End If
        End If

        ' ****تراجع عن  آخر عمليه اضافة أوتعديل F6*******
        If (keyData = Keys.F6) Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else
                Exit Function
            End If
        End If

        ' ****تعديل السجل  F3*******
        If (keyData = Keys.F3) Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            Else
                Exit Function
            End If
        End If

        ' ****حفظ السجل  F5*******
        If (keyData = Keys.F5) Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
                Exit Function
            End If
        End If

        ' ****إغلاق البرنامج  *******
        If (keyData = Keys.Escape) Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            Else
                Exit Function
            End If
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Public Sub DELETEDRECORD()

        ' Deletion is keyed on the number shown in TxtCashNo, not on the list selection.
        If TxtCashNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Dim msgdelete As String
        ' Button2 makes No the default answer, so pressing Enter on the prompt does not delete.
        msgdelete = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If msgdelete = DialogResult.Yes Then
            Dim con As New SqlConnection
            con.ConnectionString = ModBaiscData.SqlConstring
            con.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = con
            cmd.CommandType = CommandType.Text
            Try

                ' Only cash rows of the current branch with this number are removed. The linked
                ' TreeAccount entry is not touched here.
                cmd.CommandText = "Delete from dbo.MainData  " +
                                   " where  MDCodeID =@MDCodeID" +
                                   " And MFrmValue=0 and MBranchID=@MBranchID"
                cmd.Parameters.AddWithValue("@MDCodeID", Me.TxtCashNo.Text)
                cmd.Parameters.AddWithValue("@MBranchID", ModBaiscData.BranchID)
                Dim num As Integer = cmd.ExecuteNonQuery
                ' Only the list is refreshed; the fields keep showing the deleted record until
                ' another item is selected.
                If num > 0 Then
                    FillCom()
                End If
            Catch ex As Exception
                ' Any failure shows the generic not-deleted message rather than the exception
                ' text.
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            cmd.Dispose()
            con.Close()
        Else
            Exit Sub
        End If
    End Sub


    Private Sub LisBSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ' Exceptions are swallowed, so a selection with no usable value leaves the fields as
            ' they are.
            ShowBranches(LisBSearch.SelectedValue)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Loads the first cash row of this branch whose MDCode equals ValueID and copies five columns
    ''' into the fields. All errors are ignored, the connection is closed in Finally, and no value
    ''' is returned.
    ''' </summary>
    Public Function ShowBranches(ByVal ValueID As String)
        Dim con As New SqlConnection
        Try
            Dim cmd As New SqlCommand
            con.ConnectionString = ModBaiscData.SqlConstring
            cmd.Connection = con
            con.Open()
            cmd.CommandText = "select * from MainData where MDCode =@MDCode And MFrmValue=0 and MBranchID=@MBranchID"
            cmd.Parameters.AddWithValue("@MDCode", ValueID)
            cmd.Parameters.AddWithValue("@MBranchID", ModBaiscData.BranchID)

            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                TxtCashID.Text = dr("MDCode").ToString()
                TxtCashNo.Text = dr("MDCodeID").ToString()
                TxtCashEng.Text = dr("MName").ToString()
                TxtCashNotes.Text = dr("MNotes").ToString()
                TxtAccountNo.Text = dr("MAccID").ToString()
            End If

            dr.Close()
            con.Close()
        Catch ex As Exception

        Finally
            con.Close()
        End Try
    End Function

    Private Sub TxtSearch_TextChanged(sender As Object, e As EventArgs) Handles TxtSearch.TextChanged
        ' Each keystroke re-filters LisBSearch: index 0 matches on the record number (MDCodeID),
        ' index 1 on the name.
        If CmbSearch.SelectedIndex = 0 Then
            Clsmain.SearchTabNo10("MainData", "MName", "MDCode", "MDCodeID", TxtSearch.Text, "MFrmValue", 0, LisBSearch, "MBranchID", ModBaiscData.BranchID)
        ElseIf CmbSearch.SelectedIndex = 1 Then
            Clsmain.SearchTabNo10("MainData", "MName", "MDCode", "MName", TxtSearch.Text, "MFrmValue", 0, LisBSearch, "MBranchID", ModBaiscData.BranchID)
        End If
    End Sub

    Private Sub TxtUnitNo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCashNo.KeyPress
        ' Lets through Enter (13), the null character (0), Backspace (8) and digits; every other
        ' key is dropped. For example, typing "7" is accepted and "a" is rejected.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True

        End If
    End Sub

    Private Sub TxtUnitNo_TextChanged(sender As Object, e As EventArgs) Handles TxtCashNo.TextChanged

    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click

        ' The tree form is seeded with AccNoR and returns the picked account through AccountNo.
        ' The value is copied back to AccNoR, and the text box reads it from ModBaiscData.AccNoR.
        Dim frm As New FrmTreeAccount
        frm.AccountNo = AccNoR
        frm.ShowDialog()
        AccNoR = frm.AccountNo
        Me.TxtAccountNo.Text = ModBaiscData.AccNoR
        If TxtAccountNo.Text.ToString <> "0" Then
            ' A non-zero pick also fills the name from the account's AccName, looked up where
            ' MainOrSub is 1.
            Me.TxtCashEng.Text = Clsmain.GetEnter6("TreeAccount", "AccName", "AccID", TxtAccountNo.Text, "MainOrSub", "1")
        End If
        ' Reset so the next browse starts from 0 rather than the last pick.
        ModBaiscData.AccNoR = 0


    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    Public Function BTNPRINTED()
        Try
            Dim Selquery As String = ""
            Dim ReportDs As New DSReport
            ' An empty search prints every cash row of the branch; otherwise the report uses the
            ' same prefix filter as the list.
            If TxtSearch.Text = "" Then
                Selquery = "Select * from ViewMainData where MFrmValue=0 " & _
                            "and MBranchID=" & ModBaiscData.BranchID & ""

            Else
                If CmbSearch.SelectedIndex = 0 Then
                    Selquery = "Select * from ViewMainData where MFrmValue=0 " & _
                                "and MDCodeID  like N'" & TxtSearch.Text.Replace("'", "''") & "%' and MBranchID=" & ModBaiscData.BranchID & ""

                ElseIf CmbSearch.SelectedIndex = 1 Then
                    Selquery = "Select * from ViewMainData where MFrmValue=0 " & _
                               "and MName  like N'" & TxtSearch.Text.Replace("'", "''") & "%' and MBranchID=" & ModBaiscData.BranchID & ""
                End If

            End If
            Dim reportPath As String = ""
            ' The report layout file is expected in the application's startup folder.
            reportPath = Application.StartupPath & "\CashBank.rpt"
            Dim clsRep As New ClsReport
            clsRep.SetvaluesForReport(Selquery, ReportDs, reportPath, "ViewMainData")
            Dim RepObject As New FrmMainReport
            ' The report window opens non-modally, so this form stays usable while it is shown.
            RepObject.Show()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Function

    Private Sub TxtAccountNo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAccountNo.KeyPress
        ' Only Backspace gets through. Typing is blocked, so the account number is set by
        ' BtnBrowse or BTNADDRECORD and can only be erased by hand.
        If Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub TxtAccountNo_TextChanged(sender As Object, e As EventArgs) Handles TxtAccountNo.TextChanged

    End Sub

    Private Sub label10_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub CmbBranchName_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub
End Class
