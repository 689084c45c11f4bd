''' <summary>
''' Screen not yet written: the class the main window opens (Payroll sheets), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmPayrollEmp
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmPayrollEmp"
        Me.Text = "Payroll sheets"
    End Sub
End Class
