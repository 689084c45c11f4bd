''' <summary>
''' Screen not yet written: the class the main window opens (About), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmAboutBox
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmAboutBox"
        Me.Text = "About"
    End Sub
End Class
