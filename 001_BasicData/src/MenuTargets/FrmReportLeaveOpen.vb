''' <summary>
''' Screen not yet written: the class the main window opens (Open leave balance), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmReportLeaveOpen
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmReportLeaveOpen"
        Me.Text = "Open leave balance"
    End Sub
End Class
