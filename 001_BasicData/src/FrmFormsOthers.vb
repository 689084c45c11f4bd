' Declares the members of a Windows Forms form. The members include a menu of text-editing
' commands (find and replace, clipboard, image insertion, font styles, page colour, indentation,
' alignment and bullets), a second menu whose items are named after employee fields, and save,
' page-setup and colour dialogs. There is also a panel of record buttons with a form-name combo
' box, and a few private fields for SQL data access and printing. Each control is a Friend
' WithEvents field, so code in the same assembly can reach it and handlers can bind to its events
' through Handles clauses.
Imports System.IO
Imports System.Drawing.Text
Imports System.Drawing.Imaging

Imports System.Net.Mime.MediaTypeNames
Imports System.Net.Mail
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmFormsOthers
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, a method attached with a Handles clause follows the
    ''' field: assigning a new object to it unhooks the old one and hooks the new one.
    ''' </summary>
    Friend WithEvents FindToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FindAndReplaceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripSeparator
    Friend WithEvents CopyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As ToolStripSeparator
    Friend WithEvents InsertImageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FontToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SelectFontToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As ToolStripSeparator
    Friend WithEvents FontColorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents BoldToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ItalicToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UnderlineToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NormalToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As ToolStripSeparator
    Friend WithEvents PageColorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ParagraphToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IndentToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' The indent items differ only by the number in their names, which rises in steps of five from
    ''' 0 to 20.
    ''' </summary>
    Friend WithEvents mnuIndent0 As ToolStripMenuItem
    Friend WithEvents mnuIndent5 As ToolStripMenuItem
    Friend WithEvents mnuIndent10 As ToolStripMenuItem
    Friend WithEvents mnuIndent15 As ToolStripMenuItem
    Friend WithEvents mnuIndent20 As ToolStripMenuItem
    Friend WithEvents mnuAlign As ToolStripMenuItem
    Friend WithEvents LeftToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CenterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RightToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BulletsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddBulletsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RemoveBulletsToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' The dialogs are form-level fields, so one instance of each can be reused and keeps its
    ''' settings between uses, such as the last chosen colour.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents PageSetupDialog1 As PageSetupDialog
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents Panel1 As Panel
    ''' <summary>
    ''' These buttons sit in Panel1 with the form-name combo box, the ID and path text boxes and the
    ''' picture box.
    ''' </summary>
    Friend WithEvents BtnNew As Button
    Friend WithEvents BtnUndo As Button
    Friend WithEvents BtnExit As Button
    Friend WithEvents BtnDelete As Button
    Friend WithEvents BtnEdit As Button
    Friend WithEvents BtnSave As Button
    Friend WithEvents CmbNameForm As ComboBox
    Friend WithEvents BtnSend As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TxtID As TextBox
    Friend WithEvents TxtPath As TextBox
    ''' <summary>
    ''' The items under this menu end in numbers that cover 0 to 19 exactly once each but not in
    ''' declaration order, so the suffix is part of the name only and does not mark position.
    ''' </summary>
    Friend WithEvents إدراجبياناتالموظفToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EmpID1 As ToolStripMenuItem
    Friend WithEvents EmpName2 As ToolStripMenuItem
    Friend WithEvents DateWork9 As ToolStripMenuItem
    Friend WithEvents DateDoc0 As ToolStripMenuItem
    Friend WithEvents Natialty3 As ToolStripMenuItem
    Friend WithEvents Job5 As ToolStripMenuItem
    Friend WithEvents Regin6 As ToolStripMenuItem
    Friend WithEvents Branch7 As ToolStripMenuItem
    Friend WithEvents Depa8 As ToolStripMenuItem
    Friend WithEvents Sex10 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents Ind11 As ToolStripMenuItem
    Friend WithEvents IndPlace12 As ToolStripMenuItem
    Friend WithEvents InDaS13 As ToolStripMenuItem
    Friend WithEvents InDaE14 As ToolStripMenuItem
    Friend WithEvents PasNo15 As ToolStripMenuItem
    Friend WithEvents PassPlac16 As ToolStripMenuItem
    Friend WithEvents PassDaS17 As ToolStripMenuItem
    Friend WithEvents PassDaE18 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents Salery19 As ToolStripMenuItem
    Friend WithEvents Address4 As ToolStripMenuItem
    Friend WithEvents Panel3 As Panel

    ''' <summary>
    ''' Dim at class level declares Private fields that last as long as the form. A
    ''' SqlCommandBuilder attached to an adapter derives the insert, update and delete commands from
    ''' that adapter's select command.
    ''' </summary>
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' These printing fields are also form-level, so a reader, font or counter set in one event is
    ''' still there when a later event runs.
    ''' </summary>
    Dim streamToPrint As StreamReader
    Dim printFont As Font
    Dim checkPrint As Integer

End Class
