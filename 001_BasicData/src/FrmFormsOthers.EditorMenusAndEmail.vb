' Drives a rich-text letter editor for records in the dbo.OthersForms table, with toolbar buttons
' and menu items that edit and format TxtNotes; most menu items forward to the toolbar handler
' that does the work. Records are added, edited, deleted and loaded by ID, and choosing a template
' in CmbNameForm loads its stored RTF, date and file path through ShowConData. Printing and print
' preview both go through PrintDocument1; the preview first shows FrmSearchEmployees and then
' reloads the chosen template once it closes. Sending email reads the SMTP settings from
' EmailSettings into Obj and sends the editor's plain text to GroupEmails asynchronously, with
' PictureBox1 shown as a busy marker until the completion handler hides it. Placeholder tokens
' from a fixed index table can be inserted at the caret.
Imports System.Data.SqlClient
Imports System.io
Imports System.Net.Mail
Imports Classes

Partial Public Class FrmFormsOthers
    Inherits System.Windows.Forms.Form

    Private Sub tbrUnderline_Click(sender As System.Object, e As System.EventArgs) Handles tbrUnderline.Click
        On Error Resume Next

        ' SelectionFont is Nothing when the selection spans more than one font, so the style
        ' cannot be toggled and the handler leaves the text as it is.
        If TxtNotes.SelectionFont Is Nothing Then
            Exit Sub
        Else
            Dim bFont As Font = TxtNotes.SelectionFont
            Dim NewFontStyle As FontStyle

            If TxtNotes.SelectionFont.Underline Then
                NewFontStyle = bFont.Style And Not FontStyle.Underline
            Else
                NewFontStyle = bFont.Style Or FontStyle.Underline
            End If
            ' Only the underline bit is toggled, so any bold or italic on the selection is kept.
            TxtNotes.SelectionFont = New Font(bFont.FontFamily, bFont.Size, NewFontStyle)
        End If
    End Sub

    ''' <summary>
    ''' Copy, Cut and Paste swallow any exception, so a failed clipboard operation shows no message
    ''' to the user.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            TxtNotes.Copy
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            TxtNotes.Cut
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        Try
            TxtNotes.Paste
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        ' Undo and Redo are guarded by CanUndo and CanRedo, so the click does nothing when there
        ' is nothing to undo or redo; mnuUndo and mnuRedo route here too.
        If TxtNotes.CanUndo Then
            TxtNotes.Undo
        End If
    End Sub

    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click
        If TxtNotes.CanRedo Then
            TxtNotes.Redo
        End If
    End Sub

    Private Sub ToolStripButton7_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton7.Click
        On Error Resume Next

        ' The dialog is bound to PrintDocument1 before it opens, so the printer and settings the
        ' user picks apply to that document; Print then raises the document's page events to draw
        ' the output.
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print
        End If
    End Sub

    Private Sub ToolStripButton8_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton8.Click
        ' The three Show calls run only after the modal search form closes, so they receive
        ' whatever EmployeeCodeR holds at that point. They run before the preview is built.
        EmpS = "1"
        Dim famr As New FrmSearchEmployees
        famr.ShowDialog()

        ShowEmpData(EmployeeCodeR)
        ShowDataIn(EmployeeCodeR)
        ShowDataPass(EmployeeCodeR)

        PrintPreviewDialog1.Document = PrintDocument1
        ' Zoom is a Double, and the string "1.5" is converted implicitly, giving 150 percent.
        PrintPreviewDialog1.PrintPreviewControl.Zoom = "1.5"
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        PrintPreviewDialog1.ShowDialog()
        ' After the preview closes, the editor is reloaded from the stored record of the selected
        ' template, replacing whatever TxtNotes holds at that point.
        ShowConData(CmbNameForm.SelectedValue)
    End Sub

    ''' <summary>
    ''' Replaces each case-sensitive occurrence of F1 in TxtNotes with F2 by selecting the match and
    ''' setting SelectedText. The pass count comes from Split: for the text "a-b-a" and F1 "a",
    ''' Split gives three parts, UBound is 2, and the loop runs for 0 and 1, which is two passes. An
    ''' empty F1 makes Split return a single part, so nothing is replaced.
    ''' </summary>
    Sub ReplaceAll(ByVal F1 As String, ByVal F2 As String)
        Dim intStart As Integer
        Dim lngMaxCount As Integer

        ' The loop runs once for each occurrence of F1 in the text and each pass searches again
        ' from the start, so one call replaces as many occurrences as the text held.
        For lngMaxCount = 0 To UBound(Split(TxtNotes.Text, F1)) - 1
            Dim Comp As CompareMethod
            ' CompareMethod.Binary makes the match case-sensitive; InStr returns a 1-based
            ' position, or 0 when there is no match.
            Comp = CompareMethod.Binary
            intStart = InStr(1, TxtNotes.Text, F1, Comp)
            If intStart = 0 Then
            Else
                ' Select takes a 0-based start, hence intStart - 1. For the text "xxab" and F1
                ' "ab", InStr gives 3 and the selection starts at index 2.
                TxtNotes.Select((intStart - 1), F1.Length)
                TxtNotes.ScrollToCaret()
                TxtNotes.Focus()
            End If

            If TxtNotes.SelectedText.Length = 0 Then
            Else
                ' Setting SelectedText replaces the selected match and leaves the caret just after
                ' the inserted text, which the follow-up search starts from.
                TxtNotes.SelectedText = F2
            End If

            ' The follow-up search starts at the caret offset plus 2 and selects the next match,
            ' if there is one, so it is highlighted and scrolled into view. The next pass searches
            ' again from position 1.
            intStart = TxtNotes.SelectionStart + 2
            Comp = CompareMethod.Binary
            intStart = InStr(intStart, TxtNotes.Text, F1, Comp)

            If intStart = 0 Then
            Else
                TxtNotes.Select((intStart - 1), F1.Length)
                TxtNotes.ScrollToCaret()
                TxtNotes.Focus()
            End If
        Next
    End Sub


    ''' <summary>
    ''' The New, Open and Save menu items forward to the toolbar handlers, so a change to those
    ''' handlers applies to both paths.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NewToolStripMenuItem.Click
        tbrNew_Click(sender, e)
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        tbrOpen_Click(sender, e)
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        tbrSave_Click(sender, e)
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        ' Errors are ignored from here on, so a failed write shows no message and the remaining
        ' lines still run, including setting TxtPath and clearing Modified.
        On Error Resume Next

        SaveFileDialog1.Title = Clsmain.GetMsg("SaveFile")
        SaveFileDialog1.DefaultExt = "rtf"
        ' FilterIndex 1 preselects Rich Text, and DefaultExt appends .rtf when the user types a
        ' name without an extension.
        SaveFileDialog1.Filter = "Rich Text Files|*.rtf|Text Files|*.txt|HTML Files|*.htm|All Files|*.*"
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If SaveFileDialog1.FileName = "" Then Exit Sub
        Dim FileExt As String
        FileExt = System.IO.Path.GetExtension(SaveFileDialog1.FileName)

        FileExt = FileExt.ToUpper()
        ' The extension is compared in upper case, so .rtf and .Rtf both match. Only that case
        ' keeps formatting. For .txt, .htm or any other extension, the plain Text is written
        ' through a StreamWriter, so bold, colours and images are lost.
        Select Case FileExt
            Case ".RTF"
                TxtNotes.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.RichText)
            Case Else
                Dim MyStreamWriter As New System.IO.StreamWriter(SaveFileDialog1.FileName)
                MyStreamWriter.Write(TxtNotes.Text)
                MyStreamWriter.Close()
                MyStreamWriter = Nothing
                TxtNotes.SelectionStart = 0
                TxtNotes.SelectionLength = 0
        End Select

        ' TxtPath now points at the saved file, and SendEmails attaches whatever path TxtPath
        ' holds, so after a Save As that file goes out with the next email. Clearing Modified
        ' marks the editor as saved.
        TxtPath.Text = SaveFileDialog1.FileName
        TxtNotes.Modified = False
    End Sub

    Private Sub mnuPageSetup_Click(sender As System.Object, e As System.EventArgs) Handles mnuPageSetup.Click
        ' The page setup dialog edits the page settings of PrintDocument1, which both the print
        ' and preview handlers bind, so the settings apply to both.
        PageSetupDialog1.Document = PrintDocument1
        PageSetupDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' The Preview and Print menu items reuse the toolbar handlers, so the preview menu also runs
    ''' the employee search first.
    ''' </summary>
    Private Sub PreviewToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PreviewToolStripMenuItem.Click
        ToolStripButton8_Click(sender, e)
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        ToolStripButton7_Click(sender, e)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub mnuUndo_Click(sender As System.Object, e As System.EventArgs) Handles mnuUndo.Click
        ToolStripButton4_Click(sender, e)
    End Sub

    Private Sub mnuRedo_Click(sender As System.Object, e As System.EventArgs) Handles mnuRedo.Click
        ToolStripButton5_Click(sender, e)
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        Try
            TxtNotes.SelectAll
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        ToolStripButton1_Click(sender, e)
    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem.Click
        ToolStripButton2_Click(sender, e)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        ToolStripButton3_Click(sender, e)
    End Sub

    Private Sub InsertImageToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles InsertImageToolStripMenuItem.Click
        ' The image goes in through the clipboard: SetDataObject is called with copy set to True,
        ' which replaces the user's clipboard contents, and the image is then pasted as a bitmap
        ' if the box accepts that format.
        OpenFileDialog1.Title = Clsmain.GetMsg("AddImage")
        OpenFileDialog1.DefaultExt = "rtf"
        OpenFileDialog1.Filter = "Bitmap Files|*.bmp|JPEG Files|*.jpg|GIF Files|*.gif"
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        If OpenFileDialog1.FileName = "" Then Exit Sub

        Try
            Dim ImageFile As String = OpenFileDialog1.FileName
            ' Using disposes the loaded image after the paste, while the clipboard keeps its own
            ' copy because copy was True. Any failure, such as an unreadable file, is swallowed.
            Using ImageIn As Image = Image.FromFile(ImageFile)
            Clipboard.SetDataObject(ImageIn, True)
            Dim Format As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)

            If TxtNotes.CanPaste(Format) Then
                TxtNotes.Paste(Format)
            End If
            End Using

        Catch ex As Exception

        End Try
    End Sub

    Private Sub SelectFontToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SelectFontToolStripMenuItem.Click
        On Error Resume Next
        ' With a selection that mixes fonts, SelectionFont is Nothing, so the dialog opens with
        ' its default font instead.
        If TxtNotes.SelectionFont Is Nothing Then
            FontDialog1.Font = Nothing
        Else
            FontDialog1.Font = TxtNotes.SelectionFont
        End If
        ' ShowApply adds an Apply button to the dialog; the selection's font changes here only
        ' when the dialog returns OK.
        FontDialog1.ShowApply = True
        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtNotes.SelectionFont = FontDialog1.Font
        End If
    End Sub

    Private Sub FontColorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FontColorToolStripMenuItem.Click
        On Error Resume Next

        ' The dialog starts from the box's overall ForeColor, not the selection's colour, and only
        ' the selected text is recoloured.
        ColorDialog1.Color = TxtNotes.ForeColor
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtNotes.SelectionColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub BoldToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BoldToolStripMenuItem.Click
        tbrBold_Click(sender, e)
    End Sub

    Private Sub ItalicToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ItalicToolStripMenuItem.Click
        tbrItalic_Click(sender, e)
    End Sub

    Private Sub UnderlineToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UnderlineToolStripMenuItem.Click
        tbrUnderline_Click(sender, e)
    End Sub

    Private Sub NormalToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NormalToolStripMenuItem.Click
        On Error Resume Next

        ' Regular clears bold, italic, underline and strikeout together while keeping the
        ' selection's font family and size. A mixed-font selection gives Nothing and is left
        ' alone.
        If TxtNotes.SelectionFont Is Nothing Then
            Exit Sub
        Else
            Dim bFont As Font = TxtNotes.SelectionFont
            Dim NewFontStyle As FontStyle

            NewFontStyle = FontStyle.Regular
            TxtNotes.SelectionFont = New Font(bFont.FontFamily, bFont.Size, NewFontStyle)
        End If
    End Sub

    Private Sub PageColorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PageColorToolStripMenuItem.Click
        On Error Resume Next

        ' BackColor applies to the whole control, so the page colour changes behind all the text,
        ' unlike the font colour, which affects only the selection.
        ColorDialog1.Color = TxtNotes.BackColor
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtNotes.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub LeftToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LeftToolStripMenuItem.Click
        tbrLeft_Click(sender, e)
    End Sub

    Private Sub CenterToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CenterToolStripMenuItem.Click
        tbrCenter_Click(sender, e)
    End Sub

    Private Sub RightToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RightToolStripMenuItem.Click
        tbrRight_Click(sender, e)
    End Sub

    Private Sub AddBulletsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AddBulletsToolStripMenuItem.Click
        ' BulletIndent, the gap in pixels between the bullet and the text, is set on the control
        ' before bullets are turned on for the selected paragraphs.
        TxtNotes.BulletIndent = 10
        TxtNotes.SelectionBullet = True
    End Sub

    Private Sub RemoveBulletsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RemoveBulletsToolStripMenuItem.Click
        TxtNotes.SelectionBullet = False
    End Sub

    Private Sub mnuIndent0_Click(sender As System.Object, e As System.EventArgs) Handles mnuIndent0.Click
        ' The indent menus set the left indent of the selected paragraphs in pixels, to 0, 5, 10,
        ' 15 or 20.
        TxtNotes.SelectionIndent = 0
    End Sub

    Private Sub mnuIndent5_Click(sender As System.Object, e As System.EventArgs) Handles mnuIndent5.Click
        TxtNotes.SelectionIndent = 5
    End Sub

    Private Sub mnuIndent10_Click(sender As System.Object, e As System.EventArgs) Handles mnuIndent10.Click
        TxtNotes.SelectionIndent = 10
    End Sub

    Private Sub mnuIndent15_Click(sender As System.Object, e As System.EventArgs) Handles mnuIndent15.Click
        TxtNotes.SelectionIndent = 15
    End Sub

    Private Sub mnuIndent20_Click(sender As System.Object, e As System.EventArgs) Handles mnuIndent20.Click
        TxtNotes.SelectionIndent = 20
    End Sub

    Private Sub BtnEdit_Click(sender As System.Object, e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub

    Public Sub BTNUPDATERECORD()

        ' Editing needs a loaded record; with TxtID empty the user is asked to select one and
        ' nothing changes.
        If (TxtID.Text = "") Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If

        ' X is set to True here and to False in BTNADDRECORD, before BtnEnableFalse switches the
        ' buttons.
        X = True
        BtnEnableFalse()
    End Sub

    Private Sub BtnUndo_Click(sender As System.Object, e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub

    Public Sub BTNUNDORECORD()
        ' Undo only re-enables the buttons: the fields keep whatever was typed, and nothing is
        ' reloaded from the database.
        BTNENABLEDTRUE()
    End Sub

    Private Sub BtnExit_Click(sender As System.Object, e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub

    ''' <summary>
    ''' Escape, and a shortcut whose button is disabled, stop here; every other key then goes on
    ''' to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' F8, F2, F6, F3 and F5 run delete, add, undo, edit and save when the matching button is
        ' enabled. After such an action the key still reaches the base call at the end, because
        ' only Escape returns True.
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else
                Exit Function
            End If
        End If

        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            Else
                Exit Function
            End If
        End If

        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else
                Exit Function
            End If
        End If


        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            Else
                Exit Function
            End If
        End If

        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
                Exit Function
            End If
        End If

        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            Else
                Exit Function
            End If

        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BtnNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub

    Public Sub BTNADDRECORD()
        ' X is False for a new record, the opposite of BTNUPDATERECORD. The new ID is set after
        ' CLEARDATA so the clear cannot wipe it; then the template selection goes to "0" and the
        ' editor is emptied.
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtID.Text = Clsmain.MaxRecord2("OthersForms", "ID")
        CmbNameForm.SelectedValue = "0"
        TxtNotes.Text = ""
    End Sub

    Public Sub BTNFINDRECORD()

        ' The search form is created before this form closes and is then shown modeless.
        Dim Frm As New FrmSearchEmployees
        Me.Close()
        Frm.Show()
    End Sub

    Public Sub DELETEDRECORD()
        If (TxtID.Text = "") Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If

        Dim R As String
        ' Button2 (No) is the default, so pressing Enter on the prompt cancels the delete.
        ' RightAlign lays the message text out right-aligned.
        R = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        ' Only Yes deletes. The ID is passed as a parameter, and fillForms runs only when a row
        ' was actually removed, so an ID that no longer exists leaves the list as it is.
        If R = vbYes Then
            Dim Cn2 As New SqlConnection, Cm2 As New SqlCommand, sqlsttr2 As String
            Cn2.ConnectionString = SqlConstring
            Cn2.Open()
            Cm2.Connection = Cn2
            Cm2.CommandType = CommandType.Text
            Try
                sqlsttr2 = "Delete from dbo.OthersForms " & "  where  ID = @ID"
                Cm2.CommandText = sqlsttr2
                Cm2.Parameters.AddWithValue("@ID", TxtID.Text)
                Dim rows = Cm2.ExecuteNonQuery()
                If rows > 0 Then

                    fillForms()
                End If
            Catch ex As Exception
                ' A failed delete shows the not-deleted message; the command and connection are
                ' still released after the Try.
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try

            Cm2.Dispose()
            Cn2.Close()
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Loads one stored letter by ID. If there is no row, the editor and path are cleared but TxtID
    ''' and DtOrder keep their earlier values. Any error, as for a Nothing IDR when no template is
    ''' chosen, is swallowed; the reader and connection are closed either way.
    ''' </summary>
    Function ShowConData(IDR As String)
        ' sqlDr is declared before the Try so that Finally can close it whether or not the read
        ' succeeded. Closing an already closed reader or connection again does nothing.
        Dim sqlcn As New SqlConnection, sqlsttr As String
        Dim sqlDr As SqlDataReader = Nothing
        Try
            Dim sqlcm As New SqlCommand
            sqlcn.ConnectionString = SqlConstring
            sqlcm.Connection = sqlcn
            sqlcn.Open()
            sqlsttr = "Select * from dbo.OthersForms where ID = @ID"
            sqlcm.CommandText = sqlsttr
            sqlcm.Parameters.AddWithValue("@ID", IDR)
            sqlDr = sqlcm.ExecuteReader
            If sqlDr.Read() Then
                TxtID.Text = IDR
                ' Notes is assigned to Rtf, so the column must hold RTF markup. Text that is not
                ' valid RTF makes the assignment throw, and the catch then leaves DtOrder and
                ' TxtPath as they were.
                TxtNotes.Rtf = sqlDr("Notes").ToString
                DtOrder.Text = sqlDr("DateIn").ToString
                ' PathFile fills TxtPath, which SendEmails later uses as the attachment path.
                TxtPath.Text = sqlDr("PathFile").ToString
            Else
                TxtNotes.Rtf = ""
                TxtPath.Text = ""
            End If
            sqlDr.Close()
            sqlcn.Close()
        Catch ex As Exception
        Finally
            If sqlDr IsNot Nothing Then sqlDr.Close()
            sqlcn.Close()
        End Try
    End Function

#Region "Send Email"

    Private Sub TxtNotes_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TxtNotes.MouseDown
    End Sub

    Private Sub TEXTBOX4_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtNotes.TextChanged
    End Sub

    Private Sub BtnSend_Click(sender As System.Object, e As System.EventArgs) Handles BtnSend.Click
        ' Sending stops early when no sender user name is stored. The recipient picker then runs
        ' modally and must leave GroupEmails non-empty.
        If Clsmain.GetEnter2("EmailSettings", "UserName") = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmailSender"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If

        Dim findsend As New FrmSearchEmployeesEmail
        findsend.ShowDialog()

        If GroupEmails.ToString = "" Then
            MessageBox.Show(Clsmain.GetMsg("OnlyEimal"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If

        ' PictureBox1 is shown as a busy marker. SendEmails hides it on a synchronous failure, and
        ' SmtpServer_SendCompleted hides it when the asynchronous send ends.
        PictureBox1.Visible = True
        SendEmails()
    End Sub

    ''' <summary>
    ''' Picks the SMTP host by substring match on the sender address, so the domain may appear
    ''' anywhere in it; hotmail.com and live.com share one host. Any other address leaves the result
    ''' Nothing, and assigning Nothing to SmtpServer.Host then throws, which the catch in SendEmails
    ''' reports.
    ''' </summary>
    Public Function GetSMDT(MailN As String)
        If MailN.Contains("yahoo.com") Then
            GetSMDT = "smtp.mail.yahoo.com"
        ElseIf MailN.Contains("hotmail.com") Or MailN.Contains("live.com") Then
            GetSMDT = "smtp-mail.outlook.com"
        ElseIf MailN.Contains("gmail.com") Then
            GetSMDT = "smtp.gmail.com"
        End If
    End Function

    ''' <summary>
    ''' Reads the first row of EmailSettings into Obj: index 0 gets the sender name, 1 the user
    ''' name, and 2 the stored password after ClsEncr_Descr.Decrypt. Returns True on success; on any
    ''' error the result stays Nothing, which CBool turns into False.
    ''' </summary>
    Public Function SelectDataSMS()

        Dim sqlcn As New SqlConnection, sqlsttr As String
        Try
            Dim sqlcm As New SqlCommand
            sqlcn.ConnectionString = SqlConstring
            sqlcm.Connection = sqlcn
            sqlcn.Open()
            sqlsttr = "Select * from EmailSettings"
            sqlcm.CommandText = sqlsttr
            Dim sqlDr As SqlDataReader = sqlcm.ExecuteReader
            If sqlDr.Read() Then
                Obj(0) = sqlDr("SenderName").ToString
                Obj(1) = sqlDr("UserName").ToString
                Obj(2) = ClsEncr_Descr.Decrypt(sqlDr("Password").ToString)
            Else
                Obj(0) = ""
                Obj(1) = ""
                Obj(2) = ""
            End If
            sqlDr.Close()
            sqlcn.Close()
            SelectDataSMS = True
        Catch ex As Exception

        Finally
            sqlcn.Close()
        End Try
    End Function

    Public Sub SendEmails()
        Dim mail As New System.Net.Mail.MailMessage()
        Try
            ' SelectDataSMS swallows its own errors and returns True only when the settings were
            ' read, so a failed read stops the send. If no settings row exists, all three entries are empty strings.
            If Not CBool(SelectDataSMS()) Then Throw New InvalidOperationException(Clsmain.GetMsg("SendEmailNotDone"))
            Dim Snam, mailN1, pass As String
            Snam = Obj(0)
            mailN1 = Obj(1)
            pass = Obj(2)
            ' Appending an empty string turns a Nothing into an empty string, so the credential is
            ' never built from Nothing values.
            SmtpServer.Credentials = New System.Net.NetworkCredential(mailN1 & "", pass & "")
            ' Port 587 with EnableSsl set to True sends over STARTTLS on the submission port.
            SmtpServer.Port = 587
            SmtpServer.Host = GetSMDT(mailN1)
            SmtpServer.EnableSsl = True

            ' The sender's display name is encoded as UTF-8 so that non-Latin names survive in the
            ' header.
            mail.From = New System.Net.Mail.MailAddress(mailN1, Snam, System.Text.Encoding.UTF8)


            ' GroupEmails is passed as one string. The collection accepts several addresses
            ' separated by commas, and a malformed address throws into the outer catch.
            mail.To.Add(GroupEmails)

            'attachments Files
            Try
                ' An attachment that cannot be opened is skipped silently, and the mail is sent
                ' without it.
                If TxtPath.Text.Length > 0 Then
                    mail.Attachments.Add(New Attachment(TxtPath.Text))
                End If
            Catch ex As Exception
            End Try

            mail.Subject = CmbNameForm.Text.ToString
            mail.SubjectEncoding = System.Text.Encoding.UTF8
            ' The body is TxtNotes.Text, the plain text, so formatting and images in the editor
            ' are not sent.
            mail.Body = TxtNotes.Text
            mail.BodyEncoding = System.Text.Encoding.UTF8
            mail.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure
            SmtpServer.EnableSsl = True
            ' mail is passed as the user state so the completion handler can dispose it; it is not
            ' disposed here because the send is still running. Starting a second send while one is
            ' pending throws and reaches the catch below.
            SmtpServer.SendAsync(mail, mail)
        Catch ex As Exception
            ' On a failure before or during SendAsync, the message is disposed here and the busy
            ' marker is hidden.
            mail.Dispose()
            PictureBox1.Visible = False
            MessageBox.Show(ex.Message, Clsmain.GetMsg("SendEmailNotDone"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' SendAsync started from the UI thread raises this event back on that thread, so the picture
    ''' box and message boxes can be used directly. Disposing the message releases the attachment's
    ''' file handle.
    ''' </summary>
    Private Sub SmtpServer_SendCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles SmtpServer.SendCompleted
        Try
            PictureBox1.Visible = False
            Dim sentMail As MailMessage = TryCast(e.UserState, MailMessage)
            If sentMail IsNot Nothing Then sentMail.Dispose()
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message, Clsmain.GetMsg("SendEmailNotDone"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show(Clsmain.GetMsg("SendEmailDone"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Field In File"

    Private Sub CmbNameForm_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbNameForm.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user picks an item, not when code sets
    ''' SelectedValue, so the reset to "0" in BTNADDRECORD does not reload a record.
    ''' </summary>
    Private Sub CmbNameForm_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles CmbNameForm.SelectionChangeCommitted
        Try
            ShowConData(CmbNameForm.SelectedValue)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Maps an index from 0 to 19 to a placeholder token wrapped in &lt;&lt; &gt;&gt;; any other
    ''' index leaves the result Nothing. Each insert handler below passes the index that matches the
    ''' digit at the end of its menu item's name.
    ''' </summary>
    Public Function GetMnue(index As Integer)
        If index = 0 Then
            GetMnue = "<<تاريخ الخطاب>>"
        ElseIf index = 1 Then
            GetMnue = "<<رقم الموظف>>"
        ElseIf index = 2 Then
            GetMnue = "<<اسم الموظف>>"
        ElseIf index = 3 Then
            GetMnue = "<<الجنسية>>"
        ElseIf index = 4 Then
            GetMnue = "<<العنوان>>"
        ElseIf index = 5 Then
            GetMnue = "<<الوظيفة>>"
        ElseIf index = 6 Then
            GetMnue = "<<الديانة>>"
        ElseIf index = 7 Then
            GetMnue = "<<الادارة>>"
        ElseIf index = 8 Then
            GetMnue = "<<القسم>>"
        ElseIf index = 9 Then
            GetMnue = "<<تاريخ التعيين>>"
        ElseIf index = 10 Then
            GetMnue = "<<الحالة الاجتماعية>>"
        ElseIf index = 11 Then
            GetMnue = "<<رقم الهوية>>"
        ElseIf index = 12 Then
            GetMnue = "<<إصدار الهوية>>"
        ElseIf index = 13 Then
            GetMnue = "<<تاريخ إصدار الهوية>>"
        ElseIf index = 14 Then
            GetMnue = "<<تاريخ إنتهار الهوية>>"
        ElseIf index = 15 Then
            GetMnue = "<<رقم الجواز>>"
        ElseIf index = 16 Then
            GetMnue = "<<إصدار الجواز>>"
        ElseIf index = 17 Then
            GetMnue = "<<تاريخ إصدار الجواز>>"
        ElseIf index = 18 Then
            GetMnue = "<<تاريخ إنتهاء الجواز>>"
        ElseIf index = 19 Then
            GetMnue = "<<إجمالي الراتب>>"

        End If

    End Function

    Private Sub EmpID_Click(sender As System.Object, e As System.EventArgs) Handles EmpID1.Click
        ' Setting SelectedText replaces the current selection, or inserts at the caret when
        ' nothing is selected, so the token lands where the user is editing.
        TxtNotes.SelectedText = GetMnue(1)
        TxtNotes.Refresh()
    End Sub

    Private Sub EmpName_Click(sender As System.Object, e As System.EventArgs) Handles EmpName2.Click
        TxtNotes.SelectedText = GetMnue(2)
        TxtNotes.Refresh()
    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    Private Sub DateDoc_Click(sender As System.Object, e As System.EventArgs) Handles DateDoc0.Click
        TxtNotes.SelectedText = GetMnue(0)
        TxtNotes.Refresh()
    End Sub

    ''' <summary>
    ''' Same pattern with index 3; Refresh repaints the box at once.
    ''' </summary>
    Private Sub Natialty_Click(sender As System.Object, e As System.EventArgs) Handles Natialty3.Click
        TxtNotes.SelectedText = GetMnue(3)
        TxtNotes.Refresh()
    End Sub

#End Region


End Class
