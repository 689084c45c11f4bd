''' <summary>
''' Screen not yet written: the class the main window opens (Social insurance), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmOtherData
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmOtherData"
        Me.Text = "Social insurance"
    End Sub
End Class
