Imports System.Threading

Namespace ImageListViewDemo
Partial Class FrmAllDocuments
    Inherits System.Windows.Forms.Form

    Private WithEvents thumbnailSizeToolStripDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Private WithEvents x48ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents x96ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents x120ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents x150ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents x200ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents imageListView1 As Manina.Windows.Forms.ImageListView
    Private WithEvents toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents deleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents contextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Private components As System.ComponentModel.IContainer
    Private WithEvents openFileDialog As System.Windows.Forms.OpenFileDialog
    Private WithEvents detailsToolStripButton As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStrip As System.Windows.Forms.ToolStrip
    Private WithEvents rotateCCWToolStripButton As System.Windows.Forms.ToolStripButton
    Private WithEvents rotateCWToolStripButton As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents thumbnailsToolStripButton As System.Windows.Forms.ToolStripButton
    Private WithEvents galleryToolStripButton As System.Windows.Forms.ToolStripButton
    Private WithEvents paneToolStripButton As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Private WithEvents statusStrip As System.Windows.Forms.StatusStrip
    Private WithEvents toolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents timerStatus As System.Windows.Forms.Timer
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAllDocuments))
        Me.toolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.statusStrip = New System.Windows.Forms.StatusStrip()
        Me.toolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.imageListView1 = New Manina.Windows.Forms.ImageListView()
        Me.toolStrip = New System.Windows.Forms.ToolStrip()
        Me.Print = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.rotateCCWToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.rotateCWToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.thumbnailsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.galleryToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.paneToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.detailsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.thumbnailSizeToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.x48ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.x96ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.x120ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.x150ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.x200ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.cmbType = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.TxtSearch = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.CmbOrder = New System.Windows.Forms.ToolStripComboBox()
        Me.deleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.openFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.timerStatus = New System.Windows.Forms.Timer(Me.components)
        Me.toolStripContainer1.BottomToolStripPanel.SuspendLayout()
        Me.toolStripContainer1.ContentPanel.SuspendLayout()
        Me.toolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.toolStripContainer1.SuspendLayout()
        Me.statusStrip.SuspendLayout()
        Me.toolStrip.SuspendLayout()
        Me.contextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'toolStripContainer1
        '
        resources.ApplyResources(Me.toolStripContainer1, "toolStripContainer1")
        '
        'toolStripContainer1.BottomToolStripPanel
        '
        resources.ApplyResources(Me.toolStripContainer1.BottomToolStripPanel, "toolStripContainer1.BottomToolStripPanel")
        Me.toolStripContainer1.BottomToolStripPanel.Controls.Add(Me.statusStrip)
        '
        'toolStripContainer1.ContentPanel
        '
        resources.ApplyResources(Me.toolStripContainer1.ContentPanel, "toolStripContainer1.ContentPanel")
        Me.toolStripContainer1.ContentPanel.Controls.Add(Me.imageListView1)
        resources.ApplyResources(Me.toolStripContainer1.LeftToolStripPanel, "toolStripContainer1.LeftToolStripPanel")
        Me.toolStripContainer1.LeftToolStripPanelVisible = False
        Me.toolStripContainer1.Name = "toolStripContainer1"
        resources.ApplyResources(Me.toolStripContainer1.RightToolStripPanel, "toolStripContainer1.RightToolStripPanel")
        Me.toolStripContainer1.RightToolStripPanelVisible = False
        '
        'toolStripContainer1.TopToolStripPanel
        '
        resources.ApplyResources(Me.toolStripContainer1.TopToolStripPanel, "toolStripContainer1.TopToolStripPanel")
        Me.toolStripContainer1.TopToolStripPanel.Controls.Add(Me.toolStrip)
        '
        'statusStrip
        '
        resources.ApplyResources(Me.statusStrip, "statusStrip")
        Me.statusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripStatusLabel})
        Me.statusStrip.Name = "statusStrip"
        '
        'toolStripStatusLabel
        '
        resources.ApplyResources(Me.toolStripStatusLabel, "toolStripStatusLabel")
        Me.toolStripStatusLabel.Name = "toolStripStatusLabel"
        '
        'imageListView1
        '
        resources.ApplyResources(Me.imageListView1, "imageListView1")
        Me.imageListView1.DefaultImage = CType(resources.GetObject("imageListView1.DefaultImage"), System.Drawing.Image)
        Me.imageListView1.ErrorImage = CType(resources.GetObject("imageListView1.ErrorImage"), System.Drawing.Image)
        Me.imageListView1.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.imageListView1.Name = "imageListView1"
        Me.imageListView1.View = Manina.Windows.Forms.View.Pane
        '
        'toolStrip
        '
        resources.ApplyResources(Me.toolStrip, "toolStrip")
        Me.toolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Print, Me.toolStripSeparator1, Me.rotateCCWToolStripButton, Me.rotateCWToolStripButton, Me.toolStripSeparator5, Me.thumbnailsToolStripButton, Me.galleryToolStripButton, Me.paneToolStripButton, Me.detailsToolStripButton, Me.toolStripSeparator4, Me.thumbnailSizeToolStripDropDownButton, Me.ToolStripSeparator2, Me.ToolStripLabel2, Me.cmbType, Me.ToolStripSeparator3, Me.ToolStripLabel1, Me.TxtSearch, Me.ToolStripSeparator6, Me.ToolStripLabel3, Me.CmbOrder})
        Me.toolStrip.Name = "toolStrip"
        '
        'Print
        '
        resources.ApplyResources(Me.Print, "Print")
        Me.Print.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Print.Name = "Print"
        '
        'toolStripSeparator1
        '
        resources.ApplyResources(Me.toolStripSeparator1, "toolStripSeparator1")
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        '
        'rotateCCWToolStripButton
        '
        resources.ApplyResources(Me.rotateCCWToolStripButton, "rotateCCWToolStripButton")
        Me.rotateCCWToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rotateCCWToolStripButton.Name = "rotateCCWToolStripButton"
        '
        'rotateCWToolStripButton
        '
        resources.ApplyResources(Me.rotateCWToolStripButton, "rotateCWToolStripButton")
        Me.rotateCWToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rotateCWToolStripButton.Name = "rotateCWToolStripButton"
        '
        'toolStripSeparator5
        '
        resources.ApplyResources(Me.toolStripSeparator5, "toolStripSeparator5")
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        '
        'thumbnailsToolStripButton
        '
        resources.ApplyResources(Me.thumbnailsToolStripButton, "thumbnailsToolStripButton")
        Me.thumbnailsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.thumbnailsToolStripButton.Name = "thumbnailsToolStripButton"
        '
        'galleryToolStripButton
        '
        resources.ApplyResources(Me.galleryToolStripButton, "galleryToolStripButton")
        Me.galleryToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.galleryToolStripButton.Name = "galleryToolStripButton"
        '
        'paneToolStripButton
        '
        resources.ApplyResources(Me.paneToolStripButton, "paneToolStripButton")
        Me.paneToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.paneToolStripButton.Name = "paneToolStripButton"
        '
        'detailsToolStripButton
        '
        resources.ApplyResources(Me.detailsToolStripButton, "detailsToolStripButton")
        Me.detailsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.detailsToolStripButton.Name = "detailsToolStripButton"
        '
        'toolStripSeparator4
        '
        resources.ApplyResources(Me.toolStripSeparator4, "toolStripSeparator4")
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        '
        'thumbnailSizeToolStripDropDownButton
        '
        resources.ApplyResources(Me.thumbnailSizeToolStripDropDownButton, "thumbnailSizeToolStripDropDownButton")
        Me.thumbnailSizeToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.thumbnailSizeToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.x48ToolStripMenuItem, Me.x96ToolStripMenuItem, Me.x120ToolStripMenuItem, Me.x150ToolStripMenuItem, Me.x200ToolStripMenuItem})
        Me.thumbnailSizeToolStripDropDownButton.Name = "thumbnailSizeToolStripDropDownButton"
        '
        'x48ToolStripMenuItem
        '
        resources.ApplyResources(Me.x48ToolStripMenuItem, "x48ToolStripMenuItem")
        Me.x48ToolStripMenuItem.Name = "x48ToolStripMenuItem"
        Me.x48ToolStripMenuItem.Tag = ""
        '
        'x96ToolStripMenuItem
        '
        resources.ApplyResources(Me.x96ToolStripMenuItem, "x96ToolStripMenuItem")
        Me.x96ToolStripMenuItem.Name = "x96ToolStripMenuItem"
        '
        'x120ToolStripMenuItem
        '
        resources.ApplyResources(Me.x120ToolStripMenuItem, "x120ToolStripMenuItem")
        Me.x120ToolStripMenuItem.Name = "x120ToolStripMenuItem"
        '
        'x150ToolStripMenuItem
        '
        resources.ApplyResources(Me.x150ToolStripMenuItem, "x150ToolStripMenuItem")
        Me.x150ToolStripMenuItem.Name = "x150ToolStripMenuItem"
        '
        'x200ToolStripMenuItem
        '
        resources.ApplyResources(Me.x200ToolStripMenuItem, "x200ToolStripMenuItem")
        Me.x200ToolStripMenuItem.Name = "x200ToolStripMenuItem"
        '
        'ToolStripSeparator2
        '
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripLabel2
        '
        resources.ApplyResources(Me.ToolStripLabel2, "ToolStripLabel2")
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        '
        'cmbType
        '
        resources.ApplyResources(Me.cmbType, "cmbType")
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.ForeColor = System.Drawing.Color.Navy
        Me.cmbType.Items.AddRange(New Object() {resources.GetString("cmbType.Items"), resources.GetString("cmbType.Items1"), resources.GetString("cmbType.Items2")})
        Me.cmbType.Name = "cmbType"
        '
        'ToolStripSeparator3
        '
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ToolStripLabel1
        '
        resources.ApplyResources(Me.ToolStripLabel1, "ToolStripLabel1")
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        '
        'TxtSearch
        '
        resources.ApplyResources(Me.TxtSearch, "TxtSearch")
        Me.TxtSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtSearch.Name = "TxtSearch"
        '
        'ToolStripSeparator6
        '
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'ToolStripLabel3
        '
        resources.ApplyResources(Me.ToolStripLabel3, "ToolStripLabel3")
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        '
        'CmbOrder
        '
        resources.ApplyResources(Me.CmbOrder, "CmbOrder")
        Me.CmbOrder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOrder.ForeColor = System.Drawing.Color.Navy
        Me.CmbOrder.Items.AddRange(New Object() {resources.GetString("CmbOrder.Items"), resources.GetString("CmbOrder.Items1"), resources.GetString("CmbOrder.Items2")})
        Me.CmbOrder.Name = "CmbOrder"
        '
        'deleteToolStripMenuItem
        '
        resources.ApplyResources(Me.deleteToolStripMenuItem, "deleteToolStripMenuItem")
        Me.deleteToolStripMenuItem.Name = "deleteToolStripMenuItem"
        '
        'contextMenuStrip
        '
        resources.ApplyResources(Me.contextMenuStrip, "contextMenuStrip")
        Me.contextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.deleteToolStripMenuItem})
        Me.contextMenuStrip.Name = "contextMenuStrip"
        '
        'openFileDialog
        '
        resources.ApplyResources(Me.openFileDialog, "openFileDialog")
        Me.openFileDialog.Multiselect = True
        Me.openFileDialog.ShowReadOnly = True
        '
        'timerStatus
        '
        Me.timerStatus.Interval = 2000
        '
        'FrmAllDocuments
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.toolStripContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FrmAllDocuments"
        Me.ShowIcon = False
        Me.toolStripContainer1.BottomToolStripPanel.ResumeLayout(False)
        Me.toolStripContainer1.BottomToolStripPanel.PerformLayout()
        Me.toolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.toolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.toolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.toolStripContainer1.ResumeLayout(False)
        Me.toolStripContainer1.PerformLayout()
        Me.statusStrip.ResumeLayout(False)
        Me.statusStrip.PerformLayout()
        Me.toolStrip.ResumeLayout(False)
        Me.toolStrip.PerformLayout()
        Me.contextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TxtSearch As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents cmbType As System.Windows.Forms.ToolStripComboBox
    Private WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents Print As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents CmbOrder As ToolStripComboBox
    Friend WithEvents ToolStripLabel3 As ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
End Class
End Namespace
