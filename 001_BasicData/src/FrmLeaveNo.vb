' Shows one employee's leave balance. On load it fills the grid with each leave type and the
' completed days this employee has taken of it. It then titles the form in Arabic or English with
' the employee's name and computes entitlement, used and remaining days. The employee is the
' shared EmployeeCodeR value, and changing DtTo reruns only the day totals.
Imports System.Data.SqlClient
Public Class FrmLeaveNo
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim Clsmain As New Classes.ClsClasses
    Private Sub FrmLeaveNo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LoadLeave(EmployeeCodeR)
        If currentLanguage = "ar-Sa" Then
            Me.Text = "أجازات الموظف / " & Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameA", "EmployeeCode", EmployeeCodeR)
        Else
            Me.Text = "Leave Employee / " & Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameA", "EmployeeCode", EmployeeCodeR)
        End If

        GetData()

    End Sub
    Public Sub GetData()

        TxtDayNo.Text = Clsmain.GetLeaveNo(EmployeeCodeR, DtTo.Text, "1")
        ' Used days are completed orders of ChLeaveYear-flagged types plus the days in
        ' SettlementEmp. A missing sum comes back as "", which Val reads as 0, so for example 12 +
        ' "" gives 12.
        TxtUseNo.Text = Val(GetEmpScalar("Select isnull(SUM(CountDayLeave),0)  from LeaveOrder where EmployeeCode=@EmpID and TypeLeaveID in(select LeaveTypeID from LeaveType where ChLeaveYear='true') and LeaveDone='True'", EmployeeCodeR)) + Val(GetEmpScalar("Select sum(DaysLeave) from SettlementEmp where EmployeeCode=@EmpID", EmployeeCodeR))
        ' For example, 21 entitled and 12.5 used leaves 8.5, rounded to two places.
        TxtUseRemain.Text = Math.Round(Val(TxtDayNo.Text) - Val(TxtUseNo.Text), 2)
    End Sub
    Private Function GetEmpScalar(ByVal sql As String, ByVal EmpID As String) As String
        Try
            Using cnn As New SqlConnection(SqlConstring)
                Using cmm As New SqlCommand(sql, cnn)
                    cmm.CommandType = CommandType.Text
                    cmm.Parameters.AddWithValue("@EmpID", If(EmpID, ""))
                    cnn.Open()
                    Dim result As Object = cmm.ExecuteScalar()
                    ' Null results and any exception (below) both return "", so callers quietly
                    ' get zero instead of an error.
                    If result Is Nothing OrElse IsDBNull(result) Then Return ""
                    ' Invariant formatting keeps "." as the decimal point, which Val expects
                    ' whatever the user's culture.
                    Return Convert.ToString(result, Globalization.CultureInfo.InvariantCulture)
                End Using
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Private Sub LoadLeave(ByVal EmpID As String)
        Try
            Using cnn As New SqlConnection
            Dim cmm As New SqlCommand
            Dim ad As SqlDataAdapter
            cnn.ConnectionString = SqlConstring
            cnn.Open()
            cmm = cnn.CreateCommand
            cmm.CommandType = CommandType.Text
            ' The correlated subquery sums completed days per type, and isnull makes types with no
            ' orders show 0.
            cmm.CommandText = "Select LeaveTypeID,LeaveTypeNameAr,ChLeaveYear,(Select isnull(SUM(CountDayLeave),0)  from LeaveOrder where EmployeeCode=@EmpID and LeaveOrder.TypeLeaveID=LeaveType.LeaveTypeID and LeaveOrder.LeaveDone='True') as LeaveEmpNo from LeaveType"
            cmm.Parameters.AddWithValue("@EmpID", If(EmpID, ""))

            ad = New SqlDataAdapter(cmm.CommandText, cnn)
            ad.SelectCommand = cmm
            ' Tb lives on the form, so clearing it stops rows from piling up if this runs again.
            Tb.Clear()
            ad.Fill(Tb)
            DataGridView2.DataSource = Tb
            cnn.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    Private Sub DtTo_ValueChanged(sender As Object, e As EventArgs) Handles DtTo.ValueChanged
        GetData()
    End Sub
End Class
