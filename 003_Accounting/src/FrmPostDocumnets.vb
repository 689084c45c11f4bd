' Lists HR documents in a date range so the user can tick and post them to the accounts. Load
' fills the document-type list and picks the third view mode, and Shown reads the user's
' permission string and enables the buttons from it. Show or F5 runs the PostDocmentHR stored
' procedure into the "Post" table, colours and labels the rows, and sets the buttons for the view
' mode. Post checks each ticked row in grid order with ValdationPostDoc, which loads the
' document's view row into the shared Tb1 and calls SAVERECORD. It stops at the first failed
' check, then calls ZeroGaid and reloads the grid.
Imports Classes
Imports Reports
Imports System.Data.SqlClient
Public Class FrmPostDocumnets
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Typed dataset filled by FillGridSearch. Its "Post" table is the grid's data source, and it
    ''' is cleared before each fill.
    ''' </summary>
    Dim Tb As New DSReport
    '***Post***
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Holds the one view row of the document being posted. ValdationPostDoc clears and refills it
    ''' for each row, and passes it to SAVERECORD.
    ''' </summary>
    Dim Tb1 As New DataTable
    Dim Ad1 As SqlDataAdapter
    Dim cmd1 As SqlCommandBuilder
    '***

    Private Sub PostDocumnets_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillType()

   
        ' Index 2 is the only mode where rows can be ticked and posted, so the form opens ready to
        ' post.
        CmbType.SelectedIndex = 2

    End Sub

    Private Sub DTFrom_MouseWheel(sender As Object, e As MouseEventArgs) Handles DTTo.MouseWheel, DTFrom.MouseWheel
        ' A positive Delta (wheel rolled away from the user) sends Up to the focused date picker,
        ' and any other roll sends Down. This steps the selected date part.
        If e.Delta > 0 Then
            SendKeys.Send("{up}")
        Else
            SendKeys.Send("{DOWN}")
        End If
    End Sub
    Sub FillType()

        Dim SqlSTR As String
        Dim ds As New DataSet()
        ' The language picks between the MDDName and MDDNameEng columns. The same column is
        ' selected twice, as both the second and third fields.
        If currentLanguage = "ar-Sa" Then
            SqlSTR = "SELECT MDDValueNo,MDDName,MDDName FROM MainDataDefault where  MDDFrmValue=7"
        Else

            SqlSTR = "SELECT MDDValueNo,MDDNameEng,MDDNameEng FROM MainDataDefault where  MDDFrmValue=7"
        End If
        Clsmain.filldataset(CmbDocmnetType, ds, SqlSTR, 1)
        ' Preselects the entry whose value is "0".
        CmbDocmnetType.SelectedValue = "0"


    End Sub
    Private Sub SetThisFormPermissions()
        ' This needs buttons that actions as bottons
        Dim perBtn = New FilesManager.ClsPermissions()
        ' Both buttons use PermissionString, so this must run after Shown has loaded it.
        BtnShow.Enabled = perBtn.HasPermission(PermissionString, PayRollPostPer.AllowShow)
        BtnPost.Enabled = perBtn.HasPermission(PermissionString, PayRollPostPer.AllowPost)
    End Sub
    Private Sub FillData()

        For Each r As DataGridViewRow In DGVINVOICE.Rows
            If r.IsNewRow Then Continue For
            ' Looks up MDDName for the row's FrmValue within the rows where MDDFrmValue is 7. This
            ' fills the type-name column, which the stored procedure does not return.
            r.Cells("TypeNameGaid").Value = Clsmain.GetEnter6("MainDataDefault", "MDDName", "MDDFrmValue", 7, "MDDValueNo", r.Cells("FrmValue").Value)

        Next

    End Sub
    Private Sub FillGridSearch()
        Dim cn As New SqlConnection()
        Try
            Dim DateFrom As String
            Dim Dateto As String
            Dim typepost As Integer

            ' The dates are sent as the pickers' display text, not as Date values.
            DateFrom = DTFrom.Text
            Dateto = DTTo.Text

            ' Maps the view mode to the procedure's @TypePost. For example, index 0 sends 2, index
            ' 1 sends 1, and the default index 2 sends 0.
            If CmbType.SelectedIndex = 0 Then
                typepost = 2
            ElseIf CmbType.SelectedIndex = 1 Then
                typepost = 1
            Else
                typepost = 0
            End If

            Dim DA As SqlDataAdapter
            Dim CMD As New SqlCommand()

            cn.ConnectionString = SqlConstring
            cn.Open()

            CMD = cn.CreateCommand()
            CMD.CommandType = CommandType.StoredProcedure
            CMD.CommandText = "PostDocmentHR"
            CMD.Parameters.AddWithValue("@FromDate", DateFrom)
            CMD.Parameters.AddWithValue("@ToDate", Dateto)

            CMD.Parameters.AddWithValue("@BranchID", BranchID)
            CMD.Parameters.AddWithValue("@FileYear", FinancialID)
            ' Passes the selected document type. With the preselected "0" the procedure gets 0.
            CMD.Parameters.AddWithValue("@Frm", CmbDocmnetType.SelectedValue)
            CMD.Parameters.AddWithValue("@TypePost", typepost)

            DA = New SqlDataAdapter(CMD.CommandText, cn)
            DA.SelectCommand = CMD
            Tb.Clear()
            DA.Fill(Tb, "Post")
            DGVINVOICE.DataSource = Tb.Tables("Post")
            ' Mono's grid raises no RowsAdded for the rows of its DataSource: colour them here.
            DGVINVOICE_RowsAdded(DGVINVOICE, Nothing)

            cn.Close()
            FillData()

            Dim perBtn = New FilesManager.ClsPermissions()
            Dim allowPost As Boolean = perBtn.HasPermission(PermissionString, PayRollPostPer.AllowPost)

            ' The later test on CmbType settles the final button states. In mode 2 Post follows
            ' the permission even when the grid is empty.
            If DGVINVOICE.Rows.Count > 0 Then

                BtnPost.Enabled = allowPost

            Else
                BtnPost.Enabled = False
            End If

            If CmbType.SelectedIndex = 2 Then

                BtnPost.Enabled = allowPost
                BtnSelectAll.Enabled = True
                BtnUnselected.Enabled = True
                ' Only in mode 2 can the TypePost checkbox column be edited. In the other modes
                ' the rows are display only.
                DGVINVOICE.Columns("TypePost").ReadOnly = False


            Else
                BtnPost.Enabled = False
                BtnSelectAll.Enabled = False
                BtnUnselected.Enabled = False

                DGVINVOICE.Columns("TypePost").ReadOnly = True

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        Finally
            ' Closing again here releases the connection when an exception skipped the Close
            ' above. Errors are shown in a message box and are not rethrown.
            cn.Close()
        End Try


    End Sub
    ''' <summary>
    ''' Frm arrives as text and is converted for each numeric comparison. A code outside 101 to 107
    ''' loads nothing, saves nothing, and returns True. The function returns False, after showing a
    ''' message, as soon as a required account is missing.
    ''' </summary>
    Function ValdationPostDoc(Frm As String, InvoiceID As String, DateDoc As String, Net As String, BraIDR As String) As Boolean
        ValdationPostDoc = True


        If (Frm = 101) Then


            ' Each branch reads one row from its own view by the document ID: loans for 101,
            ' payroll for 102 and 103, settlement for 104, and so on. Clearing Tb1 first keeps
            ' rows from the previous document out.
            Ad1 = New SqlDataAdapter("Select * from ViewLoans where ID = @ID", SqlConstring)
            Ad1.SelectCommand.Parameters.AddWithValue("@ID", InvoiceID)
            cmd1 = New SqlCommandBuilder(Ad1)
            Tb1.Clear()
            Ad1.Fill(Tb1)

        ElseIf (Frm = 102) Or (Frm = 103) Then

            Ad1 = New SqlDataAdapter("Select * from ViewPayroll where PayRollID = @ID", SqlConstring)
            Ad1.SelectCommand.Parameters.AddWithValue("@ID", InvoiceID)
            cmd1 = New SqlCommandBuilder(Ad1)
            Tb1.Clear()
            Ad1.Fill(Tb1)

        ElseIf (Frm = 104) Then

            Ad1 = New SqlDataAdapter("Select * from ViewSettlement where SettID = @ID", SqlConstring)
            Ad1.SelectCommand.Parameters.AddWithValue("@ID", InvoiceID)
            cmd1 = New SqlCommandBuilder(Ad1)
            Tb1.Clear()
            Ad1.Fill(Tb1)

        ElseIf (Frm = 105) Then

            Ad1 = New SqlDataAdapter("Select * from ViewOhda where ID = @ID", SqlConstring)
            Ad1.SelectCommand.Parameters.AddWithValue("@ID", InvoiceID)
            cmd1 = New SqlCommandBuilder(Ad1)
            Tb1.Clear()
            Ad1.Fill(Tb1)

        ElseIf (Frm = 106) Then

            Ad1 = New SqlDataAdapter("Select * from ViewBouns where ID = @ID", SqlConstring)
            Ad1.SelectCommand.Parameters.AddWithValue("@ID", InvoiceID)
            cmd1 = New SqlCommandBuilder(Ad1)
            Tb1.Clear()
            Ad1.Fill(Tb1)

        ElseIf (Frm = 107) Then

            Ad1 = New SqlDataAdapter("Select * from ViewTickets where ID = @ID", SqlConstring)
            Ad1.SelectCommand.Parameters.AddWithValue("@ID", InvoiceID)
            cmd1 = New SqlCommandBuilder(Ad1)
            Tb1.Clear()
            Ad1.Fill(Tb1)
        End If

        'Loans
        If (Frm = 101) Then

            ' An empty AccIDL or AccFundID blocks the loan. Otherwise SAVERECORD gets those two
            ' accounts with the net amount.
            If Tb1.Rows(0)("AccIDL").ToString = "" Or Tb1.Rows(0)("AccFundID").ToString = "" Then
                ValdationPostDoc = False
                MessageBox.Show(Clsmain.GetMsg("ExpeeFundEmpAcc"), Clsmain.GetMsg("HeaderRepN"))
                Exit Function
            Else
                Clsmain.SAVERECORD(MoveDate, MoveType, Tb1, Net, Tb1.Rows(0)("AccIDL"), Tb1.Rows(0)("AccFundID"), Frm, 0, DateDoc, BraIDR)
            End If

        End If
        'Payroll

        If (Frm = 103) Or (Frm = 102) Then

            ' Payroll needs GetAccountPost(20) to be set. Code 103 also needs the view's BankID,
            ' and 102 needs AccIDDe. The same one becomes the second account passed to SAVERECORD.
            If (Frm = 103) Then


                If Clsmain.GetAccountPost(20).ToString = "0" Or Tb1.Rows(0)("BankID").ToString = "" Then
                    ValdationPostDoc = False
                    MessageBox.Show(Clsmain.GetMsg("ExFundSalaEmpAcc"), Clsmain.GetMsg("HeaderRepN"))
                    Exit Function
                End If

            Else

                If Clsmain.GetAccountPost(20).ToString = "0" Or Tb1.Rows(0)("AccIDDe").ToString = "" Then
                    ValdationPostDoc = False
                    MessageBox.Show(Clsmain.GetMsg("ExpeeSalarEmpAcc"), Clsmain.GetMsg("HeaderRepN"))
                    Exit Function
                End If
            End If

            ' Val turns empty text into 0, so a missing amount skips the check. The loan account
            ' is required only when Loan is positive.
            If Val(Tb1.Rows(0)("Loan").ToString) > 0 Then

                If Tb1.Rows(0)("AccIDL").ToString = "0" Then
                    ValdationPostDoc = False
                    MessageBox.Show(Clsmain.GetMsg("ExpeeFundEmpAcc"), Clsmain.GetMsg("HeaderRepN"))
                    Exit Function
                End If
            End If
            ' Absence and deductions are added before testing. For example, 150 plus 0 is 150,
            ' which is above 0, so GetAccountPost(22) must be set.
            If Val(Tb1.Rows(0)("AbesnAmount").ToString) + Val(Tb1.Rows(0)("TotalDeduction").ToString) > 0 Then


                If Clsmain.GetAccountPost(22).ToString = "0" Then
                    ValdationPostDoc = False
                    MessageBox.Show(Clsmain.GetMsg("AbsenEmpAcc"), Clsmain.GetMsg("HeaderRepN"))
                    Exit Function
                End If
            End If

            ' This account is checked for every payroll document, whatever its amounts.
            If Clsmain.GetAccountPost(25).ToString = "0" Then
                ValdationPostDoc = False
                MessageBox.Show(Clsmain.GetMsg("BounsOnlyEmpAcc"), Clsmain.GetMsg("HeaderRepN"))
                Exit Function
            End If


            If Val(Tb1.Rows(0)("AllowanceLeave").ToString) > 0 Then


                If Clsmain.GetAccountPost(29).ToString = "0" Then
                    ValdationPostDoc = False
                    MessageBox.Show(Clsmain.GetMsg("AllowanceLeave"), Clsmain.GetMsg("HeaderRepN"))
                    Exit Function
                End If
            End If
            ' Only the second account differs between the two payroll codes. The first account is
            ' always GetAccountPost(20).
            If (Frm = 103) Then
                Clsmain.SAVERECORD(MoveDate, MoveType, Tb1, Net, Clsmain.GetAccountPost(20).ToString, Tb1.Rows(0)("BankID"), Frm, 0, DateDoc, BraIDR)
            Else
                Clsmain.SAVERECORD(MoveDate, MoveType, Tb1, Net, Clsmain.GetAccountPost(20).ToString, Tb1.Rows(0)("AccIDDe"), Frm, 0, DateDoc, BraIDR)
            End If
        End If

        'Settelment
        If (Frm = 104) Then

            ' Settlement runs a longer chain of checks, one account per positive component, and
            ' any one of them can stop the post. It then saves against GetAccountPost(26) and the
            ' employee's AccIDE.
            If Tb1.Rows(0)("AccIDE").ToString = "0" Or Tb1.Rows(0)("BankID").ToString = "" Then
                ValdationPostDoc = False
                MessageBox.Show(Clsmain.GetMsg("ExFundSalaEmpAcc"), Clsmain.GetMsg("HeaderRepN"))
                Exit Function
            End If

            If Val(Tb1.Rows(0)("Loan").ToString) > 0 Then

                If Tb1.Rows(0)("AccIDL").ToString = "0" Then
                    ValdationPostDoc = False
                    MessageBox.Show(Clsmain.GetMsg("ExpeeFundEmpAcc"), Clsmain.GetMsg("HeaderRepN"))
                    Exit Function
                End If
            End If
            If Val(Tb1.Rows(0)("AbesnAmount").ToString) + Val(Tb1.Rows(0)("TotalDeduction").ToString) > 0 Then


                If Clsmain.GetAccountPost(22).ToString = "0" Then
                    ValdationPostDoc = False
                    MessageBox.Show(Clsmain.GetMsg("AbsenEmpAcc"), Clsmain.GetMsg("HeaderRepN"))
                    Exit Function
                End If
            End If


            If Val(Tb1.Rows(0)("TickAmount").ToString) > 0 Then

                If Clsmain.GetAccountPost(28).ToString = "0" Then
                    ValdationPostDoc = False
                    MessageBox.Show(Clsmain.GetMsg("TravelTicketAcc"), Clsmain.GetMsg("HeaderRepN"))
                    Exit Function
                End If

            End If

            ' A positive opening balance needs the employee account AccIDE to be set.
            If Val(Tb1.Rows(0)("OpenBalance").ToString) > 0 Then

                If Tb1.Rows(0)("AccIDE").ToString = "0" Then
                    ValdationPostDoc = False

                    MessageBox.Show(Clsmain.GetMsg("ExpeeEmpAcc"), Clsmain.GetMsg("HeaderRepN"))
                    Exit Function
                End If

            End If

            If Clsmain.GetAccountPost(25).ToString = "0" Then
                ValdationPostDoc = False

                MessageBox.Show(Clsmain.GetMsg("BounsOnlyEmpAcc"), Clsmain.GetMsg("HeaderRepN"))
                Exit Function
            End If

            If Clsmain.GetAccountPost(26).ToString = "0" Then
                ValdationPostDoc = False
                MessageBox.Show(Clsmain.GetMsg("SettlementEmp"), Clsmain.GetMsg("HeaderRepN"))
                Exit Function
            End If
            Clsmain.SAVERECORD(MoveDate, MoveType, Tb1, Net, Clsmain.GetAccountPost(26).ToString, Tb1.Rows(0)("AccIDE"), Frm, 0, DateDoc, BraIDR)

        End If


        'Ohda
        If (Frm = 105) Then

            ' Custody is posted between the view's own AccIDO and AccFundID. It is blocked when
            ' either is empty.
            If Tb1.Rows(0)("AccIDO").ToString = "" Or Tb1.Rows(0)("AccFundID").ToString = "" Then
                ValdationPostDoc = False
                MessageBox.Show(Clsmain.GetMsg("AhodaEmpAcc"), Clsmain.GetMsg("HeaderRepN"))
                Exit Function
            Else
                Clsmain.SAVERECORD(MoveDate, MoveType, Tb1, Net, Tb1.Rows(0)("AccIDO"), Tb1.Rows(0)("AccFundID"), Frm, 0, DateDoc, BraIDR)
            End If

        End If

        'Bouns 

        If (Frm = 106) Then

            ' Bonus and ticket documents pair an account from GetAccountPost (25 or 28) with the
            ' employee's AccIDDe. Either one missing blocks the post.
            If Clsmain.GetAccountPost(25).ToString = "0" Or Tb1.Rows(0)("AccIDDe").ToString = "" Then
                ValdationPostDoc = False
                MessageBox.Show(Clsmain.GetMsg("BounsEmpAcc"), Clsmain.GetMsg("HeaderRepN"))
                Exit Function
            Else
                Clsmain.SAVERECORD(MoveDate, MoveType, Tb1, Net, Clsmain.GetAccountPost(25).ToString, Tb1.Rows(0)("AccIDDe"), Frm, 0, DateDoc, BraIDR)
            End If

        End If

        'Ticket 
        If (Frm = 107) Then

            If Clsmain.GetAccountPost(28).ToString = "0" Or Tb1.Rows(0)("AccIDDe").ToString = "" Then
                ValdationPostDoc = False
                MessageBox.Show(Clsmain.GetMsg("TravelTicketAcc"), Clsmain.GetMsg("HeaderRepN"))
                Exit Function
            Else
                Clsmain.SAVERECORD(MoveDate, MoveType, Tb1, Net, Clsmain.GetAccountPost(28).ToString, Tb1.Rows(0)("AccIDDe"), Frm, 0, DateDoc, BraIDR)
            End If

        End If


    End Function

    ''' <summary>
    ''' Recolours every row, not just the added ones, each time the event fires. FillGridSearch also
    ''' calls it directly. A ticked TypePost shows pink and anything else shows aquamarine.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim i As Integer
            i = 1
            For Each r As DataGridViewRow In DGVINVOICE.Rows

                ' The check compares the value's text with "True". A null value throws here, and
                ' the empty Catch then ends the colouring quietly.
                If r.Cells("TypePost").Value.ToString = "True" Then

                    r.DefaultCellStyle.BackColor = Color.Pink
                Else

                    r.DefaultCellStyle.BackColor = Color.Aquamarine


                End If

            Next

        Catch ex As Exception

        End Try


    End Sub
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Escape closes the form and stops here; every other key goes on to the base after these
    ''' actions.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean

        ' Enter becomes Tab so that focus moves to the next control. The key still goes on to the
        ' base afterwards.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        If keyData = Keys.F5 Then
            ' F5 searches only when the Show button is enabled, so it follows the same permission.
            If BtnShow.Enabled Then

                FillGridSearch()
            Else
            End If
        End If
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Handling this event with an empty body stops the grid's default error dialog for bad cell
    ''' values.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError

        Try

        Catch ex As Exception
            ex.ToString()
        End Try

    End Sub

    Private Sub BtnShow_Click(sender As Object, e As EventArgs) Handles BtnShow.Click
        FillGridSearch()
    End Sub

    Private Sub TxtFromNo_KeyPress(sender As Object, e As KeyPressEventArgs)

        ' Lets through Enter (13), 0, Backspace (8) and digits, and swallows every other key.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not (IsNumeric(e.KeyChar)) Then


            e.Handled = True

        End If
    End Sub
    Private Sub BtnPost_Click(sender As Object, e As EventArgs) Handles BtnPost.Click
        BtnPostDocument()
    End Sub

    Sub BtnPostDocument()
        ' The GaidOnly setting is read as text. It is then compared with False, which converts it
        ' to Boolean, and that chooses whether GetDatePost gets "0" or "1".
        Dim GaidOnly As String = Clsmain.GetEnter2("SettingSystem", "GaidOnly")

        ' Nothing is posted, and GetDatePost and ZeroGaid are not called, unless at least one row
        ' is ticked. The grid is reloaded either way.
        If CHECKANYCOULMES = True Then
            If GaidOnly = False Then
                Clsmain.GetDatePost("0")
            Else
                Clsmain.GetDatePost("1")

            End If
            For Each r As DataGridViewRow In DGVINVOICE.Rows
                If r.IsNewRow Then Continue For

                ' The DBNull test must come first. Comparing DBNull with True would throw, and
                ' AndAlso skips the comparison.
                If Not IsDBNull(r.Cells("TypePost").Value) AndAlso r.Cells("TypePost").Value = True Then

                    If ValdationPostDoc(r.Cells("FrmValue").Value, r.Cells("InvoiceCode").Value, r.Cells("DateGr").Value, r.Cells("Net").Value, BranchID) = False Then
                        ' The first failure stops the loop. Rows above it stay posted, and ticked
                        ' rows below it are left for a later run.
                        Exit For
                    End If
                End If
            Next
            ' Runs after the loop whether it finished or stopped early.
            Clsmain.ZeroGaid()
        End If

        FillGridSearch()
    End Sub

    Private Sub FrmPostDocumnets_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Load runs before Shown, so PermissionString is only available from this point.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
    End Sub

    Private Sub BtnSelectAll_Click(sender As Object, e As EventArgs) Handles BtnSelectAll.Click
        SelectALLTrue()
    End Sub

    Private Sub BtnUnselected_Click(sender As Object, e As EventArgs) Handles BtnUnselected.Click
        SelectALLFalse()
    End Sub
    Private Sub SelectALLTrue()
        For Each r As DataGridViewRow In DGVINVOICE.Rows
            ' Ticks every row, whatever its posted state. These buttons are enabled only in mode
            ' 2.
            r.Cells("TypePost").Value = True

        Next

    End Sub
    Private Sub SelectALLFalse()
        For Each r As DataGridViewRow In DGVINVOICE.Rows
            r.Cells("TypePost").Value = False

        Next

    End Sub
    ''' <summary>
    ''' Returns True at the first row whose TypePost is True. Rows with DBNull count as unticked.
    ''' </summary>
    Function CHECKANYCOULMES() As Boolean
        CHECKANYCOULMES = False
        For Each r As DataGridViewRow In DGVINVOICE.Rows

            If Not IsDBNull(r.Cells("TypePost").Value) AndAlso r.Cells("TypePost").Value = True Then
                CHECKANYCOULMES = True
                Exit For
            End If
        Next
    End Function

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub
 
End Class
