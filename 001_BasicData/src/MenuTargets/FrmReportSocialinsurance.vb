''' <summary>
''' Screen not yet written: the class the main window opens (Social insurance statement), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmReportSocialinsurance
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmReportSocialinsurance"
        Me.Text = "Social insurance statement"
    End Sub
End Class
