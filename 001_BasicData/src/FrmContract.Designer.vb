<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmContract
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmContract))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbEmpNo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbEmpName = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtID = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbContractType = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmbContractStatus = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DTContractStart = New Classes.NullableDateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DTContractEnd = New Classes.NullableDateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtWorkingDays = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtWorkingHours = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtNoOfVacationDay = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtNoOfTicket = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtBasicSalary = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtHousingAllow = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtTransAllow = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtHealthInsurance = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtOtherAllow = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtTicketAmount = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtSocialnsuranceAmount = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtNet = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ContractID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContractTypeNameA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContractStatusNameA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContractStart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContractEnd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BasicSalary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Net = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnUndo = New System.Windows.Forms.Button()
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Name = "Label1"
        '
        'CmbEmpNo
        '
        resources.ApplyResources(Me.CmbEmpNo, "CmbEmpNo")
        Me.CmbEmpNo.BackColor = System.Drawing.SystemColors.Control
        Me.CmbEmpNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEmpNo.FormattingEnabled = True
        Me.CmbEmpNo.Name = "CmbEmpNo"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Name = "Label2"
        '
        'CmbEmpName
        '
        resources.ApplyResources(Me.CmbEmpName, "CmbEmpName")
        Me.CmbEmpName.BackColor = System.Drawing.SystemColors.Control
        Me.CmbEmpName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEmpName.FormattingEnabled = True
        Me.CmbEmpName.Name = "CmbEmpName"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Name = "Label3"
        '
        'TxtID
        '
        resources.ApplyResources(Me.TxtID, "TxtID")
        Me.TxtID.BackColor = System.Drawing.Color.LightYellow
        Me.TxtID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtID.ReadOnly = True
        Me.TxtID.Name = "TxtID"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Name = "Label4"
        '
        'CmbContractType
        '
        resources.ApplyResources(Me.CmbContractType, "CmbContractType")
        Me.CmbContractType.BackColor = System.Drawing.SystemColors.Control
        Me.CmbContractType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbContractType.FormattingEnabled = True
        Me.CmbContractType.Name = "CmbContractType"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Name = "Label5"
        '
        'CmbContractStatus
        '
        resources.ApplyResources(Me.CmbContractStatus, "CmbContractStatus")
        Me.CmbContractStatus.BackColor = System.Drawing.SystemColors.Control
        Me.CmbContractStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbContractStatus.FormattingEnabled = True
        Me.CmbContractStatus.Name = "CmbContractStatus"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Name = "Label6"
        '
        'DTContractStart
        '
        resources.ApplyResources(Me.DTContractStart, "DTContractStart")
        Me.DTContractStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTContractStart.Name = "DTContractStart"
        Me.DTContractStart.Value = Nothing
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Name = "Label7"
        '
        'DTContractEnd
        '
        resources.ApplyResources(Me.DTContractEnd, "DTContractEnd")
        Me.DTContractEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTContractEnd.Name = "DTContractEnd"
        Me.DTContractEnd.Value = Nothing
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Name = "Label8"
        '
        'TxtWorkingDays
        '
        resources.ApplyResources(Me.TxtWorkingDays, "TxtWorkingDays")
        Me.TxtWorkingDays.BackColor = System.Drawing.Color.LightYellow
        Me.TxtWorkingDays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWorkingDays.Name = "TxtWorkingDays"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Name = "Label9"
        '
        'TxtWorkingHours
        '
        resources.ApplyResources(Me.TxtWorkingHours, "TxtWorkingHours")
        Me.TxtWorkingHours.BackColor = System.Drawing.Color.LightYellow
        Me.TxtWorkingHours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWorkingHours.Name = "TxtWorkingHours"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Name = "Label10"
        '
        'TxtNoOfVacationDay
        '
        resources.ApplyResources(Me.TxtNoOfVacationDay, "TxtNoOfVacationDay")
        Me.TxtNoOfVacationDay.BackColor = System.Drawing.Color.LightYellow
        Me.TxtNoOfVacationDay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNoOfVacationDay.Name = "TxtNoOfVacationDay"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Name = "Label11"
        '
        'TxtNoOfTicket
        '
        resources.ApplyResources(Me.TxtNoOfTicket, "TxtNoOfTicket")
        Me.TxtNoOfTicket.BackColor = System.Drawing.Color.LightYellow
        Me.TxtNoOfTicket.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNoOfTicket.Name = "TxtNoOfTicket"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Name = "Label12"
        '
        'TxtBasicSalary
        '
        resources.ApplyResources(Me.TxtBasicSalary, "TxtBasicSalary")
        Me.TxtBasicSalary.BackColor = System.Drawing.Color.LightYellow
        Me.TxtBasicSalary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBasicSalary.Name = "TxtBasicSalary"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Name = "Label13"
        '
        'TxtHousingAllow
        '
        resources.ApplyResources(Me.TxtHousingAllow, "TxtHousingAllow")
        Me.TxtHousingAllow.BackColor = System.Drawing.Color.LightYellow
        Me.TxtHousingAllow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtHousingAllow.Name = "TxtHousingAllow"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Name = "Label14"
        '
        'TxtTransAllow
        '
        resources.ApplyResources(Me.TxtTransAllow, "TxtTransAllow")
        Me.TxtTransAllow.BackColor = System.Drawing.Color.LightYellow
        Me.TxtTransAllow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTransAllow.Name = "TxtTransAllow"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Name = "Label15"
        '
        'TxtHealthInsurance
        '
        resources.ApplyResources(Me.TxtHealthInsurance, "TxtHealthInsurance")
        Me.TxtHealthInsurance.BackColor = System.Drawing.Color.LightYellow
        Me.TxtHealthInsurance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtHealthInsurance.Name = "TxtHealthInsurance"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Name = "Label16"
        '
        'TxtOtherAllow
        '
        resources.ApplyResources(Me.TxtOtherAllow, "TxtOtherAllow")
        Me.TxtOtherAllow.BackColor = System.Drawing.Color.LightYellow
        Me.TxtOtherAllow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOtherAllow.Name = "TxtOtherAllow"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Name = "Label17"
        '
        'TxtTicketAmount
        '
        resources.ApplyResources(Me.TxtTicketAmount, "TxtTicketAmount")
        Me.TxtTicketAmount.BackColor = System.Drawing.Color.LightYellow
        Me.TxtTicketAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTicketAmount.Name = "TxtTicketAmount"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Name = "Label18"
        '
        'TxtSocialnsuranceAmount
        '
        resources.ApplyResources(Me.TxtSocialnsuranceAmount, "TxtSocialnsuranceAmount")
        Me.TxtSocialnsuranceAmount.BackColor = System.Drawing.Color.LightYellow
        Me.TxtSocialnsuranceAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSocialnsuranceAmount.Name = "TxtSocialnsuranceAmount"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Name = "Label19"
        '
        'TxtNet
        '
        resources.ApplyResources(Me.TxtNet, "TxtNet")
        Me.TxtNet.BackColor = System.Drawing.Color.LightYellow
        Me.TxtNet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNet.ReadOnly = True
        Me.TxtNet.Name = "TxtNet"
        '
        'DataGridView1
        '
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ContractID, Me.ContractTypeNameA, Me.ContractStatusNameA, Me.ContractStart, Me.ContractEnd, Me.BasicSalary, Me.Net})
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Name = "DataGridView1"
        '
        'ContractID
        '
        Me.ContractID.DataPropertyName = "ContractID"
        resources.ApplyResources(Me.ContractID, "ContractID")
        Me.ContractID.Name = "ContractID"
        Me.ContractID.ReadOnly = True
        '
        'ContractTypeNameA
        '
        Me.ContractTypeNameA.DataPropertyName = "ContractTypeNameA"
        resources.ApplyResources(Me.ContractTypeNameA, "ContractTypeNameA")
        Me.ContractTypeNameA.Name = "ContractTypeNameA"
        Me.ContractTypeNameA.ReadOnly = True
        '
        'ContractStatusNameA
        '
        Me.ContractStatusNameA.DataPropertyName = "ContractStatusNameA"
        resources.ApplyResources(Me.ContractStatusNameA, "ContractStatusNameA")
        Me.ContractStatusNameA.Name = "ContractStatusNameA"
        Me.ContractStatusNameA.ReadOnly = True
        '
        'ContractStart
        '
        Me.ContractStart.DataPropertyName = "ContractStart"
        resources.ApplyResources(Me.ContractStart, "ContractStart")
        Me.ContractStart.Name = "ContractStart"
        Me.ContractStart.ReadOnly = True
        '
        'ContractEnd
        '
        Me.ContractEnd.DataPropertyName = "ContractEnd"
        resources.ApplyResources(Me.ContractEnd, "ContractEnd")
        Me.ContractEnd.Name = "ContractEnd"
        Me.ContractEnd.ReadOnly = True
        '
        'BasicSalary
        '
        Me.BasicSalary.DataPropertyName = "BasicSalary"
        resources.ApplyResources(Me.BasicSalary, "BasicSalary")
        Me.BasicSalary.Name = "BasicSalary"
        Me.BasicSalary.ReadOnly = True
        '
        'Net
        '
        Me.Net.DataPropertyName = "Net"
        resources.ApplyResources(Me.Net, "Net")
        Me.Net.Name = "Net"
        Me.Net.ReadOnly = True
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Name = "Panel1"
        '
        'BtnNew
        '
        resources.ApplyResources(Me.BtnNew, "BtnNew")
        Me.BtnNew.BackColor = System.Drawing.Color.Transparent
        Me.BtnNew.ForeColor = System.Drawing.Color.Black
        Me.BtnNew.Image = My.Resources.Resources.Badge_plus
        Me.BtnNew.UseVisualStyleBackColor = False
        Me.BtnNew.Name = "BtnNew"
        '
        'BtnSave
        '
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.BackColor = System.Drawing.Color.Transparent
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.Image = My.Resources.Resources.Disquette
        Me.BtnSave.UseVisualStyleBackColor = False
        Me.BtnSave.Name = "BtnSave"
        '
        'BtnEdit
        '
        resources.ApplyResources(Me.BtnEdit, "BtnEdit")
        Me.BtnEdit.BackColor = System.Drawing.Color.Transparent
        Me.BtnEdit.ForeColor = System.Drawing.Color.Black
        Me.BtnEdit.Image = My.Resources.Resources.Write_document
        Me.BtnEdit.UseVisualStyleBackColor = False
        Me.BtnEdit.Name = "BtnEdit"
        '
        'BtnDelete
        '
        resources.ApplyResources(Me.BtnDelete, "BtnDelete")
        Me.BtnDelete.BackColor = System.Drawing.Color.Transparent
        Me.BtnDelete.ForeColor = System.Drawing.Color.Black
        Me.BtnDelete.Image = My.Resources.Resources.Badge_multiply
        Me.BtnDelete.UseVisualStyleBackColor = False
        Me.BtnDelete.Name = "BtnDelete"
        '
        'BtnUndo
        '
        resources.ApplyResources(Me.BtnUndo, "BtnUndo")
        Me.BtnUndo.BackColor = System.Drawing.Color.Transparent
        Me.BtnUndo.ForeColor = System.Drawing.Color.Black
        Me.BtnUndo.Image = My.Resources.Resources.Badge_cancel
        Me.BtnUndo.UseVisualStyleBackColor = False
        Me.BtnUndo.Name = "BtnUndo"
        '
        'BtnBrowse
        '
        resources.ApplyResources(Me.BtnBrowse, "BtnBrowse")
        Me.BtnBrowse.BackColor = System.Drawing.Color.Transparent
        Me.BtnBrowse.ForeColor = System.Drawing.Color.Black
        Me.BtnBrowse.Image = My.Resources.Resources.props
        Me.BtnBrowse.UseVisualStyleBackColor = False
        Me.BtnBrowse.Name = "BtnBrowse"
        '
        'BtnPrint
        '
        resources.ApplyResources(Me.BtnPrint, "BtnPrint")
        Me.BtnPrint.BackColor = System.Drawing.Color.Transparent
        Me.BtnPrint.ForeColor = System.Drawing.Color.Black
        Me.BtnPrint.Image = My.Resources.Resources.Printer
        Me.BtnPrint.UseVisualStyleBackColor = False
        Me.BtnPrint.Name = "BtnPrint"
        '
        'BtnExit
        '
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.BackColor = System.Drawing.Color.Transparent
        Me.BtnExit.ForeColor = System.Drawing.Color.Black
        Me.BtnExit.Image = My.Resources.Resources.Power
        Me.BtnExit.UseVisualStyleBackColor = False
        Me.BtnExit.Name = "BtnExit"
        '
        'FrmContract
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmbEmpNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmbEmpName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtID)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CmbContractType)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CmbContractStatus)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DTContractStart)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DTContractEnd)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtWorkingDays)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TxtWorkingHours)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TxtNoOfVacationDay)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxtNoOfTicket)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TxtBasicSalary)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TxtHousingAllow)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TxtTransAllow)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TxtHealthInsurance)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TxtOtherAllow)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TxtTicketAmount)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TxtSocialnsuranceAmount)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TxtNet)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnUndo)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmContract"
        Me.ShowIcon = False
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbEmpNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbEmpName As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtID As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbContractType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbContractStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DTContractStart As Classes.NullableDateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DTContractEnd As Classes.NullableDateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtWorkingDays As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtWorkingHours As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtNoOfVacationDay As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtNoOfTicket As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtBasicSalary As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtHousingAllow As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtTransAllow As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtHealthInsurance As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtOtherAllow As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtTicketAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtSocialnsuranceAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtNet As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnUndo As System.Windows.Forms.Button
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents ContractID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContractTypeNameA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContractStatusNameA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContractStart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContractEnd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BasicSalary As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Net As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
