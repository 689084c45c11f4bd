Imports System.Data.SqlClient
Imports Classes
Imports FilesManager

''' <summary>
''' Branches: the rows of BranchsAndWarehouse with BWType 0, which the login, the branch lists and
''' the report header read (BWPhone and BWFax after the company's, BWImage in place of its logo).
''' Kept the way FrmTypeContract keeps contract types.
''' </summary>
Public Class FrmBranches
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' False while adding a new branch and True while editing.
    ''' </summary>
    Dim X As Boolean = True
    ''' <summary>
    ''' The image file chosen with Browse; "" keeps the stored image and "-1" (Clear) removes it.
    ''' </summary>
    Dim ImageFile As String = ""

    Private Sub FrmBranches_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbSearch.SelectedIndex = 0
        FillCom()
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        LisBSearch_SelectedIndexChanged(sender, e)
        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' Permissions 133 New, 134 Delete, 135 Edit (the three numbers before Departments' 136).
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim permissions As New ClsPermissions
        BtnNew.Enabled = permissions.HasPermission(PermissionString, 133)
        BtnEdit.Enabled = permissions.HasPermission(PermissionString, 135)
        BtnDelete.Enabled = permissions.HasPermission(PermissionString, 134)
    End Sub
    Sub FillCom()
        Clsmain.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaName", "BWCode", "BWType", "0", LisBSearch)
    End Sub
    Private Sub CLEARDATA()
        TxtTypeNo.Text = ""
        TxtBranchName.Text = ""
        TxtBranchPhone.Text = ""
        TxtBranchFax.Text = ""
        PCBLog.Image = Nothing
        ImageFile = ""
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
        TxtBranchName.Enabled = Editing
        TxtBranchPhone.Enabled = Editing
        TxtBranchFax.Enabled = Editing
        BtnAddImage.Enabled = Editing
        BtnClear.Enabled = Editing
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
        ' BWCode is shared with the warehouse rows, so the next number is taken over both.
        TxtTypeNo.Text = Clsmain.MaxRecord2("BranchsAndWarehouse", "BWCode")
        TxtBranchName.Focus()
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
        ImageFile = ""
        SetEditing(True)
        TxtBranchName.Focus()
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
    Private Sub BtnAddImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddImage.Click
        Try
            Using Dlg As New OpenFileDialog
                Dlg.Filter = "JPEGFILES(*.jpg)|*.jpg |ALLFILES(*.*)|*.*"
                Dlg.Title = If(currentLanguage = "ar-Sa", "حدد الصوره", "Select Image")
                If Dlg.ShowDialog() = DialogResult.OK AndAlso Dlg.FileName <> "" Then
                    PCBLog.Image = Image.FromFile(Dlg.FileName)
                    ImageFile = Dlg.FileName
                End If
            End Using
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ImageFile = "-1"
        PCBLog.Image = Nothing
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() Then SAVERECORD()
    End Sub
    Function Validations() As Boolean
        If TxtBranchName.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtBranchName.Focus()
            Return False
        End If
        If Clsmain.GetCountNot5("BranchsAndWarehouse", "BWBrWaName", TxtBranchName.Text, "BWCode", TxtTypeNo.Text) <> 0 Then
            MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
            TxtBranchName.Focus()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Inserts the new branch (X False, BWType 0) or updates the shown one (X True); the image is
    ''' written only when Browse or Clear was used.
    ''' </summary>
    Sub SAVERECORD()
        Dim cn As New SqlConnection(SqlConstring)
        cn.Open()
        Dim cm As New SqlCommand("", cn)
        Try
            If X Then
                cm.CommandText = "UPDATE dbo.BranchsAndWarehouse SET BWBrWaName=@BWBrWaName, BWPhone=@BWPhone, BWFax=@BWFax" & If(ImageFile = "", "", ", BWImage=@BWImage") & " where BWCode=@BWCode and BWType=0"
            Else
                cm.CommandText = "Insert into dbo.BranchsAndWarehouse (BWCode,BWBrWaName,BWType,BWPhone,BWFax,BWImage) values (@BWCode,@BWBrWaName,0,@BWPhone,@BWFax,@BWImage)"
            End If
            cm.Parameters.Add("@BWCode", SqlDbType.Int).Value = TxtTypeNo.Text
            cm.Parameters.Add("@BWBrWaName", SqlDbType.NVarChar, 100).Value = TxtBranchName.Text
            cm.Parameters.Add("@BWPhone", SqlDbType.NVarChar, 50).Value = TxtBranchPhone.Text
            cm.Parameters.Add("@BWFax", SqlDbType.NVarChar, 50).Value = TxtBranchFax.Text
            cm.Parameters.Add("@BWImage", SqlDbType.Image).Value = If(ImageFile = "" Or ImageFile = "-1", DBNull.Value, CType(IO.File.ReadAllBytes(ImageFile), Object))
            If cm.ExecuteNonQuery() > 0 Then
                ' FillCom shows the first branch, so the number is taken before it.
                Dim No = CInt(TxtTypeNo.Text)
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
        Dim cm As New SqlCommand("Delete from dbo.BranchsAndWarehouse where BWCode=@BWCode and BWType=0", cn)
        Try
            cm.Parameters.Add("@BWCode", SqlDbType.Int).Value = TxtTypeNo.Text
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
    ''' Fills the fields and the image from the branch with this number; with no match they keep
    ''' their values.
    ''' </summary>
    Sub ShowData(ByVal ValueID As Object)
        Try
            Dim cn As New SqlConnection(SqlConstring)
            cn.Open()
            Dim cm As New SqlCommand("select * from BranchsAndWarehouse where BWCode=@BWCode and BWType=0", cn)
            cm.Parameters.Add("@BWCode", SqlDbType.Int).Value = ValueID
            Dim dr As SqlDataReader = cm.ExecuteReader
            If dr.Read Then
                TxtTypeNo.Text = dr.Item("BWCode").ToString
                TxtBranchName.Text = dr.Item("BWBrWaName").ToString
                TxtBranchPhone.Text = dr.Item("BWPhone").ToString
                TxtBranchFax.Text = dr.Item("BWFax").ToString
                PCBLog.Image = Nothing
                If Not IsDBNull(dr.Item("BWImage")) Then PCBLog.Image = New Bitmap(New IO.MemoryStream(CType(dr.Item("BWImage"), Byte())))
            End If
            dr.Close()
            cn.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        ' Index 0 searches on the number and index 1 on the name, among branches only.
        Clsmain.SearchTabNo10("BranchsAndWarehouse", "BWBrWaName", "BWCode", If(CmbSearch.SelectedIndex = 0, "BWCode", "BWBrWaName"), TxtSearch.Text, "BWType", "0", LisBSearch, "BWType", "0")
    End Sub
End Class
