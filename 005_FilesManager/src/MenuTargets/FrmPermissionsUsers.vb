''' <summary>
''' Screen not yet written: the class the main window opens (User permissions), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmPermissionsUsers
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmPermissionsUsers"
        Me.Text = "User permissions"
    End Sub
End Class
