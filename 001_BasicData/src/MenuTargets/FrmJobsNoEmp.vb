''' <summary>
''' Screen not yet written: the class the main window opens (Job numbers), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmJobsNoEmp
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmJobsNoEmp"
        Me.Text = "Job numbers"
    End Sub
End Class
