' Collects an employee's working-period times for one attendance date and returns them to the
' caller through shared values. On load it reads EmployeeCodeR and DateAttTranc, counts the
' employee's periods in EmployessPeriod for that weekday, enables one or two period groups and
' fills their pickers via ShowConData. Save puts the times into Ob and sets TypeAttID to 1, while
' Undo sets it to 0, so the caller can tell a saved entry from a cancelled one.
Imports System.Data.SqlClient
Imports Classes

Public Class FrmEnterAttendNormal
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim Clsmain As New ClsClasses
    Private Sub FrmEnterAttendNormal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If currentLanguage = "ar-Sa" Then
            Text = "إدخال دوام الموظف  / " & Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameA", "EmployeeCode", EmployeeCodeR)
        Else
            Text = "Enter Attendance Employee / " & Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameA", "EmployeeCode", EmployeeCodeR)

        End If
        ' A TypeCalendarNo of "0" shows times hours-first; any other value shows them in
        ' seconds-minutes-hours order.
        If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then

            TimLeaveStart1.CustomFormat = "HH:mm:ss"
            TimLeaveEnd1.CustomFormat = "HH:mm:ss"
            TimLeaveStart2.CustomFormat = "HH:mm:ss"
            TimLeaveEnd2.CustomFormat = "HH:mm:ss"

        Else
            TimLeaveStart1.CustomFormat = "ss:mm:HH"
            TimLeaveEnd1.CustomFormat = "ss:mm:HH"
            TimLeaveStart2.CustomFormat = "ss:mm:HH"
            TimLeaveEnd2.CustomFormat = "ss:mm:HH"
        End If
        ' The date is converted to Gregorian and its datepart(dw) weekday is matched against
        ' DayID, giving the number of periods defined for that weekday.
        Dim DayNo As String = Clsmain.MaxAccount("Select count(*) from EmployessPeriod where EmployeeCode='" & Replace(EmployeeCodeR, "'", "''") & "' and  DayID=(Select datepart (dw, ('" & Replace(Clsmain.ConvertDateCalendar(DateAttTranc, "Gregorian", "ar-Sa"), "'", "''") & "')))")
        ' Only counts 0, 1 and 2 are handled; a larger count leaves the groups in their designed
        ' state and loads no times.
        If DayNo.ToString = "0" Then
            GroupBox1.Enabled = False
            GroupBox2.Enabled = False
        ElseIf DayNo.ToString = "1" Then
            GroupBox1.Enabled = True
            GroupBox2.Enabled = False
            ChkLeave1.Checked = True
            ShowConData(1)
        ElseIf DayNo.ToString = "2" Then
            GroupBox1.Enabled = True
            GroupBox2.Enabled = True
            ChkLeave1.Checked = True
            ChkLeave2.Checked = True
            ShowConData(1)
            ShowConData(2)
        End If
    End Sub
    ''' <summary>
    ''' Fills the From and To pickers of period T (1 or 2) from the first matching row; any other T,
    ''' no row, or an exception leaves them unchanged.
    ''' </summary>
    Function ShowConData(ByVal T As Integer)
        Try
            Using SqlCon As New SqlConnection
                SqlCon.ConnectionString = SqlConstring
                Dim SqlCom As New SqlCommand
                SqlCom.Connection = SqlCon
                SqlCon.Open()
                ' T is an Integer, so concatenating it cannot break the quoting; code and date go
                ' in as parameters.
                SqlCom.CommandText = "Select * from EmployessPeriod where PeriodNo =" & T & " and EmployeeCode=@EmployeeCode and DayID=(Select datepart (dw, (@DayDate)))"
                SqlCom.Parameters.AddWithValue("@EmployeeCode", EmployeeCodeR & "")
                SqlCom.Parameters.AddWithValue("@DayDate", Clsmain.ConvertDateCalendar(DateAttTranc, "Gregorian", "ar-Sa") & "")
                Using reader = SqlCom.ExecuteReader
                    If reader.Read Then
                        If T = 1 Then
                            TimLeaveStart1.Text = reader("FromTime").ToString
                            TimLeaveEnd1.Text = reader("ToTime").ToString
                        ElseIf T = 2 Then
                            TimLeaveStart2.Text = reader("FromTime").ToString
                            TimLeaveEnd2.Text = reader("ToTime").ToString


                        End If
                    End If
                    reader.Close()
                End Using
                SqlCon.Close()
            End Using
        Catch ex As Exception

        End Try

    End Function
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        TypeAttID = 0
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' The first period is required; saving without it only returns focus to its check box.
        If ChkLeave1.Checked = False Then
            ChkLeave1.Focus()
        Else
            TypeAttID = 1

            If ChkLeave1.Checked = True Then
                ' Ob slots 0 and 1 hold period one, 2 and 3 period two; an unchecked period is
                ' stored as empty strings.
                Ob(0) = TimLeaveStart1.Text
                Ob(1) = TimLeaveEnd1.Text
            Else
                Ob(0) = ""
                Ob(1) = ""
            End If
            If ChkLeave2.Checked = True Then
                Ob(2) = TimLeaveStart2.Text
                Ob(3) = TimLeaveEnd2.Text
            Else
                Ob(2) = ""
                Ob(3) = ""
            End If
            Me.Close()
        End If
    End Sub

End Class
