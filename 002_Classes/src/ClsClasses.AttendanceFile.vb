Imports System.Data.SqlClient
Imports System.Globalization

Partial Public Class ClsClasses
    ''' <summary>
    ''' Reads a punch file that a fingerprint device or its software exported: one punch a line,
    ''' fields split by comma, semicolon or tab; the Col arguments give each field's position.
    ''' Dates are yyyy/MM/dd (or yyyy-MM-dd), times HH:mm[:ss]; a line whose date or time doesn't
    ''' read, or whose code is no employee's (a heading, say), is left out. The rows come back in
    ''' the form SAVERECORD stores them.
    ''' </summary>
    Public Function ReadAttendanceFile(ByVal FileName As String, ByVal CodeCol As Integer, ByVal DateCol As Integer, ByVal TimeCol As Integer, ByVal TypeCol As Integer) As DataTable
        Dim Tb As New DataTable("AttendanceEmployessAutomated")
        For Each C In {"EmployeeCode", "DateInsert", "TimeInsert", "Type"}
            Tb.Columns.Add(C)
        Next
        Dim Codes As New DataTable
        Call New SqlDataAdapter("Select EmployeeCode from EmployeesDetails", SqlConstring).Fill(Codes)
        Dim Known = Codes.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString().ToUpperInvariant()).ToList()
        Dim Inv = CultureInfo.InvariantCulture
        For Each Line In IO.File.ReadAllLines(FileName)
            Dim F = Line.Split({","c, ";"c, ControlChars.Tab})
            Dim D, T As Date
            If F.Length > Math.Max(CodeCol, Math.Max(DateCol, TimeCol)) AndAlso
               Date.TryParseExact(F(DateCol).Trim(), {"yyyy/MM/dd", "yyyy-MM-dd"}, Inv, DateTimeStyles.None, D) AndAlso
               Date.TryParseExact(F(TimeCol).Trim(), {"HH:mm:ss", "H:mm:ss", "HH:mm", "H:mm"}, Inv, DateTimeStyles.None, T) AndAlso
               Known.Contains(F(CodeCol).Trim().ToUpperInvariant()) Then
                Tb.Rows.Add(F(CodeCol).Trim(), D.ToString("yyyy/MM/dd", Inv), T.ToString("HH:mm:ss", Inv), If(F.Length > TypeCol, Val(F(TypeCol)), 0))
            End If
        Next
        Return Tb
    End Function
End Class
