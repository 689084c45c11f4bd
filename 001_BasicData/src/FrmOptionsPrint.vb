' Lets the user pick a print mode and leaves the choice in the shared PrintOpID when the form
' closes. Cancel clears it to an empty string, and Print sets it to "1", "2" or "3".
Imports System.Data.SqlClient


Public Class FrmOptionsPrint
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim Clsmain As New Classes.ClsClasses

    Private Sub FrmOptionsPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both titles append the same EmployeeNameA lookup, keyed by BranchID and EmployeeCodeR.
        ' The Arabic prefix is used only when currentLanguage is exactly "ar-Sa".
        If currentLanguage = "ar-Sa" Then
            Me.Text = "خيارات الطباعه / " & Clsmain.GetEnter6("EmployeesDetails", "EmployeeNameA", "BranchID", BranchID, "EmployeeCode", EmployeeCodeR)
        Else
            Me.Text = "Print Option / " & Clsmain.GetEnter6("EmployeesDetails", "EmployeeNameA", "BranchID", BranchID, "EmployeeCode", EmployeeCodeR)
        End If
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        PrintOpID = ""
        Me.Close()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' Only the first checked option counts. If none is checked, PrintOpID keeps its earlier
        ' value.
        If RBPrintOnly.Checked() = True Then
            PrintOpID = "1"
        ElseIf RBPrintAll.Checked() = True Then
            PrintOpID = "2"
        ElseIf RbEmpStat.Checked() = True Then
            PrintOpID = "3"
        End If
        Me.Close()
    End Sub

    Private Sub RBPrintOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBPrintOnly.CheckedChanged

    End Sub
End Class
