' Drives the record toolbar and rich-text notes editor of a form that stores named documents in
' the OthersForms table. The buttons switch between a browse mode and an edit mode. Save runs
' Validations and then inserts or updates depending on X, and a successful write returns the form
' to browse mode. Before either write, the notes' RTF passes through NotesRtf. The toolbar
' handlers edit TxtNotes in place and load or save it against the file named in TxtPath, and
' printing pages through the notes using the shared checkPrint position.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports FilesManager

Partial Public Class FrmFormsOthers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets New, Edit and Delete from PermissionString. It must run after any code that sets these
    ''' buttons, because its result replaces theirs.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim perm As New ClsPermissions()
        BtnNew.Enabled = perm.HasPermission(PermissionString, 356)
        BtnEdit.Enabled = perm.HasPermission(PermissionString, 357)
        BtnDelete.Enabled = perm.HasPermission(PermissionString, 358)
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Resetting here matters because the document can be printed more than once; without it a
        ' second print would start where the last one ended.
        checkPrint = 0 'This variable will keep track of the point where the next printing should for printing operations exceeding one page.
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Each page prints from checkPrint to the end of the text, and the returned value is where
        ' the next page resumes. A 5000-character note that returns 2100 on page one gets a second
        ' page starting at 2100.
        checkPrint = TxtNotes.Print(checkPrint, TxtNotes.TextLength, e)
        ' Setting HasMorePages to True raises PrintPage again. Once the returned position reaches
        ' the text length, printing stops.
        If checkPrint < TxtNotes.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub CLEARDATA()
        ' Clears text boxes and combo boxes placed directly on the form and those one container
        ' level down. Controls nested deeper keep their text.
        For Each ctrl In Controls
            If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Then
                ctrl.Text = ""
            End If
            For Each txt As Control In ctrl.Controls
                If TypeOf txt Is TextBox Or TypeOf txt Is ComboBox Then
                    txt.Text = ""
                End If
            Next
        Next
    End Sub
    Public Sub EnableFalseTextBox(ByVal root As Control)
        ' Browse-mode lock: the date picker is disabled, the notes are read-only and the name
        ' combo only allows picking from its list.
        DtOrder.Enabled = False
        TxtNotes.ReadOnly = True
        CmbNameForm.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub
    Public Sub EnableTrueTextBox(ByVal root As Control)
        DtOrder.Enabled = True
        TxtNotes.ReadOnly = False
        CmbNameForm.DropDownStyle = ComboBoxStyle.DropDown
    End Sub
    Private Sub BTNENABLEDTRUE()
        ' Browse mode turns only Undo and Save off. SetThisFormPermissions runs last so that
        ' permissions can still turn off New, Edit or Delete after they were switched on here.
        BtnNew.Enabled = True
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnSend.Enabled = True
        EnableFalseTextBox(Me)
        SetThisFormPermissions()
    End Sub
    Private Sub BtnEnableFalse()
        ' In edit mode, every navigation and delete button stays off until Save or Undo is used,
        ' and the editable controls are unlocked.
        BtnNew.Enabled = False
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        BtnSend.Enabled = False
        EnableTrueTextBox(Me)

    End Sub
    Private Sub BTNSAVEANDUPDATERECORD()
        ' Nothing is written unless all three checks pass. X being False leads to an insert, and
        ' True to an update.
        If Validations() = True Then
            If X = False Then
                SAVERECORD()
            ElseIf X = True Then
                UPDATERECORD()
            End If
        End If
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    Public Function Validations() As Boolean
        Validations = True
        ' The checks run in order and stop at the first failure, which shows a message, moves
        ' focus to that control and returns False. If none fails, the initial True stands.
        If CmbNameForm.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("NameForm"), Clsmain.GetMsg("HeaderRepN"))
            CmbNameForm.Focus()
            Return False
        ElseIf TxtNotes.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("NameFormText"), Clsmain.GetMsg("HeaderRepN"))
            TxtNotes.Focus()
            Return False
        ElseIf Clsmain.MaxAccount("Select Count(*) from OthersForms where Address =N'" & CmbNameForm.Text.Replace("'", "''") & "' and ID<>" & Val(TxtID.Text) & "") > 0 Then
            MessageBox.Show(Clsmain.GetMsg("RepetNameForm"), Clsmain.GetMsg("HeaderRepN"))
            CmbNameForm.Focus()
            Return False
        Else
        End If

    End Function
    Public Sub SAVERECORD()
        Dim CON As New SqlClient.SqlConnection
        CON.ConnectionString = SqlConstring
        CON.Open()
        Dim cmddatabasa As New SqlClient.SqlCommand
        cmddatabasa.Connection = CON
        cmddatabasa.CommandType = CommandType.Text
        Try
            cmddatabasa.CommandText = "Insert into OthersForms (Address,Notes,DateIn,UserID,PathFile,BranchID,ID) Values (@Address,@Notes,@DateIn,@UserID,@PathFile,@BranchID,@ID)"

            ' Parameters are filled by position below, so the order of these Add calls must match
            ' indexes 0 to 6. DateIn is sent as the date picker's display text, not as a date
            ' value.
            cmddatabasa.Parameters.Add("@Address", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmddatabasa.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
            cmddatabasa.Parameters.Add("@DateIn", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmddatabasa.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmddatabasa.Parameters.Add("@PathFile", SqlDbType.NText).Direction = ParameterDirection.Input

            cmddatabasa.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmddatabasa.Parameters.Add("@ID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmddatabasa.Parameters(0).Value = CmbNameForm.Text
            cmddatabasa.Parameters(1).Value = NotesRtf()
            cmddatabasa.Parameters(2).Value = DtOrder.Text
            cmddatabasa.Parameters(3).Value = UserLoginID
            cmddatabasa.Parameters(4).Value = TxtPath.Text
            cmddatabasa.Parameters(5).Value = BranchID
            ' TxtID text goes to an Int parameter. Text that cannot be converted makes
            ' ExecuteNonQuery throw, which ends in the message box below.
            cmddatabasa.Parameters(6).Value = TxtID.Text
            ' The buttons are reset only when a row was written. On any exception the form stays
            ' in edit mode and the error message is shown.
            Dim rows As Integer = cmddatabasa.ExecuteNonQuery()
            If rows > 0 Then
                ' Reloading the list makes the new Address appear in the combo box. UPDATERECORD
                ' does not reload it.
                fillForms()
                BTNENABLEDTRUE()
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        cmddatabasa.Dispose()
        CON.Close()
    End Sub
    ''' <summary>
    ''' TxtNotes.Rtf as it is stored. Mono writes a character above U+00FF as \' with three or four hex
    ''' digits (\'627), which no RTF reader reads back: each such escape is written as \uN? instead, the
    ''' text's own characters telling where its digits end. Other escapes stay as they are. Mono also
    ''' ends the last line with \par and a bare line feed, which its reader takes for one more line: that
    ''' last \par is left out. Windows breaks its lines with a carriage return, so its output keeps it.
    ''' </summary>
    Private Function NotesRtf() As String
        ' Enumerates only the characters above ASCII, in text order. The Nth escape matched below
        ' is paired with the Nth such character.
        Dim Chars = TxtNotes.Text.Where(Function(c) AscW(c) > 127).GetEnumerator()
        Dim Rtf = System.Text.RegularExpressions.Regex.Replace(TxtNotes.Rtf, "\\'([0-9A-Fa-f]{2,4})",
            Function(m)
                ' If there are more escapes than such characters, the extra escapes are left
                ' unchanged.
                If Not Chars.MoveNext() Then Return m.Value
                Dim H = Hex(AscW(Chars.Current))
                ' A character whose hex code has two digits, such as U+00E9 (E9), keeps its
                ' escape, though the enumerator has still moved past it, which keeps the pairing
                ' in step.
                If H.Length < 3 OrElse Not m.Groups(1).Value.StartsWith(H) Then Return m.Value
                Return "\u" & AscW(Chars.Current) & "?" & m.Groups(1).Value.Substring(H.Length)
            End Function)
        ' The $ anchor limits this to a \par just before the closing brace at the very end. A \par
        ' followed by a line feed earlier in the document is untouched.
        Return System.Text.RegularExpressions.Regex.Replace(Rtf, "\\par\n\}\n?$", "}")
    End Function
    Public Sub UPDATERECORD()
        Dim CON As New SqlClient.SqlConnection
        CON.ConnectionString = SqlConstring
        CON.Open()
        Dim cmddatabasa As New SqlClient.SqlCommand
        cmddatabasa.Connection = CON
        cmddatabasa.CommandType = CommandType.Text
        Try
            ' Uses the same parameter order as SAVERECORD. The row is matched on @ID alone, so an
            ' ID that no row has writes nothing and leaves the form in edit mode.
            cmddatabasa.CommandText = "UPDATE dbo.OthersForms SET    Address=@Address, Notes=@Notes,DateIn=@DateIn,UserID=@UserID,PathFile=@PathFile,BranchID=@BranchID where  ID=@ID"

            cmddatabasa.Parameters.Add("@Address", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmddatabasa.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
            cmddatabasa.Parameters.Add("@DateIn", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmddatabasa.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmddatabasa.Parameters.Add("@PathFile", SqlDbType.NText).Direction = ParameterDirection.Input

            cmddatabasa.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmddatabasa.Parameters.Add("@ID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmddatabasa.Parameters(0).Value = CmbNameForm.Text
            cmddatabasa.Parameters(1).Value = NotesRtf()

            cmddatabasa.Parameters(2).Value = DtOrder.Text
            cmddatabasa.Parameters(3).Value = UserLoginID
            cmddatabasa.Parameters(4).Value = TxtPath.Text
            cmddatabasa.Parameters(5).Value = BranchID
            cmddatabasa.Parameters(6).Value = TxtID.Text
            Dim rows As Integer = cmddatabasa.ExecuteNonQuery()
            If rows > 0 Then
                BTNENABLEDTRUE()
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        cmddatabasa.Dispose()
        CON.Close()
    End Sub

    Private Sub tbrNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrNew.Click
        On Error Resume Next
        ' Clearing TxtPath as well means the next toolbar save asks for a file name instead of
        ' writing to the last one.
        TxtNotes.Clear()
        TxtPath.Text = ""
    End Sub
    Private Sub tbrOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrOpen.Click
        On Error Resume Next
        OpenFile()
    End Sub
    Private Sub OpenFile()
        On Error Resume Next
        OpenFileDialog1.Title = Clsmain.GetMsg("OpenFile")
        OpenFileDialog1.DefaultExt = "rtf"
        OpenFileDialog1.Filter = "Rich Text Files|*.rtf|Text Files|*.txt|HTML Files|*.htm|All Files|*.*"
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        If OpenFileDialog1.FileName = "" Then Exit Sub
        Dim FileExtension As String
        FileExtension = System.IO.Path.GetExtension(OpenFileDialog1.FileName)
        ' Comparing in upper case makes .rtf and .Rtf both load as rich text. Every other
        ' extension, HTML included, is read as plain text and shown as raw characters.
        FileExtension = FileExtension.ToUpper
        If FileExtension = ".RTF" Then
            TxtNotes.LoadFile(OpenFileDialog1.FileName, RichTextBoxStreamType.RichText)
        Else
            Dim Reader As New System.IO.StreamReader(OpenFileDialog1.FileName)
            TxtNotes.Text = Reader.ReadToEnd
            Reader.Close()

            Reader = Nothing
            TxtNotes.SelectionStart = 0
            TxtNotes.SelectionLength = 0
        End If
        ' Remembering the path lets tbrSave write back to the same file, in the same format,
        ' without asking again.
        TxtPath.Text = OpenFileDialog1.FileName
        TxtNotes.Modified = False
    End Sub
    Private Sub tbrSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrSave.Click
        On Error GoTo SaveError
        ' With no remembered path, the Save As handler is called instead.
        If TxtPath.Text = "" Then
            SaveAsToolStripMenuItem_Click(Me, e)
        Else
            Dim FileExtension As String
            FileExtension = System.IO.Path.GetExtension(TxtPath.Text)
            FileExtension = FileExtension.ToUpper
            If FileExtension = ".RTF" Then
                ' SaveFile given only a path writes RTF. Other extensions receive the plain text,
                ' without formatting.
                TxtNotes.SaveFile(TxtPath.Text)
            Else
                Dim Writer As New System.IO.StreamWriter(TxtPath.Text)
                Writer.Write(TxtNotes.Text)
                Writer.Close()
                Writer = Nothing

                TxtNotes.SelectionStart = 0
                TxtNotes.SelectionLength = 0
                TxtNotes.Modified = False
            End If
        End If
        ' Exit Sub keeps a successful save from falling into the error label.
        Exit Sub
SaveError:
        MessageBox.Show(Err.Description)
    End Sub
    Private Sub tbrFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrFont.Click
        On Error Resume Next
        ' SelectionFont is Nothing when the selection mixes fonts, so the dialog then opens
        ' without the selection's font.
        If Not TxtNotes.SelectionFont Is Nothing Then
            FontDialog1.Font = TxtNotes.SelectionFont
        Else
            FontDialog1.Font = Nothing
        End If
        FontDialog1.ShowApply = True
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TxtNotes.SelectionFont = FontDialog1.Font
        End If
    End Sub

    Private Sub tbrLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrLeft.Click
        TxtNotes.SelectionAlignment = HorizontalAlignment.Left
    End Sub
    Private Sub tbrCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrCenter.Click
        On Error Resume Next
        TxtNotes.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub tbrRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrRight.Click
        On Error Resume Next
        TxtNotes.SelectionAlignment = HorizontalAlignment.Right
    End Sub
    Private Sub FrmFormsOthers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillForms()
        ' PermissionString must be loaded before BTNENABLEDTRUE, whose last step applies it to the
        ' buttons.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
    End Sub


    Public Sub fillForms()
        Dim dataSet As New DataSet
        Dim strsql As String = ""

        strsql = "SELECT ID,Address,Address FROM OthersForms"

        Clsmain.filldataset(CmbNameForm, dataSet, strsql, "2")

        ' Validations treats the value "0" as no name chosen, so the form starts in that state.
        CmbNameForm.SelectedValue = "0"
    End Sub
    Private Sub tbrBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrBold.Click
        On Error Resume Next
        ' A selection with mixed fonts has no SelectionFont and is left unchanged.
        If TxtNotes.SelectionFont Is Nothing Then Exit Sub
        Dim oldFont As Font = TxtNotes.SelectionFont
        Dim newStyle As FontStyle
        ' The new style is exactly Bold or Regular, so other style flags of the selected font,
        ' such as italic, are not carried into the new font.
        If TxtNotes.SelectionFont.Bold = True Then
            newStyle = FontStyle.Regular
        Else
            newStyle = FontStyle.Bold
        End If
        TxtNotes.SelectionFont = New Font(oldFont.FontFamily, oldFont.Size, newStyle)

    End Sub
    Private Sub tbrItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrItalic.Click
        On Error Resume Next
        If TxtNotes.SelectionFont Is Nothing Then Exit Sub
        Dim oldFont As Font = TxtNotes.SelectionFont
        Dim newStyle As FontStyle
        ' Same toggle as bold, with Italic in place of Bold, so bold is not carried over either.
        If TxtNotes.SelectionFont.Italic = True Then
            newStyle = FontStyle.Regular
        Else
            newStyle = FontStyle.Italic
        End If
        TxtNotes.SelectionFont = New Font(oldFont.FontFamily, oldFont.Size, newStyle)
    End Sub


End Class
