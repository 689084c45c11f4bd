<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMainIcons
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMainIcons))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.FrmSettingPeriod = New System.Windows.Forms.Button()
        Me.BtnBackup = New System.Windows.Forms.Button()
        Me.ReportAttendaMonthly = New System.Windows.Forms.Button()
        Me.BtnTransfer = New System.Windows.Forms.Button()
        Me.BtnUsers = New System.Windows.Forms.Button()
        Me.BtnCompanyInf = New System.Windows.Forms.Button()
        Me.BtnReview = New System.Windows.Forms.Button()
        Me.FrmalaryData = New System.Windows.Forms.Button()
        Me.FrmRenwalData = New System.Windows.Forms.Button()
        Me.FrmAttendancAuto = New System.Windows.Forms.Button()
        Me.FrmSettmantData = New System.Windows.Forms.Button()
        Me.BtnLedger = New System.Windows.Forms.Button()
        Me.BtnReceipt = New System.Windows.Forms.Button()
        Me.BtnGaidEntry = New System.Windows.Forms.Button()
        Me.FrmAddPeriod = New System.Windows.Forms.Button()
        Me.BtnPayment = New System.Windows.Forms.Button()
        Me.FrmLeaveData = New System.Windows.Forms.Button()
        Me.FrmLoansData = New System.Windows.Forms.Button()
        Me.FrmBounsData = New System.Windows.Forms.Button()
        Me.ReportSalaryMonthly = New System.Windows.Forms.Button()
        Me.FrmAttendancManwal = New System.Windows.Forms.Button()
        Me.BtnStatmentAccount = New System.Windows.Forms.Button()
        Me.FrmSkillsData = New System.Windows.Forms.Button()
        Me.FrmJobData = New System.Windows.Forms.Button()
        Me.BtnOptions = New System.Windows.Forms.Button()
        Me.FrmSearchEmp = New System.Windows.Forms.Button()
        Me.FrmContarctData = New System.Windows.Forms.Button()
        Me.FrmArciveData = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Name = "Label4"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        '
        'FrmSettingPeriod
        '
        resources.ApplyResources(Me.FrmSettingPeriod, "FrmSettingPeriod")
        Me.FrmSettingPeriod.BackColor = System.Drawing.Color.Transparent
        Me.FrmSettingPeriod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FrmSettingPeriod.ForeColor = System.Drawing.Color.Navy
        Me.FrmSettingPeriod.Image = My.Resources.Resources.ManageUsers_icon
        Me.FrmSettingPeriod.Name = "FrmSettingPeriod"
        Me.FrmSettingPeriod.UseVisualStyleBackColor = False
        '
        'BtnBackup
        '
        resources.ApplyResources(Me.BtnBackup, "BtnBackup")
        Me.BtnBackup.BackColor = System.Drawing.Color.Transparent
        Me.BtnBackup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBackup.ForeColor = System.Drawing.Color.Navy
        Me.BtnBackup.Image = My.Resources.Resources.Database
        Me.BtnBackup.Name = "BtnBackup"
        Me.BtnBackup.UseVisualStyleBackColor = False
        '
        'ReportAttendaMonthly
        '
        resources.ApplyResources(Me.ReportAttendaMonthly, "ReportAttendaMonthly")
        Me.ReportAttendaMonthly.BackColor = System.Drawing.Color.Transparent
        Me.ReportAttendaMonthly.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ReportAttendaMonthly.ForeColor = System.Drawing.Color.Navy
        Me.ReportAttendaMonthly.Image = My.Resources.Resources.remind_manager
        Me.ReportAttendaMonthly.Name = "ReportAttendaMonthly"
        Me.ReportAttendaMonthly.UseVisualStyleBackColor = False
        '
        'BtnTransfer
        '
        resources.ApplyResources(Me.BtnTransfer, "BtnTransfer")
        Me.BtnTransfer.BackColor = System.Drawing.Color.Transparent
        Me.BtnTransfer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnTransfer.ForeColor = System.Drawing.Color.Navy
        Me.BtnTransfer.Image = My.Resources.Resources.Actions_format_indent_less_icon
        Me.BtnTransfer.Name = "BtnTransfer"
        Me.BtnTransfer.UseVisualStyleBackColor = False
        '
        'BtnUsers
        '
        resources.ApplyResources(Me.BtnUsers, "BtnUsers")
        Me.BtnUsers.BackColor = System.Drawing.Color.Transparent
        Me.BtnUsers.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnUsers.ForeColor = System.Drawing.Color.Navy
        Me.BtnUsers.Image = My.Resources.Resources.users_48
        Me.BtnUsers.Name = "BtnUsers"
        Me.BtnUsers.UseVisualStyleBackColor = False
        '
        'BtnCompanyInf
        '
        resources.ApplyResources(Me.BtnCompanyInf, "BtnCompanyInf")
        Me.BtnCompanyInf.BackColor = System.Drawing.Color.Transparent
        Me.BtnCompanyInf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCompanyInf.ForeColor = System.Drawing.Color.Navy
        Me.BtnCompanyInf.Image = My.Resources.Resources.construction_firm_icon48
        Me.BtnCompanyInf.Name = "BtnCompanyInf"
        Me.BtnCompanyInf.UseVisualStyleBackColor = False
        '
        'BtnReview
        '
        resources.ApplyResources(Me.BtnReview, "BtnReview")
        Me.BtnReview.BackColor = System.Drawing.Color.Transparent
        Me.BtnReview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnReview.ForeColor = System.Drawing.Color.Navy
        Me.BtnReview.Image = My.Resources.Resources.weight
        Me.BtnReview.Name = "BtnReview"
        Me.BtnReview.UseVisualStyleBackColor = False
        '
        'FrmalaryData
        '
        resources.ApplyResources(Me.FrmalaryData, "FrmalaryData")
        Me.FrmalaryData.BackColor = System.Drawing.Color.Transparent
        Me.FrmalaryData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FrmalaryData.ForeColor = System.Drawing.Color.Navy
        Me.FrmalaryData.Image = My.Resources.Resources.Sales_by_Payment_Method_rep_icon1
        Me.FrmalaryData.Name = "FrmalaryData"
        Me.FrmalaryData.UseVisualStyleBackColor = False
        '
        'FrmRenwalData
        '
        resources.ApplyResources(Me.FrmRenwalData, "FrmRenwalData")
        Me.FrmRenwalData.BackColor = System.Drawing.Color.Transparent
        Me.FrmRenwalData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FrmRenwalData.ForeColor = System.Drawing.Color.Navy
        Me.FrmRenwalData.Image = My.Resources.Resources.confiremation_icon
        Me.FrmRenwalData.Name = "FrmRenwalData"
        Me.FrmRenwalData.UseVisualStyleBackColor = False
        '
        'FrmAttendancAuto
        '
        resources.ApplyResources(Me.FrmAttendancAuto, "FrmAttendancAuto")
        Me.FrmAttendancAuto.BackColor = System.Drawing.Color.Transparent
        Me.FrmAttendancAuto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FrmAttendancAuto.ForeColor = System.Drawing.Color.Navy
        Me.FrmAttendancAuto.Image = My.Resources.Resources.fingerprint_reader_icon
        Me.FrmAttendancAuto.Name = "FrmAttendancAuto"
        Me.FrmAttendancAuto.UseVisualStyleBackColor = False
        '
        'FrmSettmantData
        '
        resources.ApplyResources(Me.FrmSettmantData, "FrmSettmantData")
        Me.FrmSettmantData.BackColor = System.Drawing.Color.Transparent
        Me.FrmSettmantData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FrmSettmantData.ForeColor = System.Drawing.Color.Navy
        Me.FrmSettmantData.Image = My.Resources.Resources.Folder_protected
        Me.FrmSettmantData.Name = "FrmSettmantData"
        Me.FrmSettmantData.UseVisualStyleBackColor = False
        '
        'BtnLedger
        '
        resources.ApplyResources(Me.BtnLedger, "BtnLedger")
        Me.BtnLedger.BackColor = System.Drawing.Color.Transparent
        Me.BtnLedger.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnLedger.ForeColor = System.Drawing.Color.Navy
        Me.BtnLedger.Image = My.Resources.Resources.Invoice_icon
        Me.BtnLedger.Name = "BtnLedger"
        Me.BtnLedger.UseVisualStyleBackColor = False
        '
        'BtnReceipt
        '
        resources.ApplyResources(Me.BtnReceipt, "BtnReceipt")
        Me.BtnReceipt.BackColor = System.Drawing.Color.Transparent
        Me.BtnReceipt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnReceipt.ForeColor = System.Drawing.Color.Navy
        Me.BtnReceipt.Image = My.Resources.Resources.green_dollar_icon
        Me.BtnReceipt.Name = "BtnReceipt"
        Me.BtnReceipt.UseVisualStyleBackColor = False
        '
        'BtnGaidEntry
        '
        resources.ApplyResources(Me.BtnGaidEntry, "BtnGaidEntry")
        Me.BtnGaidEntry.BackColor = System.Drawing.Color.Transparent
        Me.BtnGaidEntry.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnGaidEntry.ForeColor = System.Drawing.Color.Navy
        Me.BtnGaidEntry.Image = My.Resources.Resources.Books
        Me.BtnGaidEntry.Name = "BtnGaidEntry"
        Me.BtnGaidEntry.Tag = ""
        Me.BtnGaidEntry.UseVisualStyleBackColor = False
        '
        'FrmAddPeriod
        '
        resources.ApplyResources(Me.FrmAddPeriod, "FrmAddPeriod")
        Me.FrmAddPeriod.BackColor = System.Drawing.Color.Transparent
        Me.FrmAddPeriod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FrmAddPeriod.ForeColor = System.Drawing.Color.Navy
        Me.FrmAddPeriod.Image = My.Resources.Resources.fingerprint_reader_icon
        Me.FrmAddPeriod.Name = "FrmAddPeriod"
        Me.FrmAddPeriod.UseVisualStyleBackColor = False
        '
        'BtnPayment
        '
        resources.ApplyResources(Me.BtnPayment, "BtnPayment")
        Me.BtnPayment.BackColor = System.Drawing.Color.Transparent
        Me.BtnPayment.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnPayment.ForeColor = System.Drawing.Color.Navy
        Me.BtnPayment.Image = My.Resources.Resources.payment_icon
        Me.BtnPayment.Name = "BtnPayment"
        Me.BtnPayment.UseVisualStyleBackColor = False
        '
        'FrmLeaveData
        '
        resources.ApplyResources(Me.FrmLeaveData, "FrmLeaveData")
        Me.FrmLeaveData.BackColor = System.Drawing.Color.Transparent
        Me.FrmLeaveData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FrmLeaveData.ForeColor = System.Drawing.Color.Navy
        Me.FrmLeaveData.Image = My.Resources.Resources.Airplane_icon
        Me.FrmLeaveData.Name = "FrmLeaveData"
        Me.FrmLeaveData.UseVisualStyleBackColor = False
        '
        'FrmLoansData
        '
        resources.ApplyResources(Me.FrmLoansData, "FrmLoansData")
        Me.FrmLoansData.BackColor = System.Drawing.Color.Transparent
        Me.FrmLoansData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FrmLoansData.ForeColor = System.Drawing.Color.Navy
        Me.FrmLoansData.Image = My.Resources.Resources.withdrawal
        Me.FrmLoansData.Name = "FrmLoansData"
        Me.FrmLoansData.UseVisualStyleBackColor = False
        '
        'FrmBounsData
        '
        resources.ApplyResources(Me.FrmBounsData, "FrmBounsData")
        Me.FrmBounsData.BackColor = System.Drawing.Color.Transparent
        Me.FrmBounsData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FrmBounsData.ForeColor = System.Drawing.Color.Navy
        Me.FrmBounsData.Image = My.Resources.Resources.income_icon
        Me.FrmBounsData.Name = "FrmBounsData"
        Me.FrmBounsData.UseVisualStyleBackColor = False
        '
        'ReportSalaryMonthly
        '
        resources.ApplyResources(Me.ReportSalaryMonthly, "ReportSalaryMonthly")
        Me.ReportSalaryMonthly.BackColor = System.Drawing.Color.Transparent
        Me.ReportSalaryMonthly.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ReportSalaryMonthly.ForeColor = System.Drawing.Color.Navy
        Me.ReportSalaryMonthly.Image = My.Resources.Resources.money_icon
        Me.ReportSalaryMonthly.Name = "ReportSalaryMonthly"
        Me.ReportSalaryMonthly.UseVisualStyleBackColor = False
        '
        'FrmAttendancManwal
        '
        resources.ApplyResources(Me.FrmAttendancManwal, "FrmAttendancManwal")
        Me.FrmAttendancManwal.BackColor = System.Drawing.Color.Transparent
        Me.FrmAttendancManwal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FrmAttendancManwal.ForeColor = System.Drawing.Color.Navy
        Me.FrmAttendancManwal.Image = My.Resources.Resources._1346202182_network_clock
        Me.FrmAttendancManwal.Name = "FrmAttendancManwal"
        Me.FrmAttendancManwal.UseVisualStyleBackColor = False
        '
        'BtnStatmentAccount
        '
        resources.ApplyResources(Me.BtnStatmentAccount, "BtnStatmentAccount")
        Me.BtnStatmentAccount.BackColor = System.Drawing.Color.Transparent
        Me.BtnStatmentAccount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnStatmentAccount.ForeColor = System.Drawing.Color.Navy
        Me.BtnStatmentAccount.Image = My.Resources.Resources.Billing
        Me.BtnStatmentAccount.Name = "BtnStatmentAccount"
        Me.BtnStatmentAccount.UseVisualStyleBackColor = False
        '
        'FrmSkillsData
        '
        resources.ApplyResources(Me.FrmSkillsData, "FrmSkillsData")
        Me.FrmSkillsData.BackColor = System.Drawing.Color.Transparent
        Me.FrmSkillsData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FrmSkillsData.ForeColor = System.Drawing.Color.Navy
        Me.FrmSkillsData.Image = My.Resources.Resources.licence_48
        Me.FrmSkillsData.Name = "FrmSkillsData"
        Me.FrmSkillsData.UseVisualStyleBackColor = False
        '
        'FrmJobData
        '
        resources.ApplyResources(Me.FrmJobData, "FrmJobData")
        Me.FrmJobData.BackColor = System.Drawing.Color.Transparent
        Me.FrmJobData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FrmJobData.ForeColor = System.Drawing.Color.Navy
        Me.FrmJobData.Image = My.Resources.Resources._1346204691_preferences_contact_list
        Me.FrmJobData.Name = "FrmJobData"
        Me.FrmJobData.UseVisualStyleBackColor = False
        '
        'BtnOptions
        '
        resources.ApplyResources(Me.BtnOptions, "BtnOptions")
        Me.BtnOptions.BackColor = System.Drawing.Color.Transparent
        Me.BtnOptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnOptions.ForeColor = System.Drawing.Color.Navy
        Me.BtnOptions.Image = My.Resources.Resources.setting
        Me.BtnOptions.Name = "BtnOptions"
        Me.BtnOptions.UseVisualStyleBackColor = False
        '
        'FrmSearchEmp
        '
        resources.ApplyResources(Me.FrmSearchEmp, "FrmSearchEmp")
        Me.FrmSearchEmp.BackColor = System.Drawing.Color.Transparent
        Me.FrmSearchEmp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FrmSearchEmp.ForeColor = System.Drawing.Color.Navy
        Me.FrmSearchEmp.Image = My.Resources.Resources.Identification_card1
        Me.FrmSearchEmp.Name = "FrmSearchEmp"
        Me.FrmSearchEmp.UseVisualStyleBackColor = False
        '
        'FrmContarctData
        '
        resources.ApplyResources(Me.FrmContarctData, "FrmContarctData")
        Me.FrmContarctData.BackColor = System.Drawing.Color.Transparent
        Me.FrmContarctData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FrmContarctData.ForeColor = System.Drawing.Color.Navy
        Me.FrmContarctData.Image = My.Resources.Resources.Contacts2
        Me.FrmContarctData.Name = "FrmContarctData"
        Me.FrmContarctData.UseVisualStyleBackColor = False
        '
        'FrmArciveData
        '
        resources.ApplyResources(Me.FrmArciveData, "FrmArciveData")
        Me.FrmArciveData.BackColor = System.Drawing.Color.Transparent
        Me.FrmArciveData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FrmArciveData.ForeColor = System.Drawing.Color.Navy
        Me.FrmArciveData.Image = My.Resources.Resources.Cabinet3
        Me.FrmArciveData.Name = "FrmArciveData"
        Me.FrmArciveData.UseVisualStyleBackColor = False
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.ForeColor = System.Drawing.Color.Maroon
        Me.Label10.Name = "Label10"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Name = "Label5"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BackColor = System.Drawing.Color.Black
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BackColor = System.Drawing.Color.Black
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label14.Name = "Label14"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BackColor = System.Drawing.Color.Black
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label15.Name = "Label15"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.BackColor = System.Drawing.Color.Black
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label16.Name = "Label16"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.BackColor = System.Drawing.Color.Black
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label17.Name = "Label17"
        '
        'FrmMainIcons
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.FrmSettingPeriod)
        Me.Controls.Add(Me.BtnBackup)
        Me.Controls.Add(Me.ReportAttendaMonthly)
        Me.Controls.Add(Me.BtnTransfer)
        Me.Controls.Add(Me.BtnUsers)
        Me.Controls.Add(Me.BtnCompanyInf)
        Me.Controls.Add(Me.BtnReview)
        Me.Controls.Add(Me.FrmalaryData)
        Me.Controls.Add(Me.FrmRenwalData)
        Me.Controls.Add(Me.FrmAttendancAuto)
        Me.Controls.Add(Me.FrmSettmantData)
        Me.Controls.Add(Me.BtnLedger)
        Me.Controls.Add(Me.BtnReceipt)
        Me.Controls.Add(Me.BtnGaidEntry)
        Me.Controls.Add(Me.FrmAddPeriod)
        Me.Controls.Add(Me.BtnPayment)
        Me.Controls.Add(Me.FrmLeaveData)
        Me.Controls.Add(Me.FrmLoansData)
        Me.Controls.Add(Me.FrmBounsData)
        Me.Controls.Add(Me.ReportSalaryMonthly)
        Me.Controls.Add(Me.FrmAttendancManwal)
        Me.Controls.Add(Me.BtnStatmentAccount)
        Me.Controls.Add(Me.FrmSkillsData)
        Me.Controls.Add(Me.FrmJobData)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BtnOptions)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.FrmSearchEmp)
        Me.Controls.Add(Me.FrmContarctData)
        Me.Controls.Add(Me.FrmArciveData)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FrmMainIcons"
        Me.ShowIcon = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FrmSearchEmp As System.Windows.Forms.Button
    Friend WithEvents FrmContarctData As System.Windows.Forms.Button
    Friend WithEvents FrmArciveData As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnOptions As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FrmJobData As System.Windows.Forms.Button
    Friend WithEvents FrmSkillsData As System.Windows.Forms.Button
    Friend WithEvents BtnBackup As System.Windows.Forms.Button
    Friend WithEvents FrmAttendancManwal As System.Windows.Forms.Button
    Friend WithEvents BtnStatmentAccount As System.Windows.Forms.Button
    Friend WithEvents BtnPayment As System.Windows.Forms.Button
    Friend WithEvents FrmLeaveData As System.Windows.Forms.Button
    Friend WithEvents FrmLoansData As System.Windows.Forms.Button
    Friend WithEvents FrmBounsData As System.Windows.Forms.Button
    Friend WithEvents ReportSalaryMonthly As System.Windows.Forms.Button
    Friend WithEvents FrmAddPeriod As System.Windows.Forms.Button
    Friend WithEvents BtnLedger As System.Windows.Forms.Button
    Friend WithEvents BtnReceipt As System.Windows.Forms.Button
    Friend WithEvents BtnGaidEntry As System.Windows.Forms.Button
    Friend WithEvents FrmSettmantData As System.Windows.Forms.Button
    Friend WithEvents FrmAttendancAuto As System.Windows.Forms.Button
    Friend WithEvents FrmRenwalData As System.Windows.Forms.Button
    Friend WithEvents FrmalaryData As System.Windows.Forms.Button
    Friend WithEvents BtnReview As System.Windows.Forms.Button
    Friend WithEvents BtnUsers As System.Windows.Forms.Button
    Friend WithEvents BtnCompanyInf As System.Windows.Forms.Button
    Friend WithEvents BtnTransfer As System.Windows.Forms.Button
    Friend WithEvents ReportAttendaMonthly As System.Windows.Forms.Button
    Friend WithEvents FrmSettingPeriod As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
