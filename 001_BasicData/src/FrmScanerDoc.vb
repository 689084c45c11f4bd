' Attaches one document to the current employee, either by picking an existing file or by scanning
' a page through WIA, and previews it in pictureBox1. Both paths read the base folder from the
' "BackupPathDoc" setting and stop with a message when it is empty. They then store into a
' subfolder named by ModBaiscData.EmployeeCodeR, creating it when absent. The chosen or scanned
' path is held in TxtDocumentPath until AddDoc passes it to ModBaiscData.PathDoc and closes the
' form.
Imports System.IO
Imports WIA
Public Class FrmScanerDoc

    Dim Clsmain As New Classes.ClsClasses
    Private WithEvents _PrintDocument As New System.Drawing.Printing.PrintDocument
    Private _PrintDialog As New PrintDialog
    Private _PrintPreviewDialog As New PrintPreviewDialog
    Private _PageSetupDialog As New PageSetupDialog
    Private WithEvents sf As SmartForm

    Private Sub BtnAddFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddFile.Click
        Try

            Dim str As String
            str = CStr(Clsmain.GetEnter2("SettingSystemHR", "BackupPathDoc"))
            If str = "" Then
                MessageBox.Show(Clsmain.GetMsg("ZSelectFolderImage"), Clsmain.GetMsg("HeaderRepN"))
                Exit Sub
            End If
            OpenFileDialog1.Filter = "Image Files (*.bmp;*.jpg;*.jpeg;*.GIF)|*.bmp;*.jpg;*.jpeg;*.GIF|PNG files (*.png)|*.png|text files (*.text)|*.txt|doc files (*.doc)|*.doc|pdf files (*.pdf)|*.pdf|Excel files (*.xlt)|*.xlt"
            OpenFileDialog1.Multiselect = False
            OpenFileDialog1.AddExtension = True
            OpenFileDialog1.ValidateNames = True
            OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            If OpenFileDialog1.FileName <> "" Then
                TxtDocumentPath.Text = OpenFileDialog1.FileName
            End If
            Dim mypath As String = str & "\" & ModBaiscData.EmployeeCodeR
            If Not System.IO.Directory.Exists(str & "\" & ModBaiscData.EmployeeCodeR) Then
                System.IO.Directory.CreateDirectory(str & "\" & ModBaiscData.EmployeeCodeR)
            End If
            Dim sp As Object
            Dim i As Integer
            ' The loop keeps only the last segment, so "C:\a\b.pdf" yields "b.pdf", which
            ' getRandomRename then turns into the stored name.
            sp = TxtDocumentPath.Text.Split("\"c)
            Dim NewFileName As String = ""
            For i = 0 To sp.length - 1
                NewFileName = sp(i)
            Next
            NewFileName = Clsmain.getRandomRename(NewFileName)
            With pictureBox1
                ' An ArgumentException from the preview is swallowed so the copy below still runs
                ' for files the preview cannot show, such as a pdf or doc.
                Try
                    SetBackgroundImage(TxtDocumentPath.Text)
                Catch ex As ArgumentException
                End Try
                ' Tag is cleared here, while the scan path stores the saved file in Tag.
                .Tag = ""
            End With
            Dim fs As Scripting.FileSystemObject
            Try
                fs = New Scripting.FileSystemObject
                ' Overwrite is False, so an existing target makes CopyFile throw, which is
                ' reported with the "ShowDocRe" message; TxtDocumentPath still holds the source
                ' path, not the copy.
                fs.CopyFile(TxtDocumentPath.Text, mypath & "\" & NewFileName, False)
                fs = Nothing
            Catch ex As Exception
                MessageBox.Show(Clsmain.GetMsg("ShowDocRe"), Clsmain.GetMsg("HeaderRepN"))
            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnScanerFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnScanerFile.Click
        Dim str As String
        str = CStr(Clsmain.GetEnter2("SettingSystemHR", "BackupPathDoc"))
        If str = "" Then
            MessageBox.Show(Clsmain.GetMsg("ZSelectFolderImage"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If

        Dim strScanerName As String = "\Scanned-"
        Dim pathsave As String = str & "\" & ModBaiscData.EmployeeCodeR
        Dim sTitle As String = "jpg: JPEG Image |*jpg"
        Dim sPart1 As String = "Save scanned image..."
        Dim PrefixImage As String = ""
        Dim Cnt As Integer = 1
        Dim file As String = pathsave & strScanerName & Format(Cnt, "000000000") & ".jpg"
        If Not My.Computer.FileSystem.DirectoryExists(pathsave) Then
            My.Computer.FileSystem.CreateDirectory(pathsave)
        End If
        ' The loop runs once per file in the folder and advances the counter only while the
        ' candidate name exists. For example, with Scanned-000000001.jpg and Scanned-000000002.jpg
        ' present, Cnt ends at 3.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(pathsave)
            If My.Computer.FileSystem.FileExists(file) Then
                Cnt = Cnt + 1
                file = pathsave & strScanerName & Format(Cnt, "000000000") & ".jpg"
            End If
        Next foundFile
        Try
            Dim cd As WIA.CommonDialog = New WIA.CommonDialog
            Dim img As WIA.ImageFile = New WIA.ImageFile
            Dim FileExt As String = "."
            Dim FileSize As Int32 = 1

            ' The dialog asks for a colour JPEG; a cancelled acquisition returns Nothing and
            ' leaves the form unchanged.
            img = cd.ShowAcquireImage(WiaDeviceType.ScannerDeviceType, WiaImageIntent.ColorIntent, WiaImageBias.MinimizeSize, WIA.FormatID.wiaFormatJPEG, True, True, False)
            If img Is Nothing Then Exit Sub
            FileExt = img.FileExtension
            ' The scan is written straight into the employee folder under the numbered name; no
            ' copy step follows as in BtnAddFile_Click.
            img.SaveFile(file)
            Application.DoEvents()
            cd = Nothing
            img = Nothing
            TxtDocumentPath.Text = file
            With pictureBox1
                SetBackgroundImage(file)
                .Tag = file
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try


    End Sub

    Private Sub SetBackgroundImage(ByVal fileName As String)
        ' The new image is assigned before the old one is disposed, so the box never holds a
        ' disposed image while the previous one is still released.
        Dim oldImage As Image = pictureBox1.BackgroundImage
        pictureBox1.BackgroundImage = Classes.ClsCommonFunctions.ReadImage(fileName)
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    Private Sub AddDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddDoc.Click
        ' An empty path leaves PathDoc as it was, but the form closes either way.
        If TxtDocumentPath.Text <> "" Then
            ModBaiscData.PathDoc = TxtDocumentPath.Text
        End If
        Me.Close()
    End Sub
End Class
