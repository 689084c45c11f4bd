' Wires the HR main MDI window's menu items, toolbar buttons and clock timer to the application's
' child forms and dialogs. Most handlers use one pattern. They build a new form and pass its Name
' to NOtOpen. When that returns False, the new instance becomes an MDI child of this window and is
' shown. Otherwise the literal form name goes to ISMDIChiled. A few actions call CloseAllForms
' first and then show a form, often modally, so they never run beside other children. Status-bar
' labels are filled from database counts by SelectMsg and ShowLantania, and the Shown handler
' opens the icons screen when a setting asks for it and then calls AppStatus.
Imports Classes
Imports BasicData
Imports System.Data.SqlClient
Imports Accounting
Imports Reports.Rpts.RPT_MAIN_ACCOUNT
Imports SettingSystem
Imports System.IO
Imports System.Data
Imports System.Security.AccessControl
Imports Newtonsoft.Json
Imports FilesManager
Imports System.Drawing

Partial Public Class MainMDI
    Inherits Form

#Region "قوائم الادراج السريع والقوائم العامه"
    ''' <summary>
    ''' Opens the banks/cash form. A fresh instance is built on every click. In the else branch that
    ''' instance is neither shown nor given a parent, and only the literal name reaches ISMDIChiled.
    ''' </summary>
    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles FrmBanks.Click
        ' Any exception, including one from the form's constructor, is caught and discarded, so
        ' the click then has no visible result.
        Try
            Dim FrmBanksCash As New FrmBanksCash

            ' NOtOpen receives the instance's Name while the else branch passes a hard-coded
            ' string, so renaming the form means editing both places.
            If NOtOpen(FrmBanksCash.Name) = False Then
                FrmBanksCash.MdiParent = Me
                ' This maximizes the main MDI window itself, not the child, so each child opened
                ' this way sits inside a full-screen parent.
                Me.WindowState = FormWindowState.Maximized
                FrmBanksCash.Show()
            Else
                Call ISMDIChiled("FrmBanksCash")


            End If
            ' Runs on both branches, always against the newly constructed instance.
            FrmBanksCash.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Bound through its Handles clause to the ExitUser item and delegates entirely to
    ''' ExitCurrentUser.
    ''' </summary>
    Private Sub ToolStripMenuItem27_Click(sender As Object, e As EventArgs) Handles ExitUser.Click
        ExitCurrentUser()
    End Sub

    ''' <summary>
    ''' Main-accounts settings form, bound to the FrmSeetingAccount item, opened with the same
    ''' open-or-delegate pattern.
    ''' </summary>
    Private Sub الحساباتالرئيسيهللمنشأهToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FrmSeetingAccount.Click
        Try
            Dim FrmMainAccount As New FrmMainAccount

            If NOtOpen(FrmMainAccount.Name) = False Then
                FrmMainAccount.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmMainAccount.Show()
            Else
                Call ISMDIChiled("FrmMainAccount")


            End If
            FrmMainAccount.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' hh is a 12-hour clock and tt appends the current culture's AM/PM designator, so 14:05:09
    ''' shows as 02:05:09 followed by the afternoon designator.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try
            TSTime.Text = Format(Now, "hh:mm:ss tt")
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Bound to the inventory item but has an empty body, so clicking it does nothing.
    ''' </summary>
    Private Sub InventoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventoryToolStripMenuItem.Click
    End Sub

#End Region

#Region "الشاشه الرئيسيه "
    ''' <summary>
    ''' The local variable has the same name as the FrmAddEmp menu item in the Handles clause, so
    ''' inside this method the local hides that field.
    ''' </summary>
    Private Sub AddEmp_Click(sender As Object, e As EventArgs) Handles FrmAddEmp.Click
        Try
            Dim FrmAddEmp As New FrmAddEmp

            If NOtOpen(FrmAddEmp.Name) = False Then
                FrmAddEmp.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmAddEmp.Show()
            Else
                Call ISMDIChiled("FrmAddEmp")


            End If
            FrmAddEmp.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Employee search form, opened with the same pattern from the FrmSearchEmp item.
    ''' </summary>
    Private Sub الجرداليدويToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmSearchEmp.Click
        Try
            Dim FrmSearchEmployees As New FrmSearchEmployees

            If NOtOpen(FrmSearchEmployees.Name) = False Then
                FrmSearchEmployees.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmSearchEmployees.Show()
            Else
                Call ISMDIChiled("FrmSearchEmployees")


            End If
            FrmSearchEmployees.BringToFront()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Has no Handles clause, so this and the following button handlers run only when attached with
    ''' AddHandler or called directly. Closing the MDI parent also closes its children.
    ''' </summary>
    Private Sub BtnExit_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub BtnCalculator_Click(sender As Object, e As EventArgs)
        ' Shell starts the Windows calculator as a separate process with normal focus, and the
        ' returned process ID is discarded.
        Call Shell("Calc.exe", AppWinStyle.NormalFocus)
    End Sub

    Private Sub BtnBackup_Click(sender As Object, e As EventArgs)
        ' Forwards the same sender and arguments to the ToolStripMenuItem26_Click handler.
        Call ToolStripMenuItem26_Click(sender, e)
    End Sub

    Private Sub BtnPrinter_Click(sender As Object, e As EventArgs)
        print()
    End Sub
    ''' <summary>
    ''' Shows a PrintDialog and ignores its DialogResult. No document is attached, and the dialog
    ''' object goes out of scope when the method returns.
    ''' </summary>
    Private Sub print()
        Dim dlg As New PrintDialog
        Call dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Collects files from one directory by calling GetFiles once per pattern and appending the
    ''' results. Overlapping patterns give duplicates: with "*.jpg" and "*.*", a file a.jpg appears
    ''' twice. Any exception, such as a missing directory, returns an empty list and discards
    ''' matches already found.
    ''' </summary>
    Private Function GetFiles(ByVal Path As String, ByVal FilterList As List(Of String)) As List(Of FileInfo)
        Try
            Dim di As New DirectoryInfo(Path)
            Dim FI As New List(Of FileInfo)
            For Each filter As String In FilterList
                FI.AddRange(di.GetFiles(filter))
            Next
            Return FI
        Catch ex As Exception
            Return New List(Of FileInfo)
        End Try
    End Function
    ''' <summary>
    ''' Forces the MDI client area to repaint after a resize. The cast throws if sender is not an
    ''' MdiClient.
    ''' </summary>
    Private Sub myMdiControlResize(ByVal sender As Object, ByVal e As EventArgs)
        CType(sender, MdiClient).Invalidate()
    End Sub


#End Region
    ''' <summary>
    ''' Account statement report form with the same pattern. It has no Handles clause and is reached
    ''' through TsAccountStatement_Click.
    ''' </summary>
    Private Sub AccountStatementToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Dim FrmReportOfStatmentAccount As New FrmReportOfStatmentAccount

            If NOtOpen(FrmReportOfStatmentAccount.Name) = False Then
                FrmReportOfStatmentAccount.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmReportOfStatmentAccount.Show()
            Else
                Call ISMDIChiled("FrmReportOfStatmentAccount")


            End If
            FrmReportOfStatmentAccount.BringToFront()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PostAccountToolStripMenuItem_Click(sender As Object, e As EventArgs)
        PostDocuments()
    End Sub
    ''' <summary>
    ''' Closes every open child first, then shows the posting form modally, so the user cannot
    ''' switch to another form until it is closed.
    ''' </summary>
    Public Sub PostDocuments()
        Try
            CloseAllForms()
            Dim FrmPostDocumnets As New FrmPostDocumnets
            FrmPostDocumnets.ShowDialog()

        Catch ex As Exception
        End Try
    End Sub

#Region "تهيئه الشاشه وعرضها"

    ''' <summary>
    ''' The settings lookup and AppStatus share one Try, so if reading the ShowIcons setting throws,
    ''' AppStatus is skipped too.
    ''' </summary>
    Private Sub MainMDI_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Try

            ' Only when the stored ShowIcons value is True does this open the icons screen, by
            ' calling its menu handler directly.
            If (Clsmain.GetEnter2("SettingSystemHR", "ShowIcons")) = True Then
                ToolStripMenuOptionIcons_Click(sender, e)
            End If

            AppStatus()
        Catch ex As Exception

        End Try
    End Sub

#End Region
#Region "Menu"
    ''' <summary>
    ''' Unlike most handlers here it has no Try, so an exception from CloseAllForms or the
    ''' registration form reaches the caller.
    ''' </summary>
    Private Sub Registeration_Click(sender As Object, e As EventArgs)
        CloseAllForms()
        Dim FrmRegisteration As New FrmRegisteration
        FrmRegisteration.ShowDialog()
    End Sub
    Private Sub تغيركلمةمرورالمستخدمToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmChangrPW.Click
        ChangePassword()
    End Sub

    ''' <summary>
    ''' Reached from both the FrmChangrPW menu item and BtnChangePassword_Click, and follows the
    ''' open-or-delegate pattern.
    ''' </summary>
    Public Sub ChangePassword()

        Try
            Dim FrmChangePassword As New FrmChangePassword
            If NOtOpen(FrmChangePassword.Name) = False Then
                FrmChangePassword.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmChangePassword.Show()
            Else
                Call ISMDIChiled("FrmChangePassword")
            End If

            FrmChangePassword.BringToFront()

        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub BtnChangePassword_Click(sender As Object, e As EventArgs)
        ChangePassword()
    End Sub

    ''' <summary>
    ''' Skips the NOtOpen check and does not maximize the parent. CloseAllForms runs first, so the
    ''' years form becomes the only child.
    ''' </summary>
    Private Sub TOpenYear_Click(sender As Object, e As EventArgs)
        Try
            CloseAllForms()
            Dim FrmOpenYears As New FrmOpenYears
            FrmOpenYears.MdiParent = Me
            FrmOpenYears.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the status-bar task label opens the task form through TaskMs.
    ''' </summary>
    Private Sub TsMsg_Click(sender As Object, e As EventArgs) Handles TsMsg.Click

        Call TaskMs()

    End Sub
    ''' <summary>
    ''' Declared as a Function with no return type and no Return statement, so it yields Nothing.
    ''' Its only effect is on the TsMsg label.
    ''' </summary>
    Public Function SelectMsg()
        ' The label is reset to 0 before the connection opens. If opening or querying throws, the
        ' label keeps showing 0 and the exception goes to the caller, because this method has no
        ' Catch.
        TsMsg.Text = 0
        Dim con As New SqlConnection
        con.ConnectionString = Sqlconstring()
        Dim cmd As New SqlCommand
        cmd.Connection = con
        Dim reader As SqlDataReader = Nothing
        Try
        ' A newly created connection is Closed, so Open always runs here.
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        ' count(*) without GROUP BY returns exactly one row, so Read succeeds whenever the query
        ' runs. ReadTask is compared with the text 'False'.
        cmd.CommandText = "Select count(*) as C from TasksMessages where UserID = @UserID And ReadTask='False'"
        ' The user ID goes in as a string parameter instead of being concatenated into the SQL
        ' text.
        cmd.Parameters.AddWithValue("@UserID", CStr(UserLoginID))
        reader = cmd.ExecuteReader()
        If reader.Read Then

            ' With 3 unread tasks, the label shows the localized Task message followed by " = 3".
            TsMsg.Text = Clsmain.GetMsg("Task") + " = " + reader("C").ToString

        End If

        Finally
        ' Cleanup runs even when the query throws. The command is disposed, the reader is closed
        ' if it was created, and then the connection is closed.
        cmd.Dispose()
        If reader IsNot Nothing Then reader.Close()
        con.Close()
        End Try
    End Function
    ''' <summary>
    ''' Sums pending leave, loan and exit-permission requests into one status-bar count. Each count
    ''' comes back from Clsmain.MaxAccount and passes through Val, which gives 0 for text that does
    ''' not start with digits. For counts 2, 1 and 0, the label shows the localized Lantania message
    ''' followed by " = 3".
    ''' </summary>
    Public Sub ShowLantania()
        Dim value As Integer = 0
        value += Val(Clsmain.MaxAccount("Select count(*) from ViewLeave where LeaveDone='False'"))
        value += Val(Clsmain.MaxAccount("Select count(*) from View_LoansForm where Done='False'"))
        value += Val(Clsmain.MaxAccount("Select count(*) from View_PermissionExit where PermissionDone='False'"))
        TSAramForms.Text = Clsmain.GetMsg("Lantania") + " = " & value
    End Sub


    ''' <summary>
    ''' Same pattern as the other forms, but a failure is shown in a message box instead of being
    ''' discarded. The task handler further down discards it.
    ''' </summary>
    Public Sub TaskMs()
        Try
            Dim FrmTask As New FrmTask

            If NOtOpen(FrmTask.Name) = False Then
                FrmTask.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmTask.Show()
            Else
                Call ISMDIChiled("FrmTask")
            End If
            FrmTask.BringToFront()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The printer-settings item reuses print(). It has no Handles clause.
    ''' </summary>
    Private Sub إعداداتالطابعهToolStripMenuItem_Click(sender As Object, e As EventArgs)
        print()
    End Sub

    ''' <summary>
    ''' Opens the icons screen. MainMDI_Shown also calls this directly when the ShowIcons setting is
    ''' True.
    ''' </summary>
    Private Sub ToolStripMenuOptionIcons_Click(sender As Object, e As EventArgs)
        Try

            Dim FrmMainIcons As New FrmMainIcons

            If NOtOpen(FrmMainIcons.Name) = False Then
                FrmMainIcons.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmMainIcons.Show()
            Else
                Call ISMDIChiled("FrmMainIcons")
            End If

            FrmMainIcons.BringToFront()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the same task form as TaskMs, but any exception is discarded without a message.
    ''' </summary>
    Private Sub إدارةالمهامToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Dim FrmTask As New FrmTask

            If NOtOpen(FrmTask.Name) = False Then
                FrmTask.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmTask.Show()
            Else
                Call ISMDIChiled("FrmTask")
            End If

            FrmTask.BringToFront()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same calculator launch as BtnCalculator_Click.
    ''' </summary>
    Private Sub الالهالحاسبهToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Call Shell("Calc.exe", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Bound to the TsAccountStatement item and forwards to the account statement handler, which
    ''' has no Handles clause of its own.
    ''' </summary>
    Private Sub TsAccountStatement_Click(sender As Object, e As EventArgs) Handles TsAccountStatement.Click
        AccountStatementToolStripMenuItem_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Shows the style form modally without closing other children and without a Try, so errors
    ''' reach the caller.
    ''' </summary>
    Private Sub TsStyleSystem_Click(sender As Object, e As EventArgs)
        Dim FrmStyleSystem As New FrmStyleSystem
        FrmStyleSystem.ShowDialog()
    End Sub


    ''' <summary>
    ''' Opens FrmClassesEmp from the FrmGroups item with the same open-or-delegate pattern.
    ''' </summary>
    Private Sub TsWarhBranch_Click(sender As Object, e As EventArgs) Handles FrmGroups.Click
        Try
            Dim FrmClassesEmp As New FrmClassesEmp

            If NOtOpen(FrmClassesEmp.Name) = False Then
                FrmClassesEmp.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmClassesEmp.Show()
            Else
                Call ISMDIChiled("FrmClassesEmp")


            End If
            FrmClassesEmp.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Job numbers form FrmJobsNoEmp, opened the same way.
    ''' </summary>
    Private Sub أرقــامالوظائفToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmJobsNo.Click
        Try
            Dim FrmJobsNoEmp As New FrmJobsNoEmp

            If NOtOpen(FrmJobsNoEmp.Name) = False Then
                FrmJobsNoEmp.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmJobsNoEmp.Show()
            Else
                Call ISMDIChiled("FrmJobsNoEmp")


            End If
            FrmJobsNoEmp.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Inside this method the local FrmTypeContract hides the menu item field of the same name.
    ''' </summary>
    Private Sub أنواعالعقدToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmTypeContract.Click
        Try
            Dim FrmTypeContract As New FrmTypeContract

            If NOtOpen(FrmTypeContract.Name) = False Then
                FrmTypeContract.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmTypeContract.Show()
            Else
                Call ISMDIChiled("FrmTypeContract")


            End If
            FrmTypeContract.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' As in TaskMs, errors here are shown in a message box rather than discarded.
    ''' </summary>
    Private Sub حالاتالعقدToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmStatusContract.Click
        Try
            Dim FrmStatusContract As New FrmStatusContract

            If NOtOpen(FrmStatusContract.Name) = False Then
                FrmStatusContract.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmStatusContract.Show()
            Else
                Call ISMDIChiled("FrmStatusContract")


            End If
            FrmStatusContract.BringToFront()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' The FrmContarctData item opens FrmContract with the same pattern.
    ''' </summary>
    Private Sub الرواتبوالبدلاتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmContarctData.Click
        Try
            Dim FrmContract As New FrmContract

            If NOtOpen(FrmContract.Name) = False Then
                FrmContract.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmContract.Show()
            Else
                Call ISMDIChiled("FrmContract")


            End If
            FrmContract.BringToFront()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Opens FrmQualification from the FrmQualfaction item.
    ''' </summary>
    Private Sub بياناتالمؤهلاتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmQualfaction.Click
        Try
            Dim FrmQualification As New FrmQualification

            If NOtOpen(FrmQualification.Name) = False Then
                FrmQualification.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmQualification.Show()
            Else
                Call ISMDIChiled("FrmQualification")


            End If
            FrmQualification.BringToFront()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The local FrmTypeLeave hides the menu item of the same name inside the method.
    ''' </summary>
    Private Sub أنواعالإجــازاتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmTypeLeave.Click
        Try
            Dim FrmTypeLeave As New FrmTypeLeave

            If NOtOpen(FrmTypeLeave.Name) = False Then
                FrmTypeLeave.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmTypeLeave.Show()
            Else
                Call ISMDIChiled("FrmTypeLeave")


            End If
            FrmTypeLeave.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The FrmLeaveData item opens FrmLeaveOrder with the same pattern.
    ''' </summary>
    Private Sub الاجازاتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmLeaveData.Click
        Try
            Dim FrmLeaveOrder As New FrmLeaveOrder

            If NOtOpen(FrmLeaveOrder.Name) = False Then
                FrmLeaveOrder.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmLeaveOrder.Show()
            Else
                Call ISMDIChiled("FrmLeaveOrder")


            End If
            FrmLeaveOrder.BringToFront()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens FrmAramContract, and the local hides the menu item with that name.
    ''' </summary>
    Private Sub تنبيهاتالعقودالمنتهيةToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmAramContract.Click
        Try
            Dim FrmAramContract As New FrmAramContract

            If NOtOpen(FrmAramContract.Name) = False Then
                FrmAramContract.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmAramContract.Show()
            Else
                Call ISMDIChiled("FrmAramContract")


            End If
            FrmAramContract.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens FrmAramLeave, and the local hides the menu item with that name.
    ''' </summary>
    Private Sub تنبيهاتالايجازاتالمنتهيهToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmAramLeave.Click
        Try
            Dim FrmAramLeave As New FrmAramLeave

            If NOtOpen(FrmAramLeave.Name) = False Then
                FrmAramLeave.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmAramLeave.Show()
            Else
                Call ISMDIChiled("FrmAramLeave")


            End If
            FrmAramLeave.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens FrmTypeBouns, and the local hides the menu item with that name.
    ''' </summary>
    Private Sub أنـــــواعالعمولاتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmTypeBouns.Click
        Try
            Dim FrmTypeBouns As New FrmTypeBouns

            If NOtOpen(FrmTypeBouns.Name) = False Then
                FrmTypeBouns.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmTypeBouns.Show()
            Else
                Call ISMDIChiled("FrmTypeBouns")


            End If
            FrmTypeBouns.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The FrmBounsData item opens FrmBounsOrder.
    ''' </summary>
    Private Sub العمولةمكافأتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmBounsData.Click
        Try
            Dim FrmBounsOrder As New FrmBounsOrder

            If NOtOpen(FrmBounsOrder.Name) = False Then
                FrmBounsOrder.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmBounsOrder.Show()
            Else
                Call ISMDIChiled("FrmBounsOrder")


            End If
            FrmBounsOrder.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens FrmTypeDiscount, and the local hides the menu item with that name.
    ''' </summary>
    Private Sub أنواعالخصوماتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmTypeDiscount.Click
        Try
            Dim FrmTypeDiscount As New FrmTypeDiscount

            If NOtOpen(FrmTypeDiscount.Name) = False Then
                FrmTypeDiscount.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmTypeDiscount.Show()
            Else
                Call ISMDIChiled("FrmTypeDiscount")


            End If
            FrmTypeDiscount.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Bound to FrmDiscountData but empty, so clicking that item does nothing.
    ''' </summary>
    Private Sub الخصمالغيابToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmDiscountData.Click

    End Sub

    ''' <summary>
    ''' The FrmLoansData item opens FrmLoans with the same pattern.
    ''' </summary>
    Private Sub السلفياتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmLoansData.Click
        Try
            Dim FrmLoans As New FrmLoans

            If NOtOpen(FrmLoans.Name) = False Then
                FrmLoans.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmLoans.Show()
            Else
                Call ISMDIChiled("FrmLoans")


            End If
            FrmLoans.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The FrmOverTimeData item opens FrmOverTimeOrder.
    ''' </summary>
    Private Sub الاضــــــــــــافيToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmOverTimeData.Click
        Try
            Dim FrmOverTimeOrder As New FrmOverTimeOrder

            If NOtOpen(FrmOverTimeOrder.Name) = False Then
                FrmOverTimeOrder.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmOverTimeOrder.Show()
            Else
                Call ISMDIChiled("FrmOverTimeOrder")


            End If
            FrmOverTimeOrder.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The FrmExpriData item opens FrmExperience.
    ''' </summary>
    Private Sub الخبرةوالمهاراتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmExpriData.Click
        Try
            Dim FrmExperience As New FrmExperience

            If NOtOpen(FrmExperience.Name) = False Then
                FrmExperience.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmExperience.Show()
            Else
                Call ISMDIChiled("FrmExperience")


            End If
            FrmExperience.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The FrmSkillsData item opens FrmSkills.
    ''' </summary>
    Private Sub اللغاتوالمهاراتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmSkillsData.Click
        Try
            Dim FrmSkills As New FrmSkills

            If NOtOpen(FrmSkills.Name) = False Then
                FrmSkills.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmSkills.Show()
            Else
                Call ISMDIChiled("FrmSkills")


            End If
            FrmSkills.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The FrmProfession item opens FrmProfessions. The local and the menu item have different
    ''' names, so nothing is hidden here.
    ''' </summary>
    Private Sub بياناتالمهنToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmProfession.Click
        Try
            Dim FrmProfessions As New FrmProfessions

            If NOtOpen(FrmProfessions.Name) = False Then
                FrmProfessions.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmProfessions.Show()
            Else
                Call ISMDIChiled("FrmProfessions")


            End If
            FrmProfessions.BringToFront()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The FrmLanagData item opens FrmLanguages, the last handler using the shared open-or-delegate
    ''' pattern.
    ''' </summary>
    Private Sub اللـــــغاتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrmLanagData.Click
        Try
            Dim FrmLanguages As New FrmLanguages

            If NOtOpen(FrmLanguages.Name) = False Then
                FrmLanguages.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmLanguages.Show()
            Else
                Call ISMDIChiled("FrmLanguages")


            End If
            FrmLanguages.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

End Class
