' Gives the main MDI window its menu handlers for opening the backup/restore and user-permission
' forms as single instances, and its exit sequence. Each menu handler first asks NOtOpen whether a
' child with the same Name is open. If so, it activates that child through ISMDIChiled by type
' name; otherwise it attaches and shows a new child. Closing goes through MainMDI_FormClosing,
' which reads the shared flags FClos, Ba and mesg, logs the exit through Clsmain.SaveAllTransfer
' and then calls Backup. Backup may write a backup to the folder stored in SettingSystemHR, then
' ends the process with Environment.Exit on both its normal and its failure path.
Partial Public Class MainMDI
    Inherits System.Windows.Forms.Form

    Sub Min()
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.WindowState = FormWindowState.Minimized
        Next
    End Sub

    ''' <summary>
    ''' Compares TypeName case-insensitively, so "frmbackuprestor" matches a FrmBackupRestor child.
    ''' The first match is activated and restored if minimized. When nothing matches, the function
    ''' falls through and returns False.
    ''' </summary>
    Private Function ISMDIChiled(ByVal MDIChildFromName As String) As Boolean
        For Each ChiledClild As Form In Me.MdiChildren
            If TypeName(ChiledClild).ToUpper = MDIChildFromName.ToUpper Then
                ChiledClild.Activate()
                If ChiledClild.WindowState = FormWindowState.Minimized Then
                    ChiledClild.WindowState = FormWindowState.Normal
                End If
                Return True
            End If
        Next
    End Function

    ''' <summary>
    ''' Matches on the form's Name property rather than its type, ignoring case. True means a
    ''' matching child exists and has already been shown and brought forward, so callers create a
    ''' new child only on False.
    ''' </summary>
    Private Function NOtOpen(frm As String) As Boolean
        NOtOpen = False
        For Each FRow As Form In Me.MdiChildren
            If UCase(FRow.Name) = UCase(frm) Then
                NOtOpen = True
                FRow.Show()
                FRow.BringToFront()
                Exit For
            End If
        Next
    End Function

    Private Sub ToolStripMenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmBackup.Click
        Try
            Dim ChildForm As New FilesManager.FrmBackupRestor
            ' The new instance is used here only for its Name. When a match is already open, the
            ' existing child is activated by type name instead.
            If NOtOpen(ChildForm.Name) = False Then
                ChildForm.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                ChildForm.Show()
            Else
                Call ISMDIChiled("FrmBackupRestor")
            End If
            ChildForm.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closing the main window raises FormClosing: the confirmation, log, backup and end of the process.
    ''' (Under Mono, Application.Exit first closed the hidden login window, the application's main form,
    ''' whose quit message ended the question's message loop before it showed.)
    ''' </summary>
    Private Sub خروجمنالبرنامجToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitSystem.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem24_Click(sender As Object, e As EventArgs) Handles FrmUserPermission.Click
        Try

            Dim FrmPer As New FilesManager.FrmPermissionsUsers

            If NOtOpen(FrmPer.Name) = False Then
                FrmPer.MdiParent = Me
                Me.WindowState = FormWindowState.Maximized
                FrmPer.Show()
            Else
                Call ISMDIChiled("FrmPermissionsUsers")
            End If
            FrmPer.BringToFront()
        Catch ex As Exception
        End Try
    End Sub
#Region "Exit"

    Private Sub MainMDI_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing



        ' FClos "1" lets the close proceed with no question, log entry or backup.
        If FClos = "1" Then
            Exit Sub
        End If
        If Ba = "0" Then
            ' A stored "6", the numeric value of a Yes answer, skips the question so an earlier
            ' confirmation is reused.
            If mesg = "6" Then

            Else

                mesg = MessageBox.Show(Clsmain.GetMsg("ExitSystemN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            End If
            If mesg = vbYes Then

                ' The exit is logged before Backup because Backup ends the process.
                Clsmain.SaveAllTransfer("HR خروج المستخدم", -1, 2, UserLoginID, BranchID)

                Backup()
            Else
                ' Cancelling keeps the main window and its children open.
                e.Cancel = True
            End If


        ElseIf Ba = "1" Then
            ' With Ba "1", the exit is logged and the process ends at once without asking.
            Clsmain.SaveAllTransfer("HR خروج المستخدم", -1, 2, UserLoginID, BranchID)
            Environment.Exit(0)
        End If


    End Sub

    Public Sub Backup()
        Try


            Dim Sqlcon As New Data.SqlClient.SqlConnection
            Sqlcon.ConnectionString = Sqlconstring()

            If Sqlcon.State = ConnectionState.Closed Then
                Sqlcon.Open()
            End If

            ' A path comes back only from a settings row whose CeateBackupExitP is 'True'. With no
            ' such row, no backup is offered and the process still exits.
            Dim Sqlstr As String = "SELECT " & "BackupPath from SettingSystemHR" & " where CeateBackupExitP='True'"
            Dim cmd As New SqlClient.SqlCommand(Sqlstr, Sqlcon)
            Dim inf As SqlClient.SqlDataReader = cmd.ExecuteReader
            If inf.Read Then
                Dim messg As String

                messg = MessageBox.Show(Clsmain.GetMsg("BackuPdataN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If messg = vbYes Then
                    ' The folder is created first so the backup file has a target directory.
                    If System.IO.Directory.Exists(inf(0).ToString) Then

                    Else
                        System.IO.Directory.CreateDirectory(inf(0).ToString)
                    End If
                    ' BackupBath builds the dated file path from the stored folder and also calls
                    ' BtnCeateBackup with that path itself.
                    Call BtnCeateBackup(BackupBath(inf(0).ToString))

                End If

            End If

            Ba = "1"
            Environment.Exit(0)

            cmd.Dispose()
            inf.Close()
            Sqlcon.Close()
        Catch ex As Exception
            ' Any failure in the connection, query or backup still ends the process.
            Environment.Exit(0)
        End Try


    End Sub

    Public Function BackupBath(ByVal BaNa As String)

        Select Case BaNa

            ' An empty folder yields a bare file name with no directory part.
            Case ""
                BackupBath = ""
            Case Else
                ' Only the last character is checked, so "D:\Bk" gets a backslash while "D:\Bk\"
                ' is kept as it is.
                Select Case BaNa.Substring(BaNa.Length - 1)

                    Case "\"
                        BackupBath = BaNa
                    Case Else
                        BackupBath = BaNa & "\"
                End Select


        End Select

        ' For folder "D:\Bk" the result is "D:\Bk\" followed by DBName, "_", the date as
        ' yyyy_MM_dd, "_" and the time as hh_mm_ss. Here hh is a 12-hour clock with no AM/PM
        ' marker.
        BackupBath = BackupBath & DBName & "_" & Format(Date.Today, "yyyy_MM_dd") & "_" & Format(Date.Now, "hh_mm_ss") & ""

        Call BtnCeateBackup(BackupBath)
    End Function


#End Region
End Class
