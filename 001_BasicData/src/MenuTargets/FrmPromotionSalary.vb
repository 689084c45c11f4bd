''' <summary>
''' Screen not yet written: the class the main window opens (Salary promotion), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmPromotionSalary
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmPromotionSalary"
        Me.Text = "Salary promotion"
    End Sub
End Class
