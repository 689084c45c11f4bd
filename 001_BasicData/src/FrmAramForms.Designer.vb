<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAramForms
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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAramForms))
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LeaveOrderNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeNameA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LeaveTypeNameAr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LeaveStart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LeaveEnd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnSave = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.BtnCancel = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.STID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.S1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LoanOrderNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeCode1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeNameA1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InstallmentAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InstallmentIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FromMonth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnSave1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.BtnCancel1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.S2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PermissionOrderNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeCode2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeNameA2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FromTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoMinutes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnSave2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.BtnCancel2 = New System.Windows.Forms.DataGridViewButtonColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.LightCyan
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.S, Me.LeaveOrderNo, Me.EmployeeCode, Me.EmployeeNameA, Me.LeaveTypeNameAr, Me.LeaveStart, Me.LeaveEnd, Me.BtnSave, Me.BtnCancel, Me.STID})
        Me.DataGridView1.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 30
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'S
        '
        Me.S.DataPropertyName = "S"
        resources.ApplyResources(Me.S, "S")
        Me.S.Name = "S"
        '
        'LeaveOrderNo
        '
        Me.LeaveOrderNo.DataPropertyName = "LeaveOrderNo"
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Navy
        Me.LeaveOrderNo.DefaultCellStyle = DataGridViewCellStyle16
        resources.ApplyResources(Me.LeaveOrderNo, "LeaveOrderNo")
        Me.LeaveOrderNo.Name = "LeaveOrderNo"
        '
        'EmployeeCode
        '
        Me.EmployeeCode.DataPropertyName = "EmployeeCode"
        resources.ApplyResources(Me.EmployeeCode, "EmployeeCode")
        Me.EmployeeCode.Name = "EmployeeCode"
        Me.EmployeeCode.ReadOnly = True
        '
        'EmployeeNameA
        '
        Me.EmployeeNameA.DataPropertyName = "EmployeeNameA"
        resources.ApplyResources(Me.EmployeeNameA, "EmployeeNameA")
        Me.EmployeeNameA.Name = "EmployeeNameA"
        Me.EmployeeNameA.ReadOnly = True
        '
        'LeaveTypeNameAr
        '
        Me.LeaveTypeNameAr.DataPropertyName = "LeaveTypeNameAr"
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Green
        Me.LeaveTypeNameAr.DefaultCellStyle = DataGridViewCellStyle17
        resources.ApplyResources(Me.LeaveTypeNameAr, "LeaveTypeNameAr")
        Me.LeaveTypeNameAr.Name = "LeaveTypeNameAr"
        Me.LeaveTypeNameAr.ReadOnly = True
        '
        'LeaveStart
        '
        Me.LeaveStart.DataPropertyName = "LeaveStart"
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        Me.LeaveStart.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.LeaveStart, "LeaveStart")
        Me.LeaveStart.Name = "LeaveStart"
        Me.LeaveStart.ReadOnly = True
        '
        'LeaveEnd
        '
        Me.LeaveEnd.DataPropertyName = "LeaveEnd"
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Maroon
        Me.LeaveEnd.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.LeaveEnd, "LeaveEnd")
        Me.LeaveEnd.Name = "LeaveEnd"
        Me.LeaveEnd.ReadOnly = True
        '
        'BtnSave
        '
        Me.BtnSave.DataPropertyName = "BtnSave"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Green
        Me.BtnSave.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BtnSave.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'BtnCancel
        '
        Me.BtnCancel.DataPropertyName = "BtnCancel"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnCancel.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.Name = "BtnCancel"
        '
        'STID
        '
        Me.STID.DataPropertyName = "STID"
        resources.ApplyResources(Me.STID, "STID")
        Me.STID.Name = "STID"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DataGridView2)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.LightCyan
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        resources.ApplyResources(Me.DataGridView2, "DataGridView2")
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.S1, Me.LoanOrderNo, Me.EmployeeCode1, Me.EmployeeNameA1, Me.InstallmentAmount, Me.InstallmentIn, Me.FromMonth, Me.BtnSave1, Me.BtnCancel1})
        Me.DataGridView2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridView2.EnableHeadersVisualStyles = False
        Me.DataGridView2.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowTemplate.Height = 30
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'S1
        '
        Me.S1.DataPropertyName = "S1"
        resources.ApplyResources(Me.S1, "S1")
        Me.S1.Name = "S1"
        '
        'LoanOrderNo
        '
        Me.LoanOrderNo.DataPropertyName = "LoanOrderNo"
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Navy
        Me.LoanOrderNo.DefaultCellStyle = DataGridViewCellStyle18
        resources.ApplyResources(Me.LoanOrderNo, "LoanOrderNo")
        Me.LoanOrderNo.Name = "LoanOrderNo"
        '
        'EmployeeCode1
        '
        Me.EmployeeCode1.DataPropertyName = "EmployeeCode1"
        resources.ApplyResources(Me.EmployeeCode1, "EmployeeCode1")
        Me.EmployeeCode1.Name = "EmployeeCode1"
        Me.EmployeeCode1.ReadOnly = True
        '
        'EmployeeNameA1
        '
        Me.EmployeeNameA1.DataPropertyName = "EmployeeNameA1"
        resources.ApplyResources(Me.EmployeeNameA1, "EmployeeNameA1")
        Me.EmployeeNameA1.Name = "EmployeeNameA1"
        Me.EmployeeNameA1.ReadOnly = True
        '
        'InstallmentAmount
        '
        Me.InstallmentAmount.DataPropertyName = "InstallmentAmount"
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Green
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.InstallmentAmount.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.InstallmentAmount, "InstallmentAmount")
        Me.InstallmentAmount.Name = "InstallmentAmount"
        Me.InstallmentAmount.ReadOnly = True
        '
        'InstallmentIn
        '
        Me.InstallmentIn.DataPropertyName = "InstallmentIn"
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle7.Format = "N0"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.InstallmentIn.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.InstallmentIn, "InstallmentIn")
        Me.InstallmentIn.Name = "InstallmentIn"
        Me.InstallmentIn.ReadOnly = True
        '
        'FromMonth
        '
        Me.FromMonth.DataPropertyName = "FromMonth"
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Maroon
        Me.FromMonth.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.FromMonth, "FromMonth")
        Me.FromMonth.Name = "FromMonth"
        Me.FromMonth.ReadOnly = True
        '
        'BtnSave1
        '
        Me.BtnSave1.DataPropertyName = "BtnSave1"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Green
        Me.BtnSave1.DefaultCellStyle = DataGridViewCellStyle9
        resources.ApplyResources(Me.BtnSave1, "BtnSave1")
        Me.BtnSave1.Name = "BtnSave1"
        Me.BtnSave1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BtnSave1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'BtnCancel1
        '
        Me.BtnCancel1.DataPropertyName = "BtnCancel1"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnCancel1.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.BtnCancel1, "BtnCancel1")
        Me.BtnCancel1.Name = "BtnCancel1"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.DataGridView3)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.LightCyan
        Me.DataGridView3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridView3.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        resources.ApplyResources(Me.DataGridView3, "DataGridView3")
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.S2, Me.PermissionOrderNo, Me.EmployeeCode2, Me.EmployeeNameA2, Me.FromTime, Me.ToTime, Me.NoMinutes, Me.BtnSave2, Me.BtnCancel2})
        Me.DataGridView3.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridView3.EnableHeadersVisualStyles = False
        Me.DataGridView3.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.RowTemplate.Height = 30
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'S2
        '
        Me.S2.DataPropertyName = "S2"
        resources.ApplyResources(Me.S2, "S2")
        Me.S2.Name = "S2"
        '
        'PermissionOrderNo
        '
        Me.PermissionOrderNo.DataPropertyName = "PermissionOrderNo"
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Navy
        Me.PermissionOrderNo.DefaultCellStyle = DataGridViewCellStyle25
        resources.ApplyResources(Me.PermissionOrderNo, "PermissionOrderNo")
        Me.PermissionOrderNo.Name = "PermissionOrderNo"
        '
        'EmployeeCode2
        '
        Me.EmployeeCode2.DataPropertyName = "EmployeeCode2"
        resources.ApplyResources(Me.EmployeeCode2, "EmployeeCode2")
        Me.EmployeeCode2.Name = "EmployeeCode2"
        Me.EmployeeCode2.ReadOnly = True
        '
        'EmployeeNameA2
        '
        Me.EmployeeNameA2.DataPropertyName = "EmployeeNameA2"
        resources.ApplyResources(Me.EmployeeNameA2, "EmployeeNameA2")
        Me.EmployeeNameA2.Name = "EmployeeNameA2"
        Me.EmployeeNameA2.ReadOnly = True
        '
        'FromTime
        '
        Me.FromTime.DataPropertyName = "FromTime"
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Maroon
        Me.FromTime.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.FromTime, "FromTime")
        Me.FromTime.Name = "FromTime"
        Me.FromTime.ReadOnly = True
        '
        'ToTime
        '
        Me.ToTime.DataPropertyName = "ToTime"
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Maroon
        Me.ToTime.DefaultCellStyle = DataGridViewCellStyle26
        resources.ApplyResources(Me.ToTime, "ToTime")
        Me.ToTime.Name = "ToTime"
        Me.ToTime.ReadOnly = True
        '
        'NoMinutes
        '
        Me.NoMinutes.DataPropertyName = "NoMinutes"
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Green
        Me.NoMinutes.DefaultCellStyle = DataGridViewCellStyle11
        resources.ApplyResources(Me.NoMinutes, "NoMinutes")
        Me.NoMinutes.Name = "NoMinutes"
        Me.NoMinutes.ReadOnly = True
        '
        'BtnSave2
        '
        Me.BtnSave2.DataPropertyName = "BtnSave2"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Green
        Me.BtnSave2.DefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.BtnSave2, "BtnSave2")
        Me.BtnSave2.Name = "BtnSave2"
        Me.BtnSave2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BtnSave2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'BtnCancel2
        '
        Me.BtnCancel2.DataPropertyName = "BtnCancel2"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnCancel2.DefaultCellStyle = DataGridViewCellStyle27
        resources.ApplyResources(Me.BtnCancel2, "BtnCancel2")
        Me.BtnCancel2.Name = "BtnCancel2"
        '
        'FrmAramForms
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmAramForms"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents S As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LeaveOrderNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeNameA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LeaveTypeNameAr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LeaveStart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LeaveEnd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnSave As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents BtnCancel As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents STID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LoanOrderNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCode1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeNameA1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InstallmentAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InstallmentIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FromMonth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnSave1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents BtnCancel1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents S2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PermissionOrderNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCode2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeNameA2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FromTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoMinutes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnSave2 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents BtnCancel2 As System.Windows.Forms.DataGridViewButtonColumn
End Class
