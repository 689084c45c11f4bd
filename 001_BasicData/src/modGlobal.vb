''' <summary>
''' Holds shared path values: the "\temp" folder under the application directory, rebuilt on each
''' read, and the prefix used for scanned image file names.
''' </summary>
Module modGlobal

    Public ReadOnly Property _DefaultPathname() As String
        Get
            Dim tstrMainAppDirectory As String = My.Application.Info.DirectoryPath
            Const tstrSubDirectory As String = "\temp"

            _DefaultPathname = tstrMainAppDirectory & tstrSubDirectory

        End Get
    End Property

    Public Const _ScannedImageFilename As String = "\Scanned-"

End Module
