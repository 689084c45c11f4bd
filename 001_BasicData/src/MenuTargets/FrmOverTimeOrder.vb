''' <summary>
''' Screen not yet written: the class the main window opens (Overtime orders), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmOverTimeOrder
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmOverTimeOrder"
        Me.Text = "Overtime orders"
    End Sub
End Class
