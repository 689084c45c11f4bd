''' <summary>
''' The program's name, version, copyright, company and description from the attributes of this
''' assembly (My/AssemblyInfo.vb), read as My.Application.Info reads them in the running program.
''' </summary>
Public Class FrmAboutBox

    Private Sub FrmAboutBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With New ApplicationServices.AssemblyInfo(GetType(FrmAboutBox).Assembly)
            Me.Text = Me.Text & " " & .Title
            LabelProductName.Text = .ProductName
            LabelVersion.Text = .Version.ToString
            LabelCopyright.Text = .Copyright
            LabelCompanyName.Text = .CompanyName
            TextBoxDescription.Text = .Description
        End With
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
