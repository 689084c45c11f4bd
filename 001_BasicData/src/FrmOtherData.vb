Imports System.Data.SqlClient
''' <summary>
''' Social insurance and the other numbers of the chosen employee that only the views and prints
''' read: social-insurance number, medical insurance, national ID and driving licence with their
''' expiries, kept in the employee's own EmployeesDetails row.
''' </summary>
Public Class FrmOtherData
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Only controls placed directly on the form are switched. The buttons and employee pickers
    ''' take the opposite state, so an employee cannot be changed while editing.
    ''' </summary>
    Sub EnableTextBox(ByVal Value As Boolean)
        For Each ctl1 As Control In Me.Controls
            If TypeOf ctl1 Is TextBox Or TypeOf ctl1 Is Classes.NullableDateTimePicker Then ctl1.Enabled = Value
        Next
        BtnSave.Enabled = Value
        BtnUndo.Enabled = Value
        BtnEdit.Enabled = Not Value
        BtnExit.Enabled = Not Value
        BtnBrowse.Enabled = Not Value
        CmbEmpNo.Enabled = Not Value
        CmbEmpName.Enabled = Not Value
    End Sub
    Function Validations() As Boolean
        ' Starts as True, and each failed check sets False and leaves. The employee checks test
        ' only the shown text, so a typed code that is not in the list passes.
        Validations = True
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN")) : CmbEmpNo.Focus() : Validations = False : Exit Function
        End If
        If CmbEmpName.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN")) : CmbEmpName.Focus() : Validations = False : Exit Function
        End If
        If TxtSocialInsurance.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("IDno"), Clsmain.GetMsg("HeaderRepN")) : TxtSocialInsurance.Focus() : Validations = False : Exit Function
        End If
    End Function
    ''' <summary>An expiry left blank is saved as an empty text, as the other date columns hold it.</summary>
    Private Function DateText(ByVal Picker As Classes.NullableDateTimePicker) As String
        ' Any text IsDate rejects, a blank picker included, is saved as an empty text.
        Return If(IsDate(Picker.Text), Picker.Text, "")
    End Function
    Sub SAVERECORD()
        If Validations() = False Then Exit Sub
        Try
            ' Writes only these seven columns of the row whose EmployeeCode matches. Every value
            ' is sent as NVarChar of size 50.
            Using Con As New SqlConnection(SqlConstring), Com As New SqlCommand("UPDATE dbo.EmployeesDetails SET SocialInsurance=@SocialInsurance,MedicalInsurance=@MedicalInsurance,MedicalInsExpires=@MedicalInsExpires,NationalNo=@NationalNo,NationalExpires=@NationalExpires,DrivingLicNo=@DrivingLicNo,DrivingLicExpires=@DrivingLicExpires where EmployeeCode=@EmployeeCode", Con)
                Com.Parameters.Add("@SocialInsurance", SqlDbType.NVarChar, 50).Value = TxtSocialInsurance.Text
                Com.Parameters.Add("@MedicalInsurance", SqlDbType.NVarChar, 50).Value = TxtMedicalInsurance.Text
                Com.Parameters.Add("@MedicalInsExpires", SqlDbType.NVarChar, 50).Value = DateText(DtMedicalInsExpires)
                Com.Parameters.Add("@NationalNo", SqlDbType.NVarChar, 50).Value = TxtNationalNo.Text
                Com.Parameters.Add("@NationalExpires", SqlDbType.NVarChar, 50).Value = DateText(DtNationalExpires)
                Com.Parameters.Add("@DrivingLicNo", SqlDbType.NVarChar, 50).Value = TxtDrivingLicNo.Text
                Com.Parameters.Add("@DrivingLicExpires", SqlDbType.NVarChar, 50).Value = DateText(DtDrivingLicExpires)
                Com.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Value = CmbEmpNo.Text
                Con.Open()
                ' With no matching row nothing changes on screen and the form stays in edit mode.
                ' Exceptions are swallowed the same way.
                If Com.ExecuteNonQuery() > 0 Then
                    EnableTextBox(False)
                    ShowConData()
                    Beep()
                End If
            End Using
        Catch ex As Exception
        End Try
    End Sub
    Sub ShowConData()
        ' Clears first, so an employee without a row shows empty fields instead of the previous
        ' employee's values.
        For Each ctl1 As Control In Me.Controls
            If TypeOf ctl1 Is TextBox Or TypeOf ctl1 Is Classes.NullableDateTimePicker Then ctl1.Text = ""
        Next
        Try
            Using Con As New SqlConnection(SqlConstring), Com As New SqlCommand("Select SocialInsurance,MedicalInsurance,MedicalInsExpires,NationalNo,NationalExpires,DrivingLicNo,DrivingLicExpires from dbo.EmployeesDetails where EmployeeCode=@EmployeeCode", Con)
                Com.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                Con.Open()
                Dim dr As SqlDataReader = Com.ExecuteReader
                If dr.Read = True Then
                    TxtSocialInsurance.Text = dr("SocialInsurance").ToString
                    TxtMedicalInsurance.Text = dr("MedicalInsurance").ToString
                    ' The stored expiry text is given to the picker as it is.
                    DtMedicalInsExpires.Text = dr("MedicalInsExpires").ToString
                    TxtNationalNo.Text = dr("NationalNo").ToString
                    DtNationalExpires.Text = dr("NationalExpires").ToString
                    TxtDrivingLicNo.Text = dr("DrivingLicNo").ToString
                    DtDrivingLicExpires.Text = dr("DrivingLicExpires").ToString
                End If
                dr.Close()
            End Using
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        SAVERECORD()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    Sub BTNUPDATERECORD()
        ' Only an empty code is refused before edit mode opens.
        If CmbEmpNo.Text = "" Then MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN")) : Exit Sub
        EnableTextBox(True)
    End Sub
    Sub BTNUNDORECORD()
        EnableTextBox(False)
        ShowConData()
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If (keyData = Keys.F3) Then
            ' With the button disabled, F3, F5, F6 and Escape leave through Exit Function, which
            ' returns False, and the key is not passed to the base.
            If BtnEdit.Enabled = True Then BTNUPDATERECORD() Else Exit Function
        End If
        If (keyData = Keys.F5) Then
            If BtnSave.Enabled = True Then SAVERECORD() Else Exit Function
        End If
        If (keyData = Keys.F6) Then
            If BtnUndo.Enabled = True Then BTNUNDORECORD() Else Exit Function
        End If
        If (keyData = Keys.Escape) Then
            If BtnExit.Enabled = True Then Close() : Return True Else Exit Function
        End If
        ' F10 and F12 both browse, only while the code picker is enabled, and then go on to the
        ' base.
        If (keyData = Keys.F10 Or keyData = Keys.F12) Then
            If CmbEmpNo.Enabled = True Then BTNBROWSEEMPLOYEE()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub FrmOtherData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
        Else : Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
        End If
        CmbEmpNo.Text = EmployeeCodeR
        ' Called directly so the name and fields load even when the text does not change the
        ' selection. EnableTextBox(False) then sets browse mode.
        CmbEmpNo_SelectedIndexChanged(sender, e)
        EnableTextBox(False)
        ' In an archived year Edit is off, and F3 is blocked with it.
        If FYear = True Then BtnEdit.Enabled = False
    End Sub
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            If currentLanguage = "ar-Sa" Then
                ' The name is read from the column that matches the UI language, then the other
                ' data are loaded for the code.
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
            End If
            ShowConData()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If currentLanguage = "ar-Sa" Then
                ' The code is looked up by the chosen name in the same language column, and the
                ' data are loaded for it.
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
            Else
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)
            End If
            ShowConData()
        Catch ex As Exception
        End Try
    End Sub
    Sub BTNBROWSEEMPLOYEE()
        EmpS = "1"
        Dim Frm As New FrmSearchEmployees
        Frm.ShowDialog()
        ' Setting the text selects the returned employee when that code is in the list.
        CmbEmpNo.Text = EmployeeCodeR
    End Sub
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub
End Class
