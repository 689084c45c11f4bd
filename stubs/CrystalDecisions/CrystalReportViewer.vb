' Stand-in for the Crystal Reports viewer control (CrystalDecisions.Windows.Forms.CrystalReportViewer).
' It shows what the program handed the report, on one scrolling page: its name, a grid of the parameter names and
' values, and each table of the data set given to SetDataSource that has rows in a read-only grid (a typed data set
' holds many empty tables the report doesn't use).
Imports CrystalDecisions.CrystalReports.Engine

Namespace Windows.Forms

    Public Enum ToolPanelViewType
        None
    End Enum

    Public Class CrystalReportViewer
        Inherits UserControl

        Private _reportSource As Object

        Public Property ActiveViewIndex As Integer
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""
        Public Property ToolPanelView As ToolPanelViewType

        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(ByVal value As Object)
                _reportSource = value
                ShowReport()
            End Set
        End Property

        ' The grids are not scaled.
        Public Sub Zoom(ByVal zoomFactor As Integer)
        End Sub

        Private Sub ShowReport()
            SuspendLayout()
            While Controls.Count > 0
                Controls(0).Dispose()
            End While
            Dim report As ReportDocument = TryCast(_reportSource, ReportDocument)
            If report IsNot Nothing Then
                ' One scrolling page: the report's name, its parameters, then each table, one under the other.
                Dim blocks As New List(Of Control)
                blocks.Add(NewTitle(report.Name, 12))
                Dim parameters As New DataTable("Parameters")
                parameters.Columns.Add("Name")
                parameters.Columns.Add("Value")
                For Each p As ParameterFieldDefinition In report.DataDefinition.ParameterFields
                    parameters.Rows.Add(p.Name, p.ValueText())
                Next
                blocks.Add(NewGrid(parameters))
                If report.DataSource IsNot Nothing Then
                    For Each t As DataTable In report.DataSource.Tables
                        If t.Rows.Count = 0 Then Continue For
                        blocks.Add(NewTitle(t.TableName, 9))
                        blocks.Add(NewGrid(t))
                    Next
                End If
                Dim page As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
                ' Docking takes the last added first, so the blocks go in from the bottom up.
                For i As Integer = blocks.Count - 1 To 0 Step -1
                    page.Controls.Add(blocks(i))
                Next
                Controls.Add(page)
            End If
            ResumeLayout()
        End Sub

        Private Function NewTitle(ByVal text As String, ByVal size As Single) As Label
            Return New Label With {.Text = text, .Dock = DockStyle.Top, .Height = CInt(size * 2.5), .Font = New Font(Font.FontFamily, size, FontStyle.Bold), .TextAlign = ContentAlignment.BottomLeft}
        End Function

        ' A read-only grid as high as its rows and a horizontal scroll bar below them, up to 400 pixels (it scrolls itself past that).
        Private Shared Function NewGrid(ByVal table As DataTable) As DataGridView
            Dim grid As New DataGridView With {.Dock = DockStyle.Top, .ReadOnly = True, .AllowUserToAddRows = False,
                .AllowUserToDeleteRows = False, .DataSource = table}
            grid.Height = Math.Min(400, grid.ColumnHeadersHeight + table.Rows.Count * grid.RowTemplate.Height + SystemInformation.HorizontalScrollBarHeight + 4)
            AddHandler grid.DataBindingComplete, Sub(s As Object, e As DataGridViewBindingCompleteEventArgs) grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            ' A picture column whose bytes are no image shows empty instead of raising an error box.
            AddHandler grid.DataError, Sub(s As Object, e As DataGridViewDataErrorEventArgs) e.ThrowException = False
            Return grid
        End Function
    End Class

End Namespace
