<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportOfStatmentAccount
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReportOfStatmentAccount))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DGVINVOICE = New System.Windows.Forms.DataGridView()
        Me.MoveID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Details = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeNameGaid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateGr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MoveCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DocNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateGrD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GaneralType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DebitLocal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CreditLocal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BalN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BraID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BranchName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DTFrom = New System.Windows.Forms.DateTimePicker()
        Me.DTTo = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtMainAccountNo = New System.Windows.Forms.TextBox()
        Me.CmbAccountName = New System.Windows.Forms.ComboBox()
        Me.CmbOrder = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnShow = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.CmbBranchName = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        Me.Label2.Tag = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        Me.Label3.Tag = ""
        '
        'DGVINVOICE
        '
        Me.DGVINVOICE.AllowUserToAddRows = False
        Me.DGVINVOICE.AllowUserToResizeColumns = False
        Me.DGVINVOICE.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LemonChiffon
        Me.DGVINVOICE.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVINVOICE.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVINVOICE.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.DGVINVOICE, "DGVINVOICE")
        Me.DGVINVOICE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGVINVOICE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MoveID, Me.Sr, Me.Details, Me.TypeNameGaid, Me.DateGr, Me.MoveCode, Me.DocNo, Me.DateGrD, Me.GaneralType, Me.DebitLocal, Me.CreditLocal, Me.Bal, Me.BalN, Me.AccTo, Me.BraID, Me.BranchName})
        Me.DGVINVOICE.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVINVOICE.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGVINVOICE.EnableHeadersVisualStyles = False
        Me.DGVINVOICE.GridColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DGVINVOICE.Name = "DGVINVOICE"
        Me.DGVINVOICE.ReadOnly = True
        Me.DGVINVOICE.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVINVOICE.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVINVOICE.RowHeadersVisible = False
        Me.DGVINVOICE.RowTemplate.Height = 28
        Me.DGVINVOICE.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'MoveID
        '
        Me.MoveID.DataPropertyName = "MoveID"
        resources.ApplyResources(Me.MoveID, "MoveID")
        Me.MoveID.Name = "MoveID"
        Me.MoveID.ReadOnly = True
        Me.MoveID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Sr
        '
        Me.Sr.DataPropertyName = "Sr"
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Navy
        Me.Sr.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.Sr, "Sr")
        Me.Sr.Name = "Sr"
        Me.Sr.ReadOnly = True
        Me.Sr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Details
        '
        Me.Details.DataPropertyName = "Details"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Details.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.Details, "Details")
        Me.Details.Name = "Details"
        Me.Details.ReadOnly = True
        Me.Details.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TypeNameGaid
        '
        Me.TypeNameGaid.DataPropertyName = "TypeNameGaid"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.TypeNameGaid.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.TypeNameGaid, "TypeNameGaid")
        Me.TypeNameGaid.Name = "TypeNameGaid"
        Me.TypeNameGaid.ReadOnly = True
        Me.TypeNameGaid.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DateGr
        '
        Me.DateGr.DataPropertyName = "DateGr"
        DataGridViewCellStyle8.Format = "d"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DateGr.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.DateGr, "DateGr")
        Me.DateGr.Name = "DateGr"
        Me.DateGr.ReadOnly = True
        Me.DateGr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MoveCode
        '
        Me.MoveCode.DataPropertyName = "MoveCode"
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MoveCode.DefaultCellStyle = DataGridViewCellStyle9
        resources.ApplyResources(Me.MoveCode, "MoveCode")
        Me.MoveCode.Name = "MoveCode"
        Me.MoveCode.ReadOnly = True
        Me.MoveCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DocNo
        '
        Me.DocNo.DataPropertyName = "DocNo"
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DocNo.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.DocNo, "DocNo")
        Me.DocNo.Name = "DocNo"
        Me.DocNo.ReadOnly = True
        Me.DocNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DateGrD
        '
        Me.DateGrD.DataPropertyName = "DateGrD"
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.Format = "d"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DateGrD.DefaultCellStyle = DataGridViewCellStyle11
        resources.ApplyResources(Me.DateGrD, "DateGrD")
        Me.DateGrD.Name = "DateGrD"
        Me.DateGrD.ReadOnly = True
        Me.DateGrD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GaneralType
        '
        Me.GaneralType.DataPropertyName = "GaneralType"
        resources.ApplyResources(Me.GaneralType, "GaneralType")
        Me.GaneralType.Name = "GaneralType"
        Me.GaneralType.ReadOnly = True
        '
        'DebitLocal
        '
        Me.DebitLocal.DataPropertyName = "DebitLocal"
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DebitLocal.DefaultCellStyle = DataGridViewCellStyle12
        resources.ApplyResources(Me.DebitLocal, "DebitLocal")
        Me.DebitLocal.Name = "DebitLocal"
        Me.DebitLocal.ReadOnly = True
        Me.DebitLocal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CreditLocal
        '
        Me.CreditLocal.DataPropertyName = "CreditLocal"
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.CreditLocal.DefaultCellStyle = DataGridViewCellStyle13
        resources.ApplyResources(Me.CreditLocal, "CreditLocal")
        Me.CreditLocal.Name = "CreditLocal"
        Me.CreditLocal.ReadOnly = True
        Me.CreditLocal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Bal
        '
        Me.Bal.DataPropertyName = "Bal"
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.Bal.DefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.Bal, "Bal")
        Me.Bal.Name = "Bal"
        Me.Bal.ReadOnly = True
        Me.Bal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BalN
        '
        Me.BalN.DataPropertyName = "BalN"
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.BalN.DefaultCellStyle = DataGridViewCellStyle15
        resources.ApplyResources(Me.BalN, "BalN")
        Me.BalN.Name = "BalN"
        Me.BalN.ReadOnly = True
        Me.BalN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AccTo
        '
        Me.AccTo.DataPropertyName = "AccTo"
        resources.ApplyResources(Me.AccTo, "AccTo")
        Me.AccTo.Name = "AccTo"
        Me.AccTo.ReadOnly = True
        '
        'BraID
        '
        Me.BraID.DataPropertyName = "BraID"
        resources.ApplyResources(Me.BraID, "BraID")
        Me.BraID.Name = "BraID"
        Me.BraID.ReadOnly = True
        '
        'BranchName
        '
        Me.BranchName.DataPropertyName = "BranchName"
        resources.ApplyResources(Me.BranchName, "BranchName")
        Me.BranchName.Name = "BranchName"
        Me.BranchName.ReadOnly = True
        '
        'DTFrom
        '
        resources.ApplyResources(Me.DTFrom, "DTFrom")
        Me.DTFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTFrom.Name = "DTFrom"
        '
        'DTTo
        '
        resources.ApplyResources(Me.DTTo, "DTTo")
        Me.DTTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTTo.Name = "DTTo"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Name = "Label5"
        Me.Label5.Tag = ""
        '
        'TxtMainAccountNo
        '
        Me.TxtMainAccountNo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtMainAccountNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtMainAccountNo, "TxtMainAccountNo")
        Me.TxtMainAccountNo.ForeColor = System.Drawing.Color.Black
        Me.TxtMainAccountNo.Name = "TxtMainAccountNo"
        Me.TxtMainAccountNo.ReadOnly = True
        '
        'CmbAccountName
        '
        Me.CmbAccountName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbAccountName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbAccountName.BackColor = System.Drawing.SystemColors.Control
        Me.CmbAccountName.DropDownWidth = 258
        resources.ApplyResources(Me.CmbAccountName, "CmbAccountName")
        Me.CmbAccountName.ForeColor = System.Drawing.Color.Black
        Me.CmbAccountName.FormattingEnabled = True
        Me.CmbAccountName.Name = "CmbAccountName"
        '
        'CmbOrder
        '
        Me.CmbOrder.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbOrder.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbOrder.BackColor = System.Drawing.SystemColors.Control
        Me.CmbOrder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CmbOrder, "CmbOrder")
        Me.CmbOrder.FormattingEnabled = True
        Me.CmbOrder.Items.AddRange(New Object() {resources.GetString("CmbOrder.Items"), resources.GetString("CmbOrder.Items1"), resources.GetString("CmbOrder.Items2")})
        Me.CmbOrder.Name = "CmbOrder"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        Me.Label4.Tag = ""
        '
        'BtnShow
        '
        Me.BtnShow.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnShow, "BtnShow")
        Me.BtnShow.ForeColor = System.Drawing.Color.Black
        Me.BtnShow.Image = My.Resources.Resources.Zoom
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.UseVisualStyleBackColor = False
        '
        'BtnPrint
        '
        Me.BtnPrint.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnPrint, "BtnPrint")
        Me.BtnPrint.ForeColor = System.Drawing.Color.Black
        Me.BtnPrint.Image = My.Resources.Resources.Printer
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.ForeColor = System.Drawing.Color.Black
        Me.BtnExit.Image = My.Resources.Resources.Power
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'BtnBrowse
        '
        Me.BtnBrowse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.BtnBrowse, "BtnBrowse")
        Me.BtnBrowse.Image = My.Resources.Resources.props
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.UseVisualStyleBackColor = False
        '
        'CmbBranchName
        '
        Me.CmbBranchName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbBranchName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbBranchName.BackColor = System.Drawing.SystemColors.Control
        Me.CmbBranchName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CmbBranchName, "CmbBranchName")
        Me.CmbBranchName.ForeColor = System.Drawing.Color.Navy
        Me.CmbBranchName.FormattingEnabled = True
        Me.CmbBranchName.Name = "CmbBranchName"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        Me.Label1.Tag = ""
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'FrmReportOfStatmentAccount
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.CmbBranchName)
        Me.Controls.Add(Me.CmbAccountName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.TxtMainAccountNo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CmbOrder)
        Me.Controls.Add(Me.DTTo)
        Me.Controls.Add(Me.DTFrom)
        Me.Controls.Add(Me.BtnShow)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.DGVINVOICE)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmReportOfStatmentAccount"
        Me.ShowIcon = False
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DGVINVOICE As System.Windows.Forms.DataGridView
    Friend WithEvents DTFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnShow As System.Windows.Forms.Button
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtMainAccountNo As System.Windows.Forms.TextBox
    Friend WithEvents CmbAccountName As System.Windows.Forms.ComboBox
    Friend WithEvents CmbOrder As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbBranchName As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MoveID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Details As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypeNameGaid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateGr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MoveCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateGrD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GaneralType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DebitLocal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditLocal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BalN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccTo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BraID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BranchName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
