''' <summary>
''' The employee's photo. A camera is a device this program cannot reach, so the photo is taken
''' from an image file; OK hands the file to FrmEmployee through FileNameImage, Exit hands none.
''' </summary>
Public Class FrmTakeImage
    Private Sub FrmTakeImage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FileNameImage = ""
        OpenFileDialog1.FileName = ""
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        OpenFileDialog1.Filter = "Images|*.jpg;*.jpeg;*.png;*.bmp;*.gif|All files|*.*"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Read through a copy so the file is not kept locked while it is shown.
            Using Img As Image = Image.FromFile(OpenFileDialog1.FileName)
                PictureBox1.Image = New Bitmap(Img)
            End Using
        End If
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        FileNameImage = OpenFileDialog1.FileName
        Me.Close()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        FileNameImage = ""
        Me.Close()
    End Sub
End Class
