Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' The company's latest documents of each type that end within the alert days set for documents.
''' </summary>
Public Class FrmAramDocumentCompany
    Dim Clsmain As New ClsClasses

    Private Sub FrmAramDocumentCompany_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The date cutoff works as in the other alert lists, using the document keys
        ' AramDocumentDay and AramDocumentCh; for example, 15 days gives today plus 15, written as
        ' yyyy/MM/dd.
        Dim Days As String = Val(Clsmain.GetEnter4("SettingSystemHR", "AramDocumentDay", "AramDocumentCh", "True"))
        Dim Valuedate As String = Format(DateAdd("D", CInt(Days), Format(Now, "yyyy/MM/dd")), "yyyy/MM/dd")
        ' When TypeCalendarNo is anything but "0", the cutoff text is converted from Gregorian
        ' into the ar-Sa calendar before it is bound to @D.
        If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") <> "0" Then
            Valuedate = Clsmain.ConvertDateCalendar(CDate(Valuedate), "Gregorian", "ar-Sa")
        End If
        ' The IN list holds the latest EndNewDateG of each TypeRecord, and rows are matched on
        ' that date value alone; results run from the earliest end date.
        Dim Sql As String = "Select RecordNo,TypeRecord,PlaceRecord,StratNewDate,EndNewDate,Notes from dbo.RecordsCompany where EndNewDateG <=@D and EndNewDateG in (select DISTINCT max(EndNewDateG) from dbo.RecordsCompany group by TypeRecord) order by EndNewDateG"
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
