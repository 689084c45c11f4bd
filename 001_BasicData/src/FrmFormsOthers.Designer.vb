Partial Class FrmFormsOthers
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPageSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.FindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindAndReplaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.InsertImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectFontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.FontColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.BoldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItalicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnderlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.PageColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParagraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIndent0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIndent5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIndent10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIndent15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIndent20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAlign = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BulletsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddBulletsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveBulletsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.إدراجبياناتالموظفToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateDoc0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmpID1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmpName2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Natialty3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Address4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Job5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Regin6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Branch7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Depa8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateWork9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sex10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ind11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndPlace12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InDaS13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InDaE14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasNo15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PassPlac16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PassDaS17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PassDaE18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Salery19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbrNew = New System.Windows.Forms.ToolStripButton()
        Me.tbrOpen = New System.Windows.Forms.ToolStripButton()
        Me.tbrSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbrFont = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbrLeft = New System.Windows.Forms.ToolStripButton()
        Me.tbrCenter = New System.Windows.Forms.ToolStripButton()
        Me.tbrRight = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbrBold = New System.Windows.Forms.ToolStripButton()
        Me.tbrItalic = New System.Windows.Forms.ToolStripButton()
        Me.tbrUnderline = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbrFind = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbNameForm = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DtOrder = New System.Windows.Forms.DateTimePicker()
        Me.TxtID = New System.Windows.Forms.TextBox()
        Me.TxtPath = New System.Windows.Forms.TextBox()
        Me.TxtNotes = New ExtendedRichTextBox.RichTextBoxPrintCtrl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnUndo = New System.Windows.Forms.Button()
        Me.BtnSend = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'MenuStrip1
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.FontToolStripMenuItem, Me.ParagraphToolStripMenuItem, Me.إدراجبياناتالموظفToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(900, 24)
        Me.MenuStrip1.TabIndex = 0
        'FileToolStripMenuItem
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.ToolStripMenuItem1, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripMenuItem2, Me.mnuPageSetup, Me.PreviewToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ToolStripMenuItem3, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "File"
        'NewToolStripMenuItem
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Text = "New"
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        'OpenToolStripMenuItem
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Text = "Open..."
        'SaveToolStripMenuItem
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Text = "Save"
        'SaveAsToolStripMenuItem
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Text = "Save as..."
        'ToolStripMenuItem2
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        'mnuPageSetup
        Me.mnuPageSetup.Name = "mnuPageSetup"
        Me.mnuPageSetup.Text = "Page setup..."
        'PreviewToolStripMenuItem
        Me.PreviewToolStripMenuItem.Name = "PreviewToolStripMenuItem"
        Me.PreviewToolStripMenuItem.Text = "Print preview"
        'PrintToolStripMenuItem
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Text = "Print..."
        'ToolStripMenuItem3
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        'ExitToolStripMenuItem
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Exit"
        'EditToolStripMenuItem
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUndo, Me.mnuRedo, Me.ToolStripSeparator6, Me.FindToolStripMenuItem, Me.FindAndReplaceToolStripMenuItem, Me.ToolStripMenuItem4, Me.SelectAllToolStripMenuItem, Me.ToolStripMenuItem5, Me.CopyToolStripMenuItem, Me.CutToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripMenuItem8, Me.InsertImageToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Text = "Edit"
        'mnuUndo
        Me.mnuUndo.Name = "mnuUndo"
        Me.mnuUndo.Text = "Undo"
        'mnuRedo
        Me.mnuRedo.Name = "mnuRedo"
        Me.mnuRedo.Text = "Redo"
        'ToolStripSeparator6
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        'FindToolStripMenuItem
        Me.FindToolStripMenuItem.Name = "FindToolStripMenuItem"
        Me.FindToolStripMenuItem.Text = "Find"
        Me.FindToolStripMenuItem.Visible = False
        'FindAndReplaceToolStripMenuItem
        Me.FindAndReplaceToolStripMenuItem.Name = "FindAndReplaceToolStripMenuItem"
        Me.FindAndReplaceToolStripMenuItem.Text = "Find and replace"
        Me.FindAndReplaceToolStripMenuItem.Visible = False
        'ToolStripMenuItem4
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        'SelectAllToolStripMenuItem
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Text = "Select all"
        'ToolStripMenuItem5
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        'CopyToolStripMenuItem
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Text = "Copy"
        'CutToolStripMenuItem
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Text = "Cut"
        'PasteToolStripMenuItem
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Text = "Paste"
        'ToolStripMenuItem8
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        'InsertImageToolStripMenuItem
        Me.InsertImageToolStripMenuItem.Name = "InsertImageToolStripMenuItem"
        Me.InsertImageToolStripMenuItem.Text = "Insert image..."
        'FontToolStripMenuItem
        Me.FontToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectFontToolStripMenuItem, Me.ToolStripMenuItem6, Me.FontColorToolStripMenuItem, Me.ToolStripSeparator5, Me.BoldToolStripMenuItem, Me.ItalicToolStripMenuItem, Me.UnderlineToolStripMenuItem, Me.NormalToolStripMenuItem, Me.ToolStripMenuItem7, Me.PageColorToolStripMenuItem})
        Me.FontToolStripMenuItem.Name = "FontToolStripMenuItem"
        Me.FontToolStripMenuItem.Text = "Font"
        'SelectFontToolStripMenuItem
        Me.SelectFontToolStripMenuItem.Name = "SelectFontToolStripMenuItem"
        Me.SelectFontToolStripMenuItem.Text = "Select font..."
        'ToolStripMenuItem6
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        'FontColorToolStripMenuItem
        Me.FontColorToolStripMenuItem.Name = "FontColorToolStripMenuItem"
        Me.FontColorToolStripMenuItem.Text = "Font color..."
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        'BoldToolStripMenuItem
        Me.BoldToolStripMenuItem.Name = "BoldToolStripMenuItem"
        Me.BoldToolStripMenuItem.Text = "Bold"
        'ItalicToolStripMenuItem
        Me.ItalicToolStripMenuItem.Name = "ItalicToolStripMenuItem"
        Me.ItalicToolStripMenuItem.Text = "Italic"
        'UnderlineToolStripMenuItem
        Me.UnderlineToolStripMenuItem.Name = "UnderlineToolStripMenuItem"
        Me.UnderlineToolStripMenuItem.Text = "Underline"
        'NormalToolStripMenuItem
        Me.NormalToolStripMenuItem.Name = "NormalToolStripMenuItem"
        Me.NormalToolStripMenuItem.Text = "Normal"
        'ToolStripMenuItem7
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        'PageColorToolStripMenuItem
        Me.PageColorToolStripMenuItem.Name = "PageColorToolStripMenuItem"
        Me.PageColorToolStripMenuItem.Text = "Page color..."
        'ParagraphToolStripMenuItem
        Me.ParagraphToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IndentToolStripMenuItem, Me.mnuAlign, Me.BulletsToolStripMenuItem})
        Me.ParagraphToolStripMenuItem.Name = "ParagraphToolStripMenuItem"
        Me.ParagraphToolStripMenuItem.Text = "Paragraph"
        'IndentToolStripMenuItem
        Me.IndentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuIndent0, Me.mnuIndent5, Me.mnuIndent10, Me.mnuIndent15, Me.mnuIndent20})
        Me.IndentToolStripMenuItem.Name = "IndentToolStripMenuItem"
        Me.IndentToolStripMenuItem.Text = "Indent"
        'mnuIndent0
        Me.mnuIndent0.Name = "mnuIndent0"
        Me.mnuIndent0.Text = "None"
        'mnuIndent5
        Me.mnuIndent5.Name = "mnuIndent5"
        Me.mnuIndent5.Text = "5 pt"
        'mnuIndent10
        Me.mnuIndent10.Name = "mnuIndent10"
        Me.mnuIndent10.Text = "10 pt"
        'mnuIndent15
        Me.mnuIndent15.Name = "mnuIndent15"
        Me.mnuIndent15.Text = "15 pt"
        'mnuIndent20
        Me.mnuIndent20.Name = "mnuIndent20"
        Me.mnuIndent20.Text = "20 pt"
        'mnuAlign
        Me.mnuAlign.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LeftToolStripMenuItem, Me.CenterToolStripMenuItem, Me.RightToolStripMenuItem})
        Me.mnuAlign.Name = "mnuAlign"
        Me.mnuAlign.Text = "Align"
        'LeftToolStripMenuItem
        Me.LeftToolStripMenuItem.Name = "LeftToolStripMenuItem"
        Me.LeftToolStripMenuItem.Text = "Left"
        'CenterToolStripMenuItem
        Me.CenterToolStripMenuItem.Name = "CenterToolStripMenuItem"
        Me.CenterToolStripMenuItem.Text = "Center"
        'RightToolStripMenuItem
        Me.RightToolStripMenuItem.Name = "RightToolStripMenuItem"
        Me.RightToolStripMenuItem.Text = "Right"
        'BulletsToolStripMenuItem
        Me.BulletsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddBulletsToolStripMenuItem, Me.RemoveBulletsToolStripMenuItem})
        Me.BulletsToolStripMenuItem.Name = "BulletsToolStripMenuItem"
        Me.BulletsToolStripMenuItem.Text = "Bullets"
        'AddBulletsToolStripMenuItem
        Me.AddBulletsToolStripMenuItem.Name = "AddBulletsToolStripMenuItem"
        Me.AddBulletsToolStripMenuItem.Text = "Add bullets"
        'RemoveBulletsToolStripMenuItem
        Me.RemoveBulletsToolStripMenuItem.Name = "RemoveBulletsToolStripMenuItem"
        Me.RemoveBulletsToolStripMenuItem.Text = "Remove bullets"
        'إدراجبياناتالموظفToolStripMenuItem
        Me.إدراجبياناتالموظفToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateDoc0, Me.EmpID1, Me.EmpName2, Me.Natialty3, Me.Address4, Me.Job5, Me.Regin6, Me.Branch7, Me.Depa8, Me.DateWork9, Me.Sex10, Me.ToolStripSeparator10, Me.Ind11, Me.IndPlace12, Me.InDaS13, Me.InDaE14, Me.PasNo15, Me.PassPlac16, Me.PassDaS17, Me.PassDaE18, Me.ToolStripSeparator11, Me.Salery19})
        Me.إدراجبياناتالموظفToolStripMenuItem.Name = "إدراجبياناتالموظفToolStripMenuItem"
        Me.إدراجبياناتالموظفToolStripMenuItem.Text = "Employee data"
        'DateDoc0
        Me.DateDoc0.Name = "DateDoc0"
        Me.DateDoc0.Text = "Letter date"
        'EmpID1
        Me.EmpID1.Name = "EmpID1"
        Me.EmpID1.Text = "Employee code"
        'EmpName2
        Me.EmpName2.Name = "EmpName2"
        Me.EmpName2.Text = "Employee name"
        'Natialty3
        Me.Natialty3.Name = "Natialty3"
        Me.Natialty3.Text = "Nationality"
        'Address4
        Me.Address4.Name = "Address4"
        Me.Address4.Text = "Address"
        'Job5
        Me.Job5.Name = "Job5"
        Me.Job5.Text = "Job"
        'Regin6
        Me.Regin6.Name = "Regin6"
        Me.Regin6.Text = "Religion"
        'Branch7
        Me.Branch7.Name = "Branch7"
        Me.Branch7.Text = "Branch"
        'Depa8
        Me.Depa8.Name = "Depa8"
        Me.Depa8.Text = "Department"
        'DateWork9
        Me.DateWork9.Name = "DateWork9"
        Me.DateWork9.Text = "Hire date"
        'Sex10
        Me.Sex10.Name = "Sex10"
        Me.Sex10.Text = "Marital status"
        'ToolStripSeparator10
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        'Ind11
        Me.Ind11.Name = "Ind11"
        Me.Ind11.Text = "Identity no."
        'IndPlace12
        Me.IndPlace12.Name = "IndPlace12"
        Me.IndPlace12.Text = "Identity issued at"
        'InDaS13
        Me.InDaS13.Name = "InDaS13"
        Me.InDaS13.Text = "Identity issue date"
        'InDaE14
        Me.InDaE14.Name = "InDaE14"
        Me.InDaE14.Text = "Identity end date"
        'PasNo15
        Me.PasNo15.Name = "PasNo15"
        Me.PasNo15.Text = "Passport no."
        'PassPlac16
        Me.PassPlac16.Name = "PassPlac16"
        Me.PassPlac16.Text = "Passport issued at"
        'PassDaS17
        Me.PassDaS17.Name = "PassDaS17"
        Me.PassDaS17.Text = "Passport issue date"
        'PassDaE18
        Me.PassDaE18.Name = "PassDaE18"
        Me.PassDaE18.Text = "Passport end date"
        'ToolStripSeparator11
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        'Salery19
        Me.Salery19.Name = "Salery19"
        Me.Salery19.Text = "Total salary"
        'ToolStrip1
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbrNew, Me.tbrOpen, Me.tbrSave, Me.ToolStripSeparator1, Me.tbrFont, Me.ToolStripSeparator4, Me.tbrLeft, Me.tbrCenter, Me.tbrRight, Me.ToolStripSeparator2, Me.tbrBold, Me.tbrItalic, Me.tbrUnderline, Me.ToolStripSeparator3, Me.tbrFind, Me.ToolStripButton6, Me.ToolStripSeparator9, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator8, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator7, Me.ToolStripButton7, Me.ToolStripButton8})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(900, 25)
        Me.ToolStrip1.TabIndex = 1
        'tbrNew
        Me.tbrNew.Name = "tbrNew"
        Me.tbrNew.Text = "New"
        'tbrOpen
        Me.tbrOpen.Name = "tbrOpen"
        Me.tbrOpen.Text = "Open"
        'tbrSave
        Me.tbrSave.Name = "tbrSave"
        Me.tbrSave.Text = "Save"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        'tbrFont
        Me.tbrFont.Name = "tbrFont"
        Me.tbrFont.Text = "Font"
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        'tbrLeft
        Me.tbrLeft.Name = "tbrLeft"
        Me.tbrLeft.Text = "Left"
        'tbrCenter
        Me.tbrCenter.Name = "tbrCenter"
        Me.tbrCenter.Text = "Center"
        'tbrRight
        Me.tbrRight.Name = "tbrRight"
        Me.tbrRight.Text = "Right"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        'tbrBold
        Me.tbrBold.Name = "tbrBold"
        Me.tbrBold.Text = "B"
        'tbrItalic
        Me.tbrItalic.Name = "tbrItalic"
        Me.tbrItalic.Text = "I"
        'tbrUnderline
        Me.tbrUnderline.Name = "tbrUnderline"
        Me.tbrUnderline.Text = "U"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        'tbrFind
        Me.tbrFind.Name = "tbrFind"
        Me.tbrFind.Text = "Find"
        Me.tbrFind.Visible = False
        'ToolStripButton6
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Text = "Replace"
        Me.ToolStripButton6.Visible = False
        'ToolStripSeparator9
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        'ToolStripButton1
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "Copy"
        'ToolStripButton2
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Text = "Cut"
        'ToolStripButton3
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Text = "Paste"
        'ToolStripSeparator8
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        'ToolStripButton4
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Text = "Undo"
        'ToolStripButton5
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Text = "Redo"
        'ToolStripSeparator7
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        'ToolStripButton7
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Text = "Print"
        'ToolStripButton8
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Text = "Preview"
        'Panel3
        Me.Panel3.Controls.Add(Me.TxtPath)
        Me.Panel3.Controls.Add(Me.TxtID)
        Me.Panel3.Controls.Add(Me.DtOrder)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.CmbNameForm)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(0, 52)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(900, 36)
        Me.Panel3.TabIndex = 2
        'Label1
        Me.Label1.Location = New System.Drawing.Point(790, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "Letter"
        'CmbNameForm
        Me.CmbNameForm.Location = New System.Drawing.Point(520, 6)
        Me.CmbNameForm.Name = "CmbNameForm"
        Me.CmbNameForm.Size = New System.Drawing.Size(265, 21)
        Me.CmbNameForm.TabIndex = 3
        Me.CmbNameForm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'Label2
        Me.Label2.Location = New System.Drawing.Point(420, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 20)
        Me.Label2.Text = "Date"
        'DtOrder
        Me.DtOrder.Location = New System.Drawing.Point(290, 6)
        Me.DtOrder.Name = "DtOrder"
        Me.DtOrder.Size = New System.Drawing.Size(125, 20)
        Me.DtOrder.TabIndex = 4
        Me.DtOrder.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtOrder.CustomFormat = "yyyy/MM/dd"
        'TxtID
        Me.TxtID.Location = New System.Drawing.Point(230, 6)
        Me.TxtID.Name = "TxtID"
        Me.TxtID.Size = New System.Drawing.Size(50, 20)
        Me.TxtID.TabIndex = 5
        Me.TxtID.ReadOnly = True
        Me.TxtID.Visible = False
        'TxtPath
        Me.TxtPath.Location = New System.Drawing.Point(10, 6)
        Me.TxtPath.Name = "TxtPath"
        Me.TxtPath.Size = New System.Drawing.Size(215, 20)
        Me.TxtPath.TabIndex = 6
        Me.TxtPath.ReadOnly = True
        'TxtNotes
        Me.TxtNotes.Location = New System.Drawing.Point(8, 92)
        Me.TxtNotes.Name = "TxtNotes"
        Me.TxtNotes.Size = New System.Drawing.Size(884, 420)
        Me.TxtNotes.TabIndex = 7
        'PictureBox1
        Me.PictureBox1.Location = New System.Drawing.Point(420, 280)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.Visible = False
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        'Panel1
        Me.Panel1.Controls.Add(Me.BtnExit)
        Me.Panel1.Controls.Add(Me.BtnSend)
        Me.Panel1.Controls.Add(Me.BtnUndo)
        Me.Panel1.Controls.Add(Me.BtnDelete)
        Me.Panel1.Controls.Add(Me.BtnEdit)
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnNew)
        Me.Panel1.Location = New System.Drawing.Point(8, 518)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(884, 44)
        Me.Panel1.TabIndex = 9
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        'BtnNew
        Me.BtnNew.Location = New System.Drawing.Point(775, 5)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(100, 32)
        Me.BtnNew.TabIndex = 10
        Me.BtnNew.Text = "New"
        Me.BtnNew.Image = Global.BasicData.My.Resources.Resources.Badge_plus
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnSave
        Me.BtnSave.Location = New System.Drawing.Point(670, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 32)
        Me.BtnSave.TabIndex = 11
        Me.BtnSave.Text = "Save"
        Me.BtnSave.Image = Global.BasicData.My.Resources.Resources.Disquette
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnEdit
        Me.BtnEdit.Location = New System.Drawing.Point(565, 5)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(100, 32)
        Me.BtnEdit.TabIndex = 12
        Me.BtnEdit.Text = "Edit"
        Me.BtnEdit.Image = Global.BasicData.My.Resources.Resources.Write_document
        Me.BtnEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnDelete
        Me.BtnDelete.Location = New System.Drawing.Point(460, 5)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(100, 32)
        Me.BtnDelete.TabIndex = 13
        Me.BtnDelete.Text = "Delete"
        Me.BtnDelete.Image = Global.BasicData.My.Resources.Resources.Badge_multiply
        Me.BtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnUndo
        Me.BtnUndo.Location = New System.Drawing.Point(355, 5)
        Me.BtnUndo.Name = "BtnUndo"
        Me.BtnUndo.Size = New System.Drawing.Size(100, 32)
        Me.BtnUndo.TabIndex = 14
        Me.BtnUndo.Text = "Undo"
        Me.BtnUndo.Image = Global.BasicData.My.Resources.Resources.Badge_cancel
        Me.BtnUndo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'BtnSend
        Me.BtnSend.Location = New System.Drawing.Point(250, 5)
        Me.BtnSend.Name = "BtnSend"
        Me.BtnSend.Size = New System.Drawing.Size(100, 32)
        Me.BtnSend.TabIndex = 15
        Me.BtnSend.Text = "Send e-mail"
        'BtnExit
        Me.BtnExit.Location = New System.Drawing.Point(5, 5)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(100, 32)
        Me.BtnExit.TabIndex = 16
        Me.BtnExit.Text = "Exit"
        Me.BtnExit.Image = Global.BasicData.My.Resources.Resources.Power
        Me.BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'OpenFileDialog1
        'SaveFileDialog1
        'PageSetupDialog1
        'ColorDialog1
        'FontDialog1
        'PrintDocument1
        'PrintDialog1
        'PrintPreviewDialog1
        '
        'FrmFormsOthers
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 570)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.ShowIcon = False
        Me.Text = "Letters and forms"
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TxtNotes)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "FrmFormsOthers"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Label2 As Label
    Friend WithEvents DtOrder As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tbrNew As ToolStripButton
    Friend WithEvents tbrOpen As ToolStripButton
    Friend WithEvents tbrSave As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents tbrFont As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents tbrLeft As ToolStripButton
    Friend WithEvents tbrCenter As ToolStripButton
    Friend WithEvents tbrRight As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents tbrBold As ToolStripButton
    Friend WithEvents tbrItalic As ToolStripButton
    Friend WithEvents tbrUnderline As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents tbrFind As ToolStripButton
    Friend WithEvents ToolStripButton6 As ToolStripButton
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ToolStripButton3 As ToolStripButton
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents ToolStripButton4 As ToolStripButton
    Friend WithEvents ToolStripButton5 As ToolStripButton
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ToolStripButton7 As ToolStripButton
    Friend WithEvents ToolStripButton8 As ToolStripButton
    Friend WithEvents TxtNotes As ExtendedRichTextBox.RichTextBoxPrintCtrl
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents OpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents mnuPageSetup As ToolStripMenuItem
    Friend WithEvents PreviewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuUndo As ToolStripMenuItem
    Friend WithEvents mnuRedo As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
End Class
