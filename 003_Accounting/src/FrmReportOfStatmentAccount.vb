' Builds an account statement for one account, branch and financial year. Load fills the branch
' and account lists and sets a default date range. Shown, the Show button or F7 then run
' FillGridSearch, which fills the shared dataset Tb from the AccStatement stored procedure. It
' then appends four summary rows whose figures each come from a separate GetBalance query, writes
' running balances, and binds and numbers the grid. Printing hands the same Tb to a report, so it
' prints whatever the last search loaded.
Imports System.Data.SqlClient
Imports Reports

Public Class FrmReportOfStatmentAccount
    Dim Clsmain As New Classes.ClsClasses
    Dim PermData As New FilesManager.ClsPermissions
    ''' <summary>
    ''' Shared by the grid, the summary rows and the printed report; cleared and refilled on each
    ''' search.
    ''' </summary>
    Dim Tb As New DSReport

    Private Sub FrmReportOfStatmentAccount_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The range starts one month before today; if the conversion fails the picker keeps
            ' its current value.
            DTFrom.Text = DateAdd("M", -1, Format(Now, "yyyy/MM/dd"))
        Catch ex As Exception
        End Try
        Dim str As String = ""
        Dim ds As New DataSet()

        ' Lists only rows with BWType 0, then preselects the current BranchID.
        str = "SELECT BWCode,BWBrWaName,BWBrWaName FROM BranchsAndWarehouse where BWType=0"
        Clsmain.filldataset(CmbBranchName, ds, str, "1")
        CmbBranchName.SelectedValue = BranchID
        ' Account list from TreeAccount, filtered by MainOrSub = 1 and by account IDs found in
        ' EmployeesDetails.
        FILLAccTre("TreeAccount", "AccName", "AccID", "MainOrSub", "1", CmbAccountName)
        ' Binding can select the first account, and the selection handler copies its ID into the
        ' account box; both are blanked so no account is chosen unless CuID supplies one.
        CmbAccountName.Text = ""
        TxtMainAccountNo.Text = ""
        ' CuID is set through Account before the form loads, and it preselects that account
        ' number.
        If CuID <> "" Then
            TxtMainAccountNo.Text = CuID
        End If
        ' The selected index goes to the stored procedure as @Order.
        CmbOrder.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Binds COMBO to distinct FIELD and FIELD1 pairs from TABLE, showing FIELD and using FIELD1 as
    ''' the value. Table and column names are joined into the SQL text, and only the compared value
    ''' FIELD3 is a parameter; a Nothing FIELD3 is sent as an empty string. Any failure leaves the
    ''' combo unchanged.
    ''' </summary>
    Public Sub FILLAccTre(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal COMBO As Object)
        Try
            Dim ds As New DataSet
            Dim sql As String = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE  " & FIELD2 & "=@Field3 and  AccID in (Select AccID from EmployeesDetails where AccID<>'0')  or AccID in (Select AccIDDe from EmployeesDetails where AccIDDe<>'0')  or AccID in (Select AccIDO from EmployeesDetails where AccIDO<>'0')  or AccID in (Select AccIDE from EmployeesDetails where AccIDE<>'0') or AccID in (Select AccIDL from EmployeesDetails where AccIDL<>'0') "
            Dim da As New SqlDataAdapter(sql, SqlConstring)
            da.SelectCommand.Parameters.AddWithValue("@Field3", If(FIELD3, ""))
            da.Fill(ds, "TBL")
            COMBO.DataSource = ds.Tables("TBL")
            COMBO.DisplayMember = FIELD
            COMBO.ValueMember = FIELD1
            da.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' F picks one figure for the current account, branch and financial year. DCo and CCo count
    ''' entries in the range with a nonzero debit or credit. Trans figures sum amounts inside the
    ''' range, Pre figures sum those dated before FromDate, and OP figures read opening amounts from
    ''' the chart of accounts. The DC variants give debit minus credit. The result is the string "0"
    ''' when no row is read, when F matches no case (empty command text) or when anything fails.
    ''' </summary>
    Public Function GetBalance(ByVal F As String)
        Dim tot
        Try
            tot = "0"
            Dim s As New SqlConnection
            s.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = s
            s.Open()
            cmd.Parameters.AddWithValue("@AccID", TxtMainAccountNo.Text)
            cmd.Parameters.AddWithValue("@FromDate", DTFrom.Text)
            cmd.Parameters.AddWithValue("@ToDate", DTTo.Text)
            cmd.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
            cmd.Parameters.AddWithValue("@FinancialID", FinancialID)
            If F = "DCo" Then
                cmd.CommandText = "(select COUNT(*) As D from ViewMovementsEntry where AccID = @AccID and DateGr >= @FromDate and DateGr <=@ToDate and BranchID=@BranchID and FinancialID=@FinancialID and  DebitLocal<>0)"
            ElseIf F = "CCo" Then
                cmd.CommandText = "(select COUNT(*) As D from ViewMovementsEntry where AccID = @AccID and DateGr >= @FromDate and DateGr <=@ToDate and BranchID=@BranchID and FinancialID=@FinancialID and  CreditLocal<>0)"
            ElseIf F = "TransDebit" Then
                cmd.CommandText = "(select isnull(Sum(isnull(DebitLocal,0)),0) As D from ViewMovementsEntry where AccID = @AccID and DateGr >= @FromDate and DateGr <=@ToDate and BranchID=@BranchID and FinancialID=@FinancialID)"
            ElseIf F = "TransCredit" Then
                cmd.CommandText = "(select isnull(Sum(isnull(CreditLocal,0)),0) As D from ViewMovementsEntry where AccID = @AccID and DateGr >= @FromDate and DateGr <=@ToDate and BranchID=@BranchID and FinancialID=@FinancialID)"
            ElseIf F = "TransDC" Then
                cmd.CommandText = "(select isnull(Sum(isnull(DebitLocal,0)),0)-isnull(Sum(isnull(CreditLocal,0)),0) As D from ViewMovementsEntry where AccID = @AccID and DateGr >= @FromDate and DateGr <=@ToDate and BranchID=@BranchID and FinancialID=@FinancialID)"
            ElseIf F = "PreDebit" Then
                cmd.CommandText = "(select isnull(Sum(isnull(DebitLocal,0)),0) As D from ViewMovementsEntry where AccID = @AccID " & " and DateGr < @FromDate " & " and BranchID=@BranchID and FinancialID=@FinancialID)"
            ElseIf F = "PreCredit" Then
                cmd.CommandText = "(select isnull(Sum(isnull(CreditLocal,0)),0) As D from ViewMovementsEntry where AccID = @AccID and DateGr < @FromDate and BranchID=@BranchID and FinancialID=@FinancialID)"
            ElseIf F = "PreDC" Then
                cmd.CommandText = "(select isnull(Sum(isnull(DebitLocal,0)),0)-isnull(Sum(isnull(CreditLocal,0)),0) As D from ViewMovementsEntry where AccID = @AccID and DateGr < @FromDate " & " and BranchID=@BranchID and FinancialID=@FinancialID)"
            ElseIf F = "OPDebit" Then
                cmd.CommandText = "(select isnull(Sum(isnull(StartDebit,0)),0) As D from ViewChartOfAccount where AccID = @AccID and BranchID=@BranchID and FinancialID=@FinancialID)"
            ElseIf F = "OPCredit" Then
                cmd.CommandText = "(select isnull(Sum(isnull(StartCredit,0)),0) As D from ViewChartOfAccount where AccID = @AccID and BranchID=@BranchID and FinancialID=@FinancialID)"
            ElseIf F = "OPDC" Then
                cmd.CommandText = "(select isnull(Sum(isnull(StartDebit,0)),0)-isnull(Sum(isnull(StartCredit,0)),0) As D from ViewChartOfAccount where AccID = @AccID and BranchID=@BranchID and FinancialID=@FinancialID)"
            End If
            Dim sdr As SqlDataReader = cmd.ExecuteReader
            If sdr.Read Then
                ' Val turns the text into a Double, giving 0 for text it cannot parse.
                tot = Val(sdr.Item(0).ToString)
            End If
            sdr.Close()
            s.Close()
        Catch ex As Exception
        End Try
        GetBalance = tot
    End Function

    ''' <summary>
    ''' Appends four summary rows: entry counts, period totals, final totals and closing balance.
    ''' Each has MoveCode 0 and "=====" in DateGr, and DateGrD holds the localized label that the
    ''' grid numbering later matches. SumTN and the grid code rely on these being exactly the last
    ''' four rows of the table.
    ''' </summary>
    Private Sub ADDTotal()
        Try
            Dim drhq As DataRow = Tb.Tables("ViewStatmentsBalance").NewRow
            drhq("MoveCode") = 0
            drhq("DateGr") = "====="
            drhq("GaneralType") = 0
            drhq("DateGrD") = Clsmain.GetMsg("NoMovementsN")
            ' This row holds counts, not amounts.
            drhq("DebitLocal") = (GetBalance("DCo"))
            drhq("CreditLocal") = (GetBalance("CCo"))
            drhq("Bal") = 0
            drhq("BalN") = 0
            Tb.Tables("ViewStatmentsBalance").Rows.Add(drhq)

            drhq = Tb.Tables("ViewStatmentsBalance").NewRow
            drhq("MoveCode") = 0
            drhq("DateGr") = "====="
            drhq("GaneralType") = 0
            drhq("DateGrD") = Clsmain.GetMsg("TotalPeriodN")
            drhq("DebitLocal") = (GetBalance("TransDebit"))
            drhq("CreditLocal") = (GetBalance("TransCredit"))
            drhq("Bal") = (GetBalance("TransDC"))
            drhq("BalN") = 0
            Tb.Tables("ViewStatmentsBalance").Rows.Add(drhq)

            drhq = Tb.Tables("ViewStatmentsBalance").NewRow
            drhq("MoveCode") = 0
            drhq("DateGr") = "====="
            drhq("GaneralType") = 0
            drhq("DateGrD") = Clsmain.GetMsg("TotalFinalN")
            ' Final figures add opening, pre-range and in-range values; for example, OPDC 500,
            ' PreDC -200 and TransDC 50 give a Bal of 350.
            drhq("DebitLocal") = GetBalance("OPDebit") + GetBalance("PreDebit") + GetBalance("TransDebit")
            drhq("CreditLocal") = GetBalance("OPCredit") + GetBalance("PreCredit") + GetBalance("TransCredit")
            drhq("Bal") = GetBalance("OPDC") + GetBalance("PreDC") + GetBalance("TransDC")
            drhq("BalN") = 0
            Tb.Tables("ViewStatmentsBalance").Rows.Add(drhq)

            drhq = Tb.Tables("ViewStatmentsBalance").NewRow
            drhq("MoveCode") = 0
            drhq("DateGr") = "====="
            drhq("GaneralType") = 0
            drhq("DateGrD") = Clsmain.GetMsg("BalanceN")
            drhq("DebitLocal") = 0
            drhq("CreditLocal") = 0
            ' Repeats the final balance; SumTN later overwrites this row's BalN with the last
            ' running balance.
            drhq("Bal") = GetBalance("OPDC") + GetBalance("PreDC") + GetBalance("TransDC")
            drhq("BalN") = 0
            Tb.Tables("ViewStatmentsBalance").Rows.Add(drhq)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Turns wheel movement over either date picker into Up or Down keystrokes, which step the
    ''' focused date part.
    ''' </summary>
    Private Sub DTFrom_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DTTo.MouseWheel, DTFrom.MouseWheel
        If e.Delta > 0 Then
            SendKeys.Send("{up}")
        Else
            SendKeys.Send("{DOWN}")
        End If
    End Sub

    ''' <summary>
    ''' Colors BalN pink when it is positive and yellow when it is negative, and leaves zero
    ''' uncolored; Sr is always lavender. Errors such as comparing an empty cell are swallowed.
    ''' </summary>
    Private Sub DGVINVOICE_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try
            If DGVINVOICE.Rows(e.RowIndex).Cells("BalN").Value > 0 Then
                DGVINVOICE.Item(DGVINVOICE.Columns("BalN").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.LightPink
            ElseIf DGVINVOICE.Rows(e.RowIndex).Cells("BalN").Value < 0 Then
                DGVINVOICE.Item(DGVINVOICE.Columns("BalN").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Yellow
            End If
            DGVINVOICE.Item(DGVINVOICE.Columns("Sr").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Lavender
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enables Show and Print from permission codes in PermissionString, which Shown loads just
    ''' before; the F7 and F4 shortcuts check the same Enabled flags.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim ClsP As New FilesManager.ClsPermissions
        BtnShow.Enabled = ClsP.HasPermission(PermissionString, 316)
        BtnPrint.Enabled = ClsP.HasPermission(PermissionString, 317)

    End Sub

    ''' <summary>
    ''' Fills Tb from the AccStatement stored procedure, using the account box, dates, branch,
    ''' financial year and order choice.
    ''' </summary>
    Private Sub FillGridSearch()
        Try
            Dim S As New SqlConnection
            S.ConnectionString = SqlConstring
            S.Open()
            Dim cmd As SqlCommand
            cmd = S.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "AccStatement"
            cmd.Parameters.AddWithValue("@Accno", (TxtMainAccountNo.Text))
            cmd.Parameters.AddWithValue("@FromDate", (DTFrom.Text))
            cmd.Parameters.AddWithValue("@ToDate", (DTTo.Text))
            cmd.Parameters.AddWithValue("@TransDebit", 0)
            cmd.Parameters.AddWithValue("@TransCredit", 0)
            cmd.Parameters.AddWithValue("@PreDebit", 0)
            cmd.Parameters.AddWithValue("@PreCredit", 0)
            cmd.Parameters.AddWithValue("@BranchID", (CmbBranchName.SelectedValue))
            cmd.Parameters.AddWithValue("@FileYear", (FinancialID))
            cmd.Parameters.AddWithValue("@Order", (CmbOrder.SelectedIndex))
            ' Any language other than these two sends no @Ln parameter.
            If currentLanguage = "ar-Sa" Then
                cmd.Parameters.AddWithValue("@Ln", 0)
            ElseIf currentLanguage = "en-Us" Then
                cmd.Parameters.AddWithValue("@Ln", 1)
            End If
            cmd.Parameters.AddWithValue("@CostCenterR", 0)
            ' The adapter is built from text and then given the prepared command, so the fill runs
            ' the stored procedure with its parameters.
            Dim da As New SqlDataAdapter(cmd.CommandText, S)
            da.SelectCommand = cmd
            ' Clearing first keeps the summary rows of an earlier search from stacking up.
            Tb.Clear()
            da.Fill(Tb, "ViewStatmentsBalance")
            ' Order matters: the totals must exist before SumTN, which writes into the last of
            ' them, and both run before binding so the grid shows them.
            ADDTotal()
            SumTN()
            DGVINVOICE.DataSource = Tb.Tables("ViewStatmentsBalance")
            ' Mono's grid raises no RowsAdded for the rows of its DataSource: number them here.
            DGVINVOICE_RowsAdded(DGVINVOICE, Nothing)
            S.Close()
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Numbers Sr from 1 on each row until the count row (labelled NoMovementsN), so only statement
    ''' rows get numbers. It then styles the closing-balance row.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim Counter As Integer = 1
            For Each row As DataGridViewRow In DGVINVOICE.Rows
                If Not row.IsNewRow Then
                    If row.Cells("DateGrD").Value.ToString = Clsmain.GetMsg("NoMovementsN") Then
                        Exit For
                    End If
                    row.Cells("Sr").Value = Counter
                    Counter += 1
                End If
            Next
            For Each row As DataGridViewRow In DGVINVOICE.Rows
                If Not row.IsNewRow Then
                    If row.Cells("DateGrD").Value.ToString = Clsmain.GetMsg("BalanceN") Then
                        row.DefaultCellStyle.BackColor = Color.Lavender
                        row.DefaultCellStyle.ForeColor = Color.Navy
                        ' With the four summary rows last and no new-row entry, Count - 4 is the
                        ' count row, so its entry counts show as whole numbers; for example, 3
                        ' statement rows plus 4 summary rows give Count 7, and index 3 is the
                        ' count row.
                        DGVINVOICE.Item(DGVINVOICE.Columns("DebitLocal").Index, DGVINVOICE.Rows.Count - 4).Style.Format = "N0"
                        DGVINVOICE.Item(DGVINVOICE.Columns("CreditLocal").Index, DGVINVOICE.Rows.Count - 4).Style.Format = "N0"
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes a running balance of debit minus credit into BalN of each statement row, skipping the
    ''' four summary rows at the end. For example, rows with debit 100 and then credit 30 get 100
    ''' and then 70. With no statement rows the loop does not run, and the result is 0.
    ''' </summary>
    Public Function SumTN()
        Dim tot As Object = 0
        For i As Integer = 0 To Tb.Tables("ViewStatmentsBalance").Rows.Count - 5
            tot = Val(Tb.Tables("ViewStatmentsBalance").Rows(i)("DebitLocal")) - Val(Tb.Tables("ViewStatmentsBalance").Rows(i)("CreditLocal")) + Val(tot)
            Tb.Tables("ViewStatmentsBalance").Rows(i)("BalN") = Math.Round(Val(tot), 2)
            ' At the last statement row, i + 4 is the closing-balance row, which receives the
            ' final running balance.
            If i = Tb.Tables("ViewStatmentsBalance").Rows.Count - 5 Then
                Tb.Tables("ViewStatmentsBalance").Rows(i + 4)("BalN") = Math.Round(Val(tot), 2)
            End If
        Next
        Return tot
    End Function
    ''' <summary>
    ''' Adds the Bal value of every grid row to the starting TN and rounds to two places; for
    ''' example, TN "0" with Bal values 50 and 350 returns 400.
    ''' </summary>
    Public Function SUMPeriod(ByVal TN As String)
        For Each row As DataGridViewRow In DGVINVOICE.Rows
            TN = Val(row.Cells("Bal").Value) + Val(TN)
        Next
        TN = Math.Round(Val(TN), 2)
        Return TN
    End Function

    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean
        ' Enter moves focus to the next control like Tab. F7 shows and F4 prints, but only while
        ' the matching button is enabled. Escape, and a shortcut whose button is disabled, stop
        ' here; every other key then goes on to the base.
        If KeyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If KeyData = Keys.F7 Then
            If BtnShow.Enabled = True Then
                FillGridSearch()
            Else
                Exit Function
            End If
        End If
        If KeyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
                Exit Function
            End If
        End If
        If KeyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, KeyData)
    End Function
    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try

        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    Private Sub BtnShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        FillGridSearch()
    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Sends Tb to the StatmentBalance.rpt file in the startup folder. The heading holds the date
    ''' range in the current language, the account number and name, and the branch name.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim r As String = ""

            r = Application.StartupPath & "\StatmentBalance.rpt"
            Dim Rpro As New Reports.ClsReport
            Rpro.SetvaluesForReport("", Tb, r, "ViewStatmentsBalance")

            Dim frm As New Reports.FrmMainReport
            Dim v001 As String
            Dim v002 As String = ""
            If currentLanguage = "ar-Sa" Then
                v001 = " كشف  حساب  من : " + DTFrom.Text + " إلى : " + DTTo.Text & ""
            Else
                v001 = " Account Statment  From : " + DTFrom.Text + " To : " + DTTo.Text & ""
            End If
            v002 = CmbBranchName.Text
            frm.GetValue5(13, v001, (TxtMainAccountNo.Text + " | " + CmbAccountName.Text), v002, "")
            frm.Show()
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Lets through Enter (13), character 0, Backspace (8) and digits, and blocks every other key.
    ''' </summary>
    Private Sub TxtFromNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The tree dialog reports its choice through AccNoR. The name is looked up only for a nonzero
    ''' number, and AccNoR is then reset to 0 so a later dialog closed without a choice does not
    ''' reuse it.
    ''' </summary>
    Private Sub BtnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        Dim FrmTree As New FrmTreeAccount
        FrmTree.ShowDialog()
        TxtMainAccountNo.Text = AccNoR
        If Val(TxtMainAccountNo.Text) <> 0 Then
            CmbAccountName.Text = Clsmain.GetEnter4("TreeAccount", "AccName", "AccID", TxtMainAccountNo.Text)
        End If
        AccNoR = 0
    End Sub
    ''' <summary>
    ''' The first fill runs before permissions are loaded, so it does not depend on the Show
    ''' permission. CuID is cleared so the next opening of the form starts with no preselected
    ''' account.
    ''' </summary>
    Private Sub FrmReportOfStatmentAccount_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            FillGridSearch()
            CuID = ""
            PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
            SetThisFormPermissions()
            CmbAccountName.Focus()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Stores the account number in CuID for Load to copy into the account box, so it must be
    ''' called before the form loads.
    ''' </summary>
    Public Function [Account](ByVal AccR As String)
        CuID = AccR
    End Function

    ''' <summary>
    ''' Copies the chosen account's ID into the account box that the queries read; errors during
    ''' binding are ignored.
    ''' </summary>
    Private Sub CmbAccountName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAccountName.SelectedIndexChanged
        Try
            TxtMainAccountNo.Text = CmbAccountName.SelectedValue
        Catch ex As Exception
        End Try
    End Sub

End Class
