<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLoans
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtOrderNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DtOrder = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbEmpNo = New System.Windows.Forms.ComboBox()
        Me.CmbEmpName = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtAmount = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtInsNo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DTADDMonth = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CmbFund = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.MonthDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InstallAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Label1
        Me.Label1.Location = New System.Drawing.Point(560, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.Text = "Order no."
        'TxtOrderNo
        Me.TxtOrderNo.Location = New System.Drawing.Point(420, 10)
        Me.TxtOrderNo.Name = "TxtOrderNo"
        Me.TxtOrderNo.Size = New System.Drawing.Size(135, 20)
        Me.TxtOrderNo.TabIndex = 0
        Me.TxtOrderNo.ReadOnly = True
        'Label2
        Me.Label2.Location = New System.Drawing.Point(280, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.Text = "Date"
        'DtOrder
        Me.DtOrder.Location = New System.Drawing.Point(140, 10)
        Me.DtOrder.Name = "DtOrder"
        Me.DtOrder.Size = New System.Drawing.Size(135, 20)
        Me.DtOrder.TabIndex = 1
        Me.DtOrder.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtOrder.CustomFormat = "yyyy/MM/dd"
        'Label3
        Me.Label3.Location = New System.Drawing.Point(560, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.Text = "Employee"
        'CmbEmpNo
        Me.CmbEmpNo.Location = New System.Drawing.Point(420, 38)
        Me.CmbEmpNo.Name = "CmbEmpNo"
        Me.CmbEmpNo.Size = New System.Drawing.Size(135, 21)
        Me.CmbEmpNo.TabIndex = 2
        Me.CmbEmpNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'CmbEmpName
        Me.CmbEmpName.Location = New System.Drawing.Point(140, 38)
        Me.CmbEmpName.Name = "CmbEmpName"
        Me.CmbEmpName.Size = New System.Drawing.Size(275, 21)
        Me.CmbEmpName.TabIndex = 3
        Me.CmbEmpName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label4
        Me.Label4.Location = New System.Drawing.Point(560, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 20)
        Me.Label4.Text = "Loan amount"
        'TxtAmount
        Me.TxtAmount.Location = New System.Drawing.Point(420, 66)
        Me.TxtAmount.Name = "TxtAmount"
        Me.TxtAmount.Size = New System.Drawing.Size(135, 20)
        Me.TxtAmount.TabIndex = 4
        'Label5
        Me.Label5.Location = New System.Drawing.Point(280, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.Label5.Text = "Installments"
        'TxtInsNo
        Me.TxtInsNo.Location = New System.Drawing.Point(140, 66)
        Me.TxtInsNo.Name = "TxtInsNo"
        Me.TxtInsNo.Size = New System.Drawing.Size(135, 20)
        Me.TxtInsNo.TabIndex = 5
        'Label6
        Me.Label6.Location = New System.Drawing.Point(560, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 20)
        Me.Label6.Text = "First month"
        'DTADDMonth
        Me.DTADDMonth.Location = New System.Drawing.Point(420, 94)
        Me.DTADDMonth.Name = "DTADDMonth"
        Me.DTADDMonth.Size = New System.Drawing.Size(135, 20)
        Me.DTADDMonth.TabIndex = 6
        Me.DTADDMonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTADDMonth.CustomFormat = "yyyy/MM"
        'Label7
        Me.Label7.Location = New System.Drawing.Point(280, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 20)
        Me.Label7.Text = "Cash fund"
        'CmbFund
        Me.CmbFund.Location = New System.Drawing.Point(140, 94)
        Me.CmbFund.Name = "CmbFund"
        Me.CmbFund.Size = New System.Drawing.Size(135, 21)
        Me.CmbFund.TabIndex = 7
        Me.CmbFund.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'DataGridView1
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MonthDate, Me.InstallAmount})
        Me.DataGridView1.Location = New System.Drawing.Point(10, 125)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(660, 230)
        Me.DataGridView1.TabIndex = 7
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ReadOnly = False
        'MonthDate
        Me.MonthDate.HeaderText = "Month"
        Me.MonthDate.DataPropertyName = "MonthDate"
        Me.MonthDate.Name = "MonthDate"
        Me.MonthDate.ReadOnly = True
        'InstallAmount
        Me.InstallAmount.HeaderText = "Installment"
        Me.InstallAmount.DataPropertyName = "InstallAmount"
        Me.InstallAmount.Name = "InstallAmount"
        'BtnSave
        Me.BtnSave.Location = New System.Drawing.Point(465, 365)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 32)
        Me.BtnSave.TabIndex = 8
        Me.BtnSave.Text = "Save"
        Me.BtnSave.Image = Global.BasicData.My.Resources.Resources.Disquette
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnExit
        Me.BtnExit.Location = New System.Drawing.Point(570, 365)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(100, 32)
        Me.BtnExit.TabIndex = 9
        Me.BtnExit.Text = "Exit"
        Me.BtnExit.Image = Global.BasicData.My.Resources.Resources.Power
        Me.BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'FrmLoans
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 405)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.ShowIcon = False
        Me.Text = "Loan"
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.CmbFund)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DTADDMonth)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxtInsNo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxtAmount)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CmbEmpName)
        Me.Controls.Add(Me.CmbEmpNo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DtOrder)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtOrderNo)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmLoans"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtInsNo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DTADDMonth As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmbFund As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents MonthDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InstallAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
End Class
