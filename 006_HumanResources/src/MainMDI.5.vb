' Handles the menu clicks of the main MDI window: it opens child forms qualified by Accounting,
' BasicData and SettingSystem, plus FrmTask and FrmSettingSetup, starts the system calculator and
' switches the interface language. Many handlers share one pattern: build the form, ask NOtOpen
' about its Name, and either make the new instance a child of this window and show it, or call
' ISMDIChiled with the form's name. Other handlers just parent and show a fresh instance on every
' click. ChangeLanguageRun closes forms, flips the UI culture between "ar-Sa" and "en-Us",
' rebuilds the designer controls through Reload, and then refills the status labels and
' permissions. Last, it calls SetModuleValues, which passes the shared session values (connection
' string, user, branch, financial IDs, year, language) to the other modules.
Partial Public Class MainMDI
    Inherits System.Windows.Forms.Form

#Region "  Object Classes and Functions "

#End Region

#Region "Current Open Form"

    ''' <summary>
    ''' Starts the operating system calculator as a separate process; nothing ties it to this window
    ''' afterwards.
    ''' </summary>
    Private Sub الالـــهالحــــاسبـهToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles الالـــهالحــــاسبـهToolStripMenuItem.Click
        ' Wait is False, so Shell returns as soon as the process starts and the -1 timeout has no
        ' effect; the returned process ID is discarded. Shell raises an exception if Calc.exe
        ' cannot be started, and there is no Try block in this handler.
        Shell("Calc.exe", AppWinStyle.NormalFocus, False, -1)
    End Sub

#End Region

#Region "Data Form"

    ''' <summary>
    ''' First use of the check-before-show pattern: a new FrmTask is always constructed, but it is
    ''' only parented and shown when NOtOpen returns False for its Name.
    ''' </summary>
    Private Sub إدارةالمــــهــــــامToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles إدارةالمــــهــــــامToolStripMenuItem.Click
        Try
            Dim frm As New FrmTask
            ' On a True result the new instance is never shown, and the Else branch passes a
            ' literal instead of frm.Name, so that literal has to be kept in step if the form is
            ' renamed.
            If NOtOpen(frm.Name) = False Then
                ' MdiParent is set before Show so the form opens inside this window instead of as
                ' a separate top-level window.
                frm.MdiParent = Me
                ' This maximizes the parent window, not the child form.
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                Call ISMDIChiled("FrmTask")
            End If
            ' Runs after either branch, whether Show or ISMDIChiled was called.
            frm.BringToFront()
        Catch ex As Exception
            ' This is the only handler here that shows the error. Every other Try block in this
            ' class part has an empty Catch, so a failure in those handlers shows nothing.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ConfigurationToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ConfigurationToolStripMenuItem.Click
    End Sub
    ''' <summary>
    ''' The Handles clause, not the method name, binds this to TsSettingCompany; a new
    ''' FrmSettingSetup is shown on every click, with no open-form check and no Try block.
    ''' </summary>
    Private Sub معــــالجــةضبـطالمــنشـأهToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TsSettingCompany.Click
        Dim frm As New FrmSettingSetup
        frm.MdiParent = Me
        frm.Show()
    End Sub

#End Region

#Region "  Option Form  "

    ''' <summary>
    ''' Bound to the FrmAttendancManwal menu item; opens BasicData.FrmAttendanceEmployess through
    ''' the NOtOpen check.
    ''' </summary>
    Private Sub الحضوروالانصرافاليدويToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FrmAttendancManwal.Click
        Try
            Dim frm As New BasicData.FrmAttendanceEmployess
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                ' The literal repeats the class name exactly, including its spelling.
                Call ISMDIChiled("FrmAttendanceEmployess")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Bound to the FrmSettingPeriod menu item; opens BasicData.FrmAttendance through the same
    ''' check.
    ''' </summary>
    Private Sub ضبطإعداداتالدوامToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FrmSettingPeriod.Click
        Try
            Dim frm As New BasicData.FrmAttendance
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                Call ISMDIChiled("FrmAttendance")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Report Of  Accounting Form"


    ''' <summary>
    ''' Opens Accounting.FrmReportOfStatmentAccount through the NOtOpen check; the Handles clause
    ''' ties it to ReportStatment.
    ''' </summary>
    Private Sub كشفحســابموظفToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReportStatment.Click
        Try
            Dim frm As New Accounting.FrmReportOfStatmentAccount
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                Call ISMDIChiled("FrmReportOfStatmentAccount")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Change Language Run "

    ''' <summary>
    ''' A fresh FrmPromotionJob is created and shown on every click, so repeated clicks give several
    ''' copies.
    ''' </summary>
    Private Sub تــــــرقيةمــــوظفToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FrmPoEmpData.Click
        Try
            Dim frm As New BasicData.FrmPromotionJob
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same shape as the handler above, but without a Try block, so an exception from the
    ''' constructor or Show leaves the event handler.
    ''' </summary>
    Private Sub تــــــرقـــيةراتــبToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FrmPoSalartData.Click
        Dim frm As New BasicData.FrmPromotionSalary
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>
    ''' Rebuilds the designer-created controls from scratch; ChangeLanguageRun calls it after
    ''' changing the UI culture so the new controls are created under that culture.
    ''' </summary>
    Private Sub Reload()
        ' The existing controls must be removed first, otherwise InitializeComponent would add a
        ' second set next to the old ones.
        Me.Controls.Clear()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Hands the same session values to six modules. Their Setvalues signatures differ in argument
    ''' count and order, so check each call when adding or moving a value.
    ''' </summary>
    Public Sub SetModuleValues()
        Clsmain.Setvalues(Sqlconstring, ModInventory_Account.UserLoginID, ModInventory_Account.BranchID, ModInventory_Account.FinicailID, ModInventory_Account.FYear, ModInventory_Account.currentLanguage)
        FileManager.Setvalues(Sqlconstring, ModInventory_Account.UserLoginID, ModInventory_Account.BranchID, ModInventory_Account.FinicailID, ModInventory_Account.FYear, ModInventory_Account.currentLanguage)
        ' BasicData takes FYear before the language and FinicailID last, unlike Clsmain and
        ' FileManager.
        BasicData.Setvalues(Sqlconstring, ModInventory_Account.UserLoginID, ModInventory_Account.BranchID, ModInventory_Account.FYear, ModInventory_Account.currentLanguage, ModInventory_Account.FinicailID)
        ' Report receives the current text of TsBranchName in the last position instead of the
        ' language.
        Report.Setvalues(Sqlconstring, ModInventory_Account.UserLoginID, ModInventory_Account.BranchID, ModInventory_Account.FinicailID, ModInventory_Account.FYear, TsBranchName.Text)
        ' Setting takes no FinicailID.
        Setting.Setvalues(Sqlconstring, ModInventory_Account.UserLoginID, ModInventory_Account.BranchID, ModInventory_Account.FYear, ModInventory_Account.currentLanguage)
        Account.Setvalues(Sqlconstring, ModInventory_Account.UserLoginID, ModInventory_Account.BranchID, ModInventory_Account.FinicailID, ModInventory_Account.FYear, ModInventory_Account.currentLanguage)
    End Sub

    ''' <summary>
    ''' Toggles the interface between Arabic and English in a fixed order: close forms, change
    ''' culture, recreate controls, then restore everything the rebuild reset to designer defaults.
    ''' </summary>
    Public Sub ChangeLanguageRun()

        ' Runs before the culture switch and Reload, so the controls are cleared and rebuilt after
        ' the close.
        Call CloseAllForms()
        ' Only the exact values "ar-Sa" and "en-Us" switch the culture. Any other value skips both
        ' branches, so no culture change or Reload happens, but the refresh steps below still run.
        If currentLanguage = "ar-Sa" Then
            ' The culture changes before Reload so InitializeComponent builds the controls under
            ' it. In this branch the culture is set before currentLanguage, in the other after;
            ' nothing reads either value in between.
            My.Application.ChangeUICulture("en-Us")
            currentLanguage = "en-Us"
            Call Reload()

        ElseIf currentLanguage = "en-Us" Then
            currentLanguage = "ar-Sa"
            My.Application.ChangeUICulture("ar-Sa")
            Call Reload()
        End If
        ' Reload reset the status labels, so the branch name is fetched again. GetEnter6 is given
        ' a table, a result column and two column/value pairs here: BWCode = BranchID and BWType =
        ' 0.
        TsBranchNameR.Text = Clsmain.GetEnter6("BranchsAndWarehouse", "BWBrWaName", "BWCode", BranchID, "BWType", 0)

        ' GetEnter4 is given a single column/value pair, UserID = UserLoginID.
        TsUserNameR.Text = Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserLoginID)
        Call SHOWPHOTOLOGO()
        Call SelectMsg()
        Call ShowLantania()
        ' The permission string for this user and branch is re-read before SetThisFormPermissions
        ' is called on the rebuilt controls.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", ModInventory_Account.UserLoginID, "BranchID", ModInventory_Account.BranchID)
        SetThisFormPermissions()
        ' Called after currentLanguage has been switched, so every module that takes a language
        ' receives the new value.
        Call SetModuleValues()
        Call AppStatus()
        ' One Date value feeds both labels, so the Gregorian and Hijri texts show the same moment.
        Dim x As Date = Date.Now
        ' Both conversions pass "ar-Sa" whichever UI language was just chosen.
        TsDateM.Text = Clsmain.ConvertDateCalendar(x, "Gregorian", "ar-Sa")
        TsDateH.Text = Clsmain.ConvertDateCalendar(x, "Hijri", "ar-Sa")
        ' Minimizing and then maximizing puts the main window through a state change and leaves it
        ' maximized.
        Me.WindowState = FormWindowState.Minimized
        Me.WindowState = FormWindowState.Maximized

    End Sub

    ''' <summary>
    ''' The same menu item switches in both directions; ChangeLanguageRun chooses the target from
    ''' the current value of currentLanguage.
    ''' </summary>
    Private Sub EnglishLanIToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnglishLanIToolStripMenuItem.Click
        Call ChangeLanguageRun()
    End Sub
#End Region

#Region "  Entry Other Forms "

    ''' <summary>
    ''' Handlers in this region open a new instance on each click, with no NOtOpen check.
    ''' </summary>
    Private Sub نموذجإصداررخصهToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles نموذجإصداررخصهToolStripMenuItem.Click
        Try
            Dim frm As New BasicData.FrmNewPassportForms
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub نموذجإصدارتأشيرةسفرToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles نموذجإصدارتأشيرةسفرToolStripMenuItem.Click
        Try
            Dim frm As New BasicData.FrmNewVisaForms
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub نمــوذجنقلكفالهToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles نمــوذجنقلكفالهToolStripMenuItem.Click
        Try
            Dim frm As New BasicData.FrmNewTransferVisaForms
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' From here to the end of the region the handlers have no Try block, so an exception while
    ''' opening the form leaves the event handler.
    ''' </summary>
    Private Sub نموذجطلبإجازهToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles نموذجطلبإجازهToolStripMenuItem.Click
        Dim frm As New BasicData.FrmLeaveForms
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub نموذجصرفماليToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles نموذجصرفماليToolStripMenuItem.Click
        Dim frm As New BasicData.FrmPaymentForms
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub نموذجطلبسلفهToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles نموذجطلبسلفهToolStripMenuItem.Click
        Dim frm As New BasicData.FrmLoansForms
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub نموذجإذنخروجToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles نموذجإذنخروجToolStripMenuItem.Click
        Dim frm As New BasicData.FrmExitForms
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>
    ''' The control named in the Handles clause is spelled differently from the method name; the
    ''' Handles clause is what binds the click.
    ''' </summary>
    Private Sub نموذجتعيينموظفToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles نموذaجتعيينموظفToolStripMenuItem.Click
        Dim frm As New BasicData.FrmEmployeeForms
        frm.MdiParent = Me
        frm.Show()
    End Sub

#End Region

#Region " ToolStripMenuItem  Reports  "

    ''' <summary>
    ''' Bound to ReportEvaluationEmp, yet it opens BasicData.FrmReportEmpleeseAge; the Handles
    ''' clause decides which menu item runs it.
    ''' </summary>
    Private Sub تقريرهيكليToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReportEvaluationEmp.Click
        Dim frm As New BasicData.FrmReportEmpleeseAge
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub مخططوشجرةالموظفينToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles مخططوشجرةالموظفينToolStripMenuItem.Click
        Dim frm As New BasicData.FrmEmployessMap
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>
    ''' Bound to ReportMapLeave; opens BasicData.FrmStatusLeaveMonths fresh on each click.
    ''' </summary>
    Private Sub مخططإجازاتالموظفToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReportMapLeave.Click
        Dim frm As New BasicData.FrmStatusLeaveMonths
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Payroll setup form opened through the NOtOpen check; when NOtOpen returns True, ISMDIChiled
    ''' gets "FrmPayrollSettingMontly".
    ''' </summary>
    Private Sub تجهيزالرواتبToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FrmSettSalaryData.Click
        Try
            Dim frm As New BasicData.FrmPayrollSettingMontly
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                Call ISMDIChiled("FrmPayrollSettingMontly")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same check for SettingSystem.FrmStyleSystem; the parent window is maximized only when the
    ''' new instance is shown.
    ''' </summary>
    Private Sub أنمـــــاطالنظامToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles أنمـــــاطالنظامToolStripMenuItem.Click
        Try
            Dim frm As New SettingSystem.FrmStyleSystem
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                Call ISMDIChiled("FrmStyleSystem")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Opens BasicData.FrmAramOhda through the NOtOpen check.
    ''' </summary>
    Private Sub تنبيهاتالعهدالمستحقهToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles تنبيهاتالعهدالمستحقهToolStripMenuItem.Click
        Try
            Dim frm As New BasicData.FrmAramOhda
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                Call ISMDIChiled("FrmAramOhda")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens BasicData.FrmReportAccountEmployment through the same check.
    ''' </summary>
    Private Sub أرصدةالموظفينToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles أرصدةالموظفينToolStripMenuItem.Click
        Try
            Dim frm As New BasicData.FrmReportAccountEmployment
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                Call ISMDIChiled("FrmReportAccountEmployment")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens BasicData.FrmSponsors through the same check.
    ''' </summary>
    Private Sub بياناتالكفلاءToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles بياناتالكفلاءToolStripMenuItem.Click
        Try
            Dim frm As New BasicData.FrmSponsors
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                Call ISMDIChiled("FrmSponsors")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This method has no Handles clause. It opens FrmCountries through the NOtOpen check, while
    ''' MCountry_Click below opens the same class without it.
    ''' </summary>
    Private Sub بياناتالجنسياتToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Try
            Dim frm As New BasicData.FrmCountries
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                Call ISMDIChiled("FrmCountries")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' No Handles clause; opens FrmCitys with the check, while Mcity_Click below opens it without.
    ''' </summary>
    Private Sub بياناتالمـــدنToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Try
            Dim frm As New BasicData.FrmCitys
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                Call ISMDIChiled("FrmCitys")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens BasicData.FrmTransferNewEmp through the NOtOpen check.
    ''' </summary>
    Private Sub نقلملفموظفToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles نقلملفموظفToolStripMenuItem.Click
        Try
            Dim frm As New BasicData.FrmTransferNewEmp
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                Call ISMDIChiled("FrmTransferNewEmp")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub التحويلبينالتواريخToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles التحويلبينالتواريخToolStripMenuItem.Click
        Try
            Dim frm As New BasicData.frmHijCalendar
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                ' The literal keeps the lower-case first letter of the class name frmHijCalendar.
                Call ISMDIChiled("frmHijCalendar")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens BasicData.FrmReportSocialinsurance through the NOtOpen check.
    ''' </summary>
    Private Sub كشفالتأميناتالاجتماعيهToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles كشفالتأميناتالاجتماعيهToolStripMenuItem.Click
        Try
            Dim frm As New BasicData.FrmReportSocialinsurance
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                Call ISMDIChiled("FrmReportSocialinsurance")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Opens BasicData.FrmOtherData on every click, with no check and no Try block.
    ''' </summary>
    Private Sub التأميناتالاجتماعيهToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles التأميناتالاجتماعيهToolStripMenuItem.Click
        Dim frm As New BasicData.FrmOtherData
        frm.MdiParent = Me
        frm.Show()
    End Sub

#End Region

#Region "  Private Data Form "

    ''' <summary>
    ''' A new FrmCountries on every click, so several copies can be open at once.
    ''' </summary>
    Private Sub MCountry_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MCountry.Click
        Dim frm As New BasicData.FrmCountries
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>
    ''' Likewise a new FrmCitys on every click.
    ''' </summary>
    Private Sub Mcity_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Mcity.Click
        Dim frm As New BasicData.FrmCitys
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>
    ''' Opens BasicData.FrmAttendanceAutomated fresh each click, with no Try block.
    ''' </summary>
    Private Sub TReportAtomated_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TReportAtomated.Click
        Dim frm As New BasicData.FrmAttendanceAutomated
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub FrmAttendancAuto1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub ReportOfAttendance_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReportOfAttendance.Click

    End Sub

    ''' <summary>
    ''' The evaluation handlers that follow wrap creation in Try but do not consult NOtOpen.
    ''' </summary>
    Private Sub AssessmentEmployee_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AssessmentEmployee.Click
        Try
            Dim frm As New BasicData.FrmEvaluationData
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AssessmentWorkEmp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AssessmentWorkEmp.Click
        Try
            Dim frm As New BasicData.FrmEvaluationEmployees
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ReportAssessmentEmp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReportAssessmentEmp.Click
        Try
            Dim frm As New BasicData.FrmReportEmpleeseEvaluation
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens BasicData.FrmExitData fresh each click.
    ''' </summary>
    Private Sub ExitEmp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitEmp.Click
        Try
            Dim frm As New BasicData.FrmExitData
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens SettingSystem.FrmFingerprintDevices; this method has no Handles clause.
    ''' </summary>
    Private Sub MDeviceTremianl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim frm As New SettingSystem.FrmFingerprintDevices
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>
    ''' Opens BasicData.FrmAttendanceNotes fresh each click, with no Try block.
    ''' </summary>
    Private Sub MDocText_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MDocText.Click
        Dim frm As New BasicData.FrmAttendanceNotes
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>
    ''' Maximizes the parent window even though no NOtOpen check is made, so each click adds another
    ''' FrmFormsOthers.
    ''' </summary>
    Private Sub MFrmOthers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MFrmOthers.Click
        Try
            Dim frm As New BasicData.FrmFormsOthers
            frm.MdiParent = Me
            Me.WindowState = FormWindowState.Maximized
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same open-and-maximize shape for SettingSystem.FrmEmail_Task.
    ''' </summary>
    Private Sub MEmails_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MEmails.Click
        Try
            Dim frm As New SettingSystem.FrmEmail_Task
            frm.MdiParent = Me
            Me.WindowState = FormWindowState.Maximized
            frm.Show()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same shape for BasicData.FrmPayrollStatmentsBanks.
    ''' </summary>
    Private Sub MAccountBankPaymnet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MAccountBankPaymnet.Click
        Try
            Dim frm As New BasicData.FrmPayrollStatmentsBanks
            frm.MdiParent = Me
            Me.WindowState = FormWindowState.Maximized
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The discount forms go through the NOtOpen check; the literal must match FrmDiscounOrder as
    ''' spelled.
    ''' </summary>
    Private Sub MDisSingle_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MDisSingle.Click
        Try
            Dim frm As New BasicData.FrmDiscounOrder
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                Call ISMDIChiled("FrmDiscounOrder")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same check for FrmDiscountInstall.
    ''' </summary>
    Private Sub MDisMulte_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MDisMulte.Click
        Try
            Dim frm As New BasicData.FrmDiscountInstall
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                Call ISMDIChiled("FrmDiscountInstall")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same check for FrmReportLeaveOpen, the last handler in this class part.
    ''' </summary>
    Private Sub OpenLeave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpenLeave.Click
        Try
            Dim frm As New BasicData.FrmReportLeaveOpen
            If NOtOpen(frm.Name) = False Then
                frm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                Call ISMDIChiled("FrmReportLeaveOpen")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

#End Region
End Class
