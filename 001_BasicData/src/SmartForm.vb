''' <summary>
''' Saves and restores a form's window state and bounds with the Visual Basic registry settings,
''' keyed by product name and form name. Assigning Form runs GetSettings and then Resize, and Resize
''' only calls SaveSettings, so the values just restored are written straight back. GetSettings
''' reads the stored WindowState first, then forces Normal and reads Height, Left, Top and Width,
''' using the form's current values as defaults. It applies those bounds and then sets the stored
''' state. Bounds are saved only while the form is Normal. A form with an empty Name raises
''' ErrorMessage and nothing is read or written.
''' </summary>
Public Class SmartForm
    Private mvarAppName As String
    Private mvarForm As Form
    Public Event ErrorMessage(Message As String)

    Sub New()
        mvarAppName = ""
    End Sub

    Property Form() As Form
        Get
            Return mvarForm
        End Get
        Set(ByVal value As Form)
            mvarForm = value
            Call GetSettings()
            Call Resize()
        End Set
    End Property

    Private Sub SaveSettings()
        mvarAppName = Application.ProductName
        With mvarForm
            If .Name = "" Then
                RaiseEvent ErrorMessage("You must set the object first.")
            Else
                SaveSetting(mvarAppName, .Name, "WindowState", CStr(.WindowState))
                If .WindowState = FormWindowState.Normal Then
                    SaveSetting(mvarAppName, .Name, "Height", CStr(.Height))
                    SaveSetting(mvarAppName, .Name, "Left", CStr(.Left))
                    SaveSetting(mvarAppName, .Name, "Top", CStr(.Top))
                    SaveSetting(mvarAppName, .Name, "Width", CStr(.Width))
                End If
            End If
        End With
    End Sub

    Private Sub GetSettings()
        Dim lngHeight As Integer
        Dim lngLeft As Integer
        Dim lngTop As Integer
        Dim lngWidth As Integer

        Dim varWinSt As Object

        My.Application.DoEvents()
        mvarAppName = Application.ProductName

        With mvarForm
            If .Name = "" Then
                RaiseEvent ErrorMessage("You must set the object first.")
            Else
                varWinSt = GetSetting(mvarAppName, .Name, "WindowState", CStr(.WindowState))
                .WindowState = FormWindowState.Normal
                If .WindowState = FormWindowState.Normal Then

                    lngHeight = CInt(GetSetting(mvarAppName, .Name, "Height", CStr(.Height)))
                    lngLeft = CInt(GetSetting(mvarAppName, .Name, "Left", CStr(.Left)))
                    lngTop = CInt(GetSetting(mvarAppName, .Name, "Top", CStr(.Top)))
                    lngWidth = CInt(GetSetting(mvarAppName, .Name, "Width", CStr(.Width)))
                End If

                .Height = lngHeight
                .Left = lngLeft
                .Top = lngTop
                .Width = lngWidth
                .WindowState = CInt(varWinSt)
            End If
        End With
    End Sub

    Public Sub Resize()
        Call SaveSettings()
    End Sub
End Class
