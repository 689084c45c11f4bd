''' <summary>
''' Screen not yet written: the class the main window opens (Company setup), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmSettingSetup
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmSettingSetup"
        Me.Text = "Company setup"
    End Sub
End Class
