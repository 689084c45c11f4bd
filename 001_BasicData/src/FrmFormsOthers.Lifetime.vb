' Builds the form's controls on construction and, when disposed, releases the components container
' before the base form cleans up. It also declares the instance fields that the rest of the class
' shares.
Imports System.Windows.Forms.Form
Imports Classes
Imports FilesManager
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Net.Mail

Partial Public Class FrmFormsOthers
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Dim X As Boolean = True
    Private Clsmain As New ClsClasses
    Private PermData As New ClsPermissions
    Dim Tb As New DataTable
    Private WithEvents SmtpServer As New SmtpClient
    Dim Obj(2) As Object

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
