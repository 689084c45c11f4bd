''' <summary>
''' Screen not yet written: the class the main window opens (Loan request form), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmLoansForms
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmLoansForms"
        Me.Text = "Loan request form"
    End Sub
End Class
