''' <summary>
''' Screen not yet written: the class the main window opens (E-mail settings), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmEmail_Task
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmEmail_Task"
        Me.Text = "E-mail settings"
    End Sub
End Class
