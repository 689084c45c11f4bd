''' <summary>
''' Screen not yet written: the class the main window opens (Professions), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmProfessions
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmProfessions"
        Me.Text = "Professions"
    End Sub
End Class
