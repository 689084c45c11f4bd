<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAttendanceEmployess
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAttendanceEmployess))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbEmpNo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbEmpName = New System.Windows.Forms.ComboBox()
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DtDate = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ChkPeriod1 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TimIn1 = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TimOut1 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ChkPeriod2 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TimIn2 = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TimOut2 = New System.Windows.Forms.DateTimePicker()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnUndo = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.DateInsert = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PeriodNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypePeriod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimeInsert = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FromTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hourse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AveLeat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeAtten = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'CmbEmpNo
        '
        resources.ApplyResources(Me.CmbEmpNo, "CmbEmpNo")
        Me.CmbEmpNo.Name = "CmbEmpNo"
        Me.CmbEmpNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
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
        Me.BtnBrowse.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'DtDate
        '
        resources.ApplyResources(Me.DtDate, "DtDate")
        Me.DtDate.Name = "DtDate"
        Me.DtDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtDate.CustomFormat = "yyyy/MM/dd"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChkPeriod1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TimIn1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TimOut1)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        '
        'ChkPeriod1
        '
        resources.ApplyResources(Me.ChkPeriod1, "ChkPeriod1")
        Me.ChkPeriod1.Name = "ChkPeriod1"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'TimIn1
        '
        resources.ApplyResources(Me.TimIn1, "TimIn1")
        Me.TimIn1.Name = "TimIn1"
        Me.TimIn1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimIn1.CustomFormat = "HH:mm:ss"
        Me.TimIn1.ShowUpDown = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'TimOut1
        '
        resources.ApplyResources(Me.TimOut1, "TimOut1")
        Me.TimOut1.Name = "TimOut1"
        Me.TimOut1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimOut1.CustomFormat = "HH:mm:ss"
        Me.TimOut1.ShowUpDown = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ChkPeriod2)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TimIn2)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TimOut2)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        '
        'ChkPeriod2
        '
        resources.ApplyResources(Me.ChkPeriod2, "ChkPeriod2")
        Me.ChkPeriod2.Name = "ChkPeriod2"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'TimIn2
        '
        resources.ApplyResources(Me.TimIn2, "TimIn2")
        Me.TimIn2.Name = "TimIn2"
        Me.TimIn2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimIn2.CustomFormat = "HH:mm:ss"
        Me.TimIn2.ShowUpDown = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'TimOut2
        '
        resources.ApplyResources(Me.TimOut2, "TimOut2")
        Me.TimOut2.Name = "TimOut2"
        Me.TimOut2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimOut2.CustomFormat = "HH:mm:ss"
        Me.TimOut2.ShowUpDown = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DateInsert, Me.PeriodNo, Me.TypePeriod, Me.TimeInsert, Me.FromTime, Me.ToTime, Me.Hourse, Me.AveLeat, Me.TypeAtten})
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        '
        'BtnNew
        '
        resources.ApplyResources(Me.BtnNew, "BtnNew")
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        resources.ApplyResources(Me.BtnDelete, "BtnDelete")
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnUndo
        '
        resources.ApplyResources(Me.BtnUndo, "BtnUndo")
        Me.BtnUndo.Name = "BtnUndo"
        Me.BtnUndo.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'DateInsert
        '
        Me.DateInsert.DataPropertyName = "DateInsert"
        resources.ApplyResources(Me.DateInsert, "DateInsert")
        Me.DateInsert.Name = "DateInsert"
        '
        'PeriodNo
        '
        Me.PeriodNo.DataPropertyName = "PeriodNo"
        resources.ApplyResources(Me.PeriodNo, "PeriodNo")
        Me.PeriodNo.Name = "PeriodNo"
        '
        'TypePeriod
        '
        Me.TypePeriod.DataPropertyName = "TypePeriod"
        resources.ApplyResources(Me.TypePeriod, "TypePeriod")
        Me.TypePeriod.Name = "TypePeriod"
        '
        'TimeInsert
        '
        Me.TimeInsert.DataPropertyName = "TimeInsert"
        resources.ApplyResources(Me.TimeInsert, "TimeInsert")
        Me.TimeInsert.Name = "TimeInsert"
        '
        'FromTime
        '
        Me.FromTime.DataPropertyName = "FromTime"
        resources.ApplyResources(Me.FromTime, "FromTime")
        Me.FromTime.Name = "FromTime"
        '
        'ToTime
        '
        Me.ToTime.DataPropertyName = "ToTime"
        resources.ApplyResources(Me.ToTime, "ToTime")
        Me.ToTime.Name = "ToTime"
        '
        'Hourse
        '
        Me.Hourse.DataPropertyName = "Hourse"
        resources.ApplyResources(Me.Hourse, "Hourse")
        Me.Hourse.Name = "Hourse"
        '
        'AveLeat
        '
        Me.AveLeat.DataPropertyName = "AveLeat"
        resources.ApplyResources(Me.AveLeat, "AveLeat")
        Me.AveLeat.Name = "AveLeat"
        '
        'TypeAtten
        '
        Me.TypeAtten.DataPropertyName = "TypeAtten"
        resources.ApplyResources(Me.TypeAtten, "TypeAtten")
        Me.TypeAtten.Name = "TypeAtten"
        '
        'FrmAttendanceEmployess
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnUndo)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DtDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.CmbEmpName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmbEmpNo)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmAttendanceEmployess"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbEmpNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbEmpName As System.Windows.Forms.ComboBox
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkPeriod1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TimIn1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TimOut1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkPeriod2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TimIn2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TimOut2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnUndo As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents DateInsert As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PeriodNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypePeriod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimeInsert As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FromTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Hourse As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AveLeat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypeAtten As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
