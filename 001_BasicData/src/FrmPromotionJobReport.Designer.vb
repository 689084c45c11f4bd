<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPromotionJobReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPromotionJobReport))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.OrderNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderDate1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BasicSalary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HousingAllow = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransAllow = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherAllow = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HealthInsurance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SocialnsuranceAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Net = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoOfVacationDay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoOfTicket = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComboBox2
        '
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Name = "ComboBox2"
        '
        'ComboBox1
        '
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Name = "ComboBox1"
        '
        'ComboBox3
        '
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Name = "ComboBox3"
        '
        'DataGridView1
        '
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightCyan
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OrderNo, Me.OrderDate1, Me.BasicSalary, Me.HousingAllow, Me.TransAllow, Me.OtherAllow, Me.HealthInsurance, Me.SocialnsuranceAmount, Me.Net, Me.NoOfVacationDay, Me.NoOfTicket})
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
        'OrderNo
        '
        Me.OrderNo.DataPropertyName = "OrderNo"
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Navy
        Me.OrderNo.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.OrderNo, "OrderNo")
        Me.OrderNo.Name = "OrderNo"
        Me.OrderNo.ReadOnly = True
        '
        'OrderDate1
        '
        Me.OrderDate1.DataPropertyName = "OrderDate"
        resources.ApplyResources(Me.OrderDate1, "OrderDate1")
        Me.OrderDate1.Name = "OrderDate1"
        Me.OrderDate1.ReadOnly = True
        '
        'BasicSalary
        '
        Me.BasicSalary.DataPropertyName = "BasicSalary"
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.BasicSalary.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.BasicSalary, "BasicSalary")
        Me.BasicSalary.Name = "BasicSalary"
        Me.BasicSalary.ReadOnly = True
        '
        'HousingAllow
        '
        Me.HousingAllow.DataPropertyName = "HousingAllow"
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.HousingAllow.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.HousingAllow, "HousingAllow")
        Me.HousingAllow.Name = "HousingAllow"
        Me.HousingAllow.ReadOnly = True
        '
        'TransAllow
        '
        Me.TransAllow.DataPropertyName = "TransAllow"
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.TransAllow.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.TransAllow, "TransAllow")
        Me.TransAllow.Name = "TransAllow"
        Me.TransAllow.ReadOnly = True
        '
        'OtherAllow
        '
        Me.OtherAllow.DataPropertyName = "OtherAllow"
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.OtherAllow.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.OtherAllow, "OtherAllow")
        Me.OtherAllow.Name = "OtherAllow"
        Me.OtherAllow.ReadOnly = True
        '
        'HealthInsurance
        '
        Me.HealthInsurance.DataPropertyName = "HealthInsurance"
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.HealthInsurance.DefaultCellStyle = DataGridViewCellStyle9
        resources.ApplyResources(Me.HealthInsurance, "HealthInsurance")
        Me.HealthInsurance.Name = "HealthInsurance"
        Me.HealthInsurance.ReadOnly = True
        '
        'SocialnsuranceAmount
        '
        Me.SocialnsuranceAmount.DataPropertyName = "SocialnsuranceAmount"
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.SocialnsuranceAmount.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.SocialnsuranceAmount, "SocialnsuranceAmount")
        Me.SocialnsuranceAmount.Name = "SocialnsuranceAmount"
        Me.SocialnsuranceAmount.ReadOnly = True
        '
        'Net
        '
        Me.Net.DataPropertyName = "Net"
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.Net.DefaultCellStyle = DataGridViewCellStyle11
        resources.ApplyResources(Me.Net, "Net")
        Me.Net.Name = "Net"
        Me.Net.ReadOnly = True
        '
        'NoOfVacationDay
        '
        Me.NoOfVacationDay.DataPropertyName = "NoOfVacationDay"
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NoOfVacationDay.DefaultCellStyle = DataGridViewCellStyle12
        resources.ApplyResources(Me.NoOfVacationDay, "NoOfVacationDay")
        Me.NoOfVacationDay.Name = "NoOfVacationDay"
        Me.NoOfVacationDay.ReadOnly = True
        '
        'NoOfTicket
        '
        Me.NoOfTicket.DataPropertyName = "NoOfTicket"
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NoOfTicket.DefaultCellStyle = DataGridViewCellStyle13
        resources.ApplyResources(Me.NoOfTicket, "NoOfTicket")
        Me.NoOfTicket.Name = "NoOfTicket"
        Me.NoOfTicket.ReadOnly = True
        '
        'FrmPromotionJobReport
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.DataGridView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmPromotionJobReport"
        Me.ShowIcon = False
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ComboBox2 As Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As Windows.Forms.DataGridView
    Friend WithEvents OrderNo As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderDate1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BasicSalary As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HousingAllow As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransAllow As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherAllow As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HealthInsurance As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SocialnsuranceAmount As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Net As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoOfVacationDay As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoOfTicket As Windows.Forms.DataGridViewTextBoxColumn
End Class
