''' <summary>
''' Screen not yet written: the class the main window opens (Administrative decisions), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmAdministrativeDecisions
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmAdministrativeDecisions"
        Me.Text = "Administrative decisions"
    End Sub
End Class
