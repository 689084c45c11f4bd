''' <summary>
''' Screen not yet written: the class the main window opens (Bonus orders), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmBounsOrder
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmBounsOrder"
        Me.Text = "Bonus orders"
    End Sub
End Class
