''' <summary>
''' Holds helpers for error text and temporary files. _WiaErrCode returns the part of a message that
''' starts two characters after its first colon, so "Error: busy" gives "busy". A message with no
''' colon gives an empty string. _DeleteTemporaryImages lists each file in the default temp folder
''' to debug output when that folder exists, and it prints any exception message there too.
''' </summary>
Module modWIA

    ' ensure a consistent return error message to callers
    Public Function _WiaErrCode(Optional ByVal exMessage As String = "") As String
        Dim strMessage As String = ""

        Dim tstrMessage As String = ""
        ' Error code message interpretation: after COM exception error message desc, 

        Dim tintErrCodePosn As Integer = InStr(exMessage, ":")

        If tintErrCodePosn Then
            tstrMessage = Mid(exMessage, tintErrCodePosn + 2)
            strMessage = tstrMessage
        End If

        Return strMessage

    End Function
    Public Sub _DeleteTemporaryImages()
        Dim tstrImagesDirectory As String = _DefaultPathname

        If Not My.Computer.FileSystem.DirectoryExists(tstrImagesDirectory) Then
            Exit Sub
        End If

        Try
            For Each tstrTempImageFile As String In My.Computer.FileSystem.GetFiles(tstrImagesDirectory)
                Debug.Print(tstrTempImageFile)

            Next

        Catch ex As Exception
            Debug.Print("Error: " & ex.Message)
        End Try

    End Sub

End Module
