<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportAccountEmployment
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReportAccountEmployment))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DGVINVOICE = New System.Windows.Forms.DataGridView()
        Me.Sr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BalanceDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BalanceCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CurrentBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MainFinalAccount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CmbNameCustomers = New System.Windows.Forms.ComboBox()
        Me.CmbBalance = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnShow = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.CmbDepName = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGVINVOICE
        '
        Me.DGVINVOICE.AllowUserToAddRows = False
        Me.DGVINVOICE.AllowUserToResizeColumns = False
        Me.DGVINVOICE.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightCyan
        Me.DGVINVOICE.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVINVOICE.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVINVOICE.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.DGVINVOICE, "DGVINVOICE")
        Me.DGVINVOICE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGVINVOICE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sr, Me.AccID, Me.AccName, Me.StartBalance, Me.BalanceDebit, Me.BalanceCredit, Me.CurrentBalance, Me.MainFinalAccount})
        Me.DGVINVOICE.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVINVOICE.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGVINVOICE.EnableHeadersVisualStyles = False
        Me.DGVINVOICE.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DGVINVOICE.Name = "DGVINVOICE"
        Me.DGVINVOICE.ReadOnly = True
        Me.DGVINVOICE.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DGVINVOICE.RowHeadersVisible = False
        Me.DGVINVOICE.RowTemplate.Height = 28
        Me.DGVINVOICE.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Sr
        '
        Me.Sr.DataPropertyName = "Sr"
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Navy
        Me.Sr.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.Sr, "Sr")
        Me.Sr.Name = "Sr"
        Me.Sr.ReadOnly = True
        Me.Sr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AccID
        '
        Me.AccID.DataPropertyName = "AccID"
        resources.ApplyResources(Me.AccID, "AccID")
        Me.AccID.Name = "AccID"
        Me.AccID.ReadOnly = True
        Me.AccID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AccName
        '
        Me.AccName.DataPropertyName = "AccName"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.AccName.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.AccName, "AccName")
        Me.AccName.Name = "AccName"
        Me.AccName.ReadOnly = True
        Me.AccName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'StartBalance
        '
        Me.StartBalance.DataPropertyName = "StartBalance"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Format = "N2"
        Me.StartBalance.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.StartBalance, "StartBalance")
        Me.StartBalance.Name = "StartBalance"
        Me.StartBalance.ReadOnly = True
        Me.StartBalance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BalanceDebit
        '
        Me.BalanceDebit.DataPropertyName = "BalanceDebit"
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.BalanceDebit.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.BalanceDebit, "BalanceDebit")
        Me.BalanceDebit.Name = "BalanceDebit"
        Me.BalanceDebit.ReadOnly = True
        Me.BalanceDebit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BalanceCredit
        '
        Me.BalanceCredit.DataPropertyName = "BalanceCredit"
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.BalanceCredit.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.BalanceCredit, "BalanceCredit")
        Me.BalanceCredit.Name = "BalanceCredit"
        Me.BalanceCredit.ReadOnly = True
        Me.BalanceCredit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CurrentBalance
        '
        Me.CurrentBalance.DataPropertyName = "CurrentBalance"
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.CurrentBalance.DefaultCellStyle = DataGridViewCellStyle9
        resources.ApplyResources(Me.CurrentBalance, "CurrentBalance")
        Me.CurrentBalance.Name = "CurrentBalance"
        Me.CurrentBalance.ReadOnly = True
        Me.CurrentBalance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MainFinalAccount
        '
        Me.MainFinalAccount.DataPropertyName = "MainFinalAccount"
        resources.ApplyResources(Me.MainFinalAccount, "MainFinalAccount")
        Me.MainFinalAccount.Name = "MainFinalAccount"
        Me.MainFinalAccount.ReadOnly = True
        '
        'CmbNameCustomers
        '
        Me.CmbNameCustomers.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbNameCustomers.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbNameCustomers.BackColor = System.Drawing.SystemColors.Control
        Me.CmbNameCustomers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CmbNameCustomers, "CmbNameCustomers")
        Me.CmbNameCustomers.ForeColor = System.Drawing.Color.Black
        Me.CmbNameCustomers.FormattingEnabled = True
        Me.CmbNameCustomers.Name = "CmbNameCustomers"
        '
        'CmbBalance
        '
        Me.CmbBalance.BackColor = System.Drawing.SystemColors.Control
        Me.CmbBalance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CmbBalance, "CmbBalance")
        Me.CmbBalance.ForeColor = System.Drawing.Color.Black
        Me.CmbBalance.FormattingEnabled = True
        Me.CmbBalance.Items.AddRange(New Object() {resources.GetString("CmbBalance.Items"), resources.GetString("CmbBalance.Items1"), resources.GetString("CmbBalance.Items2"), resources.GetString("CmbBalance.Items3"), resources.GetString("CmbBalance.Items4"), resources.GetString("CmbBalance.Items5")})
        Me.CmbBalance.Name = "CmbBalance"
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
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        Me.Label2.Tag = ""
        '
        'BtnShow
        '
        Me.BtnShow.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnShow, "BtnShow")
        Me.BtnShow.ForeColor = System.Drawing.Color.Black
        Me.BtnShow.Image = My.Resources.Resources.Zoom
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.UseVisualStyleBackColor = False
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
        'CmbDepName
        '
        Me.CmbDepName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbDepName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDepName.BackColor = System.Drawing.SystemColors.Control
        Me.CmbDepName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CmbDepName, "CmbDepName")
        Me.CmbDepName.ForeColor = System.Drawing.Color.Black
        Me.CmbDepName.FormattingEnabled = True
        Me.CmbDepName.Name = "CmbDepName"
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
        'FrmReportAccountEmployment
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.CmbDepName)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CmbBalance)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CmbNameCustomers)
        Me.Controls.Add(Me.BtnShow)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.DGVINVOICE)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmReportAccountEmployment"
        Me.ShowIcon = False
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGVINVOICE As System.Windows.Forms.DataGridView
    Friend WithEvents BtnShow As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents CmbNameCustomers As System.Windows.Forms.ComboBox
    Friend WithEvents CmbBalance As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Sr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartBalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BalanceDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BalanceCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CurrentBalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MainFinalAccount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmbDepName As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
