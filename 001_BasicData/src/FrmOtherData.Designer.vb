<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOtherData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOtherData))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbEmpNo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbEmpName = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtSocialInsurance = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtMedicalInsurance = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtMedicalInsExpires = New Classes.NullableDateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtNationalNo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DtNationalExpires = New Classes.NullableDateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtDrivingLicNo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DtDrivingLicExpires = New Classes.NullableDateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnUndo = New System.Windows.Forms.Button()
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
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
        'TxtSocialInsurance
        '
        resources.ApplyResources(Me.TxtSocialInsurance, "TxtSocialInsurance")
        Me.TxtSocialInsurance.BackColor = System.Drawing.Color.LightYellow
        Me.TxtSocialInsurance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSocialInsurance.Name = "TxtSocialInsurance"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Name = "Label4"
        '
        'TxtMedicalInsurance
        '
        resources.ApplyResources(Me.TxtMedicalInsurance, "TxtMedicalInsurance")
        Me.TxtMedicalInsurance.BackColor = System.Drawing.Color.LightYellow
        Me.TxtMedicalInsurance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMedicalInsurance.Name = "TxtMedicalInsurance"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Name = "Label5"
        '
        'DtMedicalInsExpires
        '
        resources.ApplyResources(Me.DtMedicalInsExpires, "DtMedicalInsExpires")
        Me.DtMedicalInsExpires.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DtMedicalInsExpires.Name = "DtMedicalInsExpires"
        Me.DtMedicalInsExpires.Value = Nothing
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Name = "Label6"
        '
        'TxtNationalNo
        '
        resources.ApplyResources(Me.TxtNationalNo, "TxtNationalNo")
        Me.TxtNationalNo.BackColor = System.Drawing.Color.LightYellow
        Me.TxtNationalNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNationalNo.Name = "TxtNationalNo"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Name = "Label7"
        '
        'DtNationalExpires
        '
        resources.ApplyResources(Me.DtNationalExpires, "DtNationalExpires")
        Me.DtNationalExpires.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DtNationalExpires.Name = "DtNationalExpires"
        Me.DtNationalExpires.Value = Nothing
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Name = "Label8"
        '
        'TxtDrivingLicNo
        '
        resources.ApplyResources(Me.TxtDrivingLicNo, "TxtDrivingLicNo")
        Me.TxtDrivingLicNo.BackColor = System.Drawing.Color.LightYellow
        Me.TxtDrivingLicNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDrivingLicNo.Name = "TxtDrivingLicNo"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Name = "Label9"
        '
        'DtDrivingLicExpires
        '
        resources.ApplyResources(Me.DtDrivingLicExpires, "DtDrivingLicExpires")
        Me.DtDrivingLicExpires.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DtDrivingLicExpires.Name = "DtDrivingLicExpires"
        Me.DtDrivingLicExpires.Value = Nothing
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Name = "Panel1"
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
        'BtnSave
        '
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.BackColor = System.Drawing.Color.Transparent
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.Image = My.Resources.Resources.Disquette
        Me.BtnSave.UseVisualStyleBackColor = False
        Me.BtnSave.Name = "BtnSave"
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
        'BtnExit
        '
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.BackColor = System.Drawing.Color.Transparent
        Me.BtnExit.ForeColor = System.Drawing.Color.Black
        Me.BtnExit.Image = My.Resources.Resources.Power
        Me.BtnExit.UseVisualStyleBackColor = False
        Me.BtnExit.Name = "BtnExit"
        '
        'FrmOtherData
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmbEmpNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmbEmpName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtSocialInsurance)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtMedicalInsurance)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DtMedicalInsExpires)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxtNationalNo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DtNationalExpires)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtDrivingLicNo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.DtDrivingLicExpires)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnUndo)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.BtnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmOtherData"
        Me.ShowIcon = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbEmpNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbEmpName As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtSocialInsurance As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtMedicalInsurance As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DtMedicalInsExpires As Classes.NullableDateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtNationalNo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DtNationalExpires As Classes.NullableDateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtDrivingLicNo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DtDrivingLicExpires As Classes.NullableDateTimePicker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnUndo As System.Windows.Forms.Button
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
End Class
