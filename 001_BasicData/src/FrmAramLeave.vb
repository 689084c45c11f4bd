Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' Leaves of active employees, not yet returned from, that end within the alert days set for leaves.
''' </summary>
Public Class FrmAramLeave
    Dim Clsmain As New ClsClasses

    Private Sub FrmAramLeave_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The name and leave-type columns both follow currentLanguage, so the grid shows Arabic or
        ' English names.
        Dim Emp As String = If(currentLanguage = "ar-Sa", "EmployeeNameA", "EmployeeNameE")
        ' Days come from AramLeaveDay under the AramLeaveCh flag; a non-numeric value gives 0 and
        ' a cutoff of today.
        Dim Days As String = Val(Clsmain.GetEnter4("SettingSystemHR", "AramLeaveDay", "AramLeaveCh", "True"))
        Dim Valuedate As String = Format(DateAdd("D", CInt(Days), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")
        ' The bound is strict (<), so a leave ending exactly on the cutoff is left out, unlike the
        ' <= of the contract and custody lists. RetLeaveDone='False' drops leaves whose return is
        ' recorded.
        Dim Sql As String = "Select LeaveOrderNo,EmployeeCode," & Emp & " as EmployeeName," & If(currentLanguage = "ar-Sa", "LeaveTypeNameAr", "LeaveTypeNameEn") & " as LeaveType,LeaveStart,LeaveEnd from ViewLeave where Active=0 and RetLeaveDone='False' and LeaveEnd <@D order by LeaveEnd"
        Try
            Dim Tb As New DataTable
            Dim Ad As New SqlDataAdapter(Sql, SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@D", Valuedate)
            Ad.Fill(Tb)
            DataGridView1.DataSource = Tb
        Catch ex As Exception
        End Try
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
