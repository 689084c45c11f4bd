' Fills a grid with one employee's promotion salary history when the form opens, by running a
' parameterized query into a table the form keeps.
Imports Classes
Imports FilesManager

Public Class FrmPromotionJobReport
    Dim X As Boolean = True
    Dim Clsmain As New ClsClasses
    Dim PermData As New ClsPermissions
    Dim Tb As New DataTable
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommandBuilder

    Private Sub LoadContract()

        Ad = New SqlClient.SqlDataAdapter("Select OrderNo,OrderDate,BasicSalary,HousingAllow,TransAllow,HealthInsurance,OtherAllow ,SocialnsuranceAmount,NoOfTicket,NoOfVacationDay,Net from PromotionSalary where EmployeeCode = @EmployeeCode", SqlConstring)
        ' A Nothing employee code is sent as an empty string rather than a null parameter.
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", If(EmployeeCodeR, ""))
        cmd = New SqlClient.SqlCommandBuilder(Ad)
        ' Fill adds rows to the table it is given, so clearing first stops an earlier load's rows
        ' from staying in the grid.
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
    End Sub

    Private Sub FrmPromotionJobReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadContract()
    End Sub
End Class
