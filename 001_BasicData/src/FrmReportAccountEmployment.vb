' Builds a balance report of employee-related accounts: the employee, department and balance-type
' combos are turned into SQL filter fragments, and the matching rows of ViewChartOfAccount are
' grouped per account into the shared table Tb. FillGridSearch binds Tb to the grid and then
' appends a separator row and a totals row. It then runs the row handler, which numbers the
' account rows and colours the totals row. ADDTotal sums the grid's rows, so it has to run after
' the grid is bound and the separator is added. BTNPRINTED builds a matching query (start debit
' and credit kept as separate columns) and passes it to the report viewer instead of the grid.
Imports System.Data.SqlClient
Imports Classes
Imports FilesManager
Imports Reports
Imports SemacV14
Imports ExtendedControls
Imports ExtendedRichTextBox
Imports System.Text.RegularExpressions

Public Class FrmReportAccountEmployment
    Dim Clsmain As New ClsClasses
    Dim X As Boolean = True
    Dim PermData As New ClsPermissions
    ''' <summary>
    ''' Table the grid is bound to; each refresh clears and refills it, then the separator and
    ''' totals rows are appended to it.
    ''' </summary>
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim Tb1 As New DataTable
    Dim Ad1 As SqlDataAdapter
    Dim cmd1 As SqlCommandBuilder
    Dim adjuR As String = ""
    Private Sub FrmReportAccountEmployment_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try

            ' Index 0 of the balance-type combo filters on all four main accounts in GetEmpAcc1,
            ' so the first load covers the widest choice.
            CmbBalance.SelectedIndex = 0
            FillComboBoxes()

        Catch ex As Exception

        End Try

    End Sub
    Public Sub FillComboBoxes()
        Dim sql As String
        Dim Ds As New DataSet
        ' In Arabic the employee name column comes from EmployeeNameA, otherwise from
        ' EmployeeNameE.
        If currentLanguage = "ar-Sa" Then
            sql = "Select EmployeeCode,EmployeeNameA from EmployeesDetails"
        Else
            sql = "Select EmployeeCode,EmployeeNameE from EmployeesDetails"
        End If
        Clsmain.filldataset(CmbNameCustomers, Ds, sql, "1")
        'Fill Combobox
        CmbNameCustomers.SelectedValue = "0"


        sql = "SELECT BWCode,BWBrWaName,BWBrWaName FROM BranchsAndWarehouse where BWType=0"
        Clsmain.filldataset(CmbDepName, Ds, sql, "1")
        CmbDepName.SelectedValue = "0"
        If currentLanguage = "ar-Sa" Then
            sql = "SELECT DepartmentID,DepartmentNameA,DepartmentNameE FROM Departments"
        Else
            ' The display column is swapped by language, in the same way as the employee query.
            sql = "SELECT DepartmentID,DepartmentNameE,DepartmentNameA FROM Departments"
        End If
        Clsmain.filldataset(CmbDepName, Ds, sql, "1")
        CmbDepName.SelectedValue = "0"
    End Sub

    Private Sub DGVINVOICE_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try
            ' Positive balances get a light red background and negative ones light yellow; a zero
            ' balance keeps the default colour. Any error while formatting is swallowed, so the
            ' cell just stays unstyled.
            If DGVINVOICE.Rows(e.RowIndex).Cells("CurrentBalance").Value > 0 Then
                DGVINVOICE(DGVINVOICE.Columns("CurrentBalance").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 192, 192)
            ElseIf DGVINVOICE.Rows(e.RowIndex).Cells("CurrentBalance").Value < 0 Then
                DGVINVOICE(DGVINVOICE.Columns("CurrentBalance").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 255, 128)
            End If
            ' The Sr column is painted lavender on every row, whatever the balance.
            DGVINVOICE(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Lavender
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Maps the balance-type index to an "And MainAccountNo in (...)" fragment. The account numbers
    ''' come from GetEnter4 using the keys 20, 21, 23, 24 and 27. Index 0 combines only 20, 21, 23
    ''' and 24. Indexes 1 to 5 each pick one key, and any other index returns an empty string, which
    ''' adds no account filter.
    ''' </summary>
    Public Function GetEmpAcc1() As String
        Dim Str As String = ""
        If CmbBalance.SelectedIndex = 0 Then
            Str = "  And MainAccountNo in ('" & Clsmain.GetEnter4("MainAccCompanyHR", "AccountID", "AccountValue", "20") & "','" & Clsmain.GetEnter4("MainAccCompanyHR", "AccountID", "AccountValue", "21") & "','" & Clsmain.GetEnter4("MainAccCompanyHR", "AccountID", "AccountValue", "23") & "','" & Clsmain.GetEnter4("MainAccCompanyHR", "AccountID", "AccountValue", "24") & "')"

        ElseIf CmbBalance.SelectedIndex = 1 Then
            Str = "  And MainAccountNo in ('" & Clsmain.GetEnter4("MainAccCompanyHR", "AccountID", "AccountValue", "20") & "')"

        ElseIf CmbBalance.SelectedIndex = 2 Then
            Str = "  And MainAccountNo in ('" & Clsmain.GetEnter4("MainAccCompanyHR", "AccountID", "AccountValue", "21") & "')"

        ElseIf CmbBalance.SelectedIndex = 3 Then
            Str = "  And MainAccountNo in ('" & Clsmain.GetEnter4("MainAccCompanyHR", "AccountID", "AccountValue", "23") & "')"

        ElseIf CmbBalance.SelectedIndex = 4 Then
            Str = "  And MainAccountNo in ('" & Clsmain.GetEnter4("MainAccCompanyHR", "AccountID", "AccountValue", "24") & "')"
        ElseIf CmbBalance.SelectedIndex = 5 Then
            Str = "  And MainAccountNo in ('" & Clsmain.GetEnter4("MainAccCompanyHR", "AccountID", "AccountValue", "27") & "')"
        End If
        Return Str
    End Function
    ''' <summary>
    ''' Reads the chosen employee's row and returns the quoted, comma-separated account IDs for an
    ''' "AccID in (...)" list. Index 0 yields all five columns (AccID, AccIDDe, AccIDE, AccIDO,
    ''' AccIDL), and indexes 1 to 5 yield one column each. If no row matches, the result is an empty
    ''' string.
    ''' </summary>
    Public Function GetEmpAcc(ByVal EmpCodeID As String) As String
        Dim Str As String = ""
        Dim Scn4 As New SqlConnection
        Scn4.ConnectionString = SqlConstring
        Dim CmdL4 As SqlCommand
        Dim RdrL4 As SqlDataReader
        CmdL4 = New SqlCommand
        CmdL4.Connection = Scn4
        Scn4.Open()
        CmdL4.CommandText = "Select * from  EmployeesDetails where EmployeeCode=@EmployeeCode"
        ' A Nothing code is sent as an empty string, so the parameter always carries a value.
        CmdL4.Parameters.AddWithValue("@EmployeeCode", If(EmpCodeID, ""))
        RdrL4 = CmdL4.ExecuteReader
        If RdrL4.Read Then
            If CmbBalance.SelectedIndex = 0 Then
                Str = "'" + RdrL4("AccID").ToString + "','" + RdrL4("AccIDDe").ToString + "','" + RdrL4("AccIDE").ToString + "','" + RdrL4("AccIDO").ToString + "','" + RdrL4("AccIDL").ToString + "'"
            ElseIf CmbBalance.SelectedIndex = 1 Then
                Str = "'" + RdrL4("AccID").ToString + "'"

            ElseIf CmbBalance.SelectedIndex = 2 Then
                Str = "'" + RdrL4("AccIDDe").ToString + "'"

            ElseIf CmbBalance.SelectedIndex = 3 Then
                Str = "'" + RdrL4("AccIDE").ToString + "'"

            ElseIf CmbBalance.SelectedIndex = 4 Then
                Str = "'" + RdrL4("AccIDO").ToString + "'"
            ElseIf CmbBalance.SelectedIndex = 5 Then
                Str = "'" + RdrL4("AccIDL").ToString + "'"
            End If
        End If
        RdrL4.Close()
        Scn4.Close()
        Return Str
    End Function
    Private Sub FillGridSearch()
        Try

            Dim Str As String = ""
            Dim orderStr As String = ""
            ' Each fragment starts with " And", so it can follow the fixed "AccID <> '0'"
            ' condition directly.
            If CmbNameCustomers.SelectedValue = "0" Then
                Str = Str + GetEmpAcc1()
            Else
                Str = Str + "  And AccID in (" + GetEmpAcc(CmbNameCustomers.SelectedValue) + ")"
            End If


            If CmbDepName.SelectedValue <> "0" Then
                ' An account matches the department if any of the five account columns of an
                ' employee in that department holds it. The same @DepartmentID parameter is used
                ' in all five subqueries.
                Str = Str + " And  (AccID in (Select AccIDDe from EmployeesDetails where DepartmentID=@DepartmentID) or AccID in (Select AccIDE from EmployeesDetails where DepartmentID=@DepartmentID) or AccID in (Select AccIDO from EmployeesDetails where DepartmentID=@DepartmentID) or AccID in (Select AccIDL from EmployeesDetails where DepartmentID=@DepartmentID) or AccID in (Select AccID from EmployeesDetails where DepartmentID=@DepartmentID))"
            End If
            ' StartBalance is opening debit minus opening credit; for example, 500 debit and 200
            ' credit give 300. The other sums are grouped per account.
            Ad = New SqlDataAdapter("Select AccID,AccName,MainFinalAccount,SUM(StartDebit)- SUM(StartCredit) AS StartBalance,sum(BalanceDebit) as BalanceDebit, sum(BalanceCredit) as BalanceCredit,Sum(Balance) as CurrentBalance from dbo.ViewChartOfAccount where  AccID <>'0'  " + Str + " Group By AccID,AccName,MainFinalAccount " + orderStr, SqlConstring)
            If CmbDepName.SelectedValue <> "0" Then
                ' The parameter is added only when the department clause, which refers to it, was
                ' appended.
                Ad.SelectCommand.Parameters.AddWithValue("@DepartmentID", CmbDepName.SelectedValue)
            End If

            cmd = New SqlCommandBuilder(Ad)
            Tb.Clear()
            Ad.Fill(Tb)
            DGVINVOICE.DataSource = Tb
            ' The separator has to be added before ADDTotal; its zero values leave the sums
            ' unchanged.
            ADDLine()
            ADDTotal()
            ' Mono's grid raises no RowsAdded for the rows of its DataSource: number and colour them here.
            DGVINVOICE_RowsAdded(DGVINVOICE, Nothing)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds a row of "=" characters with zero amounts. The numbering handler matches this AccName
    ''' text to skip the row.
    ''' </summary>
    Private Sub ADDLine()
        Try
            Dim NewRoW As DataRow = Tb.NewRow
            NewRoW("AccID") = "============"
            NewRoW("AccName") = "========================"
            NewRoW("StartBalance") = 0
            NewRoW("BalanceDebit") = 0
            NewRoW("BalanceCredit") = 0
            NewRoW("CurrentBalance") = 0
            Tb.Rows.Add(NewRoW)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BtnExit_Click(sender As System.Object, e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub
    ''' <summary>
    ''' Adds the named column over every grid row, skipping DBNull cells and converting values with
    ''' Val. The totals row is not included, because it is added only after all the sums are taken.
    ''' For example, balances 150 and -40 plus the separator's 0 give 110.
    ''' </summary>
    Public Function SUMTotal1(ByVal TN As String)

        Dim TotalSumT As Object = 0
        For Each row As DataGridViewRow In DGVINVOICE.Rows
            If IsDBNull(row.Cells(If(TN, "")).Value) Then
            Else
                TotalSumT = Val(row.Cells(If(TN, "")).Value) + Val(TotalSumT)
            End If

        Next
        Return TotalSumT
    End Function
    Private Sub ADDTotal()
        Try
            Dim NewRoW As DataRow = Tb.NewRow
            NewRoW("AccName") = Clsmain.GetMsg("TotalN")
            NewRoW("CurrentBalance") = SUMTotal1("CurrentBalance")
            NewRoW("StartBalance") = SUMTotal1("StartBalance")
            NewRoW("BalanceDebit") = SUMTotal1("BalanceDebit")
            NewRoW("BalanceCredit") = SUMTotal1("BalanceCredit")

            Tb.Rows.Add(NewRoW)
        Catch ex As Exception

        End Try
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        'ENTER
        If keyData = Keys.Enter Then
            ' Enter is turned into Tab to move focus, but the key still goes on to the base
            ' handler because nothing returns here.
            SendKeys.Send("{TAB}")
        End If
        ' F7 refreshes and F4 prints, each only while its button is enabled.
        If keyData = Keys.F7 Then
            If BtnShow.Enabled = True Then
                FillGridSearch()
            Else

            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else

            End If
        End If
        'ESC
        If (keyData = Keys.Escape) Then
            ' Returning True marks Escape as handled once the form is closing.
            Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
 

    Private Sub DGVINVOICE_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try

        Catch ex As Exception

        End Try
    End Sub
    Private Sub DGVINVOICE_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try

        Catch ex As Exception
            Dim K As String
            K = ex.ToString
        End Try
    End Sub
    'DISPLAY BUTTON
    Private Sub BtnShow_Click(sender As System.Object, e As System.EventArgs) Handles BtnShow.Click
        FillGridSearch()
    End Sub
    Private Sub BtnPrint_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrint.Click

        BTNPRINTED()

    End Sub
    ''' <summary>
    ''' Uses the same filters as FillGridSearch, with the department ID placed directly into the SQL
    ''' text. The query keeps StartDebit and StartCredit separate rather than subtracting them. The
    ''' SQL, the dataset, the CardAccountEmp.rpt path under the startup folder and the name
    ''' "ViewChartOfAccountEmp" go to ClsReport, and then the report form is opened. Errors are
    ''' swallowed, so a failure shows no report.
    ''' </summary>
    Public Function BTNPRINTED()
        Try

            Dim orderStr As String = ""
            Dim Str As String = ""
            Dim sql As String = ""
            Dim MyRpt As New DSReport
            If CmbNameCustomers.SelectedValue = "0" Then
                Str = Str + GetEmpAcc1()
            Else
                Str = Str + "  And AccID in (" + GetEmpAcc(CmbNameCustomers.SelectedValue) + ")"
            End If


            If CmbDepName.SelectedValue <> "0" Then
                Str = Str & " And  (AccID in (Select AccIDDe from EmployeesDetails where DepartmentID=" & CmbDepName.SelectedValue & ") or AccID in (Select AccIDE from EmployeesDetails where DepartmentID=" & CmbDepName.SelectedValue & ") or AccID in (Select AccIDL from EmployeesDetails where DepartmentID=" & CmbDepName.SelectedValue & ") or AccID in (Select AccIDO from EmployeesDetails where DepartmentID=" & CmbDepName.SelectedValue & ") or AccID in (Select AccID from EmployeesDetails where DepartmentID=" & CmbDepName.SelectedValue & "))"
            End If
            sql = "Select AccID,AccName,MainFinalAccount,SUM(StartDebit) as StartDebit, SUM(StartCredit) AS StartCredit,sum(BalanceDebit) as BalanceDebit, sum(BalanceCredit) as BalanceCredit,Sum(Balance) as CurrentBalance from dbo.ViewChartOfAccount where  AccID <>'0'  " + Str + " Group By AccID,AccName,MainFinalAccount " + orderStr

            Dim ReportName As String = ""
            ReportName = Application.StartupPath & "\CardAccountEmp.rpt"
            Dim obj As New ClsReport()
            obj.SetvaluesForReport(sql, MyRpt, ReportName, "ViewChartOfAccountEmp")
            Dim frm As New FrmMainReport
            frm.GetValue3(3, "", "")
            frm.Show()

        Catch ex As Exception

        End Try
    End Function
    Private Sub DGVINVOICE_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub
    ''' <summary>
    ''' Renumbers every non-new row from 1 on each call, skipping the separator. When it reaches the
    ''' totals row it colours that row and stops. For example, three accounts get Sr values 1, 2 and
    ''' 3, the separator gets none, and the totals row is lavender with navy text. The event
    ''' arguments are never read, so it can also be called with Nothing.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(sender As Object, e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Dim N As Integer = 1
        For Each row As DataGridViewRow In DGVINVOICE.Rows
            If row.IsNewRow = False Then
                If row.Cells("AccName").Value = Clsmain.GetMsg("TotalN") Then
                    row.DefaultCellStyle.BackColor = Color.Lavender
                    row.DefaultCellStyle.ForeColor = Color.Navy
                    Exit For
                End If
                If row.Cells("AccName").Value.ToString <> "========================" Then
                    row.Cells("Sr").Value = N
                    N = N + 1
                End If
            End If

        Next
    End Sub
    Private Sub TxtBalance_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        ' Lets through the ASCII digits 48 to 57, the period (46) and backspace (8); every other
        ' key is marked handled and dropped.
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then

        ElseIf (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8) Then
        Else
            e.Handled = True

        End If
    End Sub
    Private Sub SetThisFormPermissions()

        Dim Perms As New ClsPermissions

    End Sub
    Private Sub FrmReportAccountEmployment_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown

        ' The grid is first filled with the default filters, and only after that is the permission
        ' string read for the user and branch.
        FillGridSearch()
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
    End Sub

    Private Sub Label3_Click(sender As System.Object, e As System.EventArgs) Handles Label3.Click

    End Sub
End Class
