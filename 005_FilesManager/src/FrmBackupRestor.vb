Imports System.Data.SqlClient

''' <summary>
''' Backs the database up to a folder (BACKUP DATABASE, as the backup on exit, with the same file
''' name DBName_yyyy_MM_dd_HH_mm_ss) and restores it from such a file (RESTORE DATABASE, run from
''' master). Both paths are resolved on the SQL Server machine.
''' </summary>
Public Class FrmBackupRestor
    Dim Clsmain As New Classes.ClsClasses

    Private Sub FrmBackupRestor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The folder starts at the backup path saved in the options; appending "" turns a missing
        ' value into an empty string.
        TxtBackupPath.Text = Clsmain.GetEnter2("SettingSystemHR", "BackupPath") & ""
    End Sub

    Private Sub BtnBackupPath_Click(sender As Object, e As EventArgs) Handles BtnBackupPath.Click
        FolderBrowserDialog1.SelectedPath = TxtBackupPath.Text
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then TxtBackupPath.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub BtnRestoreFile_Click(sender As Object, e As EventArgs) Handles BtnRestoreFile.Click
        ' The file dialog opens in the backup folder, where backups made here are written.
        OpenFileDialog1.InitialDirectory = TxtBackupPath.Text
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then TxtRestoreFile.Text = OpenFileDialog1.FileName
    End Sub

    Public Sub BACKUPDATABASE()
        If TxtBackupPath.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectFolderN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Try
            Using conn As New SqlConnection(SqlConstring)
                conn.Open()
                ' NOINIT appends to an existing file instead of overwriting it, and SKIP skips the
                ' expiry checks. NOREWIND and NOUNLOAD are tape options that have no effect on a
                ' disk file.
                Dim comm As New SqlCommand("BACKUP DATABASE @DBName TO DISK = @PathDB WITH NOFORMAT, NOINIT, NAME = @BackupName, SKIP, NOREWIND, NOUNLOAD", conn)
                ' A value of 0 removes the command timeout, since backing up a large database can
                ' run past the 30-second default.
                comm.CommandTimeout = 0
                comm.Parameters.AddWithValue("@DBName", DBName)
                ' TrimEnd stops a path typed with or without a final backslash from producing a
                ' doubled one. "D:\Bk" and "D:\Bk\" both give D:\Bk\ followed by the name, and the
                ' file has no extension.
                comm.Parameters.AddWithValue("@PathDB", TxtBackupPath.Text.Trim.TrimEnd("\"c) & "\" & DBName & "_" & Format(Now, "yyyy_MM_dd_HH_mm_ss"))
                comm.Parameters.AddWithValue("@BackupName", DBName & "-Full Database Backup")
                comm.ExecuteNonQuery()
            End Using
            MessageBox.Show(Clsmain.GetMsg("BackupDone"), Clsmain.GetMsg("HeaderRepN"))
        Catch ex As Exception
            ' The server's message is shown, for example when the folder does not exist on the
            ' server machine.
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the database with the chosen backup after a confirmation. The program's pooled
    ''' connections to it are closed first, so the restore gets the database to itself.
    ''' </summary>
    Public Sub RESTOREDATABASE()
        If TxtRestoreFile.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("OpenFile"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        If MessageBox.Show(Clsmain.GetMsg("ConN"), Clsmain.GetMsg("FileNameN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Try
            SqlConnection.ClearAllPools()
            ' The connection goes to master because a database can't be restored while this
            ' connection is using it. The builder keeps the server and credentials and changes
            ' only the catalog.
            Using conn As New SqlConnection(New SqlConnectionStringBuilder(SqlConstring) With {.InitialCatalog = "master"}.ConnectionString)
                conn.Open()
                ' REPLACE overwrites the existing database even when the backup came from one with
                ' another name. Connections from other programs still block the restore, and the
                ' resulting error is shown below.
                Dim comm As New SqlCommand("RESTORE DATABASE @DBName FROM DISK = @PathDB WITH REPLACE", conn)
                comm.CommandTimeout = 0
                comm.Parameters.AddWithValue("@DBName", DBName)
                comm.Parameters.AddWithValue("@PathDB", TxtRestoreFile.Text.Trim)
                comm.ExecuteNonQuery()
            End Using
            ' Clearing again drops the pooled connection to master opened above and any others, so
            ' later opens start fresh against the restored database.
            SqlConnection.ClearAllPools()
            MessageBox.Show(Clsmain.GetMsg("RestoreDone"), Clsmain.GetMsg("HeaderRepN"))
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Sub

    Private Sub BtnBackup_Click(sender As Object, e As EventArgs) Handles BtnBackup.Click
        BACKUPDATABASE()
    End Sub

    Private Sub BtnRestore_Click(sender As Object, e As EventArgs) Handles BtnRestore.Click
        RESTOREDATABASE()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
