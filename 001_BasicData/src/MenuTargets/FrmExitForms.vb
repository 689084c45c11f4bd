''' <summary>
''' Screen not yet written: the class the main window opens (Exit permission form), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmExitForms
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmExitForms"
        Me.Text = "Exit permission form"
    End Sub
End Class
