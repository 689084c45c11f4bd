<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPayrollEmp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPayrollEmp))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtOrder = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbBranchName = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbJobDepartment = New System.Windows.Forms.ComboBox()
        Me.BtnFind = New System.Windows.Forms.Button()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnUndo = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.LblPayRollID = New System.Windows.Forms.Label()
        Me.TxtPayRollID = New System.Windows.Forms.TextBox()
        Me.LblEmp = New System.Windows.Forms.Label()
        Me.LblDays = New System.Windows.Forms.Label()
        Me.TxtDays = New System.Windows.Forms.TextBox()
        Me.LblBasicSalary = New System.Windows.Forms.Label()
        Me.TxtBasicSalary = New System.Windows.Forms.TextBox()
        Me.LblHousingAllow = New System.Windows.Forms.Label()
        Me.TxtHousingAllow = New System.Windows.Forms.TextBox()
        Me.LblTransAllow = New System.Windows.Forms.Label()
        Me.TxtTransAllow = New System.Windows.Forms.TextBox()
        Me.LblHealthInsurance = New System.Windows.Forms.Label()
        Me.TxtHealthInsurance = New System.Windows.Forms.TextBox()
        Me.LblOtherAllow = New System.Windows.Forms.Label()
        Me.TxtOtherAllow = New System.Windows.Forms.TextBox()
        Me.LblBonusAmount = New System.Windows.Forms.Label()
        Me.TxtBonusAmount = New System.Windows.Forms.TextBox()
        Me.LblTotalOverTime = New System.Windows.Forms.Label()
        Me.TxtTotalOverTime = New System.Windows.Forms.TextBox()
        Me.LblAllowanceLeave = New System.Windows.Forms.Label()
        Me.TxtAllowanceLeave = New System.Windows.Forms.TextBox()
        Me.LblTotalDeduction = New System.Windows.Forms.Label()
        Me.TxtTotalDeduction = New System.Windows.Forms.TextBox()
        Me.LblAbesnAmount = New System.Windows.Forms.Label()
        Me.TxtAbesnAmount = New System.Windows.Forms.TextBox()
        Me.LblLoan = New System.Windows.Forms.Label()
        Me.TxtLoan = New System.Windows.Forms.TextBox()
        Me.LblSocialinsurance = New System.Windows.Forms.Label()
        Me.TxtSocialinsurance = New System.Windows.Forms.TextBox()
        Me.LblTotalPay = New System.Windows.Forms.Label()
        Me.TxtTotalPay = New System.Windows.Forms.TextBox()
        Me.LblPaymentType = New System.Windows.Forms.Label()
        Me.CmbPaymentType = New System.Windows.Forms.ComboBox()
        Me.LblBank = New System.Windows.Forms.Label()
        Me.CmbBank = New System.Windows.Forms.ComboBox()
        Me.LblNotes = New System.Windows.Forms.Label()
        Me.TxtNotes = New System.Windows.Forms.TextBox()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.TxtTotal = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'DtOrder
        '
        resources.ApplyResources(Me.DtOrder, "DtOrder")
        Me.DtOrder.Name = "DtOrder"
        Me.DtOrder.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtOrder.CustomFormat = "yyyy/MM/dd"
        Me.DtOrder.ShowUpDown = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'CmbBranchName
        '
        resources.ApplyResources(Me.CmbBranchName, "CmbBranchName")
        Me.CmbBranchName.Name = "CmbBranchName"
        Me.CmbBranchName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'CmbJobDepartment
        '
        resources.ApplyResources(Me.CmbJobDepartment, "CmbJobDepartment")
        Me.CmbJobDepartment.Name = "CmbJobDepartment"
        Me.CmbJobDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'BtnFind
        '
        resources.ApplyResources(Me.BtnFind, "BtnFind")
        Me.BtnFind.Name = "BtnFind"
        Me.BtnFind.Image = Global.BasicData.My.Resources.Resources.Zoom
        Me.BtnFind.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'BtnEdit
        '
        resources.ApplyResources(Me.BtnEdit, "BtnEdit")
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Image = Global.BasicData.My.Resources.Resources.Write_document
        Me.BtnEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'BtnSave
        '
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Image = Global.BasicData.My.Resources.Resources.Disquette
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'BtnUndo
        '
        resources.ApplyResources(Me.BtnUndo, "BtnUndo")
        Me.BtnUndo.Name = "BtnUndo"
        Me.BtnUndo.Image = Global.BasicData.My.Resources.Resources.Badge_cancel
        Me.BtnUndo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'BtnPrint
        '
        resources.ApplyResources(Me.BtnPrint, "BtnPrint")
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Image = Global.BasicData.My.Resources.Resources.Printer
        Me.BtnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'BtnExit
        '
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Image = Global.BasicData.My.Resources.Resources.Power
        Me.BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DataGridView1
        '
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        '
        'LblPayRollID
        '
        resources.ApplyResources(Me.LblPayRollID, "LblPayRollID")
        Me.LblPayRollID.Name = "LblPayRollID"
        '
        'TxtPayRollID
        '
        resources.ApplyResources(Me.TxtPayRollID, "TxtPayRollID")
        Me.TxtPayRollID.Name = "TxtPayRollID"
        Me.TxtPayRollID.ReadOnly = True
        '
        'LblEmp
        '
        resources.ApplyResources(Me.LblEmp, "LblEmp")
        Me.LblEmp.Name = "LblEmp"
        '
        'LblDays
        '
        resources.ApplyResources(Me.LblDays, "LblDays")
        Me.LblDays.Name = "LblDays"
        '
        'TxtDays
        '
        resources.ApplyResources(Me.TxtDays, "TxtDays")
        Me.TxtDays.Name = "TxtDays"
        '
        'LblBasicSalary
        '
        resources.ApplyResources(Me.LblBasicSalary, "LblBasicSalary")
        Me.LblBasicSalary.Name = "LblBasicSalary"
        '
        'TxtBasicSalary
        '
        resources.ApplyResources(Me.TxtBasicSalary, "TxtBasicSalary")
        Me.TxtBasicSalary.Name = "TxtBasicSalary"
        '
        'LblHousingAllow
        '
        resources.ApplyResources(Me.LblHousingAllow, "LblHousingAllow")
        Me.LblHousingAllow.Name = "LblHousingAllow"
        '
        'TxtHousingAllow
        '
        resources.ApplyResources(Me.TxtHousingAllow, "TxtHousingAllow")
        Me.TxtHousingAllow.Name = "TxtHousingAllow"
        '
        'LblTransAllow
        '
        resources.ApplyResources(Me.LblTransAllow, "LblTransAllow")
        Me.LblTransAllow.Name = "LblTransAllow"
        '
        'TxtTransAllow
        '
        resources.ApplyResources(Me.TxtTransAllow, "TxtTransAllow")
        Me.TxtTransAllow.Name = "TxtTransAllow"
        '
        'LblHealthInsurance
        '
        resources.ApplyResources(Me.LblHealthInsurance, "LblHealthInsurance")
        Me.LblHealthInsurance.Name = "LblHealthInsurance"
        '
        'TxtHealthInsurance
        '
        resources.ApplyResources(Me.TxtHealthInsurance, "TxtHealthInsurance")
        Me.TxtHealthInsurance.Name = "TxtHealthInsurance"
        '
        'LblOtherAllow
        '
        resources.ApplyResources(Me.LblOtherAllow, "LblOtherAllow")
        Me.LblOtherAllow.Name = "LblOtherAllow"
        '
        'TxtOtherAllow
        '
        resources.ApplyResources(Me.TxtOtherAllow, "TxtOtherAllow")
        Me.TxtOtherAllow.Name = "TxtOtherAllow"
        '
        'LblBonusAmount
        '
        resources.ApplyResources(Me.LblBonusAmount, "LblBonusAmount")
        Me.LblBonusAmount.Name = "LblBonusAmount"
        '
        'TxtBonusAmount
        '
        resources.ApplyResources(Me.TxtBonusAmount, "TxtBonusAmount")
        Me.TxtBonusAmount.Name = "TxtBonusAmount"
        '
        'LblTotalOverTime
        '
        resources.ApplyResources(Me.LblTotalOverTime, "LblTotalOverTime")
        Me.LblTotalOverTime.Name = "LblTotalOverTime"
        '
        'TxtTotalOverTime
        '
        resources.ApplyResources(Me.TxtTotalOverTime, "TxtTotalOverTime")
        Me.TxtTotalOverTime.Name = "TxtTotalOverTime"
        '
        'LblAllowanceLeave
        '
        resources.ApplyResources(Me.LblAllowanceLeave, "LblAllowanceLeave")
        Me.LblAllowanceLeave.Name = "LblAllowanceLeave"
        '
        'TxtAllowanceLeave
        '
        resources.ApplyResources(Me.TxtAllowanceLeave, "TxtAllowanceLeave")
        Me.TxtAllowanceLeave.Name = "TxtAllowanceLeave"
        '
        'LblTotalDeduction
        '
        resources.ApplyResources(Me.LblTotalDeduction, "LblTotalDeduction")
        Me.LblTotalDeduction.Name = "LblTotalDeduction"
        '
        'TxtTotalDeduction
        '
        resources.ApplyResources(Me.TxtTotalDeduction, "TxtTotalDeduction")
        Me.TxtTotalDeduction.Name = "TxtTotalDeduction"
        '
        'LblAbesnAmount
        '
        resources.ApplyResources(Me.LblAbesnAmount, "LblAbesnAmount")
        Me.LblAbesnAmount.Name = "LblAbesnAmount"
        '
        'TxtAbesnAmount
        '
        resources.ApplyResources(Me.TxtAbesnAmount, "TxtAbesnAmount")
        Me.TxtAbesnAmount.Name = "TxtAbesnAmount"
        '
        'LblLoan
        '
        resources.ApplyResources(Me.LblLoan, "LblLoan")
        Me.LblLoan.Name = "LblLoan"
        '
        'TxtLoan
        '
        resources.ApplyResources(Me.TxtLoan, "TxtLoan")
        Me.TxtLoan.Name = "TxtLoan"
        '
        'LblSocialinsurance
        '
        resources.ApplyResources(Me.LblSocialinsurance, "LblSocialinsurance")
        Me.LblSocialinsurance.Name = "LblSocialinsurance"
        '
        'TxtSocialinsurance
        '
        resources.ApplyResources(Me.TxtSocialinsurance, "TxtSocialinsurance")
        Me.TxtSocialinsurance.Name = "TxtSocialinsurance"
        '
        'LblTotalPay
        '
        resources.ApplyResources(Me.LblTotalPay, "LblTotalPay")
        Me.LblTotalPay.Name = "LblTotalPay"
        '
        'TxtTotalPay
        '
        resources.ApplyResources(Me.TxtTotalPay, "TxtTotalPay")
        Me.TxtTotalPay.Name = "TxtTotalPay"
        Me.TxtTotalPay.ReadOnly = True
        '
        'LblPaymentType
        '
        resources.ApplyResources(Me.LblPaymentType, "LblPaymentType")
        Me.LblPaymentType.Name = "LblPaymentType"
        '
        'CmbPaymentType
        '
        resources.ApplyResources(Me.CmbPaymentType, "CmbPaymentType")
        Me.CmbPaymentType.Name = "CmbPaymentType"
        Me.CmbPaymentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPaymentType.Items.AddRange(New Object() {resources.GetString("CmbPaymentType.Items"), resources.GetString("CmbPaymentType.Items1")})
        '
        'LblBank
        '
        resources.ApplyResources(Me.LblBank, "LblBank")
        Me.LblBank.Name = "LblBank"
        '
        'CmbBank
        '
        resources.ApplyResources(Me.CmbBank, "CmbBank")
        Me.CmbBank.Name = "CmbBank"
        Me.CmbBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'LblNotes
        '
        resources.ApplyResources(Me.LblNotes, "LblNotes")
        Me.LblNotes.Name = "LblNotes"
        '
        'TxtNotes
        '
        resources.ApplyResources(Me.TxtNotes, "TxtNotes")
        Me.TxtNotes.Name = "TxtNotes"
        '
        'LblTotal
        '
        resources.ApplyResources(Me.LblTotal, "LblTotal")
        Me.LblTotal.Name = "LblTotal"
        '
        'TxtTotal
        '
        resources.ApplyResources(Me.TxtTotal, "TxtTotal")
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.ReadOnly = True
        '
        'FrmPayrollEmp
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TxtTotal)
        Me.Controls.Add(Me.LblTotal)
        Me.Controls.Add(Me.TxtNotes)
        Me.Controls.Add(Me.LblNotes)
        Me.Controls.Add(Me.CmbBank)
        Me.Controls.Add(Me.LblBank)
        Me.Controls.Add(Me.CmbPaymentType)
        Me.Controls.Add(Me.LblPaymentType)
        Me.Controls.Add(Me.TxtTotalPay)
        Me.Controls.Add(Me.LblTotalPay)
        Me.Controls.Add(Me.TxtSocialinsurance)
        Me.Controls.Add(Me.LblSocialinsurance)
        Me.Controls.Add(Me.TxtLoan)
        Me.Controls.Add(Me.LblLoan)
        Me.Controls.Add(Me.TxtAbesnAmount)
        Me.Controls.Add(Me.LblAbesnAmount)
        Me.Controls.Add(Me.TxtTotalDeduction)
        Me.Controls.Add(Me.LblTotalDeduction)
        Me.Controls.Add(Me.TxtAllowanceLeave)
        Me.Controls.Add(Me.LblAllowanceLeave)
        Me.Controls.Add(Me.TxtTotalOverTime)
        Me.Controls.Add(Me.LblTotalOverTime)
        Me.Controls.Add(Me.TxtBonusAmount)
        Me.Controls.Add(Me.LblBonusAmount)
        Me.Controls.Add(Me.TxtOtherAllow)
        Me.Controls.Add(Me.LblOtherAllow)
        Me.Controls.Add(Me.TxtHealthInsurance)
        Me.Controls.Add(Me.LblHealthInsurance)
        Me.Controls.Add(Me.TxtTransAllow)
        Me.Controls.Add(Me.LblTransAllow)
        Me.Controls.Add(Me.TxtHousingAllow)
        Me.Controls.Add(Me.LblHousingAllow)
        Me.Controls.Add(Me.TxtBasicSalary)
        Me.Controls.Add(Me.LblBasicSalary)
        Me.Controls.Add(Me.TxtDays)
        Me.Controls.Add(Me.LblDays)
        Me.Controls.Add(Me.LblEmp)
        Me.Controls.Add(Me.TxtPayRollID)
        Me.Controls.Add(Me.LblPayRollID)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnUndo)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnFind)
        Me.Controls.Add(Me.CmbJobDepartment)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CmbBranchName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DtOrder)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmPayrollEmp"
        Me.ShowIcon = False
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DtOrder As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbBranchName As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbJobDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents BtnFind As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnUndo As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents LblPayRollID As System.Windows.Forms.Label
    Friend WithEvents TxtPayRollID As System.Windows.Forms.TextBox
    Friend WithEvents LblEmp As System.Windows.Forms.Label
    Friend WithEvents LblDays As System.Windows.Forms.Label
    Friend WithEvents TxtDays As System.Windows.Forms.TextBox
    Friend WithEvents LblBasicSalary As System.Windows.Forms.Label
    Friend WithEvents TxtBasicSalary As System.Windows.Forms.TextBox
    Friend WithEvents LblHousingAllow As System.Windows.Forms.Label
    Friend WithEvents TxtHousingAllow As System.Windows.Forms.TextBox
    Friend WithEvents LblTransAllow As System.Windows.Forms.Label
    Friend WithEvents TxtTransAllow As System.Windows.Forms.TextBox
    Friend WithEvents LblHealthInsurance As System.Windows.Forms.Label
    Friend WithEvents TxtHealthInsurance As System.Windows.Forms.TextBox
    Friend WithEvents LblOtherAllow As System.Windows.Forms.Label
    Friend WithEvents TxtOtherAllow As System.Windows.Forms.TextBox
    Friend WithEvents LblBonusAmount As System.Windows.Forms.Label
    Friend WithEvents TxtBonusAmount As System.Windows.Forms.TextBox
    Friend WithEvents LblTotalOverTime As System.Windows.Forms.Label
    Friend WithEvents TxtTotalOverTime As System.Windows.Forms.TextBox
    Friend WithEvents LblAllowanceLeave As System.Windows.Forms.Label
    Friend WithEvents TxtAllowanceLeave As System.Windows.Forms.TextBox
    Friend WithEvents LblTotalDeduction As System.Windows.Forms.Label
    Friend WithEvents TxtTotalDeduction As System.Windows.Forms.TextBox
    Friend WithEvents LblAbesnAmount As System.Windows.Forms.Label
    Friend WithEvents TxtAbesnAmount As System.Windows.Forms.TextBox
    Friend WithEvents LblLoan As System.Windows.Forms.Label
    Friend WithEvents TxtLoan As System.Windows.Forms.TextBox
    Friend WithEvents LblSocialinsurance As System.Windows.Forms.Label
    Friend WithEvents TxtSocialinsurance As System.Windows.Forms.TextBox
    Friend WithEvents LblTotalPay As System.Windows.Forms.Label
    Friend WithEvents TxtTotalPay As System.Windows.Forms.TextBox
    Friend WithEvents LblPaymentType As System.Windows.Forms.Label
    Friend WithEvents CmbPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents LblBank As System.Windows.Forms.Label
    Friend WithEvents CmbBank As System.Windows.Forms.ComboBox
    Friend WithEvents LblNotes As System.Windows.Forms.Label
    Friend WithEvents TxtNotes As System.Windows.Forms.TextBox
    Friend WithEvents LblTotal As System.Windows.Forms.Label
    Friend WithEvents TxtTotal As System.Windows.Forms.TextBox
End Class
