''' <summary>
''' Screen not yet written: the class the main window opens (Employee states), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmEmpStatus
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmEmpStatus"
        Me.Text = "Employee states"
    End Sub
End Class
