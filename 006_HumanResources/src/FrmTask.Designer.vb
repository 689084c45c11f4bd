<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTask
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTask))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbUser = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtTaskText = New System.Windows.Forms.TextBox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DGVTasks = New System.Windows.Forms.DataGridView()
        Me.ColDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRead = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.BtnRead = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        CType(Me.DGVTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Name = "Label1"
        '
        'CmbUser
        '
        resources.ApplyResources(Me.CmbUser, "CmbUser")
        Me.CmbUser.BackColor = System.Drawing.Color.LightYellow
        Me.CmbUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbUser.ForeColor = System.Drawing.Color.Navy
        Me.CmbUser.FormattingEnabled = True
        Me.CmbUser.Name = "CmbUser"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Name = "Label2"
        '
        'TxtTaskText
        '
        resources.ApplyResources(Me.TxtTaskText, "TxtTaskText")
        Me.TxtTaskText.BackColor = System.Drawing.Color.LightYellow
        Me.TxtTaskText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTaskText.ForeColor = System.Drawing.Color.Navy
        Me.TxtTaskText.Multiline = True
        Me.TxtTaskText.Name = "TxtTaskText"
        '
        'BtnSave
        '
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.BackColor = System.Drawing.Color.Transparent
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.UseVisualStyleBackColor = False
        Me.BtnSave.Name = "BtnSave"
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Name = "Panel1"
        '
        'DGVTasks
        '
        resources.ApplyResources(Me.DGVTasks, "DGVTasks")
        Me.DGVTasks.AllowUserToAddRows = False
        Me.DGVTasks.AllowUserToDeleteRows = False
        Me.DGVTasks.BackgroundColor = System.Drawing.Color.White
        Me.DGVTasks.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVTasks.RowHeadersVisible = False
        Me.DGVTasks.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColDate, Me.ColFrom, Me.ColText, Me.ColRead})
        Me.DGVTasks.AutoGenerateColumns = False
        Me.DGVTasks.ReadOnly = True
        Me.DGVTasks.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVTasks.MultiSelect = False
        Me.DGVTasks.Name = "DGVTasks"
        '
        'ColDate
        '
        Me.ColDate.DataPropertyName = "TaskDate"
        resources.ApplyResources(Me.ColDate, "ColDate")
        Me.ColDate.Name = "ColDate"
        '
        'ColFrom
        '
        Me.ColFrom.DataPropertyName = "FromUserName"
        resources.ApplyResources(Me.ColFrom, "ColFrom")
        Me.ColFrom.Name = "ColFrom"
        '
        'ColText
        '
        Me.ColText.DataPropertyName = "TaskText"
        resources.ApplyResources(Me.ColText, "ColText")
        Me.ColText.Name = "ColText"
        '
        'ColRead
        '
        Me.ColRead.DataPropertyName = "ReadTask"
        resources.ApplyResources(Me.ColRead, "ColRead")
        Me.ColRead.Name = "ColRead"
        '
        'BtnRead
        '
        resources.ApplyResources(Me.BtnRead, "BtnRead")
        Me.BtnRead.BackColor = System.Drawing.Color.Transparent
        Me.BtnRead.ForeColor = System.Drawing.Color.Black
        Me.BtnRead.UseVisualStyleBackColor = False
        Me.BtnRead.Name = "BtnRead"
        '
        'BtnDelete
        '
        resources.ApplyResources(Me.BtnDelete, "BtnDelete")
        Me.BtnDelete.BackColor = System.Drawing.Color.Transparent
        Me.BtnDelete.ForeColor = System.Drawing.Color.Black
        Me.BtnDelete.UseVisualStyleBackColor = False
        Me.BtnDelete.Name = "BtnDelete"
        '
        'BtnExit
        '
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.BackColor = System.Drawing.Color.Transparent
        Me.BtnExit.ForeColor = System.Drawing.Color.Black
        Me.BtnExit.UseVisualStyleBackColor = False
        Me.BtnExit.Name = "BtnExit"
        '
        'FrmTask
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmbUser)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtTaskText)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DGVTasks)
        Me.Controls.Add(Me.BtnRead)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnExit)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FrmTask"
        Me.ShowIcon = False
        CType(Me.DGVTasks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbUser As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtTaskText As System.Windows.Forms.TextBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DGVTasks As System.Windows.Forms.DataGridView
    Friend WithEvents ColDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRead As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents BtnRead As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
End Class
