''' <summary>
''' Screen not yet written: the class the main window opens (SMS settings), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmSMS_Email_Task
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmSMS_Email_Task"
        Me.Text = "SMS settings"
    End Sub
End Class
