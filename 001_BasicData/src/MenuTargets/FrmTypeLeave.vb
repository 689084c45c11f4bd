''' <summary>
''' Screen not yet written: the class the main window opens (Leave types), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmTypeLeave
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmTypeLeave"
        Me.Text = "Leave types"
    End Sub
End Class
