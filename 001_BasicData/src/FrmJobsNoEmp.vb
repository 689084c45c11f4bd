Imports System.Data.SqlClient
Imports Classes
Imports FilesManager

''' <summary>
''' Job numbers: the employee file, the promotion and the prints read them through ViewEmployees. Kept the way FrmTypeContract keeps contract types.
''' </summary>
Public Class FrmJobsNoEmp
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' False while adding a new entry and True while editing.
    ''' </summary>
    Dim X As Boolean = True

    Private Sub FrmJobsNoEmp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbSearch.SelectedIndex = 0
        FillCom()
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        LisBSearch_SelectedIndexChanged(sender, e)
        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' Permissions 145 New and Edit, 146 Delete (two numbers left after Employee statuses' 142 to 144).
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim permissions As New ClsPermissions
        BtnNew.Enabled = permissions.HasPermission(PermissionString, 145)
        BtnEdit.Enabled = permissions.HasPermission(PermissionString, 145)
        BtnDelete.Enabled = permissions.HasPermission(PermissionString, 146)
    End Sub
    ''' <summary>
    ''' The name column listed and searched: Arabic names for "ar-Sa", English otherwise.
    ''' </summary>
    Function NameField() As String
        Return If(currentLanguage = "ar-Sa", "JobNameA", "JobNameE")
    End Function
    Sub FillCom()
        Clsmain.FILLCOMBOBOX4("Job", NameField(), "JobID", LisBSearch)
    End Sub
    Private Sub CLEARDATA()
        TxtTypeNo.Text = ""
        TxtNameArb.Text = ""
        TxtNameEng.Text = ""
    End Sub
    Private Sub SetEditing(ByVal Editing As Boolean)
        BtnSave.Enabled = Editing
        BtnUndo.Enabled = Editing
        BtnNew.Enabled = Not Editing
        BtnEdit.Enabled = Not Editing
        BtnExit.Enabled = Not Editing
        BtnDelete.Enabled = Not Editing
        LisBSearch.Enabled = Not Editing
        TxtSearch.Enabled = Not Editing
        CmbSearch.Enabled = Not Editing
        TxtNameArb.Enabled = Editing
        TxtNameEng.Enabled = Editing
    End Sub
    ''' <summary>
    ''' Browse mode; the permissions run last and switch off New, Edit and Delete where not granted.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        SetEditing(False)
        SetThisFormPermissions()
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    Public Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        SetEditing(True)
        TxtTypeNo.Text = Clsmain.MaxRecordC2("Job", "JobID")
        TxtNameArb.Focus()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    Public Sub BTNUPDATERECORD()
        If TxtTypeNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        X = True
        SetEditing(True)
        TxtNameArb.Focus()
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    Public Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        ShowData(LisBSearch.SelectedValue)
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() Then SAVERECORD()
    End Sub
    ''' <summary>
    ''' A blank name takes the other one first, so the Arabic name is empty only when both are.
    ''' </summary>
    Function Validations() As Boolean
        If TxtNameArb.Text.Trim = "" Then TxtNameArb.Text = TxtNameEng.Text
        If TxtNameEng.Text.Trim = "" Then TxtNameEng.Text = TxtNameArb.Text
        If TxtNameArb.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Return False
        End If
        If Clsmain.GetCountNot5("Job", "JobNameA", TxtNameArb.Text, "JobID", TxtTypeNo.Text) <> 0 Then
            MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Inserts the new entry (X False) or updates the shown one (X True).
    ''' </summary>
    Sub SAVERECORD()
        Dim cn As New SqlConnection(SqlConstring)
        cn.Open()
        Dim cm As New SqlCommand("", cn)
        Try
            If X Then
                cm.CommandText = "UPDATE dbo.Job SET JobNameA=@NameA, JobNameE=@NameE where JobID=@ID"
            Else
                cm.CommandText = "Insert into dbo.Job (JobID,JobNameA,JobNameE) values (@ID,@NameA,@NameE)"
            End If
            cm.Parameters.Add("@ID", SqlDbType.NVarChar).Value = TxtTypeNo.Text
            cm.Parameters.Add("@NameA", SqlDbType.NVarChar, 100).Value = TxtNameArb.Text
            cm.Parameters.Add("@NameE", SqlDbType.NVarChar, 100).Value = TxtNameEng.Text
            If cm.ExecuteNonQuery() > 0 Then
                ' FillCom shows the first entry, so the number is taken before it.
                Dim No = TxtTypeNo.Text
                BTNENABLEDTRUE()
                FillCom()
                LisBSearch.SelectedValue = No
                Beep()
            End If
        Catch ex As Exception
        End Try
        cm.Dispose()
        cn.Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    Sub DELETEDRECORD()
        If TxtTypeNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        If MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign) <> DialogResult.Yes Then Exit Sub
        Dim cn As New SqlConnection(SqlConstring)
        cn.Open()
        Dim cm As New SqlCommand("Delete from dbo.Job where JobID=@ID", cn)
        Try
            cm.Parameters.Add("@ID", SqlDbType.NVarChar).Value = TxtTypeNo.Text
            If cm.ExecuteNonQuery() > 0 Then
                CLEARDATA()
                FillCom()
            End If
        Catch ex As Exception
            MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        End Try
        cm.Dispose()
        cn.Close()
    End Sub
    ''' <summary>
    ''' F2 New, F3 Edit, F5 Save, F6 Undo, F8 Delete, Esc Exit, each only while its button is
    ''' enabled; Enter moves on like Tab.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then SendKeys.Send("{TAB}")
        If keyData = Keys.F2 AndAlso BtnNew.Enabled Then BTNADDRECORD()
        If keyData = Keys.F3 AndAlso BtnEdit.Enabled Then BTNUPDATERECORD()
        If keyData = Keys.F5 AndAlso BtnSave.Enabled Then BTNSAVEANDUPDATERECORD()
        If keyData = Keys.F6 AndAlso BtnUndo.Enabled Then BTNUNDORECORD()
        If keyData = Keys.F8 AndAlso BtnDelete.Enabled Then DELETEDRECORD()
        If keyData = Keys.Escape AndAlso BtnExit.Enabled Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        ShowData(LisBSearch.SelectedValue)
    End Sub
    ''' <summary>
    ''' Fills the fields from the entry with this number; with no match they keep their values.
    ''' </summary>
    Sub ShowData(ByVal ValueID As Object)
        Try
            Dim cn As New SqlConnection(SqlConstring)
            cn.Open()
            Dim cm As New SqlCommand("select * from Job where JobID=@ID", cn)
            cm.Parameters.Add("@ID", SqlDbType.NVarChar).Value = ValueID
            Dim dr As SqlDataReader = cm.ExecuteReader
            If dr.Read Then
                TxtTypeNo.Text = dr.Item("JobID").ToString
                TxtNameArb.Text = dr.Item("JobNameA").ToString
                TxtNameEng.Text = dr.Item("JobNameE").ToString
            End If
            dr.Close()
            cn.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        ' Index 0 searches on the number and index 1 on the name.
        Clsmain.SearchTabNo6("Job", NameField(), "JobID", If(CmbSearch.SelectedIndex = 0, "JobID", NameField()), TxtSearch.Text, LisBSearch)
    End Sub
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
End Class
