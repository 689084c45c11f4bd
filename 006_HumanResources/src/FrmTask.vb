Imports System.Data.SqlClient

''' <summary>
''' Task messages (TasksMessages): the logged-in user's tasks, marked read so the main window's
''' unread count (TsMsg) falls, and new tasks sent to the users of the branch.
''' </summary>
Public Class FrmTask
    Dim Clsmain As New Classes.ClsClasses

    Private Sub FrmTask_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Clsmain.FILLCOMBOBOXUSER8(BranchID, CmbUser)
        ' No recipient is preselected, so BtnSave refuses to send until the user picks one.
        CmbUser.SelectedIndex = -1
        ShowTasks()
    End Sub

    Private Sub ShowTasks()
        ' The left join keeps a task whose sender has no UsersData row, showing an empty
        ' FromUserName. Ordering by ID descending puts the newest tasks first, and only the
        ' logged-in user's tasks are listed.
        Dim Ad As New SqlDataAdapter("Select t.ID, t.TaskDate, u.UserName as FromUserName, t.TaskText, t.ReadTask from TasksMessages t left join UsersData u on u.UserID=t.FromUserID where t.UserID=@UserID order by t.ID desc", Sqlconstring())
        Ad.SelectCommand.Parameters.AddWithValue("@UserID", CInt(UserLoginID))
        Dim Tb As New DataTable
        Ad.Fill(Tb)
        DGVTasks.DataSource = Tb
    End Sub

    ''' <summary>Runs Sql with @ID (the chosen task of this user) and @UserID, then refreshes the list and the count.</summary>
    Private Sub ChangeTask(ByVal Sql As String)
        Using Con As New SqlConnection(Sqlconstring())
            Con.Open()
            Dim Cmd As New SqlCommand(Sql, Con)
            ' CurrentRow must not be Nothing, and both callers check this first. The ID is read
            ' from the bound row, so sorting the grid does not change which task is hit.
            Cmd.Parameters.AddWithValue("@ID", CType(DGVTasks.CurrentRow.DataBoundItem, DataRowView)("ID"))
            ' Both callers' statements also match UserID, so only the logged-in user's own task
            ' rows are changed.
            Cmd.Parameters.AddWithValue("@UserID", CInt(UserLoginID))
            Cmd.ExecuteNonQuery()
        End Using
        ShowTasks()
        ' The main window is refreshed only when this form is a MainMDI child. Opened any other
        ' way, the unread count is left as it was.
        If TypeOf MdiParent Is MainMDI Then CType(MdiParent, MainMDI).SelectMsg()
    End Sub

    Private Sub BtnRead_Click(sender As Object, e As EventArgs) Handles BtnRead.Click
        If DGVTasks.CurrentRow Is Nothing Then Exit Sub
        ChangeTask("Update TasksMessages set ReadTask=1 where ID=@ID and UserID=@UserID")
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        If DGVTasks.CurrentRow Is Nothing Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        ' Any answer but Yes leaves the task in place.
        If MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        ChangeTask("Delete from TasksMessages where ID=@ID and UserID=@UserID")
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If CmbUser.SelectedIndex < 0 Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            CmbUser.Focus()
            Exit Sub
        End If
        If TxtTaskText.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("TaskTextN"), Clsmain.GetMsg("HeaderRepN"))
            TxtTaskText.Focus()
            Exit Sub
        End If
        Using Con As New SqlConnection(Sqlconstring())
            Con.Open()
            ' ReadTask starts at 0, so the new task counts as unread for its recipient.
            Dim Cmd As New SqlCommand("Insert into TasksMessages (UserID, FromUserID, TaskDate, TaskText, ReadTask) values (@UserID, @FromUserID, @TaskDate, @TaskText, 0)", Con)
            Cmd.Parameters.AddWithValue("@UserID", CInt(CmbUser.SelectedValue))
            Cmd.Parameters.AddWithValue("@FromUserID", CInt(UserLoginID))
            ' The invariant culture keeps the stored text as year/month/day with slashes, whatever
            ' the regional settings are.
            Cmd.Parameters.AddWithValue("@TaskDate", Now.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture))
            Cmd.Parameters.AddWithValue("@TaskText", TxtTaskText.Text.Trim)
            Cmd.ExecuteNonQuery()
        End Using
        TxtTaskText.Text = ""
        ' The list holds only the logged-in user's tasks, so a task sent to someone else does not
        ' appear here unless the user sent it to themselves.
        ShowTasks()
        If TypeOf MdiParent Is MainMDI Then CType(MdiParent, MainMDI).SelectMsg()
        Beep()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Returning True keeps Escape from reaching the focused control, so Escape closes the form
        ' from any field.
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
