''' <summary>
''' Screen not yet written: the class the main window opens (Departments), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmDepartment
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmDepartment"
        Me.Text = "Departments"
    End Sub
End Class
