' Part of the main MDI form: each instance field creates its own helper object when the form is
' built, and Dispose releases the designer's component container before the base form's cleanup.
Partial Public Class MainMDI
    Inherits System.Windows.Forms.Form

    Dim Clsmain As New Classes.ClsClasses
    Dim mesg As String = ""
    Dim Regi As New SettingSystem.ClsSetting
    Dim FileManager As New FilesManager.ClsFiles
    Dim BasicData As New Global.BasicData.ClsBasicData
    Dim Report As New Reports.ClsReport
    Dim Setting As New SettingSystem.ClsSetting
    Dim Account As New Accounting.ClsAccounting
    Dim Ba As String = "0"
    Dim t As Integer = 0
    Dim s As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are only disposed on an explicit dispose (not finalization) and only when
            ' a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally so the base form's cleanup still runs if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
