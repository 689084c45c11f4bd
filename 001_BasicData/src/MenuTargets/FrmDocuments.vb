''' <summary>
''' Screen not yet written: the class the main window opens (Employee documents), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmDocuments
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmDocuments"
        Me.Text = "Employee documents"
    End Sub
End Class
