Imports System.Data.SqlClient
Imports System.Globalization
Imports Classes
Imports FilesManager
Imports Reports

''' <summary>
''' Official holidays (Holidays): leave orders refuse a leave that starts, ends or returns on one
''' (ClsClasses.GetLeaveYear), and the monthly leave map marks them (AttenEmp). Kept the way
''' FrmCompanyDoucment keeps dated records, with its print.
''' </summary>
Public Class FrmLeaveYear
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' False while adding a new holiday and True while editing the one in TxtID.
    ''' </summary>
    Dim X As Boolean = True
    Dim Tb As New DataTable

    ''' <summary>
    ''' Permissions 361 New, 362 Edit, 363 Delete, 364 Print (the free numbers after the menu's 359
    ''' and 360), in FrmCompanyDoucment's order.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim permissions As New ClsPermissions
        BtnNew.Enabled = permissions.HasPermission(PermissionString, 361)
        BtnEdit.Enabled = permissions.HasPermission(PermissionString, 362)
        BtnDelete.Enabled = permissions.HasPermission(PermissionString, 363)
        BtnPrint.Enabled = permissions.HasPermission(PermissionString, 364)
    End Sub
    Private Sub FrmLeaveYear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        ' Browse mode first, so that the row the grid selects is shown.
        BTNENABLEDTRUE()
        LoadLeave()
    End Sub
    ''' <summary>
    ''' Lists the holidays with the name in the current language; selecting a row shows it.
    ''' </summary>
    Private Sub LoadLeave()
        Dim Ad As New SqlDataAdapter("Select ID," & If(currentLanguage = "ar-Sa", "HolidayNameA", "HolidayNameE") & " as HolidayName,StartDate,EndDate from Holidays order by StartDate", SqlConstring)
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
    End Sub
    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentRow IsNot Nothing AndAlso Not BtnSave.Enabled Then ShowData(DataGridView1.CurrentRow.Cells("ColID").Value)
    End Sub
    Private Sub CLEARDATA()
        TxtID.Text = ""
        TxtNameArb.Text = ""
        TxtNameEng.Text = ""
        DTLeaveStart.Value = Date.Today
        DTPLeaveEnd.Value = Date.Today
    End Sub
    Private Sub SetEditing(ByVal Editing As Boolean)
        BtnSave.Enabled = Editing
        BtnUndo.Enabled = Editing
        BtnNew.Enabled = Not Editing
        BtnEdit.Enabled = Not Editing
        BtnExit.Enabled = Not Editing
        BtnDelete.Enabled = Not Editing
        BtnPrint.Enabled = Not Editing
        DataGridView1.Enabled = Not Editing
        TxtNameArb.Enabled = Editing
        TxtNameEng.Enabled = Editing
        DTLeaveStart.Enabled = Editing
        DTPLeaveEnd.Enabled = Editing
    End Sub
    ''' <summary>
    ''' Browse mode; the permissions run last and switch off the buttons not granted.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        SetEditing(False)
        SetThisFormPermissions()
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        SetEditing(True)
        TxtNameArb.Focus()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    Sub BTNUPDATERECORD()
        If TxtID.Text = "" Then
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
    Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        If DataGridView1.CurrentRow IsNot Nothing Then ShowData(DataGridView1.CurrentRow.Cells("ColID").Value)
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
    ''' The date as the readers compare it: Gregorian yyyy/MM/dd text, whatever the culture.
    ''' </summary>
    Function DateText(ByVal Dt As DateTimePicker) As String
        Return Dt.Value.ToString("yyyy/MM/dd", CultureInfo.InvariantCulture)
    End Function
    ''' <summary>
    ''' A blank name takes the other one first; the start must not be after the end.
    ''' </summary>
    Function Validations() As Boolean
        If TxtNameArb.Text.Trim = "" Then TxtNameArb.Text = TxtNameEng.Text
        If TxtNameEng.Text.Trim = "" Then TxtNameEng.Text = TxtNameArb.Text
        If TxtNameArb.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Return False
        End If
        If DateText(DTLeaveStart) > DateText(DTPLeaveEnd) Then
            MessageBox.Show(Clsmain.GetMsg("DataMin"), Clsmain.GetMsg("HeaderRepN"))
            DTPLeaveEnd.Focus()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Inserts the new holiday (X False) or updates the shown one (X True).
    ''' </summary>
    Sub SAVERECORD()
        Dim cn As New SqlConnection(SqlConstring)
        cn.Open()
        Dim cm As New SqlCommand("", cn)
        Try
            If X Then
                cm.CommandText = "UPDATE dbo.Holidays SET HolidayNameA=@HolidayNameA, HolidayNameE=@HolidayNameE, StartDate=@StartDate, EndDate=@EndDate where ID=@ID"
                cm.Parameters.Add("@ID", SqlDbType.Int).Value = TxtID.Text
            Else
                cm.CommandText = "Insert into dbo.Holidays (HolidayNameA,HolidayNameE,StartDate,EndDate) values (@HolidayNameA,@HolidayNameE,@StartDate,@EndDate)"
            End If
            cm.Parameters.Add("@HolidayNameA", SqlDbType.NVarChar, 100).Value = TxtNameArb.Text
            cm.Parameters.Add("@HolidayNameE", SqlDbType.NVarChar, 100).Value = TxtNameEng.Text
            cm.Parameters.Add("@StartDate", SqlDbType.NVarChar, 50).Value = DateText(DTLeaveStart)
            cm.Parameters.Add("@EndDate", SqlDbType.NVarChar, 50).Value = DateText(DTPLeaveEnd)
            If cm.ExecuteNonQuery() > 0 Then
                BTNENABLEDTRUE()
                LoadLeave()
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
        If TxtID.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        If MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign) <> DialogResult.Yes Then Exit Sub
        Dim cn As New SqlConnection(SqlConstring)
        cn.Open()
        Dim cm As New SqlCommand("Delete from dbo.Holidays where ID=@ID", cn)
        Try
            cm.Parameters.Add("@ID", SqlDbType.Int).Value = TxtID.Text
            If cm.ExecuteNonQuery() > 0 Then
                CLEARDATA()
                LoadLeave()
            End If
        Catch ex As Exception
            MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        End Try
        cm.Dispose()
        cn.Close()
    End Sub
    ''' <summary>
    ''' Fills the fields from the holiday with this ID; with no match they keep their values.
    ''' </summary>
    Sub ShowData(ByVal ID As Object)
        Try
            Dim cn As New SqlConnection(SqlConstring)
            cn.Open()
            Dim cm As New SqlCommand("Select * from Holidays where ID=@ID", cn)
            cm.Parameters.Add("@ID", SqlDbType.Int).Value = ID
            Dim dr As SqlDataReader = cm.ExecuteReader
            If dr.Read Then
                TxtID.Text = dr("ID").ToString
                TxtNameArb.Text = dr("HolidayNameA").ToString
                TxtNameEng.Text = dr("HolidayNameE").ToString
                DTLeaveStart.Value = Date.ParseExact(dr("StartDate").ToString, "yyyy/MM/dd", CultureInfo.InvariantCulture)
                DTPLeaveEnd.Value = Date.ParseExact(dr("EndDate").ToString, "yyyy/MM/dd", CultureInfo.InvariantCulture)
            End If
            dr.Close()
            cn.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Prints every holiday on RbtHolidays (DSReport table Holidays).
    ''' </summary>
    Sub BTNPRINTED()
        Try
            Dim rpt As New ClsReport
            rpt.SetvaluesForReport("Select * from Holidays order by StartDate", New DSReport, Application.StartupPath & "\RbtHolidays.rpt", "Holidays")
            Dim FrmMainReport As New FrmMainReport
            FrmMainReport.Show()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' F2 New, F3 Edit, F4 Print, F5 Save, F6 Undo, F8 Delete, Esc Exit, each only while its button
    ''' is enabled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F2 AndAlso BtnNew.Enabled Then BTNADDRECORD()
        If keyData = Keys.F3 AndAlso BtnEdit.Enabled Then BTNUPDATERECORD()
        If keyData = Keys.F4 AndAlso BtnPrint.Enabled Then BTNPRINTED()
        If keyData = Keys.F5 AndAlso BtnSave.Enabled Then BTNSAVEANDUPDATERECORD()
        If keyData = Keys.F6 AndAlso BtnUndo.Enabled Then BTNUNDORECORD()
        If keyData = Keys.F8 AndAlso BtnDelete.Enabled Then DELETEDRECORD()
        If keyData = Keys.Escape AndAlso BtnExit.Enabled Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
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
