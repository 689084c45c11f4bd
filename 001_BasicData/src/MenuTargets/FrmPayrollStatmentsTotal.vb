''' <summary>
''' Screen not yet written: the class the main window opens (Payroll statement totals), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmPayrollStatmentsTotal
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmPayrollStatmentsTotal"
        Me.Text = "Payroll statement totals"
    End Sub
End Class
