Imports System.Data.SqlClient
Public Class FrmChangePasswordEmp
    Dim Clsmain As New Classes.ClsClasses
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()

    End Sub


    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()

    End Sub
    ''' <summary>
    ''' Enter is turned into Tab so focus moves to the next field. F5 saves only while BtnSave is
    ''' enabled, then still falls through to the base handler. Escape closes the form and returns
    ''' True so the key goes no further.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
            End If

        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            Else
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Nothing is written unless Validations passes, so a mismatch leaves the database untouched
    ''' and the form open.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() Then
            UPDATERECORD()
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Fails only when the two password boxes differ; two empty boxes count as matching. On failure
    ''' it shows the message and moves focus to the confirm box.
    ''' </summary>
    Function Validations() As Boolean
        Dim isValid As Boolean = True
        If TxtConfirmPassword.Text <> TxtPassword.Text Then
            MessageBox.Show(Clsmain.GetMsg("ConfirnPasswordN"), Clsmain.GetMsg("HeaderRepN"))
            TxtConfirmPassword.Focus()
            isValid = False
        Else
        End If

        Return isValid
    End Function
    Sub UPDATERECORD()
        Dim Connection As New SqlConnection
        Connection.ConnectionString = SqlConstring
        Connection.Open()
        Dim command As New SqlCommand
        command.Connection = Connection
        command.CommandType = CommandType.Text
        Dim RowAffected As Integer
        Try
            command.CommandText = "Update EmployeesDetails set Passwords=@Passwords where EmployeeCode=@EmployeeCode"
            ' The parameters are added with EmployeeCode first, so index 0 is EmployeeCode and
            ' index 1 is Passwords, whatever their order in the SQL text.
            command.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            command.Parameters.Add("@Passwords", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
            ' CInt throws on a non-numeric EmployeeCodeR, and the Catch below shows that error.
            command.Parameters(0).Value = CInt(EmployeeCodeR)
            command.Parameters(1).Value = TxtPassword.Text
            RowAffected = command.ExecuteNonQuery()
            ' The form closes only when at least one row matched. If no employee has that code, it
            ' stays open with no message.
            If RowAffected > 0 Then
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' These calls sit after the Try block, so they also run when an error was caught.
        command.Dispose()
        Connection.Close()

    End Sub
    Private Sub FrmChangePasswordEmp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Picks the Arabic or English name column by culture string. Any other value leaves
        ' TxtUserArb unchanged.
        If currentLanguage = "ar-Sa" Then
            TxtUserArb.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameA", "EmployeeCode", EmployeeCodeR)
        ElseIf currentLanguage = "en-Us" Then
            TxtUserArb.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameE", "EmployeeCode", EmployeeCodeR)

        End If
    End Sub

    Private Sub FrmChangePasswordEmp_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Shown fires after Load, so the lookup is done before focus goes to the password box.
        TxtPassword.Focus()
    End Sub
End Class
