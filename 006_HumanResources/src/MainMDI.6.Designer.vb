Partial Class MainMDI
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainMDI))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsSettingCompany = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmSeetingAccount = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmRecordComany = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmArchCurrent = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator89 = New System.Windows.Forms.ToolStripSeparator()
        Me.أغلاقكلالنوافذToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmUserPermission = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmChangrPW = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator53 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmRecoreduser = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmCurrentUsers = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitUser = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitSystem = New System.Windows.Forms.ToolStripMenuItem()
        Me.البياناتالاساسيهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmBranchData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmDepartment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.بياناتالكفلاءToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator70 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmGroups = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmJobsNo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmTypeContract = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmStatusContract = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator58 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmBanks = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmBankData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmProfession = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmQualfaction = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmTypeLeave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmTypeBouns = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmTypeDiscount = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator43 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmTypeOhda = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator79 = New System.Windows.Forms.ToolStripSeparator()
        Me.AssessmentEmployee = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator77 = New System.Windows.Forms.ToolStripSeparator()
        Me.MCountry = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mcity = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmAddEmp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmSearchEmp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator72 = New System.Windows.Forms.ToolStripSeparator()
        Me.نقلملفموظفToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmContarctData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator76 = New System.Windows.Forms.ToolStripSeparator()
        Me.التأميناتالاجتماعيهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmSkillsData = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmLanagData = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmExpriData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmLearningData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmArciveData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmDivisonData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmRenwalData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmFamailyData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator73 = New System.Windows.Forms.ToolStripSeparator()
        Me.مخططوشجرةالموظفينToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator80 = New System.Windows.Forms.ToolStripSeparator()
        Me.AssessmentWorkEmp = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmCarsData = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsBalanceCustomer = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmSettingPeriod = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmAttendancManwal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator69 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmAttendancAuto = New System.Windows.Forms.ToolStripMenuItem()
        Me.MDocText = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator92 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmBioSense = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator78 = New System.Windows.Forms.ToolStripSeparator()
        Me.TReportAtomated = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportDetailAtt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportSumAtta = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmAttandeOnly = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchasesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Holidays = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenLeave = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmLeaveData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator48 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmOverTimeData = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmAbsentData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator83 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitEmp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmLoansData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmBounsData = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmDiscountData = New System.Windows.Forms.ToolStripMenuItem()
        Me.MDisSingle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator88 = New System.Windows.Forms.ToolStripSeparator()
        Me.MDisMulte = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmOhdaData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmTicketData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator50 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmPoSalartData = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmPoEmpData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmSettSalaryData = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmalaryData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmSettmantData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmPostDocument = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmAramContract = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmAramIdentit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmAramLeave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmAramDocme = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator()
        Me.تنبيهاتالعهدالمستحقهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator91 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmAllLantaniaForms = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator62 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmChartMovement = New System.Windows.Forms.ToolStripMenuItem()
        Me.SystemOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.نموذجإصداررخصهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.نموذجإصدارتأشيرةسفرToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.نمــوذجنقلكفالهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator51 = New System.Windows.Forms.ToolStripSeparator()
        Me.نموذaجتعيينموظفToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator52 = New System.Windows.Forms.ToolStripSeparator()
        Me.نموذجصرفماليToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.نموذجطلبإجازهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.نموذجطلبسلفهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.نموذجإذنخروجToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator86 = New System.Windows.Forms.ToolStripSeparator()
        Me.MFrmOthers = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportAllEmp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportEvaluationEmp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator74 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportMapLeave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator63 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmReportCars = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator71 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportSalaryMonthly = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmSalaryDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator54 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmSalaryTotal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator59 = New System.Windows.Forms.ToolStripSeparator()
        Me.MAccountBankPaymnet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.كشفالتأميناتالاجتماعيهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator68 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportAssessmentEmp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator82 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportOfAttendance = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmSettelmentDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator61 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmSettelmentTotal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator81 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportLeave = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmLeaveDetials = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator95 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmLeaveTotal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmReportTikets = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator55 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportLoans = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmReportMoveAllEmp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportStatment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator()
        Me.أرصدةالموظفينToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionSystem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator60 = New System.Windows.Forms.ToolStripSeparator()
        Me.إدارةالمــــهــــــامToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.إخـتصاراتالنظامToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.EnglishLanIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.تفعـــيلالبـرنامــجToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrmSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator56 = New System.Windows.Forms.ToolStripSeparator()
        Me.الالـــهالحــــاسبـهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator57 = New System.Windows.Forms.ToolStripSeparator()
        Me.أنمـــــاطالنظامToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator75 = New System.Windows.Forms.ToolStripSeparator()
        Me.FrmNoOfDaysInYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.التحويلبينالتواريخToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator84 = New System.Windows.Forms.ToolStripSeparator()
        Me.MEmails = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator65 = New System.Windows.Forms.ToolStripSeparator()
        Me.SettingSms = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator64 = New System.Windows.Forms.ToolStripSeparator()
        Me.SendSMS = New System.Windows.Forms.ToolStripMenuItem()
        Me.PList = New System.Windows.Forms.Panel()
        Me.TSalesInvoice = New System.Windows.Forms.ToolStripButton()
        Me.TPurchaseInvoice = New System.Windows.Forms.ToolStripButton()
        Me.TsPayment = New System.Windows.Forms.ToolStripButton()
        Me.TsReciept = New System.Windows.Forms.ToolStripButton()
        Me.TsAccountStatement = New System.Windows.Forms.ToolStripButton()
        Me.TSCustomerBalance = New System.Windows.Forms.ToolStripButton()
        Me.TsProviderBalance = New System.Windows.Forms.ToolStripButton()
        Me.TsSalesSDay = New System.Windows.Forms.ToolStripButton()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.columnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.TsBranchName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TsBranchNameR = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TsUserName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TsUserNameR = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TsDateM = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TsDateH = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TsMsg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSAramForms = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1.SuspendLayout()
        Me.PList.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(117, Byte), Integer))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigurationToolStripMenuItem, Me.البياناتالاساسيهToolStripMenuItem, Me.InventoryToolStripMenuItem, Me.TsBalanceCustomer, Me.PurchasesToolStripMenuItem, Me.ToolStripMenuItem2, Me.SystemOptionsToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripMenuItem7})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.ShowItemToolTips = True
        '
        'ConfigurationToolStripMenuItem
        '
        resources.ApplyResources(Me.ConfigurationToolStripMenuItem, "ConfigurationToolStripMenuItem")
        Me.ConfigurationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsSettingCompany, Me.FrmSeetingAccount, Me.FrmRecordComany, Me.ToolStripSeparator6, Me.FrmArchCurrent, Me.ToolStripSeparator89, Me.أغلاقكلالنوافذToolStripMenuItem, Me.FrmUserPermission, Me.FrmChangrPW, Me.ToolStripSeparator12, Me.FrmBackup, Me.ToolStripSeparator53, Me.FrmRecoreduser, Me.FrmCurrentUsers, Me.ToolStripSeparator20, Me.ExitUser, Me.ExitSystem})
        Me.ConfigurationToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ConfigurationToolStripMenuItem.Image = Global.Human_Resources.My.Resources.Resources.Folder_Blue_Downloads_icon
        Me.ConfigurationToolStripMenuItem.Name = "ConfigurationToolStripMenuItem"
        '
        'TsSettingCompany
        '
        Me.TsSettingCompany.Name = "TsSettingCompany"
        resources.ApplyResources(Me.TsSettingCompany, "TsSettingCompany")
        '
        'FrmSeetingAccount
        '
        Me.FrmSeetingAccount.Name = "FrmSeetingAccount"
        resources.ApplyResources(Me.FrmSeetingAccount, "FrmSeetingAccount")
        '
        'FrmRecordComany
        '
        Me.FrmRecordComany.Name = "FrmRecordComany"
        resources.ApplyResources(Me.FrmRecordComany, "FrmRecordComany")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'FrmArchCurrent
        '
        Me.FrmArchCurrent.Name = "FrmArchCurrent"
        resources.ApplyResources(Me.FrmArchCurrent, "FrmArchCurrent")
        '
        'ToolStripSeparator89
        '
        Me.ToolStripSeparator89.Name = "ToolStripSeparator89"
        resources.ApplyResources(Me.ToolStripSeparator89, "ToolStripSeparator89")
        '
        'أغلاقكلالنوافذToolStripMenuItem
        '
        Me.أغلاقكلالنوافذToolStripMenuItem.Name = "أغلاقكلالنوافذToolStripMenuItem"
        resources.ApplyResources(Me.أغلاقكلالنوافذToolStripMenuItem, "أغلاقكلالنوافذToolStripMenuItem")
        '
        'FrmUserPermission
        '
        Me.FrmUserPermission.Name = "FrmUserPermission"
        resources.ApplyResources(Me.FrmUserPermission, "FrmUserPermission")
        '
        'FrmChangrPW
        '
        Me.FrmChangrPW.Name = "FrmChangrPW"
        resources.ApplyResources(Me.FrmChangrPW, "FrmChangrPW")
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        '
        'FrmBackup
        '
        Me.FrmBackup.Name = "FrmBackup"
        resources.ApplyResources(Me.FrmBackup, "FrmBackup")
        '
        'ToolStripSeparator53
        '
        Me.ToolStripSeparator53.Name = "ToolStripSeparator53"
        resources.ApplyResources(Me.ToolStripSeparator53, "ToolStripSeparator53")
        '
        'FrmRecoreduser
        '
        Me.FrmRecoreduser.Name = "FrmRecoreduser"
        resources.ApplyResources(Me.FrmRecoreduser, "FrmRecoreduser")
        '
        'FrmCurrentUsers
        '
        Me.FrmCurrentUsers.Name = "FrmCurrentUsers"
        resources.ApplyResources(Me.FrmCurrentUsers, "FrmCurrentUsers")
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        resources.ApplyResources(Me.ToolStripSeparator20, "ToolStripSeparator20")
        '
        'ExitUser
        '
        Me.ExitUser.Name = "ExitUser"
        resources.ApplyResources(Me.ExitUser, "ExitUser")
        '
        'ExitSystem
        '
        Me.ExitSystem.Name = "ExitSystem"
        resources.ApplyResources(Me.ExitSystem, "ExitSystem")
        '
        'البياناتالاساسيهToolStripMenuItem
        '
        resources.ApplyResources(Me.البياناتالاساسيهToolStripMenuItem, "البياناتالاساسيهToolStripMenuItem")
        Me.البياناتالاساسيهToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FrmBranchData, Me.ToolStripSeparator1, Me.FrmDepartment, Me.ToolStripSeparator35, Me.بياناتالكفلاءToolStripMenuItem, Me.ToolStripSeparator70, Me.FrmGroups, Me.FrmStatus, Me.ToolStripSeparator4, Me.FrmJobsNo, Me.ToolStripSeparator8, Me.FrmTypeContract, Me.FrmStatusContract, Me.ToolStripSeparator58, Me.FrmBanks, Me.FrmBankData, Me.ToolStripSeparator30, Me.FrmProfession, Me.ToolStripSeparator31, Me.FrmQualfaction, Me.ToolStripSeparator45, Me.FrmTypeLeave, Me.ToolStripSeparator47, Me.FrmTypeBouns, Me.FrmTypeDiscount, Me.ToolStripSeparator43, Me.FrmTypeOhda, Me.ToolStripSeparator79, Me.AssessmentEmployee, Me.ToolStripSeparator77, Me.MCountry, Me.Mcity})
        Me.البياناتالاساسيهToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.البياناتالاساسيهToolStripMenuItem.Image = Global.Human_Resources.My.Resources.Resources.Apps_eog_icon
        Me.البياناتالاساسيهToolStripMenuItem.Name = "البياناتالاساسيهToolStripMenuItem"
        '
        'FrmBranchData
        '
        Me.FrmBranchData.Name = "FrmBranchData"
        resources.ApplyResources(Me.FrmBranchData, "FrmBranchData")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'FrmDepartment
        '
        Me.FrmDepartment.Name = "FrmDepartment"
        resources.ApplyResources(Me.FrmDepartment, "FrmDepartment")
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        resources.ApplyResources(Me.ToolStripSeparator35, "ToolStripSeparator35")
        '
        'بياناتالكفلاءToolStripMenuItem
        '
        Me.بياناتالكفلاءToolStripMenuItem.Name = "بياناتالكفلاءToolStripMenuItem"
        resources.ApplyResources(Me.بياناتالكفلاءToolStripMenuItem, "بياناتالكفلاءToolStripMenuItem")
        '
        'ToolStripSeparator70
        '
        Me.ToolStripSeparator70.Name = "ToolStripSeparator70"
        resources.ApplyResources(Me.ToolStripSeparator70, "ToolStripSeparator70")
        '
        'FrmGroups
        '
        Me.FrmGroups.Name = "FrmGroups"
        resources.ApplyResources(Me.FrmGroups, "FrmGroups")
        '
        'FrmStatus
        '
        Me.FrmStatus.Name = "FrmStatus"
        resources.ApplyResources(Me.FrmStatus, "FrmStatus")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'FrmJobsNo
        '
        Me.FrmJobsNo.Name = "FrmJobsNo"
        resources.ApplyResources(Me.FrmJobsNo, "FrmJobsNo")
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'FrmTypeContract
        '
        Me.FrmTypeContract.Name = "FrmTypeContract"
        resources.ApplyResources(Me.FrmTypeContract, "FrmTypeContract")
        '
        'FrmStatusContract
        '
        Me.FrmStatusContract.Name = "FrmStatusContract"
        resources.ApplyResources(Me.FrmStatusContract, "FrmStatusContract")
        '
        'ToolStripSeparator58
        '
        Me.ToolStripSeparator58.Name = "ToolStripSeparator58"
        resources.ApplyResources(Me.ToolStripSeparator58, "ToolStripSeparator58")
        '
        'FrmBanks
        '
        Me.FrmBanks.Name = "FrmBanks"
        resources.ApplyResources(Me.FrmBanks, "FrmBanks")
        '
        'FrmBankData
        '
        Me.FrmBankData.Name = "FrmBankData"
        resources.ApplyResources(Me.FrmBankData, "FrmBankData")
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        resources.ApplyResources(Me.ToolStripSeparator30, "ToolStripSeparator30")
        '
        'FrmProfession
        '
        Me.FrmProfession.Name = "FrmProfession"
        resources.ApplyResources(Me.FrmProfession, "FrmProfession")
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        resources.ApplyResources(Me.ToolStripSeparator31, "ToolStripSeparator31")
        '
        'FrmQualfaction
        '
        Me.FrmQualfaction.Name = "FrmQualfaction"
        resources.ApplyResources(Me.FrmQualfaction, "FrmQualfaction")
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        resources.ApplyResources(Me.ToolStripSeparator45, "ToolStripSeparator45")
        '
        'FrmTypeLeave
        '
        Me.FrmTypeLeave.Name = "FrmTypeLeave"
        resources.ApplyResources(Me.FrmTypeLeave, "FrmTypeLeave")
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        resources.ApplyResources(Me.ToolStripSeparator47, "ToolStripSeparator47")
        '
        'FrmTypeBouns
        '
        Me.FrmTypeBouns.Name = "FrmTypeBouns"
        resources.ApplyResources(Me.FrmTypeBouns, "FrmTypeBouns")
        '
        'FrmTypeDiscount
        '
        Me.FrmTypeDiscount.Name = "FrmTypeDiscount"
        resources.ApplyResources(Me.FrmTypeDiscount, "FrmTypeDiscount")
        '
        'ToolStripSeparator43
        '
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        resources.ApplyResources(Me.ToolStripSeparator43, "ToolStripSeparator43")
        '
        'FrmTypeOhda
        '
        Me.FrmTypeOhda.Name = "FrmTypeOhda"
        resources.ApplyResources(Me.FrmTypeOhda, "FrmTypeOhda")
        '
        'ToolStripSeparator79
        '
        Me.ToolStripSeparator79.Name = "ToolStripSeparator79"
        resources.ApplyResources(Me.ToolStripSeparator79, "ToolStripSeparator79")
        '
        'AssessmentEmployee
        '
        Me.AssessmentEmployee.Name = "AssessmentEmployee"
        resources.ApplyResources(Me.AssessmentEmployee, "AssessmentEmployee")
        '
        'ToolStripSeparator77
        '
        Me.ToolStripSeparator77.Name = "ToolStripSeparator77"
        resources.ApplyResources(Me.ToolStripSeparator77, "ToolStripSeparator77")
        '
        'MCountry
        '
        Me.MCountry.Name = "MCountry"
        resources.ApplyResources(Me.MCountry, "MCountry")
        '
        'Mcity
        '
        Me.Mcity.Name = "Mcity"
        resources.ApplyResources(Me.Mcity, "Mcity")
        '
        'InventoryToolStripMenuItem
        '
        resources.ApplyResources(Me.InventoryToolStripMenuItem, "InventoryToolStripMenuItem")
        Me.InventoryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FrmAddEmp, Me.ToolStripSeparator10, Me.FrmSearchEmp, Me.ToolStripSeparator72, Me.نقلملفموظفToolStripMenuItem, Me.ToolStripSeparator13, Me.FrmContarctData, Me.ToolStripSeparator76, Me.التأميناتالاجتماعيهToolStripMenuItem, Me.ToolStripSeparator32, Me.FrmSkillsData, Me.FrmLanagData, Me.FrmExpriData, Me.ToolStripSeparator5, Me.FrmLearningData, Me.ToolStripSeparator33, Me.FrmArciveData, Me.ToolStripSeparator34, Me.FrmDivisonData, Me.ToolStripSeparator36, Me.FrmRenwalData, Me.ToolStripSeparator39, Me.FrmFamailyData, Me.ToolStripSeparator73, Me.مخططوشجرةالموظفينToolStripMenuItem, Me.ToolStripSeparator80, Me.AssessmentWorkEmp, Me.FrmCarsData})
        Me.InventoryToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.InventoryToolStripMenuItem.Image = Global.Human_Resources.My.Resources.Resources.Apps_addressbook_icon
        Me.InventoryToolStripMenuItem.Name = "InventoryToolStripMenuItem"
        '
        'FrmAddEmp
        '
        Me.FrmAddEmp.Name = "FrmAddEmp"
        resources.ApplyResources(Me.FrmAddEmp, "FrmAddEmp")
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'FrmSearchEmp
        '
        Me.FrmSearchEmp.Name = "FrmSearchEmp"
        resources.ApplyResources(Me.FrmSearchEmp, "FrmSearchEmp")
        '
        'ToolStripSeparator72
        '
        Me.ToolStripSeparator72.Name = "ToolStripSeparator72"
        resources.ApplyResources(Me.ToolStripSeparator72, "ToolStripSeparator72")
        '
        'نقلملفموظفToolStripMenuItem
        '
        Me.نقلملفموظفToolStripMenuItem.Name = "نقلملفموظفToolStripMenuItem"
        resources.ApplyResources(Me.نقلملفموظفToolStripMenuItem, "نقلملفموظفToolStripMenuItem")
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        '
        'FrmContarctData
        '
        Me.FrmContarctData.Name = "FrmContarctData"
        resources.ApplyResources(Me.FrmContarctData, "FrmContarctData")
        '
        'ToolStripSeparator76
        '
        Me.ToolStripSeparator76.Name = "ToolStripSeparator76"
        resources.ApplyResources(Me.ToolStripSeparator76, "ToolStripSeparator76")
        '
        'التأميناتالاجتماعيهToolStripMenuItem
        '
        Me.التأميناتالاجتماعيهToolStripMenuItem.Name = "التأميناتالاجتماعيهToolStripMenuItem"
        resources.ApplyResources(Me.التأميناتالاجتماعيهToolStripMenuItem, "التأميناتالاجتماعيهToolStripMenuItem")
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        resources.ApplyResources(Me.ToolStripSeparator32, "ToolStripSeparator32")
        '
        'FrmSkillsData
        '
        Me.FrmSkillsData.Name = "FrmSkillsData"
        resources.ApplyResources(Me.FrmSkillsData, "FrmSkillsData")
        '
        'FrmLanagData
        '
        Me.FrmLanagData.Name = "FrmLanagData"
        resources.ApplyResources(Me.FrmLanagData, "FrmLanagData")
        '
        'FrmExpriData
        '
        Me.FrmExpriData.Name = "FrmExpriData"
        resources.ApplyResources(Me.FrmExpriData, "FrmExpriData")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'FrmLearningData
        '
        Me.FrmLearningData.Name = "FrmLearningData"
        resources.ApplyResources(Me.FrmLearningData, "FrmLearningData")
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        resources.ApplyResources(Me.ToolStripSeparator33, "ToolStripSeparator33")
        '
        'FrmArciveData
        '
        Me.FrmArciveData.Name = "FrmArciveData"
        resources.ApplyResources(Me.FrmArciveData, "FrmArciveData")
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        resources.ApplyResources(Me.ToolStripSeparator34, "ToolStripSeparator34")
        '
        'FrmDivisonData
        '
        Me.FrmDivisonData.Name = "FrmDivisonData"
        resources.ApplyResources(Me.FrmDivisonData, "FrmDivisonData")
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        resources.ApplyResources(Me.ToolStripSeparator36, "ToolStripSeparator36")
        '
        'FrmRenwalData
        '
        Me.FrmRenwalData.Name = "FrmRenwalData"
        resources.ApplyResources(Me.FrmRenwalData, "FrmRenwalData")
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        resources.ApplyResources(Me.ToolStripSeparator39, "ToolStripSeparator39")
        '
        'FrmFamailyData
        '
        Me.FrmFamailyData.Name = "FrmFamailyData"
        resources.ApplyResources(Me.FrmFamailyData, "FrmFamailyData")
        '
        'ToolStripSeparator73
        '
        Me.ToolStripSeparator73.Name = "ToolStripSeparator73"
        resources.ApplyResources(Me.ToolStripSeparator73, "ToolStripSeparator73")
        '
        'مخططوشجرةالموظفينToolStripMenuItem
        '
        Me.مخططوشجرةالموظفينToolStripMenuItem.Name = "مخططوشجرةالموظفينToolStripMenuItem"
        resources.ApplyResources(Me.مخططوشجرةالموظفينToolStripMenuItem, "مخططوشجرةالموظفينToolStripMenuItem")
        '
        'ToolStripSeparator80
        '
        Me.ToolStripSeparator80.Name = "ToolStripSeparator80"
        resources.ApplyResources(Me.ToolStripSeparator80, "ToolStripSeparator80")
        '
        'AssessmentWorkEmp
        '
        Me.AssessmentWorkEmp.Name = "AssessmentWorkEmp"
        resources.ApplyResources(Me.AssessmentWorkEmp, "AssessmentWorkEmp")
        '
        'FrmCarsData
        '
        Me.FrmCarsData.Name = "FrmCarsData"
        resources.ApplyResources(Me.FrmCarsData, "FrmCarsData")
        '
        'TsBalanceCustomer
        '
        resources.ApplyResources(Me.TsBalanceCustomer, "TsBalanceCustomer")
        Me.TsBalanceCustomer.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FrmSettingPeriod, Me.ToolStripSeparator2, Me.FrmAttendancManwal, Me.ToolStripSeparator69, Me.FrmAttendancAuto, Me.ToolStripSeparator78, Me.TReportAtomated, Me.ToolStripSeparator14, Me.ReportDetailAtt, Me.ReportSumAtta, Me.ToolStripSeparator16, Me.FrmAttandeOnly})
        Me.TsBalanceCustomer.ForeColor = System.Drawing.Color.White
        Me.TsBalanceCustomer.Image = Global.Human_Resources.My.Resources.Resources.Clock_icon1
        Me.TsBalanceCustomer.Name = "TsBalanceCustomer"
        '
        'FrmSettingPeriod
        '
        Me.FrmSettingPeriod.Name = "FrmSettingPeriod"
        resources.ApplyResources(Me.FrmSettingPeriod, "FrmSettingPeriod")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'FrmAttendancManwal
        '
        Me.FrmAttendancManwal.Name = "FrmAttendancManwal"
        resources.ApplyResources(Me.FrmAttendancManwal, "FrmAttendancManwal")
        '
        'ToolStripSeparator69
        '
        Me.ToolStripSeparator69.Name = "ToolStripSeparator69"
        resources.ApplyResources(Me.ToolStripSeparator69, "ToolStripSeparator69")
        '
        'FrmAttendancAuto
        '
        Me.FrmAttendancAuto.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MDocText, Me.ToolStripSeparator92, Me.FrmBioSense})
        Me.FrmAttendancAuto.Name = "FrmAttendancAuto"
        resources.ApplyResources(Me.FrmAttendancAuto, "FrmAttendancAuto")
        '
        'MDocText
        '
        Me.MDocText.Name = "MDocText"
        resources.ApplyResources(Me.MDocText, "MDocText")
        '
        'ToolStripSeparator92
        '
        Me.ToolStripSeparator92.Name = "ToolStripSeparator92"
        resources.ApplyResources(Me.ToolStripSeparator92, "ToolStripSeparator92")
        '
        'FrmBioSense
        '
        Me.FrmBioSense.Name = "FrmBioSense"
        resources.ApplyResources(Me.FrmBioSense, "FrmBioSense")
        '
        'ToolStripSeparator78
        '
        Me.ToolStripSeparator78.Name = "ToolStripSeparator78"
        resources.ApplyResources(Me.ToolStripSeparator78, "ToolStripSeparator78")
        '
        'TReportAtomated
        '
        Me.TReportAtomated.Name = "TReportAtomated"
        resources.ApplyResources(Me.TReportAtomated, "TReportAtomated")
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        resources.ApplyResources(Me.ToolStripSeparator14, "ToolStripSeparator14")
        '
        'ReportDetailAtt
        '
        Me.ReportDetailAtt.Name = "ReportDetailAtt"
        resources.ApplyResources(Me.ReportDetailAtt, "ReportDetailAtt")
        '
        'ReportSumAtta
        '
        Me.ReportSumAtta.Name = "ReportSumAtta"
        resources.ApplyResources(Me.ReportSumAtta, "ReportSumAtta")
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        resources.ApplyResources(Me.ToolStripSeparator16, "ToolStripSeparator16")
        '
        'FrmAttandeOnly
        '
        Me.FrmAttandeOnly.Name = "FrmAttandeOnly"
        resources.ApplyResources(Me.FrmAttandeOnly, "FrmAttandeOnly")
        '
        'PurchasesToolStripMenuItem
        '
        resources.ApplyResources(Me.PurchasesToolStripMenuItem, "PurchasesToolStripMenuItem")
        Me.PurchasesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Holidays, Me.OpenLeave, Me.FrmLeaveData, Me.ToolStripSeparator48, Me.FrmOverTimeData, Me.FrmAbsentData, Me.ToolStripSeparator83, Me.ExitEmp, Me.ToolStripSeparator49, Me.FrmLoansData, Me.ToolStripSeparator37, Me.FrmBounsData, Me.FrmDiscountData, Me.ToolStripSeparator40, Me.FrmOhdaData, Me.ToolStripSeparator41, Me.FrmTicketData, Me.ToolStripSeparator50, Me.FrmPoSalartData, Me.FrmPoEmpData, Me.ToolStripSeparator44, Me.FrmSettSalaryData, Me.FrmalaryData, Me.ToolStripSeparator38, Me.FrmSettmantData, Me.ToolStripSeparator11, Me.FrmPostDocument})
        Me.PurchasesToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.PurchasesToolStripMenuItem.Image = Global.Human_Resources.My.Resources.Resources.Invoice_icon1
        Me.PurchasesToolStripMenuItem.Name = "PurchasesToolStripMenuItem"
        '
        'Holidays
        '
        Me.Holidays.Name = "Holidays"
        resources.ApplyResources(Me.Holidays, "Holidays")
        '
        'OpenLeave
        '
        Me.OpenLeave.Name = "OpenLeave"
        resources.ApplyResources(Me.OpenLeave, "OpenLeave")
        '
        'FrmLeaveData
        '
        Me.FrmLeaveData.Name = "FrmLeaveData"
        resources.ApplyResources(Me.FrmLeaveData, "FrmLeaveData")
        '
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        resources.ApplyResources(Me.ToolStripSeparator48, "ToolStripSeparator48")
        '
        'FrmOverTimeData
        '
        Me.FrmOverTimeData.Name = "FrmOverTimeData"
        resources.ApplyResources(Me.FrmOverTimeData, "FrmOverTimeData")
        '
        'FrmAbsentData
        '
        Me.FrmAbsentData.Name = "FrmAbsentData"
        resources.ApplyResources(Me.FrmAbsentData, "FrmAbsentData")
        '
        'ToolStripSeparator83
        '
        Me.ToolStripSeparator83.Name = "ToolStripSeparator83"
        resources.ApplyResources(Me.ToolStripSeparator83, "ToolStripSeparator83")
        '
        'ExitEmp
        '
        Me.ExitEmp.Name = "ExitEmp"
        resources.ApplyResources(Me.ExitEmp, "ExitEmp")
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        resources.ApplyResources(Me.ToolStripSeparator49, "ToolStripSeparator49")
        '
        'FrmLoansData
        '
        Me.FrmLoansData.Name = "FrmLoansData"
        resources.ApplyResources(Me.FrmLoansData, "FrmLoansData")
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        resources.ApplyResources(Me.ToolStripSeparator37, "ToolStripSeparator37")
        '
        'FrmBounsData
        '
        Me.FrmBounsData.Name = "FrmBounsData"
        resources.ApplyResources(Me.FrmBounsData, "FrmBounsData")
        '
        'FrmDiscountData
        '
        Me.FrmDiscountData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MDisSingle, Me.ToolStripSeparator88, Me.MDisMulte})
        Me.FrmDiscountData.Name = "FrmDiscountData"
        resources.ApplyResources(Me.FrmDiscountData, "FrmDiscountData")
        Me.FrmDiscountData.Tag = ""
        '
        'MDisSingle
        '
        Me.MDisSingle.Name = "MDisSingle"
        resources.ApplyResources(Me.MDisSingle, "MDisSingle")
        '
        'ToolStripSeparator88
        '
        Me.ToolStripSeparator88.Name = "ToolStripSeparator88"
        resources.ApplyResources(Me.ToolStripSeparator88, "ToolStripSeparator88")
        '
        'MDisMulte
        '
        Me.MDisMulte.Name = "MDisMulte"
        resources.ApplyResources(Me.MDisMulte, "MDisMulte")
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        resources.ApplyResources(Me.ToolStripSeparator40, "ToolStripSeparator40")
        '
        'FrmOhdaData
        '
        Me.FrmOhdaData.Name = "FrmOhdaData"
        resources.ApplyResources(Me.FrmOhdaData, "FrmOhdaData")
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        resources.ApplyResources(Me.ToolStripSeparator41, "ToolStripSeparator41")
        '
        'FrmTicketData
        '
        Me.FrmTicketData.Name = "FrmTicketData"
        resources.ApplyResources(Me.FrmTicketData, "FrmTicketData")
        '
        'ToolStripSeparator50
        '
        Me.ToolStripSeparator50.Name = "ToolStripSeparator50"
        resources.ApplyResources(Me.ToolStripSeparator50, "ToolStripSeparator50")
        '
        'FrmPoSalartData
        '
        Me.FrmPoSalartData.Name = "FrmPoSalartData"
        resources.ApplyResources(Me.FrmPoSalartData, "FrmPoSalartData")
        '
        'FrmPoEmpData
        '
        Me.FrmPoEmpData.Name = "FrmPoEmpData"
        resources.ApplyResources(Me.FrmPoEmpData, "FrmPoEmpData")
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        resources.ApplyResources(Me.ToolStripSeparator44, "ToolStripSeparator44")
        '
        'FrmSettSalaryData
        '
        Me.FrmSettSalaryData.Name = "FrmSettSalaryData"
        resources.ApplyResources(Me.FrmSettSalaryData, "FrmSettSalaryData")
        '
        'FrmalaryData
        '
        Me.FrmalaryData.Name = "FrmalaryData"
        resources.ApplyResources(Me.FrmalaryData, "FrmalaryData")
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        resources.ApplyResources(Me.ToolStripSeparator38, "ToolStripSeparator38")
        '
        'FrmSettmantData
        '
        Me.FrmSettmantData.Name = "FrmSettmantData"
        resources.ApplyResources(Me.FrmSettmantData, "FrmSettmantData")
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'FrmPostDocument
        '
        Me.FrmPostDocument.Name = "FrmPostDocument"
        resources.ApplyResources(Me.FrmPostDocument, "FrmPostDocument")
        '
        'ToolStripMenuItem2
        '
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FrmAramContract, Me.ToolStripSeparator22, Me.FrmAramIdentit, Me.ToolStripSeparator23, Me.FrmAramLeave, Me.ToolStripSeparator27, Me.FrmAramDocme, Me.ToolStripSeparator42, Me.تنبيهاتالعهدالمستحقهToolStripMenuItem, Me.ToolStripSeparator91, Me.FrmAllLantaniaForms, Me.ToolStripSeparator62, Me.FrmChartMovement})
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem2.Image = Global.Human_Resources.My.Resources.Resources._01_Warning_icon
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        'FrmAramContract
        '
        Me.FrmAramContract.Name = "FrmAramContract"
        resources.ApplyResources(Me.FrmAramContract, "FrmAramContract")
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        resources.ApplyResources(Me.ToolStripSeparator22, "ToolStripSeparator22")
        '
        'FrmAramIdentit
        '
        Me.FrmAramIdentit.Name = "FrmAramIdentit"
        resources.ApplyResources(Me.FrmAramIdentit, "FrmAramIdentit")
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        resources.ApplyResources(Me.ToolStripSeparator23, "ToolStripSeparator23")
        '
        'FrmAramLeave
        '
        Me.FrmAramLeave.Name = "FrmAramLeave"
        resources.ApplyResources(Me.FrmAramLeave, "FrmAramLeave")
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        resources.ApplyResources(Me.ToolStripSeparator27, "ToolStripSeparator27")
        '
        'FrmAramDocme
        '
        Me.FrmAramDocme.Name = "FrmAramDocme"
        resources.ApplyResources(Me.FrmAramDocme, "FrmAramDocme")
        '
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        resources.ApplyResources(Me.ToolStripSeparator42, "ToolStripSeparator42")
        '
        'تنبيهاتالعهدالمستحقهToolStripMenuItem
        '
        Me.تنبيهاتالعهدالمستحقهToolStripMenuItem.Name = "تنبيهاتالعهدالمستحقهToolStripMenuItem"
        resources.ApplyResources(Me.تنبيهاتالعهدالمستحقهToolStripMenuItem, "تنبيهاتالعهدالمستحقهToolStripMenuItem")
        '
        'ToolStripSeparator91
        '
        Me.ToolStripSeparator91.Name = "ToolStripSeparator91"
        resources.ApplyResources(Me.ToolStripSeparator91, "ToolStripSeparator91")
        '
        'FrmAllLantaniaForms
        '
        Me.FrmAllLantaniaForms.Name = "FrmAllLantaniaForms"
        resources.ApplyResources(Me.FrmAllLantaniaForms, "FrmAllLantaniaForms")
        '
        'ToolStripSeparator62
        '
        Me.ToolStripSeparator62.Name = "ToolStripSeparator62"
        resources.ApplyResources(Me.ToolStripSeparator62, "ToolStripSeparator62")
        '
        'FrmChartMovement
        '
        Me.FrmChartMovement.Name = "FrmChartMovement"
        resources.ApplyResources(Me.FrmChartMovement, "FrmChartMovement")
        '
        'SystemOptionsToolStripMenuItem
        '
        resources.ApplyResources(Me.SystemOptionsToolStripMenuItem, "SystemOptionsToolStripMenuItem")
        Me.SystemOptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.نموذجإصداررخصهToolStripMenuItem, Me.ToolStripSeparator29, Me.نموذجإصدارتأشيرةسفرToolStripMenuItem, Me.ToolStripSeparator26, Me.نمــوذجنقلكفالهToolStripMenuItem, Me.ToolStripSeparator51, Me.نموذaجتعيينموظفToolStripMenuItem, Me.ToolStripSeparator52, Me.نموذجصرفماليToolStripMenuItem, Me.ToolStripSeparator21, Me.نموذجطلبإجازهToolStripMenuItem, Me.ToolStripSeparator15, Me.نموذجطلبسلفهToolStripMenuItem, Me.ToolStripSeparator17, Me.نموذجإذنخروجToolStripMenuItem, Me.ToolStripSeparator86, Me.MFrmOthers})
        Me.SystemOptionsToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.SystemOptionsToolStripMenuItem.Image = Global.Human_Resources.My.Resources.Resources.clipboard_icon
        Me.SystemOptionsToolStripMenuItem.Name = "SystemOptionsToolStripMenuItem"
        '
        'نموذجإصداررخصهToolStripMenuItem
        '
        Me.نموذجإصداررخصهToolStripMenuItem.Name = "نموذجإصداررخصهToolStripMenuItem"
        resources.ApplyResources(Me.نموذجإصداررخصهToolStripMenuItem, "نموذجإصداررخصهToolStripMenuItem")
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        resources.ApplyResources(Me.ToolStripSeparator29, "ToolStripSeparator29")
        '
        'نموذجإصدارتأشيرةسفرToolStripMenuItem
        '
        Me.نموذجإصدارتأشيرةسفرToolStripMenuItem.Name = "نموذجإصدارتأشيرةسفرToolStripMenuItem"
        resources.ApplyResources(Me.نموذجإصدارتأشيرةسفرToolStripMenuItem, "نموذجإصدارتأشيرةسفرToolStripMenuItem")
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        resources.ApplyResources(Me.ToolStripSeparator26, "ToolStripSeparator26")
        '
        'نمــوذجنقلكفالهToolStripMenuItem
        '
        Me.نمــوذجنقلكفالهToolStripMenuItem.Name = "نمــوذجنقلكفالهToolStripMenuItem"
        resources.ApplyResources(Me.نمــوذجنقلكفالهToolStripMenuItem, "نمــوذجنقلكفالهToolStripMenuItem")
        '
        'ToolStripSeparator51
        '
        Me.ToolStripSeparator51.Name = "ToolStripSeparator51"
        resources.ApplyResources(Me.ToolStripSeparator51, "ToolStripSeparator51")
        '
        'نموذaجتعيينموظفToolStripMenuItem
        '
        Me.نموذaجتعيينموظفToolStripMenuItem.Name = "نموذaجتعيينموظفToolStripMenuItem"
        resources.ApplyResources(Me.نموذaجتعيينموظفToolStripMenuItem, "نموذaجتعيينموظفToolStripMenuItem")
        '
        'ToolStripSeparator52
        '
        Me.ToolStripSeparator52.Name = "ToolStripSeparator52"
        resources.ApplyResources(Me.ToolStripSeparator52, "ToolStripSeparator52")
        '
        'نموذجصرفماليToolStripMenuItem
        '
        Me.نموذجصرفماليToolStripMenuItem.Name = "نموذجصرفماليToolStripMenuItem"
        resources.ApplyResources(Me.نموذجصرفماليToolStripMenuItem, "نموذجصرفماليToolStripMenuItem")
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        resources.ApplyResources(Me.ToolStripSeparator21, "ToolStripSeparator21")
        '
        'نموذجطلبإجازهToolStripMenuItem
        '
        Me.نموذجطلبإجازهToolStripMenuItem.Name = "نموذجطلبإجازهToolStripMenuItem"
        resources.ApplyResources(Me.نموذجطلبإجازهToolStripMenuItem, "نموذجطلبإجازهToolStripMenuItem")
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        resources.ApplyResources(Me.ToolStripSeparator15, "ToolStripSeparator15")
        '
        'نموذجطلبسلفهToolStripMenuItem
        '
        Me.نموذجطلبسلفهToolStripMenuItem.Name = "نموذجطلبسلفهToolStripMenuItem"
        resources.ApplyResources(Me.نموذجطلبسلفهToolStripMenuItem, "نموذجطلبسلفهToolStripMenuItem")
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        resources.ApplyResources(Me.ToolStripSeparator17, "ToolStripSeparator17")
        '
        'نموذجإذنخروجToolStripMenuItem
        '
        Me.نموذجإذنخروجToolStripMenuItem.Name = "نموذجإذنخروجToolStripMenuItem"
        resources.ApplyResources(Me.نموذجإذنخروجToolStripMenuItem, "نموذجإذنخروجToolStripMenuItem")
        '
        'ToolStripSeparator86
        '
        Me.ToolStripSeparator86.Name = "ToolStripSeparator86"
        resources.ApplyResources(Me.ToolStripSeparator86, "ToolStripSeparator86")
        '
        'MFrmOthers
        '
        Me.MFrmOthers.Name = "MFrmOthers"
        resources.ApplyResources(Me.MFrmOthers, "MFrmOthers")
        '
        'ToolStripMenuItem1
        '
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportAllEmp, Me.ToolStripSeparator25, Me.ReportEvaluationEmp, Me.ToolStripSeparator74, Me.ReportMapLeave, Me.ToolStripSeparator63, Me.FrmReportCars, Me.ToolStripSeparator71, Me.ReportSalaryMonthly, Me.ToolStripSeparator59, Me.MAccountBankPaymnet, Me.ToolStripSeparator19, Me.كشفالتأميناتالاجتماعيهToolStripMenuItem, Me.ToolStripSeparator68, Me.ReportAssessmentEmp, Me.ToolStripSeparator82, Me.ReportOfAttendance, Me.ToolStripSeparator81, Me.ReportLeave, Me.ToolStripSeparator18, Me.FrmReportTikets, Me.ToolStripSeparator55, Me.ReportLoans, Me.ToolStripSeparator3, Me.FrmReportMoveAllEmp, Me.ToolStripSeparator9, Me.ReportStatment, Me.ToolStripSeparator46, Me.أرصدةالموظفينToolStripMenuItem})
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem1.Image = Global.Human_Resources.My.Resources.Resources.Line_Graph_icon
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'ReportAllEmp
        '
        Me.ReportAllEmp.Name = "ReportAllEmp"
        resources.ApplyResources(Me.ReportAllEmp, "ReportAllEmp")
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        resources.ApplyResources(Me.ToolStripSeparator25, "ToolStripSeparator25")
        '
        'ReportEvaluationEmp
        '
        Me.ReportEvaluationEmp.Name = "ReportEvaluationEmp"
        resources.ApplyResources(Me.ReportEvaluationEmp, "ReportEvaluationEmp")
        '
        'ToolStripSeparator74
        '
        Me.ToolStripSeparator74.Name = "ToolStripSeparator74"
        resources.ApplyResources(Me.ToolStripSeparator74, "ToolStripSeparator74")
        '
        'ReportMapLeave
        '
        Me.ReportMapLeave.Name = "ReportMapLeave"
        resources.ApplyResources(Me.ReportMapLeave, "ReportMapLeave")
        '
        'ToolStripSeparator63
        '
        Me.ToolStripSeparator63.Name = "ToolStripSeparator63"
        resources.ApplyResources(Me.ToolStripSeparator63, "ToolStripSeparator63")
        '
        'FrmReportCars
        '
        Me.FrmReportCars.Name = "FrmReportCars"
        resources.ApplyResources(Me.FrmReportCars, "FrmReportCars")
        '
        'ToolStripSeparator71
        '
        Me.ToolStripSeparator71.Name = "ToolStripSeparator71"
        resources.ApplyResources(Me.ToolStripSeparator71, "ToolStripSeparator71")
        '
        'ReportSalaryMonthly
        '
        Me.ReportSalaryMonthly.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FrmSalaryDetails, Me.ToolStripSeparator54, Me.FrmSalaryTotal})
        Me.ReportSalaryMonthly.Name = "ReportSalaryMonthly"
        resources.ApplyResources(Me.ReportSalaryMonthly, "ReportSalaryMonthly")
        '
        'FrmSalaryDetails
        '
        Me.FrmSalaryDetails.Name = "FrmSalaryDetails"
        resources.ApplyResources(Me.FrmSalaryDetails, "FrmSalaryDetails")
        '
        'ToolStripSeparator54
        '
        Me.ToolStripSeparator54.Name = "ToolStripSeparator54"
        resources.ApplyResources(Me.ToolStripSeparator54, "ToolStripSeparator54")
        '
        'FrmSalaryTotal
        '
        Me.FrmSalaryTotal.Name = "FrmSalaryTotal"
        resources.ApplyResources(Me.FrmSalaryTotal, "FrmSalaryTotal")
        '
        'ToolStripSeparator59
        '
        Me.ToolStripSeparator59.Name = "ToolStripSeparator59"
        resources.ApplyResources(Me.ToolStripSeparator59, "ToolStripSeparator59")
        '
        'MAccountBankPaymnet
        '
        Me.MAccountBankPaymnet.Name = "MAccountBankPaymnet"
        resources.ApplyResources(Me.MAccountBankPaymnet, "MAccountBankPaymnet")
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        resources.ApplyResources(Me.ToolStripSeparator19, "ToolStripSeparator19")
        '
        'كشفالتأميناتالاجتماعيهToolStripMenuItem
        '
        Me.كشفالتأميناتالاجتماعيهToolStripMenuItem.Name = "كشفالتأميناتالاجتماعيهToolStripMenuItem"
        resources.ApplyResources(Me.كشفالتأميناتالاجتماعيهToolStripMenuItem, "كشفالتأميناتالاجتماعيهToolStripMenuItem")
        '
        'ToolStripSeparator68
        '
        Me.ToolStripSeparator68.Name = "ToolStripSeparator68"
        resources.ApplyResources(Me.ToolStripSeparator68, "ToolStripSeparator68")
        '
        'ReportAssessmentEmp
        '
        Me.ReportAssessmentEmp.Name = "ReportAssessmentEmp"
        resources.ApplyResources(Me.ReportAssessmentEmp, "ReportAssessmentEmp")
        '
        'ToolStripSeparator82
        '
        Me.ToolStripSeparator82.Name = "ToolStripSeparator82"
        resources.ApplyResources(Me.ToolStripSeparator82, "ToolStripSeparator82")
        '
        'ReportOfAttendance
        '
        Me.ReportOfAttendance.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FrmSettelmentDetails, Me.ToolStripSeparator61, Me.FrmSettelmentTotal})
        Me.ReportOfAttendance.Name = "ReportOfAttendance"
        resources.ApplyResources(Me.ReportOfAttendance, "ReportOfAttendance")
        '
        'FrmSettelmentDetails
        '
        Me.FrmSettelmentDetails.Name = "FrmSettelmentDetails"
        resources.ApplyResources(Me.FrmSettelmentDetails, "FrmSettelmentDetails")
        '
        'ToolStripSeparator61
        '
        Me.ToolStripSeparator61.Name = "ToolStripSeparator61"
        resources.ApplyResources(Me.ToolStripSeparator61, "ToolStripSeparator61")
        '
        'FrmSettelmentTotal
        '
        Me.FrmSettelmentTotal.Name = "FrmSettelmentTotal"
        resources.ApplyResources(Me.FrmSettelmentTotal, "FrmSettelmentTotal")
        '
        'ToolStripSeparator81
        '
        Me.ToolStripSeparator81.Name = "ToolStripSeparator81"
        resources.ApplyResources(Me.ToolStripSeparator81, "ToolStripSeparator81")
        '
        'ReportLeave
        '
        Me.ReportLeave.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FrmLeaveDetials, Me.ToolStripSeparator95, Me.FrmLeaveTotal})
        Me.ReportLeave.Name = "ReportLeave"
        resources.ApplyResources(Me.ReportLeave, "ReportLeave")
        '
        'FrmLeaveDetials
        '
        Me.FrmLeaveDetials.Name = "FrmLeaveDetials"
        resources.ApplyResources(Me.FrmLeaveDetials, "FrmLeaveDetials")
        '
        'ToolStripSeparator95
        '
        Me.ToolStripSeparator95.Name = "ToolStripSeparator95"
        resources.ApplyResources(Me.ToolStripSeparator95, "ToolStripSeparator95")
        '
        'FrmLeaveTotal
        '
        Me.FrmLeaveTotal.Name = "FrmLeaveTotal"
        resources.ApplyResources(Me.FrmLeaveTotal, "FrmLeaveTotal")
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        resources.ApplyResources(Me.ToolStripSeparator18, "ToolStripSeparator18")
        '
        'FrmReportTikets
        '
        Me.FrmReportTikets.Name = "FrmReportTikets"
        resources.ApplyResources(Me.FrmReportTikets, "FrmReportTikets")
        '
        'ToolStripSeparator55
        '
        Me.ToolStripSeparator55.Name = "ToolStripSeparator55"
        resources.ApplyResources(Me.ToolStripSeparator55, "ToolStripSeparator55")
        '
        'ReportLoans
        '
        Me.ReportLoans.Name = "ReportLoans"
        resources.ApplyResources(Me.ReportLoans, "ReportLoans")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'FrmReportMoveAllEmp
        '
        Me.FrmReportMoveAllEmp.Name = "FrmReportMoveAllEmp"
        resources.ApplyResources(Me.FrmReportMoveAllEmp, "FrmReportMoveAllEmp")
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'ReportStatment
        '
        Me.ReportStatment.Name = "ReportStatment"
        resources.ApplyResources(Me.ReportStatment, "ReportStatment")
        '
        'ToolStripSeparator46
        '
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        resources.ApplyResources(Me.ToolStripSeparator46, "ToolStripSeparator46")
        '
        'أرصدةالموظفينToolStripMenuItem
        '
        Me.أرصدةالموظفينToolStripMenuItem.Name = "أرصدةالموظفينToolStripMenuItem"
        resources.ApplyResources(Me.أرصدةالموظفينToolStripMenuItem, "أرصدةالموظفينToolStripMenuItem")
        '
        'ToolStripMenuItem7
        '
        resources.ApplyResources(Me.ToolStripMenuItem7, "ToolStripMenuItem7")
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionSystem, Me.ToolStripSeparator60, Me.إدارةالمــــهــــــامToolStripMenuItem, Me.ToolStripSeparator7, Me.إخـتصاراتالنظامToolStripMenuItem, Me.ToolStripSeparator24, Me.EnglishLanIToolStripMenuItem, Me.ToolStripSeparator28, Me.تفعـــيلالبـرنامــجToolStripMenuItem, Me.FrmSupport, Me.ToolStripSeparator56, Me.الالـــهالحــــاسبـهToolStripMenuItem, Me.ToolStripSeparator57, Me.أنمـــــاطالنظامToolStripMenuItem, Me.ToolStripSeparator75, Me.FrmNoOfDaysInYear, Me.التحويلبينالتواريخToolStripMenuItem, Me.ToolStripSeparator84, Me.MEmails, Me.ToolStripSeparator65, Me.SettingSms, Me.ToolStripSeparator64, Me.SendSMS})
        Me.ToolStripMenuItem7.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem7.Image = Global.Human_Resources.My.Resources.Resources.Cog_icon
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        '
        'OptionSystem
        '
        Me.OptionSystem.Name = "OptionSystem"
        resources.ApplyResources(Me.OptionSystem, "OptionSystem")
        '
        'ToolStripSeparator60
        '
        Me.ToolStripSeparator60.Name = "ToolStripSeparator60"
        resources.ApplyResources(Me.ToolStripSeparator60, "ToolStripSeparator60")
        '
        'إدارةالمــــهــــــامToolStripMenuItem
        '
        Me.إدارةالمــــهــــــامToolStripMenuItem.Name = "إدارةالمــــهــــــامToolStripMenuItem"
        resources.ApplyResources(Me.إدارةالمــــهــــــامToolStripMenuItem, "إدارةالمــــهــــــامToolStripMenuItem")
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'إخـتصاراتالنظامToolStripMenuItem
        '
        Me.إخـتصاراتالنظامToolStripMenuItem.Name = "إخـتصاراتالنظامToolStripMenuItem"
        resources.ApplyResources(Me.إخـتصاراتالنظامToolStripMenuItem, "إخـتصاراتالنظامToolStripMenuItem")
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        resources.ApplyResources(Me.ToolStripSeparator24, "ToolStripSeparator24")
        '
        'EnglishLanIToolStripMenuItem
        '
        Me.EnglishLanIToolStripMenuItem.Name = "EnglishLanIToolStripMenuItem"
        resources.ApplyResources(Me.EnglishLanIToolStripMenuItem, "EnglishLanIToolStripMenuItem")
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        resources.ApplyResources(Me.ToolStripSeparator28, "ToolStripSeparator28")
        '
        'تفعـــيلالبـرنامــجToolStripMenuItem
        '
        Me.تفعـــيلالبـرنامــجToolStripMenuItem.Name = "تفعـــيلالبـرنامــجToolStripMenuItem"
        resources.ApplyResources(Me.تفعـــيلالبـرنامــجToolStripMenuItem, "تفعـــيلالبـرنامــجToolStripMenuItem")
        '
        'FrmSupport
        '
        Me.FrmSupport.Name = "FrmSupport"
        resources.ApplyResources(Me.FrmSupport, "FrmSupport")
        '
        'ToolStripSeparator56
        '
        Me.ToolStripSeparator56.Name = "ToolStripSeparator56"
        resources.ApplyResources(Me.ToolStripSeparator56, "ToolStripSeparator56")
        '
        'الالـــهالحــــاسبـهToolStripMenuItem
        '
        Me.الالـــهالحــــاسبـهToolStripMenuItem.Name = "الالـــهالحــــاسبـهToolStripMenuItem"
        resources.ApplyResources(Me.الالـــهالحــــاسبـهToolStripMenuItem, "الالـــهالحــــاسبـهToolStripMenuItem")
        '
        'ToolStripSeparator57
        '
        Me.ToolStripSeparator57.Name = "ToolStripSeparator57"
        resources.ApplyResources(Me.ToolStripSeparator57, "ToolStripSeparator57")
        '
        'أنمـــــاطالنظامToolStripMenuItem
        '
        Me.أنمـــــاطالنظامToolStripMenuItem.Name = "أنمـــــاطالنظامToolStripMenuItem"
        resources.ApplyResources(Me.أنمـــــاطالنظامToolStripMenuItem, "أنمـــــاطالنظامToolStripMenuItem")
        '
        'ToolStripSeparator75
        '
        Me.ToolStripSeparator75.Name = "ToolStripSeparator75"
        resources.ApplyResources(Me.ToolStripSeparator75, "ToolStripSeparator75")
        '
        'FrmNoOfDaysInYear
        '
        Me.FrmNoOfDaysInYear.Name = "FrmNoOfDaysInYear"
        resources.ApplyResources(Me.FrmNoOfDaysInYear, "FrmNoOfDaysInYear")
        '
        'التحويلبينالتواريخToolStripMenuItem
        '
        Me.التحويلبينالتواريخToolStripMenuItem.Name = "التحويلبينالتواريخToolStripMenuItem"
        resources.ApplyResources(Me.التحويلبينالتواريخToolStripMenuItem, "التحويلبينالتواريخToolStripMenuItem")
        '
        'ToolStripSeparator84
        '
        Me.ToolStripSeparator84.Name = "ToolStripSeparator84"
        resources.ApplyResources(Me.ToolStripSeparator84, "ToolStripSeparator84")
        '
        'MEmails
        '
        Me.MEmails.Name = "MEmails"
        resources.ApplyResources(Me.MEmails, "MEmails")
        '
        'ToolStripSeparator65
        '
        Me.ToolStripSeparator65.Name = "ToolStripSeparator65"
        resources.ApplyResources(Me.ToolStripSeparator65, "ToolStripSeparator65")
        '
        'SettingSms
        '
        resources.ApplyResources(Me.SettingSms, "SettingSms")
        Me.SettingSms.Name = "SettingSms"
        '
        'ToolStripSeparator64
        '
        Me.ToolStripSeparator64.Name = "ToolStripSeparator64"
        resources.ApplyResources(Me.ToolStripSeparator64, "ToolStripSeparator64")
        '
        'SendSMS
        '
        Me.SendSMS.Name = "SendSMS"
        resources.ApplyResources(Me.SendSMS, "SendSMS")
        '
        'PList
        '
        Me.PList.BackColor = System.Drawing.Color.DarkGray
        Me.PList.Controls.Add(Me.MenuStrip1)
        resources.ApplyResources(Me.PList, "PList")
        Me.PList.Name = "PList"
        '
        'TSalesInvoice
        '
        resources.ApplyResources(Me.TSalesInvoice, "TSalesInvoice")
        Me.TSalesInvoice.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSalesInvoice.Name = "TSalesInvoice"
        '
        'TPurchaseInvoice
        '
        resources.ApplyResources(Me.TPurchaseInvoice, "TPurchaseInvoice")
        Me.TPurchaseInvoice.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TPurchaseInvoice.Name = "TPurchaseInvoice"
        '
        'TsPayment
        '
        resources.ApplyResources(Me.TsPayment, "TsPayment")
        Me.TsPayment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TsPayment.Name = "TsPayment"
        '
        'TsReciept
        '
        resources.ApplyResources(Me.TsReciept, "TsReciept")
        Me.TsReciept.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TsReciept.Name = "TsReciept"
        '
        'TsAccountStatement
        '
        resources.ApplyResources(Me.TsAccountStatement, "TsAccountStatement")
        Me.TsAccountStatement.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TsAccountStatement.Name = "TsAccountStatement"
        '
        'TSCustomerBalance
        '
        resources.ApplyResources(Me.TSCustomerBalance, "TSCustomerBalance")
        Me.TSCustomerBalance.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSCustomerBalance.Name = "TSCustomerBalance"
        '
        'TsProviderBalance
        '
        resources.ApplyResources(Me.TsProviderBalance, "TsProviderBalance")
        Me.TsProviderBalance.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TsProviderBalance.Name = "TsProviderBalance"
        '
        'TsSalesSDay
        '
        resources.ApplyResources(Me.TsSalesSDay, "TsSalesSDay")
        Me.TsSalesSDay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TsSalesSDay.Name = "TsSalesSDay"
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        '
        'columnHeader1
        '
        resources.ApplyResources(Me.columnHeader1, "columnHeader1")
        '
        'columnHeader2
        '
        resources.ApplyResources(Me.columnHeader2, "columnHeader2")
        '
        'columnHeader3
        '
        resources.ApplyResources(Me.columnHeader3, "columnHeader3")
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.Controls.Add(Me.StatusStrip)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'StatusStrip
        '
        resources.ApplyResources(Me.StatusStrip, "StatusStrip")
        Me.StatusStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(117, Byte), Integer))
        Me.StatusStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsBranchName, Me.TsBranchNameR, Me.TsUserName, Me.TsUserNameR, Me.TsDateM, Me.TsDateH, Me.TSTime, Me.TsMsg, Me.TSAramForms, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.SizingGrip = False
        '
        'TsBranchName
        '
        resources.ApplyResources(Me.TsBranchName, "TsBranchName")
        Me.TsBranchName.BackColor = System.Drawing.Color.Transparent
        Me.TsBranchName.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TsBranchName.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TsBranchName.ForeColor = System.Drawing.Color.White
        Me.TsBranchName.Name = "TsBranchName"
        '
        'TsBranchNameR
        '
        resources.ApplyResources(Me.TsBranchNameR, "TsBranchNameR")
        Me.TsBranchNameR.BackColor = System.Drawing.Color.Transparent
        Me.TsBranchNameR.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TsBranchNameR.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TsBranchNameR.ForeColor = System.Drawing.Color.White
        Me.TsBranchNameR.Name = "TsBranchNameR"
        '
        'TsUserName
        '
        resources.ApplyResources(Me.TsUserName, "TsUserName")
        Me.TsUserName.BackColor = System.Drawing.Color.Transparent
        Me.TsUserName.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TsUserName.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TsUserName.ForeColor = System.Drawing.Color.White
        Me.TsUserName.Name = "TsUserName"
        '
        'TsUserNameR
        '
        resources.ApplyResources(Me.TsUserNameR, "TsUserNameR")
        Me.TsUserNameR.BackColor = System.Drawing.Color.Transparent
        Me.TsUserNameR.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TsUserNameR.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TsUserNameR.ForeColor = System.Drawing.Color.White
        Me.TsUserNameR.Name = "TsUserNameR"
        '
        'TsDateM
        '
        resources.ApplyResources(Me.TsDateM, "TsDateM")
        Me.TsDateM.BackColor = System.Drawing.Color.Transparent
        Me.TsDateM.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TsDateM.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TsDateM.ForeColor = System.Drawing.Color.White
        Me.TsDateM.Name = "TsDateM"
        '
        'TsDateH
        '
        resources.ApplyResources(Me.TsDateH, "TsDateH")
        Me.TsDateH.BackColor = System.Drawing.Color.Transparent
        Me.TsDateH.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TsDateH.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TsDateH.ForeColor = System.Drawing.Color.White
        Me.TsDateH.Name = "TsDateH"
        '
        'TSTime
        '
        resources.ApplyResources(Me.TSTime, "TSTime")
        Me.TSTime.BackColor = System.Drawing.Color.Transparent
        Me.TSTime.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSTime.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TSTime.ForeColor = System.Drawing.Color.White
        Me.TSTime.Name = "TSTime"
        '
        'TsMsg
        '
        resources.ApplyResources(Me.TsMsg, "TsMsg")
        Me.TsMsg.BackColor = System.Drawing.Color.Transparent
        Me.TsMsg.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TsMsg.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TsMsg.ForeColor = System.Drawing.Color.White
        Me.TsMsg.Name = "TsMsg"
        '
        'TSAramForms
        '
        resources.ApplyResources(Me.TSAramForms, "TSAramForms")
        Me.TSAramForms.BackColor = System.Drawing.Color.Transparent
        Me.TSAramForms.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSAramForms.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TSAramForms.ForeColor = System.Drawing.Color.White
        Me.TSAramForms.Name = "TSAramForms"
        '
        'ToolStripStatusLabel1
        '
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel1.Image = Global.Human_Resources.My.Resources.Resources.ico52
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabel2
        '
        resources.ApplyResources(Me.ToolStripStatusLabel2, "ToolStripStatusLabel2")
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel2.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel2.Image = Global.Human_Resources.My.Resources.Resources.search
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        '
        'MainMDI
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.Human_Resources.My.Resources.Resources.BgroundIn
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.PList)
        Me.Controls.Add(Me.Panel2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.IsMdiContainer = True
        Me.Name = "MainMDI"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.PList.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
