Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' Each active employee's latest contract that ends within the alert days set for contracts (the list FrmLantania counts).
''' </summary>
Public Class FrmAramContract
    ''' <summary>
    ''' Holds the helper whose GetEnter4 reads the alert-days setting.
    ''' </summary>
    Dim Clsmain As New ClsClasses

    Private Sub FrmAramContract_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Emp As String = If(currentLanguage = "ar-Sa", "EmployeeNameA", "EmployeeNameE")
        ' Reads AramConDay from SettingSystemHR under the AramConCh flag; Val turns text that does
        ' not start with a number into 0, which puts the cutoff on today.
        Dim Days As String = Val(Clsmain.GetEnter4("SettingSystemHR", "AramConDay", "AramConCh", "True"))
        Dim Valuedate As String = Format(DateAdd("D", CInt(Days), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")
        ' The correlated subquery keeps only the row whose ContractEnd equals that employee's
        ' latest ContractEnd. The <= @D bound has no lower limit, so contracts that have already
        ' ended are listed too.
        Dim Sql As String = "SELECT EmployeeCode," & Emp & " as EmployeeName,ContractID,ContractStart,ContractEnd FROM dbo.ViewContract WHERE Active=0 and (ContractEnd IN" &
            " (SELECT MAX(ContractEnd) AS DE FROM dbo.ViewContract AS ViewContract_1 WHERE (EmployeeCode = dbo.ViewContract.EmployeeCode))) and ContractEnd <=@D order by ContractEnd"
        Try
            Dim Tb As New DataTable
            Dim Ad As New SqlDataAdapter(Sql, SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@D", Valuedate)
            Ad.Fill(Tb)
            DataGridView1.DataSource = Tb
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form; returning True stops any further handling of the key.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
