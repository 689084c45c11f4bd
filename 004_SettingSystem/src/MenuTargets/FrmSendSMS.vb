''' <summary>
''' Screen not yet written: the class the main window opens (Send SMS), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmSendSMS
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmSendSMS"
        Me.Text = "Send SMS"
    End Sub
End Class
