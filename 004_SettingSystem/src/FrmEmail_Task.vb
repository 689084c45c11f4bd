Imports Classes
Imports System.Data.SqlClient

''' <summary>
''' The sender's e-mail account in the one EmailSettings row, which FrmFormsOthers uses to mail
''' letters: display name, address (also the SMTP login; the host follows from it) and the password,
''' stored encrypted as FrmFormsOthers decrypts it.
''' </summary>
Public Class FrmEmail_Task
    Dim Clsmain As New ClsClasses

    ''' <summary>
    ''' Reading the stored row on opening fills the three boxes, so the screen starts with the saved
    ''' account rather than blanks.
    ''' </summary>
    Private Sub FrmEmail_Task_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSetting()
    End Sub

    Private Sub LoadSetting()
        Try
            Dim Tb As New DataTable
            Dim Ad As New SqlDataAdapter("SELECT * FROM EmailSettings", SqlConstring)
            Ad.Fill(Tb)
            ' With no row yet the boxes stay empty, and the first save inserts the row.
            If Tb.Rows.Count = 0 Then Exit Sub
            TxtSenderName.Text = Tb.Rows(0)("SenderName").ToString
            TxtUserName.Text = Tb.Rows(0)("UserName").ToString
            ' An empty stored password is shown as empty without being decrypted; any other value
            ' goes through ClsEncr_Descr.Decrypt, the counterpart of the Encrypt call used when
            ' saving.
            TxtPassword.Text = If(Tb.Rows(0)("Password").ToString = "", "", ClsEncr_Descr.Decrypt(Tb.Rows(0)("Password").ToString))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UPDATERECORD()
        If TxtSenderName.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtSenderName.Focus()
            Exit Sub
        End If
        If Not TxtUserName.Text.Trim Like "?*@?*.?*" Then
            MessageBox.Show(Clsmain.GetMsg("OnlyEimal"), Clsmain.GetMsg("HeaderRepN"))
            TxtUserName.Focus()
            Exit Sub
        End If
        Using CON As New SqlConnection(SqlConstring)
            CON.Open()
            ' The update has no WHERE clause, so it rewrites whatever rows exist; only when it
            ' touches none is the single row inserted with ID 1.
            Dim CMD As New SqlCommand("Update EmailSettings set SenderName=@SenderName, UserName=@UserName, Password=@Password", CON)
            CMD.Parameters.AddWithValue("@SenderName", TxtSenderName.Text.Trim)
            CMD.Parameters.AddWithValue("@UserName", TxtUserName.Text.Trim)
            CMD.Parameters.AddWithValue("@Password", ClsEncr_Descr.Encrypt(TxtPassword.Text))
            If CMD.ExecuteNonQuery() = 0 Then
                CMD.CommandText = "Insert into EmailSettings (ID, SenderName, UserName, Password) values (1, @SenderName, @UserName, @Password)"
                CMD.ExecuteNonQuery()
            End If
        End Using
        ' Reloading shows the values as they were stored.
        LoadSetting()
        Beep()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        UPDATERECORD()
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        LoadSetting()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F5 saves and F6 restores the stored values, and both keys still go on to the base
        ' handler; Escape closes the form and is reported as handled.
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
