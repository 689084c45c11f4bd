' Opens the program's child windows from the main menu. Each Click handler builds a form from
' BasicData, SettingSystem or Accounting, or the unqualified FrmMainIcons. Most handlers first
' pass the new form's Name to NOtOpen. On False they set MdiParent = Me, maximize this window and
' call Show. Otherwise they pass the form's class name as a string to ISMDIChiled. Only three
' handlers report a caught exception's message; most discard it in an empty Catch, and the
' registration handler has no Try at all.
Partial Public Class MainMDI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This handler sets the pattern that most later handlers copy. It builds the form, asks
    ''' NOtOpen about the form's Name, and then either attaches and shows the form or hands the
    ''' class name to ISMDIChiled. A change to that flow has to be repeated in every copy, because
    ''' nothing here shares the code.
    ''' </summary>
    Private Sub حالاتالعقدToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmStatusContract.Click
        ' The Catch below shows the message of every exception. This
        ' includes one thrown while constructing or loading the form.
        Try
            ' The local has the same name as the menu item in the Handles clause. Inside this
            ' method the name refers to the new form, so the menu item cannot be reached through
            ' it here.
            Dim FrmStatusContract As New BasicData.FrmStatusContract
            ' Only a False result from NOtOpen leads to showing this instance. Any other result
            ' takes the Else branch, and this method never shows the instance built above.
            If NOtOpen(FrmStatusContract.Name) = False Then
                ' MdiParent must be assigned before Show so that the form opens inside this
                ' window's client area. If this window is not an MDI container, the assignment
                ' throws ArgumentException, and the Catch below displays its message.
                FrmStatusContract.MdiParent = Me
                ' This maximizes the main window itself, not the child. The child keeps whatever
                ' WindowState it had when it was constructed.
                Me.WindowState = FormWindowState.Maximized
                FrmStatusContract.Show()
            Else
                ' The argument is the class name as a literal, while the test above used the
                ' instance's Name property. The two branches refer to the same form only while
                ' those match, so renaming a form means updating both places.
                ISMDIChiled("FrmStatusContract")
            End If
            ' BringToFront runs on both branches and always acts on the instance built in this
            ' call, not on whatever ISMDIChiled was told about.
            FrmStatusContract.BringToFront()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub الرواتبوالبدلاتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmContarctData.Click
        ' The FrmContarctData item opens BasicData.FrmContract. In this handler and most of those
        ' below, the Catch is empty: a failure in construction, in the MdiParent assignment or in
        ' Show is discarded, and no window appears and no message is shown.
        Try
            Dim FrmContract As New BasicData.FrmContract
            If NOtOpen(FrmContract.Name) = False Then
                FrmContract.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmContract.Show()
            Else
                ISMDIChiled("FrmContract")
            End If
            FrmContract.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub بياناتالمؤهلاتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmQualfaction.Click
        Try
            ' The FrmQualfaction item opens FrmQualification. The spellings differ, so searching
            ' for the menu item name alone will not find the form.
            Dim FrmQualification As New BasicData.FrmQualification
            If NOtOpen(FrmQualification.Name) = False Then
                FrmQualification.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmQualification.Show()
            Else
                ISMDIChiled("FrmQualification")
            End If
            FrmQualification.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub أنواعالإجــازاتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmTypeLeave.Click
        Try
            ' As in the first handler, the local shadows the menu item of the same name from the
            ' Handles clause.
            Dim FrmTypeLeave As New BasicData.FrmTypeLeave
            If NOtOpen(FrmTypeLeave.Name) = False Then
                FrmTypeLeave.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmTypeLeave.Show()
            Else
                ISMDIChiled("FrmTypeLeave")
            End If
            FrmTypeLeave.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub الاجازاتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmLeaveData.Click
        Try
            ' The variable name repeats part of the class name, but the string given to
            ' ISMDIChiled below is just FrmLeaveOrder, the class name. The FrmLeaveData item
            ' triggers this handler.
            Dim FrmLeaveFrmLeaveOrder As New BasicData.FrmLeaveOrder
            If NOtOpen(FrmLeaveFrmLeaveOrder.Name) = False Then
                FrmLeaveFrmLeaveOrder.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmLeaveFrmLeaveOrder.Show()
            Else
                ISMDIChiled("FrmLeaveOrder")
            End If
            FrmLeaveFrmLeaveOrder.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub تنبيهاتالعقودالمنتهيةToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmAramContract.Click
        Try
            ' This is the expired-contract alert form, opened through the same single-instance
            ' flow as the data-entry forms. Its local again shadows the menu item named in
            ' Handles.
            Dim FrmAramContract As New BasicData.FrmAramContract
            If NOtOpen(FrmAramContract.Name) = False Then
                FrmAramContract.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmAramContract.Show()
            Else
                ISMDIChiled("FrmAramContract")
            End If
            FrmAramContract.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub تنبيهاتالايجازاتالمنتهيهToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmAramLeave.Click
        Try
            ' The leave alert form is opened through the same flow. The local shadows the
            ' FrmAramLeave menu item.
            Dim FrmAramLeave As New BasicData.FrmAramLeave
            If NOtOpen(FrmAramLeave.Name) = False Then
                FrmAramLeave.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmAramLeave.Show()
            Else
                ISMDIChiled("FrmAramLeave")
            End If
            FrmAramLeave.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub أنـــــواعالعمولاتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmTypeBouns.Click
        Try
            ' The FrmTypeBouns local shadows the menu item of the same name, so within this method
            ' the name means the form.
            Dim FrmTypeBouns As New BasicData.FrmTypeBouns
            If NOtOpen(FrmTypeBouns.Name) = False Then
                FrmTypeBouns.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmTypeBouns.Show()
            Else
                ISMDIChiled("FrmTypeBouns")
            End If
            FrmTypeBouns.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub العمولةمكافأتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmBounsData.Click
        Try
            ' The FrmBounsData item opens FrmBounsOrder. ISMDIChiled receives the form's class
            ' name, not the menu item's name.
            Dim FrmBounsOrder As New BasicData.FrmBounsOrder
            If NOtOpen(FrmBounsOrder.Name) = False Then
                FrmBounsOrder.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmBounsOrder.Show()
            Else
                ISMDIChiled("FrmBounsOrder")
            End If
            FrmBounsOrder.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub أنواعالخصوماتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmTypeDiscount.Click
        Try
            ' The local shadows the FrmTypeDiscount menu item, just as in the other type-list
            ' handlers.
            Dim FrmTypeDiscount As New BasicData.FrmTypeDiscount
            If NOtOpen(FrmTypeDiscount.Name) = False Then
                FrmTypeDiscount.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmTypeDiscount.Show()
            Else
                ISMDIChiled("FrmTypeDiscount")
            End If
            FrmTypeDiscount.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub الخصمالغيابToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmDiscountData.Click

    End Sub

    Private Sub السلفياتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmLoansData.Click
        Try
            ' The FrmLoansData item opens FrmLoans. For the Else branch to refer to the same form,
            ' its Name must stay equal to the literal below.
            Dim FrmLoans As New BasicData.FrmLoans
            If NOtOpen(FrmLoans.Name) = False Then
                FrmLoans.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmLoans.Show()
            Else
                ISMDIChiled("FrmLoans")
            End If
            FrmLoans.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub الاضــــــــــــافيToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmOverTimeData.Click
        Try
            ' The FrmOverTimeData item opens FrmOverTimeOrder.
            Dim FrmOverTimeOrder As New BasicData.FrmOverTimeOrder
            If NOtOpen(FrmOverTimeOrder.Name) = False Then
                FrmOverTimeOrder.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmOverTimeOrder.Show()
            Else
                ISMDIChiled("FrmOverTimeOrder")
            End If
            FrmOverTimeOrder.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub الخبرةوالمهاراتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmExpriData.Click
        Try
            ' The FrmExpriData item opens FrmExperience, whose spelling differs from the menu
            ' item's.
            Dim FrmExperience As New BasicData.FrmExperience
            If NOtOpen(FrmExperience.Name) = False Then
                FrmExperience.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmExperience.Show()
            Else
                ISMDIChiled("FrmExperience")
            End If
            FrmExperience.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub اللغاتوالمهاراتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmSkillsData.Click
        Try
            ' The FrmSkillsData item opens FrmSkills.
            Dim FrmSkills As New BasicData.FrmSkills
            If NOtOpen(FrmSkills.Name) = False Then
                FrmSkills.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmSkills.Show()
            Else
                ISMDIChiled("FrmSkills")
            End If
            FrmSkills.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub بياناتالمهنToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmProfession.Click
        Try
            ' The FrmProfession item opens FrmProfessions, with a trailing s that the menu item
            ' lacks.
            Dim FrmProfessions As New BasicData.FrmProfessions
            If NOtOpen(FrmProfessions.Name) = False Then
                FrmProfessions.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmProfessions.Show()
            Else
                ISMDIChiled("FrmProfessions")
            End If
            FrmProfessions.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub اللـــــغاتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmLanagData.Click
        Try
            ' The FrmLanagData item opens FrmLanguages.
            Dim FrmLanguages As New BasicData.FrmLanguages
            If NOtOpen(FrmLanguages.Name) = False Then
                FrmLanguages.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmLanguages.Show()
            Else
                ISMDIChiled("FrmLanguages")
            End If
            FrmLanguages.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub الدوراتالتدريبيهToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmLearningData.Click
        Try
            ' The FrmLearningData item opens FrmLearnning. The class name, spelled as it stands,
            ' is also the literal passed to ISMDIChiled.
            Dim FrmLearnning As New BasicData.FrmLearnning
            If NOtOpen(FrmLearnning.Name) = False Then
                FrmLearnning.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmLearnning.Show()
            Else
                ISMDIChiled("FrmLearnning")
            End If
            FrmLearnning.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub الغـــــــــــــــــيابToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmAbsentData.Click
        Try
            ' The FrmAbsentData item opens FrmAbsenceOrder.
            Dim FrmAbsenceOrder As New BasicData.FrmAbsenceOrder
            If NOtOpen(FrmAbsenceOrder.Name) = False Then
                FrmAbsenceOrder.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmAbsenceOrder.Show()
            Else
                ISMDIChiled("FrmAbsenceOrder")
            End If
            FrmAbsenceOrder.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub حــــــالاتالموظفToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmStatus.Click
        Try
            ' The FrmStatus item opens FrmEmpStatus, not FrmStatusContract, which the first
            ' handler opens.
            Dim FrmEmpStatus As New BasicData.FrmEmpStatus
            If NOtOpen(FrmEmpStatus.Name) = False Then
                FrmEmpStatus.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmEmpStatus.Show()
            Else
                ISMDIChiled("FrmEmpStatus")
            End If
            FrmEmpStatus.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub أنــــواعالعهدToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmTypeOhda.Click
        Try
            ' The FrmTypeOhda item opens FrmOhda. The next handler opens FrmOhdaOrder, so the two
            ' forms differ only by the Order suffix.
            Dim FrmOhda As New BasicData.FrmOhda
            If NOtOpen(FrmOhda.Name) = False Then
                FrmOhda.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmOhda.Show()
            Else
                ISMDIChiled("FrmOhda")
            End If
            FrmOhda.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub العهدToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmOhdaData.Click
        Try
            ' The FrmOhdaData item opens FrmOhdaOrder.
            Dim FrmOhdaOrder As New BasicData.FrmOhdaOrder
            If NOtOpen(FrmOhdaOrder.Name) = False Then
                FrmOhdaOrder.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmOhdaOrder.Show()
            Else
                ISMDIChiled("FrmOhdaOrder")
            End If
            FrmOhdaOrder.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub التأميناتالاخرىToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmRenwalData.Click
        Try
            ' The FrmRenwalData item opens FrmPassportData. Menu item names and the forms they
            ' open are independent, so the Handles clause is the only link between them.
            Dim FrmPassportData As New BasicData.FrmPassportData
            If NOtOpen(FrmPassportData.Name) = False Then
                FrmPassportData.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmPassportData.Show()
            Else
                ISMDIChiled("FrmPassportData")
            End If
            FrmPassportData.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub تنبيهاتاToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmAramIdentit.Click
        Try
            ' The FrmAramIdentit item opens FrmAramPossPorts, another alert form in the same flow.
            Dim FrmAramPossPorts As New BasicData.FrmAramPossPorts
            If NOtOpen(FrmAramPossPorts.Name) = False Then
                FrmAramPossPorts.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmAramPossPorts.Show()
            Else
                ISMDIChiled("FrmAramPossPorts")
            End If
            FrmAramPossPorts.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub الاقراراتالاداريةToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmDivisonData.Click
        Try
            ' The FrmDivisonData item opens FrmAdministrativeDecisions.
            Dim FrmAdministrativeDecisions As New BasicData.FrmAdministrativeDecisions
            If NOtOpen(FrmAdministrativeDecisions.Name) = False Then
                FrmAdministrativeDecisions.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmAdministrativeDecisions.Show()
            Else
                ISMDIChiled("FrmAdministrativeDecisions")
            End If
            FrmAdministrativeDecisions.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub بياناتالمستنداتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmArciveData.Click
        Try
            ' The FrmArciveData item opens FrmDocuments.
            Dim FrmDocuments As New BasicData.FrmDocuments
            If NOtOpen(FrmDocuments.Name) = False Then
                FrmDocuments.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmDocuments.Show()
            Else
                ISMDIChiled("FrmDocuments")
            End If
            FrmDocuments.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub المرافقينوالتابعينToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmFamailyData.Click
        Try
            ' The FrmFamailyData item opens FrmEmployeeFamily.
            Dim FrmEmployeeFamily As New BasicData.FrmEmployeeFamily
            If NOtOpen(FrmEmployeeFamily.Name) = False Then
                FrmEmployeeFamily.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmEmployeeFamily.Show()
            Else
                ISMDIChiled("FrmEmployeeFamily")
            End If
            FrmEmployeeFamily.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub السجلاتالرسميهللمنشأهToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmRecordComany.Click
        Try
            ' The FrmRecordComany item opens FrmCompanyDoucment, spelled as it stands in both the
            ' type and the literal below.
            Dim FrmCompanyDoucment As New BasicData.FrmCompanyDoucment
            If NOtOpen(FrmCompanyDoucment.Name) = False Then
                FrmCompanyDoucment.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmCompanyDoucment.Show()
            Else
                ISMDIChiled("FrmCompanyDoucment")
            End If
            FrmCompanyDoucment.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub تنبيهاتوثائقالمنشأهToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmAramDocme.Click
        Try
            ' The FrmAramDocme item opens FrmAramDocumentCompany, the alert form paired with the
            ' company records form above.
            Dim FrmAramDocumentCompany As New BasicData.FrmAramDocumentCompany
            If NOtOpen(FrmAramDocumentCompany.Name) = False Then
                FrmAramDocumentCompany.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmAramDocumentCompany.Show()
            Else
                ISMDIChiled("FrmAramDocumentCompany")
            End If
            FrmAramDocumentCompany.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub مسيراتالرواتبToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmalaryData.Click
        Try
            ' The FrmalaryData item opens FrmPayrollEmp.
            Dim FrmPayrollEmp As New BasicData.FrmPayrollEmp
            If NOtOpen(FrmPayrollEmp.Name) = False Then
                FrmPayrollEmp.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmPayrollEmp.Show()
            Else
                ISMDIChiled("FrmPayrollEmp")
            End If
            FrmPayrollEmp.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub تصفيةنهايةالخدمهToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmSettmantData.Click
        Try
            ' The FrmSettmantData item opens FrmSettlement.
            Dim FrmSettlement As New BasicData.FrmSettlement
            If NOtOpen(FrmSettlement.Name) = False Then
                FrmSettlement.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmSettlement.Show()
            Else
                ISMDIChiled("FrmSettlement")
            End If
            FrmSettlement.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub الـــــتذاكـــــرToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmTicketData.Click
        Try
            ' The FrmTicketData item opens FrmTicketOrder.
            Dim FrmTicketOrder As New BasicData.FrmTicketOrder
            If NOtOpen(FrmTicketOrder.Name) = False Then
                FrmTicketOrder.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmTicketOrder.Show()
            Else
                ISMDIChiled("FrmTicketOrder")
            End If
            FrmTicketOrder.BringToFront()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub ToolStripMenuItem3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportAllEmp.Click
        Try
            ' This handler has no NOtOpen check and does not change the parent's WindowState. Each
            ' click builds and shows another instance, so several copies can be open at once.
            ' Unlike most handlers, it shows the exception's message when a step fails.
            Dim FrmReportEmp As New BasicData.FrmReportEmpleese
            FrmReportEmp.MdiParent = Me
            FrmReportEmp.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ترحيلالمسيراتوالرواتبToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' This form comes from the Accounting namespace. Like the employee report above, it
            ' skips the single-instance check, so each run adds another child window.
            Dim FrmPostDocumnets As New Accounting.FrmPostDocumnets
            FrmPostDocumnets.MdiParent = Me
            FrmPostDocumnets.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportLoans.Click
        Try
            ' Unlike the employee report, this report goes through the single-instance check. Its
            ' failures are discarded instead of being shown.
            Dim FrmReportLoans As New BasicData.FrmReportLoans
            If NOtOpen(FrmReportLoans.Name) = False Then
                FrmReportLoans.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmReportLoans.Show()
            Else
                ISMDIChiled("FrmReportLoans")
            End If
            FrmReportLoans.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportLeave.Click

    End Sub

    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionSystem.Click
        Try
            ' The options form comes from the SettingSystem namespace. It uses the same
            ' single-instance flow, and its failures are discarded.
            Dim FrmOptionsSystem As New SettingSystem.FrmOptionsSystem
            If NOtOpen(FrmOptionsSystem.Name) = False Then
                FrmOptionsSystem.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmOptionsSystem.Show()
            Else
                ISMDIChiled("FrmOptionsSystem")
            End If
            FrmOptionsSystem.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Print()
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click

    End Sub

    Private Sub إخـتصاراتالنظامToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles إخـتصاراتالنظامToolStripMenuItem.Click
        Try
            ' FrmMainIcons is named without a namespace, and the local takes the type's own name.
            ' From this line on, that name refers to the instance.
            Dim FrmMainIcons As New FrmMainIcons
            If NOtOpen(FrmMainIcons.Name) = False Then
                FrmMainIcons.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmMainIcons.Show()
            Else
                ISMDIChiled("FrmMainIcons")
            End If
            FrmMainIcons.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub تفعـــيلالبـرنامــجToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles تفعـــيلالبـرنامــجToolStripMenuItem.Click
        ' There is no Try block here, so an exception from building, attaching or showing the
        ' registration form leaves the handler. There is also no NOtOpen check, so repeated clicks
        ' create further instances.
        Dim FrmRegisteration As New SettingSystem.FrmRegisteration
        FrmRegisteration.MdiParent = Me
        FrmRegisteration.Show()
    End Sub

End Class
