<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportEmpleese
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReportEmpleese))
		Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.CmbNationality = New System.Windows.Forms.ComboBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.CmbEmpCategory = New System.Windows.Forms.ComboBox()
		Me.Label90 = New System.Windows.Forms.Label()
		Me.CmbStatus = New System.Windows.Forms.ComboBox()
		Me.CmbJobDepartment = New System.Windows.Forms.ComboBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.CmbEmpNo = New System.Windows.Forms.ComboBox()
		Me.Label89 = New System.Windows.Forms.Label()
		Me.Label23 = New System.Windows.Forms.Label()
		Me.CmbEmpName = New System.Windows.Forms.ComboBox()
		Me.DataGridView1 = New System.Windows.Forms.DataGridView()
		Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.EmployeeNameA = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.CConNameArb = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DOBGR = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ResidenceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.PassportNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Mobile = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.AddressA = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.GenderA = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.NameProfessionsA = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.SName = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ResidenceExpires = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Panel5 = New System.Windows.Forms.Panel()
		Me.CmbBranchName = New System.Windows.Forms.ComboBox()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.CmbSponsorName = New System.Windows.Forms.ComboBox()
		Me.Label39 = New System.Windows.Forms.Label()
		Me.BtnFind = New System.Windows.Forms.Button()
		Me.BtnPrint = New System.Windows.Forms.Button()
		Me.BtnExit = New System.Windows.Forms.Button()
		Me.CmbTypeEmp = New System.Windows.Forms.ComboBox()
		Me.BtnBarcode = New System.Windows.Forms.Button()
		Me.LabelCostCenter = New System.Windows.Forms.Label()
		Me.CmbCostCenter = New System.Windows.Forms.ComboBox()
		CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Label11
		'
		resources.ApplyResources(Me.Label11, "Label11")
		Me.Label11.BackColor = System.Drawing.Color.Transparent
		Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label11.ForeColor = System.Drawing.Color.Black
		Me.Label11.Name = "Label11"
		'
		'OpenFileDialog1
		'
		resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
		'
		'CmbNationality
		'
		resources.ApplyResources(Me.CmbNationality, "CmbNationality")
		Me.CmbNationality.BackColor = System.Drawing.SystemColors.Control
		Me.CmbNationality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbNationality.ForeColor = System.Drawing.Color.Black
		Me.CmbNationality.FormattingEnabled = True
		Me.CmbNationality.Name = "CmbNationality"
		'
		'Label3
		'
		resources.ApplyResources(Me.Label3, "Label3")
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label3.ForeColor = System.Drawing.Color.Black
		Me.Label3.Name = "Label3"
		'
		'CmbEmpCategory
		'
		resources.ApplyResources(Me.CmbEmpCategory, "CmbEmpCategory")
		Me.CmbEmpCategory.BackColor = System.Drawing.SystemColors.Control
		Me.CmbEmpCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbEmpCategory.ForeColor = System.Drawing.Color.Black
		Me.CmbEmpCategory.FormattingEnabled = True
		Me.CmbEmpCategory.Name = "CmbEmpCategory"
		'
		'Label90
		'
		resources.ApplyResources(Me.Label90, "Label90")
		Me.Label90.BackColor = System.Drawing.Color.Transparent
		Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label90.ForeColor = System.Drawing.Color.Black
		Me.Label90.Name = "Label90"
		'
		'CmbStatus
		'
		resources.ApplyResources(Me.CmbStatus, "CmbStatus")
		Me.CmbStatus.BackColor = System.Drawing.SystemColors.Control
		Me.CmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbStatus.ForeColor = System.Drawing.Color.Navy
		Me.CmbStatus.FormattingEnabled = True
		Me.CmbStatus.Name = "CmbStatus"
		'
		'CmbJobDepartment
		'
		resources.ApplyResources(Me.CmbJobDepartment, "CmbJobDepartment")
		Me.CmbJobDepartment.BackColor = System.Drawing.SystemColors.Control
		Me.CmbJobDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbJobDepartment.ForeColor = System.Drawing.Color.Maroon
		Me.CmbJobDepartment.FormattingEnabled = True
		Me.CmbJobDepartment.Name = "CmbJobDepartment"
		'
		'Label2
		'
		resources.ApplyResources(Me.Label2, "Label2")
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.Name = "Label2"
		'
		'CmbEmpNo
		'
		resources.ApplyResources(Me.CmbEmpNo, "CmbEmpNo")
		Me.CmbEmpNo.BackColor = System.Drawing.SystemColors.Control
		Me.CmbEmpNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbEmpNo.ForeColor = System.Drawing.Color.Black
		Me.CmbEmpNo.FormattingEnabled = True
		Me.CmbEmpNo.Name = "CmbEmpNo"
		'
		'Label89
		'
		resources.ApplyResources(Me.Label89, "Label89")
		Me.Label89.BackColor = System.Drawing.Color.Transparent
		Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label89.ForeColor = System.Drawing.Color.Black
		Me.Label89.Name = "Label89"
		'
		'Label23
		'
		resources.ApplyResources(Me.Label23, "Label23")
		Me.Label23.BackColor = System.Drawing.Color.Transparent
		Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label23.ForeColor = System.Drawing.Color.Black
		Me.Label23.Name = "Label23"
		'
		'CmbEmpName
		'
		resources.ApplyResources(Me.CmbEmpName, "CmbEmpName")
		Me.CmbEmpName.BackColor = System.Drawing.SystemColors.Control
		Me.CmbEmpName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbEmpName.ForeColor = System.Drawing.Color.Black
		Me.CmbEmpName.FormattingEnabled = True
		Me.CmbEmpName.Name = "CmbEmpName"
		'
		'DataGridView1
		'
		resources.ApplyResources(Me.DataGridView1, "DataGridView1")
		Me.DataGridView1.AllowUserToAddRows = False
		DataGridViewCellStyle13.BackColor = System.Drawing.Color.LightCyan
		Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
		Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
		DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle14.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
		DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
		DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
		Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EmployeeCode, Me.EmployeeNameA, Me.CConNameArb, Me.DOBGR, Me.ResidenceNo, Me.PassportNo, Me.Mobile, Me.AddressA, Me.GenderA, Me.NameProfessionsA, Me.SName, Me.ResidenceExpires})
		Me.DataGridView1.Cursor = System.Windows.Forms.Cursors.Hand
		DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle15.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
		DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle15
		Me.DataGridView1.EnableHeadersVisualStyles = False
		Me.DataGridView1.GridColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer))
		Me.DataGridView1.Name = "DataGridView1"
		Me.DataGridView1.ReadOnly = True
		Me.DataGridView1.RowHeadersVisible = False
		Me.DataGridView1.RowTemplate.Height = 30
		Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		'
		'EmployeeCode
		'
		Me.EmployeeCode.DataPropertyName = "EmployeeCode"
		DataGridViewCellStyle16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer))
		Me.EmployeeCode.DefaultCellStyle = DataGridViewCellStyle16
		Me.EmployeeCode.Frozen = True
		resources.ApplyResources(Me.EmployeeCode, "EmployeeCode")
		Me.EmployeeCode.Name = "EmployeeCode"
		Me.EmployeeCode.ReadOnly = True
		'
		'EmployeeNameA
		'
		Me.EmployeeNameA.DataPropertyName = "EmployeeNameA"
		Me.EmployeeNameA.Frozen = True
		resources.ApplyResources(Me.EmployeeNameA, "EmployeeNameA")
		Me.EmployeeNameA.Name = "EmployeeNameA"
		Me.EmployeeNameA.ReadOnly = True
		'
		'CConNameArb
		'
		Me.CConNameArb.DataPropertyName = "CConNameArb"
		DataGridViewCellStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer))
		Me.CConNameArb.DefaultCellStyle = DataGridViewCellStyle17
		resources.ApplyResources(Me.CConNameArb, "CConNameArb")
		Me.CConNameArb.Name = "CConNameArb"
		Me.CConNameArb.ReadOnly = True
		'
		'DOBGR
		'
		Me.DOBGR.DataPropertyName = "DOBGR"
		DataGridViewCellStyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
		Me.DOBGR.DefaultCellStyle = DataGridViewCellStyle18
		resources.ApplyResources(Me.DOBGR, "DOBGR")
		Me.DOBGR.Name = "DOBGR"
		Me.DOBGR.ReadOnly = True
		'
		'ResidenceNo
		'
		Me.ResidenceNo.DataPropertyName = "ResidenceNo"
		DataGridViewCellStyle19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
		Me.ResidenceNo.DefaultCellStyle = DataGridViewCellStyle19
		resources.ApplyResources(Me.ResidenceNo, "ResidenceNo")
		Me.ResidenceNo.Name = "ResidenceNo"
		Me.ResidenceNo.ReadOnly = True
		'
		'PassportNo
		'
		Me.PassportNo.DataPropertyName = "PassportNo"
		resources.ApplyResources(Me.PassportNo, "PassportNo")
		Me.PassportNo.Name = "PassportNo"
		Me.PassportNo.ReadOnly = True
		'
		'Mobile
		'
		Me.Mobile.DataPropertyName = "Mobile"
		resources.ApplyResources(Me.Mobile, "Mobile")
		Me.Mobile.Name = "Mobile"
		Me.Mobile.ReadOnly = True
		'
		'AddressA
		'
		Me.AddressA.DataPropertyName = "AddressA"
		resources.ApplyResources(Me.AddressA, "AddressA")
		Me.AddressA.Name = "AddressA"
		Me.AddressA.ReadOnly = True
		'
		'GenderA
		'
		Me.GenderA.DataPropertyName = "GenderA"
		resources.ApplyResources(Me.GenderA, "GenderA")
		Me.GenderA.Name = "GenderA"
		Me.GenderA.ReadOnly = True
		'
		'NameProfessionsA
		'
		Me.NameProfessionsA.DataPropertyName = "NameProfessionsA"
		resources.ApplyResources(Me.NameProfessionsA, "NameProfessionsA")
		Me.NameProfessionsA.Name = "NameProfessionsA"
		Me.NameProfessionsA.ReadOnly = True
		'
		'SName
		'
		Me.SName.DataPropertyName = "SName"
		resources.ApplyResources(Me.SName, "SName")
		Me.SName.Name = "SName"
		Me.SName.ReadOnly = True
		'
		'ResidenceExpires
		'
		Me.ResidenceExpires.DataPropertyName = "ResidenceExpires"
		resources.ApplyResources(Me.ResidenceExpires, "ResidenceExpires")
		Me.ResidenceExpires.Name = "ResidenceExpires"
		Me.ResidenceExpires.ReadOnly = True
		'
		'Panel5
		'
		resources.ApplyResources(Me.Panel5, "Panel5")
		Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel5.Name = "Panel5"
		'
		'CmbBranchName
		'
		resources.ApplyResources(Me.CmbBranchName, "CmbBranchName")
		Me.CmbBranchName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
		Me.CmbBranchName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
		Me.CmbBranchName.BackColor = System.Drawing.SystemColors.Control
		Me.CmbBranchName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbBranchName.ForeColor = System.Drawing.Color.Black
		Me.CmbBranchName.FormattingEnabled = True
		Me.CmbBranchName.Name = "CmbBranchName"
		'
		'Label8
		'
		resources.ApplyResources(Me.Label8, "Label8")
		Me.Label8.BackColor = System.Drawing.Color.Transparent
		Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label8.ForeColor = System.Drawing.Color.Black
		Me.Label8.Name = "Label8"
		Me.Label8.Tag = ""
		'
		'CmbSponsorName
		'
		resources.ApplyResources(Me.CmbSponsorName, "CmbSponsorName")
		Me.CmbSponsorName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
		Me.CmbSponsorName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
		Me.CmbSponsorName.BackColor = System.Drawing.SystemColors.Control
		Me.CmbSponsorName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbSponsorName.ForeColor = System.Drawing.Color.Maroon
		Me.CmbSponsorName.FormattingEnabled = True
		Me.CmbSponsorName.Name = "CmbSponsorName"
		'
		'Label39
		'
		resources.ApplyResources(Me.Label39, "Label39")
		Me.Label39.BackColor = System.Drawing.Color.Transparent
		Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label39.ForeColor = System.Drawing.Color.Black
		Me.Label39.Name = "Label39"
		'
		'BtnFind
		'
		resources.ApplyResources(Me.BtnFind, "BtnFind")
		Me.BtnFind.BackColor = System.Drawing.Color.Transparent
		Me.BtnFind.ForeColor = System.Drawing.Color.Black
		Me.BtnFind.Image = My.Resources.Resources.Zoom
		Me.BtnFind.Name = "BtnFind"
		Me.BtnFind.UseVisualStyleBackColor = False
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
		'BtnExit
		'
		resources.ApplyResources(Me.BtnExit, "BtnExit")
		Me.BtnExit.BackColor = System.Drawing.Color.Transparent
		Me.BtnExit.ForeColor = System.Drawing.Color.Black
		Me.BtnExit.Image = My.Resources.Resources.Power
		Me.BtnExit.Name = "BtnExit"
		Me.BtnExit.UseVisualStyleBackColor = False
		'
		'CmbTypeEmp
		'
		resources.ApplyResources(Me.CmbTypeEmp, "CmbTypeEmp")
		Me.CmbTypeEmp.BackColor = System.Drawing.SystemColors.Control
		Me.CmbTypeEmp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbTypeEmp.ForeColor = System.Drawing.Color.Navy
		Me.CmbTypeEmp.FormattingEnabled = True
		Me.CmbTypeEmp.Items.AddRange(New Object() {resources.GetString("CmbTypeEmp.Items"), resources.GetString("CmbTypeEmp.Items1"), resources.GetString("CmbTypeEmp.Items2")})
		Me.CmbTypeEmp.Name = "CmbTypeEmp"
		'
		'BtnBarcode
		'
		resources.ApplyResources(Me.BtnBarcode, "BtnBarcode")
		Me.BtnBarcode.BackColor = System.Drawing.Color.Transparent
		Me.BtnBarcode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
		Me.BtnBarcode.Image = My.Resources.Resources.Printer
		Me.BtnBarcode.Name = "BtnBarcode"
		Me.BtnBarcode.UseVisualStyleBackColor = False
		'
		'LabelCostCenter
		'
		resources.ApplyResources(Me.LabelCostCenter, "LabelCostCenter")
		Me.LabelCostCenter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LabelCostCenter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.LabelCostCenter.ForeColor = System.Drawing.Color.DarkGreen
		Me.LabelCostCenter.Name = "LabelCostCenter"
		Me.LabelCostCenter.Tag = ""
		'
		'CmbCostCenter
		'
		resources.ApplyResources(Me.CmbCostCenter, "CmbCostCenter")
		Me.CmbCostCenter.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
		Me.CmbCostCenter.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
		Me.CmbCostCenter.BackColor = System.Drawing.SystemColors.Control
		Me.CmbCostCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbCostCenter.ForeColor = System.Drawing.Color.Navy
		Me.CmbCostCenter.FormattingEnabled = True
		Me.CmbCostCenter.Name = "CmbCostCenter"
		'
		'FrmReportEmpleese
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
		Me.Controls.Add(Me.LabelCostCenter)
		Me.Controls.Add(Me.CmbCostCenter)
		Me.Controls.Add(Me.CmbTypeEmp)
		Me.Controls.Add(Me.CmbBranchName)
		Me.Controls.Add(Me.BtnBarcode)
		Me.Controls.Add(Me.Label39)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.CmbSponsorName)
		Me.Controls.Add(Me.DataGridView1)
		Me.Controls.Add(Me.CmbNationality)
		Me.Controls.Add(Me.CmbEmpCategory)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.BtnFind)
		Me.Controls.Add(Me.Label90)
		Me.Controls.Add(Me.BtnPrint)
		Me.Controls.Add(Me.CmbStatus)
		Me.Controls.Add(Me.BtnExit)
		Me.Controls.Add(Me.CmbEmpName)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.CmbJobDepartment)
		Me.Controls.Add(Me.Label23)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.CmbEmpNo)
		Me.Controls.Add(Me.Label89)
		Me.Controls.Add(Me.Panel5)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
		Me.MaximizeBox = False
		Me.Name = "FrmReportEmpleese"
		Me.ShowIcon = False
		CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

End Sub
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents BtnPrint As System.Windows.Forms.Button
	Friend WithEvents BtnExit As System.Windows.Forms.Button
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	Friend WithEvents BtnFind As System.Windows.Forms.Button
	Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
	Friend WithEvents CmbEmpName As System.Windows.Forms.ComboBox
	Friend WithEvents CmbEmpNo As System.Windows.Forms.ComboBox
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents CmbJobDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents CmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbEmpCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents CmbNationality As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CmbBranchName As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbTypeEmp As System.Windows.Forms.ComboBox
    Friend WithEvents CmbSponsorName As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
	Friend WithEvents BtnBarcode As System.Windows.Forms.Button
	Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents EmployeeNameA As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents CConNameArb As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DOBGR As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ResidenceNo As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents PassportNo As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Mobile As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents AddressA As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents GenderA As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents NameProfessionsA As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents SName As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ResidenceExpires As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents LabelCostCenter As System.Windows.Forms.Label
	Friend WithEvents CmbCostCenter As System.Windows.Forms.ComboBox
End Class
