<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmScanerDoc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmScanerDoc))
        Me.TxtJpgFilename = New System.Windows.Forms.TextBox()
        Me.TxtDocumentPath = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.AddDoc = New System.Windows.Forms.Button()
        Me.BtnScanerFile = New System.Windows.Forms.Button()
        Me.BtnAddFile = New System.Windows.Forms.Button()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtJpgFilename
        '
        Me.TxtJpgFilename.BackColor = System.Drawing.Color.White
        Me.TxtJpgFilename.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtJpgFilename, "TxtJpgFilename")
        Me.TxtJpgFilename.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtJpgFilename.Name = "TxtJpgFilename"
        Me.TxtJpgFilename.ReadOnly = True
        '
        'TxtDocumentPath
        '
        Me.TxtDocumentPath.BackColor = System.Drawing.Color.White
        Me.TxtDocumentPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtDocumentPath, "TxtDocumentPath")
        Me.TxtDocumentPath.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtDocumentPath.Name = "TxtDocumentPath"
        Me.TxtDocumentPath.ReadOnly = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'AddDoc
        '
        resources.ApplyResources(Me.AddDoc, "AddDoc")
        Me.AddDoc.BackColor = System.Drawing.Color.Transparent
        Me.AddDoc.ForeColor = System.Drawing.Color.Black
        Me.AddDoc.Image = My.Resources.Resources.Files_New_Window_icon
        Me.AddDoc.Name = "AddDoc"
        Me.AddDoc.UseVisualStyleBackColor = False
        '
        'BtnScanerFile
        '
        resources.ApplyResources(Me.BtnScanerFile, "BtnScanerFile")
        Me.BtnScanerFile.BackColor = System.Drawing.Color.Transparent
        Me.BtnScanerFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnScanerFile.Image = My.Resources.Resources._2_Documents_icon
        Me.BtnScanerFile.Name = "BtnScanerFile"
        Me.BtnScanerFile.UseVisualStyleBackColor = False
        '
        'BtnAddFile
        '
        resources.ApplyResources(Me.BtnAddFile, "BtnAddFile")
        Me.BtnAddFile.BackColor = System.Drawing.Color.Transparent
        Me.BtnAddFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAddFile.Image = My.Resources.Resources.Documents_icon__1_
        Me.BtnAddFile.Name = "BtnAddFile"
        Me.BtnAddFile.UseVisualStyleBackColor = False
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pictureBox1, "pictureBox1")
        Me.pictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.TabStop = False
        '
        'FrmScanerDoc
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.AddDoc)
        Me.Controls.Add(Me.BtnScanerFile)
        Me.Controls.Add(Me.BtnAddFile)
        Me.Controls.Add(Me.pictureBox1)
        Me.Controls.Add(Me.TxtJpgFilename)
        Me.Controls.Add(Me.TxtDocumentPath)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FrmScanerDoc"
        Me.ShowIcon = False
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtJpgFilename As System.Windows.Forms.TextBox
    Friend WithEvents TxtDocumentPath As System.Windows.Forms.TextBox
    Friend WithEvents BtnAddFile As System.Windows.Forms.Button
    Friend WithEvents BtnScanerFile As System.Windows.Forms.Button
    Friend WithEvents AddDoc As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

End Class
