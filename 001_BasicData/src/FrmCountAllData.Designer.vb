<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCountAllData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCountAllData))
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
        Me.TypeName1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddRow1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EditRow1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeleteRow1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CountRow1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Frm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnPrint = New System.Windows.Forms.Button()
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
        Me.D2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.S, Me.TypeName1, Me.AddRow1, Me.EditRow1, Me.DeleteRow1, Me.CountRow1, Me.Frm})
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
        'TypeName1
        '
        Me.TypeName1.DataPropertyName = "TypeName1"
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TypeName1.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.TypeName1, "TypeName1")
        Me.TypeName1.Name = "TypeName1"
        Me.TypeName1.ReadOnly = True
        '
        'AddRow1
        '
        Me.AddRow1.DataPropertyName = "AddRow1"
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AddRow1.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.AddRow1, "AddRow1")
        Me.AddRow1.Name = "AddRow1"
        Me.AddRow1.ReadOnly = True
        '
        'EditRow1
        '
        Me.EditRow1.DataPropertyName = "EditRow1"
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EditRow1.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.EditRow1, "EditRow1")
        Me.EditRow1.Name = "EditRow1"
        Me.EditRow1.ReadOnly = True
        '
        'DeleteRow1
        '
        Me.DeleteRow1.DataPropertyName = "DeleteRow1"
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DeleteRow1.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.DeleteRow1, "DeleteRow1")
        Me.DeleteRow1.Name = "DeleteRow1"
        Me.DeleteRow1.ReadOnly = True
        '
        'CountRow1
        '
        Me.CountRow1.DataPropertyName = "CountRow1"
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Red
        Me.CountRow1.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.CountRow1, "CountRow1")
        Me.CountRow1.Name = "CountRow1"
        Me.CountRow1.ReadOnly = True
        '
        'Frm
        '
        Me.Frm.DataPropertyName = "Frm"
        resources.ApplyResources(Me.Frm, "Frm")
        Me.Frm.Name = "Frm"
        Me.Frm.ReadOnly = True
        '
        'BtnPrint
        '
        resources.ApplyResources(Me.BtnPrint, "BtnPrint")
        Me.BtnPrint.BackColor = System.Drawing.Color.Transparent
        Me.BtnPrint.ForeColor = System.Drawing.Color.Black
        Me.BtnPrint.Image = My.Resources.Resources.print_32x32
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.UseVisualStyleBackColor = False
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
        'FrmCountAllData
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnDetails)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.D2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmCountAllData"
        Me.ShowIcon = False
        CType(Me.D2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents D2 As DataGridView
    Friend WithEvents BtnPrint As Button
    Friend WithEvents BtnDetails As Button
    Friend WithEvents BtnExit As Button
    Friend WithEvents S As DataGridViewTextBoxColumn
    Friend WithEvents TypeName1 As DataGridViewTextBoxColumn
    Friend WithEvents AddRow1 As DataGridViewTextBoxColumn
    Friend WithEvents EditRow1 As DataGridViewTextBoxColumn
    Friend WithEvents DeleteRow1 As DataGridViewTextBoxColumn
    Friend WithEvents CountRow1 As DataGridViewTextBoxColumn
    Friend WithEvents Frm As DataGridViewTextBoxColumn
End Class
