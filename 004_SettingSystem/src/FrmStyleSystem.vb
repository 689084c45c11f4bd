Imports Classes
Imports System.Data.SqlClient

''' <summary>
''' The main window's background: the one LogoHR row, which MainMDI shows at login and on a language
''' switch; with no row (Default) it shows BG_In_HR.jpg beside the program or its own image.
''' </summary>
Public Class FrmStyleSystem
    Dim Clsmain As New ClsClasses

    Private Sub FrmStyleSystem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadSetting()
    End Sub

    Private Sub LoadSetting()
        OpenFileDialog1.FileName = ""
        Dim Img = Clsmain.GetEnter2("LogoHR", "ImageHo")
        PicBackground.Image = If(TypeOf Img Is Byte(), New Bitmap(New IO.MemoryStream(CType(Img, Byte()))), Nothing)
    End Sub

    Private Sub BtnImage_Click(sender As Object, e As EventArgs) Handles BtnImage.Click
        OpenFileDialog1.Title = Clsmain.GetMsg("SelectImageN")
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            PicBackground.Image = Image.FromFile(OpenFileDialog1.FileName)
        Else
            OpenFileDialog1.FileName = ""
        End If
    End Sub

    ''' <summary>Runs Sql (with @ImageHo when an image was chosen) and shows the stored background again.</summary>
    Private Sub SaveImage(ByVal Sql As String)
        Using CON As New SqlConnection(SqlConstring)
            CON.Open()
            Dim CMD As New SqlCommand(Sql, CON)
            If OpenFileDialog1.FileName <> "" Then CMD.Parameters.Add("@ImageHo", SqlDbType.Image).Value = IO.File.ReadAllBytes(OpenFileDialog1.FileName)
            CMD.ExecuteNonQuery()
        End Using
        LoadSetting()
        Beep()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If OpenFileDialog1.FileName = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectImageN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        SaveImage("Delete from LogoHR; Insert into LogoHR (ImageHo) values (@ImageHo)")
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        OpenFileDialog1.FileName = ""
        SaveImage("Delete from LogoHR")
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
