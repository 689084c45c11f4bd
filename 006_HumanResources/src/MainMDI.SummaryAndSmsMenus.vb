' Menu handlers that open report, chart and SMS forms as children of this MDI window, and swallow
' any exception silently. The leave, payroll detail and payroll total handlers first pass the new
' form's Name to NOtOpen. When it returns False, they attach the form to this window, maximize the
' main window and show the form. Otherwise they pass the same form name to ISMDIChiled. The
' settlement, chart and SMS handlers skip that check, so each click shows another instance.
Imports BasicData
Imports Accounting
Imports System.Drawing.Printing
Partial Public Class MainMDI
    Inherits System.Windows.Forms.Form

    Private Sub FrmLeaveDetials_Click(sender As Object, e As EventArgs) Handles FrmLeaveDetials.Click
        Try

            ' A new instance is built on every click, even when it ends up unshown, because
            ' NOtOpen is given its Name.
            Dim Frn As New FrmReportLeave
            If Not NOtOpen(Frn.Name) Then
                Frn.MdiParent = Me
                ' Maximizes this parent window, not the child form.
                WindowState = FormWindowState.Maximized
                Frn.Show()
            Else
                ' The literal must stay equal to FrmReportLeave's Name, or this branch and the
                ' check above refer to different forms.
                ISMDIChiled("FrmReportLeave")
            End If
            Frn.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmLeaveTotal_Click(sender As Object, e As EventArgs) Handles FrmLeaveTotal.Click
        Try

            Dim Frn As New FrmReportLeaveSum
            If Not NOtOpen(Frn.Name) Then
                Frn.MdiParent = Me
                WindowState = FormWindowState.Maximized
                Frn.Show()
            Else
                ISMDIChiled("FrmReportLeaveSum")
            End If
            Frn.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmSalaryDetails_Click(sender As Object, e As EventArgs) Handles FrmSalaryDetails.Click
        Try

            Dim Frn As New FrmPayrollStatments
            If Not NOtOpen(Frn.Name) Then
                Frn.MdiParent = Me
                WindowState = FormWindowState.Maximized
                Frn.Show()
            Else
                ISMDIChiled("FrmPayrollStatments")
            End If
            Frn.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmSalaryTotal_Click(sender As Object, e As EventArgs) Handles FrmSalaryTotal.Click
        Try

            Dim Frn As New FrmPayrollStatmentsTotal
            If Not NOtOpen(Frn.Name) Then
                Frn.MdiParent = Me
                WindowState = FormWindowState.Maximized
                Frn.Show()
            Else
                ISMDIChiled("FrmPayrollStatmentsTotal")
            End If
            Frn.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmSettelmentDetails_Click(sender As Object, e As EventArgs) Handles FrmSettelmentDetails.Click
        Try

            Dim Frn As New FrmReportSettelment

            ' There is no open check here, so repeated clicks stack separate settlement report
            ' windows.
            Frn.MdiParent = Me
            Frn.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmSettelmentTotal_Click(sender As Object, e As EventArgs) Handles FrmSettelmentTotal.Click
        Try

            Dim Frn As New FrmReportSettelmentTotal

            Frn.MdiParent = Me
            Frn.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmChartMovement_Click(sender As Object, e As EventArgs) Handles FrmChartMovement.Click
        Try

            Dim Frn As New FrmChartData

            Frn.MdiParent = Me
            Frn.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SettingSms_Click(sender As Object, e As EventArgs) Handles SettingSms.Click
        Try

            ' The SMS forms come from the SettingSystem namespace but are hosted in this window
            ' like the reports.
            Dim Frn As New SettingSystem.FrmSMS_Email_Task

            Frn.MdiParent = Me
            Frn.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SendSMS_Click(sender As Object, e As EventArgs) Handles SendSMS.Click
        Try

            Dim Frn As New SettingSystem.FrmSendSMS

            Frn.MdiParent = Me
            Frn.Show()
        Catch ex As Exception

        End Try
    End Sub

End Class
