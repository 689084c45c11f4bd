' Runs the main MDI window's session start and navigation. On Load it sets the UI culture, fills
' the status bar with the branch, user and two calendar dates, and sets the background image. It
' then loads the user's permission string, enables each menu item from that string, and runs the
' expiry alert checks. Menu handlers open child forms inside this window. Keyboard shortcuts lead
' to logout and the maintenance prompt. The backup routine sends a parameterised BACKUP DATABASE
' statement on its own connection.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports FilesManager
Imports Newtonsoft.Json
Imports BasicData
Imports Reports
Imports SettingSystem
Partial Public Class MainMDI
    Inherits Form


    ''' <summary>
    ''' Runs a full BACKUP DATABASE of DBName to PathDB. Connection and backup errors are caught and
    ''' shown to the user in a message box.
    ''' </summary>
    Public Sub BtnCeateBackup(ByVal PathDB As String)
        ' The outer Try covers building and opening the connection, and the inner Try covers only
        ' the backup statement, so each failure shows its own message box.
        Try
            Dim conn As New SqlClient.SqlConnection
            conn.ConnectionString = Sqlconstring()

            If conn.State = ConnectionState.Closed Then conn.Open()
            Dim comm As New SqlCommand
            comm.Connection = conn
            comm.CommandType = CommandType.Text
            Try
                comm.Parameters.Clear()

                ' NOINIT appends the new backup set to an existing file instead of overwriting it,
                ' and SKIP ignores the expiry check on that media. STATS = 10 makes the server
                ' report progress in steps of ten percent.
                comm.CommandText = "BACKUP DATABASE @DBName TO  DISK = @PathDB WITH NOFORMAT, NOINIT,  NAME = " _
                    & "@BackupName, SKIP, NOREWIND, NOUNLOAD,  STATS = 10"
                comm.Parameters.AddWithValue("@DBName", DBName)
                comm.Parameters.AddWithValue("@PathDB", PathDB)
                ' The backup set name is DBName with "-Full Database Backup" appended, so a
                ' database named HR gets the name "HR-Full Database Backup".
                comm.Parameters.AddWithValue("@BackupName", DBName & "-Full Database Backup")

                Dim Numb As Integer = comm.ExecuteNonQuery()
            Catch ex As Exception
                ' Both catch blocks use the same GetMsg("HeaderRepN") title, so the user sees one
                ' caption whether the failure was in connecting or in the backup.
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ' The inner Try catches backup errors, so this dispose and close still run when the
            ' backup fails.
            comm.Dispose()
            conn.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#Region "تسجيل الخروج والدخول"

    ''' <summary>
    ''' Hides the main window instead of closing it, so the MDI parent and its children stay alive.
    ''' It records the logout through SaveAllTransfer with the current user and branch, then shows
    ''' the login form modally. This call does not return until that form closes.
    ''' </summary>
    Public Sub ExitCurrentUser()
        Me.Hide()
        Clsmain.SaveAllTransfer("HR خروج المستخدم", -1, 2, UserLoginID, BranchID)
        Dim frm As New FrmLogin
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shift+Escape logs out and Ctrl+M offers maintenance. All keys are then passed on to the
    ''' base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Keys values are compared exactly, so only Shift+Escape logs out. Ctrl+Shift+Escape or
        ' other combinations do not match.
        If keyData = (Keys.Escape Or Keys.Shift) Then
            ExitCurrentUser()
        End If
        If keyData = (Keys.M Or Keys.Control) Then
            ScriptUpdate()
        End If
        ' Handling a shortcut does not stop the key here, because the base result is still
        ' returned to the focused control or menu.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Asks before running maintenance and makes No the default button (Button2), so pressing Enter
    ''' declines.
    ''' </summary>
    Public Sub ScriptUpdate()

        ' Only Yes opens the maintenance progress form.
        Dim Mess As String = MessageBox.Show(Clsmain.GetMsg("MantanDataBase"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If Mess = vbYes Then
            Dim frm As New FilesManager.FrmProgressBackup
            ' TR is set before ShowDialog, so the progress form has its mode value before it
            ' starts.
            frm.TR = "M"
            frm.ShowDialog()
        End If

    End Sub


    ''' <summary>
    ''' ExecuteScalar returns the first column of the first row, so only one ImageHo value is used
    ''' even if LogoHR has several rows. If the table has no row, or the value is NULL, reading
    ''' Length or the cast throws. The empty Catch then leaves the current background unchanged.
    ''' </summary>
    Private Sub SHOWPHOTO()
        Dim conn As New SqlClient.SqlConnection
        Dim comm As SqlCommand = Nothing
        Try
            conn.ConnectionString = Sqlconstring()
            Dim sql As String = "SELECT ImageHo FROM LogoHR"
            ' The connection was just created, so the close-then-open pair ends with one open
            ' connection whatever its start state.
            If conn.State = ConnectionState.Open Then conn.Close()
            If conn.State = ConnectionState.Closed Then conn.Open()
            comm = New SqlCommand(sql, conn)
            Dim photo_aray() As Byte
            photo_aray = comm.ExecuteScalar
            If photo_aray.Length > 0 Then
                ' The MemoryStream wraps the same byte array, and the Write copies those bytes
                ' onto themselves. The Bitmap is decoded from that array.
                Dim ms As New MemoryStream(photo_aray, True)
                ms.Write(photo_aray, 0, photo_aray.Length)
                Me.BackgroundImage = New Bitmap(ms)
                ms.Close()
            Else
            End If
        Catch ex As Exception
        Finally
            ' The Finally runs on success and on failure, so the command is disposed and the
            ' connection is closed even when the image read throws.
            If comm IsNot Nothing Then comm.Dispose()
            conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Chooses the background source. A non-zero LogoHR row count loads the stored image, and zero
    ''' falls back to BG_In_HR.jpg in the application folder. Val gives 0 for a non-numeric result,
    ''' which also selects the file. A missing file makes FromFile throw, which is swallowed, so the
    ''' window keeps its current background.
    ''' </summary>
    Private Sub SHOWPHOTOLOGO()
        Try
            If Val(Clsmain.MaxAccount("SELECT count(*) FROM LogoHR")) <> 0 Then
                SHOWPHOTO()
            Else
                Dim Path As String = Application.StartupPath & "\BG_In_HR.jpg"
                Me.BackgroundImage = Image.FromFile(Path)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MainMDI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If currentLanguage = "ar-Sa" Then

        ElseIf currentLanguage = "en-Us" Then


        End If
        ' Sets the UI culture before any labels or child forms are filled, so resource lookups
        ' made later in Load use the selected language.
        My.Application.ChangeUICulture(currentLanguage)
        ' The branch and user labels come from lookups keyed by BranchID and UserLoginID, which
        ' must already be set when the form loads.
        TsBranchNameR.Text = Clsmain.GetEnter6("BranchsAndWarehouse", "BWBrWaName", "BWCode", BranchID, "BWType", 0)
        TsUserNameR.Text = Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserLoginID)
        SHOWPHOTOLOGO()
        SelectMsg()
        ShowLantania()
        ' The permission string is keyed by both user and branch, so one user can have different
        ' menus in different branches. It must be loaded before SetThisFormPermissions, which
        ' reads it.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        ' Alerts run last, after permissions are applied, so any alert form opens over a fully set
        ' up main window.
        Lantania()
        ' One DateTime is captured so the Gregorian and Hijri labels show the same moment.
        Dim dateo = DateTime.Now
        TsDateM.Text = Clsmain.ConvertDateCalendar(dateo, "Gregorian", "ar-Sa")
        TsDateH.Text = Clsmain.ConvertDateCalendar(dateo, "Hijri", "ar-Sa")
    End Sub
    ''' <summary>
    ''' Checks passports, contracts, company records, custody and leave in that order. The first
    ''' check with a non-zero count opens one FrmLantania and stops. Each check has its own Try, so a
    ''' failing check skips only itself.
    ''' </summary>
    Sub Lantania()


        ' DD is shared by the passport check and the company record check, and each one recomputes
        ' it before use.
        Dim DD As String = ""
        Try
            ' PP is the number of days ahead to warn. An empty or non-numeric value makes CInt
            ' throw, and this block's Catch then skips only the passport check.
            Dim PP As String = Clsmain.GetEnter4("SettingSystemHR", "AramPossPortDay", "AramPossPortCh", "True")

            ' TypeCalendarNo "0" uses the plain yyyy/MM/dd date. Any other value first passes that
            ' date through ConvertDateCalendar with "Gregorian" and "ar-Sa", so the limit matches
            ' how EndNewDateG was stored.
            If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
                ' Formatting Now as yyyy/MM/dd drops the time before adding PP days. PP "30" gives
                ' today plus thirty days as a yyyy/MM/dd string, which the query compares as text
                ' against EndNewDateG.
                DD = Format(DateAdd("D", CInt(PP), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")
            Else
                DD = Clsmain.ConvertDateCalendar(CDate(Format(DateAdd("D", CInt(PP), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")), "Gregorian", "ar-Sa")
            End If

            ' Only the latest end date of the row's own employee and type counts, as FrmLantania
            ' counts it, so a passport already renewed raises no alert.
            Dim CountN As String = Clsmain.MaxAccount("Select count(*) as P from ViewPassport where Active =0 and EndNewDateG <='" & DD & "' and EndNewDateG in (select DISTINCT max(EndNewDateG) from PassportData WHERE PassportData.EmployeeCode=ViewPassport.EmployeeCode AND PassportData.TypeID=ViewPassport.TypeID)")
            ' CountN is a String compared with 0, so it is converted to a number. A value that
            ' cannot convert throws into this block's Catch, just like a failed query.
            If CountN <> 0 Then
                Dim frm As New FrmLantania
                frm.MdiParent = Me
                frm.Show()
                Exit Sub
            End If

        Catch ex As Exception
        End Try


        Try
            Dim PP As String = Clsmain.GetEnter4("SettingSystemHR", "AramConDay", "AramConCh", "True")
            ' Counts only each employee's latest ContractEnd, so an employee with a newer contract
            ' raises no alert. Unlike the passport and record checks, the limit date is never run
            ' through calendar conversion.
            Dim CountN As String = Clsmain.MaxAccount("SELECT count(*) as C FROM dbo.ViewContract WHERE Active=0 and (ContractEnd IN (SELECT  MAX(ContractEnd) AS DE FROM  dbo.ViewContract AS ViewContract_1 WHERE    (EmployeeCode = dbo.ViewContract.EmployeeCode))) and ContractEnd <='" & Format(DateAdd("D", CInt(PP), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd") & "'")
            If CountN <> 0 Then
                Dim frm As New FrmLantania
                frm.MdiParent = Me
                frm.Show()
                Exit Sub
            End If

        Catch ex As Exception
        End Try

        Try
            Dim PP As String = Clsmain.GetEnter4("SettingSystemHR", "AramDocumentDay", "AramDocumentCh", "True")
            If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
                DD = Format(DateAdd("D", CInt(PP), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")
            Else
                DD = Clsmain.ConvertDateCalendar(CDate(Format(DateAdd("D", CInt(PP), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")), "Gregorian", "ar-Sa")
            End If
            ' Takes the latest EndNewDateG of each TypeRecord and counts every record whose date
            ' equals any of those maximums and falls on or before DD.
            Dim CountN As String = Clsmain.MaxAccount("Select count(*) as D from dbo.RecordsCompany where EndNewDateG <='" & DD & "' and EndNewDateG in (select DISTINCT max(EndNewDateG) from dbo.RecordsCompany group by TypeRecord)")
            If CountN <> 0 Then
                Dim frm As New FrmLantania
                frm.MdiParent = Me
                frm.Show()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
        Try
            Dim PP As String = Clsmain.GetEnter4("SettingSystemHR", "AramDocumentOhda", "AramOhdCh", "True")
            ' The day count is negated here, so the window reaches back instead of ahead. PP "10"
            ' counts unreturned custody whose ReDate is on or after ten days ago.
            Dim CountN As String = Clsmain.MaxAccount("SELECT count(*) as O  FROM dbo.ViewOhda WHERE Active=0 and  ReDate >='" & Format(DateAdd("D", CInt(-PP), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd") & "' and RetOhdaDone='False'")

            If CountN <> 0 Then
                Dim frm As New FrmLantania
                frm.MdiParent = Me
                frm.Show()
                Exit Sub
            End If

        Catch ex As Exception
        End Try

        Try
            Dim PP As String = Clsmain.GetEnter4("SettingSystemHR", "AramLeaveDay", "AramLeaveCh", "True")
            ' Counts unreturned leave ending from today inclusive up to today plus PP exclusive.
            ' PP "7" covers end dates from today through six days ahead. This works because
            ' yyyy/MM/dd strings sort in date order.
            Dim CountN As String = Clsmain.MaxAccount("Select count(*) as L from ViewLeave where Active=0 and RetLeaveDone='False' and LeaveEnd <'" & Format(DateAdd("D", CInt(PP), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd") & "' and LeaveEnd>='" & Format(Now, "yyyy/MM/dd") & "'")
            If CountN <> 0 Then
                Dim frm As New FrmLantania
                frm.MdiParent = Me
                frm.Show()
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Builds the window title from Tdemo. A value of 0 shows the DemoN label. A value of 2 shows
    ''' the DemoNE label and also opens FrmRegisteration as a child. Any other value gives the full
    ''' title without a demo label.
    ''' </summary>
    Private Sub AppStatus()
        Try

            If Tdemo = 0 Then
                Me.Text = Clsmain.GetMsg("HeaderRepN") & " | " & Clsmain.GetMsg("DemoN") & " | " & DBName & " : " & Clsmain.GetMsg("FileNameN") & "  "
            ElseIf Tdemo = 2 Then
                Me.Text = Clsmain.GetMsg("HeaderRepN") & " | " & Clsmain.GetMsg("DemoNE") & " | " & DBName & " : " & Clsmain.GetMsg("FileNameN") & "  "
                Dim frmA As New FrmRegisteration
                frmA.MdiParent = Me
                frmA.Show()
            Else
                Me.Text = Clsmain.GetMsg("HeaderRepN") & " | " & DBName & " || " & Clsmain.GetMsg("FileNameN") & "  "
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each menu item is enabled from one numeric permission ID in PermissionString. Items sharing
    ''' an ID, such as 55, 61, 98, 99, 100 and 105, switch on and off together. When an item is
    ''' assigned twice, the later line wins, so ReportStatment ends up governed by 105, not 102.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim clsP As New ClsPermissions
        'Permission Buttons Design
        نموذجإصداررخصهToolStripMenuItem.Enabled = clsP.HasPermission(PermissionString, 87) 'قوالب التقارير 
        نموذجإصدارتأشيرةسفرToolStripMenuItem.Enabled = clsP.HasPermission(PermissionString, 88) 'قوالب التقارير 
        نمــوذجنقلكفالهToolStripMenuItem.Enabled = clsP.HasPermission(PermissionString, 89) 'قوالب التقارير 
        نموذaجتعيينموظفToolStripMenuItem.Enabled = clsP.HasPermission(PermissionString, 90) 'قوالب التقارير 
        نموذجصرفماليToolStripMenuItem.Enabled = clsP.HasPermission(PermissionString, 91) 'قوالب التقارير 
        نموذجطلبإجازهToolStripMenuItem.Enabled = clsP.HasPermission(PermissionString, 92) 'قوالب التقارير 
        نموذجطلبسلفهToolStripMenuItem.Enabled = clsP.HasPermission(PermissionString, 93) 'قوالب التقارير 
        نموذجإذنخروجToolStripMenuItem.Enabled = clsP.HasPermission(PermissionString, 94) 'قوالب التقارير 
        'كشف الحضور المفصل
        ReportOfAttendance.Enabled = clsP.HasPermission(PermissionString, 105)
        'Report_Move_Employess
        FrmSettelmentDetails.Enabled = clsP.HasPermission(PermissionString, 105)
        FrmSettelmentTotal.Enabled = clsP.HasPermission(PermissionString, 105)
        'Report_Tikets
        FrmReportTikets.Enabled = clsP.HasPermission(PermissionString, 123)
        FrmReportMoveAllEmp.Enabled = clsP.HasPermission(PermissionString, 106)
        FrmChartMovement.Enabled = clsP.HasPermission(PermissionString, 379)
        'Recored User
        FrmRecoreduser.Enabled = clsP.HasPermission(PermissionString, 52)
        'نقل ملف موظف
        نقلملفموظفToolStripMenuItem.Enabled = clsP.HasPermission(PermissionString, 76)
        'مخطط وشجرة الموظفين
        مخططوشجرةالموظفينToolStripMenuItem.Enabled = clsP.HasPermission(PermissionString, 77)
        'بيانات الكفلاء
        بياناتالكفلاءToolStripMenuItem.Enabled = clsP.HasPermission(PermissionString, 333)
        'TsSettingCompany
        TsSettingCompany.Enabled = clsP.HasPermission(PermissionString, 12)
        FrmRecordComany.Enabled = clsP.HasPermission(PermissionString, 14)
        FrmSeetingAccount.Enabled = clsP.HasPermission(PermissionString, 15)

        TReportAtomated.Enabled = clsP.HasPermission(PermissionString, 69)
        FrmAllLantaniaForms.Enabled = clsP.HasPermission(PermissionString, 103)
        TSAramForms.Enabled = clsP.HasPermission(PermissionString, 103)
        SendSMS.Enabled = clsP.HasPermission(PermissionString, 112)
        MAccountBankPaymnet.Enabled = clsP.HasPermission(PermissionString, 104) ' كشف  خدمات مالية شاملة

        ReportDetailAtt.Enabled = clsP.HasPermission(PermissionString, 98) 'كشف حد الغياب المفصل
        ReportSumAtta.Enabled = clsP.HasPermission(PermissionString, 98) 'كشف حد الغياب المجمع
        FrmAttandeOnly.Enabled = clsP.HasPermission(PermissionString, 98) 'عرض الحضور واالانصراف
        FrmBankData.Enabled = clsP.HasPermission(PermissionString, 369)
        FrmCarsData.Enabled = clsP.HasPermission(PermissionString, 373)
        FrmReportCars.Enabled = clsP.HasPermission(PermissionString, 378) 'كشف سيارات الشركة

        FrmUserPermission.Enabled = clsP.HasPermission(PermissionString, 20)
        FrmChangrPW.Enabled = clsP.HasPermission(PermissionString, 21)
        FrmBackup.Enabled = clsP.HasPermission(PermissionString, 22)
        FrmBranchData.Enabled = clsP.HasPermission(PermissionString, 25)
        FrmDepartment.Enabled = clsP.HasPermission(PermissionString, 26)
        FrmGroups.Enabled = clsP.HasPermission(PermissionString, 27)
        FrmStatus.Enabled = clsP.HasPermission(PermissionString, 28)
        FrmJobsNo.Enabled = clsP.HasPermission(PermissionString, 29)
        FrmTypeContract.Enabled = clsP.HasPermission(PermissionString, 30)
        FrmStatusContract.Enabled = clsP.HasPermission(PermissionString, 31)
        FrmBanks.Enabled = clsP.HasPermission(PermissionString, 32)
        FrmProfession.Enabled = clsP.HasPermission(PermissionString, 33)
        FrmQualfaction.Enabled = clsP.HasPermission(PermissionString, 34)
        FrmTypeLeave.Enabled = clsP.HasPermission(PermissionString, 35)
        FrmTypeBouns.Enabled = clsP.HasPermission(PermissionString, 36)
        FrmTypeDiscount.Enabled = clsP.HasPermission(PermissionString, 37)
        FrmTypeOhda.Enabled = clsP.HasPermission(PermissionString, 38)
        FrmAddEmp.Enabled = clsP.HasPermission(PermissionString, 39)
        FrmSearchEmp.Enabled = clsP.HasPermission(PermissionString, 40)
        FrmContarctData.Enabled = clsP.HasPermission(PermissionString, 42)
        FrmSkillsData.Enabled = clsP.HasPermission(PermissionString, 43)
        FrmLanagData.Enabled = clsP.HasPermission(PermissionString, 44)
        FrmExpriData.Enabled = clsP.HasPermission(PermissionString, 45)
        FrmLearningData.Enabled = clsP.HasPermission(PermissionString, 46)
        FrmArciveData.Enabled = clsP.HasPermission(PermissionString, 47)
        FrmDivisonData.Enabled = clsP.HasPermission(PermissionString, 48)
        FrmRenwalData.Enabled = clsP.HasPermission(PermissionString, 49)
        FrmFamailyData.Enabled = clsP.HasPermission(PermissionString, 50)
        FrmSettingPeriod.Enabled = clsP.HasPermission(PermissionString, 53)
        FrmAttendancManwal.Enabled = clsP.HasPermission(PermissionString, 54) 'ادخال حضور
        FrmAttendancAuto.Enabled = clsP.HasPermission(PermissionString, 55)
        FrmBioSense.Enabled = clsP.HasPermission(PermissionString, 55)
        MDocText.Enabled = clsP.HasPermission(PermissionString, 55)
        FrmLeaveData.Enabled = clsP.HasPermission(PermissionString, 56)
        FrmOverTimeData.Enabled = clsP.HasPermission(PermissionString, 57)
        FrmAbsentData.Enabled = clsP.HasPermission(PermissionString, 58)
        FrmLoansData.Enabled = clsP.HasPermission(PermissionString, 59)
        FrmBounsData.Enabled = clsP.HasPermission(PermissionString, 60)
        FrmDiscountData.Enabled = clsP.HasPermission(PermissionString, 61)
        MDisSingle.Enabled = clsP.HasPermission(PermissionString, 61)
        MDisMulte.Enabled = clsP.HasPermission(PermissionString, 61)
        FrmArciveData.Enabled = clsP.HasPermission(PermissionString, 47)
        FrmOhdaData.Enabled = clsP.HasPermission(PermissionString, 62)
        FrmTicketData.Enabled = clsP.HasPermission(PermissionString, 63)
        FrmPoSalartData.Enabled = clsP.HasPermission(PermissionString, 64)
        FrmPoEmpData.Enabled = clsP.HasPermission(PermissionString, 65)
        FrmSettSalaryData.Enabled = clsP.HasPermission(PermissionString, 66)
        FrmalaryData.Enabled = clsP.HasPermission(PermissionString, 67)
        FrmSettmantData.Enabled = clsP.HasPermission(PermissionString, 68)
        FrmPostDocument.Enabled = clsP.HasPermission(PermissionString, 73)
        ReportStatment.Enabled = clsP.HasPermission(PermissionString, 102)
        FrmAramContract.Enabled = clsP.HasPermission(PermissionString, 83)
        FrmAramIdentit.Enabled = clsP.HasPermission(PermissionString, 84)
        FrmAramLeave.Enabled = clsP.HasPermission(PermissionString, 85)
        FrmAramDocme.Enabled = clsP.HasPermission(PermissionString, 86)
        ReportLoans.Enabled = clsP.HasPermission(PermissionString, 101)
        ReportLeave.Enabled = clsP.HasPermission(PermissionString, 100)
        FrmLeaveDetials.Enabled = clsP.HasPermission(PermissionString, 100)
        FrmLeaveTotal.Enabled = clsP.HasPermission(PermissionString, 100)
        ReportMapLeave.Enabled = clsP.HasPermission(PermissionString, 97)
        ReportAllEmp.Enabled = clsP.HasPermission(PermissionString, 95)
        ReportEvaluationEmp.Enabled = clsP.HasPermission(PermissionString, 96)
        ReportSalaryMonthly.Enabled = clsP.HasPermission(PermissionString, 99)
        FrmSalaryDetails.Enabled = clsP.HasPermission(PermissionString, 99)
        FrmSalaryTotal.Enabled = clsP.HasPermission(PermissionString, 99)
        OptionSystem.Enabled = clsP.HasPermission(PermissionString, 107) 'الاعداداات العامة للبرنامج 
        OptionSystem.Enabled = clsP.HasPermission(PermissionString, 107) 'الاعداداات العامة للبرنامج 
        تنبيهاتالعهدالمستحقهToolStripMenuItem.Enabled = clsP.HasPermission(PermissionString, 319)
        أرصدةالموظفينToolStripMenuItem.Enabled = clsP.HasPermission(PermissionString, 212)
        التأميناتالاجتماعيهToolStripMenuItem.Enabled = clsP.HasPermission(PermissionString, 333)
        كشفالتأميناتالاجتماعيهToolStripMenuItem.Enabled = clsP.HasPermission(PermissionString, 337)
        ReportStatment.Enabled = clsP.HasPermission(PermissionString, 105)
        AssessmentEmployee.Enabled = clsP.HasPermission(PermissionString, 340) 'تقيم اداء الموظف
        AssessmentWorkEmp.Enabled = clsP.HasPermission(PermissionString, 341)
        ExitEmp.Enabled = clsP.HasPermission(PermissionString, 342) 'نهاية خدمة الموظف
        ReportAssessmentEmp.Enabled = clsP.HasPermission(PermissionString, 343) ' كشف التقيمات لدى الموظفين
        MFrmOthers.Enabled = clsP.HasPermission(PermissionString, 355)
        Holidays.Enabled = clsP.HasPermission(PermissionString, 359) 'الاجازات الرسمية
        OpenLeave.Enabled = clsP.HasPermission(PermissionString, 360) 'رصيد الاجازات المفتوح
        MCountry.Enabled = clsP.HasPermission(PermissionString, 74) 'الجنسيات
        Mcity.Enabled = clsP.HasPermission(PermissionString, 75) 'المدن

        ' A user whose UsersData row has TypeUser "0" always gets the email, archive and SMS
        ' settings items. For every other user they are disabled, whatever the permission string
        ' says.
        If Clsmain.GetCount5("UsersData", "UserID", UserLoginID, "TypeUser", "0") > 0 Then


            MEmails.Enabled = True
            FrmArchCurrent.Enabled = True
            SettingSms.Enabled = True
        Else
            MEmails.Enabled = False
            FrmArchCurrent.Enabled = False
            SettingSms.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' A new FrmBranches is built on each click, only so its Name can be checked with NOtOpen. If
    ''' that name is not already open, the instance becomes a child and is shown. Otherwise
    ''' ISMDIChiled is given the literal name instead.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles FrmBranchData.Click
        Try
            Dim frm As New BasicData.FrmBranches
            If Not NOtOpen(frm.Name) Then
                frm.MdiParent = Me
                ' WindowState here belongs to the main window, so opening a child maximises the
                ' MDI parent, not the child.
                WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                ISMDIChiled("FrmBranches")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same pattern as the branch handler. The literal passed to ISMDIChiled must equal
    ''' FrmDepartment's Name for the open-form path to find it.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles FrmDepartment.Click
        Try
            Dim frm As New BasicData.FrmDepartment
            If Not NOtOpen(frm.Name) Then
                frm.MdiParent = Me
                WindowState = FormWindowState.Maximized
                frm.Show()
            Else
                ISMDIChiled("FrmDepartment")
            End If
            frm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

#End Region


End Class
