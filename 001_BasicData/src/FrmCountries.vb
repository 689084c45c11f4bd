Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' Lookup table of countries (nationalities), kept the way FrmTypeContract keeps contract types.
''' </summary>
Public Class FrmCountries
    ''' <summary>
    ''' Supplies the list filling, the next number, the message texts and the duplicate-name count
    ''' that the methods below use.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' False while adding a new entry and True while editing.
    ''' </summary>
    Dim X As Boolean = True

    ''' <summary>
    ''' The search box starts on index 0, which searches by number. The entry the filled list has
    ''' selected is then shown, and browse mode comes last.
    ''' </summary>
    Private Sub FrmCountries_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbSearch.SelectedIndex = 0
        FillCom()
        LisBSearch_SelectedIndexChanged(sender, e)
        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' The list shows Arabic names when currentLanguage is "ar-Sa" and English names otherwise. Its
    ''' values are CountryID, which ShowData and SAVERECORD read back through SelectedValue.
    ''' </summary>
    Sub FillCom()
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("Country", "CConNameArb", "CountryID", LisBSearch)
        Else
            Clsmain.FILLCOMBOBOX4("Country", "CConNameEng", "CountryID", LisBSearch)
        End If
    End Sub
    ''' <summary>
    ''' Only text boxes placed directly on Panel1 are emptied. Nested containers and other control
    ''' types keep their contents.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each b As Control In Panel1.Controls
            If TypeOf b Is TextBox Then b.Text = ""
        Next
    End Sub
    ''' <summary>
    ''' One flag switches two complementary sets of controls. While editing, only Save, Undo and the
    ''' two name boxes work, and the list and search are locked so the shown entry cannot change in
    ''' the middle of an edit.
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
    End Sub
    ''' <summary>
    ''' The number box stays read-only, so a number only ever comes from MaxRecord2 or from the
    ''' list.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        SetEditing(False)
        TxtTypeNo.ReadOnly = True
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' Clearing runs before the next number is written, so the new number is not wiped. X False
    ''' makes SAVERECORD insert instead of update.
    ''' </summary>
    Public Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        SetEditing(True)
        TxtTypeNo.Text = Clsmain.MaxRecord2("Country", "CountryID")
        TxtNameArb.Focus()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' An empty number box means nothing is shown (for example after a delete cleared the fields),
    ''' so editing is refused.
    ''' </summary>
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
    ''' Typed names are thrown away: the entry still selected in the list is read again from the
    ''' table.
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
    ''' A blank name is filled from the other one first. For example, an empty Arabic name with the
    ''' English name "Spain" becomes "Spain", so the Arabic name is empty only when both are. The
    ''' duplicate check counts rows with the same Arabic name, passing the current number, and any
    ''' result other than "0" blocks the save.
    ''' </summary>
    Function Validations() As Boolean
        If TxtNameArb.Text.Trim = "" Then TxtNameArb.Text = TxtNameEng.Text
        If TxtNameEng.Text.Trim = "" Then TxtNameEng.Text = TxtNameArb.Text
        If TxtNameArb.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Return False
        End If
        If Clsmain.GetCountNot5("Country", "CConNameArb", TxtNameArb.Text, "CountryID", TxtTypeNo.Text) <> "0" Then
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
                cm.CommandText = "UPDATE dbo.Country SET CConNameArb=@CConNameArb, CConNameEng=@CConNameEng where CountryID=@CountryID"
            Else
                cm.CommandText = "Insert into dbo.Country (CountryID,CConNameArb,CConNameEng) values (@CountryID,@CConNameArb,@CConNameEng)"
            End If
            ' Val turns the number text into a number, so an empty box gives 0.
            cm.Parameters.Add("@CountryID", SqlDbType.Int).Value = Val(TxtTypeNo.Text)
            cm.Parameters.Add("@CConNameArb", SqlDbType.NVarChar, 30).Value = TxtNameArb.Text
            cm.Parameters.Add("@CConNameEng", SqlDbType.NVarChar, 30).Value = TxtNameEng.Text
            ' After a successful write the form goes back to browse mode and refills the list. The
            ' saved number is then selected again, so the list and the fields show the saved
            ' entry.
            If cm.ExecuteNonQuery() > 0 Then
                BTNENABLEDTRUE()
                FillCom()
                LisBSearch.SelectedValue = CInt(Val(TxtTypeNo.Text))
                Beep()
            End If
        Catch ex As Exception
        End Try
        ' These run outside the Try, so the command and the connection are released after a
        ' success and after a caught error alike. A caught error shows nothing and leaves the form
        ' in edit mode.
        cm.Dispose()
        cn.Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' Deleting needs a shown number and a Yes in a dialog whose default button is No. After a
    ''' delete the fields are cleared and the list is refilled; a failure shows NotDeleteN instead.
    ''' </summary>
    Sub DELETEDRECORD()
        If TxtTypeNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        If MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign) <> DialogResult.Yes Then Exit Sub
        Dim cn As New SqlConnection(SqlConstring)
        cn.Open()
        Dim cm As New SqlCommand("Delete from dbo.Country where CountryID=@CountryID", cn)
        Try
            cm.Parameters.AddWithValue("@CountryID", Val(TxtTypeNo.Text))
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
    ''' Each shortcut works only while its button is enabled, so the keys follow the same mode rules
    ''' as the buttons. F5 and F6 go through PerformClick and therefore run the same click handlers.
    ''' Escape closes the form and returns True; every other key goes on to the base.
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
    ''' Nothing &amp; "" gives "", and Val of that is 0, so with no selection the query asks for
    ''' number 0. When no row matches, the fields keep their values, and any error is swallowed.
    ''' </summary>
    Sub ShowData(ByVal ValueID As Object)
        Try
            Dim cn As New SqlConnection(SqlConstring)
            cn.Open()
            Dim cm As New SqlCommand("select * from Country where CountryID=@CountryID", cn)
            cm.Parameters.AddWithValue("@CountryID", Val(ValueID & ""))
            Dim dr As SqlDataReader = cm.ExecuteReader
            If dr.Read Then
                TxtTypeNo.Text = dr.Item("CountryID").ToString
                TxtNameArb.Text = dr.Item("CConNameArb").ToString
                TxtNameEng.Text = dr.Item("CConNameEng").ToString
            End If
            dr.Close()
            cn.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Search index 0 searches on CountryID; any other index searches on the name column of the
    ''' current language. The matches fill LisBSearch.
    ''' </summary>
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        Dim NameField As String = If(currentLanguage = "ar-Sa", "CConNameArb", "CConNameEng")
        Clsmain.SearchTabNo6("Country", NameField, "CountryID", If(CmbSearch.SelectedIndex = 0, "CountryID", NameField), TxtSearch.Text, LisBSearch)
    End Sub
    ''' <summary>
    ''' The keyboard switches to Arabic on focus; a failure to switch is ignored.
    ''' </summary>
    Private Sub TxtNameArb_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNameArb.GotFocus
        Try
            SetKeyboardLanguage("ar-SA")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The keyboard switches to English on focus; a failure to switch is ignored.
    ''' </summary>
    Private Sub TxtNameEng_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNameEng.GotFocus
        Try
            SetKeyboardLanguage("en")
        Catch ex As Exception
        End Try
    End Sub
End Class
