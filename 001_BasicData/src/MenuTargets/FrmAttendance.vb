''' <summary>
''' Screen not yet written: the class the main window opens (Work period settings), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmAttendance
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmAttendance"
        Me.Text = "Work period settings"
    End Sub
End Class
