''' <summary>
''' Screen not yet written: the class the main window opens (Tickets report), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmReportTicktNo
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmReportTicktNo"
        Me.Text = "Tickets report"
    End Sub
End Class
