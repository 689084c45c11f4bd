Imports System.Data.SqlClient

''' <summary>
''' The company's one CompanyInformation row, which ViewCompanyData hands to the header of every
''' report (names, address, phone, fax, e-mail, P.O. box, country, city and the logo CIImage).
''' </summary>
Public Class FrmSettingSetup
    ''' <summary>
    ''' Helper that fills the combos and supplies the messages.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses

    ''' <summary>
    ''' Countries are filled before LoadSetting because it selects the stored country by value; the
    ''' name column follows the language.
    ''' </summary>
    Private Sub FrmSettingSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Clsmain.FILLCOMBOBOX4("Country", If(currentLanguage = "ar-Sa", "CConNameArb", "CConNameEng"), "CountryID", CmbCountry)
        LoadSetting()
    End Sub

    ''' <summary>
    ''' Cities are filtered by the selected country; &amp; "" turns no selection into an empty
    ''' filter value.
    ''' </summary>
    Private Sub FillCities()
        Clsmain.FILLCOMBOBOX6("Cities", If(currentLanguage = "ar-Sa", "CityNameArb", "CityNameEng"), "CityID", "CountryID", CmbCountry.SelectedValue & "", CmbCity)
    End Sub

    Private Sub LoadSetting()
        Try
            ' Clearing the file name means a later save keeps the stored logo unless a new image
            ' is picked.
            OpenFileDialog1.FileName = ""
            Dim Tb As New DataTable
            Dim Ad As New SqlDataAdapter("SELECT * FROM CompanyInformation", Sqlconstring())
            Ad.Fill(Tb)
            ' Only the first row is read; with no row the boxes keep their contents. Any failure
            ' in this Try leaves them partly filled, without a message.
            If Tb.Rows.Count = 0 Then Exit Sub
            Dim R As DataRow = Tb.Rows(0)
            TxtNameArb.Text = R("CINameArb").ToString
            TxtNameEng.Text = R("CINameEng").ToString
            TxtAddressArb.Text = R("CIAddressArb").ToString
            TxtAddressEng.Text = R("CIAddressEng").ToString
            TxtPhone.Text = R("Phone").ToString
            TxtFax.Text = R("Fax").ToString
            TxtEmail.Text = R("Emails").ToString
            TxtPBox.Text = R("PBox").ToString
            ' -1 selects nothing when the column is NULL.
            CmbCountry.SelectedValue = If(IsDBNull(R("CountryID")), -1, R("CountryID"))
            ' Cities must be refilled for the new country before the city value can be selected.
            FillCities()
            CmbCity.SelectedValue = If(IsDBNull(R("CityID")), -1, R("CityID"))
            PicLogo.Image = If(IsDBNull(R("CIImage")), Nothing, New Bitmap(New IO.MemoryStream(CType(R("CIImage"), Byte()))))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Updates the one row (CompanyCode 1 is added if the script's row is missing).</summary>
    Private Sub UPDATERECORD()
        ' Each name falls back to the other. Example: English "Acme" and Arabic empty gives Arabic
        ' "Acme"; only when both are empty does the save stop.
        If TxtNameArb.Text.Trim = "" Then TxtNameArb.Text = TxtNameEng.Text
        If TxtNameEng.Text.Trim = "" Then TxtNameEng.Text = TxtNameArb.Text
        If TxtNameArb.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("CompanyName"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameArb.Focus()
            Exit Sub
        End If
        Using CON As New SqlConnection(Sqlconstring())
            CON.Open()
            Dim CMD As New SqlCommand("", CON)
            With CMD.Parameters
                .AddWithValue("@CINameArb", TxtNameArb.Text.Trim)
                .AddWithValue("@CINameEng", TxtNameEng.Text.Trim)
                .AddWithValue("@CIAddressArb", TxtAddressArb.Text.Trim)
                .AddWithValue("@CIAddressEng", TxtAddressEng.Text.Trim)
                .AddWithValue("@Phone", TxtPhone.Text.Trim)
                .AddWithValue("@Fax", TxtFax.Text.Trim)
                .AddWithValue("@Emails", TxtEmail.Text.Trim)
                .AddWithValue("@PBox", TxtPBox.Text.Trim)
                ' A combo with nothing selected writes NULL.
                .Add("@CountryID", SqlDbType.Int).Value = If(CmbCountry.SelectedValue, DBNull.Value)
                .Add("@CityID", SqlDbType.Int).Value = If(CmbCity.SelectedValue, DBNull.Value)
            End With
            ' There is no WHERE clause: the statement sets every row of the table, which holds the
            ' one company row.
            Dim Upd As String = "Update CompanyInformation set CINameArb=@CINameArb, CINameEng=@CINameEng, CIAddressArb=@CIAddressArb, CIAddressEng=@CIAddressEng, " &
                "Phone=@Phone, Fax=@Fax, Emails=@Emails, PBox=@PBox, CountryID=@CountryID, CityID=@CityID"
            ' The logo column is written only when an image was picked after the last load.
            If OpenFileDialog1.FileName <> "" Then
                CMD.Parameters.Add("@CIImage", SqlDbType.Image).Value = IO.File.ReadAllBytes(OpenFileDialog1.FileName)
                Upd &= ", CIImage=@CIImage"
            End If
            CMD.CommandText = Upd
            ' Zero rows changed means the table is empty: one batch inserts CompanyCode 1 and then
            ' runs the same update with the same parameters.
            If CMD.ExecuteNonQuery() = 0 Then
                CMD.CommandText = "Insert into CompanyInformation (CompanyCode) values (1); " & Upd
                CMD.ExecuteNonQuery()
            End If
        End Using
        ' Reloading shows the values as stored and clears the picked file name.
        LoadSetting()
        Beep()
    End Sub

    Private Sub BtnImage_Click(sender As Object, e As EventArgs) Handles BtnImage.Click
        OpenFileDialog1.Title = Clsmain.GetMsg("SelectImageN")
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            PicLogo.Image = Image.FromFile(OpenFileDialog1.FileName)
        Else
            ' A cancelled pick clears the name, so the save leaves the stored logo as it is.
            OpenFileDialog1.FileName = ""
        End If
    End Sub

    ''' <summary>
    ''' Only a country chosen by the user refills the cities; the stored city is not reselected
    ''' here.
    ''' </summary>
    Private Sub CmbCountry_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbCountry.SelectionChangeCommitted
        FillCities()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        UPDATERECORD()
    End Sub

    Private Sub BtnUndo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        LoadSetting()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Unlike the buttons, F5 and F6 act at any time and are still passed on to the base; only
        ' Escape is consumed.
        If keyData = Keys.F5 Then
            UPDATERECORD()
        ElseIf keyData = Keys.F6 Then
            LoadSetting()
        ElseIf keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
