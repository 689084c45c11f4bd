''' <summary>
''' Screen not yet written: the class the main window opens (Sponsorship transfer form), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmNewTransferVisaForms
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmNewTransferVisaForms"
        Me.Text = "Sponsorship transfer form"
    End Sub
End Class
