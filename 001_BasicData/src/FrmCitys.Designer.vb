<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCitys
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtTypeNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtNameArb = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtNameEng = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbCountry = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CmbSearch = New System.Windows.Forms.ComboBox()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.LisBSearch = New System.Windows.Forms.ListBox()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnUndo = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        'Panel1
        Me.Panel1.Controls.Add(Me.CmbCountry)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TxtNameEng)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TxtNameArb)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TxtTypeNo)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(245, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 150)
        Me.Panel1.TabIndex = 0
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        'Label1
        Me.Label1.Location = New System.Drawing.Point(275, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 20)
        Me.Label1.Text = "No."
        'TxtTypeNo
        Me.TxtTypeNo.Location = New System.Drawing.Point(10, 10)
        Me.TxtTypeNo.Name = "TxtTypeNo"
        Me.TxtTypeNo.Size = New System.Drawing.Size(260, 21)
        Me.TxtTypeNo.TabIndex = 1
        Me.TxtTypeNo.ReadOnly = True
        'Label2
        Me.Label2.Location = New System.Drawing.Point(275, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 20)
        Me.Label2.Text = "Name (Arabic)"
        'TxtNameArb
        Me.TxtNameArb.Location = New System.Drawing.Point(10, 42)
        Me.TxtNameArb.Name = "TxtNameArb"
        Me.TxtNameArb.Size = New System.Drawing.Size(260, 21)
        Me.TxtNameArb.TabIndex = 2
        'Label3
        Me.Label3.Location = New System.Drawing.Point(275, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 20)
        Me.Label3.Text = "Name (English)"
        'TxtNameEng
        Me.TxtNameEng.Location = New System.Drawing.Point(10, 74)
        Me.TxtNameEng.Name = "TxtNameEng"
        Me.TxtNameEng.Size = New System.Drawing.Size(260, 21)
        Me.TxtNameEng.TabIndex = 3
        'Label4
        Me.Label4.Location = New System.Drawing.Point(275, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 20)
        Me.Label4.Text = "Country"
        'CmbCountry
        Me.CmbCountry.Location = New System.Drawing.Point(10, 106)
        Me.CmbCountry.Name = "CmbCountry"
        Me.CmbCountry.Size = New System.Drawing.Size(260, 21)
        Me.CmbCountry.TabIndex = 4
        Me.CmbCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label8
        Me.Label8.Location = New System.Drawing.Point(10, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 20)
        Me.Label8.Text = "Search"
        'CmbSearch
        Me.CmbSearch.Location = New System.Drawing.Point(75, 10)
        Me.CmbSearch.Name = "CmbSearch"
        Me.CmbSearch.Size = New System.Drawing.Size(160, 21)
        Me.CmbSearch.TabIndex = 5
        Me.CmbSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSearch.Items.AddRange(New Object() {"No.", "Name"})
        'TxtSearch
        Me.TxtSearch.Location = New System.Drawing.Point(10, 38)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(225, 20)
        Me.TxtSearch.TabIndex = 6
        'LisBSearch
        Me.LisBSearch.Location = New System.Drawing.Point(10, 64)
        Me.LisBSearch.Name = "LisBSearch"
        Me.LisBSearch.Size = New System.Drawing.Size(225, 250)
        Me.LisBSearch.TabIndex = 7
        'BtnNew
        Me.BtnNew.Location = New System.Drawing.Point(545, 170)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(100, 32)
        Me.BtnNew.TabIndex = 8
        Me.BtnNew.Text = "New"
        Me.BtnNew.Image = Global.BasicData.My.Resources.Resources.Badge_plus
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnSave
        Me.BtnSave.Location = New System.Drawing.Point(440, 170)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 32)
        Me.BtnSave.TabIndex = 9
        Me.BtnSave.Text = "Save"
        Me.BtnSave.Image = Global.BasicData.My.Resources.Resources.Disquette
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnEdit
        Me.BtnEdit.Location = New System.Drawing.Point(335, 170)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(100, 32)
        Me.BtnEdit.TabIndex = 10
        Me.BtnEdit.Text = "Edit"
        Me.BtnEdit.Image = Global.BasicData.My.Resources.Resources.Write_document
        Me.BtnEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnDelete
        Me.BtnDelete.Location = New System.Drawing.Point(545, 208)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(100, 32)
        Me.BtnDelete.TabIndex = 11
        Me.BtnDelete.Text = "Delete"
        Me.BtnDelete.Image = Global.BasicData.My.Resources.Resources.Badge_multiply
        Me.BtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnUndo
        Me.BtnUndo.Location = New System.Drawing.Point(440, 208)
        Me.BtnUndo.Name = "BtnUndo"
        Me.BtnUndo.Size = New System.Drawing.Size(100, 32)
        Me.BtnUndo.TabIndex = 12
        Me.BtnUndo.Text = "Undo"
        Me.BtnUndo.Image = Global.BasicData.My.Resources.Resources.Badge_cancel
        Me.BtnUndo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnExit
        Me.BtnExit.Location = New System.Drawing.Point(335, 208)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(100, 32)
        Me.BtnExit.TabIndex = 13
        Me.BtnExit.Text = "Exit"
        Me.BtnExit.Image = Global.BasicData.My.Resources.Resources.Power
        Me.BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'FrmCitys
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(660, 325)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.ShowIcon = False
        Me.Text = "Cities"
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnUndo)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.LisBSearch)
        Me.Controls.Add(Me.TxtSearch)
        Me.Controls.Add(Me.CmbSearch)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmCitys"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtTypeNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtNameArb As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtNameEng As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbCountry As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbSearch As System.Windows.Forms.ComboBox
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents LisBSearch As System.Windows.Forms.ListBox
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnUndo As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
End Class
