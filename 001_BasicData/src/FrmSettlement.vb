Imports System.Data.SqlClient
Imports System.Math
Imports System.Runtime.InteropServices.ComTypes
Imports Classes

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSettlement
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses in the other part of this partial class bind to these
    ''' controls. Removing WithEvents from a control breaks every handler that names it.
    ''' </summary>
    Friend WithEvents Label11 As Label
    ''' <summary>
    ''' Friend fields are reachable from any code in the same assembly, so other forms can read or
    ''' change these controls directly. Each stays Nothing until it is assigned, and touching one
    ''' before then throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents BtnPrint As Button
    Friend WithEvents BtnUndo As Button
    Friend WithEvents BtnExit As Button
    Friend WithEvents BtnDelete As Button
    Friend WithEvents BtnEdit As Button
    Friend WithEvents BtnSave As Button
    ''' <summary>
    ''' This is a dialog component, not a visual control. It sits in no container's Controls
    ''' collection and appears only when ShowDialog is called, whose DialogResult tells whether a
    ''' file was chosen.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    ''' <summary>
    ''' TextBox.Text is always a String, so any arithmetic on these boxes needs an explicit
    ''' conversion. An empty box makes Double.Parse throw, while Val returns zero for it.
    ''' </summary>
    Friend WithEvents TxtBouns As TextBox
    Friend WithEvents TxtOverTime As TextBox
    Friend WithEvents TxtAbsen As TextBox
    ''' <summary>
    ''' DateTimePicker.Value carries a time of day as well as the date, so comparisons or stored
    ''' values that mean whole days should use Value.Date.
    ''' </summary>
    Friend WithEvents DTPWork As DateTimePicker
    Friend WithEvents Label16 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents TxtNet As TextBox
    Friend WithEvents Label17 As Label
    ''' <summary>
    ''' With nothing chosen, a ComboBox has SelectedIndex -1 and SelectedItem Nothing, so code that
    ''' reads a selection should check for that first.
    ''' </summary>
    Friend WithEvents CmbEmpName As ComboBox
    Friend WithEvents CmbEmpNo As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtDiscount As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtAbsenDay As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents TxtOverTimeH As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents DtCheck As DateTimePicker
    Friend WithEvents CmbType As ComboBox
    Friend WithEvents TxtCheckNo As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents TxtAmountTicket As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents TxtLeaveAmount As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents TxtNoDay As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents TxtTicNo As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents TxtNotes As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents DtSett As DateTimePicker
    Friend WithEvents CmbBanck As ComboBox
    Friend WithEvents CmbTypeSett As ComboBox
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents TxtOpenBalance As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TxtLoan As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label42 As Label
    ''' <summary>
    ''' Tooltip text is held by this component and set for each control with SetToolTip; the
    ''' controls themselves do not carry it.
    ''' </summary>
    Friend WithEvents ToolTip1 As ToolTip
    ''' <summary>
    ''' Controls placed in a Panel or GroupBox belong to that container's Controls collection, so a
    ''' loop over the form's own Controls does not reach them.
    ''' </summary>
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnBrowse As Button
    Friend WithEvents TxtSetNo As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label37 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label44 As Label
    Friend WithEvents DTLeave As DateTimePicker
    Friend WithEvents LBlPeriodAll As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label26 As Label
    Friend WithEvents DTPeriodSet As DateTimePicker
    Friend WithEvents Label45 As Label
    Friend WithEvents TxtDay As TextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents TxtSettAmount As TextBox
    Friend WithEvents Label47 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents TxtSalaryAmount As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtDayS As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtOtherAllow As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtHousAllow As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtHostP As TextBox
    Friend WithEvents TxtBasicSalary As TextBox
    Friend WithEvents TxtTransAllow As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents BtnNew As Button
    Friend WithEvents BtnFind As Button
    Friend WithEvents TxtID As TextBox
    Friend WithEvents TxtSocialInsurance As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Panel4 As Panel

    ''' <summary>
    ''' A class-level Dim is Private, and this adapter stays Nothing until it is created. Its Update
    ''' writes changed DataTable rows back only through the insert, update and delete commands it
    ''' holds.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    ''' <summary>
    ''' The builder's commands follow Ad's select command. If that select text changes, call
    ''' RefreshSchema on the builder (or create a new one) before the next update, or the old
    ''' commands will still be used.
    ''' </summary>
    Dim cmd As SqlCommandBuilder

End Class
