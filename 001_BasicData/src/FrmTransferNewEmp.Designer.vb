<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTransferNewEmp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTransferNewEmp))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtBranchID = New System.Windows.Forms.TextBox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.ListDoc = New System.Windows.Forms.CheckedListBox()
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CmbEmpNo = New System.Windows.Forms.ComboBox()
        Me.CmbEmpName = New System.Windows.Forms.ComboBox()
        Me.BtnBrowseTo = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbEmpNoTo = New System.Windows.Forms.ComboBox()
        Me.CmbEmpNameTo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListData = New System.Windows.Forms.CheckedListBox()
        Me.BtnSelAllD = New System.Windows.Forms.Button()
        Me.BtnUnSelectD = New System.Windows.Forms.Button()
        Me.BtnUnSelect = New System.Windows.Forms.Button()
        Me.BtnSelAll = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TxtBranchID)
        Me.Panel1.Name = "Panel1"
        '
        'TxtBranchID
        '
        resources.ApplyResources(Me.TxtBranchID, "TxtBranchID")
        Me.TxtBranchID.Name = "TxtBranchID"
        '
        'BtnSave
        '
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.BackColor = System.Drawing.Color.Transparent
        Me.BtnSave.ForeColor = System.Drawing.Color.Navy
        Me.BtnSave.Image = My.Resources.Resources.Rewind
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'ListDoc
        '
        resources.ApplyResources(Me.ListDoc, "ListDoc")
        Me.ListDoc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ListDoc.FormattingEnabled = True
        Me.ListDoc.Name = "ListDoc"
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
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Name = "Label11"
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
        'CmbEmpName
        '
        resources.ApplyResources(Me.CmbEmpName, "CmbEmpName")
        Me.CmbEmpName.BackColor = System.Drawing.SystemColors.Control
        Me.CmbEmpName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEmpName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CmbEmpName.FormattingEnabled = True
        Me.CmbEmpName.Name = "CmbEmpName"
        '
        'BtnBrowseTo
        '
        resources.ApplyResources(Me.BtnBrowseTo, "BtnBrowseTo")
        Me.BtnBrowseTo.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBrowseTo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBrowseTo.Image = My.Resources.Resources.props
        Me.BtnBrowseTo.Name = "BtnBrowseTo"
        Me.BtnBrowseTo.UseVisualStyleBackColor = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Name = "Label1"
        '
        'CmbEmpNoTo
        '
        resources.ApplyResources(Me.CmbEmpNoTo, "CmbEmpNoTo")
        Me.CmbEmpNoTo.BackColor = System.Drawing.SystemColors.Control
        Me.CmbEmpNoTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEmpNoTo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CmbEmpNoTo.FormattingEnabled = True
        Me.CmbEmpNoTo.Name = "CmbEmpNoTo"
        '
        'CmbEmpNameTo
        '
        resources.ApplyResources(Me.CmbEmpNameTo, "CmbEmpNameTo")
        Me.CmbEmpNameTo.BackColor = System.Drawing.SystemColors.Control
        Me.CmbEmpNameTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEmpNameTo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CmbEmpNameTo.FormattingEnabled = True
        Me.CmbEmpNameTo.Name = "CmbEmpNameTo"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Name = "Label3"
        '
        'ListData
        '
        resources.ApplyResources(Me.ListData, "ListData")
        Me.ListData.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ListData.FormattingEnabled = True
        Me.ListData.Items.AddRange(New Object() {resources.GetString("ListData.Items"), resources.GetString("ListData.Items1"), resources.GetString("ListData.Items2"), resources.GetString("ListData.Items3"), resources.GetString("ListData.Items4"), resources.GetString("ListData.Items5"), resources.GetString("ListData.Items6"), resources.GetString("ListData.Items7")})
        Me.ListData.Name = "ListData"
        '
        'BtnSelAllD
        '
        resources.ApplyResources(Me.BtnSelAllD, "BtnSelAllD")
        Me.BtnSelAllD.BackColor = System.Drawing.Color.Transparent
        Me.BtnSelAllD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSelAllD.Name = "BtnSelAllD"
        Me.BtnSelAllD.UseVisualStyleBackColor = False
        '
        'BtnUnSelectD
        '
        resources.ApplyResources(Me.BtnUnSelectD, "BtnUnSelectD")
        Me.BtnUnSelectD.BackColor = System.Drawing.Color.Transparent
        Me.BtnUnSelectD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnUnSelectD.Name = "BtnUnSelectD"
        Me.BtnUnSelectD.UseVisualStyleBackColor = False
        '
        'BtnUnSelect
        '
        resources.ApplyResources(Me.BtnUnSelect, "BtnUnSelect")
        Me.BtnUnSelect.BackColor = System.Drawing.Color.Transparent
        Me.BtnUnSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnUnSelect.Name = "BtnUnSelect"
        Me.BtnUnSelect.UseVisualStyleBackColor = False
        '
        'BtnSelAll
        '
        resources.ApplyResources(Me.BtnSelAll, "BtnSelAll")
        Me.BtnSelAll.BackColor = System.Drawing.Color.Transparent
        Me.BtnSelAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSelAll.Name = "BtnSelAll"
        Me.BtnSelAll.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Name = "Panel3"
        '
        'FrmTransferNewEmp
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.BtnUnSelect)
        Me.Controls.Add(Me.BtnSelAll)
        Me.Controls.Add(Me.BtnUnSelectD)
        Me.Controls.Add(Me.BtnSelAllD)
        Me.Controls.Add(Me.ListData)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnBrowseTo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmbEmpNoTo)
        Me.Controls.Add(Me.CmbEmpNameTo)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CmbEmpNo)
        Me.Controls.Add(Me.CmbEmpName)
        Me.Controls.Add(Me.ListDoc)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmTransferNewEmp"
        Me.ShowIcon = False
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TxtBranchID As System.Windows.Forms.TextBox
    Friend WithEvents ListDoc As System.Windows.Forms.CheckedListBox
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CmbEmpNo As System.Windows.Forms.ComboBox
    Friend WithEvents CmbEmpName As System.Windows.Forms.ComboBox
    Friend WithEvents BtnBrowseTo As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbEmpNoTo As System.Windows.Forms.ComboBox
    Friend WithEvents CmbEmpNameTo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListData As System.Windows.Forms.CheckedListBox
    Friend WithEvents BtnSelAllD As System.Windows.Forms.Button
    Friend WithEvents BtnUnSelectD As System.Windows.Forms.Button
    Friend WithEvents BtnUnSelect As System.Windows.Forms.Button
    Friend WithEvents BtnSelAll As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
