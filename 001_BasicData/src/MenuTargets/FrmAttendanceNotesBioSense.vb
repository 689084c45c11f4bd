''' <summary>
''' Screen not yet written: the class the main window opens (Import BioSense attendance), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmAttendanceNotesBioSense
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmAttendanceNotesBioSense"
        Me.Text = "Import BioSense attendance"
    End Sub
End Class
