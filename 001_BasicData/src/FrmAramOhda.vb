Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' Custody items of active employees, not yet returned, due back within the alert days set for custody.
''' </summary>
Public Class FrmAramOhda
    Dim Clsmain As New ClsClasses

    Private Sub FrmAramOhda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The days key is AramDocumentOhda, paired with the AramOhdCh flag; Val makes a
        ' non-numeric value 0.
        Dim Days As String = Val(Clsmain.GetEnter4("SettingSystemHR", "AramDocumentOhda", "AramOhdCh", "True"))
        Dim Valuedate As String = Format(DateAdd("D", CInt(Days), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")
        Dim Emp As String = If(currentLanguage = "ar-Sa", "EmployeeNameA", "EmployeeNameE")
        ' ReDate is compared with <= and has no lower bound, so items already overdue stay on the
        ' list, earliest due date first. RetOhdaDone='False' removes returned items.
        Dim Sql As String = "SELECT OhdaOrderNo,EmployeeCode," & Emp & " as EmployeeName,OhdaOrderDate,ReDate,Notes FROM dbo.ViewOhda WHERE Active=0 and ReDate <=@D and RetOhdaDone='False' order by ReDate"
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
    ''' Escape closes the form and reports the key as handled; other keys pass to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
