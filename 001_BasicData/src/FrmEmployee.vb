' Declares part of the employee form's fields: a password text box with its label, plus a SQL
' Server data adapter and command builder.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmEmployee
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    Friend WithEvents TxtPassword As TextBox
    Friend WithEvents Label25 As Label

    Dim bReturn As Boolean
    Dim Ad As SqlDataAdapter
    ''' <summary>
    ''' A SqlCommandBuilder derives insert, update and delete commands from the select command of
    ''' the adapter it is attached to.
    ''' </summary>
    Dim cmd As SqlCommandBuilder

End Class
