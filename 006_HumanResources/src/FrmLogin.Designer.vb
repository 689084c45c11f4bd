<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmLogin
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
        Me.GrpLogin = New System.Windows.Forms.GroupBox()
        Me.LblBranch = New System.Windows.Forms.Label()
        Me.CmbBranch = New System.Windows.Forms.ComboBox()
        Me.LblUser = New System.Windows.Forms.Label()
        Me.CmbUser = New System.Windows.Forms.ComboBox()
        Me.LblPassword = New System.Windows.Forms.Label()
        Me.TxtPassword = New System.Windows.Forms.TextBox()
        Me.LblYear = New System.Windows.Forms.Label()
        Me.CmbYear = New System.Windows.Forms.ComboBox()
        Me.LblLanguage = New System.Windows.Forms.Label()
        Me.CmbLanguage = New System.Windows.Forms.ComboBox()
        Me.BtnLogin = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.GrpConnection = New System.Windows.Forms.GroupBox()
        Me.LblDataPath = New System.Windows.Forms.Label()
        Me.TxtDataPath = New System.Windows.Forms.TextBox()
        Me.LblNameDB = New System.Windows.Forms.Label()
        Me.TxtNameDB = New System.Windows.Forms.TextBox()
        Me.LblAppTyp = New System.Windows.Forms.Label()
        Me.CmbAppTyp = New System.Windows.Forms.ComboBox()
        Me.LblUserName = New System.Windows.Forms.Label()
        Me.TxtUserName = New System.Windows.Forms.TextBox()
        Me.LblUserPassword = New System.Windows.Forms.Label()
        Me.TxtUserPassword = New System.Windows.Forms.TextBox()
        Me.BtnSaveConnection = New System.Windows.Forms.Button()
        Me.GrpLogin.SuspendLayout()
        Me.GrpConnection.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpLogin
        '
        Me.GrpLogin.Controls.Add(Me.LblBranch)
        Me.GrpLogin.Controls.Add(Me.CmbBranch)
        Me.GrpLogin.Controls.Add(Me.LblUser)
        Me.GrpLogin.Controls.Add(Me.CmbUser)
        Me.GrpLogin.Controls.Add(Me.LblPassword)
        Me.GrpLogin.Controls.Add(Me.TxtPassword)
        Me.GrpLogin.Controls.Add(Me.LblYear)
        Me.GrpLogin.Controls.Add(Me.CmbYear)
        Me.GrpLogin.Controls.Add(Me.LblLanguage)
        Me.GrpLogin.Controls.Add(Me.CmbLanguage)
        Me.GrpLogin.Controls.Add(Me.BtnLogin)
        Me.GrpLogin.Controls.Add(Me.BtnExit)
        Me.GrpLogin.Location = New System.Drawing.Point(12, 12)
        Me.GrpLogin.Name = "GrpLogin"
        Me.GrpLogin.Size = New System.Drawing.Size(360, 220)
        Me.GrpLogin.TabIndex = 0
        Me.GrpLogin.TabStop = False
        Me.GrpLogin.Text = "Login"
        '
        'LblBranch
        '
        Me.LblBranch.Location = New System.Drawing.Point(12, 27)
        Me.LblBranch.Name = "LblBranch"
        Me.LblBranch.Size = New System.Drawing.Size(100, 20)
        Me.LblBranch.TabIndex = 0
        Me.LblBranch.Text = "Branch"
        '
        'CmbBranch
        '
        Me.CmbBranch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBranch.FormattingEnabled = True
        Me.CmbBranch.Location = New System.Drawing.Point(120, 24)
        Me.CmbBranch.Name = "CmbBranch"
        Me.CmbBranch.Size = New System.Drawing.Size(225, 21)
        Me.CmbBranch.TabIndex = 1
        '
        'LblUser
        '
        Me.LblUser.Location = New System.Drawing.Point(12, 57)
        Me.LblUser.Name = "LblUser"
        Me.LblUser.Size = New System.Drawing.Size(100, 20)
        Me.LblUser.TabIndex = 2
        Me.LblUser.Text = "User"
        '
        'CmbUser
        '
        Me.CmbUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbUser.FormattingEnabled = True
        Me.CmbUser.Location = New System.Drawing.Point(120, 54)
        Me.CmbUser.Name = "CmbUser"
        Me.CmbUser.Size = New System.Drawing.Size(225, 21)
        Me.CmbUser.TabIndex = 3
        '
        'LblPassword
        '
        Me.LblPassword.Location = New System.Drawing.Point(12, 87)
        Me.LblPassword.Name = "LblPassword"
        Me.LblPassword.Size = New System.Drawing.Size(100, 20)
        Me.LblPassword.TabIndex = 4
        Me.LblPassword.Text = "Password"
        '
        'TxtPassword
        '
        Me.TxtPassword.Location = New System.Drawing.Point(120, 84)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Size = New System.Drawing.Size(225, 21)
        Me.TxtPassword.TabIndex = 5
        '
        'LblYear
        '
        Me.LblYear.Location = New System.Drawing.Point(12, 117)
        Me.LblYear.Name = "LblYear"
        Me.LblYear.Size = New System.Drawing.Size(100, 20)
        Me.LblYear.TabIndex = 6
        Me.LblYear.Text = "Financial year"
        '
        'CmbYear
        '
        Me.CmbYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbYear.FormattingEnabled = True
        Me.CmbYear.Location = New System.Drawing.Point(120, 114)
        Me.CmbYear.Name = "CmbYear"
        Me.CmbYear.Size = New System.Drawing.Size(225, 21)
        Me.CmbYear.TabIndex = 7
        '
        'LblLanguage
        '
        Me.LblLanguage.Location = New System.Drawing.Point(12, 147)
        Me.LblLanguage.Name = "LblLanguage"
        Me.LblLanguage.Size = New System.Drawing.Size(100, 20)
        Me.LblLanguage.TabIndex = 8
        Me.LblLanguage.Text = "Language"
        '
        'CmbLanguage
        '
        Me.CmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLanguage.FormattingEnabled = True
        Me.CmbLanguage.Items.AddRange(New Object() {"العربية", "English"})
        Me.CmbLanguage.Location = New System.Drawing.Point(120, 144)
        Me.CmbLanguage.Name = "CmbLanguage"
        Me.CmbLanguage.Size = New System.Drawing.Size(225, 21)
        Me.CmbLanguage.TabIndex = 9
        '
        'BtnLogin
        '
        Me.BtnLogin.Location = New System.Drawing.Point(120, 178)
        Me.BtnLogin.Name = "BtnLogin"
        Me.BtnLogin.Size = New System.Drawing.Size(100, 28)
        Me.BtnLogin.TabIndex = 10
        Me.BtnLogin.Text = "Login"
        Me.BtnLogin.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(245, 178)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(100, 28)
        Me.BtnExit.TabIndex = 11
        Me.BtnExit.Text = "Exit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'GrpConnection
        '
        Me.GrpConnection.Controls.Add(Me.LblDataPath)
        Me.GrpConnection.Controls.Add(Me.TxtDataPath)
        Me.GrpConnection.Controls.Add(Me.LblNameDB)
        Me.GrpConnection.Controls.Add(Me.TxtNameDB)
        Me.GrpConnection.Controls.Add(Me.LblAppTyp)
        Me.GrpConnection.Controls.Add(Me.CmbAppTyp)
        Me.GrpConnection.Controls.Add(Me.LblUserName)
        Me.GrpConnection.Controls.Add(Me.TxtUserName)
        Me.GrpConnection.Controls.Add(Me.LblUserPassword)
        Me.GrpConnection.Controls.Add(Me.TxtUserPassword)
        Me.GrpConnection.Controls.Add(Me.BtnSaveConnection)
        Me.GrpConnection.Location = New System.Drawing.Point(12, 240)
        Me.GrpConnection.Name = "GrpConnection"
        Me.GrpConnection.Size = New System.Drawing.Size(360, 220)
        Me.GrpConnection.TabIndex = 1
        Me.GrpConnection.TabStop = False
        Me.GrpConnection.Text = "Connection"
        '
        'LblDataPath
        '
        Me.LblDataPath.Location = New System.Drawing.Point(12, 27)
        Me.LblDataPath.Name = "LblDataPath"
        Me.LblDataPath.Size = New System.Drawing.Size(100, 20)
        Me.LblDataPath.TabIndex = 0
        Me.LblDataPath.Text = "Server"
        '
        'TxtDataPath
        '
        Me.TxtDataPath.Location = New System.Drawing.Point(120, 24)
        Me.TxtDataPath.Name = "TxtDataPath"
        Me.TxtDataPath.Size = New System.Drawing.Size(225, 21)
        Me.TxtDataPath.TabIndex = 1
        '
        'LblNameDB
        '
        Me.LblNameDB.Location = New System.Drawing.Point(12, 57)
        Me.LblNameDB.Name = "LblNameDB"
        Me.LblNameDB.Size = New System.Drawing.Size(100, 20)
        Me.LblNameDB.TabIndex = 2
        Me.LblNameDB.Text = "Database"
        '
        'TxtNameDB
        '
        Me.TxtNameDB.Location = New System.Drawing.Point(120, 54)
        Me.TxtNameDB.Name = "TxtNameDB"
        Me.TxtNameDB.Size = New System.Drawing.Size(225, 21)
        Me.TxtNameDB.TabIndex = 3
        '
        'LblAppTyp
        '
        Me.LblAppTyp.Location = New System.Drawing.Point(12, 87)
        Me.LblAppTyp.Name = "LblAppTyp"
        Me.LblAppTyp.Size = New System.Drawing.Size(100, 20)
        Me.LblAppTyp.TabIndex = 4
        Me.LblAppTyp.Text = "Log-in type"
        '
        'CmbAppTyp
        '
        Me.CmbAppTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAppTyp.FormattingEnabled = True
        Me.CmbAppTyp.Items.AddRange(New Object() {"Windows", "SQL Server"})
        Me.CmbAppTyp.Location = New System.Drawing.Point(120, 84)
        Me.CmbAppTyp.Name = "CmbAppTyp"
        Me.CmbAppTyp.Size = New System.Drawing.Size(225, 21)
        Me.CmbAppTyp.TabIndex = 5
        '
        'LblUserName
        '
        Me.LblUserName.Location = New System.Drawing.Point(12, 117)
        Me.LblUserName.Name = "LblUserName"
        Me.LblUserName.Size = New System.Drawing.Size(100, 20)
        Me.LblUserName.TabIndex = 6
        Me.LblUserName.Text = "User name"
        '
        'TxtUserName
        '
        Me.TxtUserName.Location = New System.Drawing.Point(120, 114)
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.Size = New System.Drawing.Size(225, 21)
        Me.TxtUserName.TabIndex = 7
        '
        'LblUserPassword
        '
        Me.LblUserPassword.Location = New System.Drawing.Point(12, 147)
        Me.LblUserPassword.Name = "LblUserPassword"
        Me.LblUserPassword.Size = New System.Drawing.Size(100, 20)
        Me.LblUserPassword.TabIndex = 8
        Me.LblUserPassword.Text = "Password"
        '
        'TxtUserPassword
        '
        Me.TxtUserPassword.Location = New System.Drawing.Point(120, 144)
        Me.TxtUserPassword.Name = "TxtUserPassword"
        Me.TxtUserPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtUserPassword.Size = New System.Drawing.Size(225, 21)
        Me.TxtUserPassword.TabIndex = 9
        '
        'BtnSaveConnection
        '
        Me.BtnSaveConnection.Location = New System.Drawing.Point(245, 178)
        Me.BtnSaveConnection.Name = "BtnSaveConnection"
        Me.BtnSaveConnection.Size = New System.Drawing.Size(100, 28)
        Me.BtnSaveConnection.TabIndex = 10
        Me.BtnSaveConnection.Text = "Save"
        Me.BtnSaveConnection.UseVisualStyleBackColor = True
        '
        'FrmLogin
        '
        Me.AcceptButton = Me.BtnLogin
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 472)
        Me.Controls.Add(Me.GrpConnection)
        Me.Controls.Add(Me.GrpLogin)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.GrpLogin.ResumeLayout(False)
        Me.GrpLogin.PerformLayout()
        Me.GrpConnection.ResumeLayout(False)
        Me.GrpConnection.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpLogin As System.Windows.Forms.GroupBox
    Friend WithEvents LblBranch As System.Windows.Forms.Label
    Friend WithEvents CmbBranch As System.Windows.Forms.ComboBox
    Friend WithEvents LblUser As System.Windows.Forms.Label
    Friend WithEvents CmbUser As System.Windows.Forms.ComboBox
    Friend WithEvents LblPassword As System.Windows.Forms.Label
    Friend WithEvents TxtPassword As System.Windows.Forms.TextBox
    Friend WithEvents LblYear As System.Windows.Forms.Label
    Friend WithEvents CmbYear As System.Windows.Forms.ComboBox
    Friend WithEvents LblLanguage As System.Windows.Forms.Label
    Friend WithEvents CmbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents BtnLogin As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents GrpConnection As System.Windows.Forms.GroupBox
    Friend WithEvents LblDataPath As System.Windows.Forms.Label
    Friend WithEvents TxtDataPath As System.Windows.Forms.TextBox
    Friend WithEvents LblNameDB As System.Windows.Forms.Label
    Friend WithEvents TxtNameDB As System.Windows.Forms.TextBox
    Friend WithEvents LblAppTyp As System.Windows.Forms.Label
    Friend WithEvents CmbAppTyp As System.Windows.Forms.ComboBox
    Friend WithEvents LblUserName As System.Windows.Forms.Label
    Friend WithEvents TxtUserName As System.Windows.Forms.TextBox
    Friend WithEvents LblUserPassword As System.Windows.Forms.Label
    Friend WithEvents TxtUserPassword As System.Windows.Forms.TextBox
    Friend WithEvents BtnSaveConnection As System.Windows.Forms.Button
End Class
