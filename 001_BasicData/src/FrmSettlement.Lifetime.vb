' Constructs the form via InitializeComponent and disposes its designer components before base
' form cleanup.
Imports FilesManager

Partial Public Class FrmSettlement
    Inherits System.Windows.Forms.Form

    Dim X As Boolean = True
    Dim Clsmain As New Classes.ClsClasses
    Dim PermData As New ClsPermissions
    Dim Tb As New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            ' In Finally so base disposal still runs if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
