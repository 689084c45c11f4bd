Imports System.Data.SqlClient

''' <summary>
''' The logged-in user's password in UsersData, kept as plain text because the login compares the
''' typed text with it as it is.
''' </summary>
Public Class FrmChangePassword
    Dim Clsmain As New Classes.ClsClasses

    Private Sub FrmChangePassword_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Shows the UserName of the UsersData row whose UserID is the logged-in user.
        TxtUserArb.Text = Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserLoginID)
    End Sub

    ''' <summary>
    ''' Focus is set in Shown, not Load, because a control can only take focus once the form is
    ''' visible.
    ''' </summary>
    Private Sub FrmChangePassword_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        TxtOldPassword.Focus()
    End Sub

    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() Then UPDATERECORD()
    End Sub

    Function Validations() As Boolean
        ' A count of 0 for this user with the typed old password means the old password is wrong.
        If Clsmain.GetCount5("UsersData", "UserID", UserLoginID, "Password", TxtOldPassword.Text) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("PassEnterKeyN"), Clsmain.GetMsg("HeaderRepN"))
            TxtOldPassword.Focus()
            Return False
        End If
        ' The two new entries must match exactly, case included. Two empty entries pass and store
        ' an empty password.
        If TxtConfirmPassword.Text <> TxtPassword.Text Then
            MessageBox.Show(Clsmain.GetMsg("ConfirnPasswordN"), Clsmain.GetMsg("HeaderRepN"))
            TxtConfirmPassword.Focus()
            Return False
        End If
        Return True
    End Function

    Sub UPDATERECORD()
        Using Connection As New SqlConnection(SqlConstring)
            Connection.Open()
            Dim command As New SqlCommand("Update UsersData set Password=@Password where UserID=@UserID", Connection)
            ' CInt throws if UserLoginID is not numeric.
            command.Parameters.Add("@UserID", SqlDbType.Int).Value = CInt(UserLoginID)
            command.Parameters.Add("@Password", SqlDbType.NVarChar, 250).Value = TxtPassword.Text
            ' The form closes only when a row was updated; otherwise it stays open with no
            ' message.
            If command.ExecuteNonQuery() > 0 Then Me.Close()
        End Using
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter moves to the next field by sending Tab, and the key is still passed on to the base
        ' handler.
        If keyData = Keys.Enter Then SendKeys.Send("{TAB}")
        If keyData = Keys.F5 Then BTNSAVEANDUPDATERECORD()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
