Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' The weekly days off (LeaveDays.Status): leave orders refuse a leave that starts, ends or returns
''' on one (ClsClasses.GetLeaveWeek) and the monthly leave map skips them (AttenEmp). No code reads
''' a number of days in the year, so this is all the menu's "days in year" item sets. Kept the way
''' FrmOptionsSystem keeps the settings: Save, Undo, Exit.
''' </summary>
Public Class FrmDataYear
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' DayValue (1 Sunday to 7 Saturday, as datepart(dw) counts) of each listed day, in list order.
    ''' </summary>
    Dim Days As New List(Of Integer)

    Private Sub FrmDataYear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDays()
    End Sub
    ''' <summary>
    ''' Lists the seven days with their names in the current language, the days off checked.
    ''' </summary>
    Private Sub LoadDays()
        LisDays.Items.Clear()
        Days.Clear()
        Try
            Dim cn As New SqlConnection(SqlConstring)
            cn.Open()
            Dim cm As New SqlCommand("Select DayValue,DayNameA,DayNameE,Status from LeaveDays order by DayValue", cn)
            Dim dr As SqlDataReader = cm.ExecuteReader
            While dr.Read
                Days.Add(CInt(dr("DayValue")))
                LisDays.Items.Add(dr(If(currentLanguage = "ar-Sa", "DayNameA", "DayNameE")).ToString, CBool(dr("Status")))
            End While
            dr.Close()
            cn.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub UPDATERECORD()
        Dim cn As New SqlConnection(SqlConstring)
        cn.Open()
        Dim cm As New SqlCommand("UPDATE dbo.LeaveDays SET Status=@Status where DayValue=@DayValue", cn)
        Try
            cm.Parameters.Add("@Status", SqlDbType.Bit)
            cm.Parameters.Add("@DayValue", SqlDbType.Int)
            For i As Integer = 0 To Days.Count - 1
                cm.Parameters("@Status").Value = LisDays.GetItemChecked(i)
                cm.Parameters("@DayValue").Value = Days(i)
                cm.ExecuteNonQuery()
            Next
            Beep()
        Catch ex As Exception
        End Try
        cm.Dispose()
        cn.Close()
        LoadDays()
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        UPDATERECORD()
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        LoadDays()
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' F5 Save, F6 Undo, Esc Exit.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F5 Then UPDATERECORD()
        If keyData = Keys.F6 Then LoadDays()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
