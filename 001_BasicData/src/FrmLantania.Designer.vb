<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLantania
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLantania))
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtCountDocNo = New System.Windows.Forms.Label()
        Me.TxtCountOdaNo = New System.Windows.Forms.Label()
        Me.TxtCountLeaveNo = New System.Windows.Forms.Label()
        Me.TxtCountPassNo = New System.Windows.Forms.Label()
        Me.TxtCountConNo = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Name = "Label17"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Name = "Label3"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Name = "Label4"
        Me.Label4.Tag = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Name = "Label6"
        '
        'TxtCountDocNo
        '
        Me.TxtCountDocNo.BackColor = System.Drawing.Color.White
        Me.TxtCountDocNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCountDocNo.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.TxtCountDocNo, "TxtCountDocNo")
        Me.TxtCountDocNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtCountDocNo.Name = "TxtCountDocNo"
        '
        'TxtCountOdaNo
        '
        Me.TxtCountOdaNo.BackColor = System.Drawing.Color.White
        Me.TxtCountOdaNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCountOdaNo.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.TxtCountOdaNo, "TxtCountOdaNo")
        Me.TxtCountOdaNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtCountOdaNo.Name = "TxtCountOdaNo"
        Me.TxtCountOdaNo.Tag = ""
        '
        'TxtCountLeaveNo
        '
        Me.TxtCountLeaveNo.BackColor = System.Drawing.Color.White
        Me.TxtCountLeaveNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCountLeaveNo.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.TxtCountLeaveNo, "TxtCountLeaveNo")
        Me.TxtCountLeaveNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtCountLeaveNo.Name = "TxtCountLeaveNo"
        '
        'TxtCountPassNo
        '
        Me.TxtCountPassNo.BackColor = System.Drawing.Color.White
        Me.TxtCountPassNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCountPassNo.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.TxtCountPassNo, "TxtCountPassNo")
        Me.TxtCountPassNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtCountPassNo.Name = "TxtCountPassNo"
        '
        'TxtCountConNo
        '
        Me.TxtCountConNo.BackColor = System.Drawing.Color.White
        Me.TxtCountConNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCountConNo.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.TxtCountConNo, "TxtCountConNo")
        Me.TxtCountConNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtCountConNo.Name = "TxtCountConNo"
        '
        'FrmLantania
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.TxtCountDocNo)
        Me.Controls.Add(Me.TxtCountOdaNo)
        Me.Controls.Add(Me.TxtCountLeaveNo)
        Me.Controls.Add(Me.TxtCountPassNo)
        Me.Controls.Add(Me.TxtCountConNo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label17)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLantania"
        Me.ShowIcon = False
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtCountDocNo As System.Windows.Forms.Label
    Friend WithEvents TxtCountOdaNo As System.Windows.Forms.Label
    Friend WithEvents TxtCountLeaveNo As System.Windows.Forms.Label
    Friend WithEvents TxtCountPassNo As System.Windows.Forms.Label
    Friend WithEvents TxtCountConNo As System.Windows.Forms.Label
End Class
