''' <summary>
''' Screen not yet written: the class the main window opens (System styles), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmStyleSystem
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmStyleSystem"
        Me.Text = "System styles"
    End Sub
End Class
