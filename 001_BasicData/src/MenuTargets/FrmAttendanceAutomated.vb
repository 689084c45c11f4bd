''' <summary>
''' Screen not yet written: the class the main window opens (Automated attendance), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmAttendanceAutomated
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmAttendanceAutomated"
        Me.Text = "Automated attendance"
    End Sub
End Class
