<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmOptionsPrintSearch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOptionsPrintSearch))
        Me.BtnUndo = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.DTTo = New System.Windows.Forms.DateTimePicker()
        Me.DTFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmTypeLeave = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CmbTypeReport = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTPLeaveEnd = New Classes.NullableDateTimePicker()
        Me.DTLeaveStart = New Classes.NullableDateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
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
        'BtnPrint
        '
        resources.ApplyResources(Me.BtnPrint, "BtnPrint")
        Me.BtnPrint.BackColor = System.Drawing.Color.Transparent
        Me.BtnPrint.ForeColor = System.Drawing.Color.Black
        Me.BtnPrint.Image = My.Resources.Resources.Printer
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.UseVisualStyleBackColor = False
        '
        'DTTo
        '
        resources.ApplyResources(Me.DTTo, "DTTo")
        Me.DTTo.Checked = False
        Me.DTTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTTo.Name = "DTTo"
        Me.DTTo.ShowCheckBox = True
        '
        'DTFrom
        '
        resources.ApplyResources(Me.DTFrom, "DTFrom")
        Me.DTFrom.Checked = False
        Me.DTFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTFrom.Name = "DTFrom"
        Me.DTFrom.ShowCheckBox = True
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Name = "Label10"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Name = "Label1"
        '
        'CmTypeLeave
        '
        resources.ApplyResources(Me.CmTypeLeave, "CmTypeLeave")
        Me.CmTypeLeave.BackColor = System.Drawing.SystemColors.Control
        Me.CmTypeLeave.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmTypeLeave.ForeColor = System.Drawing.Color.Navy
        Me.CmTypeLeave.FormattingEnabled = True
        Me.CmTypeLeave.Name = "CmTypeLeave"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Name = "Label9"
        '
        'CmbTypeReport
        '
        resources.ApplyResources(Me.CmbTypeReport, "CmbTypeReport")
        Me.CmbTypeReport.BackColor = System.Drawing.SystemColors.Control
        Me.CmbTypeReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTypeReport.FormattingEnabled = True
        Me.CmbTypeReport.Items.AddRange(New Object() {resources.GetString("CmbTypeReport.Items"), resources.GetString("CmbTypeReport.Items1"), resources.GetString("CmbTypeReport.Items2")})
        Me.CmbTypeReport.Name = "CmbTypeReport"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Name = "Label2"
        '
        'DTPLeaveEnd
        '
        resources.ApplyResources(Me.DTPLeaveEnd, "DTPLeaveEnd")
        Me.DTPLeaveEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTPLeaveEnd.Name = "DTPLeaveEnd"
        Me.DTPLeaveEnd.Value = Nothing
        '
        'DTLeaveStart
        '
        resources.ApplyResources(Me.DTLeaveStart, "DTLeaveStart")
        Me.DTLeaveStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTLeaveStart.Name = "DTLeaveStart"
        Me.DTLeaveStart.Value = Nothing
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Name = "Panel1"
        '
        'FrmOptionsPrintSearch
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.DTPLeaveEnd)
        Me.Controls.Add(Me.DTLeaveStart)
        Me.Controls.Add(Me.CmbTypeReport)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmTypeLeave)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.DTTo)
        Me.Controls.Add(Me.DTFrom)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnUndo)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOptionsPrintSearch"
        Me.ShowIcon = False
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnUndo As Button
    Friend WithEvents BtnPrint As Button
    Friend WithEvents DTTo As DateTimePicker
    Friend WithEvents DTFrom As DateTimePicker
    Friend WithEvents Label10 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents CmTypeLeave As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents CmbTypeReport As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents DTPLeaveEnd As Classes.NullableDateTimePicker
    Friend WithEvents DTLeaveStart As Classes.NullableDateTimePicker
    Friend WithEvents Panel1 As Panel
End Class
