Imports System.Data.SqlClient

''' <summary>
''' Users (UsersData) and, per branch, the permission string (UserDataPermissionHR) that the login
''' and every screen read: character N is "1" when permission N is granted. Each item of
''' LisPermissions starts with its permission number.
''' </summary>
Public Class FrmPermissionsUsers
    ''' <summary>
    ''' Helper used for the list fills, lookups and messages of this form; ShowUser and the saves
    ''' run their SQL directly instead.
    ''' </summary>
    Private Clsmain As New Classes.ClsClasses
    ''' <summary>False: the next save inserts a new user; True: it updates the loaded one.</summary>
    Private X As Boolean = True

    ''' <summary>
    ''' The branch combo is filled and set before FillCom because binding the user list can raise
    ''' SelectedIndexChanged, whose ShowPermissions reads the chosen branch.
    ''' </summary>
    Private Sub FrmPermissionsUsers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CmbSearch.SelectedIndex = 0
        ' Index 1 is the default type; ShowUser maps a stored TypeUser of 0 to index 0 and any
        ' other value to 1.
        CmbTypeUser.SelectedIndex = 1
        Clsmain.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaName", "BWCode", "BWType", "0", CmbBranchName)
        ' Val turns an empty or non-numeric BranchID into 0, so CInt never fails here.
        CmbBranchName.SelectedValue = CInt(Val(BranchID))
        FillCom()
        BTNENABLEDTRUE()
    End Sub

    ''' <summary>Shows the first entry of the list (Mono selects none when the list is bound).</summary>
    Private Sub FrmPermissionsUsers_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' An index is set only when nothing is selected and the list has entries; with an empty
        ' list the boxes stay as they are.
        If LisBSearch.SelectedIndex < 0 AndAlso LisBSearch.Items.Count > 0 Then LisBSearch.SelectedIndex = 0
        ' Called directly as well, because setting an index that is already selected raises no
        ' event and the boxes would stay empty.
        LisBSearch_SelectedIndexChanged(sender, e)
    End Sub

    Public Sub FillCom()
        ' Called again after each save and delete so added and removed names appear in the list.
        Clsmain.FILLCOMBOBOX4("UsersData", "UserName", "UserID", LisBSearch)
    End Sub

    ''' <summary>
    ''' Browse mode: the record can be chosen, changed or deleted, but not saved or undone.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        LisBSearch.Enabled = True
        EnableTextBox(False)
    End Sub

    ''' <summary>
    ''' Edit mode: Exit is disabled, and ProcessCmdKey checks the same Enabled flags, so neither
    ''' Escape nor the F keys can leave an edit half done.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        LisBSearch.Enabled = False
        EnableTextBox(True)
    End Sub

    ''' <summary>
    ''' The user's boxes and the permission list are writable only while editing; searching and the
    ''' branch choice only while browsing (the list shows the permissions of the chosen branch).
    ''' </summary>
    Private Sub EnableTextBox(ByVal Edit As Boolean)
        For Each C As Control In {TxtUserName, TxtPassword, TxtConfirmPassword, CmbTypeUser, ChkNoActive, LisPermissions}
            C.Enabled = Edit
        Next
        TxtSearch.Enabled = Not Edit
        CmbSearch.Enabled = Not Edit
        ' The branch is locked while editing so the ticks being changed belong to the branch that
        ' the save writes to.
        CmbBranchName.Enabled = Not Edit
    End Sub

    Public Sub BTNADDRECORD()
        X = False
        TxtUserName.Text = ""
        TxtPassword.Text = ""
        TxtConfirmPassword.Text = ""
        CmbTypeUser.SelectedIndex = 1
        ChkNoActive.Checked = False
        ' The ticks are reset from the lookup for an empty user number rather than left from the
        ' previously shown user.
        ShowPermissions("")
        ' The new number is shown before saving, and the insert uses the text of this box as the
        ' UserID.
        TxtUserNo.Text = Clsmain.MaxRecord2("UsersData", "UserID")
        BtnEnableFalse()
        TxtUserName.Focus()
    End Sub

    Public Sub BTNUPDATERECORD()
        ' An empty number means no user has been loaded, for example when the list is empty.
        If TxtUserNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        X = True
        BtnEnableFalse()
        TxtUserName.Focus()
    End Sub

    Public Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        ' Undo reloads the selected user, which also brings back its number after a cancelled new
        ' record.
        ShowUser(LisBSearch.SelectedValue)
    End Sub

    Public Function Validations() As Boolean
        If TxtUserName.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtUserName.Focus()
            Return False
        End If
        ' Only a match is required: an empty password with an empty confirmation passes.
        If TxtPassword.Text <> TxtConfirmPassword.Text Then
            MessageBox.Show(Clsmain.GetMsg("ConfirnPasswordN"), Clsmain.GetMsg("HeaderRepN"))
            TxtConfirmPassword.Focus()
            Return False
        End If
        ' GetCountNot5 is given the trimmed name and this user's UserID; any nonzero count stops
        ' the save with the name-taken message.
        If Clsmain.GetCountNot5("UsersData", "UserName", TxtUserName.Text.Trim, "UserID", TxtUserNo.Text) <> 0 Then
            MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
            TxtUserName.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes the user, then the permission string of the chosen branch: the stored string (or
    ''' 400 "0"s) with the listed numbers set from the ticks, so numbers not listed keep their value.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = False Then Exit Sub
        ' & "" turns a missing row into an empty string before padding. Example: stored "101"
        ' becomes "1010000…"; ticking items "2" and "5" gives "11101000…", and position 3 stays
        ' "1" because no item carries that number.
        Dim Perm As Char() = (Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", TxtUserNo.Text, "BranchID", CmbBranchName.SelectedValue) & "").PadRight(400, "0"c).ToCharArray
        For i As Integer = 0 To LisPermissions.Items.Count - 1
            ' Val reads the number at the start of the item text, so "12 …" writes index 11; item
            ' numbers must lie between 1 and the array length, which is at least 400.
            Perm(CInt(Val(LisPermissions.Items(i))) - 1) = If(LisPermissions.GetItemChecked(i), "1"c, "0"c)
        Next
        Using Conn As New SqlConnection(SqlConstring)
            Conn.Open()
            Dim Command As New SqlCommand("", Conn)
            With Command
                If X = False Then
                    .CommandText = "Insert into UsersData (UserID,UserName,Password,TypeUser,NoActive) values (@UserID,@UserName,@Password,@TypeUser,@NoActive)"
                Else
                    .CommandText = "Update UsersData set UserName=@UserName,Password=@Password,TypeUser=@TypeUser,NoActive=@NoActive where UserID=@UserID"
                End If
                .Parameters.Add("@UserID", SqlDbType.Int).Value = CInt(TxtUserNo.Text)
                .Parameters.Add("@UserName", SqlDbType.NVarChar, 100).Value = TxtUserName.Text.Trim
                .Parameters.Add("@Password", SqlDbType.NVarChar, 250).Value = TxtPassword.Text
                ' The combo index itself is stored as TypeUser.
                .Parameters.Add("@TypeUser", SqlDbType.Int).Value = CmbTypeUser.SelectedIndex
                .Parameters.Add("@NoActive", SqlDbType.Bit).Value = ChkNoActive.Checked
                ' The parameters stay on the command, so @UserID is reused by both permission
                ' statements below.
                .ExecuteNonQuery()
                .Parameters.Add("@BranchID", SqlDbType.Int).Value = CInt(CmbBranchName.SelectedValue)
                .Parameters.Add("@PermssisonString", SqlDbType.NVarChar, 2000).Value = New String(Perm)
                .CommandText = "Update UserDataPermissionHR set PermssisonString=@PermssisonString where UserID=@UserID and BranchID=@BranchID"
                ' ExecuteNonQuery returns the rows changed; 0 means this user has no row for this
                ' branch yet, so one is inserted with the same string.
                If .ExecuteNonQuery() = 0 Then
                    .CommandText = "Insert into UserDataPermissionHR (UserID,BranchID,PermssisonString) values (@UserID,@BranchID,@PermssisonString)"
                    .ExecuteNonQuery()
                End If
            End With
        End Using
        BTNENABLEDTRUE()
        FillCom()
        ' Reselecting the saved user reloads its boxes through SelectedIndexChanged.
        LisBSearch.SelectedValue = CInt(TxtUserNo.Text)
        Beep()
    End Sub

    ''' <summary>The logged-in user is in use and can't be deleted.</summary>
    Public Sub DELETEDRECORD()
        If TxtUserNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        ' The logged-in user's number is compared as text with the shown number.
        If TxtUserNo.Text = UserLoginID Then
            MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        If MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Using Conn As New SqlConnection(SqlConstring)
            Conn.Open()
            ' The permission rows go first, then the user, in one batch with one @UserID.
            Dim Command As New SqlCommand("Delete from UserDataPermissionHR where UserID=@UserID; Delete from UsersData where UserID=@UserID", Conn)
            Command.Parameters.Add("@UserID", SqlDbType.Int).Value = CInt(TxtUserNo.Text)
            Command.ExecuteNonQuery()
        End Using
        FillCom()
        ' Reloads whatever entry the refilled list now selects; the handler ignores its arguments.
        LisBSearch_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Val turns Nothing or a non-number into 0; when no row is read the boxes keep their old
    ''' values, yet the permissions are still reloaded for the number shown.
    ''' </summary>
    Private Sub ShowUser(ByVal ValueID As String)
        Using Con As New SqlConnection(SqlConstring)
            Con.Open()
            Dim Cmd As New SqlCommand("select * from UsersData where UserID=@UserID", Con)
            Cmd.Parameters.Add("@UserID", SqlDbType.Int).Value = Val(ValueID)
            Dim dr As SqlDataReader = Cmd.ExecuteReader()
            If dr.Read() Then
                TxtUserNo.Text = dr("UserID").ToString
                TxtUserName.Text = dr("UserName").ToString
                TxtPassword.Text = dr("Password").ToString
                TxtConfirmPassword.Text = TxtPassword.Text
                CmbTypeUser.SelectedIndex = If(CInt(dr("TypeUser")) = 0, 0, 1)
                ChkNoActive.Checked = CBool(dr("NoActive"))
            End If
            dr.Close()
        End Using
        ShowPermissions(TxtUserNo.Text)
    End Sub

    ''' <summary>Ticks the permissions the user holds in the chosen branch.</summary>
    Private Sub ShowPermissions(ByVal UserID As String)
        Dim Perm As String = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserID, "BranchID", CmbBranchName.SelectedValue) & ""
        For i As Integer = 0 To LisPermissions.Items.Count - 1
            ' Mid is 1-based, so the item number is used as is. Example: Perm "0100": item "2"
            ' reads "1" and is ticked, item "7" lies past the end, reads "" and is unticked.
            LisPermissions.SetItemChecked(i, Mid(Perm, CInt(Val(LisPermissions.Items(i))), 1) = "1")
        Next
    End Sub

    ''' <summary>
    ''' Errors while loading, such as those raised while the list is being rebound, are swallowed,
    ''' and the boxes keep what they showed.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ShowUser(LisBSearch.SelectedValue)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for a choice made by the user, not for the value set in
    ''' Load; the ticks are re-read for the same user.
    ''' </summary>
    Private Sub CmbBranchName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbBranchName.SelectionChangeCommitted
        ShowPermissions(TxtUserNo.Text)
    End Sub

    Private Sub TxtSearch_TextChanged(sender As Object, e As EventArgs) Handles TxtSearch.TextChanged
        ' Only the fourth argument differs: UserID for the first search choice, UserName for any
        ' other.
        If CmbSearch.SelectedIndex = 0 Then
            Clsmain.SearchTabNo6("UsersData", "UserName", "UserID", "UserID", TxtSearch.Text, LisBSearch)
        Else
            Clsmain.SearchTabNo6("UsersData", "UserName", "UserID", "UserName", TxtSearch.Text, LisBSearch)
        End If
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    Private Sub BtnUndo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F2 AndAlso BtnNew.Enabled Then BTNADDRECORD()
        If keyData = Keys.F3 AndAlso BtnEdit.Enabled Then BTNUPDATERECORD()
        If keyData = Keys.F5 AndAlso BtnSave.Enabled Then BTNSAVEANDUPDATERECORD()
        If keyData = Keys.F6 AndAlso BtnUndo.Enabled Then BTNUNDORECORD()
        If keyData = Keys.F8 AndAlso BtnDelete.Enabled Then DELETEDRECORD()
        ' Escape is consumed here; the F keys act only while their button is enabled and are then
        ' passed on to the base.
        If keyData = Keys.Escape AndAlso BtnExit.Enabled Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
