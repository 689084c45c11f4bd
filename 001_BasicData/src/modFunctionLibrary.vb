Module modFunctionLibrary

    ''' <summary>
    ''' Returns the title, a space and the version, e.g. version 2.5.x.x of "Payroll" gives "Payroll
    ''' Version 2.05".
    ''' </summary>
    Public Function _ProductName() As String
        Dim tAppTitle As String = ""
        Dim tAppVersion As String = ""
        Dim VersionAndRevision As String = ""

        ' An empty Title falls back to the assembly name without its extension.
        If My.Application.Info.Title <> "" Then
            tAppTitle = My.Application.Info.Title
        Else
            tAppTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        With My.Application.Info.Version
            ' The "00" format pads the minor number to two digits (5 becomes "05", 12 stays "12");
            ' build and revision are left out.
            tAppVersion = String.Format("Version {0}.{1:00}", .Major, .Minor)
        End With

        VersionAndRevision = tAppTitle
        VersionAndRevision &= Space(1)
        VersionAndRevision &= tAppVersion

        Return VersionAndRevision

    End Function

    ''' <summary>
    ''' This builds a menu caption: "&amp;" makes A the access key.
    ''' </summary>
    Public Function _AboutMyApp() As String
        Dim VersionAndRevision As String = "&About "
        Dim tAppTitle As String = ""
        Dim tAppVersion As String = ""

        If My.Application.Info.Title <> "" Then
            tAppTitle = My.Application.Info.Title
        Else
            tAppTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Format the version information using the text set into the AssemblyVersion 
        ' attribute in the AssemblyInfo file under the 'My Project' tree in the
        ' Solution Explorer.
        With My.Application.Info.Version
            tAppVersion = String.Format("Version {0}.{1:00}", .Major, .Minor)
        End With

        VersionAndRevision &= tAppTitle
        VersionAndRevision &= Space(1)
        VersionAndRevision &= tAppVersion
        ' Chr(133) is the ellipsis character in the Windows-1252 code page.
        VersionAndRevision &= Chr(133)

        Return VersionAndRevision
    End Function

    Public Sub noHelp()
        Dim strMsg As String

        strMsg = "There is no Help Topic associated with this functionality."
        MsgBox(strMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
    End Sub

    Public Sub notDone()
        Dim strMsg As String

        strMsg = "This functionalityhas not been implemented as yet."
        MsgBox(strMsg, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
    End Sub

    Public Sub what2Do(ByVal Message As String)
        Dim strMsg As String

        strMsg = "ToDo: Place '" & Message & "' code here."
        MsgBox(strMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
    End Sub

End Module
