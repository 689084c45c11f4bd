''' <summary>
''' Screen not yet written: the class the main window opens (Financial years), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmOpenYears
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmOpenYears"
        Me.Text = "Financial years"
    End Sub
End Class
