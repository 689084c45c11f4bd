' Menu click handlers for the MDI main window, plus the routine that switches the whole interface
' between Arabic and English. Most handlers build a new child form and ask NOtOpen about its Name.
' If NOtOpen returns False, the form is parented to this window, the window is maximized and the
' form is shown; otherwise the form's name is passed to ISMDIChiled. Other handlers parent and
' show a fresh instance on every click. ChangeLanguageRun closes the children, flips
' currentLanguage and the UI culture, rebuilds the controls through Reload, then refills the
' status strip, permissions and the session values that SetModuleValues pushes into every module.
Imports System.Data.SqlClient

Partial Public Class MainMDI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a new BasicData.FrmLearnning on every click, even when the form turns out to be open
    ''' already. The empty Catch means any failure here leaves the menu item silently doing nothing.
    ''' </summary>
    Private Sub الدوراتالتدريبيهToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmLearningData.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmLearnning = New BasicData.FrmLearnning

            ' The test is negated, so the show branch runs when NOtOpen returns False. Dropping
            ' the Not would send every first click to ISMDIChiled instead.
            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                ' This runs on every first open, so a main window the user had restored grows back
                ' to maximized whenever a new child is shown.
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ' This branch keys on a literal typed separately from ASmdiChild.Name, so renaming
                ' the form class or its Name means updating this string by hand in step.
                ISMDIChiled("FrmLearnning")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same open-or-reuse steps and silent Catch as the FrmLearnning handler, for
    ''' BasicData.FrmAbsenceOrder.
    ''' </summary>
    Private Sub الغـــــــــــــــــيابToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmAbsentData.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmAbsenceOrder = New BasicData.FrmAbsenceOrder

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmAbsenceOrder")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same open-or-reuse flow for BasicData.FrmEmpStatus; the literal in the Else branch is the
    ''' class name written out.
    ''' </summary>
    Private Sub حــــــالاتالموظفToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmStatus.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmEmpStatus = New BasicData.FrmEmpStatus

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmEmpStatus")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Bound to FrmTypeOhda and opens BasicData.FrmOhda with the usual reuse check.
    ''' </summary>
    Private Sub أنــــواعالعهدToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmTypeOhda.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmOhda = New BasicData.FrmOhda

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmOhda")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Bound to FrmOhdaData and opens BasicData.FrmOhdaOrder, a different form class from the one
    ''' the FrmTypeOhda handler opens.
    ''' </summary>
    Private Sub العهدToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmOhdaData.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmOhdaOrder = New BasicData.FrmOhdaOrder

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmOhdaOrder")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Bound to FrmRenwalData but opens BasicData.FrmPassportData. The handler, menu field and form
    ''' class share no name, so trace this menu item by its form class.
    ''' </summary>
    Private Sub التأميناتالاخرىToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmRenwalData.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmPassportData = New BasicData.FrmPassportData

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmPassportData")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Bound to FrmAramIdentit and opens BasicData.FrmAramPossPorts with the same reuse steps.
    ''' </summary>
    Private Sub تنبيهاتاToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmAramIdentit.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmAramPossPorts = New BasicData.FrmAramPossPorts

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmAramPossPorts")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Bound to FrmDivisonData and opens BasicData.FrmAdministrativeDecisions.
    ''' </summary>
    Private Sub الاقراراتالاداريةToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmDivisonData.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmAdministrativeDecisions = New BasicData.FrmAdministrativeDecisions

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmAdministrativeDecisions")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Bound to FrmArciveData and opens BasicData.FrmDocuments.
    ''' </summary>
    Private Sub بياناتالمستنداتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmArciveData.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmDocuments = New BasicData.FrmDocuments

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmDocuments")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Bound to FrmFamailyData and opens BasicData.FrmEmployeeFamily.
    ''' </summary>
    Private Sub المرافقينوالتابعينToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmFamailyData.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmEmployeeFamily = New BasicData.FrmEmployeeFamily

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmEmployeeFamily")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Bound to FrmRecordComany and opens BasicData.FrmCompanyDoucment. The literal below repeats
    ''' that exact spelling, so both must change together.
    ''' </summary>
    Private Sub السجلاتالرسميهللمنشأهToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmRecordComany.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmCompanyDoucment = New BasicData.FrmCompanyDoucment

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmCompanyDoucment")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Bound to FrmAramDocme and opens BasicData.FrmAramDocumentCompany.
    ''' </summary>
    Private Sub تنبيهاتوثائقالمنشأهToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmAramDocme.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmAramDocumentCompany = New BasicData.FrmAramDocumentCompany

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmAramDocumentCompany")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Bound to FrmalaryData and opens BasicData.FrmPayrollEmp.
    ''' </summary>
    Private Sub مسيراتالرواتبToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmalaryData.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmPayrollEmp = New BasicData.FrmPayrollEmp

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmPayrollEmp")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Bound to FrmSettmantData and opens BasicData.FrmSettlement.
    ''' </summary>
    Private Sub تصفيةنهايةالخدمهToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmSettmantData.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmSettlement = New BasicData.FrmSettlement

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmSettlement")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Bound to FrmTicketData and opens BasicData.FrmTicketOrder.
    ''' </summary>
    Private Sub الـــــتذاكـــــرToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmTicketData.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmTicketOrder = New BasicData.FrmTicketOrder

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmTicketOrder")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Unlike the reuse handlers, this one skips NOtOpen and does not maximize the main window, so
    ''' each click adds another FrmReportEmpleese child. Errors are shown to the user through
    ''' ex.Message rather than swallowed.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click_1(sender As Object, e As EventArgs) Handles ReportAllEmp.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmReportEmpleese = New BasicData.FrmReportEmpleese
            ASmdiChild.MdiParent = Me
            ASmdiChild.Show()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if attached with AddHandler. When it
    ''' does run, it opens a new Accounting.FrmPostDocumnets each time, with no reuse check.
    ''' </summary>
    Private Sub ترحيلالمسيراتوالرواتبToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As New Accounting.FrmPostDocumnets
            ASmdiChild.MdiParent = Me
            ASmdiChild.Show()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Bound to ReportLoans and opens BasicData.FrmReportLoans with the open-or-reuse steps.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ReportLoans.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As New BasicData.FrmReportLoans

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmReportLoans")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ReportLeave.Click
    End Sub
    ''' <summary>
    ''' Bound to OptionSystem; the form comes from the SettingSystem module rather than BasicData,
    ''' but the reuse check is the same.
    ''' </summary>
    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles OptionSystem.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As SettingSystem.FrmOptionsSystem = New SettingSystem.FrmOptionsSystem

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmOptionsSystem")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ToolStripMenuItem19_Click(sender As Object, e As EventArgs)
        print()
    End Sub
    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
    End Sub
    Private Sub إخـتصاراتالنظامToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles إخـتصاراتالنظامToolStripMenuItem.Click
        Try
            Dim _FrmMainIcons As New FrmMainIcons
            If (Not (NOtOpen(_FrmMainIcons.Name))) Then
                _FrmMainIcons.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                _FrmMainIcons.Show()
            Else
                ISMDIChiled("FrmMainIcons")
            End If
            _FrmMainIcons.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try block, so an exception while building or showing FrmRegisteration leaves the
    ''' Click event instead of being swallowed. There is no duplicate check either, so repeated
    ''' clicks open more copies.
    ''' </summary>
    Private Sub تفعـــيلالبـرنامــجToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تفعـــيلالبـرنامــجToolStripMenuItem.Click
        Dim ASmdiChild As New SettingSystem.FrmRegisteration
        ASmdiChild.MdiParent = Me
        ASmdiChild.Show()
    End Sub
    Private Sub الالـــهالحــــاسبـهToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles الالـــهالحــــاسبـهToolStripMenuItem.Click
        ' Shell starts Calc.exe by name, so the executable has to be found on the search path. The
        ' returned process ID is discarded, and nothing catches the exception raised if the file
        ' cannot be started.
        Shell("Calc.exe", AppWinStyle.NormalFocus)
    End Sub
    ''' <summary>
    ''' Reuse pattern for FrmTask; unlike most of its siblings, failures are reported with
    ''' ex.Message.
    ''' </summary>
    Private Sub إدارةالمــــهــــــامToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles إدارةالمــــهــــــامToolStripMenuItem.Click
        Try
            Dim ASmdiChild As New FrmTask
            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmTask")
            End If
            ASmdiChild.BringToFront()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub ConfigurationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConfigurationToolStripMenuItem.Click
    End Sub
    ''' <summary>
    ''' FrmSettingSetup is opened without the NOtOpen check or a Try, so every click creates another
    ''' instance and errors propagate.
    ''' </summary>
    Private Sub معــــالجــةضبـطالمــنشـأهToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TsSettingCompany.Click
        Dim ASmdiChild As New FrmSettingSetup
        ASmdiChild.MdiParent = Me
        ASmdiChild.Show()
    End Sub

    ''' <summary>
    ''' Bound to FrmAttendancManwal and opens BasicData.FrmAttendanceEmployess. FrmSettingPeriod
    ''' below opens the similarly named BasicData.FrmAttendance.
    ''' </summary>
    Private Sub الحضوروالانصرافاليدويToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmAttendancManwal.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmAttendanceEmployess = New BasicData.FrmAttendanceEmployess

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmAttendanceEmployess")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ضبطإعداداتالدوامToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmSettingPeriod.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As BasicData.FrmAttendance = New BasicData.FrmAttendance

            If (Not (NOtOpen(ASmdiChild.Name))) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmAttendance")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens Accounting.FrmReportOfStatmentAccount. The condition drops one pair of parentheses
    ''' compared with its siblings but evaluates the same way.
    ''' </summary>
    Private Sub كشفحســابموظفToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReportStatment.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As Accounting.FrmReportOfStatmentAccount = New Accounting.FrmReportOfStatmentAccount

            If Not (NOtOpen(ASmdiChild.Name)) Then
                ASmdiChild.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ASmdiChild.Show()
            Else
                ISMDIChiled("FrmReportOfStatmentAccount")
            End If
            ASmdiChild.BringToFront()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens BasicData.FrmPromotionJob with no reuse check and no maximize, and discards any error.
    ''' </summary>
    Private Sub تــــــرقيةمــــوظفToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmPoEmpData.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As New BasicData.FrmPromotionJob
            ASmdiChild.MdiParent = Me
            ASmdiChild.Show()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens BasicData.FrmPromotionSalary with no Try, so errors leave the handler.
    ''' </summary>
    Private Sub تــــــرقـــيةراتــبToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmPoSalartData.Click
        Dim ASmdiChild As New BasicData.FrmPromotionSalary
        ASmdiChild.MdiParent = Me
        ASmdiChild.Show()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole control tree, so InitializeComponent runs under whatever UI culture is
    ''' current. The menu items are bound by Handles clauses, so they are WithEvents fields.
    ''' Reassigning them inside InitializeComponent therefore moves the event hookups onto the new
    ''' items. ChangeLanguageRun calls this only after CloseAllForms, so no child is still hosted in
    ''' the client being dropped.
    ''' </summary>
    Private Sub Reload()
        ' The MDI client is dropped with the other controls; Mono keeps it unless asked (its Text update then fails).
        IsMdiContainer = False
        ' Clearing first keeps the old controls from staying on the form beside the new ones.
        ' Controls.Clear only removes them from the collection; it does not dispose them.
        Controls.Clear()
        InitializeComponent()
        ' Lays the new controls out now: without a window manager (Xvfb) the WindowState change after Reload doesn't.
        PerformLayout()
    End Sub
    ''' <summary>
    ''' Pushes the session values into each module's Setvalues. The argument order differs per
    ''' module: BasicData takes FYear before FinicailID, Setting takes no FinicailID, and Report
    ''' takes a branch name instead of the language. Edit each line against its own signature.
    ''' </summary>
    Sub SetModuleValues()
        ' Clsmain receives its values before the Report line calls Clsmain.GetEnter6, so keep this
        ' line first.
        Clsmain.Setvalues(Sqlconstring, UserLoginID, BranchID, FinicailID, FYear, currentLanguage)
        ' FileManager and Setting also receive the database name, path, AppTyp and the remote user
        ' name and password.
        FileManager.Setvalues(Sqlconstring, UserLoginID, BranchID, FinicailID, FYear, currentLanguage, DBName, DbPath, AppTyp, UserIdRemote, UserPasswordRemote)
        BasicData.Setvalues(Sqlconstring, UserLoginID, BranchID, FYear, currentLanguage, FinicailID)
        ' Report is passed the branch's name (the one TsBranchNameR shows), printed in the reports' header.
        Report.Setvalues(Sqlconstring, UserLoginID, BranchID, FinicailID, FYear, Clsmain.GetEnter6("BranchsAndWarehouse", "BWBrWaName", "BWCode", BranchID, "BWType", 0))
        Setting.Setvalues(Sqlconstring, UserLoginID, BranchID, FYear, currentLanguage, DBName, DbPath, AppTyp, UserIdRemote, UserPasswordRemote)
        Account.Setvalues(Sqlconstring, UserLoginID, BranchID, FinicailID, FYear, currentLanguage)
    End Sub
    ''' <summary>
    ''' Toggles between exactly two culture names, and the order of steps matters. Children are
    ''' closed before Reload clears the controls. The culture changes before Reload so the rebuilt
    ''' controls are created under it. Every label, permission and module value set after Reload
    ''' replaces what the rebuild left behind.
    ''' </summary>
    Sub ChangeLanguageRun()
        CloseAllForms()
        ' For example, with currentLanguage "ar-Sa", the UI culture and currentLanguage both
        ' become "en-Us". Any value other than the two literals matches neither branch, so nothing
        ' is toggled or rebuilt, but all the refresh steps below still run.
        If (currentLanguage = "ar-Sa") Then
            My.Application.ChangeUICulture("en-Us") : currentLanguage = "en-Us" : Reload()

        ElseIf (currentLanguage = "en-Us") Then
            ' Here currentLanguage is set before the culture, the reverse of the branch above.
            ' Both assignments finish before Reload, so this order has no effect on the rebuild.
            currentLanguage = "ar-Sa" : My.Application.ChangeUICulture("ar-Sa") : Reload()

        End If
        ' The branch and user names are looked up again after the rebuild. The branch lookup is
        ' the same call SetModuleValues hands to Report, so the status strip and report headers
        ' show the same text.
        TsBranchNameR.Text = Clsmain.GetEnter6("BranchsAndWarehouse", "BWBrWaName", "BWCode", BranchID, "BWType", 0)
        TsUserNameR.Text = Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserLoginID)
        SHOWPHOTOLOGO()
        SelectMsg()
        ShowLantania()
        ' Permissions are re-read for the current user and branch into PermissionString.
        ' SetThisFormPermissions then runs after the rebuild, so it acts on the new menu items
        ' rather than the discarded ones.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        ' Runs after the toggle so every module receives the new currentLanguage along with the
        ' unchanged session values.
        SetModuleValues()
        AppStatus()
        Dim Ddate As Date
        Ddate = Date.Now()
        ' Both dates are formatted with the ar-Sa culture whichever language was just chosen. Only
        ' the calendar argument differs: Gregorian for TsDateM, Hijri for TsDateH.
        TsDateM.Text = Clsmain.ConvertDateCalendar(Ddate, "Gregorian", "ar-Sa")
        TsDateH.Text = Clsmain.ConvertDateCalendar(Ddate, "Hijri", "ar-Sa")
        ' Assigning Maximized to an already maximized window is no state change. Passing through
        ' Minimized forces a real change, which Reload's own comment relies on for laying out the
        ' rebuilt controls.
        Me.WindowState = FormWindowState.Minimized : Me.WindowState = FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' One menu item switches in both directions, because ChangeLanguageRun flips whichever of the
    ''' two languages is current.
    ''' </summary>
    Private Sub EnglishLanIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglishLanIToolStripMenuItem.Click
        ChangeLanguageRun()
    End Sub

    ''' <summary>
    ''' The form handlers from here on create a new instance per click with no NOtOpen check and no
    ''' maximize. This one and the next two discard errors in an empty Catch.
    ''' </summary>
    Private Sub نموذجإصداررخصهToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles نموذجإصداررخصهToolStripMenuItem.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As New BasicData.FrmNewPassportForms
            ASmdiChild.MdiParent = Me
            ASmdiChild.Show()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub

    Private Sub نموذجإصدارتأشيرةسفرToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles نموذجإصدارتأشيرةسفرToolStripMenuItem.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As New BasicData.FrmNewVisaForms
            ASmdiChild.MdiParent = Me
            ASmdiChild.Show()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub

    Private Sub نمــوذجنقلكفالهToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles نمــوذجنقلكفالهToolStripMenuItem.Click
        Try
#Disable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
            Dim ASmdiChild As New BasicData.FrmNewTransferVisaForms
            ASmdiChild.MdiParent = Me
            ASmdiChild.Show()
#Enable Warning BC42016 ' Conversion from 'UI' to 'Form' implicit.
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' From here to the end there is no Try, so an exception while building or showing one of these
    ''' forms leaves the Click handler.
    ''' </summary>
    Private Sub نموذجطلبإجازهToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles نموذجطلبإجازهToolStripMenuItem.Click
        Dim ASmdiChild As New BasicData.FrmLeaveForms
        ASmdiChild.MdiParent = Me
        ASmdiChild.Show()
    End Sub

    Private Sub نموذجصرفماليToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles نموذجصرفماليToolStripMenuItem.Click
        Dim ASmdiChild As New BasicData.FrmPaymentForms
        ASmdiChild.MdiParent = Me
        ASmdiChild.Show()
    End Sub

    Private Sub نموذجطلبسلفهToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles نموذجطلبسلفهToolStripMenuItem.Click
        Dim ASmdiChild As New BasicData.FrmLoansForms
        ASmdiChild.MdiParent = Me
        ASmdiChild.Show()
    End Sub

    Private Sub نموذجإذنخروجToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles نموذجإذنخروجToolStripMenuItem.Click
        Dim ASmdiChild As New BasicData.FrmExitForms
        ASmdiChild.MdiParent = Me
        ASmdiChild.Show()
    End Sub

    ''' <summary>
    ''' The field named in the Handles clause contains an extra Latin letter that this method's own
    ''' name lacks. The binding follows the Handles clause, not the method name.
    ''' </summary>
    Private Sub نموذجتعيينموظفToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles نموذaجتعيينموظفToolStripMenuItem.Click
        Dim ASmdiChild As New BasicData.FrmEmployeeForms
        ASmdiChild.MdiParent = Me
        ASmdiChild.Show()
    End Sub

    ''' <summary>
    ''' Bound to ReportEvaluationEmp and opens BasicData.FrmReportEmpleeseAge; the menu field and
    ''' form class share no name, so trace by the Handles clause.
    ''' </summary>
    Private Sub تقريرهيكليToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReportEvaluationEmp.Click
        Dim ASmdiChild As New BasicData.FrmReportEmpleeseAge
        ASmdiChild.MdiParent = Me
        ASmdiChild.Show()
    End Sub

    ''' <summary>
    ''' Opens BasicData.FrmEmployessMap as a new child on each click.
    ''' </summary>
    Private Sub مخططوشجرةالموظفينToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles مخططوشجرةالموظفينToolStripMenuItem.Click
        Dim ASmdiChild As New BasicData.FrmEmployessMap
        ASmdiChild.MdiParent = Me
        ASmdiChild.Show()
    End Sub

    ''' <summary>
    ''' Bound to ReportMapLeave and opens BasicData.FrmStatusLeaveMonths, a new instance on every
    ''' click.
    ''' </summary>
    Private Sub مخططإجازاتالموظفToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReportMapLeave.Click
        Dim ASmdiChild As New BasicData.FrmStatusLeaveMonths
        ASmdiChild.MdiParent = Me
        ASmdiChild.Show()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs)

    End Sub
End Class
