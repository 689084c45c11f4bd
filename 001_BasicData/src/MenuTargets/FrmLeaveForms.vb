''' <summary>
''' Screen not yet written: the class the main window opens (Leave request form), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmLeaveForms
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmLeaveForms"
        Me.Text = "Leave request form"
    End Sub
End Class
