''' <summary>
''' Screen not yet written: the class the main window opens (Days of the year), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmDataYear
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmDataYear"
        Me.Text = "Days of the year"
    End Sub
End Class
