<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOptionsSystem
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabGeneral = New System.Windows.Forms.TabPage()
        Me.TabAlerts = New System.Windows.Forms.TabPage()
        Me.TabAttendance = New System.Windows.Forms.TabPage()
        Me.TabService = New System.Windows.Forms.TabPage()
        Me.TabBackup = New System.Windows.Forms.TabPage()
        Me.LblTypeCalendar = New System.Windows.Forms.Label()
        Me.CmbTypeCalendar = New System.Windows.Forms.ComboBox()
        Me.ChkShowIcons = New System.Windows.Forms.CheckBox()
        Me.ChkPrintNameC = New System.Windows.Forms.CheckBox()
        Me.LblAramDays = New System.Windows.Forms.Label()
        Me.ChkAramPossPort = New System.Windows.Forms.CheckBox()
        Me.NumAramPossPortDay = New System.Windows.Forms.NumericUpDown()
        Me.ChkAramCon = New System.Windows.Forms.CheckBox()
        Me.NumAramConDay = New System.Windows.Forms.NumericUpDown()
        Me.ChkAramDocument = New System.Windows.Forms.CheckBox()
        Me.NumAramDocumentDay = New System.Windows.Forms.NumericUpDown()
        Me.ChkAramOhd = New System.Windows.Forms.CheckBox()
        Me.NumAramDocumentOhda = New System.Windows.Forms.NumericUpDown()
        Me.ChkAramLeave = New System.Windows.Forms.CheckBox()
        Me.NumAramLeaveDay = New System.Windows.Forms.NumericUpDown()
        Me.LblOpenPeriodOne = New System.Windows.Forms.Label()
        Me.NumOpenPeriodOne = New System.Windows.Forms.NumericUpDown()
        Me.LblOpenPeriodTwo = New System.Windows.Forms.Label()
        Me.NumOpenPeriodTwo = New System.Windows.Forms.NumericUpDown()
        Me.LblClosePeriodOne = New System.Windows.Forms.Label()
        Me.NumClosePeriodOne = New System.Windows.Forms.NumericUpDown()
        Me.LblClosePeriodTwo = New System.Windows.Forms.Label()
        Me.NumClosePeriodTwo = New System.Windows.Forms.NumericUpDown()
        Me.LblChAbsent = New System.Windows.Forms.Label()
        Me.CmbChAbsent = New System.Windows.Forms.ComboBox()
        Me.LblDayMoType = New System.Windows.Forms.Label()
        Me.CmbDayMoType = New System.Windows.Forms.ComboBox()
        Me.LblChkBouns = New System.Windows.Forms.Label()
        Me.CmbChkBouns = New System.Windows.Forms.ComboBox()
        Me.LblBounsYears = New System.Windows.Forms.Label()
        Me.NumBounsYears = New System.Windows.Forms.NumericUpDown()
        Me.LblBounsDays = New System.Windows.Forms.Label()
        Me.NumBounsDays = New System.Windows.Forms.NumericUpDown()
        Me.LblBounsFiveYear = New System.Windows.Forms.Label()
        Me.NumBounsFiveYear = New System.Windows.Forms.NumericUpDown()
        Me.LblLeaveYears = New System.Windows.Forms.Label()
        Me.NumLeaveYears = New System.Windows.Forms.NumericUpDown()
        Me.LblLeaveFiveYear = New System.Windows.Forms.Label()
        Me.NumLeaveFiveYear = New System.Windows.Forms.NumericUpDown()
        Me.ChkCeateBackupExitP = New System.Windows.Forms.CheckBox()
        Me.LblBackupPath = New System.Windows.Forms.Label()
        Me.TxtBackupPath = New System.Windows.Forms.TextBox()
        Me.BtnBackupPath = New System.Windows.Forms.Button()
        Me.LblBackupPathDoc = New System.Windows.Forms.Label()
        Me.TxtBackupPathDoc = New System.Windows.Forms.TextBox()
        Me.BtnBackupPathDoc = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnUndo = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabGeneral.SuspendLayout()
        Me.TabAlerts.SuspendLayout()
        Me.TabAttendance.SuspendLayout()
        Me.TabService.SuspendLayout()
        Me.TabBackup.SuspendLayout()
        CType(Me.NumAramPossPortDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumAramConDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumAramDocumentDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumAramDocumentOhda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumAramLeaveDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumOpenPeriodOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumOpenPeriodTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumClosePeriodOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumClosePeriodTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBounsYears, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBounsDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBounsFiveYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumLeaveYears, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumLeaveFiveYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabGeneral)
        Me.TabControl1.Controls.Add(Me.TabAlerts)
        Me.TabControl1.Controls.Add(Me.TabAttendance)
        Me.TabControl1.Controls.Add(Me.TabService)
        Me.TabControl1.Controls.Add(Me.TabBackup)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(616, 330)
        '
        'TabGeneral
        '
        Me.TabGeneral.Controls.Add(Me.ChkPrintNameC)
        Me.TabGeneral.Controls.Add(Me.ChkShowIcons)
        Me.TabGeneral.Controls.Add(Me.CmbTypeCalendar)
        Me.TabGeneral.Controls.Add(Me.LblTypeCalendar)
        Me.TabGeneral.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabGeneral.Location = New System.Drawing.Point(4, 26)
        Me.TabGeneral.Name = "TabGeneral"
        Me.TabGeneral.Size = New System.Drawing.Size(608, 300)
        Me.TabGeneral.TabIndex = 0
        Me.TabGeneral.Text = "General"
        '
        'TabAlerts
        '
        Me.TabAlerts.Controls.Add(Me.NumAramLeaveDay)
        Me.TabAlerts.Controls.Add(Me.ChkAramLeave)
        Me.TabAlerts.Controls.Add(Me.NumAramDocumentOhda)
        Me.TabAlerts.Controls.Add(Me.ChkAramOhd)
        Me.TabAlerts.Controls.Add(Me.NumAramDocumentDay)
        Me.TabAlerts.Controls.Add(Me.ChkAramDocument)
        Me.TabAlerts.Controls.Add(Me.NumAramConDay)
        Me.TabAlerts.Controls.Add(Me.ChkAramCon)
        Me.TabAlerts.Controls.Add(Me.NumAramPossPortDay)
        Me.TabAlerts.Controls.Add(Me.ChkAramPossPort)
        Me.TabAlerts.Controls.Add(Me.LblAramDays)
        Me.TabAlerts.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabAlerts.Location = New System.Drawing.Point(4, 26)
        Me.TabAlerts.Name = "TabAlerts"
        Me.TabAlerts.Size = New System.Drawing.Size(608, 300)
        Me.TabAlerts.TabIndex = 1
        Me.TabAlerts.Text = "Alerts"
        '
        'TabAttendance
        '
        Me.TabAttendance.Controls.Add(Me.CmbDayMoType)
        Me.TabAttendance.Controls.Add(Me.LblDayMoType)
        Me.TabAttendance.Controls.Add(Me.CmbChAbsent)
        Me.TabAttendance.Controls.Add(Me.LblChAbsent)
        Me.TabAttendance.Controls.Add(Me.NumClosePeriodTwo)
        Me.TabAttendance.Controls.Add(Me.LblClosePeriodTwo)
        Me.TabAttendance.Controls.Add(Me.NumClosePeriodOne)
        Me.TabAttendance.Controls.Add(Me.LblClosePeriodOne)
        Me.TabAttendance.Controls.Add(Me.NumOpenPeriodTwo)
        Me.TabAttendance.Controls.Add(Me.LblOpenPeriodTwo)
        Me.TabAttendance.Controls.Add(Me.NumOpenPeriodOne)
        Me.TabAttendance.Controls.Add(Me.LblOpenPeriodOne)
        Me.TabAttendance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabAttendance.Location = New System.Drawing.Point(4, 26)
        Me.TabAttendance.Name = "TabAttendance"
        Me.TabAttendance.Size = New System.Drawing.Size(608, 300)
        Me.TabAttendance.TabIndex = 2
        Me.TabAttendance.Text = "Attendance"
        '
        'TabService
        '
        Me.TabService.Controls.Add(Me.NumLeaveFiveYear)
        Me.TabService.Controls.Add(Me.LblLeaveFiveYear)
        Me.TabService.Controls.Add(Me.NumLeaveYears)
        Me.TabService.Controls.Add(Me.LblLeaveYears)
        Me.TabService.Controls.Add(Me.NumBounsFiveYear)
        Me.TabService.Controls.Add(Me.LblBounsFiveYear)
        Me.TabService.Controls.Add(Me.NumBounsDays)
        Me.TabService.Controls.Add(Me.LblBounsDays)
        Me.TabService.Controls.Add(Me.NumBounsYears)
        Me.TabService.Controls.Add(Me.LblBounsYears)
        Me.TabService.Controls.Add(Me.CmbChkBouns)
        Me.TabService.Controls.Add(Me.LblChkBouns)
        Me.TabService.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabService.Location = New System.Drawing.Point(4, 26)
        Me.TabService.Name = "TabService"
        Me.TabService.Size = New System.Drawing.Size(608, 300)
        Me.TabService.TabIndex = 3
        Me.TabService.Text = "End of service and leave"
        '
        'TabBackup
        '
        Me.TabBackup.Controls.Add(Me.BtnBackupPathDoc)
        Me.TabBackup.Controls.Add(Me.TxtBackupPathDoc)
        Me.TabBackup.Controls.Add(Me.LblBackupPathDoc)
        Me.TabBackup.Controls.Add(Me.BtnBackupPath)
        Me.TabBackup.Controls.Add(Me.TxtBackupPath)
        Me.TabBackup.Controls.Add(Me.LblBackupPath)
        Me.TabBackup.Controls.Add(Me.ChkCeateBackupExitP)
        Me.TabBackup.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabBackup.Location = New System.Drawing.Point(4, 26)
        Me.TabBackup.Name = "TabBackup"
        Me.TabBackup.Size = New System.Drawing.Size(608, 300)
        Me.TabBackup.TabIndex = 4
        Me.TabBackup.Text = "Backup"
        '
        'LblTypeCalendar
        '
        Me.LblTypeCalendar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTypeCalendar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTypeCalendar.Location = New System.Drawing.Point(16, 20)
        Me.LblTypeCalendar.Name = "LblTypeCalendar"
        Me.LblTypeCalendar.Size = New System.Drawing.Size(250, 23)
        Me.LblTypeCalendar.Text = "Calendar of the dates"
        Me.LblTypeCalendar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTypeCalendar
        '
        Me.CmbTypeCalendar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTypeCalendar.FormattingEnabled = True
        Me.CmbTypeCalendar.Items.AddRange(New Object() {"Gregorian", "Hijri"})
        Me.CmbTypeCalendar.Location = New System.Drawing.Point(276, 20)
        Me.CmbTypeCalendar.Name = "CmbTypeCalendar"
        Me.CmbTypeCalendar.Size = New System.Drawing.Size(200, 23)
        '
        'ChkShowIcons
        '
        Me.ChkShowIcons.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChkShowIcons.Location = New System.Drawing.Point(16, 60)
        Me.ChkShowIcons.Name = "ChkShowIcons"
        Me.ChkShowIcons.Size = New System.Drawing.Size(460, 24)
        Me.ChkShowIcons.Text = "Open the icons screen at start"
        Me.ChkShowIcons.UseVisualStyleBackColor = True
        '
        'ChkPrintNameC
        '
        Me.ChkPrintNameC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChkPrintNameC.Location = New System.Drawing.Point(16, 95)
        Me.ChkPrintNameC.Name = "ChkPrintNameC"
        Me.ChkPrintNameC.Size = New System.Drawing.Size(460, 24)
        Me.ChkPrintNameC.Text = "Print the company name on the reports"
        Me.ChkPrintNameC.UseVisualStyleBackColor = True
        '
        'LblAramDays
        '
        Me.LblAramDays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAramDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblAramDays.Location = New System.Drawing.Point(376, 12)
        Me.LblAramDays.Name = "LblAramDays"
        Me.LblAramDays.Size = New System.Drawing.Size(100, 23)
        Me.LblAramDays.Text = "Days ahead"
        Me.LblAramDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkAramPossPort
        '
        Me.ChkAramPossPort.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChkAramPossPort.Location = New System.Drawing.Point(16, 45)
        Me.ChkAramPossPort.Name = "ChkAramPossPort"
        Me.ChkAramPossPort.Size = New System.Drawing.Size(340, 24)
        Me.ChkAramPossPort.Text = "Passports and residence permits ending"
        Me.ChkAramPossPort.UseVisualStyleBackColor = True
        '
        'NumAramPossPortDay
        '
        Me.NumAramPossPortDay.DecimalPlaces = 0
        Me.NumAramPossPortDay.Location = New System.Drawing.Point(376, 45)
        Me.NumAramPossPortDay.Maximum = New Decimal(New Integer() {3650, 0, 0, 0})
        Me.NumAramPossPortDay.Name = "NumAramPossPortDay"
        Me.NumAramPossPortDay.Size = New System.Drawing.Size(100, 23)
        Me.NumAramPossPortDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChkAramCon
        '
        Me.ChkAramCon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChkAramCon.Location = New System.Drawing.Point(16, 85)
        Me.ChkAramCon.Name = "ChkAramCon"
        Me.ChkAramCon.Size = New System.Drawing.Size(340, 24)
        Me.ChkAramCon.Text = "Contracts ending"
        Me.ChkAramCon.UseVisualStyleBackColor = True
        '
        'NumAramConDay
        '
        Me.NumAramConDay.DecimalPlaces = 0
        Me.NumAramConDay.Location = New System.Drawing.Point(376, 85)
        Me.NumAramConDay.Maximum = New Decimal(New Integer() {3650, 0, 0, 0})
        Me.NumAramConDay.Name = "NumAramConDay"
        Me.NumAramConDay.Size = New System.Drawing.Size(100, 23)
        Me.NumAramConDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChkAramDocument
        '
        Me.ChkAramDocument.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChkAramDocument.Location = New System.Drawing.Point(16, 125)
        Me.ChkAramDocument.Name = "ChkAramDocument"
        Me.ChkAramDocument.Size = New System.Drawing.Size(340, 24)
        Me.ChkAramDocument.Text = "Company documents ending"
        Me.ChkAramDocument.UseVisualStyleBackColor = True
        '
        'NumAramDocumentDay
        '
        Me.NumAramDocumentDay.DecimalPlaces = 0
        Me.NumAramDocumentDay.Location = New System.Drawing.Point(376, 125)
        Me.NumAramDocumentDay.Maximum = New Decimal(New Integer() {3650, 0, 0, 0})
        Me.NumAramDocumentDay.Name = "NumAramDocumentDay"
        Me.NumAramDocumentDay.Size = New System.Drawing.Size(100, 23)
        Me.NumAramDocumentDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChkAramOhd
        '
        Me.ChkAramOhd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChkAramOhd.Location = New System.Drawing.Point(16, 165)
        Me.ChkAramOhd.Name = "ChkAramOhd"
        Me.ChkAramOhd.Size = New System.Drawing.Size(340, 24)
        Me.ChkAramOhd.Text = "Custody due"
        Me.ChkAramOhd.UseVisualStyleBackColor = True
        '
        'NumAramDocumentOhda
        '
        Me.NumAramDocumentOhda.DecimalPlaces = 0
        Me.NumAramDocumentOhda.Location = New System.Drawing.Point(376, 165)
        Me.NumAramDocumentOhda.Maximum = New Decimal(New Integer() {3650, 0, 0, 0})
        Me.NumAramDocumentOhda.Name = "NumAramDocumentOhda"
        Me.NumAramDocumentOhda.Size = New System.Drawing.Size(100, 23)
        Me.NumAramDocumentOhda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChkAramLeave
        '
        Me.ChkAramLeave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChkAramLeave.Location = New System.Drawing.Point(16, 205)
        Me.ChkAramLeave.Name = "ChkAramLeave"
        Me.ChkAramLeave.Size = New System.Drawing.Size(340, 24)
        Me.ChkAramLeave.Text = "Leaves ending"
        Me.ChkAramLeave.UseVisualStyleBackColor = True
        '
        'NumAramLeaveDay
        '
        Me.NumAramLeaveDay.DecimalPlaces = 0
        Me.NumAramLeaveDay.Location = New System.Drawing.Point(376, 205)
        Me.NumAramLeaveDay.Maximum = New Decimal(New Integer() {3650, 0, 0, 0})
        Me.NumAramLeaveDay.Name = "NumAramLeaveDay"
        Me.NumAramLeaveDay.Size = New System.Drawing.Size(100, 23)
        Me.NumAramLeaveDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblOpenPeriodOne
        '
        Me.LblOpenPeriodOne.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOpenPeriodOne.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblOpenPeriodOne.Location = New System.Drawing.Point(16, 20)
        Me.LblOpenPeriodOne.Name = "LblOpenPeriodOne"
        Me.LblOpenPeriodOne.Size = New System.Drawing.Size(300, 23)
        Me.LblOpenPeriodOne.Text = "Check-in allowance, first period (hours)"
        Me.LblOpenPeriodOne.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumOpenPeriodOne
        '
        Me.NumOpenPeriodOne.DecimalPlaces = 2
        Me.NumOpenPeriodOne.Location = New System.Drawing.Point(326, 20)
        Me.NumOpenPeriodOne.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NumOpenPeriodOne.Name = "NumOpenPeriodOne"
        Me.NumOpenPeriodOne.Size = New System.Drawing.Size(100, 23)
        Me.NumOpenPeriodOne.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblOpenPeriodTwo
        '
        Me.LblOpenPeriodTwo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOpenPeriodTwo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblOpenPeriodTwo.Location = New System.Drawing.Point(16, 55)
        Me.LblOpenPeriodTwo.Name = "LblOpenPeriodTwo"
        Me.LblOpenPeriodTwo.Size = New System.Drawing.Size(300, 23)
        Me.LblOpenPeriodTwo.Text = "Check-in allowance, second period (hours)"
        Me.LblOpenPeriodTwo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumOpenPeriodTwo
        '
        Me.NumOpenPeriodTwo.DecimalPlaces = 2
        Me.NumOpenPeriodTwo.Location = New System.Drawing.Point(326, 55)
        Me.NumOpenPeriodTwo.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NumOpenPeriodTwo.Name = "NumOpenPeriodTwo"
        Me.NumOpenPeriodTwo.Size = New System.Drawing.Size(100, 23)
        Me.NumOpenPeriodTwo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblClosePeriodOne
        '
        Me.LblClosePeriodOne.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblClosePeriodOne.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblClosePeriodOne.Location = New System.Drawing.Point(16, 90)
        Me.LblClosePeriodOne.Name = "LblClosePeriodOne"
        Me.LblClosePeriodOne.Size = New System.Drawing.Size(300, 23)
        Me.LblClosePeriodOne.Text = "Check-out allowance, first period (hours)"
        Me.LblClosePeriodOne.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumClosePeriodOne
        '
        Me.NumClosePeriodOne.DecimalPlaces = 2
        Me.NumClosePeriodOne.Location = New System.Drawing.Point(326, 90)
        Me.NumClosePeriodOne.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NumClosePeriodOne.Name = "NumClosePeriodOne"
        Me.NumClosePeriodOne.Size = New System.Drawing.Size(100, 23)
        Me.NumClosePeriodOne.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblClosePeriodTwo
        '
        Me.LblClosePeriodTwo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblClosePeriodTwo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblClosePeriodTwo.Location = New System.Drawing.Point(16, 125)
        Me.LblClosePeriodTwo.Name = "LblClosePeriodTwo"
        Me.LblClosePeriodTwo.Size = New System.Drawing.Size(300, 23)
        Me.LblClosePeriodTwo.Text = "Check-out allowance, second period (hours)"
        Me.LblClosePeriodTwo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumClosePeriodTwo
        '
        Me.NumClosePeriodTwo.DecimalPlaces = 2
        Me.NumClosePeriodTwo.Location = New System.Drawing.Point(326, 125)
        Me.NumClosePeriodTwo.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NumClosePeriodTwo.Name = "NumClosePeriodTwo"
        Me.NumClosePeriodTwo.Size = New System.Drawing.Size(100, 23)
        Me.NumClosePeriodTwo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblChAbsent
        '
        Me.LblChAbsent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblChAbsent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblChAbsent.Location = New System.Drawing.Point(16, 160)
        Me.LblChAbsent.Name = "LblChAbsent"
        Me.LblChAbsent.Size = New System.Drawing.Size(300, 23)
        Me.LblChAbsent.Text = "Day rate of an absence"
        Me.LblChAbsent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbChAbsent
        '
        Me.CmbChAbsent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbChAbsent.FormattingEnabled = True
        Me.CmbChAbsent.Items.AddRange(New Object() {"Basic salary", "Total salary", "Basic and housing", "Basic, housing and other allowances", "Basic and transport"})
        Me.CmbChAbsent.Location = New System.Drawing.Point(326, 160)
        Me.CmbChAbsent.Name = "CmbChAbsent"
        Me.CmbChAbsent.Size = New System.Drawing.Size(250, 23)
        '
        'LblDayMoType
        '
        Me.LblDayMoType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDayMoType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblDayMoType.Location = New System.Drawing.Point(16, 195)
        Me.LblDayMoType.Name = "LblDayMoType"
        Me.LblDayMoType.Size = New System.Drawing.Size(300, 23)
        Me.LblDayMoType.Text = "Days of a month for the leave pay"
        Me.LblDayMoType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbDayMoType
        '
        Me.CmbDayMoType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDayMoType.FormattingEnabled = True
        Me.CmbDayMoType.Items.AddRange(New Object() {"Days of the month", "30 days"})
        Me.CmbDayMoType.Location = New System.Drawing.Point(326, 195)
        Me.CmbDayMoType.Name = "CmbDayMoType"
        Me.CmbDayMoType.Size = New System.Drawing.Size(250, 23)
        '
        'LblChkBouns
        '
        Me.LblChkBouns.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblChkBouns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblChkBouns.Location = New System.Drawing.Point(16, 20)
        Me.LblChkBouns.Name = "LblChkBouns"
        Me.LblChkBouns.Size = New System.Drawing.Size(300, 23)
        Me.LblChkBouns.Text = "Base of the end of service award"
        Me.LblChkBouns.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbChkBouns
        '
        Me.CmbChkBouns.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbChkBouns.FormattingEnabled = True
        Me.CmbChkBouns.Items.AddRange(New Object() {"Basic salary", "Total salary", "Basic and housing", "Basic, housing and other allowances"})
        Me.CmbChkBouns.Location = New System.Drawing.Point(326, 20)
        Me.CmbChkBouns.Name = "CmbChkBouns"
        Me.CmbChkBouns.Size = New System.Drawing.Size(250, 23)
        '
        'LblBounsYears
        '
        Me.LblBounsYears.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBounsYears.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblBounsYears.Location = New System.Drawing.Point(16, 55)
        Me.LblBounsYears.Name = "LblBounsYears"
        Me.LblBounsYears.Size = New System.Drawing.Size(300, 23)
        Me.LblBounsYears.Text = "Award: least years of service"
        Me.LblBounsYears.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumBounsYears
        '
        Me.NumBounsYears.DecimalPlaces = 0
        Me.NumBounsYears.Location = New System.Drawing.Point(326, 55)
        Me.NumBounsYears.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.NumBounsYears.Name = "NumBounsYears"
        Me.NumBounsYears.Size = New System.Drawing.Size(100, 23)
        Me.NumBounsYears.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblBounsDays
        '
        Me.LblBounsDays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBounsDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblBounsDays.Location = New System.Drawing.Point(16, 90)
        Me.LblBounsDays.Name = "LblBounsDays"
        Me.LblBounsDays.Size = New System.Drawing.Size(300, 23)
        Me.LblBounsDays.Text = "Award: days a year, first five years"
        Me.LblBounsDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumBounsDays
        '
        Me.NumBounsDays.DecimalPlaces = 2
        Me.NumBounsDays.Location = New System.Drawing.Point(326, 90)
        Me.NumBounsDays.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.NumBounsDays.Name = "NumBounsDays"
        Me.NumBounsDays.Size = New System.Drawing.Size(100, 23)
        Me.NumBounsDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblBounsFiveYear
        '
        Me.LblBounsFiveYear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBounsFiveYear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblBounsFiveYear.Location = New System.Drawing.Point(16, 125)
        Me.LblBounsFiveYear.Name = "LblBounsFiveYear"
        Me.LblBounsFiveYear.Size = New System.Drawing.Size(300, 23)
        Me.LblBounsFiveYear.Text = "Award: days a year after five years"
        Me.LblBounsFiveYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumBounsFiveYear
        '
        Me.NumBounsFiveYear.DecimalPlaces = 2
        Me.NumBounsFiveYear.Location = New System.Drawing.Point(326, 125)
        Me.NumBounsFiveYear.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.NumBounsFiveYear.Name = "NumBounsFiveYear"
        Me.NumBounsFiveYear.Size = New System.Drawing.Size(100, 23)
        Me.NumBounsFiveYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblLeaveYears
        '
        Me.LblLeaveYears.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLeaveYears.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblLeaveYears.Location = New System.Drawing.Point(16, 160)
        Me.LblLeaveYears.Name = "LblLeaveYears"
        Me.LblLeaveYears.Size = New System.Drawing.Size(300, 23)
        Me.LblLeaveYears.Text = "Leave: years of service"
        Me.LblLeaveYears.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumLeaveYears
        '
        Me.NumLeaveYears.DecimalPlaces = 2
        Me.NumLeaveYears.Location = New System.Drawing.Point(326, 160)
        Me.NumLeaveYears.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.NumLeaveYears.Name = "NumLeaveYears"
        Me.NumLeaveYears.Size = New System.Drawing.Size(100, 23)
        Me.NumLeaveYears.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblLeaveFiveYear
        '
        Me.LblLeaveFiveYear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLeaveFiveYear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblLeaveFiveYear.Location = New System.Drawing.Point(16, 195)
        Me.LblLeaveFiveYear.Name = "LblLeaveFiveYear"
        Me.LblLeaveFiveYear.Size = New System.Drawing.Size(300, 23)
        Me.LblLeaveFiveYear.Text = "Leave: days a year after five years"
        Me.LblLeaveFiveYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumLeaveFiveYear
        '
        Me.NumLeaveFiveYear.DecimalPlaces = 2
        Me.NumLeaveFiveYear.Location = New System.Drawing.Point(326, 195)
        Me.NumLeaveFiveYear.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.NumLeaveFiveYear.Name = "NumLeaveFiveYear"
        Me.NumLeaveFiveYear.Size = New System.Drawing.Size(100, 23)
        Me.NumLeaveFiveYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChkCeateBackupExitP
        '
        Me.ChkCeateBackupExitP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChkCeateBackupExitP.Location = New System.Drawing.Point(16, 20)
        Me.ChkCeateBackupExitP.Name = "ChkCeateBackupExitP"
        Me.ChkCeateBackupExitP.Size = New System.Drawing.Size(560, 24)
        Me.ChkCeateBackupExitP.Text = "Offer a backup of the database on leaving the program"
        Me.ChkCeateBackupExitP.UseVisualStyleBackColor = True
        '
        'LblBackupPath
        '
        Me.LblBackupPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBackupPath.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblBackupPath.Location = New System.Drawing.Point(16, 55)
        Me.LblBackupPath.Name = "LblBackupPath"
        Me.LblBackupPath.Size = New System.Drawing.Size(200, 23)
        Me.LblBackupPath.Text = "Backup folder"
        Me.LblBackupPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtBackupPath
        '
        Me.TxtBackupPath.BackColor = System.Drawing.Color.White
        Me.TxtBackupPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBackupPath.Location = New System.Drawing.Point(222, 55)
        Me.TxtBackupPath.Name = "TxtBackupPath"
        Me.TxtBackupPath.Size = New System.Drawing.Size(320, 23)
        '
        'BtnBackupPath
        '
        Me.BtnBackupPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBackupPath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBackupPath.Image = My.Resources.Resources.lens_32x32
        Me.BtnBackupPath.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBackupPath.Location = New System.Drawing.Point(548, 52)
        Me.BtnBackupPath.Name = "BtnBackupPath"
        Me.BtnBackupPath.Size = New System.Drawing.Size(40, 29)
        Me.BtnBackupPath.Text = "..."
        Me.BtnBackupPath.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnBackupPath.UseVisualStyleBackColor = False
        '
        'LblBackupPathDoc
        '
        Me.LblBackupPathDoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBackupPathDoc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblBackupPathDoc.Location = New System.Drawing.Point(16, 95)
        Me.LblBackupPathDoc.Name = "LblBackupPathDoc"
        Me.LblBackupPathDoc.Size = New System.Drawing.Size(200, 23)
        Me.LblBackupPathDoc.Text = "Folder of the scanned documents"
        Me.LblBackupPathDoc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtBackupPathDoc
        '
        Me.TxtBackupPathDoc.BackColor = System.Drawing.Color.White
        Me.TxtBackupPathDoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBackupPathDoc.Location = New System.Drawing.Point(222, 95)
        Me.TxtBackupPathDoc.Name = "TxtBackupPathDoc"
        Me.TxtBackupPathDoc.Size = New System.Drawing.Size(320, 23)
        '
        'BtnBackupPathDoc
        '
        Me.BtnBackupPathDoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBackupPathDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBackupPathDoc.Image = My.Resources.Resources.lens_32x32
        Me.BtnBackupPathDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBackupPathDoc.Location = New System.Drawing.Point(548, 92)
        Me.BtnBackupPathDoc.Name = "BtnBackupPathDoc"
        Me.BtnBackupPathDoc.Size = New System.Drawing.Size(40, 29)
        Me.BtnBackupPathDoc.Text = "..."
        Me.BtnBackupPathDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnBackupPathDoc.UseVisualStyleBackColor = False
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSave.Image = My.Resources.Resources.Disquette
        Me.BtnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSave.Location = New System.Drawing.Point(12, 350)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(120, 40)
        Me.BtnSave.Text = "Save"
        Me.BtnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'BtnUndo
        '
        Me.BtnUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUndo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnUndo.Image = My.Resources.Resources.prev_over
        Me.BtnUndo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUndo.Location = New System.Drawing.Point(138, 350)
        Me.BtnUndo.Name = "BtnUndo"
        Me.BtnUndo.Size = New System.Drawing.Size(120, 40)
        Me.BtnUndo.Text = "Undo"
        Me.BtnUndo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnUndo.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnExit.Image = My.Resources.Resources.Power
        Me.BtnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnExit.Location = New System.Drawing.Point(508, 350)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(120, 40)
        Me.BtnExit.Text = "Exit"
        Me.BtnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'FrmOptionsSystem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnUndo)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOptionsSystem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options of the program"
        CType(Me.NumAramPossPortDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumAramConDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumAramDocumentDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumAramDocumentOhda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumAramLeaveDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumOpenPeriodOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumOpenPeriodTwo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumClosePeriodOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumClosePeriodTwo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumBounsYears, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumBounsDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumBounsFiveYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumLeaveYears, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumLeaveFiveYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabBackup.ResumeLayout(False)
        Me.TabBackup.PerformLayout()
        Me.TabService.ResumeLayout(False)
        Me.TabService.PerformLayout()
        Me.TabAttendance.ResumeLayout(False)
        Me.TabAttendance.PerformLayout()
        Me.TabAlerts.ResumeLayout(False)
        Me.TabAlerts.PerformLayout()
        Me.TabGeneral.ResumeLayout(False)
        Me.TabGeneral.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents TabAlerts As System.Windows.Forms.TabPage
    Friend WithEvents TabAttendance As System.Windows.Forms.TabPage
    Friend WithEvents TabService As System.Windows.Forms.TabPage
    Friend WithEvents TabBackup As System.Windows.Forms.TabPage
    Friend WithEvents LblTypeCalendar As System.Windows.Forms.Label
    Friend WithEvents CmbTypeCalendar As System.Windows.Forms.ComboBox
    Friend WithEvents ChkShowIcons As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPrintNameC As System.Windows.Forms.CheckBox
    Friend WithEvents LblAramDays As System.Windows.Forms.Label
    Friend WithEvents ChkAramPossPort As System.Windows.Forms.CheckBox
    Friend WithEvents NumAramPossPortDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents ChkAramCon As System.Windows.Forms.CheckBox
    Friend WithEvents NumAramConDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents ChkAramDocument As System.Windows.Forms.CheckBox
    Friend WithEvents NumAramDocumentDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents ChkAramOhd As System.Windows.Forms.CheckBox
    Friend WithEvents NumAramDocumentOhda As System.Windows.Forms.NumericUpDown
    Friend WithEvents ChkAramLeave As System.Windows.Forms.CheckBox
    Friend WithEvents NumAramLeaveDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblOpenPeriodOne As System.Windows.Forms.Label
    Friend WithEvents NumOpenPeriodOne As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblOpenPeriodTwo As System.Windows.Forms.Label
    Friend WithEvents NumOpenPeriodTwo As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblClosePeriodOne As System.Windows.Forms.Label
    Friend WithEvents NumClosePeriodOne As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblClosePeriodTwo As System.Windows.Forms.Label
    Friend WithEvents NumClosePeriodTwo As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblChAbsent As System.Windows.Forms.Label
    Friend WithEvents CmbChAbsent As System.Windows.Forms.ComboBox
    Friend WithEvents LblDayMoType As System.Windows.Forms.Label
    Friend WithEvents CmbDayMoType As System.Windows.Forms.ComboBox
    Friend WithEvents LblChkBouns As System.Windows.Forms.Label
    Friend WithEvents CmbChkBouns As System.Windows.Forms.ComboBox
    Friend WithEvents LblBounsYears As System.Windows.Forms.Label
    Friend WithEvents NumBounsYears As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblBounsDays As System.Windows.Forms.Label
    Friend WithEvents NumBounsDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblBounsFiveYear As System.Windows.Forms.Label
    Friend WithEvents NumBounsFiveYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblLeaveYears As System.Windows.Forms.Label
    Friend WithEvents NumLeaveYears As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblLeaveFiveYear As System.Windows.Forms.Label
    Friend WithEvents NumLeaveFiveYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents ChkCeateBackupExitP As System.Windows.Forms.CheckBox
    Friend WithEvents LblBackupPath As System.Windows.Forms.Label
    Friend WithEvents TxtBackupPath As System.Windows.Forms.TextBox
    Friend WithEvents BtnBackupPath As System.Windows.Forms.Button
    Friend WithEvents LblBackupPathDoc As System.Windows.Forms.Label
    Friend WithEvents TxtBackupPathDoc As System.Windows.Forms.TextBox
    Friend WithEvents BtnBackupPathDoc As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnUndo As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
