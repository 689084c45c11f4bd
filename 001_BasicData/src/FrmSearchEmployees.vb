' Shows a search dialog that lists active employees from ViewEmployessStatus in a grid, filtered
' by the field chosen in CmbSearch and the text in TxtSearch. The list is queried again on load
' and on each text change. Double-clicking a row or pressing Enter writes that row's code to
' ModBaiscData.EmployeeCodeR. If the shared EmpS is empty, a new FrmEmployee then opens under the
' same MDI parent; otherwise the form just closes. Closing always resets EmpS, so any caller
' wanting the plain close must set it before showing this form.
Imports System.Data.SqlClient
Imports BasicData.ModBaiscData
Public Class FrmSearchEmployees
    Dim Clsmain As New Classes.ClsClasses

    Private Sub FrmSearchEmployees_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing EmpS here means the next search opens FrmEmployee unless a caller sets EmpS
        ' again.
        EmpS = ""
    End Sub

    Private Sub SearchEmployees_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 filters by EmployeeCode, and with empty text the pattern is "%%", so the first
        ' load lists every active employee.
        Me.CmbSearch.SelectedIndex = 0
        ShowEmployees()
    End Sub
    '#####################################################
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Escape closes the form and stops here; every other key then goes on to the base.
        If keyData = Keys.Enter Then ShowEmpNo()
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    '########################################################
    Sub ShowEmployees()
        Dim Cnn As New SqlConnection
        Try
            Dim Cmd As New SqlCommand
            Dim Da As SqlDataAdapter
            Dim Ds As DataSet
            Cnn.ConnectionString = ModBaiscData.SqlConstring
            Cnn.Open()
            Cmd.Connection = Cnn
            Dim Str As String
            Str = ""
            ' Each index adds one condition. Indexes 3 and 4 test only ChType, so @Search is still
            ' added but unused. An index outside 0 to 7 adds nothing.
            If Me.CmbSearch.SelectedIndex = 0 Then
                Str = Str & " And EmployeeCode like @Search"
            ElseIf Me.CmbSearch.SelectedIndex = 1 Then
                Str = Str & " And EmployeeNameA like @Search"
            ElseIf Me.CmbSearch.SelectedIndex = 2 Then
                Str = Str & " And EmployeeNameE like @Search"
            ElseIf Me.CmbSearch.SelectedIndex = 3 Then
                Str = Str & " And ChType='True'"
            ElseIf Me.CmbSearch.SelectedIndex = 4 Then
                Str = Str & " And ChType='False'"
            ElseIf Me.CmbSearch.SelectedIndex = 5 Then
                Str = Str & " And ResidenceNo like @Search"
            ElseIf Me.CmbSearch.SelectedIndex = 6 Then
                Str = Str & " And PassportNo like @Search"
            ElseIf Me.CmbSearch.SelectedIndex = 7 Then
                Str = Str & " And Mobile like @Search"
            End If
            ' Str begins with " And" so it joins the fixed where clause. Sorting by convert(int)
            ' puts "10" after "9"; a non-numeric code makes the query fail.
            Cmd.CommandText = "Select EmployeeCode, EmployeeNameA,EmployeeNameE from ViewEmployessStatus where EmployeeCode <>'' and Active=0 " & Str & " order By convert(int,EmployeeCode)"
            ' The text is wrapped in % for a contains match, so "12" finds 12, 112 and 1203. A %
            ' or _ typed by the user also acts as a wildcard.
            Cmd.Parameters.AddWithValue("@Search", "%" & Me.TxtSearch.Text & "%")
            Da = New SqlDataAdapter(Cmd)
            Ds = New DataSet
            ' If opening or filling fails, the empty Catch hides the error and the grid keeps its
            ' previous rows. Finally closes the connection on both paths.
            Da.Fill(Ds, "Emp")
            Me.DataGridView1.DataSource = Ds.Tables("Emp")
            Cmd.Dispose()
            Da.Dispose()
            Cnn.Close()

        Catch ex As Exception
        Finally
            Cnn.Close()
        End Try
    End Sub
    '#######################################################
    Sub flipflop()
        For Each x As Control In Me.Controls
            If TypeOf x Is GroupBox Then
                For Each cont As Control In x.Controls
                    With cont
                        ' Mirrors each GroupBox child horizontally: with a group width of 300, a
                        ' control at left 20 and width 80 moves to left 200, and Top stays the
                        ' same.
                        .Location = New System.Drawing.Point(Val(x.Width - (cont.Left + cont.Width)), cont.Top)
                    End With
                Next
            End If
        Next
    End Sub

    '########################################################
    Public Sub ShowEmpNo()
        ' The row guard stops a read from an empty grid.
        If DataGridView1.Rows.Count > 0 Then
            ' The code is stored in the shared module before closing, so FrmEmployee or the caller
            ' can read it.
            ModBaiscData.EmployeeCodeR = DataGridView1.CurrentRow.Cells.Item("EmployeeCode").Value.ToString

            If ModBaiscData.EmpS = "" Then
                Dim FrmReturn As FrmEmployee = New FrmEmployee
                FrmReturn.MdiParent = Me.MdiParent
                ' Close runs FormClosed, which clears EmpS, before the new form is shown.
                Me.Close()
                FrmReturn.Show()
            Else
                Me.Close()
            End If
        End If
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ShowEmpNo()
    End Sub

    '######################################################################
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        ' Every keystroke runs the full query again.
        ShowEmployees()
    End Sub
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    End Sub
    Private Sub FrmSearchEmployees_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focus is set once the form is visible, so typing goes straight to the search box.
        TxtSearch.Focus()
    End Sub

    Private Sub CmbSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbSearch.SelectedIndexChanged

    End Sub

    Private Sub CmbBranchName_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CmbBranchName_SelectionChangeCommitted(sender As Object, e As EventArgs)
        ShowEmployees()
    End Sub

    Private Sub CmbSearch_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbSearch.SelectionChangeCommitted
        ' Changing the field does not query again; the new filter takes effect on the next text
        ' change.
        TxtSearch.Focus()
    End Sub

    Private Sub DataGridView1_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        ' Handling DataError stops the grid's default error dialog; the body does nothing else.
        Try

        Catch ex As Exception
            ex.ToString()
        End Try

    End Sub
End Class
