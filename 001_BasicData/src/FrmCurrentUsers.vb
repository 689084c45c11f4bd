' Lists every active user from UsersData beside their UsersLogin details and a status text picked
' from that login state. Loading the form, clicking BtnDetails, and pressing F7 while BtnDetails
' is enabled all run FillGridSearch. FillGridSearch refills the shared DataSet, rebinds grid D2,
' and then numbers the rows itself. The paint handler colours each status cell from the hidden
' numeric StatsUser1 column that the same query returns.
Imports System.Data.SqlClient

Public Class FrmCurrentUsers
    Private Clsmain As New Classes.ClsClasses
    Private PermData As New FilesManager.ClsPermissions
    ''' <summary>
    ''' One DataSet is kept for the form's lifetime and refilled on every refresh.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim SqlConFrom As String = ""

    Private Sub FrmCurrentUsers_Load(sender As Object, e As EventArgs) _
        Handles MyBase.Load
        FillGridSearch()
    End Sub
    Private Sub FillGridSearch()
        Try
            ' Clearing first means each refresh rebuilds the CountsData table instead of adding
            ' rows to the previous result.
            Tb.Tables.Clear()
            ' When a user has no UsersLogin row, the text columns become '=====' and StatsUser1
            ' becomes 0. The CASE shows @Con1 only when the value is 1, so a user with no row gets
            ' @Con2.
            Ad = New SqlDataAdapter("Select UserName," _
                                          & "isnull((Select DateLogin from UsersLogin where UsersLogin.UserID=UsersData.UserID),'=====') as DateLogin," _
                                          & "isnull((Select TimeLogin from UsersLogin where UsersLogin.UserID=UsersData.UserID),'=====') as TimeLogin," _
                                          & "isnull((Select ServerName from UsersLogin where UsersLogin.UserID=UsersData.UserID),'=====') as ServerName," _
                                          & "isnull((Select StatsUser from UsersLogin where UsersLogin.UserID=UsersData.UserID),0) as StatsUser1," _
                                          & "case when isnull((Select StatsUser from UsersLogin where UsersLogin.UserID=UsersData.UserID),0)=1 then @Con1" _
                                          & " else @Con2 end as StatsUser" _
                                          & " from UsersData where NoActive='False' ",
                                          SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@Con1", Clsmain.GetMsg("Con1"))
            Ad.SelectCommand.Parameters.AddWithValue("@Con2", Clsmain.GetMsg("Con2"))
            cmd = New SqlCommandBuilder(Ad)
            Ad.Fill(Tb, "CountsData")
            D2.DataSource = Tb.Tables("CountsData")
            ' Mono's grid raises no RowsAdded for the rows of its DataSource: number them here.
            DGVINVOICE_RowsAdded(D2, Nothing)
        Catch ex As Exception
        End Try
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If (keyData = Keys.F7) Then
            If BtnDetails.Enabled = True Then
                FillGridSearch()
            Else
            End If
        End If
        ' Returning True stops Escape from reaching the form's other key handling once Close runs.
        If (keyData = Keys.Escape) Then Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BtnDetails_Click(sender As Object, e As EventArgs) _
        Handles BtnDetails.Click
        FillGridSearch()
    End Sub

    Private Sub DGVINVOICE_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) _
        Handles D2.RowsAdded
        Try
            ' Every pass renumbers all rows from 1 and skips the new-row placeholder, so three
            ' data rows get column S values 1, 2 and 3.
            Dim i As Integer = 1
            For Each Fila As DataGridViewRow In D2.Rows
                If Not Fila.IsNewRow Then
                    Fila.Cells("S").Value = i
                    i = i + 1
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGridView1_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) _
        Handles D2.CellPainting
        Try
            Dim c01 As Color = Color.Green
            ' Only cells in the StatsUser column are custom-painted; the other columns keep the
            ' default drawing.
            If e.ColumnIndex = D2.CurrentRow.Cells("StatsUser").ColumnIndex Then
                ' A StatsUser1 of 1 keeps the cell green, while 0 (including no login row) turns
                ' it red.
                If Val(D2.Rows(e.RowIndex).Cells("StatsUser1").Value) = 0 Then c01 = Color.Red
                ' Setting Handled stops the grid's own painting of the cell, which would otherwise
                ' draw over Bar.PintaDegradado's output.
                e.Handled = True
                Bar.PintaDegradado(c01, e, 100)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) _
        Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub D2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) _
        Handles D2.CellContentClick
    End Sub
End Class
