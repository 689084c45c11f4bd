<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHijCalendar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHijCalendar))
        Me.RdoGreg = New System.Windows.Forms.RadioButton
        Me.PalRequest = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtHijDate = New System.Windows.Forms.MaskedTextBox
        Me.txtGregDate = New System.Windows.Forms.MaskedTextBox
        Me.RdoHij = New System.Windows.Forms.RadioButton
        Me.palResult = New System.Windows.Forms.Panel
        Me.btnHij = New System.Windows.Forms.Button
        Me.btnGreg = New System.Windows.Forms.Button
        Me.lblHijDate = New System.Windows.Forms.Label
        Me.lblGregDate = New System.Windows.Forms.Label
        Me.PalRequest.SuspendLayout()
        Me.palResult.SuspendLayout()
        Me.SuspendLayout()
        '
        'RdoGreg
        '
        resources.ApplyResources(Me.RdoGreg, "RdoGreg")
        Me.RdoGreg.ForeColor = System.Drawing.Color.Maroon
        Me.RdoGreg.Name = "RdoGreg"
        Me.RdoGreg.TabStop = True
        Me.RdoGreg.UseVisualStyleBackColor = True
        '
        'PalRequest
        '
        resources.ApplyResources(Me.PalRequest, "PalRequest")
        Me.PalRequest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PalRequest.Controls.Add(Me.Label2)
        Me.PalRequest.Controls.Add(Me.Label1)
        Me.PalRequest.Controls.Add(Me.txtHijDate)
        Me.PalRequest.Controls.Add(Me.txtGregDate)
        Me.PalRequest.Controls.Add(Me.RdoHij)
        Me.PalRequest.Controls.Add(Me.RdoGreg)
        Me.PalRequest.Name = "PalRequest"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Name = "Label1"
        '
        'txtHijDate
        '
        resources.ApplyResources(Me.txtHijDate, "txtHijDate")
        Me.txtHijDate.BackColor = System.Drawing.Color.White
        Me.txtHijDate.BeepOnError = True
        Me.txtHijDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHijDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHijDate.Name = "txtHijDate"
        Me.txtHijDate.ReadOnly = True
        '
        'txtGregDate
        '
        resources.ApplyResources(Me.txtGregDate, "txtGregDate")
        Me.txtGregDate.BackColor = System.Drawing.Color.White
        Me.txtGregDate.BeepOnError = True
        Me.txtGregDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGregDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGregDate.Name = "txtGregDate"
        Me.txtGregDate.ReadOnly = True
        '
        'RdoHij
        '
        resources.ApplyResources(Me.RdoHij, "RdoHij")
        Me.RdoHij.ForeColor = System.Drawing.Color.Maroon
        Me.RdoHij.Name = "RdoHij"
        Me.RdoHij.TabStop = True
        Me.RdoHij.UseVisualStyleBackColor = True
        '
        'palResult
        '
        resources.ApplyResources(Me.palResult, "palResult")
        Me.palResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.palResult.Controls.Add(Me.btnHij)
        Me.palResult.Controls.Add(Me.btnGreg)
        Me.palResult.Controls.Add(Me.lblHijDate)
        Me.palResult.Controls.Add(Me.lblGregDate)
        Me.palResult.Name = "palResult"
        '
        'btnHij
        '
        resources.ApplyResources(Me.btnHij, "btnHij")
        Me.btnHij.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnHij.Name = "btnHij"
        Me.btnHij.UseVisualStyleBackColor = True
        '
        'btnGreg
        '
        resources.ApplyResources(Me.btnGreg, "btnGreg")
        Me.btnGreg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGreg.Name = "btnGreg"
        Me.btnGreg.UseVisualStyleBackColor = True
        '
        'lblHijDate
        '
        resources.ApplyResources(Me.lblHijDate, "lblHijDate")
        Me.lblHijDate.BackColor = System.Drawing.Color.Black
        Me.lblHijDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHijDate.ForeColor = System.Drawing.Color.Lime
        Me.lblHijDate.Name = "lblHijDate"
        '
        'lblGregDate
        '
        resources.ApplyResources(Me.lblGregDate, "lblGregDate")
        Me.lblGregDate.BackColor = System.Drawing.Color.Black
        Me.lblGregDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGregDate.ForeColor = System.Drawing.Color.Lime
        Me.lblGregDate.Name = "lblGregDate"
        '
        'frmHijCalendar
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.palResult)
        Me.Controls.Add(Me.PalRequest)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmHijCalendar"
        Me.ShowIcon = False
        Me.PalRequest.ResumeLayout(False)
        Me.PalRequest.PerformLayout()
        Me.palResult.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RdoGreg As System.Windows.Forms.RadioButton
    Friend WithEvents PalRequest As System.Windows.Forms.Panel
    Friend WithEvents RdoHij As System.Windows.Forms.RadioButton
    Friend WithEvents palResult As System.Windows.Forms.Panel
    Friend WithEvents btnHij As System.Windows.Forms.Button
    Friend WithEvents btnGreg As System.Windows.Forms.Button
    Friend WithEvents lblHijDate As System.Windows.Forms.Label
    Friend WithEvents lblGregDate As System.Windows.Forms.Label
    Friend WithEvents txtHijDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtGregDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
