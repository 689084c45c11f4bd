''' <summary>
''' Screen not yet written: the class the main window opens (Leave report totals), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmReportLeaveSum
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmReportLeaveSum"
        Me.Text = "Leave report totals"
    End Sub
End Class
