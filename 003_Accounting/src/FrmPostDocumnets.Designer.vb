<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPostDocumnets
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPostDocumnets))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DGVINVOICE = New System.Windows.Forms.DataGridView()
        Me.DocNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateGr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeNameGaid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Net = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypePost = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FrmValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DTFrom = New System.Windows.Forms.DateTimePicker()
        Me.DTTo = New System.Windows.Forms.DateTimePicker()
        Me.CmbDocmnetType = New System.Windows.Forms.ComboBox()
        Me.CmbType = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnSelectAll = New System.Windows.Forms.Button()
        Me.BtnUnselected = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnPost = New System.Windows.Forms.Button()
        Me.BtnShow = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        Me.Label2.Tag = ""
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        Me.Label3.Tag = ""
        '
        'DGVINVOICE
        '
        resources.ApplyResources(Me.DGVINVOICE, "DGVINVOICE")
        Me.DGVINVOICE.AllowUserToAddRows = False
        Me.DGVINVOICE.AllowUserToOrderColumns = True
        Me.DGVINVOICE.AllowUserToResizeColumns = False
        Me.DGVINVOICE.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LemonChiffon
        Me.DGVINVOICE.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVINVOICE.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVINVOICE.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGVINVOICE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGVINVOICE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DocNo, Me.InvoiceCode, Me.DateGr, Me.TypeNameGaid, Me.Net, Me.TypePost, Me.FrmValue})
        Me.DGVINVOICE.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVINVOICE.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGVINVOICE.EnableHeadersVisualStyles = False
        Me.DGVINVOICE.GridColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DGVINVOICE.Name = "DGVINVOICE"
        Me.DGVINVOICE.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVINVOICE.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVINVOICE.RowHeadersVisible = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGVINVOICE.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGVINVOICE.RowTemplate.Height = 28
        '
        'DocNo
        '
        Me.DocNo.DataPropertyName = "DocNo"
        resources.ApplyResources(Me.DocNo, "DocNo")
        Me.DocNo.Name = "DocNo"
        Me.DocNo.ReadOnly = True
        '
        'InvoiceCode
        '
        Me.InvoiceCode.DataPropertyName = "InvoiceCode"
        resources.ApplyResources(Me.InvoiceCode, "InvoiceCode")
        Me.InvoiceCode.Name = "InvoiceCode"
        '
        'DateGr
        '
        Me.DateGr.DataPropertyName = "DateGr"
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DateGr.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.DateGr, "DateGr")
        Me.DateGr.Name = "DateGr"
        Me.DateGr.ReadOnly = True
        '
        'TypeNameGaid
        '
        Me.TypeNameGaid.DataPropertyName = "TypeNameGaid"
        resources.ApplyResources(Me.TypeNameGaid, "TypeNameGaid")
        Me.TypeNameGaid.Name = "TypeNameGaid"
        Me.TypeNameGaid.ReadOnly = True
        Me.TypeNameGaid.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Net
        '
        Me.Net.DataPropertyName = "Net"
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Net.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.Net, "Net")
        Me.Net.Name = "Net"
        Me.Net.ReadOnly = True
        '
        'TypePost
        '
        Me.TypePost.DataPropertyName = "TypePost"
        resources.ApplyResources(Me.TypePost, "TypePost")
        Me.TypePost.Name = "TypePost"
        '
        'FrmValue
        '
        Me.FrmValue.DataPropertyName = "FrmValue"
        resources.ApplyResources(Me.FrmValue, "FrmValue")
        Me.FrmValue.Name = "FrmValue"
        '
        'DTFrom
        '
        resources.ApplyResources(Me.DTFrom, "DTFrom")
        Me.DTFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTFrom.Name = "DTFrom"
        '
        'DTTo
        '
        resources.ApplyResources(Me.DTTo, "DTTo")
        Me.DTTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTTo.Name = "DTTo"
        '
        'CmbDocmnetType
        '
        resources.ApplyResources(Me.CmbDocmnetType, "CmbDocmnetType")
        Me.CmbDocmnetType.BackColor = System.Drawing.SystemColors.Control
        Me.CmbDocmnetType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDocmnetType.ForeColor = System.Drawing.Color.Navy
        Me.CmbDocmnetType.FormattingEnabled = True
        Me.CmbDocmnetType.Name = "CmbDocmnetType"
        '
        'CmbType
        '
        resources.ApplyResources(Me.CmbType, "CmbType")
        Me.CmbType.BackColor = System.Drawing.SystemColors.Control
        Me.CmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbType.ForeColor = System.Drawing.Color.Navy
        Me.CmbType.FormattingEnabled = True
        Me.CmbType.Items.AddRange(New Object() {resources.GetString("CmbType.Items"), resources.GetString("CmbType.Items1"), resources.GetString("CmbType.Items2")})
        Me.CmbType.Name = "CmbType"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        Me.Label4.Tag = ""
        '
        'BtnSelectAll
        '
        resources.ApplyResources(Me.BtnSelectAll, "BtnSelectAll")
        Me.BtnSelectAll.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSelectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSelectAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSelectAll.Name = "BtnSelectAll"
        Me.BtnSelectAll.UseVisualStyleBackColor = False
        '
        'BtnUnselected
        '
        resources.ApplyResources(Me.BtnUnselected, "BtnUnselected")
        Me.BtnUnselected.BackColor = System.Drawing.SystemColors.Control
        Me.BtnUnselected.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnUnselected.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUnselected.Name = "BtnUnselected"
        Me.BtnUnselected.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Name = "Panel1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        Me.Label1.Tag = ""
        '
        'BtnPost
        '
        resources.ApplyResources(Me.BtnPost, "BtnPost")
        Me.BtnPost.BackColor = System.Drawing.Color.Transparent
        Me.BtnPost.ForeColor = System.Drawing.Color.Black
        Me.BtnPost.Image = My.Resources.Resources.down_32
        Me.BtnPost.Name = "BtnPost"
        Me.BtnPost.UseVisualStyleBackColor = False
        '
        'BtnShow
        '
        resources.ApplyResources(Me.BtnShow, "BtnShow")
        Me.BtnShow.BackColor = System.Drawing.Color.Transparent
        Me.BtnShow.ForeColor = System.Drawing.Color.Black
        Me.BtnShow.Image = My.Resources.Resources.Zoom
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.UseVisualStyleBackColor = False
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
        'FrmPostDocumnets
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnSelectAll)
        Me.Controls.Add(Me.BtnPost)
        Me.Controls.Add(Me.BtnUnselected)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CmbType)
        Me.Controls.Add(Me.CmbDocmnetType)
        Me.Controls.Add(Me.DTTo)
        Me.Controls.Add(Me.DTFrom)
        Me.Controls.Add(Me.BtnShow)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.DGVINVOICE)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmPostDocumnets"
        Me.ShowIcon = False
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents DGVINVOICE As DataGridView
    Friend WithEvents BtnShow As Button
    Friend WithEvents BtnExit As Button
    Friend WithEvents DTFrom As DateTimePicker
    Friend WithEvents DTTo As DateTimePicker
    Friend WithEvents CmbDocmnetType As ComboBox
    Friend WithEvents CmbType As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnPost As System.Windows.Forms.Button
    Friend WithEvents BtnSelectAll As Button
    Friend WithEvents BtnUnselected As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents DocNo As DataGridViewTextBoxColumn
    Friend WithEvents InvoiceCode As DataGridViewTextBoxColumn
    Friend WithEvents DateGr As DataGridViewTextBoxColumn
    Friend WithEvents TypeNameGaid As DataGridViewTextBoxColumn
    Friend WithEvents Net As DataGridViewTextBoxColumn
    Friend WithEvents TypePost As DataGridViewCheckBoxColumn
    Friend WithEvents FrmValue As DataGridViewTextBoxColumn
    Friend WithEvents Label1 As Label
End Class
