''' <summary>
''' Screen not yet written: the class the main window opens (Deduction order), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmDiscounOrder
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmDiscounOrder"
        Me.Text = "Deduction order"
    End Sub
End Class
