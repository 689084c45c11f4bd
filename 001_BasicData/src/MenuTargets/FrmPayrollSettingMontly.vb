''' <summary>
''' Screen not yet written: the class the main window opens (Prepare the monthly payroll), with only what its callers use, so that
''' the menu compiles and opens an empty window. The screen itself comes with an issue of its own.
''' </summary>
Public Class FrmPayrollSettingMontly
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FrmPayrollSettingMontly"
        Me.Text = "Prepare the monthly payroll"
    End Sub
End Class
