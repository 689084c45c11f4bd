Imports System.IO


Public Class ClsCommonFunctions
#Region "Control MsgBox Replace : ErrMsg,ErrPro"
    Sub ErrMsgShow(ByVal EMsg, ByVal ControlName)
        MessageBox.Show(EMsg)
        ControlName.Focus()
    End Sub

    Sub ErrProvshow(ByVal ErrPro As ErrorProvider, ByVal EMsg As String, ByVal ControlName As Control)
        ErrPro.SetError(ControlName, EMsg)
    End Sub

    Function GetBitmap(ByVal ImgPath As String, ByVal ImgName As String) As Bitmap
        Dim bmp As Bitmap = New Bitmap(ImgPath & "" & ImgName)
        Return bmp
    End Function


    Public Function ReadBitmap2ByteArray(ByVal fileName As String) As Byte()
        ' Create a new bitmap.
        Using bmp As New Bitmap(fileName)

        ' Create a stream.. and save the bitmap to it.
        Dim MS As New MemoryStream
        bmp.Save(MS, Imaging.ImageFormat.Bmp)

        ' Return the byte array from the memory stream.
        ReadBitmap2ByteArray = MS.ToArray
        End Using

    End Function

    ' A copy of the image in the file, which is closed again, so the file can be copied over or deleted.
    Public Shared Function ReadImage(ByVal fileName As String) As Image
        Using stream As New FileStream(fileName, FileMode.Open, FileAccess.Read)
            Using loaded As Image = Image.FromStream(stream)
                Return New Bitmap(loaded)
            End Using
        End Using
    End Function

#End Region

End Class
