<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBackupRestor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBackupRestor))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtBackupPath = New System.Windows.Forms.TextBox()
        Me.BtnBackupPath = New System.Windows.Forms.Button()
        Me.BtnBackup = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtRestoreFile = New System.Windows.Forms.TextBox()
        Me.BtnRestoreFile = New System.Windows.Forms.Button()
        Me.BtnRestore = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Name = "Label1"
        '
        'TxtBackupPath
        '
        resources.ApplyResources(Me.TxtBackupPath, "TxtBackupPath")
        Me.TxtBackupPath.BackColor = System.Drawing.Color.LightYellow
        Me.TxtBackupPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBackupPath.ForeColor = System.Drawing.Color.Navy
        Me.TxtBackupPath.Name = "TxtBackupPath"
        '
        'BtnBackupPath
        '
        resources.ApplyResources(Me.BtnBackupPath, "BtnBackupPath")
        Me.BtnBackupPath.BackColor = System.Drawing.Color.Transparent
        Me.BtnBackupPath.ForeColor = System.Drawing.Color.Black
        Me.BtnBackupPath.UseVisualStyleBackColor = False
        Me.BtnBackupPath.Name = "BtnBackupPath"
        '
        'BtnBackup
        '
        resources.ApplyResources(Me.BtnBackup, "BtnBackup")
        Me.BtnBackup.BackColor = System.Drawing.Color.Transparent
        Me.BtnBackup.ForeColor = System.Drawing.Color.Black
        Me.BtnBackup.UseVisualStyleBackColor = False
        Me.BtnBackup.Name = "BtnBackup"
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Name = "Panel1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Name = "Label2"
        '
        'TxtRestoreFile
        '
        resources.ApplyResources(Me.TxtRestoreFile, "TxtRestoreFile")
        Me.TxtRestoreFile.BackColor = System.Drawing.Color.LightYellow
        Me.TxtRestoreFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRestoreFile.ForeColor = System.Drawing.Color.Navy
        Me.TxtRestoreFile.Name = "TxtRestoreFile"
        '
        'BtnRestoreFile
        '
        resources.ApplyResources(Me.BtnRestoreFile, "BtnRestoreFile")
        Me.BtnRestoreFile.BackColor = System.Drawing.Color.Transparent
        Me.BtnRestoreFile.ForeColor = System.Drawing.Color.Black
        Me.BtnRestoreFile.UseVisualStyleBackColor = False
        Me.BtnRestoreFile.Name = "BtnRestoreFile"
        '
        'BtnRestore
        '
        resources.ApplyResources(Me.BtnRestore, "BtnRestore")
        Me.BtnRestore.BackColor = System.Drawing.Color.Transparent
        Me.BtnRestore.ForeColor = System.Drawing.Color.Black
        Me.BtnRestore.UseVisualStyleBackColor = False
        Me.BtnRestore.Name = "BtnRestore"
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Name = "Panel2"
        '
        'BtnExit
        '
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.BackColor = System.Drawing.Color.Transparent
        Me.BtnExit.ForeColor = System.Drawing.Color.Black
        Me.BtnExit.UseVisualStyleBackColor = False
        Me.BtnExit.Image = Global.FilesManager.My.Resources.Resources.Exit_32x32
        Me.BtnExit.Name = "BtnExit"
        '
        'FolderBrowserDialog1
        '
        '
        'OpenFileDialog1
        '
        '
        'FrmBackupRestor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtBackupPath)
        Me.Controls.Add(Me.BtnBackupPath)
        Me.Controls.Add(Me.BtnBackup)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtRestoreFile)
        Me.Controls.Add(Me.BtnRestoreFile)
        Me.Controls.Add(Me.BtnRestore)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.BtnExit)
        Me.MinimizeBox = False
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FrmBackupRestor"
        Me.ShowIcon = False
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtBackupPath As System.Windows.Forms.TextBox
    Friend WithEvents BtnBackupPath As System.Windows.Forms.Button
    Friend WithEvents BtnBackup As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtRestoreFile As System.Windows.Forms.TextBox
    Friend WithEvents BtnRestoreFile As System.Windows.Forms.Button
    Friend WithEvents BtnRestore As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
