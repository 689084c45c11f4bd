''' <summary>
''' Screen not yet written: the class the main window opens (Import attendance from a text file), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmAttendanceNotes
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmAttendanceNotes"
        Me.Text = "Import attendance from a text file"
    End Sub
End Class
