' Runs the HR program's main MDI window. It backs up the database to a file, handles logout and a
' maintenance-script shortcut, sets the background logo and shows expiry alerts. MainMDI_Load
' drives startup: it sets the UI culture, fills the status strip with branch, user and dates, and
' picks a background image. It then loads this user's permission string, applies it, and calls
' Lantania, which opens at most one FrmLantania alert child per call. Database work goes through
' Sqlconstring and Clsmain helpers, and most routines swallow their errors so that startup keeps
' going.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Classes
Imports BasicData
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.DataTable
Imports System.Security.Cryptography


Partial Public Class MainMDI
    Inherits System.Windows.Forms.Form

#Region "Creat  NEW BackupFile"

    ''' <summary>
    ''' Backs up the database named by DBName to PathDB. SQL Server's BACKUP TO DISK writes on the
    ''' server's machine, so the path is resolved there. The outer Try hides connection failures
    ''' without any message, and only errors from the BACKUP command itself are shown.
    ''' </summary>
    Public Sub BtnCeateBackup(ByVal PathDB As String)
        Try
            Dim cn As SqlConnection 'for open connection
            Dim cmd As SqlCommand
            Dim count As Integer
            cn = New SqlConnection
            cn.ConnectionString = Sqlconstring()
            If cn.State = ConnectionState.Closed Then cn.Open()
            cmd = New SqlCommand
            cmd.Connection = cn
            cmd.CommandType = CommandType.Text
            Try
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@DBName", DBName)
                cmd.Parameters.AddWithValue("@PathDB", PathDB)
                cmd.Parameters.AddWithValue("@BackupName", DBName & "-Full Database Backup")
                ' The name and path are passed as parameters. NOINIT appends this backup set to an
                ' existing file instead of overwriting it. Any failure is shown to the user, and the
                ' command and connection are still released.
                cmd.CommandText = "BACKUP DATABASE @DBName TO  DISK = @PathDB WITH NOFORMAT, NOINIT,  NAME = @BackupName, SKIP, NOREWIND, NOUNLOAD,  STATS = 10"
                count = cmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            End Try
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " خروج المستخدم الحالي"
    ''' <summary>
    ''' Hides the main window rather than closing it, and records a logout transfer for the current
    ''' user and branch. It then blocks in the modal login dialog until that dialog closes.
    ''' </summary>
    Public Sub ExitCurrentUser()
        Me.Hide()
        Clsmain.SaveAllTransfer("HR خروج المستخدم", -1, 2, UserLoginID, BranchID)
        Dim loginForm As New FrmLogin
        loginForm.ShowDialog()
    End Sub

#End Region
#Region " اختصارات الماوس"
    ''' <summary>
    ''' Checks exact key combinations, so Shift+Escape triggers logout and Ctrl+M triggers
    ''' maintenance, but Ctrl+Shift+M matches neither. Both fall through to the base call, so the
    ''' key still gets normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (keyData = (Keys.Shift Or Keys.Escape)) Then
            ExitCurrentUser()
        End If
        If keyData = (Keys.Control Or Keys.M) Then
            ScriptUpdate()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Sub ScriptUpdate()
        Dim Result As String
        ' The confirmation defaults to the second button (No), so pressing Enter does not start
        ' maintenance.
        Result = MessageBox.Show("هل تريد بالتأكيد صيانة الملف الحالي", Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If Result = DialogResult.Yes Then
            ' The script must sit in the executable's folder. If it is missing, the method returns
            ' with no message.
            If System.IO.File.Exists(Application.StartupPath & "\" & "ScriptBraterixAccountingUpdate.sql") Then
                ExecuteSqlScriptsWithOsql(DbPath, True, "", "", System.Windows.Forms.Application.StartupPath & "\" & "ScriptBraterixAccountingUpdate.sql")
                MessageBox.Show("تمت الصيانه", Clsmain.GetMsg("HeaderRepN"))
            Else
                Exit Sub
            End If
        End If

    End Sub
#End Region
    ''' <summary>
    ''' Reads ImageHo from LogoHR with ExecuteScalar, which gives only the first row's value, and
    ''' sets it as the form background. If the value is NULL, the cast to Byte() throws and the
    ''' Catch leaves the background unchanged.
    ''' </summary>
    Private Sub SHOWPHOTO()
        Dim cn As New SqlConnection
        Dim cmd As SqlCommand = Nothing
        Try
            Dim sql As String = "SELECT ImageHo FROM LogoHR"
            cn.ConnectionString = Sqlconstring()
            Dim ImageData As Byte()
            ' The connection was just created and is therefore closed, so these checks amount to a
            ' single Open.
            If cn.State = ConnectionState.Open Then cn.Close()
            If cn.State = ConnectionState.Closed Then cn.Open()
            cmd = New SqlCommand(sql, cn)
            ImageData = cmd.ExecuteScalar
            If ImageData.Length > 0 Then
                Dim strmBLOBData As New MemoryStream(ImageData, True)
                strmBLOBData.Write(ImageData, 0, ImageData.Length)
                Me.BackgroundImage = New Bitmap(strmBLOBData)
                strmBLOBData.Close()
            Else
            End If
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception
            If cmd IsNot Nothing Then cmd.Dispose()
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Uses BG_In_HR.jpg from the startup folder when LogoHR has no rows, and the stored logo
    ''' otherwise. A missing file or a failed query is swallowed, leaving the current background.
    ''' </summary>
    Private Sub SHOWPHOTOLOGO()
        Try
            If Val(Clsmain.MaxAccount("SELECT count(*) FROM LogoHR")) = 0 Then
                Dim GetFilePath As String = Application.StartupPath & "\" & "BG_In_HR.jpg"
                Me.BackgroundImage = System.Drawing.Image.FromFile(GetFilePath)
            Else
                SHOWPHOTO()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The order matters here. The UI culture is changed before any text is filled in.
    ''' PermissionString is read for the current user and branch before SetThisFormPermissions runs,
    ''' and the alerts run last.
    ''' </summary>
    Private Sub MainMDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If currentLanguage = "ar-Sa" Then
        ElseIf currentLanguage = "en-Us" Then
        End If
        My.Application.ChangeUICulture(currentLanguage)
        TsBranchNameR.Text = Clsmain.GetEnter6("BranchsAndWarehouse", "BWBrWaName", "BWCode", BranchID, "BWType", 0)
        TsUserNameR.Text = Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserLoginID)
        SHOWPHOTOLOGO()
        SelectMsg()
        ShowLantania()
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        Lantania()
        Dim DateNowYear As Date = Date.Now

        ' The same moment is shown twice under the ar-Sa culture, once in the Gregorian calendar
        ' and once in the Hijri calendar.
        TsDateM.Text = Clsmain.ConvertDateCalendar(DateNowYear, "Gregorian", "ar-Sa")
        TsDateH.Text = Clsmain.ConvertDateCalendar(DateNowYear, "Hijri", "ar-Sa")
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order (passports, contracts, company records, custody, leaves). The
    ''' first check with a nonzero count opens one FrmLantania and returns, so later checks are
    ''' skipped. Each check has its own Try, so one that fails is skipped and the next one still
    ''' runs.
    ''' </summary>
    Public Sub Lantania()
        Dim Dnow As String = ""
        Try
            ' The passport lead time in days comes from SettingSystemHR, from the row whose
            ' AramPossPortCh is True. If that value is empty or not numeric, CInt throws and this
            ' check is skipped.
            Dim DayForPossPort As String = Clsmain.GetEnter4("SettingSystemHR", "AramPossPortDay", "AramPossPortCh", "True")
            If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
                ' The threshold is today plus N days, as a yyyy/MM/dd string compared as text with
                ' EndNewDateG. With N=30, any passport ending within the next 30 days, or already
                ' expired, counts.
                Dnow = Format(DateAdd("D", CInt(DayForPossPort), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")
            Else
                ' When TypeCalendarNo is not "0", the same threshold is first passed through
                ' ConvertDateCalendar before it is compared.
                Dnow = Clsmain.ConvertDateCalendar(CDate(Format(DateAdd("D", CType(DayForPossPort, Integer), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")), "Gregorian", "ar-Sa")
            End If
            ' Only the latest end date per employee and document type is considered, so an expired
            ' passport that has a later renewal is not counted.
            Dim PO As String = Clsmain.MaxAccount("Select count(*) as P from ViewPassport where Active =0 and EndNewDateG <='" & Dnow & "' and EndNewDateG in (select max(EndNewDateG) from ViewPassport AS ViewPassport_1 where ViewPassport_1.EmployeeCode = ViewPassport.EmployeeCode and ViewPassport_1.TypeID = ViewPassport.TypeID)")
            If PO <> 0 Then
                Dim lantaniaForm As New BasicData.FrmLantania
                lantaniaForm.MdiParent = Me
                lantaniaForm.Show()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        Try
            Dim DayForCntr As String = Clsmain.GetEnter4("SettingSystemHR", "AramConDay", "AramConCh", "True")
            ' Contracts use the same forward window, but the threshold is never converted to
            ' another calendar. Only each employee's latest ContractEnd is compared.
            Dim Contract As String = Clsmain.MaxAccount("SELECT count(*) as C FROM dbo.ViewContract WHERE Active=0 and (ContractEnd IN (SELECT  MAX(ContractEnd) AS DE FROM  dbo.ViewContract AS ViewContract_1 WHERE    (EmployeeCode = dbo.ViewContract.EmployeeCode))) and ContractEnd <='" & Format(DateAdd("D", CInt(DayForCntr), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd") & "'")
            If Contract <> 0 Then
                Dim lantaniaForm As New BasicData.FrmLantania
                lantaniaForm.MdiParent = Me
                lantaniaForm.Show()
                Exit Sub
            End If
        Catch ex As Exception
        End Try

        Try
            Dim ForRecordsCompany As String = Clsmain.GetEnter4("SettingSystemHR", "AramDocumentDay", "AramDocumentCh", "True")
            If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
                Dnow = Format(DateAdd("D", CInt(ForRecordsCompany), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")
            Else
                Dnow = Clsmain.ConvertDateCalendar(CDate(Format(DateAdd("D", CType(ForRecordsCompany, Integer), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")), "Gregorian", "ar-Sa")
            End If
            ' The IN list holds the latest EndNewDateG of each TypeRecord, so a record counts if
            ' its date equals any type's maximum and falls on or before the threshold.
            Dim recordComp As String = Clsmain.MaxAccount("Select count(*) as D from dbo.RecordsCompany where EndNewDateG <='" & Dnow & "' and EndNewDateG in (select DISTINCT max(EndNewDateG) from dbo.RecordsCompany group by TypeRecord)")
            If recordComp <> 0 Then
                Dim lantaniaForm As New BasicData.FrmLantania
                lantaniaForm.MdiParent = Me
                lantaniaForm.Show()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
        Try
            Dim DayForOhdah As String = Clsmain.GetEnter4("SettingSystemHR", "AramDocumentOhda", "AramOhdCh", "True")
            ' Here the day count is negated, so the window looks back. With N=7, the check counts
            ' custody items not yet returned whose ReDate is no earlier than seven days ago.
            Dim Ohda As String = Clsmain.MaxAccount("SELECT count(*) as O  FROM dbo.ViewOhda WHERE Active=0 and  ReDate >='" & Format(DateAdd("D", CInt(-CDbl(DayForOhdah)), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd") & "' and RetOhdaDone='False'")
            If Ohda <> 0 Then
                Dim lantaniaForm As New BasicData.FrmLantania
                lantaniaForm.MdiParent = Me
                lantaniaForm.Show()
                Exit Sub
            End If

        Catch ex As Exception
        End Try

        Try
            Dim DayForLeave As String = Clsmain.GetEnter4("SettingSystemHR", "AramLeaveDay", "AramLeaveCh", "True")
            ' Counts leaves not yet returned that end from today up to, but not including, today
            ' plus N. With N=3, it counts leaves ending today, tomorrow or the day after.
            Dim Leaves As String = Clsmain.MaxAccount("Select count(*) as L from ViewLeave where Active=0 and RetLeaveDone='False' and LeaveEnd <'" & Format(DateAdd("D", CInt(DayForLeave), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd") & "' and LeaveEnd>='" & Format(Now, "yyyy/MM/dd") & "'")
            If Leaves <> 0 Then
                Dim lantaniaForm As New BasicData.FrmLantania
                lantaniaForm.MdiParent = Me
                lantaniaForm.Show()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds the window title from Tdemo. A value of 0 shows the DemoN label. A value of 2 shows
    ''' DemoNE and also opens the registration form as an MDI child. Any other value shows the title
    ''' without a demo label.
    ''' </summary>
    Private Sub AppStatus()
        Try
            If Tdemo = 0 Then
                Me.Text = Clsmain.GetMsg("HeaderRepN") & " | " & Clsmain.GetMsg("DemoN") & " | " & DBName & " : " & Clsmain.GetMsg("FileNameN") & "  "
            ElseIf Tdemo = 2 Then
                Me.Text = Clsmain.GetMsg("HeaderRepN") & " | " & Clsmain.GetMsg("DemoNE") & " | " & DBName & " : " & Clsmain.GetMsg("FileNameN") & "  "
                Dim Formz As New SettingSystem.FrmRegisteration
                Formz.MdiParent = Me
                Formz.Show()
            Else
                Me.Text = Clsmain.GetMsg("HeaderRepN") & " | " & DBName & " || " & Clsmain.GetMsg("FileNameN") & "  "
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
