<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAttendance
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAttendance))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbEmpNo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbEmpName = New System.Windows.Forms.ComboBox()
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbDay = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbPeriod = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TimFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TimTo = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtMuLeat = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtAveAbsen = New System.Windows.Forms.TextBox()
        Me.TxtID = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnUndo = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DayName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DayID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PeriodNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FromTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MuLeat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AveAbsen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'CmbDay
        '
        resources.ApplyResources(Me.CmbDay, "CmbDay")
        Me.CmbDay.Name = "CmbDay"
        Me.CmbDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'CmbPeriod
        '
        resources.ApplyResources(Me.CmbPeriod, "CmbPeriod")
        Me.CmbPeriod.Name = "CmbPeriod"
        Me.CmbPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'TimFrom
        '
        resources.ApplyResources(Me.TimFrom, "TimFrom")
        Me.TimFrom.Name = "TimFrom"
        Me.TimFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimFrom.CustomFormat = "HH:mm:ss"
        Me.TimFrom.ShowUpDown = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'TimTo
        '
        resources.ApplyResources(Me.TimTo, "TimTo")
        Me.TimTo.Name = "TimTo"
        Me.TimTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimTo.CustomFormat = "HH:mm:ss"
        Me.TimTo.ShowUpDown = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'TxtMuLeat
        '
        resources.ApplyResources(Me.TxtMuLeat, "TxtMuLeat")
        Me.TxtMuLeat.Name = "TxtMuLeat"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'TxtAveAbsen
        '
        resources.ApplyResources(Me.TxtAveAbsen, "TxtAveAbsen")
        Me.TxtAveAbsen.Name = "TxtAveAbsen"
        '
        'TxtID
        '
        resources.ApplyResources(Me.TxtID, "TxtID")
        Me.TxtID.Name = "TxtID"
        Me.TxtID.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.DayName, Me.DayID, Me.PeriodNo, Me.FromTime, Me.ToTime, Me.MuLeat, Me.AveAbsen})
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
        'BtnEdit
        '
        resources.ApplyResources(Me.BtnEdit, "BtnEdit")
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.UseVisualStyleBackColor = True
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
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        resources.ApplyResources(Me.ID, "ID")
        Me.ID.Name = "ID"
        Me.ID.Visible = False
        '
        'DayName
        '
        Me.DayName.DataPropertyName = "DayName"
        resources.ApplyResources(Me.DayName, "DayName")
        Me.DayName.Name = "DayName"
        '
        'DayID
        '
        Me.DayID.DataPropertyName = "DayID"
        resources.ApplyResources(Me.DayID, "DayID")
        Me.DayID.Name = "DayID"
        Me.DayID.Visible = False
        '
        'PeriodNo
        '
        Me.PeriodNo.DataPropertyName = "PeriodNo"
        resources.ApplyResources(Me.PeriodNo, "PeriodNo")
        Me.PeriodNo.Name = "PeriodNo"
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
        'MuLeat
        '
        Me.MuLeat.DataPropertyName = "MuLeat"
        resources.ApplyResources(Me.MuLeat, "MuLeat")
        Me.MuLeat.Name = "MuLeat"
        '
        'AveAbsen
        '
        Me.AveAbsen.DataPropertyName = "AveAbsen"
        resources.ApplyResources(Me.AveAbsen, "AveAbsen")
        Me.AveAbsen.Name = "AveAbsen"
        '
        'FrmAttendance
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnUndo)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TxtID)
        Me.Controls.Add(Me.TxtAveAbsen)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtMuLeat)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TimTo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TimFrom)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CmbPeriod)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CmbDay)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.CmbEmpName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmbEmpNo)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmAttendance"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbEmpNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbEmpName As System.Windows.Forms.ComboBox
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbDay As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbPeriod As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TimFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TimTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtMuLeat As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtAveAbsen As System.Windows.Forms.TextBox
    Friend WithEvents TxtID As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnUndo As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DayName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DayID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PeriodNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FromTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MuLeat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AveAbsen As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
