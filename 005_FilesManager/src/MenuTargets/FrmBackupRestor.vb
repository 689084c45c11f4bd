''' <summary>
''' Screen not yet written: the class the main window opens (Backup and restore), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmBackupRestor
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmBackupRestor"
        Me.Text = "Backup and restore"
    End Sub
End Class
