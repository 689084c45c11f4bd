<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NullableDateTimePicker
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NullableDateTimePicker))
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.TxtMonth = New System.Windows.Forms.TextBox()
        Me.TxtDay = New System.Windows.Forms.TextBox()
        Me.TxtYear = New System.Windows.Forms.TextBox()
        Me.BtnShow = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.AsciiOnly = True
        Me.MaskedTextBox1.BeepOnError = True
        Me.MaskedTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MaskedTextBox1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaskedTextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaskedTextBox1.Location = New System.Drawing.Point(28, -1)
        Me.MaskedTextBox1.Mask = "0000/00/00"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(75, 26)
        Me.MaskedTextBox1.TabIndex = 43
        '
        'TxtMonth
        '
        Me.TxtMonth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMonth.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TxtMonth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtMonth.Location = New System.Drawing.Point(41, -1)
        Me.TxtMonth.MaxLength = 2
        Me.TxtMonth.Name = "TxtMonth"
        Me.TxtMonth.Size = New System.Drawing.Size(24, 26)
        Me.TxtMonth.TabIndex = 2
        Me.TxtMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtDay
        '
        Me.TxtDay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDay.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TxtDay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtDay.Location = New System.Drawing.Point(65, -1)
        Me.TxtDay.MaxLength = 2
        Me.TxtDay.Name = "TxtDay"
        Me.TxtDay.Size = New System.Drawing.Size(24, 26)
        Me.TxtDay.TabIndex = 1
        Me.TxtDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtYear
        '
        Me.TxtYear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtYear.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TxtYear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtYear.Location = New System.Drawing.Point(-1, -1)
        Me.TxtYear.MaxLength = 4
        Me.TxtYear.Name = "TxtYear"
        Me.TxtYear.Size = New System.Drawing.Size(42, 26)
        Me.TxtYear.TabIndex = 3
        Me.TxtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnShow
        '
        Me.BtnShow.BackColor = System.Drawing.Color.White
        Me.BtnShow.BackgroundImage = CType(resources.GetObject("BtnShow.BackgroundImage"), System.Drawing.Image)
        Me.BtnShow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnShow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BtnShow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnShow.Location = New System.Drawing.Point(89, -1)
        Me.BtnShow.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.Size = New System.Drawing.Size(25, 26)
        Me.BtnShow.TabIndex = 0
        '
        'NullableDateTimePicker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.BtnShow)
        Me.Controls.Add(Me.TxtMonth)
        Me.Controls.Add(Me.TxtDay)
        Me.Controls.Add(Me.TxtYear)
        Me.Controls.Add(Me.MaskedTextBox1)
        Me.Name = "NullableDateTimePicker"
        Me.Size = New System.Drawing.Size(113, 24)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtMonth As System.Windows.Forms.TextBox
    Friend WithEvents TxtDay As System.Windows.Forms.TextBox
    Friend WithEvents TxtYear As System.Windows.Forms.TextBox
    Friend WithEvents BtnShow As Panel
End Class
