' Stand-in for Scripting.FileSystemObject of the Microsoft Scripting Runtime (scrrun.dll, a Windows COM library):
' only CopyFile. The ProgId lets CreateObject("Scripting.FileSystemObject") find it where there is no COM (Mono).
Imports System.IO
Imports System.Runtime.InteropServices

<ComVisible(True), ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject

    ' Copies the file. A destination ending in a path separator is a folder that gets the file under its own name;
    ' otherwise it is the new file's name. An existing file is replaced only when overWriteFiles is True.
    Public Sub CopyFile(ByVal source As String, ByVal destination As String, Optional ByVal overWriteFiles As Boolean = True)
        If destination.EndsWith("\") OrElse destination.EndsWith("/") Then
            destination &= source.Substring(source.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
        End If
        File.Copy(source, destination, overWriteFiles)
    End Sub

End Class
