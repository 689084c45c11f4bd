<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCurrentUsers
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCurrentUsers))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.D2 = New System.Windows.Forms.DataGridView()
        Me.S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateLogin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimeLogin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatsUser = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatsUser1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnDetails = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'D2
        '
        resources.ApplyResources(Me.D2, "D2")
        Me.D2.AllowUserToAddRows = False
        Me.D2.AllowUserToResizeColumns = False
        Me.D2.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LemonChiffon
        Me.D2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.D2.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.D2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.D2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.D2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.S, Me.UserName, Me.DateLogin, Me.TimeLogin, Me.ServerName, Me.StatsUser, Me.StatsUser1})
        Me.D2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.D2.DefaultCellStyle = DataGridViewCellStyle3
        Me.D2.EnableHeadersVisualStyles = False
        Me.D2.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D2.Name = "D2"
        Me.D2.ReadOnly = True
        Me.D2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.D2.RowHeadersVisible = False
        Me.D2.RowTemplate.Height = 28
        Me.D2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'S
        '
        Me.S.DataPropertyName = "S"
        resources.ApplyResources(Me.S, "S")
        Me.S.Name = "S"
        Me.S.ReadOnly = True
        '
        'UserName
        '
        Me.UserName.DataPropertyName = "UserName"
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserName.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.UserName, "UserName")
        Me.UserName.Name = "UserName"
        Me.UserName.ReadOnly = True
        '
        'DateLogin
        '
        Me.DateLogin.DataPropertyName = "DateLogin"
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DateLogin.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.DateLogin, "DateLogin")
        Me.DateLogin.Name = "DateLogin"
        Me.DateLogin.ReadOnly = True
        '
        'TimeLogin
        '
        Me.TimeLogin.DataPropertyName = "TimeLogin"
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TimeLogin.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.TimeLogin, "TimeLogin")
        Me.TimeLogin.Name = "TimeLogin"
        Me.TimeLogin.ReadOnly = True
        '
        'ServerName
        '
        Me.ServerName.DataPropertyName = "ServerName"
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ServerName.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.ServerName, "ServerName")
        Me.ServerName.Name = "ServerName"
        Me.ServerName.ReadOnly = True
        '
        'StatsUser
        '
        Me.StatsUser.DataPropertyName = "StatsUser"
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        Me.StatsUser.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.StatsUser, "StatsUser")
        Me.StatsUser.Name = "StatsUser"
        Me.StatsUser.ReadOnly = True
        '
        'StatsUser1
        '
        Me.StatsUser1.DataPropertyName = "StatsUser1"
        resources.ApplyResources(Me.StatsUser1, "StatsUser1")
        Me.StatsUser1.Name = "StatsUser1"
        Me.StatsUser1.ReadOnly = True
        '
        'BtnDetails
        '
        resources.ApplyResources(Me.BtnDetails, "BtnDetails")
        Me.BtnDetails.BackColor = System.Drawing.Color.Transparent
        Me.BtnDetails.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDetails.ForeColor = System.Drawing.Color.Black
        Me.BtnDetails.Image = My.Resources.Resources.lens_32x32
        Me.BtnDetails.Name = "BtnDetails"
        Me.BtnDetails.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.BackColor = System.Drawing.Color.Transparent
        Me.BtnExit.ForeColor = System.Drawing.Color.Black
        Me.BtnExit.Image = My.Resources.Resources.Exit_32x32
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'FrmCurrentUsers
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.BtnDetails)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.D2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmCurrentUsers"
        Me.ShowIcon = False
        CType(Me.D2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents D2 As System.Windows.Forms.DataGridView
    Friend WithEvents BtnDetails As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents S As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateLogin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimeLogin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatsUser As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatsUser1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
