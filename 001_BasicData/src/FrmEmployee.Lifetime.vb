Partial Public Class FrmEmployee
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Clsmain As New Classes.ClsClasses
    Private PermData As New FilesManager.ClsPermissions
    Private strName As String = Space(100)
    Private strVer As String = Space(100)
    Private x As Integer = 0

    Private Tb As New DataTable()

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, not during
            ' finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even when disposing the components throws, so the base form is always disposed.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
