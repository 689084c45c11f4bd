' Stand-in for Windows Image Acquisition (the WIA COM library, Interop.WIA), which drives a scanner on Windows only.
' A scanner is a device and is not rebuilt: CommonDialog.ShowAcquireImage lets the user pick an image file instead
' (an open-file dialog), and ImageFile.SaveFile writes that file's bytes where the program asks.
Imports System.IO

Public Enum WiaDeviceType
    ScannerDeviceType = 1
End Enum

Public Enum WiaImageIntent
    ColorIntent = 1
End Enum

Public Enum WiaImageBias
    MinimizeSize = 65536
End Enum

' The image format identifiers that ShowAcquireImage takes.
Public NotInheritable Class FormatID
    Public Const wiaFormatJPEG As String = "{B96B3CAE-0728-11D3-9D7B-0000F81EF32E}"
End Class

Public Class CommonDialog

    ' Returns the picked image, or Nothing when the user cancels (an error instead when cancelError is True).
    ' The device, intent, bias, format and UI arguments have no meaning for a picked file.
    Public Function ShowAcquireImage(ByVal deviceType As WiaDeviceType, ByVal intent As WiaImageIntent, ByVal bias As WiaImageBias,
                                     ByVal formatID As String, ByVal alwaysSelectDevice As Boolean, ByVal useCommonUI As Boolean,
                                     ByVal cancelError As Boolean) As ImageFile
        Using dialog As New OpenFileDialog()
            dialog.Title = "Acquire image"
            dialog.Filter = "Images|*.jpg;*.jpeg;*.png;*.bmp;*.gif;*.tif;*.tiff|All files|*.*"
            If dialog.ShowDialog() = DialogResult.OK Then Return New ImageFile(dialog.FileName)
        End Using
        If cancelError Then Throw New OperationCanceledException("The user cancelled the acquisition.")
        Return Nothing
    End Function

End Class

Public Class ImageFile

    Private ReadOnly _source As String = ""

    Public Sub New()
    End Sub

    Friend Sub New(ByVal source As String)
        _source = source
    End Sub

    ' The image's file type, without the dot (e.g. "jpg").
    Public ReadOnly Property FileExtension As String
        Get
            Return Path.GetExtension(_source).TrimStart("."c).ToLowerInvariant()
        End Get
    End Property

    ' Writes the image to the file; an existing file is an error, as with WIA.
    Public Sub SaveFile(ByVal fileName As String)
        File.Copy(_source, fileName, False)
    End Sub

End Class
