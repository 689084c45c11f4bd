' Fills placeholder tokens in a text template with employee data from SQL Server, and lets the
' user insert those tokens into TxtNotes. Each token is identified by an index passed to GetMnue,
' and the same index is used both when inserting the token and when ReplaceAll swaps it for a
' value. ShowEmpData fills tokens 0 to 10 and 19 from the employee view. ShowDataIn and
' ShowDataPass fill tokens 11 to 14 and 15 to 18 from the latest PassportData record of TypeID 1
' and TypeID 2. These three methods do not depend on each other, so any subset can be called.
Imports System.Net.Mail
Imports System.Runtime.InteropServices.Marshal
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb

Partial Public Class FrmFormsOthers
    Inherits System.Windows.Forms.Form

#Region "Show Data"
    ''' <summary>
    ''' Opens a connection, reads the employee row by code and replaces the employee tokens. Any
    ''' exception is caught and ignored, so a failure partway through leaves the tokens replaced
    ''' before it as they are.
    ''' </summary>
    Public Function ShowEmpData(ByVal EmpID As String)
        Try
            Dim Con As New SqlConnection
            Con.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            Dim dr As SqlDataReader
            cmd.Connection = Con
            Con.Open()
            cmd.CommandText = "Select * from dbo.ViewEmployees where EmployeeCode = @EmpID"
            ' A Nothing code is bound as an empty string, so the query runs and simply finds no
            ' matching row.
            cmd.Parameters.AddWithValue("@EmpID", If(EmpID, ""))
            dr = cmd.ExecuteReader()
            ' Only the first row is used. There is no Else branch, so when no employee matches,
            ' tokens 0 to 10 and 19 stay unreplaced in the text.
            If dr.Read Then
                ' Token 0 gets today's date in the yyyy/MM/dd pattern. Token 1 gets the code
                ' exactly as passed in, not as it is stored in the view.
                ReplaceAll(GetMnue(0), Format(Now, "yyyy/MM/dd"))
                ReplaceAll(GetMnue(1), EmpID)
                ReplaceAll(GetMnue(2), dr("EmployeeNameA").ToString)
                ReplaceAll(GetMnue(3), dr("CConNameArb").ToString)
                ReplaceAll(GetMnue(4), dr("AddressA").ToString)
                ReplaceAll(GetMnue(5), dr("JobNameA").ToString)
                ReplaceAll(GetMnue(6), dr("ReligionNameA").ToString)
                ReplaceAll(GetMnue(7), dr("BWBrWaName").ToString)

                ReplaceAll(GetMnue(8), dr("DepartmentNameA").ToString)
                ReplaceAll(GetMnue(9), dr("HireDate").ToString)
                ReplaceAll(GetMnue(10), dr("MaritalStatusNameA").ToString)
                ' The employee code is built into the SQL text, so its single quotes are doubled
                ' to keep it inside the literal. PayrollDes receives today's date in the same
                ' pattern as token 0. The scalar returned by Clsmain.MaxAccount is converted to
                ' text for token 19.
                ReplaceAll(GetMnue(19), CStr(Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'" & Format(Format(Now, "yyyy/MM/dd") & "','',13) as Net from EmployeesDetails where EmployeeCode ='" & Replace(EmpID, "'", "''") & "' ", ""))))
            End If
            dr.Close()
            Con.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Fills tokens 11 to 14 from the employee's TypeID 1 record with the latest EndNewDate. Errors
    ''' are swallowed in the same way as in ShowEmpData.
    ''' </summary>
    Public Function ShowDataIn(ByVal EmpID As String)
        Try
            Dim Con As New SqlConnection
            Con.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            Dim dr As SqlDataReader
            cmd.Connection = Con
            Con.Open()
            ' The subquery finds the latest end date among this employee's TypeID 1 rows. The
            ' outer filters repeat the type and employee, so another employee's row with the same
            ' date cannot match. If two rows share that date, Read takes only the first one
            ' returned.
            cmd.CommandText = "Select * from PassportData where EndNewDate =(select max(EndNewDate)   from  PassportData where EmployeeCode=@EmpID and TypeID=1) and TypeID=1 and EmployeeCode=@EmpID"
            cmd.Parameters.AddWithValue("@EmpID", If(EmpID, ""))

            dr = cmd.ExecuteReader()
            If dr.Read Then
                ReplaceAll(GetMnue(11), dr("PassportNo").ToString)
                ReplaceAll(GetMnue(12), dr("IssuCountry").ToString)
                ReplaceAll(GetMnue(13), dr("StratNewDate").ToString)
                ReplaceAll(GetMnue(14), dr("EndNewDate").ToString)
            Else
                ' With no record, the tokens are replaced by empty strings, so no placeholder text
                ' is left in the output.
                ReplaceAll(GetMnue(11), "")
                ReplaceAll(GetMnue(12), "")
                ReplaceAll(GetMnue(13), "")
                ReplaceAll(GetMnue(14), "")
            End If
            dr.Close()
            Con.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same lookup as ShowDataIn, but for TypeID 2 records, and it fills tokens 15 to 18.
    ''' </summary>
    Public Function ShowDataPass(ByVal EmpID As String)
        Try
            Dim Con As New SqlConnection
            Con.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            Dim dr As SqlDataReader
            cmd.Connection = Con
            Con.Open()
            cmd.CommandText = "Select * from PassportData where EndNewDate =(select max(EndNewDate)   from  PassportData where EmployeeCode=@EmpID and TypeID=2) and TypeID=2 and EmployeeCode=@EmpID"
            cmd.Parameters.AddWithValue("@EmpID", If(EmpID, ""))

            dr = cmd.ExecuteReader()
            If dr.Read Then
                ReplaceAll(GetMnue(15), dr("PassportNo").ToString)
                ReplaceAll(GetMnue(16), dr("IssuCountry").ToString)
                ReplaceAll(GetMnue(17), dr("StratNewDate").ToString)
                ReplaceAll(GetMnue(18), dr("EndNewDate").ToString)
            Else
                ' As in ShowDataIn, a missing record blanks these four tokens instead of leaving
                ' them in the text.
                ReplaceAll(GetMnue(15), "")
                ReplaceAll(GetMnue(16), "")
                ReplaceAll(GetMnue(17), "")
                ReplaceAll(GetMnue(18), "")
            End If
            dr.Close()
            Con.Close()
        Catch ex As Exception

        End Try
    End Function
#End Region

#Region "Columns"

    ''' <summary>
    ''' Each handler in this region puts the token for its index at the caret in TxtNotes. Assigning
    ''' SelectedText replaces any selected text, and Refresh repaints the box so the change shows at
    ''' once.
    ''' </summary>
    Private Sub Address4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Address4.Click
        TxtNotes.SelectedText = GetMnue(4)
        TxtNotes.Refresh()
    End Sub

    Private Sub Job5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Job5.Click
        TxtNotes.SelectedText = GetMnue(5)
        TxtNotes.Refresh()
    End Sub

    Private Sub Regin6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Regin6.Click
        TxtNotes.SelectedText = GetMnue(6)
        TxtNotes.Refresh()
    End Sub

    Private Sub Branch7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Branch7.Click
        TxtNotes.SelectedText = GetMnue(7)
        TxtNotes.Refresh()
    End Sub

    Private Sub Depa8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Depa8.Click
        TxtNotes.SelectedText = GetMnue(8)
        TxtNotes.Refresh()
    End Sub

    Private Sub DateWork9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateWork9.Click
        TxtNotes.SelectedText = GetMnue(9)
        TxtNotes.Refresh()
    End Sub

    Private Sub Sex10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sex10.Click
        TxtNotes.SelectedText = GetMnue(10)
        TxtNotes.Refresh()
    End Sub

    Private Sub Ind11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ind11.Click
        TxtNotes.SelectedText = GetMnue(11)
        TxtNotes.Refresh()
    End Sub

    Private Sub IndPlace12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndPlace12.Click
        TxtNotes.SelectedText = GetMnue(12)
        TxtNotes.Refresh()
    End Sub

    Private Sub InDaS13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InDaS13.Click
        TxtNotes.SelectedText = GetMnue(13)
        TxtNotes.Refresh()
    End Sub

    Private Sub InDaE14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InDaE14.Click
        TxtNotes.SelectedText = GetMnue(14)
        TxtNotes.Refresh()
    End Sub

    Private Sub PasNo15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasNo15.Click
        TxtNotes.SelectedText = GetMnue(15)
        TxtNotes.Refresh()
    End Sub

    Private Sub PassPlac16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PassPlac16.Click
        TxtNotes.SelectedText = GetMnue(16)
        TxtNotes.Refresh()
    End Sub

    Private Sub PassDaS17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PassDaS17.Click
        TxtNotes.SelectedText = GetMnue(17)
        TxtNotes.Refresh()
    End Sub

    Private Sub PassDaE18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PassDaE18.Click
        TxtNotes.SelectedText = GetMnue(18)
        TxtNotes.Refresh()
    End Sub

    ''' <summary>
    ''' Token 19 is the one ShowEmpData fills from the PayrollDes query result, not from a column of
    ''' the employee view.
    ''' </summary>
    Private Sub Salery19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Salery19.Click
        TxtNotes.SelectedText = GetMnue(19)
        TxtNotes.Refresh()
    End Sub

#End Region

End Class
