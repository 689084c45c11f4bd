''' <summary>
''' Screen not yet written: the class the main window opens (Bank payment statement), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmPayrollStatmentsBanks
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmPayrollStatmentsBanks"
        Me.Text = "Bank payment statement"
    End Sub
End Class
