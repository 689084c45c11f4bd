Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' Each active employee's latest passport or residence that ends within the alert days set for them.
''' </summary>
Public Class FrmAramPossPorts
    Dim Clsmain As New ClsClasses

    Private Sub FrmAramPossPorts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Emp As String = If(currentLanguage = "ar-Sa", "EmployeeNameA", "EmployeeNameE")
        ' Days come from AramPossPortDay under the AramPossPortCh flag and are added to today, as
        ' in the other alert lists.
        Dim Days As String = Val(Clsmain.GetEnter4("SettingSystemHR", "AramPossPortDay", "AramPossPortCh", "True"))
        Dim Valuedate As String = Format(DateAdd("D", CInt(Days), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")
        ' With a TypeCalendarNo other than "0", the cutoff string is converted from Gregorian to
        ' the ar-Sa calendar before binding.
        If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") <> "0" Then
            Valuedate = Clsmain.ConvertDateCalendar(CDate(Valuedate), "Gregorian", "ar-Sa")
        End If
        ' The subquery on PassportData is correlated on both EmployeeCode and TypeID, so each
        ' employee keeps the latest document of each TypeID rather than one row overall. The Type
        ' column shows PassportA or PassportE by language.
        Dim Sql As String = "Select EmployeeCode," & Emp & " as EmployeeName," & If(currentLanguage = "ar-Sa", "PassportA", "PassportE") & " as Type,PassportNo,StratNewDate,EndNewDate from ViewPassport where Active =0 and EndNewDateG <=@D and EndNewDateG in (select DISTINCT max(EndNewDateG) from PassportData WHERE PassportData.EmployeeCode=ViewPassport.EmployeeCode AND PassportData.TypeID=ViewPassport.TypeID) order by EndNewDateG"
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
    ''' Escape closes the form and marks the key as handled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
