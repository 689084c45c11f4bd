' This form is an icon launcher inside an MDI host. Each menu button's click handler creates a new
' instance of its target form, attaches it to this form's own MdiParent and shows it. When the
' form is first shown, it runs the archive lookup, then loads the HR permission string for the
' logged-in user and branch, and finally enables or disables buttons from that string. Because of
' that order, PermissionString must be assigned before SetThisFormPermissions reads it. The helper
' routines walk this form's MdiChildren to minimize them or to find an already open child.
Imports Classes
Imports SystemInfo
Imports FilesManager
Imports BasicData
Imports SettingSystem
Imports Accounting
Imports Human_Resources.ModInventory_Account
Public Class FrmMainIcons
    ''' <summary>
    ''' This lookup helper lives for the life of the form and is shared by ArchiveFiles and the
    ''' Shown handler, which make GetEnter4 and GetEnter6 calls through it.
    ''' </summary>
    Dim clsmain As New ClsClasses

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs a GetEnter4 lookup with the current FinicailID. Any exception is caught and discarded,
    ''' so the Shown handler always goes on to load permissions.
    ''' </summary>
    Public Sub ArchiveFiles()
        Try
            Dim found As Boolean = clsmain.GetEnter4("FinancialYear", "Archive", "FinancialID", FinicailID)
            If found = True Then
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each control's Enabled flag comes from HasPermission applied to PermissionString with a
    ''' fixed permission number. It must run after PermissionString is loaded, or every check works
    ''' on the earlier value. BtnTransfer and BtnStatmentAccount are not set here, so they keep
    ''' their designer state.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim chk As New ClsPermissions
        BtnCompanyInf.Enabled = chk.HasPermission(PermissionString, 13)
        BtnUsers.Enabled = chk.HasPermission(PermissionString, 20)
        BtnBackup.Enabled = chk.HasPermission(PermissionString, 22)
        BtnOptions.Enabled = chk.HasPermission(PermissionString, 107)

        FrmSearchEmp.Enabled = chk.HasPermission(PermissionString, 40)
        FrmJobData.Enabled = chk.HasPermission(PermissionString, 41)
        FrmContarctData.Enabled = chk.HasPermission(PermissionString, 42)
        FrmSkillsData.Enabled = chk.HasPermission(PermissionString, 43)
        FrmArciveData.Enabled = chk.HasPermission(PermissionString, 47)
        FrmRenwalData.Enabled = chk.HasPermission(PermissionString, 49)
        ' FrmAddPeriod and FrmAttendancAuto both check permission 55, so they are always enabled
        ' or disabled together.
        FrmAddPeriod.Enabled = chk.HasPermission(PermissionString, 55)
        FrmSettingPeriod.Enabled = chk.HasPermission(PermissionString, 53)
        FrmAttendancManwal.Enabled = chk.HasPermission(PermissionString, 54)
        FrmAttendancAuto.Enabled = chk.HasPermission(PermissionString, 55)
        ReportAttendaMonthly.Enabled = chk.HasPermission(PermissionString, 98)
        ReportSalaryMonthly.Enabled = chk.HasPermission(PermissionString, 99)
        FrmLeaveData.Enabled = chk.HasPermission(PermissionString, 56)
        FrmLoansData.Enabled = chk.HasPermission(PermissionString, 59)
        FrmBounsData.Enabled = chk.HasPermission(PermissionString, 60)
        FrmalaryData.Enabled = chk.HasPermission(PermissionString, 67)
        FrmSettmantData.Enabled = chk.HasPermission(PermissionString, 68)

    End Sub
    ''' <summary>
    ''' Minimizes every child of this form. Forms launched by the handlers below are parented to
    ''' MdiParent, not to this form, so they are not included.
    ''' </summary>
    Sub Min()
        Dim frmObject As Form
        For Each frmObject In Me.MdiChildren
            frmObject.WindowState = FormWindowState.Minimized
        Next
    End Sub

    ''' <summary>
    ''' Matches on the runtime type name, not the Name property, and ignores case by upper-casing
    ''' both sides. For example, "frmloans" matches a FrmLoans child. The first match is activated
    ''' and, if minimized, restored to Normal before True is returned. If nothing matches, the
    ''' result is False.
    ''' </summary>
    Private Function ISMDIChiled(ByVal MDIChildFromName As String) As Boolean
        Dim frmObject As Form
        For Each frmObject In Me.MdiChildren
            If TypeName(frmObject).ToUpper = MDIChildFromName.ToUpper Then
                frmObject.Activate()
                If frmObject.WindowState = FormWindowState.Minimized Then
                    frmObject.WindowState = FormWindowState.Normal
                End If
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Compares each child's Name property, case-insensitively through UCase. On the first match it
    ''' sets the result to True, brings that child to front and stops. The result defaults to False
    ''' when there are no children or no match.
    ''' </summary>
    Private Function NOtOpen(ByVal frm As String) As Boolean
        NOtOpen = False
        Dim childForm As Form
        For Each childForm In Me.MdiChildren
            If UCase(childForm.Name) = UCase(frm) Then
                NOtOpen = True
                childForm.BringToFront()
                Exit For
            End If
        Next
    End Function

#Region "Menu Actions"

    ''' <summary>
    ''' Every launch handler follows this pattern. A fresh instance is created on each click, and
    ''' neither ISMDIChiled nor NOtOpen is consulted, so repeated clicks open additional copies.
    ''' Setting MdiParent to this form's own MdiParent makes the new form a sibling of this one. Any
    ''' failure while constructing or showing the form is silently ignored.
    ''' </summary>
    Private Sub BtnCompanyInf_Click(sender As Object, e As EventArgs) Handles BtnCompanyInf.Click
        Try
            Dim frm As New FrmSettingSetup
            frm.MdiParent = MdiParent
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnUsers_Click(sender As Object, e As EventArgs) Handles BtnUsers.Click
        Try
            Dim frm As New FrmPermissionsUsers
            frm.MdiParent = MdiParent
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handler names do not match the controls they serve; the Handles clause decides. This one
    ''' fires on ReportAttendaMonthly.
    ''' </summary>
    Private Sub BtnRecieve_Click(sender As Object, e As EventArgs) Handles ReportAttendaMonthly.Click
        Try
            Dim Frm As New FrmReportAttendanceAutomated
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnTransfer_Click(sender As Object, e As EventArgs) Handles BtnTransfer.Click
        Try
            Dim Frm As New FrmExitForms
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fires on FrmAttendancAuto, which shares permission 55 with FrmAddPeriod.
    ''' </summary>
    Private Sub BtnItems_Click(sender As Object, e As EventArgs) Handles FrmAttendancAuto.Click
        Try
            Dim Frm As New FrmAttendanceAutomated
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnWarehouse_Click(sender As Object, e As EventArgs) Handles FrmAttendancManwal.Click
        Try
            Dim Frm As New FrmAttendanceEmployess
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnInventory_Click(sender As Object, e As EventArgs) Handles FrmSettingPeriod.Click
        Try
            Dim Frm As New FrmAttendance
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnCostmer_Click(sender As Object, e As EventArgs) Handles ReportSalaryMonthly.Click
        Try
            Dim Frm As New FrmPayrollStatments
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnPriceSales_Click(sender As Object, e As EventArgs) Handles FrmalaryData.Click
        Try
            Dim Frm As New FrmPayrollEmp
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnSalesMovement_Click(sender As Object, e As EventArgs) Handles FrmSettmantData.Click
        Try
            Dim Frm As New FrmSettlement
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other handlers, this one sets no MdiParent, so FrmBounsOrder opens as a top-level
    ''' window outside the MDI container.
    ''' </summary>
    Private Sub BtnQuotation_Click(sender As Object, e As EventArgs) Handles FrmBounsData.Click
        Try
            Dim Frm As New FrmBounsOrder
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnSalesInvoice_Click(sender As Object, e As EventArgs) Handles FrmLoansData.Click
        Try
            Dim Frm As New FrmLoans
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnReturnSales_Click(sender As Object, e As EventArgs) Handles FrmLeaveData.Click
        Try
            Dim Frm As New FrmLeaveOrder
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnOptions_Click(sender As Object, e As EventArgs) Handles BtnOptions.Click
        Try
            Dim Frm As New FrmOptionsSystem
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Despite its name, this handler is wired to BtnBackup and opens the backup and restore form.
    ''' </summary>
    Private Sub BtnDePurchaseSales_Click(sender As Object, e As EventArgs) Handles BtnBackup.Click

        Try
            Dim Frm As New FrmBackupRestor
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' BtnStatmentAccount is never touched by SetThisFormPermissions, so this handler is reachable
    ''' whenever the designer leaves the button enabled.
    ''' </summary>
    Private Sub BtnStatmentAccount_Click(sender As Object, e As EventArgs) Handles BtnStatmentAccount.Click
        Try
            Dim Frm As New FrmReportOfStatmentAccount
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnPurchasesOrder_Click(sender As Object, e As EventArgs) Handles FrmArciveData.Click
        Try
            Dim Frm As New FrmDocuments
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnProvider_Click(sender As Object, e As EventArgs) Handles FrmSkillsData.Click
        Try
            Dim Frm As New FrmSkills
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnPurchaseInvoice_Click(sender As Object, e As EventArgs) Handles FrmContarctData.Click
        Try
            Dim Frm As New FrmContract
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnPurchasePrice_Click(sender As Object, e As EventArgs) Handles FrmRenwalData.Click
        Try
            Dim Frm As New FrmPassportData
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnPurchaseReturn_Click(sender As Object, e As EventArgs) Handles FrmSearchEmp.Click
        Try
            Dim Frm As New FrmSearchEmployees
            Frm.MdiParent = MdiParent
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' The order matters here. ArchiveFiles swallows its own errors and so cannot block the steps
    ''' after it. The permission string is then fetched for UserLoginID within BranchID and stored
    ''' in the shared PermissionString, and only after that are the buttons gated. An exception from
    ''' GetEnter6 is not caught here, which would skip SetThisFormPermissions.
    ''' </summary>
    Private Sub FrmMainIcons_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ArchiveFiles()
        PermissionString = clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
    End Sub

    Private Sub FrmMainIcons_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class
