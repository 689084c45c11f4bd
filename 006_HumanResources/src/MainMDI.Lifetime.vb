' Manages the MDI form's lifetime: the constructor builds the designer-defined controls, and
' Dispose frees the designer's component container before the base form releases its own
' resources.
Imports System.Web
Imports System.Configuration
Imports System.Data.OleDb
Imports System.Data.DataTable
Imports System.Windows.Forms
Partial Public Class MainMDI
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim Clsmain As New Classes.ClsClasses, mesg As String = "", Regi As New SettingSystem.ClsSetting, FileManager As New FilesManager.ClsFiles, BasicData As New BasicData.ClsBasicData, Report As New Reports.ClsReport, Setting As New SettingSystem.ClsSetting, Account As New Accounting.ClsAccounting
    Dim Ba As String = "0", t As Integer = 0, s As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are freed only on an explicit Dispose call, not during finalization, and
            ' skipped when none exist.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so base cleanup still runs if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
