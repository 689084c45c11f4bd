''' <summary>
''' Screen not yet written: the class the main window opens (Database maintenance), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmProgressBackup
    Inherits System.Windows.Forms.Form

    ' "M" when MainMDI opens it for database maintenance (Ctrl+M).
    Public TR As String = ""

    Public Sub New()
        Me.Name = "FrmProgressBackup"
        Me.Text = "Database maintenance"
    End Sub
End Class
