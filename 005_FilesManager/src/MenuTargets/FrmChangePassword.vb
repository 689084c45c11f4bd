''' <summary>
''' Screen not yet written: the class the main window opens (Change user password), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmChangePassword
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmChangePassword"
        Me.Text = "Change user password"
    End Sub
End Class
