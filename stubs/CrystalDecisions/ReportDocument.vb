' Stand-in for the Crystal Reports runtime (CrystalDecisions.CrystalReports.Engine, .Shared, .ReportSource,
' .Windows.Forms), which can't be had here. Crystal is a renderer and is not rebuilt: a report keeps what the program
' hands it (the data set of SetDataSource, the parameter values) and shows it plainly: CrystalReportViewer shows each
' table that has rows in a grid with the parameter names and values; PrintToPrinter prints the same as lines of text
' through a PrintDocument. A report file (.rpt) is not read: Load only takes its name, and a file missing from disk is no error.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared

Namespace CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private _dataDefinition As New DataDefinition()
        Private ReadOnly _reportDefinition As New ReportDefinition()

        ' The path handed to Load.
        Public ReadOnly Property FileName As String = ""

        ' The data handed to SetDataSource, as it was then (a copy: the program may clear its tables afterwards).
        Public ReadOnly Property DataSource As DataSet

        Public ReadOnly Property DataDefinition As DataDefinition
            Get
                Return _dataDefinition
            End Get
        End Property

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return _reportDefinition
            End Get
        End Property

        ' The report's name: the file name without folder and extension, else the class name.
        Public ReadOnly Property Name As String
            Get
                If FileName = "" Then Return Me.GetType().Name
                Return IO.Path.GetFileNameWithoutExtension(FileName.Replace("\"c, "/"c))
            End Get
        End Property

        Public Overridable Sub Load(ByVal path As String)
            _FileName = If(path, "")
            _DataSource = Nothing
            _dataDefinition = New DataDefinition()
        End Sub

        Public Overridable Sub SetDataSource(ByVal dataSet As DataSet)
            _DataSource = If(dataSet Is Nothing, Nothing, dataSet.Copy())
        End Sub

        ' Prints the report's text (name, parameters, tables); start and end page 0 print all pages.
        Public Overridable Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim lines As List(Of String) = TextLines()
            Dim nextLine As Integer = 0
            Dim page As Integer = 0
            Using doc As New PrintDocument()
                doc.DocumentName = Name
                doc.PrinterSettings.Copies = CShort(nCopies)
                doc.PrinterSettings.Collate = collated
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Using font As New Font(FontFamily.GenericSansSerif, 9)
                            Dim lineHeight As Single = font.GetHeight(e.Graphics)
                            Dim emSize As Single = lineHeight * font.FontFamily.GetEmHeight(font.Style) / font.FontFamily.GetLineSpacing(font.Style)
                            Dim perPage As Integer = Math.Max(1, CInt(Math.Floor(e.MarginBounds.Height / lineHeight)))
                            page += 1
                            If page < startPageN Then
                                nextLine = Math.Min(lines.Count, (startPageN - 1) * perPage)
                                page = startPageN
                            End If
                            Dim y As Single = e.MarginBounds.Top
                            For i As Integer = 1 To perPage
                                If nextLine >= lines.Count Then Exit For
                                ' Drawn as a filled outline: Mono's printing places and sizes DrawString text wrongly.
                                Using outline As New GraphicsPath()
                                    outline.AddString(lines(nextLine), font.FontFamily, CInt(font.Style), emSize, New PointF(e.MarginBounds.Left, y), StringFormat.GenericDefault)
                                    e.Graphics.FillPath(Brushes.Black, outline)
                                End Using
                                y += lineHeight
                                nextLine += 1
                            Next
                            e.HasMorePages = nextLine < lines.Count AndAlso (endPageN <= 0 OrElse page < endPageN)
                        End Using
                    End Sub
                doc.Print()
            End Using
        End Sub

        ' What the report shows, as lines: its name, each parameter with its values, each table that has rows with its rows.
        Friend Function TextLines() As List(Of String)
            Dim lines As New List(Of String) From {Name, ""}
            For Each p As ParameterFieldDefinition In DataDefinition.ParameterFields
                lines.Add(p.Name & ": " & p.ValueText)
            Next
            If DataSource IsNot Nothing Then
                For Each t As DataTable In DataSource.Tables
                    If t.Rows.Count = 0 Then Continue For
                    lines.Add("")
                    lines.Add(t.TableName)
                    Dim cells As New List(Of String)
                    For Each c As DataColumn In t.Columns
                        cells.Add(c.ColumnName)
                    Next
                    lines.Add(String.Join(" | ", cells))
                    For Each r As DataRow In t.Rows
                        cells.Clear()
                        For Each v As Object In r.ItemArray
                            cells.Add(If(TypeOf v Is Byte(), "(image)", Convert.ToString(v)))
                        Next
                        lines.Add(String.Join(" | ", cells))
                    Next
                Next
            End If
            Return lines
        End Function
    End Class

    ' Base of the program's generated report classes; they override the three properties.
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String = ""
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String = ""
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New ParameterFieldDefinitions()
    End Class

    ' The report's parameters. Without a report file to declare them, a name asked for is declared on first use.
    Public Class ParameterFieldDefinitions
        Implements IEnumerable(Of ParameterFieldDefinition)

        Private ReadOnly _items As New List(Of ParameterFieldDefinition)

        Default Public ReadOnly Property Item(ByVal index As Integer) As ParameterFieldDefinition
            Get
                Return _items(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As ParameterFieldDefinition
            Get
                Dim p As ParameterFieldDefinition = _items.Find(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
                If p Is Nothing Then
                    p = New ParameterFieldDefinition(name)
                    _items.Add(p)
                End If
                Return p
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of ParameterFieldDefinition) Implements IEnumerable(Of ParameterFieldDefinition).GetEnumerator
            Return _items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class ParameterFieldDefinition
        Implements IParameterField

        Private _values As New ParameterValues()

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String

        ' A copy of the applied values; ApplyCurrentValues stores the changed copy.
        Public ReadOnly Property CurrentValues As ParameterValues
            Get
                Dim copy As New ParameterValues()
                For Each v As ParameterValue In _values
                    copy.Add(v)
                Next
                Return copy
            End Get
        End Property

        Public Sub ApplyCurrentValues(ByVal values As ParameterValues)
            _values = If(values, New ParameterValues())
        End Sub

        ' The discrete values, joined with ", ".
        Friend Function ValueText() As String
            Dim texts As New List(Of String)
            For Each v As ParameterValue In _values
                If TypeOf v Is ParameterDiscreteValue Then texts.Add(Convert.ToString(DirectCast(v, ParameterDiscreteValue).Value))
            Next
            Return String.Join(", ", texts)
        End Function
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections()
    End Class

    Public Class Sections
        Private ReadOnly _items As New List(Of Section)

        Friend Sub New()
            For i As Integer = 1 To 5
                _items.Add(New Section("Section" & i))
            Next
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                Return _items(index)
            End Get
        End Property
    End Class

    Public Class Section
        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String
    End Class

End Namespace
