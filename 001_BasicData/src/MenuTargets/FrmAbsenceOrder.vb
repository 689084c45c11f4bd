''' <summary>
''' Screen not yet written: the class the main window opens (Absence orders), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmAbsenceOrder
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmAbsenceOrder"
        Me.Text = "Absence orders"
    End Sub
End Class
