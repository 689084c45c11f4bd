<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExitForms
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExitForms))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtOrderNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DtOrder = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbEmpNo = New System.Windows.Forms.ComboBox()
        Me.CmbEmpName = New System.Windows.Forms.ComboBox()
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbPermissionType = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TimFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TimTo = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtMinutes = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtNote = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CmbManager = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmbManagerC = New System.Windows.Forms.ComboBox()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'TxtOrderNo
        '
        resources.ApplyResources(Me.TxtOrderNo, "TxtOrderNo")
        Me.TxtOrderNo.Name = "TxtOrderNo"
        Me.TxtOrderNo.ReadOnly = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'DtOrder
        '
        resources.ApplyResources(Me.DtOrder, "DtOrder")
        Me.DtOrder.Name = "DtOrder"
        Me.DtOrder.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtOrder.CustomFormat = "yyyy/MM/dd"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'CmbEmpNo
        '
        resources.ApplyResources(Me.CmbEmpNo, "CmbEmpNo")
        Me.CmbEmpNo.Name = "CmbEmpNo"
        Me.CmbEmpNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CmbEmpName
        '
        resources.ApplyResources(Me.CmbEmpName, "CmbEmpName")
        Me.CmbEmpName.Name = "CmbEmpName"
        Me.CmbEmpName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'BtnBrowse
        '
        resources.ApplyResources(Me.BtnBrowse, "BtnBrowse")
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Image = Global.BasicData.My.Resources.Resources.props
        Me.BtnBrowse.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'CmbPermissionType
        '
        resources.ApplyResources(Me.CmbPermissionType, "CmbPermissionType")
        Me.CmbPermissionType.Name = "CmbPermissionType"
        Me.CmbPermissionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'TimFrom
        '
        resources.ApplyResources(Me.TimFrom, "TimFrom")
        Me.TimFrom.Name = "TimFrom"
        Me.TimFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimFrom.CustomFormat = "HH:mm"
        Me.TimFrom.ShowUpDown = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'TimTo
        '
        resources.ApplyResources(Me.TimTo, "TimTo")
        Me.TimTo.Name = "TimTo"
        Me.TimTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimTo.CustomFormat = "HH:mm"
        Me.TimTo.ShowUpDown = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'TxtMinutes
        '
        resources.ApplyResources(Me.TxtMinutes, "TxtMinutes")
        Me.TxtMinutes.Name = "TxtMinutes"
        Me.TxtMinutes.ReadOnly = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'TxtNote
        '
        resources.ApplyResources(Me.TxtNote, "TxtNote")
        Me.TxtNote.Name = "TxtNote"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'CmbManager
        '
        resources.ApplyResources(Me.CmbManager, "CmbManager")
        Me.CmbManager.Name = "CmbManager"
        Me.CmbManager.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'CmbManagerC
        '
        resources.ApplyResources(Me.CmbManagerC, "CmbManagerC")
        Me.CmbManagerC.Name = "CmbManagerC"
        Me.CmbManagerC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'BtnNew
        '
        resources.ApplyResources(Me.BtnNew, "BtnNew")
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Image = Global.BasicData.My.Resources.Resources.Badge_plus
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'BtnSave
        '
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Image = Global.BasicData.My.Resources.Resources.Disquette
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'BtnPrint
        '
        resources.ApplyResources(Me.BtnPrint, "BtnPrint")
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Image = Global.BasicData.My.Resources.Resources.Printer
        Me.BtnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'BtnExit
        '
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Image = Global.BasicData.My.Resources.Resources.Power
        Me.BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'FrmExitForms
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.ShowIcon = False
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.CmbManagerC)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CmbManager)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TxtNote)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtMinutes)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TimTo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TimFrom)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CmbPermissionType)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.CmbEmpName)
        Me.Controls.Add(Me.CmbEmpNo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DtOrder)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtOrderNo)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmExitForms"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtOrderNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtOrder As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbEmpNo As System.Windows.Forms.ComboBox
    Friend WithEvents CmbEmpName As System.Windows.Forms.ComboBox
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbPermissionType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TimFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TimTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtMinutes As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CmbManager As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CmbManagerC As System.Windows.Forms.ComboBox
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
End Class
