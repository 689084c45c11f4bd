' Menu and status-bar click handlers for the MDI main window, each opening a module form inside
' this window as an MDI child. Most handlers follow one pattern: create a new form instance, pass
' its Name to NOtOpen, and then either attach and show that instance or pass the form's class name
' as a string to ISMDIChiled. In both cases they then call BringToFront on the new instance. The
' remaining handlers skip that check and show a fresh instance on every click. CloseAllForms
' closes every MDI child; it runs from its own menu item and also before the post-documents form
' opens. Most handlers discard exceptions silently; two of them show the message instead.
Imports BasicData
Imports SystemInfo
Imports SettingSystem
Imports FilesManager
Imports Reports
Imports Accounting

Partial Public Class MainMDI
    Inherits Form

#Region "معلومات اساسيه"
    ''' <summary>
    ''' Opens the monthly payroll settings form. When NOtOpen returns False, the new instance
    ''' becomes a child of this window, the main window is maximized, and the child is shown. When
    ''' NOtOpen returns True, the new instance stays unshown and ISMDIChiled receives the literal
    ''' class name instead. Unlike most handlers here, a failure is reported to the user in a
    ''' message box.
    ''' </summary>
    Private Sub تجهيزالرواتبToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmSettSalaryData.Click
        Try
            Dim Frm As New FrmPayrollSettingMontly
            If NOtOpen(Frm.Name) = False Then
                Frm.MdiParent = Me
                ' The parent is maximized before Show, so the child opens in a full-size MDI
                ' client area.
                Me.WindowState = FormWindowState.Maximized
                Frm.Show()
            Else
                ' The type name is passed as a literal string, so renaming the form class does not
                ' update this argument.
                ISMDIChiled("FrmPayrollSettingMontly")
            End If
            ' BringToFront runs after either branch. In the True branch it acts on the new
            ' instance that was never shown.
            Frm.BringToFront()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


#End Region
#Region "المشروع"
    ''' <summary>
    ''' Opens the system styles form with the same open-check pattern. Any exception is caught and
    ''' discarded, so a failure leaves no visible trace.
    ''' </summary>
    Private Sub أنمـــــاطالنظامToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles أنمـــــاطالنظامToolStripMenuItem.Click
        Try
            Dim FrmStyle As New FrmStyleSystem
            If NOtOpen(FrmStyle.Name) = False Then
                FrmStyle.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmStyle.Show()
            Else
                ISMDIChiled("FrmStyleSystem")
            End If
            FrmStyle.BringToFront()
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "الاعتمادات"
    ''' <summary>
    ''' Opens the due custody alerts form with the open-check pattern. Exceptions are discarded.
    ''' </summary>
    Private Sub تنبيهاتالعهدالمستحقهToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تنبيهاتالعهدالمستحقهToolStripMenuItem.Click
        Try
            Dim FrmAram As New FrmAramOhda
            If NOtOpen(FrmAram.Name) = False Then
                FrmAram.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmAram.Show()
            Else
                ISMDIChiled("FrmAramOhda")
            End If
            FrmAram.BringToFront()
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "بطاقه الموظف"

    ''' <summary>
    ''' Opens the employee balances report with the open-check pattern. The literal passed to
    ''' ISMDIChiled must match FrmReportAccountEmployment.
    ''' </summary>
    Private Sub أرصدةالموظفينToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles أرصدةالموظفينToolStripMenuItem.Click
        Try
            Dim Frm As New FrmReportAccountEmployment
            If NOtOpen(Frm.Name) = False Then
                Frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                Frm.Show()
            Else
                ISMDIChiled("FrmReportAccountEmployment")
            End If
            Frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens the sponsors data form. The local variable shadows the class name FrmSponsors inside
    ''' this method, so FrmSponsors.Name here reads the instance property.
    ''' </summary>
    Private Sub بياناتالكفلاءToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles بياناتالكفلاءToolStripMenuItem.Click
        Try
            Dim FrmSponsors As New FrmSponsors
            If NOtOpen(FrmSponsors.Name) = False Then
                FrmSponsors.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmSponsors.Show()
            Else
                ISMDIChiled("FrmSponsors")
            End If
            FrmSponsors.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the countries form with the open check. MCountry_Click below opens the same form type
    ''' without any check.
    ''' </summary>
    Private Sub بياناتالجنسياتToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Dim frmCountries As New FrmCountries
            If NOtOpen(frmCountries.Name) = False Then
                frmCountries.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frmCountries.Show()
            Else
                ISMDIChiled("FrmCountries")
            End If
            frmCountries.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the cities form with the open check. Mcity_Click below opens the same form type
    ''' without any check.
    ''' </summary>
    Private Sub بياناتالمـــدنToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Dim FrmCitys As New FrmCitys
            If NOtOpen(FrmCitys.Name) = False Then
                FrmCitys.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmCitys.Show()
            Else
                ISMDIChiled("FrmCitys")
            End If
            FrmCitys.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the form for transferring an employee file, using the open-check pattern.
    ''' </summary>
    Private Sub نقلملفموظفToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles نقلملفموظفToolStripMenuItem.Click
        Try
            Dim FrmTransferData As New FrmTransferNewEmp
            If NOtOpen(FrmTransferData.Name) = False Then
                FrmTransferData.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmTransferData.Show()
            Else
                ISMDIChiled("FrmTransferNewEmp")
            End If
            FrmTransferData.BringToFront()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens the Hijri calendar conversion form. The literal keeps the lowercase spelling of the
    ''' class name frmHijCalendar.
    ''' </summary>
    Private Sub التحويلبينالتواريخToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles التحويلبينالتواريخToolStripMenuItem.Click
        Try
            Dim FrmDate As New frmHijCalendar
            If NOtOpen(FrmDate.Name) = False Then
                FrmDate.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmDate.Show()
            Else
                ISMDIChiled("frmHijCalendar")
            End If
            FrmDate.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the social insurance statement report with the open-check pattern. The local variable
    ''' shares the class name, as in the sponsors handler.
    ''' </summary>
    Private Sub كشفالتأميناتالاجتماعيهToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles كشفالتأميناتالاجتماعيهToolStripMenuItem.Click
        Try
            Dim FrmReportSocialinsurance As New FrmReportSocialinsurance
            If NOtOpen(FrmReportSocialinsurance.Name) = False Then
                FrmReportSocialinsurance.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmReportSocialinsurance.Show()
            Else
                ISMDIChiled("FrmReportSocialinsurance")
            End If

            FrmReportSocialinsurance.BringToFront()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' This handler has no Try block and no open check. Each click creates and shows another
    ''' FrmOtherData instance, and any exception from construction or Show is not caught here.
    ''' </summary>
    Private Sub التأميناتالاجتماعيهToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles التأميناتالاجتماعيهToolStripMenuItem.Click

        Dim frm As New FrmOtherData
        frm.MdiParent = Me
        frm.Show()

    End Sub

    ''' <summary>
    ''' Opens a new countries form on every click. Unlike the handler above it, there is no open
    ''' check and no maximizing of the parent.
    ''' </summary>
    Private Sub MCountry_Click(sender As Object, e As EventArgs) Handles MCountry.Click
        Dim frm As New FrmCountries
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>
    ''' Opens a new cities form on every click, with no open check and no exception handling.
    ''' </summary>
    Private Sub Mcity_Click(sender As Object, e As EventArgs) Handles Mcity.Click
        Dim frm As New FrmCitys
        frm.MdiParent = Me
        frm.Show()
    End Sub

#End Region
#Region "البصمات"
    ''' <summary>
    ''' Shows the automated attendance form as a new child on each click. The parent window's state
    ''' is left unchanged.
    ''' </summary>
    Private Sub TReportAtomated_Click(sender As Object, e As EventArgs) Handles TReportAtomated.Click
        Dim frm As New FrmAttendanceAutomated
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub FrmAttendancAuto1_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ReportOfAttendance_Click(sender As Object, e As EventArgs) Handles ReportOfAttendance.Click
    End Sub

#End Region
#Region "التقيم"

    ''' <summary>
    ''' Opens the evaluation data form. The Try block only discards exceptions; there is no open
    ''' check, so repeated clicks produce separate copies.
    ''' </summary>
    Private Sub AssessmentEmployee_Click(sender As Object, e As EventArgs) Handles AssessmentEmployee.Click
        Try
            Dim Frm As New FrmEvaluationData
            Frm.MdiParent = Me
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the employee work evaluation form as a new child each time, discarding any exception.
    ''' </summary>
    Private Sub AssessmentWorkEmp_Click(sender As Object, e As EventArgs) Handles AssessmentWorkEmp.Click
        Try
            Dim frm As New FrmEvaluationEmployees
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the employee evaluation report as a new child on each click.
    ''' </summary>
    Private Sub ReportAssessmentEmp_Click(sender As Object, e As EventArgs) Handles ReportAssessmentEmp.Click
        Try
            Dim Frm As New FrmReportEmpleeseEvaluation
            Frm.MdiParent = Me
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "عقوبات الموظفين"
    ''' <summary>
    ''' Opens the exit data form as a new child on each click, discarding any exception.
    ''' </summary>
    Private Sub ExitEmp_Click(sender As Object, e As EventArgs) Handles ExitEmp.Click
        Try
            Dim Frm As New FrmExitData
            Frm.MdiParent = Me
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The method name differs from the control it handles (MDeviceFP). The fingerprint devices
    ''' form comes from the SettingSystem namespace, qualified explicitly.
    ''' </summary>
    Private Sub MDeviceTremianl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MDeviceFP.Click
        Dim frm As New SettingSystem.FrmFingerprintDevices
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>
    ''' Opens the attendance notes form as a new child on each click, without exception handling.
    ''' </summary>
    Private Sub MDocText_Click(sender As Object, e As EventArgs) Handles MDocText.Click
        Dim frm As New FrmAttendanceNotes
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>
    ''' Maximizes the parent before showing the child but performs no open check, so each click adds
    ''' another copy.
    ''' </summary>
    Private Sub MFrmOthers_Click(sender As Object, e As EventArgs) Handles MFrmOthers.Click
        Try
            Dim Frm As New FrmFormsOthers
            Frm.MdiParent = Me
            Me.WindowState = FormWindowState.Maximized
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

#End Region
#Region "الرسائل الالكترونية"
    ''' <summary>
    ''' Opens the email task form. The parent is maximized first, but repeated clicks still create
    ''' separate instances.
    ''' </summary>
    Private Sub MEmails_Click(sender As Object, e As EventArgs) Handles MEmails.Click
        Try
            Dim frm As New FrmEmail_Task
            frm.MdiParent = Me
            Me.WindowState = FormWindowState.Maximized
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "شاشة الاوامر"
    ''' <summary>
    ''' Opens the bank payroll statements form. There is no open check, so each click adds another
    ''' instance.
    ''' </summary>
    Private Sub MAccountBankPaymnet_Click(sender As Object, e As EventArgs) Handles MAccountBankPaymnet.Click
        Try
            Dim Frm As New FrmPayrollStatmentsBanks
            Frm.MdiParent = Me
            Me.WindowState = FormWindowState.Maximized
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the single discount order form with the open-check pattern.
    ''' </summary>
    Private Sub MDisSingle_Click(sender As Object, e As EventArgs) Handles MDisSingle.Click
        Try
            Dim FrmSingle As New FrmDiscounOrder
            If NOtOpen(FrmSingle.Name) = False Then
                FrmSingle.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmSingle.Show()
            Else
                ISMDIChiled("FrmDiscounOrder")
            End If
            FrmSingle.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the installment discount form with the open-check pattern. The literal must match
    ''' FrmDiscountInstall.
    ''' </summary>
    Private Sub MDisMulte_Click(sender As Object, e As EventArgs) Handles MDisMulte.Click
        Try
            Dim FrmMulte As New FrmDiscountInstall
            If NOtOpen(FrmMulte.Name) = False Then
                FrmMulte.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmMulte.Show()
            Else
                ISMDIChiled("FrmDiscountInstall")
            End If
            FrmMulte.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

#End Region
#Region "الحسابات"

    ''' <summary>
    ''' Opens the open leave report with the open-check pattern.
    ''' </summary>
    Private Sub OpenLeave_Click(sender As Object, e As EventArgs) Handles OpenLeave.Click
        Try
            Dim FrmLeaveOpen As New FrmReportLeaveOpen
            If NOtOpen(FrmLeaveOpen.Name) = False Then
                FrmLeaveOpen.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmLeaveOpen.Show()
            Else
                ISMDIChiled("FrmReportLeaveOpen")
            End If
            FrmLeaveOpen.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

#End Region
#Region "التقارير"
    ''' <summary>
    ''' Opens the yearly leave form with the open-check pattern.
    ''' </summary>
    Private Sub Holidays_Click(sender As Object, e As EventArgs) Handles Holidays.Click
        Try

            Dim FrmLeaveLegal As New FrmLeaveYear
            If NOtOpen(FrmLeaveLegal.Name) = False Then
                FrmLeaveLegal.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmLeaveLegal.Show()
            Else
                ISMDIChiled("FrmLeaveYear")
            End If
            FrmLeaveLegal.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the movement report for all employees. The local variable is named FrmCompany, but it
    ''' holds a FrmReportMovement.
    ''' </summary>
    Private Sub FrmReportMoveAllEmp_Click(sender As Object, e As EventArgs) Handles FrmReportMoveAllEmp.Click
        Try
            Dim FrmCompany As New FrmReportMovement
            If NOtOpen(FrmCompany.Name) = False Then
                FrmCompany.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmCompany.Show()
            Else
                ISMDIChiled("FrmReportMovement")
            End If

            FrmCompany.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the banks data form with the open-check pattern.
    ''' </summary>
    Private Sub FrmBankData_Click(sender As Object, e As EventArgs) Handles FrmBankData.Click
        Try
            Dim FrmBanks As New FrmBanksData
            If NOtOpen(FrmBanks.Name) = False Then
                FrmBanks.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmBanks.Show()
            Else
                ISMDIChiled("FrmBanksData")
            End If
            FrmBanks.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A click on the status-bar label opens the about form as an MDI child with the open check,
    ''' not as a modal dialog. The parent is maximized first.
    ''' </summary>
    Private Sub ToolStripStatusLabel1_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel1.Click
        Try
            Dim frmAbout As New FrmAboutBox
            If NOtOpen(frmAbout.Name) = False Then
                frmAbout.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frmAbout.Show()
            Else
                ISMDIChiled("FrmAboutBox")
            End If
            frmAbout.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the ticket number report. The local variable shadows the handler's own control name
    ''' inside this method.
    ''' </summary>
    Private Sub FrmReportTikets_Click(sender As Object, e As EventArgs) Handles FrmReportTikets.Click
        Try
            Dim FrmReportTikets As New FrmReportTicktNo
            If NOtOpen(FrmReportTikets.Name) = False Then
                FrmReportTikets.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmReportTikets.Show()
            Else
                ISMDIChiled("FrmReportTicktNo")
            End If
            FrmReportTikets.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the year data form with the open-check pattern.
    ''' </summary>
    Private Sub FrmNoOfDaysInYear_Click(sender As Object, e As EventArgs) Handles FrmNoOfDaysInYear.Click
        Try
            Dim FrmYear As New FrmDataYear
            If NOtOpen(FrmYear.Name) = False Then
                FrmYear.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmYear.Show()
            Else
                ISMDIChiled("FrmDataYear")
            End If
            FrmYear.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to CloseAllForms, so this menu item and the post-documents handler share the same
    ''' close behaviour.
    ''' </summary>
    Private Sub أغلاقكلالنوافذToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles أغلاقكلالنوافذToolStripMenuItem.Click
        CloseAllForms()
    End Sub

    ''' <summary>
    ''' Closes each MDI child of this window. MdiChildren returns an array snapshot, so closing
    ''' children inside the loop does not disturb the iteration. A child whose closing is cancelled
    ''' stays open, and the loop continues with the next one. With no children, nothing happens. The
    ''' method has no access modifier, so it is Public.
    ''' </summary>
    Sub CloseAllForms()
        For Each child As Form In Me.MdiChildren
            child.Close()
        Next
    End Sub
    ''' <summary>
    ''' Opens the forms collection screen inside a Try that discards errors. TSAramForms_Click opens
    ''' the same form type without a Try block.
    ''' </summary>
    Private Sub FrmAllLantaniaForms_Click(sender As Object, e As EventArgs) Handles FrmAllLantaniaForms.Click
        Try
            Dim Frm As New FrmAramForms
            Frm.MdiParent = Me
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens the same FrmAramForms type as the handler above. Exceptions are not caught here.
    ''' </summary>
    Private Sub TSAramForms_Click(sender As Object, e As EventArgs) Handles TSAramForms.Click
        Dim Frm As New FrmAramForms
        Frm.MdiParent = Me
        Frm.Show()
    End Sub
#End Region
    ''' <summary>
    ''' Opens the BioSense attendance notes form as a new child on every click.
    ''' </summary>
    Private Sub FrmBioSense_Click(sender As Object, e As EventArgs) Handles FrmBioSense.Click
        Dim frm As New FrmAttendanceNotesBioSense
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>
    ''' Closes all children before opening the posting form, so the posting form starts as the only
    ''' child unless some child refused to close. If anything throws, later steps are skipped and
    ''' the message is shown to the user.
    ''' </summary>
    Private Sub FrmPostDocument_Click(sender As Object, e As EventArgs) Handles FrmPostDocument.Click
        Try
            CloseAllForms()
            Dim frm As New FrmPostDocumnets
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#Region "بيانات السيارات"
    ''' <summary>
    ''' Opens the cars data form as a new child on each click, discarding any exception.
    ''' </summary>
    Private Sub FrmCarsData_Click(sender As Object, e As EventArgs) Handles FrmCarsData.Click
        Try
            Dim Frm As New FrmCarsData
            Frm.MdiParent = Me
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the cars report as a new child on each click.
    ''' </summary>
    Private Sub FrmReportCars_Click(sender As Object, e As EventArgs) Handles FrmReportCars.Click
        Try
            Dim Frm As New FrmReportCars
            Frm.MdiParent = Me
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Launches a separate support executable from the application's startup folder. If the file is
    ''' missing or cannot start, Process.Start throws, the exception is discarded, and the click has
    ''' no visible effect.
    ''' </summary>
    Private Sub FrmSupport_Click(sender As Object, e As EventArgs) Handles FrmSupport.Click
        Try
            ' StartupPath carries no trailing separator, which is why the file name begins with a
            ' backslash.
            Dim Path As String = Application.StartupPath & "\LANMEBEX-Support.exe"
            Process.Start(Path)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Creates and shows a data-count form as a new child, with no open check or exception
    ''' handling.
    ''' </summary>
    Private Sub FrmCountAllData_Click(sender As Object, e As EventArgs)
        Dim Frm As New FrmCountAllData
        Frm.MdiParent = Me
        Frm.Show()
    End Sub

    ''' <summary>
    ''' Opens the current users form as a new child on each click. Errors are not caught.
    ''' </summary>
    Private Sub FrmCurrentUsers_Click(sender As Object, e As EventArgs) Handles FrmCurrentUsers.Click
        Dim Frm As New FrmCurrentUsers
        Frm.MdiParent = Me
        Frm.Show()
    End Sub

    ''' <summary>
    ''' Opens the report of all user transactions with the open-check pattern.
    ''' </summary>
    Private Sub FrmRecoreduser_Click(sender As Object, e As EventArgs) Handles FrmRecoreduser.Click
        Try
            Dim Frm As New FrmReportOfAllTransUser
            If NOtOpen(Frm.Name) = False Then
                Frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                Frm.Show()
            Else
                ISMDIChiled("FrmReportOfAllTransUser")
            End If
            Frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the form for opening years as a new child on each click, with no exception handling.
    ''' </summary>
    Private Sub FrmArchCurrent_Click(sender As Object, e As EventArgs) Handles FrmArchCurrent.Click
        Dim Fr As New FrmOpenYears
        Fr.MdiParent = Me
        Fr.Show()
    End Sub
    Private Sub TCloseYear_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Opens the detailed automated attendance report with the open-check pattern.
    ''' </summary>
    Private Sub ReportDetailAtt_Click(sender As Object, e As EventArgs) Handles ReportDetailAtt.Click
        Try
            Dim FrmReportAttendanceAut As New FrmReportAttendanceAutomated
            If NOtOpen(FrmReportAttendanceAut.Name) = False Then
                FrmReportAttendanceAut.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmReportAttendanceAut.Show()
            Else
                ISMDIChiled("FrmReportAttendanceAutomated")
            End If

            FrmReportAttendanceAut.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the summary attendance report. The local variable shares the class name, so .Name
    ''' reads the instance property.
    ''' </summary>
    Private Sub ReportSumAtta_Click(sender As Object, e As EventArgs) Handles ReportSumAtta.Click
        Try
            Dim FrmReportSumAttendance As New FrmReportSumAttendance
            If NOtOpen(FrmReportSumAttendance.Name) = False Then
                FrmReportSumAttendance.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmReportSumAttendance.Show()
            Else
                ISMDIChiled("FrmReportSumAttendance")
            End If

            FrmReportSumAttendance.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the attendance-only summary report with the open-check pattern. The literal must match
    ''' FrmReportSumAttendanceOnly.
    ''' </summary>
    Private Sub FrmAttandeOnly_Click(sender As Object, e As EventArgs) Handles FrmAttandeOnly.Click
        Try
            Dim FrmReportAttendanceOnly As New FrmReportSumAttendanceOnly
            If NOtOpen(FrmReportAttendanceOnly.Name) = False Then
                FrmReportAttendanceOnly.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmReportAttendanceOnly.Show()
            Else
                ISMDIChiled("FrmReportSumAttendanceOnly")
            End If
            FrmReportAttendanceOnly.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The second status-bar label opens the system information form as a new child without an open
    ''' check. Any exception is discarded.
    ''' </summary>
    Private Sub ToolStripStatusLabel2_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel2.Click
        Try
            Dim FrmInfo As New FrmInformationSystem
            FrmInfo.MdiParent = Me
            FrmInfo.Show()
        Catch ex As Exception

        End Try
    End Sub

End Class
