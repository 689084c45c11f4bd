''' <summary>
''' Screen not yet written: the class the main window opens (Official holidays), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmLeaveYear
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmLeaveYear"
        Me.Text = "Official holidays"
    End Sub
End Class
