''' <summary>
''' Screen not yet written: the class the main window opens (Employee exit), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmExitData
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmExitData"
        Me.Text = "Employee exit"
    End Sub
End Class
