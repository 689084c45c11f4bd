<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportSumAttendance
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReportSumAttendance))
    Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
    Me.CmbEmpName = New System.Windows.Forms.ComboBox()
    Me.CmbEmpNo = New System.Windows.Forms.ComboBox()
    Me.Label23 = New System.Windows.Forms.Label()
    Me.CmbJobDepartment = New System.Windows.Forms.ComboBox()
    Me.Label89 = New System.Windows.Forms.Label()
    Me.DTTo = New System.Windows.Forms.DateTimePicker()
    Me.DTFrom = New System.Windows.Forms.DateTimePicker()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.CmbStatus = New System.Windows.Forms.ComboBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.CmbStatsAtt = New System.Windows.Forms.ComboBox()
    Me.CmbBranchName = New System.Windows.Forms.ComboBox()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.CmbTypeEmp = New System.Windows.Forms.ComboBox()
    Me.DataGridView2 = New System.Windows.Forms.DataGridView()
    Me.S = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.EmployeeNameA = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Days = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AbsentH = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AbsentM = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AvertimeH = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AvertimeM = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.NetAbsentH = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.NetAbsentM = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.SalaryNet = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AbsentNet = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.NetAbsentNet = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AvertimeNet = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AmountAb = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.bgrLongProcess = New System.ComponentModel.BackgroundWorker()
    Me.prgLongProcess = New System.Windows.Forms.ProgressBar()
    Me.CmbNationality = New System.Windows.Forms.ComboBox()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.BtnDetails = New System.Windows.Forms.Button()
    Me.BtnPrint = New System.Windows.Forms.Button()
    Me.BtnExit = New System.Windows.Forms.Button()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.Label15 = New System.Windows.Forms.Label()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.Label17 = New System.Windows.Forms.Label()
    Me.Label18 = New System.Windows.Forms.Label()
    Me.Label19 = New System.Windows.Forms.Label()
    Me.Label20 = New System.Windows.Forms.Label()
    Me.Label21 = New System.Windows.Forms.Label()
    Me.Label22 = New System.Windows.Forms.Label()
    Me.Label24 = New System.Windows.Forms.Label()
    Me.Label25 = New System.Windows.Forms.Label()
    Me.Label26 = New System.Windows.Forms.Label()
    Me.Label27 = New System.Windows.Forms.Label()
    Me.Label28 = New System.Windows.Forms.Label()
    Me.Label29 = New System.Windows.Forms.Label()
    Me.Label93 = New System.Windows.Forms.Label()
    Me.CmbQualification = New System.Windows.Forms.ComboBox()
    Me.CmbJobManager = New System.Windows.Forms.ComboBox()
    Me.Label30 = New System.Windows.Forms.Label()
    CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Label11
    '
    Me.Label11.BackColor = System.Drawing.Color.Transparent
    Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label11, "Label11")
    Me.Label11.ForeColor = System.Drawing.Color.Black
    Me.Label11.Name = "Label11"
    '
    'CmbEmpName
    '
    Me.CmbEmpName.BackColor = System.Drawing.SystemColors.Control
    Me.CmbEmpName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.CmbEmpName, "CmbEmpName")
    Me.CmbEmpName.ForeColor = System.Drawing.Color.Black
    Me.CmbEmpName.FormattingEnabled = True
    Me.CmbEmpName.Name = "CmbEmpName"
    '
    'CmbEmpNo
    '
    Me.CmbEmpNo.BackColor = System.Drawing.SystemColors.Control
    Me.CmbEmpNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.CmbEmpNo, "CmbEmpNo")
    Me.CmbEmpNo.ForeColor = System.Drawing.Color.Black
    Me.CmbEmpNo.FormattingEnabled = True
    Me.CmbEmpNo.Name = "CmbEmpNo"
    '
    'Label23
    '
    Me.Label23.BackColor = System.Drawing.Color.Transparent
    Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label23, "Label23")
    Me.Label23.ForeColor = System.Drawing.Color.Black
    Me.Label23.Name = "Label23"
    '
    'CmbJobDepartment
    '
    Me.CmbJobDepartment.BackColor = System.Drawing.SystemColors.Control
    Me.CmbJobDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.CmbJobDepartment, "CmbJobDepartment")
    Me.CmbJobDepartment.ForeColor = System.Drawing.Color.Maroon
    Me.CmbJobDepartment.FormattingEnabled = True
    Me.CmbJobDepartment.Name = "CmbJobDepartment"
    '
    'Label89
    '
    Me.Label89.BackColor = System.Drawing.Color.Transparent
    Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label89, "Label89")
    Me.Label89.ForeColor = System.Drawing.Color.Black
    Me.Label89.Name = "Label89"
    '
    'DTTo
    '
    resources.ApplyResources(Me.DTTo, "DTTo")
    Me.DTTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.DTTo.Name = "DTTo"
    '
    'DTFrom
    '
    resources.ApplyResources(Me.DTFrom, "DTFrom")
    Me.DTFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.DTFrom.Name = "DTFrom"
    '
    'Label2
    '
    Me.Label2.BackColor = System.Drawing.Color.Transparent
    Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label2, "Label2")
    Me.Label2.ForeColor = System.Drawing.Color.Black
    Me.Label2.Name = "Label2"
    Me.Label2.Tag = ""
    '
    'Label3
    '
    Me.Label3.BackColor = System.Drawing.Color.Transparent
    Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label3, "Label3")
    Me.Label3.ForeColor = System.Drawing.Color.Black
    Me.Label3.Name = "Label3"
    Me.Label3.Tag = ""
    '
    'CmbStatus
    '
    Me.CmbStatus.BackColor = System.Drawing.SystemColors.Control
    Me.CmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.CmbStatus, "CmbStatus")
    Me.CmbStatus.ForeColor = System.Drawing.Color.Navy
    Me.CmbStatus.FormattingEnabled = True
    Me.CmbStatus.Name = "CmbStatus"
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.Transparent
    Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label1, "Label1")
    Me.Label1.ForeColor = System.Drawing.Color.Black
    Me.Label1.Name = "Label1"
    '
    'CmbStatsAtt
    '
    Me.CmbStatsAtt.BackColor = System.Drawing.SystemColors.Control
    Me.CmbStatsAtt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.CmbStatsAtt, "CmbStatsAtt")
    Me.CmbStatsAtt.ForeColor = System.Drawing.Color.Black
    Me.CmbStatsAtt.FormattingEnabled = True
    Me.CmbStatsAtt.Items.AddRange(New Object() {resources.GetString("CmbStatsAtt.Items"), resources.GetString("CmbStatsAtt.Items1"), resources.GetString("CmbStatsAtt.Items2")})
    Me.CmbStatsAtt.Name = "CmbStatsAtt"
    '
    'CmbBranchName
    '
    Me.CmbBranchName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
    Me.CmbBranchName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    Me.CmbBranchName.BackColor = System.Drawing.SystemColors.Control
    Me.CmbBranchName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.CmbBranchName, "CmbBranchName")
    Me.CmbBranchName.ForeColor = System.Drawing.Color.Black
    Me.CmbBranchName.FormattingEnabled = True
    Me.CmbBranchName.Name = "CmbBranchName"
    '
    'Label14
    '
    Me.Label14.BackColor = System.Drawing.Color.Transparent
    Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label14, "Label14")
    Me.Label14.ForeColor = System.Drawing.Color.Black
    Me.Label14.Name = "Label14"
    '
    'Label8
    '
    Me.Label8.BackColor = System.Drawing.Color.Transparent
    Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label8, "Label8")
    Me.Label8.ForeColor = System.Drawing.Color.Black
    Me.Label8.Name = "Label8"
    Me.Label8.Tag = ""
    '
    'CmbTypeEmp
    '
    Me.CmbTypeEmp.BackColor = System.Drawing.SystemColors.Control
    Me.CmbTypeEmp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.CmbTypeEmp, "CmbTypeEmp")
    Me.CmbTypeEmp.ForeColor = System.Drawing.Color.Navy
    Me.CmbTypeEmp.FormattingEnabled = True
    Me.CmbTypeEmp.Items.AddRange(New Object() {resources.GetString("CmbTypeEmp.Items"), resources.GetString("CmbTypeEmp.Items1"), resources.GetString("CmbTypeEmp.Items2")})
    Me.CmbTypeEmp.Name = "CmbTypeEmp"
    '
    'DataGridView2
    '
    Me.DataGridView2.AllowUserToAddRows = False
    DataGridViewCellStyle14.BackColor = System.Drawing.Color.LightCyan
    Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
    Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
    DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    DataGridViewCellStyle15.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
    DataGridViewCellStyle15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
    resources.ApplyResources(Me.DataGridView2, "DataGridView2")
    Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    Me.DataGridView2.ColumnHeadersVisible = False
    Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.S, Me.EmployeeCode, Me.EmployeeNameA, Me.Days, Me.AbsentH, Me.AbsentM, Me.AvertimeH, Me.AvertimeM, Me.NetAbsentH, Me.NetAbsentM, Me.SalaryNet, Me.AbsentNet, Me.NetAbsentNet, Me.AvertimeNet, Me.AmountAb})
    Me.DataGridView2.Cursor = System.Windows.Forms.Cursors.Hand
    DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle16.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
    DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle16
    Me.DataGridView2.EnableHeadersVisualStyles = False
    Me.DataGridView2.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.DataGridView2.Name = "DataGridView2"
    Me.DataGridView2.ReadOnly = True
    Me.DataGridView2.RowHeadersVisible = False
    Me.DataGridView2.RowTemplate.Height = 30
    Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    '
    'S
    '
    Me.S.DataPropertyName = "S"
    DataGridViewCellStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.S.DefaultCellStyle = DataGridViewCellStyle17
    resources.ApplyResources(Me.S, "S")
    Me.S.Name = "S"
    Me.S.ReadOnly = True
    Me.S.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.S.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'EmployeeCode
    '
    Me.EmployeeCode.DataPropertyName = "EmployeeCode"
    resources.ApplyResources(Me.EmployeeCode, "EmployeeCode")
    Me.EmployeeCode.Name = "EmployeeCode"
    Me.EmployeeCode.ReadOnly = True
    Me.EmployeeCode.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.EmployeeCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'EmployeeNameA
    '
    Me.EmployeeNameA.DataPropertyName = "EmployeeNameA"
    resources.ApplyResources(Me.EmployeeNameA, "EmployeeNameA")
    Me.EmployeeNameA.Name = "EmployeeNameA"
    Me.EmployeeNameA.ReadOnly = True
    Me.EmployeeNameA.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.EmployeeNameA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Days
    '
    Me.Days.DataPropertyName = "Days"
    DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Navy
    Me.Days.DefaultCellStyle = DataGridViewCellStyle18
    resources.ApplyResources(Me.Days, "Days")
    Me.Days.Name = "Days"
    Me.Days.ReadOnly = True
    Me.Days.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Days.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'AbsentH
    '
    Me.AbsentH.DataPropertyName = "AbsentH"
    DataGridViewCellStyle19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.AbsentH.DefaultCellStyle = DataGridViewCellStyle19
    resources.ApplyResources(Me.AbsentH, "AbsentH")
    Me.AbsentH.Name = "AbsentH"
    Me.AbsentH.ReadOnly = True
    Me.AbsentH.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.AbsentH.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'AbsentM
    '
    Me.AbsentM.DataPropertyName = "AbsentM"
    DataGridViewCellStyle20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.AbsentM.DefaultCellStyle = DataGridViewCellStyle20
    resources.ApplyResources(Me.AbsentM, "AbsentM")
    Me.AbsentM.Name = "AbsentM"
    Me.AbsentM.ReadOnly = True
    Me.AbsentM.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.AbsentM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'AvertimeH
    '
    Me.AvertimeH.DataPropertyName = "AvertimeH"
    DataGridViewCellStyle21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.AvertimeH.DefaultCellStyle = DataGridViewCellStyle21
    resources.ApplyResources(Me.AvertimeH, "AvertimeH")
    Me.AvertimeH.Name = "AvertimeH"
    Me.AvertimeH.ReadOnly = True
    Me.AvertimeH.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.AvertimeH.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'AvertimeM
    '
    Me.AvertimeM.DataPropertyName = "AvertimeM"
    DataGridViewCellStyle22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.AvertimeM.DefaultCellStyle = DataGridViewCellStyle22
    resources.ApplyResources(Me.AvertimeM, "AvertimeM")
    Me.AvertimeM.Name = "AvertimeM"
    Me.AvertimeM.ReadOnly = True
    Me.AvertimeM.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.AvertimeM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'NetAbsentH
    '
    Me.NetAbsentH.DataPropertyName = "NetAbsentH"
    DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Maroon
    Me.NetAbsentH.DefaultCellStyle = DataGridViewCellStyle23
    resources.ApplyResources(Me.NetAbsentH, "NetAbsentH")
    Me.NetAbsentH.Name = "NetAbsentH"
    Me.NetAbsentH.ReadOnly = True
    Me.NetAbsentH.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.NetAbsentH.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'NetAbsentM
    '
    Me.NetAbsentM.DataPropertyName = "NetAbsentM"
    DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Maroon
    Me.NetAbsentM.DefaultCellStyle = DataGridViewCellStyle24
    resources.ApplyResources(Me.NetAbsentM, "NetAbsentM")
    Me.NetAbsentM.Name = "NetAbsentM"
    Me.NetAbsentM.ReadOnly = True
    Me.NetAbsentM.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.NetAbsentM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'SalaryNet
    '
    Me.SalaryNet.DataPropertyName = "SalaryNet"
    DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Maroon
    DataGridViewCellStyle25.Format = "N2"
    DataGridViewCellStyle25.NullValue = Nothing
    Me.SalaryNet.DefaultCellStyle = DataGridViewCellStyle25
    resources.ApplyResources(Me.SalaryNet, "SalaryNet")
    Me.SalaryNet.Name = "SalaryNet"
    Me.SalaryNet.ReadOnly = True
    Me.SalaryNet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.SalaryNet.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'AbsentNet
    '
    Me.AbsentNet.DataPropertyName = "AbsentNet"
    DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Navy
    DataGridViewCellStyle26.Format = "N2"
    DataGridViewCellStyle26.NullValue = Nothing
    Me.AbsentNet.DefaultCellStyle = DataGridViewCellStyle26
    resources.ApplyResources(Me.AbsentNet, "AbsentNet")
    Me.AbsentNet.Name = "AbsentNet"
    Me.AbsentNet.ReadOnly = True
    Me.AbsentNet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.AbsentNet.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'NetAbsentNet
    '
    Me.NetAbsentNet.DataPropertyName = "NetAbsentNet"
    DataGridViewCellStyle27.ForeColor = System.Drawing.Color.Navy
    DataGridViewCellStyle27.Format = "N2"
    DataGridViewCellStyle27.NullValue = Nothing
    Me.NetAbsentNet.DefaultCellStyle = DataGridViewCellStyle27
    resources.ApplyResources(Me.NetAbsentNet, "NetAbsentNet")
    Me.NetAbsentNet.Name = "NetAbsentNet"
    Me.NetAbsentNet.ReadOnly = True
    Me.NetAbsentNet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.NetAbsentNet.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'AvertimeNet
    '
    Me.AvertimeNet.DataPropertyName = "AvertimeNet"
    DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Green
    DataGridViewCellStyle28.Format = "N2"
    DataGridViewCellStyle28.NullValue = Nothing
    Me.AvertimeNet.DefaultCellStyle = DataGridViewCellStyle28
    resources.ApplyResources(Me.AvertimeNet, "AvertimeNet")
    Me.AvertimeNet.Name = "AvertimeNet"
    Me.AvertimeNet.ReadOnly = True
    Me.AvertimeNet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.AvertimeNet.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'AmountAb
    '
    Me.AmountAb.DataPropertyName = "AmountAb"
    DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Maroon
    DataGridViewCellStyle29.Format = "N2"
    DataGridViewCellStyle29.NullValue = Nothing
    Me.AmountAb.DefaultCellStyle = DataGridViewCellStyle29
    resources.ApplyResources(Me.AmountAb, "AmountAb")
    Me.AmountAb.Name = "AmountAb"
    Me.AmountAb.ReadOnly = True
    Me.AmountAb.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.AmountAb.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Label4
    '
    Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label4, "Label4")
    Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label4.Name = "Label4"
    '
    'Label5
    '
    Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label5, "Label5")
    Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label5.Name = "Label5"
    '
    'Label6
    '
    Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label6, "Label6")
    Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label6.Name = "Label6"
    '
    'Label9
    '
    Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label9, "Label9")
    Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label9.Name = "Label9"
    '
    'Label10
    '
    Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label10, "Label10")
    Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label10.Name = "Label10"
    '
    'Label12
    '
    Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label12, "Label12")
    Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label12.Name = "Label12"
    '
    'bgrLongProcess
    '
    '
    'prgLongProcess
    '
    resources.ApplyResources(Me.prgLongProcess, "prgLongProcess")
    Me.prgLongProcess.Name = "prgLongProcess"
    '
    'CmbNationality
    '
    Me.CmbNationality.BackColor = System.Drawing.SystemColors.Control
    Me.CmbNationality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.CmbNationality, "CmbNationality")
    Me.CmbNationality.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.CmbNationality.FormattingEnabled = True
    Me.CmbNationality.Name = "CmbNationality"
    '
    'Label13
    '
    Me.Label13.BackColor = System.Drawing.Color.Transparent
    Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label13, "Label13")
    Me.Label13.ForeColor = System.Drawing.Color.Black
    Me.Label13.Name = "Label13"
    '
    'BtnDetails
    '
    Me.BtnDetails.BackColor = System.Drawing.Color.Transparent
    Me.BtnDetails.Cursor = System.Windows.Forms.Cursors.Hand
    resources.ApplyResources(Me.BtnDetails, "BtnDetails")
    Me.BtnDetails.ForeColor = System.Drawing.Color.Black
    Me.BtnDetails.Image = My.Resources.Resources.Zoom
    Me.BtnDetails.Name = "BtnDetails"
    Me.BtnDetails.UseVisualStyleBackColor = False
    '
    'BtnPrint
    '
    Me.BtnPrint.BackColor = System.Drawing.Color.Transparent
    resources.ApplyResources(Me.BtnPrint, "BtnPrint")
    Me.BtnPrint.ForeColor = System.Drawing.Color.Black
    Me.BtnPrint.Image = My.Resources.Resources.Printer
    Me.BtnPrint.Name = "BtnPrint"
    Me.BtnPrint.UseVisualStyleBackColor = False
    '
    'BtnExit
    '
    Me.BtnExit.BackColor = System.Drawing.Color.Transparent
    resources.ApplyResources(Me.BtnExit, "BtnExit")
    Me.BtnExit.ForeColor = System.Drawing.Color.Black
    Me.BtnExit.Image = My.Resources.Resources.Power
    Me.BtnExit.Name = "BtnExit"
    Me.BtnExit.UseVisualStyleBackColor = False
    '
    'Label7
    '
    Me.Label7.BackColor = System.Drawing.Color.Transparent
    Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label7, "Label7")
    Me.Label7.ForeColor = System.Drawing.Color.Black
    Me.Label7.Name = "Label7"
    '
    'Label15
    '
    Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label15, "Label15")
    Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label15.Name = "Label15"
    '
    'Label16
    '
    Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label16, "Label16")
    Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label16.Name = "Label16"
    '
    'Label17
    '
    Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label17, "Label17")
    Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label17.Name = "Label17"
    '
    'Label18
    '
    Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label18, "Label18")
    Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label18.Name = "Label18"
    '
    'Label19
    '
    Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label19, "Label19")
    Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label19.Name = "Label19"
    '
    'Label20
    '
    Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label20, "Label20")
    Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label20.Name = "Label20"
    '
    'Label21
    '
    Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label21, "Label21")
    Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label21.Name = "Label21"
    '
    'Label22
    '
    Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label22, "Label22")
    Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label22.Name = "Label22"
    '
    'Label24
    '
    Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label24, "Label24")
    Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label24.Name = "Label24"
    '
    'Label25
    '
    Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label25, "Label25")
    Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label25.Name = "Label25"
    '
    'Label26
    '
    Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label26, "Label26")
    Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label26.Name = "Label26"
    '
    'Label27
    '
    Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label27, "Label27")
    Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label27.Name = "Label27"
    '
    'Label28
    '
    Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label28, "Label28")
    Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label28.Name = "Label28"
    '
    'Label29
    '
    Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label29, "Label29")
    Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label29.Name = "Label29"
    '
    'Label93
    '
    Me.Label93.BackColor = System.Drawing.Color.Transparent
    Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label93, "Label93")
    Me.Label93.ForeColor = System.Drawing.Color.Black
    Me.Label93.Name = "Label93"
    '
    'CmbQualification
    '
    Me.CmbQualification.BackColor = System.Drawing.SystemColors.Control
    Me.CmbQualification.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.CmbQualification, "CmbQualification")
    Me.CmbQualification.FormattingEnabled = True
    Me.CmbQualification.Name = "CmbQualification"
    '
    'CmbJobManager
    '
    Me.CmbJobManager.BackColor = System.Drawing.SystemColors.Control
    Me.CmbJobManager.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.CmbJobManager, "CmbJobManager")
    Me.CmbJobManager.FormattingEnabled = True
    Me.CmbJobManager.Name = "CmbJobManager"
    Me.CmbJobManager.Sorted = True
    '
    'Label30
    '
    Me.Label30.BackColor = System.Drawing.Color.Transparent
    Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.Label30, "Label30")
    Me.Label30.Name = "Label30"
    Me.Label30.Tag = " "
    '
    'FrmReportSumAttendance
    '
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.Controls.Add(Me.CmbJobManager)
    Me.Controls.Add(Me.Label30)
    Me.Controls.Add(Me.Label93)
    Me.Controls.Add(Me.CmbQualification)
    Me.Controls.Add(Me.Label29)
    Me.Controls.Add(Me.Label28)
    Me.Controls.Add(Me.Label26)
    Me.Controls.Add(Me.Label27)
    Me.Controls.Add(Me.Label24)
    Me.Controls.Add(Me.Label25)
    Me.Controls.Add(Me.Label22)
    Me.Controls.Add(Me.Label21)
    Me.Controls.Add(Me.Label20)
    Me.Controls.Add(Me.Label19)
    Me.Controls.Add(Me.Label18)
    Me.Controls.Add(Me.Label17)
    Me.Controls.Add(Me.Label16)
    Me.Controls.Add(Me.Label15)
    Me.Controls.Add(Me.Label7)
    Me.Controls.Add(Me.CmbNationality)
    Me.Controls.Add(Me.Label13)
    Me.Controls.Add(Me.Label8)
    Me.Controls.Add(Me.Label14)
    Me.Controls.Add(Me.CmbStatsAtt)
    Me.Controls.Add(Me.prgLongProcess)
    Me.Controls.Add(Me.CmbBranchName)
    Me.Controls.Add(Me.Label12)
    Me.Controls.Add(Me.Label10)
    Me.Controls.Add(Me.Label9)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.CmbTypeEmp)
    Me.Controls.Add(Me.CmbStatus)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.DTTo)
    Me.Controls.Add(Me.DTFrom)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.CmbJobDepartment)
    Me.Controls.Add(Me.Label89)
    Me.Controls.Add(Me.BtnDetails)
    Me.Controls.Add(Me.Label23)
    Me.Controls.Add(Me.CmbEmpNo)
    Me.Controls.Add(Me.CmbEmpName)
    Me.Controls.Add(Me.BtnPrint)
    Me.Controls.Add(Me.BtnExit)
    Me.Controls.Add(Me.Label11)
    Me.Controls.Add(Me.DataGridView2)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
    Me.MaximizeBox = False
    Me.Name = "FrmReportSumAttendance"
    Me.ShowIcon = False
    CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents BtnPrint As System.Windows.Forms.Button
  Friend WithEvents BtnExit As System.Windows.Forms.Button
  Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
  Friend WithEvents CmbEmpName As System.Windows.Forms.ComboBox
  Friend WithEvents CmbEmpNo As System.Windows.Forms.ComboBox
  Friend WithEvents Label23 As System.Windows.Forms.Label
  Friend WithEvents BtnDetails As System.Windows.Forms.Button
  Friend WithEvents CmbJobDepartment As System.Windows.Forms.ComboBox
  Friend WithEvents Label89 As System.Windows.Forms.Label
  Friend WithEvents DTTo As System.Windows.Forms.DateTimePicker
  Friend WithEvents DTFrom As System.Windows.Forms.DateTimePicker
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents CmbStatus As System.Windows.Forms.ComboBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents CmbBranchName As System.Windows.Forms.ComboBox
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents CmbTypeEmp As System.Windows.Forms.ComboBox
  Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents bgrLongProcess As System.ComponentModel.BackgroundWorker
  Friend WithEvents prgLongProcess As System.Windows.Forms.ProgressBar
  Friend WithEvents CmbStatsAtt As System.Windows.Forms.ComboBox
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents CmbNationality As System.Windows.Forms.ComboBox
  Friend WithEvents Label13 As System.Windows.Forms.Label
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents Label19 As System.Windows.Forms.Label
  Friend WithEvents Label20 As System.Windows.Forms.Label
  Friend WithEvents Label21 As System.Windows.Forms.Label
  Friend WithEvents Label22 As System.Windows.Forms.Label
  Friend WithEvents Label24 As System.Windows.Forms.Label
  Friend WithEvents Label25 As System.Windows.Forms.Label
  Friend WithEvents Label26 As System.Windows.Forms.Label
  Friend WithEvents Label27 As System.Windows.Forms.Label
  Friend WithEvents Label28 As System.Windows.Forms.Label
  Friend WithEvents Label29 As System.Windows.Forms.Label
  Friend WithEvents S As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents EmployeeNameA As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Days As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents AbsentH As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents AbsentM As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents AvertimeH As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents AvertimeM As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents NetAbsentH As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents NetAbsentM As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents SalaryNet As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents AbsentNet As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents NetAbsentNet As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents AvertimeNet As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents AmountAb As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Label93 As System.Windows.Forms.Label
  Friend WithEvents CmbQualification As System.Windows.Forms.ComboBox
  Friend WithEvents CmbJobManager As System.Windows.Forms.ComboBox
  Friend WithEvents Label30 As System.Windows.Forms.Label
End Class
