''' <summary>
''' Screen not yet written: the class the main window opens (Movement chart), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmChartData
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmChartData"
        Me.Text = "Movement chart"
    End Sub
End Class
