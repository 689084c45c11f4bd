<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLanguages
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLanguages))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.CmSkill = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CmbLang = New System.Windows.Forms.ComboBox()
        Me.DTADDMonth = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtAmount = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.LanguageNameA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SkillLevelNameA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LangYearsOfExperience = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LangLastUsed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpLangID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CmbEmpName = New System.Windows.Forms.ComboBox()
        Me.CmbEmpNo = New System.Windows.Forms.ComboBox()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnUndo = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtID = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Name = "Label11"
        '
        'OpenFileDialog1
        '
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'CmSkill
        '
        resources.ApplyResources(Me.CmSkill, "CmSkill")
        Me.CmSkill.BackColor = System.Drawing.SystemColors.Control
        Me.CmSkill.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmSkill.FormattingEnabled = True
        Me.CmSkill.Name = "CmSkill"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Name = "Label9"
        '
        'CmbLang
        '
        resources.ApplyResources(Me.CmbLang, "CmbLang")
        Me.CmbLang.BackColor = System.Drawing.SystemColors.Control
        Me.CmbLang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLang.FormattingEnabled = True
        Me.CmbLang.Name = "CmbLang"
        '
        'DTADDMonth
        '
        resources.ApplyResources(Me.DTADDMonth, "DTADDMonth")
        Me.DTADDMonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTADDMonth.Name = "DTADDMonth"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Name = "Label2"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Name = "Label5"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Name = "Label3"
        '
        'TxtAmount
        '
        resources.ApplyResources(Me.TxtAmount, "TxtAmount")
        Me.TxtAmount.BackColor = System.Drawing.Color.LightYellow
        Me.TxtAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAmount.Name = "TxtAmount"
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LanguageNameA, Me.SkillLevelNameA, Me.LangYearsOfExperience, Me.LangLastUsed, Me.EmpLangID})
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
        'LanguageNameA
        '
        Me.LanguageNameA.DataPropertyName = "LanguageNameA"
        resources.ApplyResources(Me.LanguageNameA, "LanguageNameA")
        Me.LanguageNameA.Name = "LanguageNameA"
        Me.LanguageNameA.ReadOnly = True
        Me.LanguageNameA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LanguageNameA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SkillLevelNameA
        '
        Me.SkillLevelNameA.DataPropertyName = "SkillLevelNameA"
        resources.ApplyResources(Me.SkillLevelNameA, "SkillLevelNameA")
        Me.SkillLevelNameA.Name = "SkillLevelNameA"
        Me.SkillLevelNameA.ReadOnly = True
        '
        'LangYearsOfExperience
        '
        Me.LangYearsOfExperience.DataPropertyName = "LangYearsOfExperience"
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LangYearsOfExperience.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.LangYearsOfExperience, "LangYearsOfExperience")
        Me.LangYearsOfExperience.Name = "LangYearsOfExperience"
        Me.LangYearsOfExperience.ReadOnly = True
        '
        'LangLastUsed
        '
        Me.LangLastUsed.DataPropertyName = "LangLastUsed"
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle5.NullValue = Nothing
        Me.LangLastUsed.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.LangLastUsed, "LangLastUsed")
        Me.LangLastUsed.Name = "LangLastUsed"
        Me.LangLastUsed.ReadOnly = True
        '
        'EmpLangID
        '
        Me.EmpLangID.DataPropertyName = "EmpLangID"
        resources.ApplyResources(Me.EmpLangID, "EmpLangID")
        Me.EmpLangID.Name = "EmpLangID"
        Me.EmpLangID.ReadOnly = True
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
        'CmbEmpNo
        '
        resources.ApplyResources(Me.CmbEmpNo, "CmbEmpNo")
        Me.CmbEmpNo.BackColor = System.Drawing.SystemColors.Control
        Me.CmbEmpNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEmpNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CmbEmpNo.FormattingEnabled = True
        Me.CmbEmpNo.Name = "CmbEmpNo"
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
        'BtnNew
        '
        resources.ApplyResources(Me.BtnNew, "BtnNew")
        Me.BtnNew.BackColor = System.Drawing.Color.Transparent
        Me.BtnNew.ForeColor = System.Drawing.Color.Black
        Me.BtnNew.Image = My.Resources.Resources.Badge_plus
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.UseVisualStyleBackColor = False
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
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Name = "Panel1"
        '
        'TxtID
        '
        resources.ApplyResources(Me.TxtID, "TxtID")
        Me.TxtID.BackColor = System.Drawing.Color.White
        Me.TxtID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtID.Name = "TxtID"
        Me.TxtID.ReadOnly = True
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Name = "Panel3"
        '
        'FrmLanguages
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CmbEmpNo)
        Me.Controls.Add(Me.DTADDMonth)
        Me.Controls.Add(Me.CmbEmpName)
        Me.Controls.Add(Me.CmbLang)
        Me.Controls.Add(Me.TxtAmount)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CmSkill)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnUndo)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TxtID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmLanguages"
        Me.ShowIcon = False
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnUndo As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CmSkill As System.Windows.Forms.ComboBox
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CmbEmpName As System.Windows.Forms.ComboBox
    Friend WithEvents CmbEmpNo As System.Windows.Forms.ComboBox
    Friend WithEvents TxtAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DTADDMonth As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbLang As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TxtID As System.Windows.Forms.TextBox
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents LanguageNameA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SkillLevelNameA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LangYearsOfExperience As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LangLastUsed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpLangID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
