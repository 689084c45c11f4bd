Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' Lookup table of cities, each in its country, kept the way FrmTypeContract keeps contract types.
''' </summary>
Public Class FrmCitys
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' False while adding a new entry and True while editing.
    ''' </summary>
    Dim X As Boolean = True

    ''' <summary>
    ''' Countries are bound before ShowData runs, so the loaded CountryID can select an item. The
    ''' handler is then called directly to show the city the refilled list selects. BTNENABLEDTRUE
    ''' comes last so the form starts in browse mode.
    ''' </summary>
    Private Sub FrmCitys_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbSearch.SelectedIndex = 0
        Dim Ds As New DataSet
        If currentLanguage = "ar-Sa" Then
            Clsmain.filldataset(CmbCountry, Ds, "SELECT CountryID,CConNameArb,CConNameEng FROM Country", "2")
        Else
            Clsmain.filldataset(CmbCountry, Ds, "SELECT CountryID,CConNameEng,CConNameArb FROM Country", "2")
        End If
        FillCom()
        LisBSearch_SelectedIndexChanged(sender, e)
        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' Save and delete call this again so that LisBSearch, keyed by CityID, matches the table.
    ''' </summary>
    Sub FillCom()
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("Cities", "CityNameArb", "CityID", LisBSearch)
        Else
            Clsmain.FILLCOMBOBOX4("Cities", "CityNameEng", "CityID", LisBSearch)
        End If
    End Sub
    ''' <summary>
    ''' Only TextBoxes sitting directly in Panel1 are cleared. CmbCountry keeps its value, so
    ''' BTNADDRECORD resets the country itself.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each b As Control In Panel1.Controls
            If TypeOf b Is TextBox Then b.Text = ""
        Next
    End Sub
    ''' <summary>
    ''' True opens the inputs with Save and Undo and locks the list, the search and the other
    ''' buttons, so the shown city cannot change in the middle of an edit. False reverses all of it.
    ''' ProcessCmdKey tests these same Enabled flags, so the shortcuts follow the mode.
    ''' </summary>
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
        CmbCountry.Enabled = Editing
    End Sub
    ''' <summary>
    ''' SetEditing never touches TxtTypeNo, so it stays read-only in both modes. Its number is
    ''' filled by BTNADDRECORD or ShowData.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        SetEditing(False)
        TxtTypeNo.ReadOnly = True
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' The new number is taken from MaxRecord2 when adding starts, before anything is saved.
    ''' Country "0" leaves no valid choice: Val gives 0 for that value and also for no selection, so
    ''' Validations blocks the save until a country is picked.
    ''' </summary>
    Public Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        SetEditing(True)
        TxtTypeNo.Text = Clsmain.MaxRecord2("Cities", "CityID")
        CmbCountry.SelectedValue = "0"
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
    ''' <summary>
    ''' Reloads the list's selected city from the table, which discards typed changes. After a
    ''' cancelled New, the city shown before comes back.
    ''' </summary>
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNENABLEDTRUE()
        ShowData(LisBSearch.SelectedValue)
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If Validations() Then SAVERECORD()
    End Sub
    ''' <summary>
    ''' An empty name takes the other one, so one name is enough: Arabic empty and English "Cairo"
    ''' gives "Cairo" in both. The message appears only when both are empty. The country must then
    ''' be nonzero, and the duplicate check on the Arabic name must return the text "0".
    ''' </summary>
    Function Validations() As Boolean
        If TxtNameArb.Text.Trim = "" Then TxtNameArb.Text = TxtNameEng.Text
        If TxtNameEng.Text.Trim = "" Then TxtNameEng.Text = TxtNameArb.Text
        If TxtNameArb.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Return False
        End If
        If Val(CmbCountry.SelectedValue & "") = 0 Then
            MessageBox.Show(Clsmain.GetMsg("SelectCountryN"), Clsmain.GetMsg("HeaderRepN"))
            CmbCountry.Focus()
            Return False
        End If
        If Clsmain.GetCountNot5("Cities", "CityNameArb", TxtNameArb.Text, "CityID", TxtTypeNo.Text) <> "0" Then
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
        ' Both statements share one parameter set; only the command text depends on X. If no row
        ' is affected, the form stays in edit mode.
        Dim cn As New SqlConnection(SqlConstring)
        cn.Open()
        Dim cm As New SqlCommand("", cn)
        Try
            If X Then
                cm.CommandText = "UPDATE dbo.Cities SET CityNameArb=@CityNameArb, CityNameEng=@CityNameEng, CountryID=@CountryID where CityID=@CityID"
            Else
                cm.CommandText = "Insert into dbo.Cities (CityID,CityNameArb,CityNameEng,CountryID) values (@CityID,@CityNameArb,@CityNameEng,@CountryID)"
            End If
            ' Val reads the leading number of the text, so an empty number gives 0 rather than an
            ' error.
            cm.Parameters.Add("@CityID", SqlDbType.Int).Value = Val(TxtTypeNo.Text)
            cm.Parameters.Add("@CityNameArb", SqlDbType.NVarChar, 50).Value = TxtNameArb.Text
            cm.Parameters.Add("@CityNameEng", SqlDbType.NVarChar, 50).Value = TxtNameEng.Text
            cm.Parameters.Add("@CountryID", SqlDbType.Int).Value = Val(CmbCountry.SelectedValue & "")
            ' Selecting the saved number raises SelectedIndexChanged, so ShowData reloads the row
            ' as it was stored. CInt is needed because Val returns a Double, which does not equal
            ' an integer list key.
            If cm.ExecuteNonQuery() > 0 Then
                BTNENABLEDTRUE()
                FillCom()
                LisBSearch.SelectedValue = CInt(Val(TxtTypeNo.Text))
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
    ''' <summary>
    ''' The prompt's default button is No. Any exception from the delete shows NotDeleteN. On
    ''' success the text boxes are cleared and the list is refilled, while CmbCountry keeps its
    ''' value.
    ''' </summary>
    Sub DELETEDRECORD()
        If TxtTypeNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        If MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign) <> DialogResult.Yes Then Exit Sub
        Dim cn As New SqlConnection(SqlConstring)
        cn.Open()
        Dim cm As New SqlCommand("Delete from dbo.Cities where CityID=@CityID", cn)
        Try
            cm.Parameters.AddWithValue("@CityID", Val(TxtTypeNo.Text))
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
    ''' F5 and F6 go through PerformClick, so F5 still passes through Validations. Escape returns
    ''' True to consume the key. Every other key, handled here or not, still reaches the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F2 AndAlso BtnNew.Enabled Then BTNADDRECORD()
        If keyData = Keys.F3 AndAlso BtnEdit.Enabled Then BTNUPDATERECORD()
        If keyData = Keys.F5 AndAlso BtnSave.Enabled Then BtnSave.PerformClick()
        If keyData = Keys.F6 AndAlso BtnUndo.Enabled Then BtnUndo.PerformClick()
        If keyData = Keys.F8 AndAlso BtnDelete.Enabled Then DELETEDRECORD()
        If keyData = Keys.Escape AndAlso BtnExit.Enabled Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        ShowData(LisBSearch.SelectedValue)
    End Sub
    ''' <summary>
    ''' Val(ValueID &amp; "") turns a missing selection into 0 instead of failing. When no row
    ''' matches, the fields keep their previous content.
    ''' </summary>
    Sub ShowData(ByVal ValueID As Object)
        Try
            Dim cn As New SqlConnection(SqlConstring)
            cn.Open()
            Dim cm As New SqlCommand("select * from Cities where CityID=@CityID", cn)
            cm.Parameters.AddWithValue("@CityID", Val(ValueID & ""))
            Dim dr As SqlDataReader = cm.ExecuteReader
            If dr.Read Then
                TxtTypeNo.Text = dr.Item("CityID").ToString
                TxtNameArb.Text = dr.Item("CityNameArb").ToString
                TxtNameEng.Text = dr.Item("CityNameEng").ToString
                CmbCountry.SelectedValue = dr.Item("CountryID").ToString
            End If
            dr.Close()
            cn.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        Dim NameField As String = If(currentLanguage = "ar-Sa", "CityNameArb", "CityNameEng")
        ' Search mode 0 filters by CityID; any other mode filters by the name column of the
        ' current language.
        Clsmain.SearchTabNo6("Cities", NameField, "CityID", If(CmbSearch.SelectedIndex = 0, "CityID", NameField), TxtSearch.Text, LisBSearch)
    End Sub
    Private Sub TxtNameArb_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNameArb.GotFocus
        Try
            ' Any failure to switch the keyboard is ignored, so focusing the box never raises an
            ' error.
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
