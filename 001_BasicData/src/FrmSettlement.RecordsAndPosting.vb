' Saves, loads, deletes and posts employee settlement rows in the SettlementEmp table from this
' form, and maps function keys to the same toolbar actions. SAVERECORD copies the form's controls
' into a positional parameterised insert inside one transaction, and deletes the row with the same
' SettNo first when X is True, which BTNUPDATERECORD sets. ShowSavePay reads a row by SettID back
' into the same controls, then refreshes permissions, archive files and posting state. PostGaid
' asks Clsmain.DocmentPost for a posted document number and locks Delete and Edit when there is
' one. GetSettl writes the period text into LBlPeriodAll, and SAVERECORD stores that label as
' PeriodNote, so the saved note is whatever GetSettl or ShowSavePay last put there.
Imports Classes

Partial Public Class FrmSettlement
    Inherits System.Windows.Forms.Form

#Region "Sub inherter"

    Public Sub SAVERECORD()
        ' For settlement types at index 2 or 3, saving is refused while the employee has any
        ' ViewOhda row with RetOhdaDone false. MaxAccount returns the count as text, so any value
        ' other than "0" stops the save before a connection is opened.
        If CmbTypeSett.SelectedIndex = 2 Or CmbTypeSett.SelectedIndex = 3 Then
            ' The employee code is spliced into the SQL text after each single quote is doubled,
            ' so a code such as O'Neil stays inside the string literal.
            Dim vlu As String = Clsmain.MaxAccount("SELECT Count(*) Ad   FROM dbo.ViewOhda WHERE  RetOhdaDone='False' and EmployeeCode='" & CmbEmpNo.Text.Replace("'", "''") & "'")
            If vlu <> "0" Then
                MessageBox.Show(Clsmain.GetMsg("ZOhdaFound"), Clsmain.GetMsg("HeaderRepN"))
                Exit Sub
            End If
        End If
        Dim CONCLIENT As New SqlClient.SqlConnection
        CONCLIENT.ConnectionString = SqlConstring
        Call CONCLIENT.Open()
        Dim MyCommand As New SqlClient.SqlCommand
        MyCommand.Connection = CONCLIENT
        Dim STranS As SqlClient.SqlTransaction
        ' Edit runs as a delete followed by an insert, and both share this transaction. If the
        ' insert fails, the rollback keeps the old row. The Catch shows the error message.
        STranS = CONCLIENT.BeginTransaction
        MyCommand.Transaction = STranS
        MyCommand.CommandType = CommandType.Text
        Try
            Dim MyResult As Integer
            ' The delete keys on TxtSetNo.Text, which the insert below also writes to SettNo, so
            ' the replacement row keeps its settlement number. The Int parameter must convert that
            ' text, so a non-numeric number throws and goes to the rollback.
            If X = True Then
                MyCommand.CommandText = "Delete from dbo.SettlementEmp   where  SettNo =@SettNoOld"
                MyCommand.Parameters.Add("@SettNoOld", SqlDbType.Int).Value = TxtSetNo.Text
                MyResult = MyCommand.ExecuteNonQuery
                ' The parameters are cleared so that the insert's list starts again at index 0,
                ' which the positional assignments below depend on.
                MyCommand.Parameters.Clear()
            End If
            MyCommand.CommandText = "Insert into SettlementEmp (EmployeeCode,SettDate,BasicSalary,HousingAllow,TransAllow,BonusAmount,TotalOverTime,TotalDeduction,Loan,TotalPay,TotalOverTimeHours,TotalDeductionDay,PaymentType,CheckNo,CheckDate,BankID,Notes,OtherAllow,HealthInsurance,AbesnAmount,OpenBalance,SetAmount,SetLeveAmount,TickAmount,HospAmount,DayNoLe,DayNoRemain,DayS,TypeSett,SettNo,DateStartLeave,DaysLeave,DateStartSett,DaysSett,PeriodNote,AmountOther,Socialinsurance) Values (@EmployeeCode,@SettDate,@BasicSalary,@HousingAllow,@TransAllow,@BonusAmount,@TotalOverTime,@TotalDeduction,@Loan,@TotalPay,@TotalOverTimeHours,@TotalDeductionDay,@PaymentType,@CheckNo,@CheckDate,@BankID,@Notes,@OtherAllow,@HealthInsurance,@AbesnAmount,@OpenBalance,@SetAmount,@SetLeveAmount,@TickAmount,@HospAmount,@DayNoLe,@DayNoRemain,@DayS,@TypeSett,@SettNo,@DateStartLeave,@DaysLeave,@DateStartSett,@DaysSett,@PeriodNote,@AmountOther,@Socialinsurance)"
            ' Parameters are added in the same order as the VALUES list and then filled by index 0
            ' to 36. Adding, removing or moving one shifts every later index and puts values in
            ' the wrong columns.
            MyCommand.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@SettDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@BasicSalary", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@HousingAllow", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@TransAllow", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@BonusAmount", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@TotalOverTime", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@TotalDeduction", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@Loan", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@TotalPay", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@TotalOverTimeHours", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@TotalDeductionDay", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@PaymentType", SqlDbType.Int).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@CheckNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@CheckDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@BankID", SqlDbType.Int).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@OtherAllow", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@HealthInsurance", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@AbesnAmount", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@OpenBalance", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@SetAmount", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@SetLeveAmount", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@TickAmount", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@HospAmount", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@DayNoLe", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@DayNoRemain", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@DayS", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@TypeSett", SqlDbType.Int).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@SettNo", SqlDbType.Int).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@DateStartLeave", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@DaysLeave", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@DateStartSett", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@DaysSett", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@PeriodNote", SqlDbType.NText).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@AmountOther", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters.Add("@Socialinsurance", SqlDbType.Float).Direction = ParameterDirection.Input
            MyCommand.Parameters(0).Value = CmbEmpNo.Text
            MyCommand.Parameters(1).Value = DtSett.Text
            ' Val reads the leading number of the text and gives 0 for empty or non-numeric text.
            ' For example, "1500.5abc" gives 1500.5 and "" gives 0, so blank amount boxes save as
            ' 0 instead of failing.
            MyCommand.Parameters(2).Value = Val(TxtBasicSalary.Text)
            MyCommand.Parameters(3).Value = Val(TxtHousAllow.Text)
            MyCommand.Parameters(4).Value = Val(TxtTransAllow.Text)
            MyCommand.Parameters(5).Value = Val(TxtBouns.Text)
            MyCommand.Parameters(6).Value = Val(TxtOverTime.Text)
            MyCommand.Parameters(7).Value = Val(TxtDiscount.Text)
            MyCommand.Parameters(8).Value = Val(TxtLoan.Text)
            MyCommand.Parameters(9).Value = Val(TxtNet.Text)
            MyCommand.Parameters(10).Value = Val(TxtOverTimeH.Text)
            MyCommand.Parameters(11).Value = Val(TxtAbsenDay.Text)
            ' Payment type and bank are saved from the combo boxes' SelectedValue, not from their
            ' displayed text.
            MyCommand.Parameters(12).Value = CmbType.SelectedValue
            MyCommand.Parameters(13).Value = TxtCheckNo.Text
            MyCommand.Parameters(14).Value = DtCheck.Text
            MyCommand.Parameters(15).Value = CmbBanck.SelectedValue
            MyCommand.Parameters(16).Value = TxtNotes.Text
            MyCommand.Parameters(17).Value = Val(TxtOtherAllow.Text)
            MyCommand.Parameters(18).Value = Val(TxtHostP.Text)
            MyCommand.Parameters(19).Value = Val(TxtAbsen.Text)
            MyCommand.Parameters(20).Value = Val(TxtOpenBalance.Text)
            ' The settlement amount, and below it the leave amount, are saved only when the
            ' matching date picker's check box is ticked. Otherwise 0 is saved, so a value left in
            ' an unused text box is not stored.
            If DTPeriodSet.Checked Then
                MyCommand.Parameters(21).Value = Val(TxtSettAmount.Text)
            Else
                MyCommand.Parameters(21).Value = 0
            End If

            If DTLeave.Checked Then
                MyCommand.Parameters(22).Value = Val(TxtLeaveAmount.Text)
            Else
                MyCommand.Parameters(22).Value = 0
            End If

            MyCommand.Parameters(23).Value = Val(TxtAmountTicket.Text)
            If DTLeave.Checked Then
                ' DateDiff with "D" counts whole days from the leave start to the settlement date.
                ' A start 10 days before gives 10, and a later start gives a negative count. Index
                ' 24 is @HospAmount, so this day count goes into that column.
                MyCommand.Parameters(24).Value = DateDiff("D", DTLeave.Text, DtSett.Text)
            Else
                MyCommand.Parameters(24).Value = 0
            End If

            If DTPeriodSet.Checked Then
                ' The same day count is taken from the period start date, and it goes into
                ' @DayNoLe at index 25.
                MyCommand.Parameters(25).Value = DateDiff("D", DTPeriodSet.Text, DtSett.Text)
            Else
                MyCommand.Parameters(25).Value = 0
            End If

            ' TxtTicNo is saved into DayNoRemain, and ShowSavePay reads DayNoRemain back into
            ' TxtTicNo, so the value makes the round trip.
            MyCommand.Parameters(26).Value = Val(TxtTicNo.Text)
            MyCommand.Parameters(27).Value = Val(TxtDayS.Text)
            ' TypeSett stores the combo's index, not its text, and ShowSavePay restores it through
            ' SelectedIndex. The order of the items in CmbTypeSett therefore has to stay fixed for
            ' stored rows to read back correctly.
            MyCommand.Parameters(28).Value = CmbTypeSett.SelectedIndex
            MyCommand.Parameters(29).Value = TxtSetNo.Text
            ' When the box is unchecked, an empty start date and 0 days are stored. ShowSavePay
            ' reads an empty DateStartLeave as unchecked, which is how the check box state is
            ' recovered.
            If DTLeave.Checked Then
                MyCommand.Parameters(30).Value = DTLeave.Text
                MyCommand.Parameters(31).Value = Val(TxtNoDay.Text)
            Else
                MyCommand.Parameters(30).Value = ""
                MyCommand.Parameters(31).Value = 0
            End If

            If DTPeriodSet.Checked Then
                MyCommand.Parameters(32).Value = DTPeriodSet.Text
                MyCommand.Parameters(33).Value = Val(TxtDay.Text)
            Else
                MyCommand.Parameters(32).Value = ""

                MyCommand.Parameters(33).Value = 0

            End If

            ' PeriodNote takes the label text, which GetSettl sets to "------" when no period
            ' could be built.
            MyCommand.Parameters(34).Value = LBlPeriodAll.Text
            MyCommand.Parameters(35).Value = Val(TxtSalaryAmount.Text)
            MyCommand.Parameters(36).Value = Val(TxtSocialInsurance.Text)
            MyResult = MyCommand.ExecuteNonQuery

            ' The commit comes before the row-count test. The buttons are reset and the beep
            ' sounds only when the insert reported at least one affected row.
            STranS.Commit()
            If MyResult > 0 Then
                BTNENABLEDTRUE()
                Beep()

            End If
        Catch ex As Exception
            ' In the edit path the rollback also undoes the delete, because both commands ran on
            ' this transaction.
            STranS.Rollback()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try

        ' The command and connection are released after the Try on both the success path and the
        ' error path.
        MyCommand.Dispose()
        CONCLIENT.Close()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' An edit needs a loaded settlement number. Setting X to True makes the next save take the
    ''' delete-then-insert path, and BtnEnableFalse switches the toolbar into editing state.
    ''' </summary>
    Public Sub BTNUPDATERECORD()
        If TxtSetNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("ZSettEmp"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        Else
            X = True
            BtnEnableFalse()
        End If
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Undo changes only the button state through BTNENABLEDTRUE. The values in the fields stay as
    ''' they are.
    ''' </summary>
    Public Sub BTNUNDORECORD()

        BTNENABLEDTRUE()

    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' Escape, and a shortcut whose button is disabled, stop here; every other key then goes on
    ''' to the base.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter is sent on as a Tab, so focus moves to the next control. The keystroke then still
        ' passes through the checks below and on to the base.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        ' Each shortcut runs its action only when its toolbar button is enabled, so keys follow
        ' the same enabled state as the buttons. Exit Function returns the default False without
        ' calling the base.
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then

                BTNADDRECORD()

            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
                Exit Function
            End If
        End If

        If keyData = Keys.F7 Then
            If BtnFind.Enabled = True Then

                BTNFINDRECORD()
            Else
                Exit Function
            End If
        End If

        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then

                BTNUNDORECORD()
            Else
                Exit Function
            End If

        End If
        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then

                BTNUPDATERECORD()
            Else
                Exit Function
            End If

        End If

        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then

                BTNSAVEANDUPDATERECORD()
            Else
                Exit Function
            End If

        End If
        ' F10 opens the employee browse only while the browse button is enabled.
        If keyData = Keys.F10 Then


            If BtnBrowse.Enabled = True Then BTNBROWSEEMPLOYEE()

        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then

                Close()
                Return True
            Else
                Exit Function
            End If
        End If

        ' F9 depends on BtnSave being enabled but opens the employee browse, while F12 depends on
        ' CmbEmpNo being enabled.
        If keyData = Keys.F9 Then
            If BtnSave.Enabled = True Then


                BTNBROWSEEMPLOYEE()
            Else
                Exit Function
            End If
        End If

        If keyData = Keys.F12 Then
            If CmbEmpNo.Enabled = True Then
                BTNBROWSEEMPLOYEE()
            Else
                Exit Function
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' The report form gets this form's MDI parent before Close runs, then it is shown as the
    ''' window that replaces this one.
    ''' </summary>
    Public Sub BTNFINDRECORD()
        Dim FrmF As New FrmReportSettelment
        FrmF.MdiParent = Me.MdiParent
        Close()
        FrmF.Show()

    End Sub
    ''' <summary>
    ''' Deletion runs without a transaction and asks for confirmation first, with No as the default
    ''' button. The DialogResult is held as a string and compared with vbYes, which has the same
    ''' value as DialogResult.Yes.
    ''' </summary>
    Public Sub DELETEDRECORD()
        If TxtSetNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Dim Resultret As String
        Resultret = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If Resultret = vbYes Then
            Dim Consls As New SqlClient.SqlConnection
            Consls.ConnectionString = SqlConstring
            Call Consls.Open()
            Dim MyCommand1 As New SqlClient.SqlCommand
            MyCommand1.Connection = Consls
            MyCommand1.CommandType = CommandType.Text

            Try
                MyCommand1.CommandText = "Delete from dbo.SettlementEmp   where  SettNo =@SettNo"
                MyCommand1.Parameters.Add("@SettNo", SqlDbType.Int).Value = TxtSetNo.Text
                Dim MyResult As Integer = MyCommand1.ExecuteNonQuery

                ' The form is cleared only when a row was removed. If no row has that SettNo, the
                ' data stays on screen and no message is shown.
                If MyResult > 0 Then
                    CLEARDATA()
                End If
            Catch ex As Exception
                ' Any failure here, including a settlement number that cannot convert to Int,
                ' shows the same generic not-deleted message.
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try

            MyCommand1.Dispose()
            Consls.Close()
        Else
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' The row is loaded by SettID from TxtID, while save, edit and delete all key on SettNo from
    ''' TxtSetNo.
    ''' </summary>
    Public Function ShowSavePay()
        Dim constrallown As New SqlClient.SqlConnection
        Try
            constrallown.ConnectionString = ModBaiscData.SqlConstring
            Dim Mycmmndallown As New SqlClient.SqlCommand
            Mycmmndallown.Connection = constrallown
            constrallown.Open()
            Mycmmndallown.CommandText = "Select * from SettlementEmp where SettID =@SettID "
            Mycmmndallown.Parameters.Add("@SettID", SqlDbType.Int).Value = TxtID.Text
            Dim MyReder As SqlClient.SqlDataReader
            MyReder = Mycmmndallown.ExecuteReader
            If MyReder.Read = True Then

                ' Money fields are shown through Math.Round(Val(...), 2), so 1234.5678 shows as
                ' 1234.57. Day and hour counts are copied as stored.
                CmbTypeSett.SelectedIndex = MyReder.Item("TypeSett").ToString
                DtSett.Text = MyReder.Item("SettDate").ToString
                CmbEmpNo.Text = MyReder.Item("EmployeeCode").ToString
                TxtSetNo.Text = MyReder.Item("SettNo").ToString
                TxtBasicSalary.Text = Math.Round(Val(MyReder.Item("BasicSalary").ToString), 2)
                TxtHousAllow.Text = Math.Round(Val(MyReder.Item("HousingAllow").ToString), 2)
                TxtTransAllow.Text = Math.Round(Val(MyReder.Item("TransAllow").ToString), 2)
                TxtOtherAllow.Text = Math.Round(Val(MyReder.Item("OtherAllow").ToString), 2)
                TxtBouns.Text = Math.Round(Val(MyReder.Item("BonusAmount").ToString), 2)
                TxtOverTime.Text = Math.Round(Val(MyReder.Item("TotalOverTime").ToString), 2)
                TxtDiscount.Text = Math.Round(Val(MyReder.Item("TotalDeduction").ToString), 2)
                TxtLoan.Text = Math.Round(Val(MyReder.Item("Loan").ToString), 2)
                TxtNet.Text = Math.Round(Val(MyReder.Item("TotalPay").ToString), 2)
                TxtAbsenDay.Text = MyReder.Item("TotalDeductionDay").ToString
                TxtOverTimeH.Text = MyReder.Item("TotalOverTimeHours").ToString
                CmbType.SelectedValue = MyReder.Item("PaymentType").ToString
                TxtCheckNo.Text = MyReder.Item("CheckNo").ToString
                DtCheck.Text = MyReder.Item("CheckDate").ToString
                CmbBanck.SelectedValue = MyReder.Item("BankID").ToString
                TxtNotes.Text = MyReder.Item("Notes").ToString
                TxtOtherAllow.Text = Math.Round(Val(MyReder.Item("OtherAllow").ToString), 2)
                TxtHostP.Text = Math.Round(Val(MyReder.Item("HealthInsurance").ToString), 2)
                TxtAbsen.Text = Math.Round(Val(MyReder.Item("AbesnAmount").ToString), 2)
                TxtDayS.Text = MyReder.Item("DayS").ToString
                TxtOpenBalance.Text = Math.Round(Val(MyReder.Item("OpenBalance").ToString), 2)
                TxtAmountTicket.Text = Math.Round(Val(MyReder.Item("TickAmount").ToString), 2)
                TxtTicNo.Text = MyReder.Item("DayNoRemain").ToString
                TxtSalaryAmount.Text = Math.Round(Val(MyReder.Item("AmountOther").ToString), 2)
                TxtSocialInsurance.Text = Math.Round(Val(MyReder.Item("Socialinsurance").ToString), 2)
                LBlPeriodAll.Text = MyReder.Item("PeriodNote").ToString
                ' An empty DateStartSett means the period was unchecked when saved, which mirrors
                ' SAVERECORD writing "" and 0 in that case.
                If MyReder.Item("DateStartSett").ToString = "" Then
                    DTPeriodSet.Checked = False
                    DTPeriodSet.Text = ""
                    TxtDay.Text = 0
                    TxtSettAmount.Text = 0
                Else
                    DTPeriodSet.Checked = True
                    DTPeriodSet.Text = MyReder.Item("DateStartSett").ToString
                    TxtDay.Text = Val(MyReder.Item("DaysSett").ToString)
                    TxtSettAmount.Text = Math.Round(Val(MyReder.Item("SetAmount").ToString), 2)
                End If
                If MyReder.Item("DateStartLeave").ToString = "" Then
                    DTLeave.Checked = False
                    DTLeave.Text = ""
                    TxtNoDay.Text = 0
                    TxtLeaveAmount.Text = 0
                Else
                    DTLeave.Checked = True
                    DTLeave.Text = MyReder.Item("DateStartLeave").ToString
                    TxtNoDay.Text = Val(MyReder.Item("DaysLeave").ToString)
                    TxtLeaveAmount.Text = Math.Round(Val(MyReder.Item("SetLeveAmount").ToString), 2)
                End If
            Else
                ' When no row matches, the settlement fields are cleared and All is called.
                ' Because TxtSetNo is then empty, PostGaid below skips its lookup.
                SettRID = ""
                TxtSetNo.Text = ""
                All()
            End If


            ' PostGaid runs last, so its disabling of Delete and Edit is the final state set here.
            ' Any exception in this method is shown in a message.
            SetThisFormPermissions()
            ArchiveFiles()
            PostGaid()
            ' The reader is closed only after the three refresh calls have run. The Finally closes
            ' the connection again, and calling Close on a closed SqlConnection is allowed.
            MyReder.Close()
            constrallown.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        Finally
            constrallown.Close()
        End Try

    End Function

    ''' <summary>
    ''' PostGaid passes the branch, the financial period, the settlement number and the constant 104
    ''' to DocmentPost. A non-zero result is treated as the posted document number and shown in the
    ''' title. Any exception is swallowed, so the title and buttons stay as they were.
    ''' </summary>
    Public Sub PostGaid()
        Try
            If TxtSetNo.Text <> "" Then
                Dim NumberInteger As String = ""
                NumberInteger = Clsmain.DocmentPost(BranchID, FinancialID, TxtSetNo.Text, 104)

                If NumberInteger <> 0 Then
                    Me.Text = Clsmain.GetMsg("Settlment") & " | " & Clsmain.GetMsg("PostInvoice") & " : " & NumberInteger
                    BtnDelete.Enabled = False
                    BtnEdit.Enabled = False
                Else
                    Me.Text = Clsmain.GetMsg("Settlment") & " | " & Clsmain.GetMsg("NotPostInvoice")
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
#End Region
    ''' <summary>
    ''' Completed leave days are summed from the employee's leave orders where both RetLeaveDone and
    ''' LeaveDone are true. The period end is moved back from the settlement date by that sum, so 15
    ''' days gives a date 15 days earlier, formatted yyyy/MM/dd. A sum of 0 keeps DtSett's text
    ''' unchanged.
    ''' </summary>
    Public Function GetSettl()
        Dim dt As String = ""
        Dim d1 As String = ""
        dt = (Clsmain.MaxAccount("Select isnull(SUM(CountDayLeaveWork),0)  from LeaveOrder where EmployeeCode='" & CmbEmpNo.Text.Replace("'", "''") & "' and RetLeaveDone='True' and LeaveDone='True'"))
        If Val(dt) <> 0 Then
            d1 = Format(DateAdd("D", -1 * dt, DtSett.Text), "yyyy/MM/dd")
        Else
            d1 = DtSett.Text
        End If
        ' The leave date is used as the start only when the period box is unchecked. Whenever the
        ' period box is checked, its date is used, whatever the leave box shows.
        If DTLeave.Checked = True And DTPeriodSet.Checked = False Then
            LBlPeriodAll.Text = Clsmain.GetAnyDataAll(DTLeave.Text, d1, "A")
        ElseIf DTLeave.Checked = False And DTPeriodSet.Checked = True Then
            LBlPeriodAll.Text = Clsmain.GetAnyDataAll(DTPeriodSet.Text, d1, "A")
        ElseIf DTLeave.Checked = True And DTPeriodSet.Checked = True Then
            LBlPeriodAll.Text = Clsmain.GetAnyDataAll(DTPeriodSet.Text, d1, "A")
        Else
            LBlPeriodAll.Text = ""
        End If
        ' A blank result is replaced with dashes, so the label, and the PeriodNote saved from it,
        ' is never empty after this method runs.
        If LBlPeriodAll.Text.Trim = "" Then
            LBlPeriodAll.Text = "------"
        End If
    End Function
End Class
