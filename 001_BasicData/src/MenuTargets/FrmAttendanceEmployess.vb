''' <summary>
''' Screen not yet written: the class the main window opens (Manual attendance), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmAttendanceEmployess
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmAttendanceEmployess"
        Me.Text = "Manual attendance"
    End Sub
End Class
