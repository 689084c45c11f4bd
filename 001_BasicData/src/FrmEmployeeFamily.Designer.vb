<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEmployeeFamily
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEmployeeFamily))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtEmployeeNameA = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbReligion = New System.Windows.Forms.ComboBox()
        Me.CmbBloodType = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.CmbMaritalStatus = New System.Windows.Forms.ComboBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.CmbGender = New System.Windows.Forms.ComboBox()
        Me.CmbNationality = New System.Windows.Forms.ComboBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TxtEmail = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtEmpDe = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtMobile = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.miniToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtIdentityIss = New System.Windows.Forms.TextBox()
        Me.TxtIdentityNo = New System.Windows.Forms.TextBox()
        Me.TxtPossIss = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtPossNo = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeNameA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DOBGR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FamilyEmp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PassportNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdntityNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtID = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DTPossStart = New Classes.NullableDateTimePicker()
        Me.DTPossEnd = New Classes.NullableDateTimePicker()
        Me.DTIdentityEnd = New Classes.NullableDateTimePicker()
        Me.DtIdentityStart = New Classes.NullableDateTimePicker()
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CmbEmpNo = New System.Windows.Forms.ComboBox()
        Me.CmbEmpName = New System.Windows.Forms.ComboBox()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnUndo = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.DtpDOB = New Classes.NullableDateTimePicker()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtEmployeeNameA
        '
        resources.ApplyResources(Me.TxtEmployeeNameA, "TxtEmployeeNameA")
        Me.TxtEmployeeNameA.BackColor = System.Drawing.Color.LightYellow
        Me.TxtEmployeeNameA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEmployeeNameA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtEmployeeNameA.Name = "TxtEmployeeNameA"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Name = "Label2"
        '
        'CmbReligion
        '
        resources.ApplyResources(Me.CmbReligion, "CmbReligion")
        Me.CmbReligion.BackColor = System.Drawing.SystemColors.Control
        Me.CmbReligion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbReligion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CmbReligion.FormattingEnabled = True
        Me.CmbReligion.Name = "CmbReligion"
        '
        'CmbBloodType
        '
        resources.ApplyResources(Me.CmbBloodType, "CmbBloodType")
        Me.CmbBloodType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbBloodType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbBloodType.BackColor = System.Drawing.SystemColors.Control
        Me.CmbBloodType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBloodType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CmbBloodType.FormattingEnabled = True
        Me.CmbBloodType.Name = "CmbBloodType"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Name = "Label1"
        '
        'Label92
        '
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label92.Name = "Label92"
        '
        'CmbMaritalStatus
        '
        resources.ApplyResources(Me.CmbMaritalStatus, "CmbMaritalStatus")
        Me.CmbMaritalStatus.BackColor = System.Drawing.SystemColors.Control
        Me.CmbMaritalStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMaritalStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CmbMaritalStatus.FormattingEnabled = True
        Me.CmbMaritalStatus.Name = "CmbMaritalStatus"
        '
        'Label90
        '
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label90.Name = "Label90"
        '
        'CmbGender
        '
        resources.ApplyResources(Me.CmbGender, "CmbGender")
        Me.CmbGender.BackColor = System.Drawing.SystemColors.Control
        Me.CmbGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbGender.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CmbGender.FormattingEnabled = True
        Me.CmbGender.Name = "CmbGender"
        '
        'CmbNationality
        '
        resources.ApplyResources(Me.CmbNationality, "CmbNationality")
        Me.CmbNationality.BackColor = System.Drawing.SystemColors.Control
        Me.CmbNationality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbNationality.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CmbNationality.FormattingEnabled = True
        Me.CmbNationality.Name = "CmbNationality"
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label88.Name = "Label88"
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label89.Name = "Label89"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Name = "Label12"
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label106.Name = "Label106"
        '
        'TxtEmail
        '
        resources.ApplyResources(Me.TxtEmail, "TxtEmail")
        Me.TxtEmail.BackColor = System.Drawing.Color.LightYellow
        Me.TxtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtEmail.Name = "TxtEmail"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Name = "Label29"
        '
        'TxtEmpDe
        '
        resources.ApplyResources(Me.TxtEmpDe, "TxtEmpDe")
        Me.TxtEmpDe.BackColor = System.Drawing.Color.LightYellow
        Me.TxtEmpDe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEmpDe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtEmpDe.Name = "TxtEmpDe"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Name = "Label4"
        '
        'TxtMobile
        '
        resources.ApplyResources(Me.TxtMobile, "TxtMobile")
        Me.TxtMobile.BackColor = System.Drawing.Color.LightYellow
        Me.TxtMobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMobile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtMobile.Name = "TxtMobile"
        '
        'OpenFileDialog1
        '
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'miniToolStrip
        '
        resources.ApplyResources(Me.miniToolStrip, "miniToolStrip")
        Me.miniToolStrip.CanOverflow = False
        Me.miniToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.miniToolStrip.Name = "miniToolStrip"
        Me.miniToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.miniToolStrip.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        '
        'ToolStripButton1
        '
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        '
        'ToolStripButton2
        '
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Name = "Label8"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Name = "Label10"
        '
        'TxtIdentityIss
        '
        resources.ApplyResources(Me.TxtIdentityIss, "TxtIdentityIss")
        Me.TxtIdentityIss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtIdentityIss.ForeColor = System.Drawing.Color.Navy
        Me.TxtIdentityIss.Name = "TxtIdentityIss"
        '
        'TxtIdentityNo
        '
        resources.ApplyResources(Me.TxtIdentityNo, "TxtIdentityNo")
        Me.TxtIdentityNo.BackColor = System.Drawing.Color.LightYellow
        Me.TxtIdentityNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtIdentityNo.ForeColor = System.Drawing.Color.Navy
        Me.TxtIdentityNo.Name = "TxtIdentityNo"
        '
        'TxtPossIss
        '
        resources.ApplyResources(Me.TxtPossIss, "TxtPossIss")
        Me.TxtPossIss.BackColor = System.Drawing.Color.LightYellow
        Me.TxtPossIss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPossIss.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtPossIss.Name = "TxtPossIss"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Name = "Label9"
        '
        'TxtPossNo
        '
        resources.ApplyResources(Me.TxtPossNo, "TxtPossNo")
        Me.TxtPossNo.BackColor = System.Drawing.Color.LightYellow
        Me.TxtPossNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPossNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtPossNo.Name = "TxtPossNo"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Name = "Label17"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Name = "Label14"
        Me.Label14.Tag = ""
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Name = "Label7"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Name = "Label18"
        Me.Label18.Tag = ""
        '
        'DataGridView1
        '
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightCyan
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.EmployeeNameA, Me.DOBGR, Me.FamilyEmp, Me.PassportNo, Me.IdntityNo})
        Me.DataGridView1.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 30
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        resources.ApplyResources(Me.ID, "ID")
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        '
        'EmployeeNameA
        '
        Me.EmployeeNameA.DataPropertyName = "EmployeeNameA"
        resources.ApplyResources(Me.EmployeeNameA, "EmployeeNameA")
        Me.EmployeeNameA.Name = "EmployeeNameA"
        Me.EmployeeNameA.ReadOnly = True
        '
        'DOBGR
        '
        Me.DOBGR.DataPropertyName = "DOBGR"
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DOBGR.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.DOBGR, "DOBGR")
        Me.DOBGR.Name = "DOBGR"
        Me.DOBGR.ReadOnly = True
        '
        'FamilyEmp
        '
        Me.FamilyEmp.DataPropertyName = "FamilyEmp"
        resources.ApplyResources(Me.FamilyEmp, "FamilyEmp")
        Me.FamilyEmp.Name = "FamilyEmp"
        Me.FamilyEmp.ReadOnly = True
        '
        'PassportNo
        '
        Me.PassportNo.DataPropertyName = "PassportNo"
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Navy
        Me.PassportNo.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.PassportNo, "PassportNo")
        Me.PassportNo.Name = "PassportNo"
        Me.PassportNo.ReadOnly = True
        '
        'IdntityNo
        '
        Me.IdntityNo.DataPropertyName = "IdntityNo"
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IdntityNo.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.IdntityNo, "IdntityNo")
        Me.IdntityNo.Name = "IdntityNo"
        Me.IdntityNo.ReadOnly = True
        '
        'TxtID
        '
        resources.ApplyResources(Me.TxtID, "TxtID")
        Me.TxtID.BackColor = System.Drawing.Color.White
        Me.TxtID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtID.Name = "TxtID"
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Name = "Panel2"
        '
        'DTPossStart
        '
        resources.ApplyResources(Me.DTPossStart, "DTPossStart")
        Me.DTPossStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTPossStart.Name = "DTPossStart"
        Me.DTPossStart.Value = Nothing
        '
        'DTPossEnd
        '
        resources.ApplyResources(Me.DTPossEnd, "DTPossEnd")
        Me.DTPossEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTPossEnd.Name = "DTPossEnd"
        Me.DTPossEnd.Value = Nothing
        '
        'DTIdentityEnd
        '
        resources.ApplyResources(Me.DTIdentityEnd, "DTIdentityEnd")
        Me.DTIdentityEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTIdentityEnd.Name = "DTIdentityEnd"
        Me.DTIdentityEnd.Value = Nothing
        '
        'DtIdentityStart
        '
        resources.ApplyResources(Me.DtIdentityStart, "DtIdentityStart")
        Me.DtIdentityStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DtIdentityStart.Name = "DtIdentityStart"
        Me.DtIdentityStart.Value = Nothing
        '
        'BtnBrowse
        '
        resources.ApplyResources(Me.BtnBrowse, "BtnBrowse")
        Me.BtnBrowse.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBrowse.Image = My.Resources.Resources.props
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.UseVisualStyleBackColor = False
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Name = "Label11"
        '
        'CmbEmpNo
        '
        resources.ApplyResources(Me.CmbEmpNo, "CmbEmpNo")
        Me.CmbEmpNo.BackColor = System.Drawing.SystemColors.Control
        Me.CmbEmpNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEmpNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CmbEmpNo.FormattingEnabled = True
        Me.CmbEmpNo.Name = "CmbEmpNo"
        '
        'CmbEmpName
        '
        resources.ApplyResources(Me.CmbEmpName, "CmbEmpName")
        Me.CmbEmpName.BackColor = System.Drawing.SystemColors.Control
        Me.CmbEmpName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEmpName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CmbEmpName.FormattingEnabled = True
        Me.CmbEmpName.Name = "CmbEmpName"
        '
        'BtnNew
        '
        resources.ApplyResources(Me.BtnNew, "BtnNew")
        Me.BtnNew.BackColor = System.Drawing.Color.Transparent
        Me.BtnNew.ForeColor = System.Drawing.Color.Black
        Me.BtnNew.Image = My.Resources.Resources.Badge_plus
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnPrint
        '
        resources.ApplyResources(Me.BtnPrint, "BtnPrint")
        Me.BtnPrint.BackColor = System.Drawing.Color.Transparent
        Me.BtnPrint.ForeColor = System.Drawing.Color.Black
        Me.BtnPrint.Image = My.Resources.Resources.Printer
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.UseVisualStyleBackColor = False
        '
        'BtnUndo
        '
        resources.ApplyResources(Me.BtnUndo, "BtnUndo")
        Me.BtnUndo.BackColor = System.Drawing.Color.Transparent
        Me.BtnUndo.ForeColor = System.Drawing.Color.Black
        Me.BtnUndo.Image = My.Resources.Resources.Badge_cancel
        Me.BtnUndo.Name = "BtnUndo"
        Me.BtnUndo.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.BackColor = System.Drawing.Color.Transparent
        Me.BtnExit.ForeColor = System.Drawing.Color.Black
        Me.BtnExit.Image = My.Resources.Resources.Power
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'BtnDelete
        '
        resources.ApplyResources(Me.BtnDelete, "BtnDelete")
        Me.BtnDelete.BackColor = System.Drawing.Color.Transparent
        Me.BtnDelete.ForeColor = System.Drawing.Color.Black
        Me.BtnDelete.Image = My.Resources.Resources.Badge_multiply
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.UseVisualStyleBackColor = False
        '
        'BtnEdit
        '
        resources.ApplyResources(Me.BtnEdit, "BtnEdit")
        Me.BtnEdit.BackColor = System.Drawing.Color.Transparent
        Me.BtnEdit.ForeColor = System.Drawing.Color.Black
        Me.BtnEdit.Image = My.Resources.Resources.Write_document
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.UseVisualStyleBackColor = False
        '
        'BtnSave
        '
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.BackColor = System.Drawing.Color.Transparent
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.Image = My.Resources.Resources.Disquette
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'DtpDOB
        '
        resources.ApplyResources(Me.DtpDOB, "DtpDOB")
        Me.DtpDOB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DtpDOB.Name = "DtpDOB"
        Me.DtpDOB.Value = Nothing
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Name = "Panel3"
        '
        'FrmEmployeeFamily
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.CmbEmpName)
        Me.Controls.Add(Me.DtpDOB)
        Me.Controls.Add(Me.DTPossStart)
        Me.Controls.Add(Me.CmbEmpNo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.DTPossEnd)
        Me.Controls.Add(Me.DTIdentityEnd)
        Me.Controls.Add(Me.DtIdentityStart)
        Me.Controls.Add(Me.TxtIdentityIss)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtPossIss)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CmbGender)
        Me.Controls.Add(Me.CmbMaritalStatus)
        Me.Controls.Add(Me.TxtIdentityNo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TxtEmployeeNameA)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.CmbReligion)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TxtPossNo)
        Me.Controls.Add(Me.TxtEmpDe)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtMobile)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CmbNationality)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CmbBloodType)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnUndo)
        Me.Controls.Add(Me.TxtEmail)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.Label106)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TxtID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmEmployeeFamily"
        Me.ShowIcon = False
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtEmployeeNameA As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbReligion As System.Windows.Forms.ComboBox
    Friend WithEvents CmbBloodType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents CmbMaritalStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents CmbGender As System.Windows.Forms.ComboBox
    Friend WithEvents CmbNationality As System.Windows.Forms.ComboBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents TxtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TxtEmpDe As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtMobile As System.Windows.Forms.TextBox
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnUndo As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents miniToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents CmbEmpNo As System.Windows.Forms.ComboBox
    Friend WithEvents CmbEmpName As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtIdentityIss As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdentityNo As System.Windows.Forms.TextBox
    Friend WithEvents TxtPossIss As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtPossNo As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtID As System.Windows.Forms.TextBox
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents DtIdentityStart As Classes.NullableDateTimePicker
    Friend WithEvents DTIdentityEnd As Classes.NullableDateTimePicker
    Friend WithEvents DTPossEnd As Classes.NullableDateTimePicker
    Friend WithEvents DTPossStart As Classes.NullableDateTimePicker
    Friend WithEvents DtpDOB As Classes.NullableDateTimePicker
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeNameA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DOBGR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FamilyEmp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PassportNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdntityNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
