Partial Class FrmEmployee
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtEmployeeCode = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmbType = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtEmployeeNameA = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtEmployeeNameE = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.CmbGender = New System.Windows.Forms.ComboBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.CmbMaritalStatus = New System.Windows.Forms.ComboBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.CmbNationality = New System.Windows.Forms.ComboBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.CmbReligion = New System.Windows.Forms.ComboBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.CmbQualification = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbBloodType = New System.Windows.Forms.ComboBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.TxtMajor = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CmbProfessions = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DtpDOB = New Classes.NullableDateTimePicker()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.NumDependents = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtAddressA = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TxtAddressE = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtPhone = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtMobile = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtResidenceNo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtPassportNo = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TxtEmail = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbSponsorName = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtPassword = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PCBLog = New System.Windows.Forms.PictureBox()
        Me.BtnAddImage = New System.Windows.Forms.Button()
        Me.BtnClear = New System.Windows.Forms.Button()
        Me.BtnCamra = New System.Windows.Forms.Button()
        Me.TxtImageLog = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DTPHireDate = New System.Windows.Forms.DateTimePicker()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.CmbBranchName = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CmbJobDepartment = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CmbJobManager = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CmbStatus = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CmbEmpCategory = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CmbJobID = New System.Windows.Forms.ComboBox()
        Me.LabelCostCenter = New System.Windows.Forms.Label()
        Me.CmbCostCenter = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.OrderDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentNameA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JobNameAO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JobNameA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CategoryNameA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CmbBank = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtAccNo = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtAccountNoD = New System.Windows.Forms.TextBox()
        Me.BtnBrowse2 = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtAccountNoSD = New System.Windows.Forms.TextBox()
        Me.BtnBrowse3 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtOh = New System.Windows.Forms.TextBox()
        Me.BtnBrowse4 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtAccountNoLoans = New System.Windows.Forms.TextBox()
        Me.BtnBrowse5 = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnUndo = New System.Windows.Forms.Button()
        Me.BtnFind = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnPrintCard = New System.Windows.Forms.Button()
        Me.BtnPrintForm = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.miniToolStrip = New System.Windows.Forms.ToolStrip()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.miniToolStrip.SuspendLayout()
        CType(Me.NumDependents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCBLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'TabControl1
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(800, 450)
        Me.TabControl1.TabIndex = 0
        'TabPage1
        Me.TabPage1.Controls.Add(Me.TxtImageLog)
        Me.TabPage1.Controls.Add(Me.BtnCamra)
        Me.TabPage1.Controls.Add(Me.BtnClear)
        Me.TabPage1.Controls.Add(Me.BtnAddImage)
        Me.TabPage1.Controls.Add(Me.PCBLog)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.TxtPassword)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.CmbSponsorName)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.TxtEmail)
        Me.TabPage1.Controls.Add(Me.Label106)
        Me.TabPage1.Controls.Add(Me.TxtPassportNo)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.TxtResidenceNo)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.TxtMobile)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.TxtPhone)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.TxtAddressE)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.TxtAddressA)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.NumDependents)
        Me.TabPage1.Controls.Add(Me.Label92)
        Me.TabPage1.Controls.Add(Me.DtpDOB)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.CmbProfessions)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.TxtMajor)
        Me.TabPage1.Controls.Add(Me.Label93)
        Me.TabPage1.Controls.Add(Me.CmbBloodType)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.CmbQualification)
        Me.TabPage1.Controls.Add(Me.Label87)
        Me.TabPage1.Controls.Add(Me.CmbReligion)
        Me.TabPage1.Controls.Add(Me.Label89)
        Me.TabPage1.Controls.Add(Me.CmbNationality)
        Me.TabPage1.Controls.Add(Me.Label88)
        Me.TabPage1.Controls.Add(Me.CmbMaritalStatus)
        Me.TabPage1.Controls.Add(Me.Label91)
        Me.TabPage1.Controls.Add(Me.CmbGender)
        Me.TabPage1.Controls.Add(Me.Label90)
        Me.TabPage1.Controls.Add(Me.TxtEmployeeNameE)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TxtEmployeeNameA)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.CmbType)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.TxtEmployeeCode)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(792, 424)
        Me.TabPage1.Text = "Personal data"
        Me.TabPage1.UseVisualStyleBackColor = True
        'Label11
        Me.Label11.Location = New System.Drawing.Point(668, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 20)
        Me.Label11.Text = "Employee code"
        'TxtEmployeeCode
        Me.TxtEmployeeCode.Location = New System.Drawing.Point(468, 15)
        Me.TxtEmployeeCode.Name = "TxtEmployeeCode"
        Me.TxtEmployeeCode.Size = New System.Drawing.Size(195, 20)
        Me.TxtEmployeeCode.TabIndex = 1
        Me.TxtEmployeeCode.ReadOnly = True
        'Label10
        Me.Label10.Location = New System.Drawing.Point(668, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 20)
        Me.Label10.Text = "Employee type"
        'CmbType
        Me.CmbType.Location = New System.Drawing.Point(468, 45)
        Me.CmbType.Name = "CmbType"
        Me.CmbType.Size = New System.Drawing.Size(195, 21)
        Me.CmbType.TabIndex = 2
        Me.CmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbType.Items.AddRange(New Object() {"Citizen", "Non-citizen"})
        'Label6
        Me.Label6.Location = New System.Drawing.Point(668, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 20)
        Me.Label6.Text = "Name (Arabic)"
        'TxtEmployeeNameA
        Me.TxtEmployeeNameA.Location = New System.Drawing.Point(468, 75)
        Me.TxtEmployeeNameA.Name = "TxtEmployeeNameA"
        Me.TxtEmployeeNameA.Size = New System.Drawing.Size(195, 20)
        Me.TxtEmployeeNameA.TabIndex = 3
        'Label2
        Me.Label2.Location = New System.Drawing.Point(668, 107)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.Text = "Name (English)"
        'TxtEmployeeNameE
        Me.TxtEmployeeNameE.Location = New System.Drawing.Point(468, 105)
        Me.TxtEmployeeNameE.Name = "TxtEmployeeNameE"
        Me.TxtEmployeeNameE.Size = New System.Drawing.Size(195, 20)
        Me.TxtEmployeeNameE.TabIndex = 4
        'Label90
        Me.Label90.Location = New System.Drawing.Point(668, 137)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(110, 20)
        Me.Label90.Text = "Gender"
        'CmbGender
        Me.CmbGender.Location = New System.Drawing.Point(468, 135)
        Me.CmbGender.Name = "CmbGender"
        Me.CmbGender.Size = New System.Drawing.Size(195, 21)
        Me.CmbGender.TabIndex = 5
        Me.CmbGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label91
        Me.Label91.Location = New System.Drawing.Point(668, 167)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(110, 20)
        Me.Label91.Text = "Marital status"
        'CmbMaritalStatus
        Me.CmbMaritalStatus.Location = New System.Drawing.Point(468, 165)
        Me.CmbMaritalStatus.Name = "CmbMaritalStatus"
        Me.CmbMaritalStatus.Size = New System.Drawing.Size(195, 21)
        Me.CmbMaritalStatus.TabIndex = 6
        Me.CmbMaritalStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label88
        Me.Label88.Location = New System.Drawing.Point(668, 197)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(110, 20)
        Me.Label88.Text = "Nationality"
        'CmbNationality
        Me.CmbNationality.Location = New System.Drawing.Point(468, 195)
        Me.CmbNationality.Name = "CmbNationality"
        Me.CmbNationality.Size = New System.Drawing.Size(195, 21)
        Me.CmbNationality.TabIndex = 7
        Me.CmbNationality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label89
        Me.Label89.Location = New System.Drawing.Point(668, 227)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(110, 20)
        Me.Label89.Text = "Religion"
        'CmbReligion
        Me.CmbReligion.Location = New System.Drawing.Point(468, 225)
        Me.CmbReligion.Name = "CmbReligion"
        Me.CmbReligion.Size = New System.Drawing.Size(195, 21)
        Me.CmbReligion.TabIndex = 8
        Me.CmbReligion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label87
        Me.Label87.Location = New System.Drawing.Point(668, 257)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(110, 20)
        Me.Label87.Text = "Qualification"
        'CmbQualification
        Me.CmbQualification.Location = New System.Drawing.Point(468, 255)
        Me.CmbQualification.Name = "CmbQualification"
        Me.CmbQualification.Size = New System.Drawing.Size(195, 21)
        Me.CmbQualification.TabIndex = 9
        Me.CmbQualification.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label1
        Me.Label1.Location = New System.Drawing.Point(668, 287)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.Text = "Blood type"
        'CmbBloodType
        Me.CmbBloodType.Location = New System.Drawing.Point(468, 285)
        Me.CmbBloodType.Name = "CmbBloodType"
        Me.CmbBloodType.Size = New System.Drawing.Size(195, 21)
        Me.CmbBloodType.TabIndex = 10
        Me.CmbBloodType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label93
        Me.Label93.Location = New System.Drawing.Point(668, 317)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(110, 20)
        Me.Label93.Text = "Major"
        'TxtMajor
        Me.TxtMajor.Location = New System.Drawing.Point(468, 315)
        Me.TxtMajor.Name = "TxtMajor"
        Me.TxtMajor.Size = New System.Drawing.Size(195, 20)
        Me.TxtMajor.TabIndex = 11
        'Label7
        Me.Label7.Location = New System.Drawing.Point(668, 347)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 20)
        Me.Label7.Text = "Profession"
        'CmbProfessions
        Me.CmbProfessions.Location = New System.Drawing.Point(468, 345)
        Me.CmbProfessions.Name = "CmbProfessions"
        Me.CmbProfessions.Size = New System.Drawing.Size(195, 21)
        Me.CmbProfessions.TabIndex = 12
        Me.CmbProfessions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label12
        Me.Label12.Location = New System.Drawing.Point(368, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 20)
        Me.Label12.Text = "Date of birth"
        'DtpDOB
        Me.DtpDOB.Location = New System.Drawing.Point(183, 15)
        Me.DtpDOB.Name = "DtpDOB"
        Me.DtpDOB.Size = New System.Drawing.Size(180, 20)
        Me.DtpDOB.TabIndex = 13
        'Label92
        Me.Label92.Location = New System.Drawing.Point(368, 47)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(95, 20)
        Me.Label92.Text = "Dependents"
        'NumDependents
        Me.NumDependents.Location = New System.Drawing.Point(183, 45)
        Me.NumDependents.Name = "NumDependents"
        Me.NumDependents.Size = New System.Drawing.Size(180, 20)
        Me.NumDependents.TabIndex = 14
        'Label5
        Me.Label5.Location = New System.Drawing.Point(368, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 20)
        Me.Label5.Text = "Address (Arabic)"
        'TxtAddressA
        Me.TxtAddressA.Location = New System.Drawing.Point(183, 75)
        Me.TxtAddressA.Name = "TxtAddressA"
        Me.TxtAddressA.Size = New System.Drawing.Size(180, 20)
        Me.TxtAddressA.TabIndex = 15
        'Label39
        Me.Label39.Location = New System.Drawing.Point(368, 107)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(95, 20)
        Me.Label39.Text = "Address (English)"
        'TxtAddressE
        Me.TxtAddressE.Location = New System.Drawing.Point(183, 105)
        Me.TxtAddressE.Name = "TxtAddressE"
        Me.TxtAddressE.Size = New System.Drawing.Size(180, 20)
        Me.TxtAddressE.TabIndex = 16
        'Label16
        Me.Label16.Location = New System.Drawing.Point(368, 137)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 20)
        Me.Label16.Text = "Phone"
        'TxtPhone
        Me.TxtPhone.Location = New System.Drawing.Point(183, 135)
        Me.TxtPhone.Name = "TxtPhone"
        Me.TxtPhone.Size = New System.Drawing.Size(180, 20)
        Me.TxtPhone.TabIndex = 17
        'Label28
        Me.Label28.Location = New System.Drawing.Point(368, 167)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(95, 20)
        Me.Label28.Text = "Mobile"
        'TxtMobile
        Me.TxtMobile.Location = New System.Drawing.Point(183, 165)
        Me.TxtMobile.Name = "TxtMobile"
        Me.TxtMobile.Size = New System.Drawing.Size(180, 20)
        Me.TxtMobile.TabIndex = 18
        'Label8
        Me.Label8.Location = New System.Drawing.Point(368, 197)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 20)
        Me.Label8.Text = "Residence no."
        'TxtResidenceNo
        Me.TxtResidenceNo.Location = New System.Drawing.Point(183, 195)
        Me.TxtResidenceNo.Name = "TxtResidenceNo"
        Me.TxtResidenceNo.Size = New System.Drawing.Size(180, 20)
        Me.TxtResidenceNo.TabIndex = 19
        'Label9
        Me.Label9.Location = New System.Drawing.Point(368, 227)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 20)
        Me.Label9.Text = "Passport no."
        'TxtPassportNo
        Me.TxtPassportNo.Location = New System.Drawing.Point(183, 225)
        Me.TxtPassportNo.Name = "TxtPassportNo"
        Me.TxtPassportNo.Size = New System.Drawing.Size(180, 20)
        Me.TxtPassportNo.TabIndex = 20
        'Label106
        Me.Label106.Location = New System.Drawing.Point(368, 257)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(95, 20)
        Me.Label106.Text = "E-mail"
        'TxtEmail
        Me.TxtEmail.Location = New System.Drawing.Point(183, 255)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(180, 20)
        Me.TxtEmail.TabIndex = 21
        'Label4
        Me.Label4.Location = New System.Drawing.Point(368, 287)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 20)
        Me.Label4.Text = "Sponsor"
        'CmbSponsorName
        Me.CmbSponsorName.Location = New System.Drawing.Point(183, 285)
        Me.CmbSponsorName.Name = "CmbSponsorName"
        Me.CmbSponsorName.Size = New System.Drawing.Size(180, 21)
        Me.CmbSponsorName.TabIndex = 22
        Me.CmbSponsorName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label25
        Me.Label25.Location = New System.Drawing.Point(368, 317)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(95, 20)
        Me.Label25.Text = "Password"
        'TxtPassword
        Me.TxtPassword.Location = New System.Drawing.Point(183, 315)
        Me.TxtPassword.MaxLength = 20
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.Size = New System.Drawing.Size(180, 20)
        Me.TxtPassword.TabIndex = 23
        Me.TxtPassword.UseSystemPasswordChar = True
        'Label3
        Me.Label3.Location = New System.Drawing.Point(15, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Text = "Photo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'PCBLog
        Me.PCBLog.Location = New System.Drawing.Point(15, 38)
        Me.PCBLog.Name = "PCBLog"
        Me.PCBLog.Size = New System.Drawing.Size(150, 170)
        Me.PCBLog.TabIndex = 24
        Me.PCBLog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PCBLog.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        'BtnAddImage
        Me.BtnAddImage.Location = New System.Drawing.Point(15, 214)
        Me.BtnAddImage.Name = "BtnAddImage"
        Me.BtnAddImage.Size = New System.Drawing.Size(72, 26)
        Me.BtnAddImage.TabIndex = 25
        Me.BtnAddImage.Text = "Browse"
        'BtnClear
        Me.BtnClear.Location = New System.Drawing.Point(93, 214)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(72, 26)
        Me.BtnClear.TabIndex = 26
        Me.BtnClear.Text = "Clear"
        'BtnCamra
        Me.BtnCamra.Location = New System.Drawing.Point(15, 246)
        Me.BtnCamra.Name = "BtnCamra"
        Me.BtnCamra.Size = New System.Drawing.Size(150, 26)
        Me.BtnCamra.TabIndex = 27
        Me.BtnCamra.Text = "Take photo"
        'TxtImageLog
        Me.TxtImageLog.Location = New System.Drawing.Point(15, 278)
        Me.TxtImageLog.Name = "TxtImageLog"
        Me.TxtImageLog.Size = New System.Drawing.Size(150, 20)
        Me.TxtImageLog.TabIndex = 28
        Me.TxtImageLog.ReadOnly = True
        'TabPage2
        Me.TabPage2.Controls.Add(Me.DataGridView1)
        Me.TabPage2.Controls.Add(Me.CmbCostCenter)
        Me.TabPage2.Controls.Add(Me.LabelCostCenter)
        Me.TabPage2.Controls.Add(Me.CmbJobID)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.CmbEmpCategory)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.CmbStatus)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.CmbJobManager)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.CmbJobDepartment)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.CmbBranchName)
        Me.TabPage2.Controls.Add(Me.Label58)
        Me.TabPage2.Controls.Add(Me.DTPHireDate)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(792, 424)
        Me.TabPage2.Text = "Job data"
        Me.TabPage2.UseVisualStyleBackColor = True
        'Label13
        Me.Label13.Location = New System.Drawing.Point(668, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 20)
        Me.Label13.Text = "Hire date"
        'DTPHireDate
        Me.DTPHireDate.Location = New System.Drawing.Point(468, 15)
        Me.DTPHireDate.Name = "DTPHireDate"
        Me.DTPHireDate.Size = New System.Drawing.Size(195, 20)
        Me.DTPHireDate.TabIndex = 29
        Me.DTPHireDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPHireDate.CustomFormat = "yyyy/MM/dd"
        'Label58
        Me.Label58.Location = New System.Drawing.Point(668, 47)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(110, 20)
        Me.Label58.Text = "Branch"
        'CmbBranchName
        Me.CmbBranchName.Location = New System.Drawing.Point(468, 45)
        Me.CmbBranchName.Name = "CmbBranchName"
        Me.CmbBranchName.Size = New System.Drawing.Size(195, 21)
        Me.CmbBranchName.TabIndex = 30
        Me.CmbBranchName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label14
        Me.Label14.Location = New System.Drawing.Point(668, 77)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 20)
        Me.Label14.Text = "Department"
        'CmbJobDepartment
        Me.CmbJobDepartment.Location = New System.Drawing.Point(468, 75)
        Me.CmbJobDepartment.Name = "CmbJobDepartment"
        Me.CmbJobDepartment.Size = New System.Drawing.Size(195, 21)
        Me.CmbJobDepartment.TabIndex = 31
        Me.CmbJobDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label15
        Me.Label15.Location = New System.Drawing.Point(668, 107)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 20)
        Me.Label15.Text = "Manager"
        'CmbJobManager
        Me.CmbJobManager.Location = New System.Drawing.Point(468, 105)
        Me.CmbJobManager.Name = "CmbJobManager"
        Me.CmbJobManager.Size = New System.Drawing.Size(195, 21)
        Me.CmbJobManager.TabIndex = 32
        Me.CmbJobManager.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label17
        Me.Label17.Location = New System.Drawing.Point(368, 17)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 20)
        Me.Label17.Text = "Status"
        'CmbStatus
        Me.CmbStatus.Location = New System.Drawing.Point(183, 15)
        Me.CmbStatus.Name = "CmbStatus"
        Me.CmbStatus.Size = New System.Drawing.Size(180, 21)
        Me.CmbStatus.TabIndex = 33
        Me.CmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label18
        Me.Label18.Location = New System.Drawing.Point(368, 47)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 20)
        Me.Label18.Text = "Category"
        'CmbEmpCategory
        Me.CmbEmpCategory.Location = New System.Drawing.Point(183, 45)
        Me.CmbEmpCategory.Name = "CmbEmpCategory"
        Me.CmbEmpCategory.Size = New System.Drawing.Size(180, 21)
        Me.CmbEmpCategory.TabIndex = 34
        Me.CmbEmpCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label19
        Me.Label19.Location = New System.Drawing.Point(368, 77)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(95, 20)
        Me.Label19.Text = "Job"
        'CmbJobID
        Me.CmbJobID.Location = New System.Drawing.Point(183, 75)
        Me.CmbJobID.Name = "CmbJobID"
        Me.CmbJobID.Size = New System.Drawing.Size(180, 21)
        Me.CmbJobID.TabIndex = 35
        Me.CmbJobID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'LabelCostCenter
        Me.LabelCostCenter.Location = New System.Drawing.Point(368, 107)
        Me.LabelCostCenter.Name = "LabelCostCenter"
        Me.LabelCostCenter.Size = New System.Drawing.Size(95, 20)
        Me.LabelCostCenter.Text = "Cost center"
        'CmbCostCenter
        Me.CmbCostCenter.Location = New System.Drawing.Point(183, 105)
        Me.CmbCostCenter.Name = "CmbCostCenter"
        Me.CmbCostCenter.Size = New System.Drawing.Size(180, 21)
        Me.CmbCostCenter.TabIndex = 36
        Me.CmbCostCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'DataGridView1
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OrderDate, Me.DepartmentNameA, Me.JobNameAO, Me.JobNameA, Me.CategoryNameA})
        Me.DataGridView1.Location = New System.Drawing.Point(15, 140)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(762, 270)
        Me.DataGridView1.TabIndex = 37
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        'OrderDate
        Me.OrderDate.HeaderText = "Order date"
        Me.OrderDate.DataPropertyName = "OrderDate"
        Me.OrderDate.Name = "OrderDate"
        'DepartmentNameA
        Me.DepartmentNameA.HeaderText = "Department"
        Me.DepartmentNameA.DataPropertyName = "DepartmentNameA"
        Me.DepartmentNameA.Name = "DepartmentNameA"
        'JobNameAO
        Me.JobNameAO.HeaderText = "Previous job"
        Me.JobNameAO.DataPropertyName = "JobNameAO"
        Me.JobNameAO.Name = "JobNameAO"
        'JobNameA
        Me.JobNameA.HeaderText = "Job"
        Me.JobNameA.DataPropertyName = "JobNameA"
        Me.JobNameA.Name = "JobNameA"
        'CategoryNameA
        Me.CategoryNameA.HeaderText = "Category"
        Me.CategoryNameA.DataPropertyName = "CategoryNameA"
        Me.CategoryNameA.Name = "CategoryNameA"
        'TabPage3
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Controls.Add(Me.TxtAccNo)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.CmbBank)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(792, 424)
        Me.TabPage3.Text = "Accounts"
        Me.TabPage3.UseVisualStyleBackColor = True
        'Label20
        Me.Label20.Location = New System.Drawing.Point(668, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(110, 20)
        Me.Label20.Text = "Bank"
        'CmbBank
        Me.CmbBank.Location = New System.Drawing.Point(468, 15)
        Me.CmbBank.Name = "CmbBank"
        Me.CmbBank.Size = New System.Drawing.Size(195, 21)
        Me.CmbBank.TabIndex = 38
        Me.CmbBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label21
        Me.Label21.Location = New System.Drawing.Point(668, 47)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 20)
        Me.Label21.Text = "Bank account no."
        'TxtAccNo
        Me.TxtAccNo.Location = New System.Drawing.Point(468, 45)
        Me.TxtAccNo.Name = "TxtAccNo"
        Me.TxtAccNo.Size = New System.Drawing.Size(195, 20)
        Me.TxtAccNo.TabIndex = 39
        'Panel3
        Me.Panel3.Controls.Add(Me.BtnBrowse4)
        Me.Panel3.Controls.Add(Me.TxtOh)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.BtnBrowse3)
        Me.Panel3.Controls.Add(Me.TxtAccountNoSD)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.BtnBrowse2)
        Me.Panel3.Controls.Add(Me.TxtAccountNoD)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Location = New System.Drawing.Point(15, 80)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(762, 105)
        Me.Panel3.TabIndex = 40
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        'Label24
        Me.Label24.Location = New System.Drawing.Point(620, 12)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(130, 20)
        Me.Label24.Text = "Employee account"
        'TxtAccountNoD
        Me.TxtAccountNoD.Location = New System.Drawing.Point(420, 10)
        Me.TxtAccountNoD.Name = "TxtAccountNoD"
        Me.TxtAccountNoD.Size = New System.Drawing.Size(195, 20)
        Me.TxtAccountNoD.TabIndex = 41
        Me.TxtAccountNoD.ReadOnly = True
        'BtnBrowse2
        Me.BtnBrowse2.Location = New System.Drawing.Point(380, 8)
        Me.BtnBrowse2.Name = "BtnBrowse2"
        Me.BtnBrowse2.Size = New System.Drawing.Size(34, 24)
        Me.BtnBrowse2.TabIndex = 42
        Me.BtnBrowse2.Text = "..."
        'Label23
        Me.Label23.Location = New System.Drawing.Point(620, 42)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(130, 20)
        Me.Label23.Text = "Dues account"
        'TxtAccountNoSD
        Me.TxtAccountNoSD.Location = New System.Drawing.Point(420, 40)
        Me.TxtAccountNoSD.Name = "TxtAccountNoSD"
        Me.TxtAccountNoSD.Size = New System.Drawing.Size(195, 20)
        Me.TxtAccountNoSD.TabIndex = 43
        Me.TxtAccountNoSD.ReadOnly = True
        'BtnBrowse3
        Me.BtnBrowse3.Location = New System.Drawing.Point(380, 38)
        Me.BtnBrowse3.Name = "BtnBrowse3"
        Me.BtnBrowse3.Size = New System.Drawing.Size(34, 24)
        Me.BtnBrowse3.TabIndex = 44
        Me.BtnBrowse3.Text = "..."
        'Label22
        Me.Label22.Location = New System.Drawing.Point(620, 72)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(130, 20)
        Me.Label22.Text = "Custody account"
        'TxtOh
        Me.TxtOh.Location = New System.Drawing.Point(420, 70)
        Me.TxtOh.Name = "TxtOh"
        Me.TxtOh.Size = New System.Drawing.Size(195, 20)
        Me.TxtOh.TabIndex = 45
        Me.TxtOh.ReadOnly = True
        'BtnBrowse4
        Me.BtnBrowse4.Location = New System.Drawing.Point(380, 68)
        Me.BtnBrowse4.Name = "BtnBrowse4"
        Me.BtnBrowse4.Size = New System.Drawing.Size(34, 24)
        Me.BtnBrowse4.TabIndex = 46
        Me.BtnBrowse4.Text = "..."
        'Panel2
        Me.Panel2.Controls.Add(Me.BtnBrowse5)
        Me.Panel2.Controls.Add(Me.TxtAccountNoLoans)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Location = New System.Drawing.Point(15, 195)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(762, 40)
        Me.Panel2.TabIndex = 47
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        'Label26
        Me.Label26.Location = New System.Drawing.Point(620, 10)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(130, 20)
        Me.Label26.Text = "Loans account"
        'TxtAccountNoLoans
        Me.TxtAccountNoLoans.Location = New System.Drawing.Point(420, 8)
        Me.TxtAccountNoLoans.Name = "TxtAccountNoLoans"
        Me.TxtAccountNoLoans.Size = New System.Drawing.Size(195, 20)
        Me.TxtAccountNoLoans.TabIndex = 48
        Me.TxtAccountNoLoans.ReadOnly = True
        'BtnBrowse5
        Me.BtnBrowse5.Location = New System.Drawing.Point(380, 6)
        Me.BtnBrowse5.Name = "BtnBrowse5"
        Me.BtnBrowse5.Size = New System.Drawing.Size(34, 24)
        Me.BtnBrowse5.TabIndex = 49
        Me.BtnBrowse5.Text = "..."
        'BtnSave
        Me.BtnSave.Location = New System.Drawing.Point(723, 468)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(85, 32)
        Me.BtnSave.TabIndex = 50
        Me.BtnSave.Text = "Save"
        Me.BtnSave.Image = Global.BasicData.My.Resources.Resources.Disquette
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnEdit
        Me.BtnEdit.Location = New System.Drawing.Point(634, 468)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(85, 32)
        Me.BtnEdit.TabIndex = 51
        Me.BtnEdit.Text = "Edit"
        Me.BtnEdit.Image = Global.BasicData.My.Resources.Resources.Write_document
        Me.BtnEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnDelete
        Me.BtnDelete.Location = New System.Drawing.Point(545, 468)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(85, 32)
        Me.BtnDelete.TabIndex = 52
        Me.BtnDelete.Text = "Delete"
        Me.BtnDelete.Image = Global.BasicData.My.Resources.Resources.Badge_multiply
        Me.BtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnUndo
        Me.BtnUndo.Location = New System.Drawing.Point(456, 468)
        Me.BtnUndo.Name = "BtnUndo"
        Me.BtnUndo.Size = New System.Drawing.Size(85, 32)
        Me.BtnUndo.TabIndex = 53
        Me.BtnUndo.Text = "Undo"
        Me.BtnUndo.Image = Global.BasicData.My.Resources.Resources.Badge_cancel
        Me.BtnUndo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnFind
        Me.BtnFind.Location = New System.Drawing.Point(367, 468)
        Me.BtnFind.Name = "BtnFind"
        Me.BtnFind.Size = New System.Drawing.Size(85, 32)
        Me.BtnFind.TabIndex = 54
        Me.BtnFind.Text = "Find"
        Me.BtnFind.Image = Global.BasicData.My.Resources.Resources.Zoom
        Me.BtnFind.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnPrint
        Me.BtnPrint.Location = New System.Drawing.Point(278, 468)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(85, 32)
        Me.BtnPrint.TabIndex = 55
        Me.BtnPrint.Text = "Print"
        Me.BtnPrint.Image = Global.BasicData.My.Resources.Resources.Printer
        Me.BtnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnPrintCard
        Me.BtnPrintCard.Location = New System.Drawing.Point(189, 468)
        Me.BtnPrintCard.Name = "BtnPrintCard"
        Me.BtnPrintCard.Size = New System.Drawing.Size(85, 32)
        Me.BtnPrintCard.TabIndex = 56
        Me.BtnPrintCard.Text = "Card"
        'BtnPrintForm
        Me.BtnPrintForm.Location = New System.Drawing.Point(100, 468)
        Me.BtnPrintForm.Name = "BtnPrintForm"
        Me.BtnPrintForm.Size = New System.Drawing.Size(85, 32)
        Me.BtnPrintForm.TabIndex = 57
        Me.BtnPrintForm.Text = "Job status"
        'BtnExit
        Me.BtnExit.Location = New System.Drawing.Point(11, 468)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(85, 32)
        Me.BtnExit.TabIndex = 58
        Me.BtnExit.Text = "Exit"
        Me.BtnExit.Image = Global.BasicData.My.Resources.Resources.Power
        Me.BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'ToolStrip1
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.TabIndex = 59
        Me.ToolStrip1.Visible = False
        'ToolStripButton1
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "ToolStripButton1"
        'ToolStripButton2
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Text = "ToolStripButton2"
        'miniToolStrip
        Me.miniToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {})
        Me.miniToolStrip.Name = "miniToolStrip"
        Me.miniToolStrip.TabIndex = 60
        Me.miniToolStrip.Visible = False
        'OpenFileDialog1
        '
        'FrmEmployee
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(816, 510)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.ShowIcon = False
        Me.Text = "Employee file"
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnPrintForm)
        Me.Controls.Add(Me.BtnPrintCard)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnFind)
        Me.Controls.Add(Me.BtnUndo)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "FrmEmployee"
        CType(Me.NumDependents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCBLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.miniToolStrip.ResumeLayout(False)
        Me.miniToolStrip.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ' Under Mono a DateTimePicker reads back an empty Text until its window exists; the hire
        ' date sits on a tab not shown yet, so its window is made here.
        Dim HireDateHandle As IntPtr = Me.DTPHireDate.Handle

    End Sub


    Friend WithEvents Label6 As Label
    Friend WithEvents TxtEmployeeNameE As TextBox
    Friend WithEvents TxtEmployeeNameA As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CmbQualification As ComboBox
    Friend WithEvents CmbReligion As ComboBox
    Friend WithEvents CmbBloodType As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents TxtMajor As TextBox
    Friend WithEvents Label93 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents NumDependents As NumericUpDown
    Friend WithEvents Label91 As Label
    Friend WithEvents CmbMaritalStatus As ComboBox
    Friend WithEvents Label90 As Label
    Friend WithEvents CmbGender As ComboBox
    Friend WithEvents CmbNationality As ComboBox
    Friend WithEvents Label88 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents PCBLog As PictureBox
    Friend WithEvents Label106 As Label
    Friend WithEvents TxtEmail As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtMobile As TextBox
    Friend WithEvents TxtPhone As TextBox
    Friend WithEvents TxtAddressE As TextBox
    Friend WithEvents TxtAddressA As TextBox
    Friend WithEvents BtnPrint As Button
    Friend WithEvents BtnUndo As Button
    Friend WithEvents BtnExit As Button
    Friend WithEvents BtnDelete As Button
    Friend WithEvents BtnEdit As Button
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnAddImage As Button
    Friend WithEvents BtnClear As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents TxtImageLog As TextBox
    Friend WithEvents BtnFind As Button
    Friend WithEvents miniToolStrip As ToolStrip
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents Label3 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents CmbBranchName As ComboBox
End Class
