' Lists active employees from ViewEmployessStatus, filtered by the chosen search field and branch,
' and builds the shared GroupEmails string from the checked rows' emails, separated by commas.
' Load fills the branch list, selects the current BranchID and runs the first query. Typing in
' TxtSearch or committing a branch runs ShowEmployees again. F4 or BtnPrint calls OK to build the
' list, while BtnExit clears GroupEmails before closing.
Imports System.Data.SqlClient
Public Class FrmSearchEmployeesEmail
    Dim Clsmain As New Classes.ClsClasses

    Private Sub FrmSearchEmployeesEmail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CmbSearch.SelectedIndex = 0
        ' Clears any list left from an earlier use of the form.
        GroupEmails = ""
        Dim sd As String = ""
        Dim DS As New DataSet
        sd = "SELECT BWCode,BWBrWaName,BWBrWaName FROM BranchsAndWarehouse where BWType=0"
        Clsmain.filldataset(CmbBranchName, DS, sd, "1")
        ' Set before ShowEmployees so the first query already filters by this branch.
        CmbBranchName.SelectedValue = BranchID
        ShowEmployees()

    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' F4 builds the list without closing, and does not return True, so the key still passes on
        ' to the base handler.
        If keyData = Keys.F4 Then
            OK()
        End If
        If keyData = Keys.Escape Then
            Me.Close()
            Return True

        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Sub ShowEmployees()

        Try
            Using Sqlcon As New SqlConnection
            Sqlcon.ConnectionString = ModBaiscData.SqlConstring
            Sqlcon.Open()

            Dim SQLcmd As New SqlCommand
            SQLcmd.Connection = Sqlcon
            Dim SqlText As String = ""
            '' Search
            If CmbSearch.SelectedIndex = 0 Then
                SqlText += " And EmployeeCode like @Search"
            ElseIf CmbSearch.SelectedIndex = 1 Then
                SqlText += " And EmployeeNameA like @Search"

            ElseIf CmbSearch.SelectedIndex = 2 Then
                SqlText += " And EmployeeNameE like @Search"
            ElseIf CmbSearch.SelectedIndex = 3 Then
                SqlText += " And ChType='True'"
            ElseIf CmbSearch.SelectedIndex = 4 Then
                SqlText += " And ChType='False'"
            End If
            ' Added for every search mode, including the ChType modes that never use it; text "12"
            ' matches codes such as "12" and "112".
            SQLcmd.Parameters.AddWithValue("@Search", "%" & TxtSearch.Text & "%")
            Dim TypeEmpName As String = ""
            ' The name column follows the language but is always aliased EmployeeNameA, so the
            ' grid sees one column name either way.
            If currentLanguage = "ar-Sa" Then
                TypeEmpName = "EmployeeNameA"
            Else
                TypeEmpName = "EmployeeNameE"

            End If
            ' A branch value of 0 adds no branch filter, so all branches are listed.
            If CmbBranchName.SelectedValue = 0 Then

            Else
                SqlText &= " and BranchID=@BranchID "
                SQLcmd.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)

            End If
            ' The constant 'True' for SelectA makes every listed employee start selected.
            ' convert(int,EmployeeCode) sorts codes numerically, so a non-numeric code makes the
            ' query fail and the Catch shows the error.
            SQLcmd.CommandText = "Select EmployeeCode," & TypeEmpName & " as  EmployeeNameA,Email, 'True'  as SelectA from ViewEmployessStatus where EmployeeCode <>'' and Active=0 " & SqlText & " order By convert(int,EmployeeCode)"
            Dim da As New SqlDataAdapter(SQLcmd)
            Dim DS As New DataSet
            da.Fill(DS, "Emp")
            DataGridView1.DataSource = DS.Tables("Emp")
            SQLcmd.Dispose()
            da.Dispose()
            Sqlcon.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Sub flipflop()
        Dim obj As Control, j As Control

        For Each obj In Me.Controls
            If TypeOf obj Is GroupBox Then
                For Each j In obj.Controls
                    'setting new location for leaf obj
                    With j
                        ' Mirrors each control horizontally inside its group box: with a box width
                        ' of 300, a control at Left 20 with width 50 moves to Left 230.
                        .Location = New Point(Val(obj.Width - (j.Left + j.Width)), j.Top)
                    End With
                Next
            End If
        Next
    End Sub

    Private Sub TxtSearch_TextChanged(sender As Object, e As EventArgs) Handles TxtSearch.TextChanged
        ShowEmployees()

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick


    End Sub

    Private Sub FrmSearchEmployeesEmail_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TxtSearch.Focus()

    End Sub

    Private Sub CmbSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbSearch.SelectedIndexChanged

    End Sub

    Private Sub CmbBranchName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBranchName.SelectedIndexChanged

    End Sub

    Private Sub CmbBranchName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbBranchName.SelectionChangeCommitted
        ShowEmployees()

    End Sub

    Private Sub CmbSearch_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbSearch.SelectionChangeCommitted
        TxtSearch.Focus()

    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        ' Leaves GroupEmails empty so a caller can tell the form was closed without choosing.
        GroupEmails = ""
        Me.Close()

    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        OK()
        Me.Close()
    End Sub
    Sub OK()
        GroupEmails = ""
        ' Rows are skipped if they are the new row, have a null SelectA, are unchecked or have an
        ' empty Email; checked rows with "a" and "b" give "a,b".
        For Each dtgrowEMP As DataGridViewRow In DataGridView1.Rows
            If dtgrowEMP.IsNewRow Then
            ElseIf IsDBNull(dtgrowEMP.Cells("SelectA").Value) Then


            Else
                If dtgrowEMP.Cells("SelectA").Value = True Then
                    If dtgrowEMP.Cells("Email").Value.ToString <> "" Then
                        ' The comma goes only between entries, so the list has no leading or
                        ' trailing separator.
                        If GroupEmails <> "" Then
                            GroupEmails &= "," & dtgrowEMP.Cells("Email").Value.ToString

                        Else
                            GroupEmails = dtgrowEMP.Cells("Email").Value.ToString

                        End If
                    End If

                End If

            End If
        Next


    End Sub

    Private Sub panel3_Paint(sender As Object, e As PaintEventArgs)

    End Sub
End Class
