''' <summary>
''' Screen not yet written: the class the main window opens (Fingerprint devices), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmFingerprintDevices
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmFingerprintDevices"
        Me.Text = "Fingerprint devices"
    End Sub
End Class
