''' <summary>
''' Screen not yet written: the class the main window opens (Settlement report totals), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmReportSettelmentTotal
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmReportSettelmentTotal"
        Me.Text = "Settlement report totals"
    End Sub
End Class
