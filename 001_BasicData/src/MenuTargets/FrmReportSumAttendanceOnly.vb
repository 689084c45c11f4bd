''' <summary>
''' Screen not yet written: the class the main window opens (Attendance display), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmReportSumAttendanceOnly
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmReportSumAttendanceOnly"
        Me.Text = "Attendance display"
    End Sub
End Class
