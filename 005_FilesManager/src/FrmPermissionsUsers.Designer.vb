<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPermissionsUsers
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPermissionsUsers))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtUserNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtUserName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtPassword = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtConfirmPassword = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmbTypeUser = New System.Windows.Forms.ComboBox()
        Me.ChkNoActive = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CmbSearch = New System.Windows.Forms.ComboBox()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.LisBSearch = New System.Windows.Forms.ListBox()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnUndo = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmbBranchName = New System.Windows.Forms.ComboBox()
        Me.LisPermissions = New System.Windows.Forms.CheckedListBox()
        Me.Panel1.SuspendLayout()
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
        'TxtUserNo
        '
        resources.ApplyResources(Me.TxtUserNo, "TxtUserNo")
        Me.TxtUserNo.BackColor = System.Drawing.Color.LightYellow
        Me.TxtUserNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtUserNo.ForeColor = System.Drawing.Color.Navy
        Me.TxtUserNo.ReadOnly = True
        Me.TxtUserNo.Name = "TxtUserNo"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Name = "Label2"
        '
        'TxtUserName
        '
        resources.ApplyResources(Me.TxtUserName, "TxtUserName")
        Me.TxtUserName.BackColor = System.Drawing.Color.LightYellow
        Me.TxtUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtUserName.ForeColor = System.Drawing.Color.Navy
        Me.TxtUserName.Name = "TxtUserName"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Name = "Label3"
        '
        'TxtPassword
        '
        resources.ApplyResources(Me.TxtPassword, "TxtPassword")
        Me.TxtPassword.BackColor = System.Drawing.Color.LightYellow
        Me.TxtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPassword.ForeColor = System.Drawing.Color.Navy
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Name = "TxtPassword"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Name = "Label4"
        '
        'TxtConfirmPassword
        '
        resources.ApplyResources(Me.TxtConfirmPassword, "TxtConfirmPassword")
        Me.TxtConfirmPassword.BackColor = System.Drawing.Color.LightYellow
        Me.TxtConfirmPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtConfirmPassword.ForeColor = System.Drawing.Color.Navy
        Me.TxtConfirmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtConfirmPassword.Name = "TxtConfirmPassword"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Name = "Label5"
        '
        'CmbTypeUser
        '
        resources.ApplyResources(Me.CmbTypeUser, "CmbTypeUser")
        Me.CmbTypeUser.BackColor = System.Drawing.Color.LightYellow
        Me.CmbTypeUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTypeUser.ForeColor = System.Drawing.Color.Navy
        Me.CmbTypeUser.FormattingEnabled = True
        Me.CmbTypeUser.Items.AddRange(New Object() {resources.GetString("CmbTypeUser.Items"), resources.GetString("CmbTypeUser.Items1")})
        Me.CmbTypeUser.Name = "CmbTypeUser"
        '
        'ChkNoActive
        '
        resources.ApplyResources(Me.ChkNoActive, "ChkNoActive")
        Me.ChkNoActive.BackColor = System.Drawing.Color.Transparent
        Me.ChkNoActive.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChkNoActive.Name = "ChkNoActive"
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Name = "Panel1"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Name = "Label8"
        '
        'CmbSearch
        '
        resources.ApplyResources(Me.CmbSearch, "CmbSearch")
        Me.CmbSearch.BackColor = System.Drawing.Color.LightYellow
        Me.CmbSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSearch.ForeColor = System.Drawing.Color.Navy
        Me.CmbSearch.FormattingEnabled = True
        Me.CmbSearch.Items.AddRange(New Object() {resources.GetString("CmbSearch.Items"), resources.GetString("CmbSearch.Items1")})
        Me.CmbSearch.Name = "CmbSearch"
        '
        'TxtSearch
        '
        resources.ApplyResources(Me.TxtSearch, "TxtSearch")
        Me.TxtSearch.BackColor = System.Drawing.Color.LightYellow
        Me.TxtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSearch.ForeColor = System.Drawing.Color.Navy
        Me.TxtSearch.Name = "TxtSearch"
        '
        'LisBSearch
        '
        resources.ApplyResources(Me.LisBSearch, "LisBSearch")
        Me.LisBSearch.BackColor = System.Drawing.Color.LightYellow
        Me.LisBSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LisBSearch.ForeColor = System.Drawing.Color.Navy
        Me.LisBSearch.FormattingEnabled = True
        Me.LisBSearch.Name = "LisBSearch"
        '
        'BtnNew
        '
        resources.ApplyResources(Me.BtnNew, "BtnNew")
        Me.BtnNew.BackColor = System.Drawing.Color.Transparent
        Me.BtnNew.ForeColor = System.Drawing.Color.Black
        Me.BtnNew.UseVisualStyleBackColor = False
        Me.BtnNew.Name = "BtnNew"
        '
        'BtnEdit
        '
        resources.ApplyResources(Me.BtnEdit, "BtnEdit")
        Me.BtnEdit.BackColor = System.Drawing.Color.Transparent
        Me.BtnEdit.ForeColor = System.Drawing.Color.Black
        Me.BtnEdit.UseVisualStyleBackColor = False
        Me.BtnEdit.Name = "BtnEdit"
        '
        'BtnSave
        '
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.BackColor = System.Drawing.Color.Transparent
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.UseVisualStyleBackColor = False
        Me.BtnSave.Name = "BtnSave"
        '
        'BtnUndo
        '
        resources.ApplyResources(Me.BtnUndo, "BtnUndo")
        Me.BtnUndo.BackColor = System.Drawing.Color.Transparent
        Me.BtnUndo.ForeColor = System.Drawing.Color.Black
        Me.BtnUndo.UseVisualStyleBackColor = False
        Me.BtnUndo.Name = "BtnUndo"
        '
        'BtnDelete
        '
        resources.ApplyResources(Me.BtnDelete, "BtnDelete")
        Me.BtnDelete.BackColor = System.Drawing.Color.Transparent
        Me.BtnDelete.ForeColor = System.Drawing.Color.Black
        Me.BtnDelete.UseVisualStyleBackColor = False
        Me.BtnDelete.Name = "BtnDelete"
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
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Name = "Label6"
        '
        'CmbBranchName
        '
        resources.ApplyResources(Me.CmbBranchName, "CmbBranchName")
        Me.CmbBranchName.BackColor = System.Drawing.Color.LightYellow
        Me.CmbBranchName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBranchName.ForeColor = System.Drawing.Color.Navy
        Me.CmbBranchName.FormattingEnabled = True
        Me.CmbBranchName.Name = "CmbBranchName"
        '
        'LisPermissions
        '
        resources.ApplyResources(Me.LisPermissions, "LisPermissions")
        Me.LisPermissions.BackColor = System.Drawing.Color.LightYellow
        Me.LisPermissions.ForeColor = System.Drawing.Color.Navy
        Me.LisPermissions.FormattingEnabled = True
        Me.LisPermissions.CheckOnClick = True
        Me.LisPermissions.Items.AddRange(New Object() {resources.GetString("LisPermissions.Items"), resources.GetString("LisPermissions.Items1"), resources.GetString("LisPermissions.Items2"), resources.GetString("LisPermissions.Items3"), resources.GetString("LisPermissions.Items4"), resources.GetString("LisPermissions.Items5"), resources.GetString("LisPermissions.Items6"), resources.GetString("LisPermissions.Items7"), resources.GetString("LisPermissions.Items8"), resources.GetString("LisPermissions.Items9"), resources.GetString("LisPermissions.Items10"), resources.GetString("LisPermissions.Items11"), resources.GetString("LisPermissions.Items12"), resources.GetString("LisPermissions.Items13"), resources.GetString("LisPermissions.Items14"), resources.GetString("LisPermissions.Items15"), resources.GetString("LisPermissions.Items16"), resources.GetString("LisPermissions.Items17"), resources.GetString("LisPermissions.Items18"), resources.GetString("LisPermissions.Items19"), resources.GetString("LisPermissions.Items20"), resources.GetString("LisPermissions.Items21"), resources.GetString("LisPermissions.Items22"), resources.GetString("LisPermissions.Items23"), resources.GetString("LisPermissions.Items24"), resources.GetString("LisPermissions.Items25"), resources.GetString("LisPermissions.Items26"), resources.GetString("LisPermissions.Items27"), resources.GetString("LisPermissions.Items28"), resources.GetString("LisPermissions.Items29"), resources.GetString("LisPermissions.Items30"), resources.GetString("LisPermissions.Items31"), resources.GetString("LisPermissions.Items32"), resources.GetString("LisPermissions.Items33"), resources.GetString("LisPermissions.Items34"), resources.GetString("LisPermissions.Items35"), resources.GetString("LisPermissions.Items36"), resources.GetString("LisPermissions.Items37"), resources.GetString("LisPermissions.Items38"), resources.GetString("LisPermissions.Items39"), resources.GetString("LisPermissions.Items40"), resources.GetString("LisPermissions.Items41"), resources.GetString("LisPermissions.Items42"), resources.GetString("LisPermissions.Items43"), resources.GetString("LisPermissions.Items44"), resources.GetString("LisPermissions.Items45"), resources.GetString("LisPermissions.Items46"), resources.GetString("LisPermissions.Items47"), resources.GetString("LisPermissions.Items48"), resources.GetString("LisPermissions.Items49"), resources.GetString("LisPermissions.Items50"), resources.GetString("LisPermissions.Items51"), resources.GetString("LisPermissions.Items52"), resources.GetString("LisPermissions.Items53"), resources.GetString("LisPermissions.Items54"), resources.GetString("LisPermissions.Items55"), resources.GetString("LisPermissions.Items56"), resources.GetString("LisPermissions.Items57"), resources.GetString("LisPermissions.Items58"), resources.GetString("LisPermissions.Items59"), resources.GetString("LisPermissions.Items60"), resources.GetString("LisPermissions.Items61"), resources.GetString("LisPermissions.Items62"), resources.GetString("LisPermissions.Items63"), resources.GetString("LisPermissions.Items64"), resources.GetString("LisPermissions.Items65"), resources.GetString("LisPermissions.Items66"), resources.GetString("LisPermissions.Items67"), resources.GetString("LisPermissions.Items68"), resources.GetString("LisPermissions.Items69"), resources.GetString("LisPermissions.Items70"), resources.GetString("LisPermissions.Items71"), resources.GetString("LisPermissions.Items72"), resources.GetString("LisPermissions.Items73"), resources.GetString("LisPermissions.Items74"), resources.GetString("LisPermissions.Items75"), resources.GetString("LisPermissions.Items76"), resources.GetString("LisPermissions.Items77"), resources.GetString("LisPermissions.Items78"), resources.GetString("LisPermissions.Items79"), resources.GetString("LisPermissions.Items80"), resources.GetString("LisPermissions.Items81"), resources.GetString("LisPermissions.Items82"), resources.GetString("LisPermissions.Items83"), resources.GetString("LisPermissions.Items84"), resources.GetString("LisPermissions.Items85"), resources.GetString("LisPermissions.Items86"), resources.GetString("LisPermissions.Items87"), resources.GetString("LisPermissions.Items88"), resources.GetString("LisPermissions.Items89"), resources.GetString("LisPermissions.Items90"), resources.GetString("LisPermissions.Items91"), resources.GetString("LisPermissions.Items92"), resources.GetString("LisPermissions.Items93"), resources.GetString("LisPermissions.Items94"), resources.GetString("LisPermissions.Items95"), resources.GetString("LisPermissions.Items96"), resources.GetString("LisPermissions.Items97"), resources.GetString("LisPermissions.Items98"), resources.GetString("LisPermissions.Items99"), resources.GetString("LisPermissions.Items100"), resources.GetString("LisPermissions.Items101"), resources.GetString("LisPermissions.Items102"), resources.GetString("LisPermissions.Items103"), resources.GetString("LisPermissions.Items104"), resources.GetString("LisPermissions.Items105"), resources.GetString("LisPermissions.Items106"), resources.GetString("LisPermissions.Items107"), resources.GetString("LisPermissions.Items108"), resources.GetString("LisPermissions.Items109"), resources.GetString("LisPermissions.Items110"), resources.GetString("LisPermissions.Items111"), resources.GetString("LisPermissions.Items112"), resources.GetString("LisPermissions.Items113"), resources.GetString("LisPermissions.Items114"), resources.GetString("LisPermissions.Items115"), resources.GetString("LisPermissions.Items116"), resources.GetString("LisPermissions.Items117"), resources.GetString("LisPermissions.Items118"), resources.GetString("LisPermissions.Items119"), resources.GetString("LisPermissions.Items120"), resources.GetString("LisPermissions.Items121"), resources.GetString("LisPermissions.Items122"), resources.GetString("LisPermissions.Items123"), resources.GetString("LisPermissions.Items124"), resources.GetString("LisPermissions.Items125"), resources.GetString("LisPermissions.Items126"), resources.GetString("LisPermissions.Items127"), resources.GetString("LisPermissions.Items128"), resources.GetString("LisPermissions.Items129"), resources.GetString("LisPermissions.Items130"), resources.GetString("LisPermissions.Items131"), resources.GetString("LisPermissions.Items132"), resources.GetString("LisPermissions.Items133"), resources.GetString("LisPermissions.Items134"), resources.GetString("LisPermissions.Items135"), resources.GetString("LisPermissions.Items136"), resources.GetString("LisPermissions.Items137"), resources.GetString("LisPermissions.Items138"), resources.GetString("LisPermissions.Items139"), resources.GetString("LisPermissions.Items140"), resources.GetString("LisPermissions.Items141"), resources.GetString("LisPermissions.Items142"), resources.GetString("LisPermissions.Items143"), resources.GetString("LisPermissions.Items144"), resources.GetString("LisPermissions.Items145"), resources.GetString("LisPermissions.Items146"), resources.GetString("LisPermissions.Items147"), resources.GetString("LisPermissions.Items148"), resources.GetString("LisPermissions.Items149"), resources.GetString("LisPermissions.Items150"), resources.GetString("LisPermissions.Items151"), resources.GetString("LisPermissions.Items152"), resources.GetString("LisPermissions.Items153"), resources.GetString("LisPermissions.Items154"), resources.GetString("LisPermissions.Items155"), resources.GetString("LisPermissions.Items156"), resources.GetString("LisPermissions.Items157"), resources.GetString("LisPermissions.Items158"), resources.GetString("LisPermissions.Items159"), resources.GetString("LisPermissions.Items160"), resources.GetString("LisPermissions.Items161"), resources.GetString("LisPermissions.Items162"), resources.GetString("LisPermissions.Items163"), resources.GetString("LisPermissions.Items164"), resources.GetString("LisPermissions.Items165"), resources.GetString("LisPermissions.Items166"), resources.GetString("LisPermissions.Items167"), resources.GetString("LisPermissions.Items168"), resources.GetString("LisPermissions.Items169"), resources.GetString("LisPermissions.Items170"), resources.GetString("LisPermissions.Items171"), resources.GetString("LisPermissions.Items172"), resources.GetString("LisPermissions.Items173"), resources.GetString("LisPermissions.Items174"), resources.GetString("LisPermissions.Items175"), resources.GetString("LisPermissions.Items176"), resources.GetString("LisPermissions.Items177"), resources.GetString("LisPermissions.Items178"), resources.GetString("LisPermissions.Items179"), resources.GetString("LisPermissions.Items180"), resources.GetString("LisPermissions.Items181"), resources.GetString("LisPermissions.Items182"), resources.GetString("LisPermissions.Items183"), resources.GetString("LisPermissions.Items184"), resources.GetString("LisPermissions.Items185"), resources.GetString("LisPermissions.Items186"), resources.GetString("LisPermissions.Items187"), resources.GetString("LisPermissions.Items188"), resources.GetString("LisPermissions.Items189"), resources.GetString("LisPermissions.Items190"), resources.GetString("LisPermissions.Items191"), resources.GetString("LisPermissions.Items192"), resources.GetString("LisPermissions.Items193"), resources.GetString("LisPermissions.Items194"), resources.GetString("LisPermissions.Items195"), resources.GetString("LisPermissions.Items196"), resources.GetString("LisPermissions.Items197"), resources.GetString("LisPermissions.Items198"), resources.GetString("LisPermissions.Items199"), resources.GetString("LisPermissions.Items200"), resources.GetString("LisPermissions.Items201"), resources.GetString("LisPermissions.Items202"), resources.GetString("LisPermissions.Items203"), resources.GetString("LisPermissions.Items204"), resources.GetString("LisPermissions.Items205"), resources.GetString("LisPermissions.Items206"), resources.GetString("LisPermissions.Items207"), resources.GetString("LisPermissions.Items208"), resources.GetString("LisPermissions.Items209"), resources.GetString("LisPermissions.Items210"), resources.GetString("LisPermissions.Items211"), resources.GetString("LisPermissions.Items212"), resources.GetString("LisPermissions.Items213"), resources.GetString("LisPermissions.Items214"), resources.GetString("LisPermissions.Items215"), resources.GetString("LisPermissions.Items216"), resources.GetString("LisPermissions.Items217"), resources.GetString("LisPermissions.Items218"), resources.GetString("LisPermissions.Items219"), resources.GetString("LisPermissions.Items220"), resources.GetString("LisPermissions.Items221"), resources.GetString("LisPermissions.Items222"), resources.GetString("LisPermissions.Items223"), resources.GetString("LisPermissions.Items224"), resources.GetString("LisPermissions.Items225"), resources.GetString("LisPermissions.Items226"), resources.GetString("LisPermissions.Items227"), resources.GetString("LisPermissions.Items228"), resources.GetString("LisPermissions.Items229"), resources.GetString("LisPermissions.Items230"), resources.GetString("LisPermissions.Items231"), resources.GetString("LisPermissions.Items232"), resources.GetString("LisPermissions.Items233"), resources.GetString("LisPermissions.Items234"), resources.GetString("LisPermissions.Items235"), resources.GetString("LisPermissions.Items236"), resources.GetString("LisPermissions.Items237"), resources.GetString("LisPermissions.Items238"), resources.GetString("LisPermissions.Items239"), resources.GetString("LisPermissions.Items240"), resources.GetString("LisPermissions.Items241"), resources.GetString("LisPermissions.Items242"), resources.GetString("LisPermissions.Items243"), resources.GetString("LisPermissions.Items244"), resources.GetString("LisPermissions.Items245"), resources.GetString("LisPermissions.Items246"), resources.GetString("LisPermissions.Items247")})
        Me.LisPermissions.Name = "LisPermissions"
        '
        'FrmPermissionsUsers
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtUserNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtUserName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtPassword)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtConfirmPassword)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CmbTypeUser)
        Me.Controls.Add(Me.ChkNoActive)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CmbSearch)
        Me.Controls.Add(Me.TxtSearch)
        Me.Controls.Add(Me.LisBSearch)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnUndo)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CmbBranchName)
        Me.Controls.Add(Me.LisPermissions)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FrmPermissionsUsers"
        Me.ShowIcon = False
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtUserNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtConfirmPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbTypeUser As System.Windows.Forms.ComboBox
    Friend WithEvents ChkNoActive As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbSearch As System.Windows.Forms.ComboBox
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents LisBSearch As System.Windows.Forms.ListBox
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnUndo As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbBranchName As System.Windows.Forms.ComboBox
    Friend WithEvents LisPermissions As System.Windows.Forms.CheckedListBox
End Class
