' Stand-in for the ImageListView control (Manina.Windows.Forms), which can't be had here: a plain working list of
' image files shown as thumbnails, built on a ListView (large icons for Thumbnails, Gallery and Pane; a table of name,
' folder, size and date for Details). Only the members the program uses. A renderer is not a painter here: its
' InitializeGraphics and DrawOverlay are called each time the list is laid out anew.
Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' Keeps a list of items and a WinForms ListView in step: the item collection adds, removes or
''' clears items and calls the owner's AddRow, RemoveRow and ClearRows, which change the rows and
''' the ImageList thumbnails under each item's Key. Each row's Tag holds its item, which is how
''' SelectedItems maps rows back. ShowItem reads the file, draws a centred thumbnail, falling back
''' to ErrorImage or DefaultImage when that fails, and raises ThumbnailCached. Unlike the library,
''' which builds thumbnails on a background thread, this stub builds each one synchronously on the
''' calling thread when the item is added or updated.
''' </summary>
Public Enum View
    Thumbnails
    Gallery
    Pane
    Details
End Enum

Public Class ImageListView
    Inherits Control

    Private ReadOnly _list As New ListView With {.Dock = DockStyle.Fill, .HideSelection = False}
    Private ReadOnly _thumbnails As New ImageList With {.ColorDepth = ColorDepth.Depth32Bit}
    Private _view As View = View.Thumbnails
    Private _renderer As ImageListViewRenderer

    Public Event SelectionChanged As EventHandler
    Public Event ThumbnailCached As ThumbnailCachedEventHandler

    Public Sub New()
        Items = New ImageListViewItemCollection(Me)
        ThumbnailSize = New Size(96, 96)
        _list.LargeImageList = _thumbnails
        _list.Columns.Add("Name", 200)
        _list.Columns.Add("Folder", 250)
        _list.Columns.Add("Size", 80, HorizontalAlignment.Right)
        _list.Columns.Add("Modified", 140)
        AddHandler _list.SelectedIndexChanged, Sub(s As Object, e As EventArgs) RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        Controls.Add(_list)
        ApplyView()
    End Sub

    Public ReadOnly Property Items As ImageListViewItemCollection

    ' The selected items, as they are now.
    Public ReadOnly Property SelectedItems As IList(Of ImageListViewItem)
        Get
            Dim selected As New List(Of ImageListViewItem)
            For Each row As ListViewItem In _list.SelectedItems
                selected.Add(DirectCast(row.Tag, ImageListViewItem))
            Next
            Return selected.AsReadOnly()
        End Get
    End Property

    Public Property View As View
        Get
            Return _view
        End Get
        Set(ByVal value As View)
            _view = value
            ApplyView()
        End Set
    End Property

    Public Property ThumbnailSize As Size
        Get
            Return _thumbnails.ImageSize
        End Get
        Set(ByVal value As Size)
            If value = _thumbnails.ImageSize Then Return
            ' ImageList takes sizes up to 256 pixels.
            _thumbnails.ImageSize = New Size(Math.Min(256, Math.Max(1, value.Width)), Math.Min(256, Math.Max(1, value.Height)))
            For Each item As ImageListViewItem In Items
                item.Update()
            Next
            ApplyView()
        End Set
    End Property

    ' Shown for an item whose file is being read; ErrorImage for one that is no image.
    Public Property DefaultImage As Image
    Public Property ErrorImage As Image

    Public Property HeaderFont As Font
        Get
            Return _list.Font
        End Get
        Set(ByVal value As Font)
            _list.Font = value
        End Set
    End Property

    Public Sub SetRenderer(ByVal renderer As ImageListViewRenderer)
        If _renderer IsNot Nothing Then _renderer.Dispose()
        _renderer = renderer
        If renderer IsNot Nothing Then renderer.ImageListView = Me
        ApplyView()
    End Sub

    Public Overrides Sub Refresh()
        MyBase.Refresh()
        RunRenderer()
    End Sub

    Private Sub ApplyView()
        _list.View = If(_view = View.Details, System.Windows.Forms.View.Details, System.Windows.Forms.View.LargeIcon)
        RunRenderer()
    End Sub

    Private Sub RunRenderer()
        If _renderer Is Nothing OrElse Not _list.IsHandleCreated Then Return
        Using g As Graphics = _list.CreateGraphics()
            _renderer.InitializeGraphics(g)
            _renderer.DrawOverlay(g, _list.ClientRectangle)
        End Using
    End Sub

    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        RunRenderer()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If _renderer IsNot Nothing Then _renderer.Dispose()
            _thumbnails.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend Sub AddRow(ByVal item As ImageListViewItem)
        Dim row As New ListViewItem(New String() {"", "", "", ""}) With {.Tag = item}
        item.Row = row
        _list.Items.Add(row)
        ShowItem(item)
        RunRenderer()
    End Sub

    Friend Sub RemoveRow(ByVal item As ImageListViewItem)
        If item.Row Is Nothing Then Return
        _list.Items.Remove(item.Row)
        _thumbnails.Images.RemoveByKey(item.Key)
        item.Row = Nothing
        RunRenderer()
    End Sub

    Friend Sub ClearRows()
        _list.Items.Clear()
        _thumbnails.Images.Clear()
        RunRenderer()
    End Sub

    ' Reads the item's file anew: its thumbnail and its details.
    Friend Sub ShowItem(ByVal item As ImageListViewItem)
        Dim row As ListViewItem = item.Row
        If row Is Nothing Then Return
        _thumbnails.Images.RemoveByKey(item.Key)
        Dim info As New FileInfo(item.FileName)
        row.Text = item.Text
        row.SubItems(1).Text = item.FileName.Substring(0, Math.Max(0, item.FileName.LastIndexOfAny(New Char() {"\"c, "/"c})))
        row.SubItems(2).Text = If(info.Exists, (info.Length \ 1024 + 1).ToString() & " KB", "")
        row.SubItems(3).Text = If(info.Exists, info.LastWriteTime.ToString("g"), "")
        Dim thumb As Image = Nothing
        Try
            ' Read through a copy of the bytes, so the file stays free to be rewritten (rotations save over it).
            Using stream As New MemoryStream(File.ReadAllBytes(item.FileName)), picture As Image = Image.FromStream(stream)
                thumb = Thumbnail(picture)
            End Using
        Catch ex As Exception
            thumb = Thumbnail(If(ErrorImage, DefaultImage))
        End Try
        _thumbnails.Images.Add(item.Key, thumb)
        row.ImageKey = item.Key
        RaiseEvent ThumbnailCached(Me, New ThumbnailCachedEventArgs(item))
    End Sub

    ' The picture scaled into the thumbnail size, centred, keeping its proportions (blank for none).
    Private Function Thumbnail(ByVal picture As Image) As Image
        Dim size As Size = _thumbnails.ImageSize
        Dim thumb As New Bitmap(size.Width, size.Height)
        If picture IsNot Nothing Then
            Dim scale As Double = Math.Min(size.Width / picture.Width, size.Height / picture.Height)
            Dim w As Integer = Math.Max(1, CInt(picture.Width * scale))
            Dim h As Integer = Math.Max(1, CInt(picture.Height * scale))
            Using g As Graphics = Graphics.FromImage(thumb)
                g.DrawImage(picture, (size.Width - w) \ 2, (size.Height - h) \ 2, w, h)
            End Using
        End If
        Return thumb
    End Function

    ' Base of a renderer the program hands to SetRenderer.
    Public Class ImageListViewRenderer
        Implements IDisposable

        Public Property ImageListView As ImageListView

        Public Overridable Sub InitializeGraphics(ByVal g As Graphics)
        End Sub

        Public Overridable Sub DrawOverlay(ByVal g As Graphics, ByVal bounds As Rectangle)
        End Sub

        Public Overridable Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Class

Public Class ImageListViewItem
    Private Shared _nextKey As Integer

    Friend ReadOnly Key As String
    Friend Owner As ImageListView
    Friend Row As ListViewItem
    Private _editing As Boolean

    Public Sub New(ByVal fileName As String)
        Me.FileName = fileName
        Text = fileName.Substring(fileName.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
        _nextKey += 1
        Key = "item" & _nextKey
    End Sub

    Public ReadOnly Property FileName As String
    Public Property Text As String

    ' Between BeginEdit and EndEdit the item's file may be rewritten; EndEdit shows it anew.
    Public Sub BeginEdit()
        _editing = True
    End Sub

    Public Sub EndEdit()
        _editing = False
        Update()
    End Sub

    ' Shows the item's file anew (not while it is being edited).
    Public Sub Update()
        If Not _editing AndAlso Owner IsNot Nothing Then Owner.ShowItem(Me)
    End Sub
End Class

Public Class ImageListViewItemCollection
    Implements IEnumerable(Of ImageListViewItem)

    Private ReadOnly _owner As ImageListView
    Private ReadOnly _items As New List(Of ImageListViewItem)

    Friend Sub New(ByVal owner As ImageListView)
        _owner = owner
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return _items.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal index As Integer) As ImageListViewItem
        Get
            Return _items(index)
        End Get
    End Property

    Public Sub AddRange(ByVal fileNames As String())
        For Each name As String In fileNames
            Dim item As New ImageListViewItem(name) With {.Owner = _owner}
            _items.Add(item)
            _owner.AddRow(item)
        Next
    End Sub

    Public Function Remove(ByVal item As ImageListViewItem) As Boolean
        If Not _items.Remove(item) Then Return False
        _owner.RemoveRow(item)
        item.Owner = Nothing
        Return True
    End Function

    Public Sub Clear()
        For Each item As ImageListViewItem In _items
            item.Owner = Nothing
            item.Row = Nothing
        Next
        _items.Clear()
        _owner.ClearRows()
    End Sub

    Public Function GetEnumerator() As IEnumerator(Of ImageListViewItem) Implements IEnumerable(Of ImageListViewItem).GetEnumerator
        Return _items.GetEnumerator()
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return _items.GetEnumerator()
    End Function
End Class

Public Delegate Sub ThumbnailCachedEventHandler(ByVal sender As Object, ByVal e As ThumbnailCachedEventArgs)

Public Class ThumbnailCachedEventArgs
    Inherits EventArgs

    Public Sub New(ByVal item As ImageListViewItem)
        Me.Item = item
    End Sub

    Public ReadOnly Property Item As ImageListViewItem
End Class
