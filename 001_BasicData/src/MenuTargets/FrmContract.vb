''' <summary>
''' Screen not yet written: the class the main window opens (Contracts, salaries and allowances), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmContract
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmContract"
        Me.Text = "Contracts, salaries and allowances"
    End Sub
End Class
