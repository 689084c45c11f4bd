Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

''' <summary>
''' Database maintenance (TR = "M", Ctrl+M in the main window): runs ScriptBraterixAccountingUpdate.sql
''' from the program's folder, batch by batch (split on lines holding only GO), showing the progress;
''' it stops at the first batch that fails and shows its error. Without the file it says so.
''' </summary>
Public Class FrmProgressBackup
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>"M" when MainMDI opens it for database maintenance.</summary>
    Public TR As String = ""

    Private Sub FrmProgressBackup_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If TR = "M" Then Maintenance()
    End Sub

    Private Sub Maintenance()
        Dim SqlFile As String = IO.Path.Combine(Application.StartupPath, "ScriptBraterixAccountingUpdate.sql")
        If Not IO.File.Exists(SqlFile) Then
            LblStatus.Text = Clsmain.GetMsg("NoUpdateScript")
            Exit Sub
        End If
        Dim Batches = Regex.Split(IO.File.ReadAllText(SqlFile), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase).Where(Function(b) b.Trim <> "").ToArray
        ProgressBar1.Maximum = Batches.Length
        BtnExit.Enabled = False
        Try
            Using Conn As New SqlConnection(SqlConstring)
                Conn.Open()
                For Each Batch In Batches
                    Dim Cmd As New SqlCommand(Batch, Conn)
                    Cmd.CommandTimeout = 0
                    Cmd.ExecuteNonQuery()
                    ProgressBar1.Value += 1
                    LblStatus.Text = ProgressBar1.Value & " / " & Batches.Length
                    Application.DoEvents()
                Next
            End Using
            LblStatus.Text = Clsmain.GetMsg("MaintenanceDone")
        Catch ex As Exception
            LblStatus.Text = ex.Message
        End Try
        BtnExit.Enabled = True
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape AndAlso BtnExit.Enabled Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
