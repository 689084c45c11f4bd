''' <summary>
''' Screen not yet written: the class the main window opens (Employees chart), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmEmployessMap
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmEmployessMap"
        Me.Text = "Employees chart"
    End Sub
End Class
