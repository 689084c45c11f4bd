' Shows one employee's stored documents as thumbnails. LoadDocument queries the Documents table,
' filtered by the type and search boxes and sorted by the order box. It writes each row's image
' bytes to a per-employee folder under the backup path, then loads those file paths into
' imageListView1. Toolbar handlers change the view mode and thumbnail size, rotate selected files
' on disk, or open them with their associated program. A status label reports item and selection
' counts, and a timer restores that text after a thumbnail-cached message. DemoRenderer cycles
' hint texts on a five-second timer while the list is empty.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Threading
Imports System.IO
Imports Classes

Namespace ImageListViewDemo
Partial Public Class FrmAllDocuments
    ''' <summary>
    ''' Tb is cleared and refilled on every LoadDocument call. Ad and cmd are replaced on each call,
    ''' so they always belong to the latest query.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder

    ''' <summary>
    ''' Mirrors the list's current view mode and thumbnail size into the checked state of the
    ''' matching buttons and menu items. Rotate and delete are enabled only while at least one item
    ''' is selected. Each assignment is an equality test, so exactly one size item is checked when
    ''' the size is one of the five presets, and none otherwise.
    ''' </summary>
    Private Sub Application_Idle(ByVal sender As Object, ByVal e As System.EventArgs)
        thumbnailsToolStripButton.Checked = (imageListView1.View = Manina.Windows.Forms.View.Thumbnails)
        detailsToolStripButton.Checked = (imageListView1.View = Manina.Windows.Forms.View.Details)
        galleryToolStripButton.Checked = (imageListView1.View = Manina.Windows.Forms.View.Gallery)
        paneToolStripButton.Checked = (imageListView1.View = Manina.Windows.Forms.View.Pane)
        deleteToolStripMenuItem.Enabled = imageListView1.SelectedItems.Count > 0
        x48ToolStripMenuItem.Checked = imageListView1.ThumbnailSize = New Size(48, 48)
        x96ToolStripMenuItem.Checked = imageListView1.ThumbnailSize = New Size(96, 96)
        x120ToolStripMenuItem.Checked = imageListView1.ThumbnailSize = New Size(120, 120)
        x150ToolStripMenuItem.Checked = imageListView1.ThumbnailSize = New Size(150, 150)
        x200ToolStripMenuItem.Checked = imageListView1.ThumbnailSize = New Size(200, 200)
        rotateCCWToolStripButton.Enabled = imageListView1.SelectedItems.Count > 0
        rotateCWToolStripButton.Enabled = imageListView1.SelectedItems.Count > 0
    End Sub

    Private Sub addToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The backup path with the employee code appended becomes the dialog's initial file name.
        ' Every path the dialog returns in FileNames is added to the list as-is.
        Dim BackupPath As String = Clsmain.GetEnter2("SettingSystemHR", "BackupPathDoc") & EmployeeCodeR

        openFileDialog.FilterIndex = 1
        openFileDialog.Title = Clsmain.GetMsg("SelectImageN")
        openFileDialog.FileName = BackupPath
        If openFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            imageListView1.Items.AddRange(openFileDialog.FileNames)
        End If
    End Sub


    Public Sub New()
        InitializeComponent()
        Dim assemblies As System.Reflection.Assembly = System.Reflection.Assembly.GetAssembly(GetType(Manina.Windows.Forms.ImageListView))
        ' Replaces the list's default renderer, so the hint cycling in DemoRenderer applies from
        ' the start.
        imageListView1.SetRenderer(New DemoRenderer())
    End Sub

    Private Sub renderertoolStripComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Rotates each selected file 90 degrees clockwise and overwrites it in place. The bytes are
    ''' read fully into memory first, so no file handle is held open when Save writes back to the
    ''' same path.
    ''' </summary>
    Private Sub rotateCWToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rotateCWToolStripButton.Click
        For Each item As Manina.Windows.Forms.ImageListViewItem In imageListView1.SelectedItems
            item.BeginEdit()

            Using ms As New MemoryStream(File.ReadAllBytes(item.FileName))
            Using image As System.Drawing.Image = System.Drawing.Image.FromStream(ms)
                image.RotateFlip(System.Drawing.RotateFlipType.Rotate90FlipNone)
                image.Save(item.FileName)
            End Using
            End Using

            ' Update makes the list reload the item from the rewritten file. BeginEdit and EndEdit
            ' bracket the change for that item.
            item.Update()
            item.EndEdit()
        Next
    End Sub

    Private Sub removeToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Layout is suspended while the selected items are removed and resumed with True, so the
        ' list lays out once at the end instead of after each removal.
        imageListView1.SuspendLayout()
        For Each item As Manina.Windows.Forms.ImageListViewItem In imageListView1.SelectedItems
            imageListView1.Items.Remove(item)
        Next
        imageListView1.ResumeLayout(True)
    End Sub

    ''' <summary>
    ''' Same as the clockwise rotate, but Rotate270 turns each selected file 90 degrees
    ''' counterclockwise before overwriting it.
    ''' </summary>
    Private Sub rotateCCWToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rotateCCWToolStripButton.Click
        For Each item As Manina.Windows.Forms.ImageListViewItem In imageListView1.SelectedItems
            item.BeginEdit()

            Using ms As New MemoryStream(File.ReadAllBytes(item.FileName))
            Using image As System.Drawing.Image = System.Drawing.Image.FromStream(ms)
                image.RotateFlip(System.Drawing.RotateFlipType.Rotate270FlipNone)
                image.Save(item.FileName)
            End Using
            End Using

            item.Update()
            item.EndEdit()
        Next
    End Sub

    ''' <summary>
    ''' Despite its name, this runs on Print.Click and opens each selected file with its associated
    ''' program. The outer Try silently ends the loop on any error outside the per-file launch.
    ''' </summary>
    Private Sub removeAllToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print.Click

        Try
            For Each item As Manina.Windows.Forms.ImageListViewItem In imageListView1.SelectedItems

                Dim BackupPath As String = Clsmain.GetEnter2("SettingSystemHR", "BackupPathDoc")

                Dim ImagePath As String = item.FileName.ToString

                ' Opens the file with its associated program. An exception for one file is
                ' reported and the loop goes on to the next selected item.
                Try
                    Diagnostics.Process.Start(ImagePath)
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show(ex.Message)
                End Try
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list from the database. Any existing items are cleared before the query
    ''' runs, and any error is shown in a message box with the list left as far as it got.
    ''' </summary>
    Private Sub LoadDocument()


        Try
            imageListView1.Items.Clear()
            Dim Where As String = ""

            ' CmbOrder index 0, 1 or 2 selects the sort column. Any other index leaves Where
            ' empty, so rows come back in whatever order the server returns them.
            If CmbOrder.SelectedIndex = 0 Then
                Where = " order by DocumentName "
            ElseIf CmbOrder.SelectedIndex = 1 Then
                Where = " order by DocumenLoaction "
            ElseIf CmbOrder.SelectedIndex = 2 Then
                Where = " order by DocumentDate "
            End If

            ' cmbType picks the filter. Index 0 returns all of the employee's rows. Index 1
            ' matches names containing the search text, so "inv" gives DocumentName like '%inv%'.
            ' Index 2 matches locations starting with it, giving like 'inv%'. A Nothing employee
            ' code is sent as an empty string.
            If cmbType.SelectedIndex = 0 Then
                Ad = New SqlDataAdapter("Select * from Documents where EmployeeCode = @EmployeeCode " & Where & "", SqlConstring)
                Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", If(EmployeeCodeR, ""))
            ElseIf cmbType.SelectedIndex = 1 Then
                Ad = New SqlDataAdapter("Select * from Documents where EmployeeCode = @EmployeeCode and DocumentName like '%' + @Search + '%' " & Where & "", SqlConstring)
                Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", If(EmployeeCodeR, ""))
                Ad.SelectCommand.Parameters.AddWithValue("@Search", TxtSearch.Text)
            ElseIf cmbType.SelectedIndex = 2 Then
                Ad = New SqlDataAdapter("Select * from Documents where EmployeeCode = @EmployeeCode and DocumenLoaction like @Search + '%' " & Where & "", SqlConstring)
                Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", If(EmployeeCodeR, ""))
                Ad.SelectCommand.Parameters.AddWithValue("@Search", TxtSearch.Text)
            End If

            ' The command builder derives insert, update and delete commands from Ad's select, so
            ' it must be recreated whenever Ad is.
            cmd = New SqlCommandBuilder(Ad)

            ' Clearing first keeps rows from the previous search from mixing with the new results.
            Tb.Clear()
            Ad.Fill(Tb)

            Dim BackupPath As String = Clsmain.GetEnter2("SettingSystemHR", "BackupPathDoc")

            ' With zero rows this declares fileNames(-1), which is an empty array, so AddRange
            ' adds nothing.
            Dim fileNames(Tb.Rows.Count - 1) As String
            For i = 0 To Tb.Rows.Count - 1

                ' TryCast yields Nothing for a DBNull or non-byte value. The file is then not
                ' written, but its path is still added to the list.
                Dim bytImageData As Byte() = TryCast(Tb.Rows(i).Item("DocumentImages"), Byte())
                ' Example: backup path "D:\Docs", employee code "E01" and DocumentPath "a.jpg"
                ' give "D:\Docs\E01\a.jpg".
                Dim imagePath As String = BackupPath & "\" & EmployeeCodeR & "\" & Tb.Rows(i).Item("DocumentPath").ToString

                If Not Directory.Exists(BackupPath & "\" & EmployeeCodeR) Then
                    Directory.CreateDirectory(BackupPath & "\" & EmployeeCodeR)
                End If

                If bytImageData IsNot Nothing Then
                    ' FileMode.Create overwrites any file already at that path, so each load
                    ' refreshes the disk copy from the database.
                    Using flImage As New FileStream(imagePath, FileMode.Create, FileAccess.Write)
                        flImage.Write(bytImageData, 0, bytImageData.Length)
                        flImage.Flush()
                        flImage.Close()
                    End Using
                End If
                fileNames(i) = BackupPath & "\" & EmployeeCodeR & "\" & Tb.Rows(i).Item("DocumentPath").ToString
            Next
            imageListView1.Items.AddRange(fileNames)
            ' Each reload resets the thumbnail size to 120 by 120, overriding any size the user
            ' picked from the menu.
            imageListView1.ThumbnailSize = New Size(120, 120)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub thumbnailsToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles thumbnailsToolStripButton.Click
        imageListView1.View = Manina.Windows.Forms.View.Thumbnails
    End Sub

    Private Sub galleryToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles galleryToolStripButton.Click
        imageListView1.View = Manina.Windows.Forms.View.Gallery
    End Sub

    Private Sub paneToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles paneToolStripButton.Click
        imageListView1.View = Manina.Windows.Forms.View.Pane
    End Sub

    Private Sub detailsToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles detailsToolStripButton.Click
        imageListView1.View = Manina.Windows.Forms.View.Details
    End Sub

    Private Sub x48ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles x48ToolStripMenuItem.Click
        imageListView1.ThumbnailSize = New System.Drawing.Size(48, 48)
    End Sub

    Private Sub x96ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles x96ToolStripMenuItem.Click
        imageListView1.ThumbnailSize = New System.Drawing.Size(96, 96)
    End Sub

    Private Sub x120ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles x120ToolStripMenuItem.Click
        imageListView1.ThumbnailSize = New System.Drawing.Size(120, 120)
    End Sub

    Private Sub x150ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles x150ToolStripMenuItem.Click
        imageListView1.ThumbnailSize = New System.Drawing.Size(150, 150)
    End Sub

    Private Sub x200ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles x200ToolStripMenuItem.Click
        imageListView1.ThumbnailSize = New System.Drawing.Size(200, 200)
    End Sub

    Private Sub imageListView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imageListView1.SelectionChanged
        UpdateStatus()
    End Sub

    Private Sub imageListView1_ThumbnailCached(ByVal sender As System.Object, ByVal e As Manina.Windows.Forms.ThumbnailCachedEventArgs) Handles imageListView1.ThumbnailCached
        ' Shows the cached item's text and starts timerStatus. When the timer ticks, the counts
        ' replace the message and the timer stops itself.
        UpdateStatus(String.Format("Cached image: {0}", e.Item.Text))
        timerStatus.Enabled = True
    End Sub

    Private Sub timerStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerStatus.Tick
        UpdateStatus()
        timerStatus.Enabled = False
    End Sub

    Private Sub UpdateStatus(ByVal text As String)
        toolStripStatusLabel.Text = text
    End Sub
    ''' <summary>
    ''' With 10 items and 3 selected, this shows "10 images (3 selected)". With no selection it
    ''' shows "10 images", and with an empty list it shows "Ready".
    ''' </summary>
    Private Sub UpdateStatus()
        If imageListView1.Items.Count = 0 Then
            UpdateStatus("Ready")
        ElseIf imageListView1.SelectedItems.Count = 0 Then
            UpdateStatus(String.Format("{0} images", imageListView1.Items.Count))
        Else
            UpdateStatus(String.Format("{0} images ({1} selected)", imageListView1.Items.Count, imageListView1.SelectedItems.Count))
        End If
    End Sub
    Private Sub cmbType_Click(sender As Object, e As EventArgs) Handles cmbType.Click

    End Sub

    Private Sub cmbType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbType.SelectedIndexChanged
        ' The search box is disabled for index 0 because that query takes no search parameter.
        If cmbType.SelectedIndex = 0 Then
            TxtSearch.Enabled = False
        Else
            TxtSearch.Enabled = True
        End If
        TxtSearch.Focus()
    End Sub

    ''' <summary>
    ''' Reloads on every keystroke, so each character typed runs a new query and rewrites the files.
    ''' </summary>
    Private Sub TxtSearch_TextChanged(sender As Object, e As EventArgs) Handles TxtSearch.TextChanged
        LoadDocument()
    End Sub

    Private Sub FrmAllDocuments_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting these indexes raises their SelectedIndexChanged handlers. The CmbOrder change
        ' already runs LoadDocument, and the explicit call then runs it again.
        cmbType.SelectedIndex = 0
        CmbOrder.SelectedIndex = 0
        LoadDocument()
    End Sub

    Private Sub CmbOrder_Click(sender As Object, e As EventArgs) Handles CmbOrder.Click

    End Sub

    Private Sub CmbOrder_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbOrder.SelectedIndexChanged
        LoadDocument()
    End Sub

    ''' <summary>
    ''' Keeps a cycle of hint texts. current steps once every 5000 ms and wraps to 0 after the last
    ''' of the five texts. The timer only runs while the list is empty.
    ''' </summary>
    Private Class DemoRenderer
        Inherits Manina.Windows.Forms.ImageListView.ImageListViewRenderer
        Dim infoTexts() As String = New String() {"Start by adding some image files.", "You can switch between Thumbnails, Gallery, Pane and Details view modes.", "In Details mode, ImageListView displays image properties in columns.", "The appearance of ImageListView can be customized to a great extent." & vbCrLf & "Try selecting a different renderer from the drop down.", "Size of generated thumbnails can be customized." & vbCrLf & "ImageListView will try to extract embedded Exif thumbnails if possible."}
        Dim infoLocations() As Integer = New Integer() {23, 190, 244, 360, 490}
        Dim current As Integer = 0
        Dim infoTimer As System.Windows.Forms.Timer = New System.Windows.Forms.Timer()

        Public Sub New()
            infoTimer.Interval = 5000
            AddHandler infoTimer.Tick, AddressOf infoTimer_Tick
            infoTimer.Enabled = True
        End Sub

        Private Sub infoTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
            current += 1
            ' With five texts, current runs 0 to 4, then returns to 0 on the next tick.
            If current = infoTexts.Length Then
                current = 0
            End If
            ' Refresh repaints the list so the overlay is drawn again for the new index.
            Me.ImageListView.Refresh()
        End Sub

        Public Overrides Sub Dispose()
            ' The timer was created by this renderer, so it is disposed here before the base
            ' renderer.
            infoTimer.Dispose()
            MyBase.Dispose()
        End Sub

        Public Overrides Sub InitializeGraphics(ByVal g As System.Drawing.Graphics)
            MyBase.InitializeGraphics(g)
            g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        End Sub

        ''' <summary>
        ''' Turns the hint cycle on or off during each overlay paint. An empty list restarts it from
        ''' the first text if it was stopped, and any items stop it.
        ''' </summary>
        Public Overrides Sub DrawOverlay(ByVal g As System.Drawing.Graphics, ByVal bounds As System.Drawing.Rectangle)
            If (Me.ImageListView.Items.Count = 0) Then
                If Not infoTimer.Enabled Then
                    current = 0
                    infoTimer.Enabled = True
                End If
            Else
                infoTimer.Enabled = False
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Wraps a Type so that ToString returns only the type's name, which is what a combo box shows
    ''' for the item.
    ''' </summary>
    Private Structure RendererItem
        Public [Type] As System.Type

        Public Overrides Function ToString() As String
            Return Me.Type.Name
        End Function

        Public Sub New(ByVal type__1 As System.Type)
            Me.Type = type__1
        End Sub
    End Structure
End Class
End Namespace
