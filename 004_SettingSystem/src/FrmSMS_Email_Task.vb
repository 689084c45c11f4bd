Imports Classes
Imports System.Data.SqlClient

''' <summary>
''' The SMS provider account in the one SMSSettings row, as ClsClasses.SendMobile reads it: provider
''' (TypeID 0 Mobily, 1 Resalty), sender name (nothing is sent while it is empty), user name and
''' password (used as stored).
''' </summary>
Public Class FrmSMS_Email_Task
    Dim Clsmain As New ClsClasses

    Private Sub FrmSMS_Email_Task_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSetting()
    End Sub

    Private Sub LoadSetting()
        Try
            Dim Tb As New DataTable
            Dim Ad As New SqlDataAdapter("SELECT * FROM SMSSettings", SqlConstring)
            Ad.Fill(Tb)
            If Tb.Rows.Count = 0 Then Exit Sub
            ' Only TypeID 1 selects the second provider, and any other number selects the first. A
            ' null TypeID makes CInt throw into the Catch, leaving the text boxes unfilled.
            CmbTypeID.SelectedIndex = If(CInt(Tb.Rows(0)("TypeID")) = 1, 1, 0)
            TxtSenderName.Text = Tb.Rows(0)("SenderName").ToString
            TxtUserName.Text = Tb.Rows(0)("UserName").ToString
            TxtPassword.Text = Tb.Rows(0)("Password").ToString
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UPDATERECORD()
        ' The sender name and user name must be non-blank; the password may be empty.
        If TxtSenderName.Text.Trim = "" Or TxtUserName.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtSenderName.Focus()
            Exit Sub
        End If
        ' There is no Try here, so a database error reaches the button or key handler.
        Using CON As New SqlConnection(SqlConstring)
            CON.Open()
            Dim CMD As New SqlCommand("Update SMSSettings set TypeID=@TypeID, SenderName=@SenderName, UserName=@UserName, Password=@Password", CON)
            CMD.Parameters.AddWithValue("@TypeID", CmbTypeID.SelectedIndex)
            CMD.Parameters.AddWithValue("@SenderName", TxtSenderName.Text.Trim)
            CMD.Parameters.AddWithValue("@UserName", TxtUserName.Text.Trim)
            ' The password is stored as typed, without trimming, unlike the two names.
            CMD.Parameters.AddWithValue("@Password", TxtPassword.Text)
            ' The update has no WHERE, so zero affected rows means the table is empty. The first
            ' row is then inserted with ID 1, reusing the parameters already on the command.
            If CMD.ExecuteNonQuery() = 0 Then
                CMD.CommandText = "Insert into SMSSettings (ID, TypeID, SenderName, UserName, Password) values (1, @TypeID, @SenderName, @UserName, @Password)"
                CMD.ExecuteNonQuery()
            End If
        End Using
        ' The reload shows what was stored, and the beep confirms the save.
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
        ' F5 saves and F6 reloads like the buttons; Escape closes the form and returns True so the
        ' key goes no further.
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
