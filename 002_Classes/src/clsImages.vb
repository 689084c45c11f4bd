Imports Classes.ClsComm


Public Class ClsImages

    ''' <summary>
    ''' Public, mutable field holding an image file name, not the image.
    ''' </summary>
    Public Groups As String = "Actions-format-indent-less-icon.png"

End Class
