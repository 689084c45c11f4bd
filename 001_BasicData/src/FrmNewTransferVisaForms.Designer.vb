<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNewTransferVisaForms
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNewTransferVisaForms))
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CmbEmpNo = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CmbEmpName = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtJCity = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtPeriod = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtIndCode = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DTTo = New Classes.NullableDateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtPassNo = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtIssPass = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DTFromPass = New Classes.NullableDateTimePicker()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DTToPass = New Classes.NullableDateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtCafialNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtCafialName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtMobile = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtAddressA = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.CmbNationality = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CmbReligion = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmbLis = New System.Windows.Forms.ComboBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.DtBrith = New Classes.NullableDateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbNewSponsor = New System.Windows.Forms.ComboBox()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.BtnAddPass = New System.Windows.Forms.Button()
        Me.BtnAddLis = New System.Windows.Forms.Button()
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'CmbEmpNo
        '
        resources.ApplyResources(Me.CmbEmpNo, "CmbEmpNo")
        Me.CmbEmpNo.Name = "CmbEmpNo"
        Me.CmbEmpNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'CmbEmpName
        '
        resources.ApplyResources(Me.CmbEmpName, "CmbEmpName")
        Me.CmbEmpName.Name = "CmbEmpName"
        Me.CmbEmpName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'TxtJCity
        '
        resources.ApplyResources(Me.TxtJCity, "TxtJCity")
        Me.TxtJCity.Name = "TxtJCity"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'TxtPeriod
        '
        resources.ApplyResources(Me.TxtPeriod, "TxtPeriod")
        Me.TxtPeriod.Name = "TxtPeriod"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'TxtIndCode
        '
        resources.ApplyResources(Me.TxtIndCode, "TxtIndCode")
        Me.TxtIndCode.Name = "TxtIndCode"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'DTTo
        '
        resources.ApplyResources(Me.DTTo, "DTTo")
        Me.DTTo.Name = "DTTo"
        Me.DTTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTTo.Value = Nothing
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'TxtPassNo
        '
        resources.ApplyResources(Me.TxtPassNo, "TxtPassNo")
        Me.TxtPassNo.Name = "TxtPassNo"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'TxtIssPass
        '
        resources.ApplyResources(Me.TxtIssPass, "TxtIssPass")
        Me.TxtIssPass.Name = "TxtIssPass"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'DTFromPass
        '
        resources.ApplyResources(Me.DTFromPass, "DTFromPass")
        Me.DTFromPass.Name = "DTFromPass"
        Me.DTFromPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTFromPass.Value = Nothing
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'DTToPass
        '
        resources.ApplyResources(Me.DTToPass, "DTToPass")
        Me.DTToPass.Name = "DTToPass"
        Me.DTToPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTToPass.Value = Nothing
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'TxtCafialNo
        '
        resources.ApplyResources(Me.TxtCafialNo, "TxtCafialNo")
        Me.TxtCafialNo.Name = "TxtCafialNo"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'TxtCafialName
        '
        resources.ApplyResources(Me.TxtCafialName, "TxtCafialName")
        Me.TxtCafialName.Name = "TxtCafialName"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'TxtMobile
        '
        resources.ApplyResources(Me.TxtMobile, "TxtMobile")
        Me.TxtMobile.Name = "TxtMobile"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'TxtAddressA
        '
        resources.ApplyResources(Me.TxtAddressA, "TxtAddressA")
        Me.TxtAddressA.Name = "TxtAddressA"
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.Name = "Label88"
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'CmbNationality
        '
        resources.ApplyResources(Me.CmbNationality, "CmbNationality")
        Me.CmbNationality.Name = "CmbNationality"
        Me.CmbNationality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'CmbReligion
        '
        resources.ApplyResources(Me.CmbReligion, "CmbReligion")
        Me.CmbReligion.Name = "CmbReligion"
        Me.CmbReligion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'CmbLis
        '
        resources.ApplyResources(Me.CmbLis, "CmbLis")
        Me.CmbLis.Name = "CmbLis"
        Me.CmbLis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.Name = "Label89"
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'DtBrith
        '
        resources.ApplyResources(Me.DtBrith, "DtBrith")
        Me.DtBrith.Name = "DtBrith"
        Me.DtBrith.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DtBrith.Value = Nothing
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'CmbNewSponsor
        '
        resources.ApplyResources(Me.CmbNewSponsor, "CmbNewSponsor")
        Me.CmbNewSponsor.Name = "CmbNewSponsor"
        Me.CmbNewSponsor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'RadioButton14
        '
        resources.ApplyResources(Me.RadioButton14, "RadioButton14")
        Me.RadioButton14.Name = "RadioButton14"
        '
        'RadioButton13
        '
        resources.ApplyResources(Me.RadioButton13, "RadioButton13")
        Me.RadioButton13.Name = "RadioButton13"
        '
        'RadioButton12
        '
        resources.ApplyResources(Me.RadioButton12, "RadioButton12")
        Me.RadioButton12.Name = "RadioButton12"
        '
        'RadioButton11
        '
        resources.ApplyResources(Me.RadioButton11, "RadioButton11")
        Me.RadioButton11.Name = "RadioButton11"
        '
        'BtnAddPass
        '
        resources.ApplyResources(Me.BtnAddPass, "BtnAddPass")
        Me.BtnAddPass.Name = "BtnAddPass"
        Me.BtnAddPass.Image = Global.BasicData.My.Resources.Resources.props
        Me.BtnAddPass.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'BtnAddLis
        '
        resources.ApplyResources(Me.BtnAddLis, "BtnAddLis")
        Me.BtnAddLis.Name = "BtnAddLis"
        Me.BtnAddLis.Image = Global.BasicData.My.Resources.Resources.props
        Me.BtnAddLis.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'BtnBrowse
        '
        resources.ApplyResources(Me.BtnBrowse, "BtnBrowse")
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Image = Global.BasicData.My.Resources.Resources.props
        Me.BtnBrowse.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'BtnPrint
        '
        resources.ApplyResources(Me.BtnPrint, "BtnPrint")
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Image = Global.BasicData.My.Resources.Resources.Printer
        Me.BtnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'BtnExit
        '
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Image = Global.BasicData.My.Resources.Resources.Power
        Me.BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'FrmNewTransferVisaForms
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.ShowIcon = False
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.BtnAddLis)
        Me.Controls.Add(Me.BtnAddPass)
        Me.Controls.Add(Me.RadioButton11)
        Me.Controls.Add(Me.RadioButton12)
        Me.Controls.Add(Me.RadioButton13)
        Me.Controls.Add(Me.RadioButton14)
        Me.Controls.Add(Me.CmbNewSponsor)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DtBrith)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.CmbLis)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CmbReligion)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CmbNationality)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.TxtAddressA)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TxtMobile)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtCafialName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtCafialNo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTToPass)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.DTFromPass)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TxtIssPass)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtPassNo)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.DTTo)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TxtIndCode)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxtPeriod)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TxtJCity)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CmbEmpName)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CmbEmpNo)
        Me.Controls.Add(Me.Label22)
        Me.Name = "FrmNewTransferVisaForms"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents CmbEmpNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CmbEmpName As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtJCity As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtPeriod As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtIndCode As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents DTTo As Classes.NullableDateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtPassNo As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtIssPass As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DTFromPass As Classes.NullableDateTimePicker
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents DTToPass As Classes.NullableDateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtCafialNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtCafialName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtMobile As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtAddressA As System.Windows.Forms.TextBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents CmbNationality As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CmbReligion As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbLis As System.Windows.Forms.ComboBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents DtBrith As Classes.NullableDateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbNewSponsor As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents BtnAddPass As System.Windows.Forms.Button
    Friend WithEvents BtnAddLis As System.Windows.Forms.Button
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
End Class
