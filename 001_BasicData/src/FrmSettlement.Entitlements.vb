' Computes a departing employee's end-of-service entitlements on the settlement form and prints
' the saved settlement. All runs the calculators in a fixed order. Each calculator reads the
' employee code, settlement number and dates from the form's controls, totals database values
' through Clsmain, and writes its results back into text boxes. GetSettNo and GetLeaveNo accrue
' days from length of service, subtract days already settled, and price them at one thirtieth of
' the monthly pay chosen by the ChkBouns setting. GetLoans and GetTick derive the outstanding loan
' and ticket entitlement. BTNPRINTED feeds a report viewer, and flipflop mirrors group box
' layouts.
Partial Public Class FrmSettlement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills TxtDay with accrued days and TxtSettAmount with their value, but only when DTPeriodSet
    ''' is checked; otherwise both are set to 0. An exception ends the calculation with no message,
    ''' and any text box already written keeps its new value.
    ''' </summary>
    Sub GetSettNo()
        Try
            Dim Minus As String = "", MinusDaySalary As String = ""
            Dim MinusLeave As String = "", DayLeaveWork As String = "", CheckSbloa As String = "", SbloaDay As String = "", SbloaLeaveDay As String = "", SbloaFiveDay As String = "", AmountSalary As String = ""
            If Me.DTPeriodSet.Checked = True Then
                MinusDaySalary = Clsmain.MaxAccount("Select sum(DayNoLe) from SettlementEmp where SettNo<" & Val(Me.TxtSetNo.Text) & " and EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "'")
                ' Days already paid as DaysSett in settlements numbered below the current one;
                ' they are subtracted from the accrued day count below.
                MinusLeave = Clsmain.MaxAccount("Select sum(DaysSett) from SettlementEmp where SettNo<" & Val(Me.TxtSetNo.Text) & " and EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "'")
                ' Worked-leave days from leave orders both taken and returned. They move the end
                ' of the service span back rather than reducing the day count.
                Minus = Clsmain.MaxAccount("Select isnull(SUM(CountDayLeaveWork),0)  from LeaveOrder where EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' and RetLeaveDone='True' and LeaveDone='True'")
                ' ChkBouns selects the pay components. BounsYears is the minimum service for
                ' settlement type 3. BounsDays is the yearly rate for the first five years, and
                ' BounsFiveYear is the yearly rate after that.
                CheckSbloa = Val(Clsmain.GetEnter2("SettingSystemHR", "ChkBouns"))
                SbloaDay = Val(Clsmain.MaxAccount("Select isnull(BounsYears,0) from SettingSystemHR"))
                SbloaLeaveDay = Val(Clsmain.MaxAccount("Select isnull(BounsDays,0) from SettingSystemHR"))
                SbloaFiveDay = Val(Clsmain.MaxAccount("Select isnull(BounsFiveYear,0) from SettingSystemHR"))
                ' Daily rate is the chosen monthly components divided by 30. The print query
                ' labels components 1 to 5 as basic, housing, transport, health insurance and
                ' other allowance. Setting 0 uses 1; setting 1 uses all five; setting 2 uses 1 and
                ' 2; setting 3 uses 1, 2 and 5. Any other value leaves AmountSalary empty, which
                ' Val turns into 0. For example, 6000 a month gives 200 a day.
                If CheckSbloa = 0 Then
                    AmountSalary = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',1) as Net from EmployeesDetails where EmployeeCode ='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' ") / 30
                ElseIf CheckSbloa = 1 Then
                    AmountSalary = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',1) + dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',2) + dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',3) + dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',4) + dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',5) as Net from EmployeesDetails where EmployeeCode ='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' ") / 30
                ElseIf CheckSbloa = 2 Then
                    AmountSalary = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',1) + dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',2) as Net from EmployeesDetails where EmployeeCode ='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' ") / 30
                ElseIf CheckSbloa = 3 Then
                    AmountSalary = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',1) + dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',2) + dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',5) as Net from EmployeesDetails where EmployeeCode ='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' ") / 30
                End If



                Dim DateFrom As String = ""
                ' With Minus = 20, the service span ends 20 days before DtSett. With Minus = 0, it
                ' ends on DtSett itself.
                If Val(Minus) <> 0 Then
                    DateFrom = Format(DateAdd("D", -1 * Minus, Me.DtSett.Text), "yyyy/MM/dd")
                Else
                    DateFrom = Me.DtSett.Text
                End If
                Dim Y As String = Clsmain.GetAnyDataAll(Me.DTPWork.Text, DateFrom, "Y")
                Dim M As String = Clsmain.GetAnyDataAll(Me.DTPWork.Text, DateFrom, "M")
                Dim D As String = Clsmain.GetAnyDataAll(Me.DTPWork.Text, DateFrom, "D")
                ' Tiered accrual: the first five years earn BounsDays each, then BounsFiveYear per
                ' year, with months at a twelfth and days at a 360th of that yearly rate. Y=7,
                ' M=6, D=15 at rates 15 and 30 gives 75 + 60 + 15 + 1.25 = 151.25.
                If Y.ToString >= 5 Then
                    DayLeaveWork = 5 * SbloaLeaveDay
                    DayLeaveWork = DayLeaveWork + (((Y.ToString - 5) * SbloaFiveDay))
                    DayLeaveWork = DayLeaveWork + (M.ToString * (SbloaFiveDay / 12))
                    DayLeaveWork = DayLeaveWork + (D.ToString * (SbloaFiveDay / 12) / 30)
                Else
                    DayLeaveWork = Y.ToString * SbloaLeaveDay
                    DayLeaveWork = DayLeaveWork + (M.ToString * (SbloaLeaveDay / 12))
                    DayLeaveWork = DayLeaveWork + (D.ToString * (SbloaLeaveDay / 12) / 30)
                End If
                ' Net days are rounded to two places, with no floor, so they go negative when
                ' earlier settlements exceed the accrual.
                Me.TxtDay.Text = Math.Round(Val(DayLeaveWork) - Val(MinusLeave), 2)

                ' Value is the daily rate times the net days, rounded to whole units: 200 × 151.25
                ' = 30250.
                Me.TxtSettAmount.Text = Math.Round(Val(AmountSalary) * Val(Me.TxtDay.Text), 0)
                ' Type index 3 scales the value by service. Below BounsYears, days and amount
                ' become 0. Under 5 years it pays one third, 5 to 9 years two thirds, and 10 or
                ' more the full value. For example, 30250 at Y=7 becomes 20166.67 after the final
                ' rounding.
                If Me.CmbTypeSett.SelectedIndex = 3 Then
                    If Val(Y.ToString) >= Val(SbloaDay.ToString) Then
                        If Y.ToString < 5 Then
                            Me.TxtSettAmount.Text = Val(Me.TxtSettAmount.Text) / 3
                        ElseIf Y.ToString < 10 Then
                            Me.TxtSettAmount.Text = (Val(Me.TxtSettAmount.Text) / 3) * 2
                        ElseIf Y.ToString >= 10 Then
                            Me.TxtSettAmount.Text = (Val(Me.TxtSettAmount.Text))
                        End If
                    Else
                        Me.TxtDay.Text = 0
                        Me.TxtSettAmount.Text = 0
                    End If
                Else
                    Me.TxtSettAmount.Text = (Val(Me.TxtSettAmount.Text))
                End If
                Me.TxtSettAmount.Text = Math.Round(Val(Me.TxtSettAmount.Text), 2)
            Else
                Me.TxtDay.Text = 0
                Me.TxtSettAmount.Text = 0
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills TxtNoDay and TxtLeaveAmount only when DTLeave is checked. Unlike GetSettNo, an
    ''' exception zeroes both and shows its message.
    ''' </summary>
    Sub GetLeaveNo()
        Try
            Dim MinusD As String = "", MinusLeaveD As String = "", DayLeaveD As String = "", Min3 As String = ""
            Dim DayLeaveWork As String = "", SbloaDay As String = "", SbloaLeaveDay As String = "", SbloaFiveDay As String = "", AmountLeave As String = ""
            Dim baseDay As String = "'"
            ' Opening leave balance, added to the final day count.
            Dim LeaveOpen As String = Val(Clsmain.MaxAccount("Select Sum(OpenLeave) from OpenBalanceLeave where EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "'"))

            If DTLeave.Checked = True Then

                baseDay = Val(Clsmain.GetEnter2("SettingSystemHR", "ChkBouns"))
                ' Leave days taken on or after DTLeave, counted only for leave types flagged
                ' ChLeaveYear and orders marked done.
                DayLeaveD = Clsmain.MaxAccount("Select isnull(SUM(CountDayLeave),0)  from LeaveOrder where EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' and LeaveStart>='" & Me.DTLeave.Text & "' and TypeLeaveID in (select LeaveTypeID from LeaveType where ChLeaveYear='true') and LeaveDone='True'")

                ' Same ChkBouns component choice and divide-by-30 daily rate as GetSettNo.
                If baseDay = 0 Then
                    AmountLeave = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',1) as Net from EmployeesDetails where EmployeeCode ='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' ") / 30
                ElseIf baseDay = 1 Then
                    AmountLeave = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',1) + dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',2) + dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',3) + dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',4) + dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',5) as Net from EmployeesDetails where EmployeeCode ='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' ") / 30
                ElseIf baseDay = 2 Then
                    AmountLeave = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',1) + dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',2) as Net from EmployeesDetails where EmployeeCode ='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' ") / 30
                ElseIf baseDay = 3 Then
                    AmountLeave = Clsmain.MaxAccount("Select dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',1) + dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',2) + dbo.PayrollDes(EmployeeCode,'" & Me.DtSett.Text & "','',5) as Net from EmployeesDetails where EmployeeCode ='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' ") / 30
                End If

                Min3 = Clsmain.MaxAccount("Select sum(HospAmount) from SettlementEmp where SettNo<" & Val(Me.TxtSetNo.Text) & " and EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "'")
                ' Leave days already paid as DaysLeave in earlier-numbered settlements.
                MinusD = Clsmain.MaxAccount("Select sum(DaysLeave) from SettlementEmp where SettNo<" & Val(Me.TxtSetNo.Text) & " and EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "'")
                MinusLeaveD = Clsmain.MaxAccount("Select isnull(SUM(CountDayLeaveWork),0)  from LeaveOrder where EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' and RetLeaveDone='True' and LeaveDone='True'")
                SbloaDay = Val(Clsmain.MaxAccount("Select isnull(LeaveYears,0) from SettingSystemHR"))
                ' The yearly rate for the first five years comes from NoOfVacationDay on the
                ' contract with the latest ContractStart. LeaveFiveYear gives the rate after five
                ' years.
                SbloaLeaveDay = Val(Clsmain.MaxAccount("Select isnull(NoOfVacationDay,0) from Contracts where EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' and ContractStart in (select max(ContractStart) from Contracts where  EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "')"))
                SbloaFiveDay = Val(Clsmain.MaxAccount("Select isnull(LeaveFiveYear,0) from SettingSystemHR"))

                Dim DateFrom As String = ""
                ' The span end moves back by worked-leave days plus leave taken since DTLeave plus
                ' earlier settled days; the second assignment is the one that holds. For example,
                ' 10 + 12 + 8 moves it back 30 days.
                If Val(MinusLeaveD) + Val(DayLeaveD) + Val(MinusD) <> 0 Then
                    DateFrom = Format(DateAdd("D", -1 * MinusLeaveD, Me.DtSett.Text), "yyyy/MM/dd")
                    DateFrom = Format(DateAdd("D", -1 * (Val(MinusLeaveD) + Val(DayLeaveD) + Val(MinusD)), Me.DtSett.Text), "yyyy/MM/dd")
                Else
                    DateFrom = Me.DtSett.Text
                End If
                Dim Y As String = Clsmain.GetAnyDataAll(Me.DTPWork.Text, DateFrom, "Y")
                Dim M As String = Clsmain.GetAnyDataAll(Me.DTPWork.Text, DateFrom, "M")
                Dim D As String = Clsmain.GetAnyDataAll(Me.DTPWork.Text, DateFrom, "D")
                ' Same tier arithmetic as GetSettNo, using the contract's vacation days for the
                ' first five years.
                If Y.ToString >= 5 Then
                    DayLeaveWork = 5 * SbloaLeaveDay
                    DayLeaveWork = DayLeaveWork + (((Y.ToString - 5) * SbloaFiveDay))
                    DayLeaveWork = DayLeaveWork + (M.ToString * (SbloaFiveDay / 12))
                    DayLeaveWork = DayLeaveWork + (D.ToString * (SbloaFiveDay / 12) / 30)
                Else
                    DayLeaveWork = Y.ToString * SbloaLeaveDay
                    DayLeaveWork = DayLeaveWork + (M.ToString * (SbloaLeaveDay / 12))
                    DayLeaveWork = DayLeaveWork + (D.ToString * (SbloaLeaveDay / 12) / 30)
                End If
                ' Days are the accrual minus leave since DTLeave, minus earlier settled days, plus
                ' the opening balance: 151.25 − 12 − 8 + 5 = 136.25. The amount is that count
                ' times the daily rate, rounded to whole units.
                Me.TxtNoDay.Text = Math.Round(Val(DayLeaveWork) - Val(DayLeaveD) - Val(MinusD) + Val(LeaveOpen), 2)
                Me.TxtLeaveAmount.Text = Math.Round(Val(AmountLeave) * Val(Me.TxtNoDay.Text), 0)
            Else
                Me.TxtNoDay.Text = 0
                Me.TxtLeaveAmount.Text = 0
            End If
        Catch ex As Exception
            Me.TxtNoDay.Text = 0
            Me.TxtLeaveAmount.Text = 0
            MessageBox.Show(ex.Message)

        End Try
    End Sub



    ''' <summary>
    ''' Outstanding loan is all recorded installments, minus loan deducted in payroll, minus Loan in
    ''' every other settlement of the employee. The current settlement is excluded, so re-running on
    ''' a saved settlement does not count its own deduction; higher-numbered settlements are still
    ''' included. An exception leaves TxtLoan unchanged.
    ''' </summary>
    Sub GetLoans()
        Try
            Me.TxtLoan.Text = Val(Clsmain.MaxAccount("Select isnull(sum(InstallmentAmount),0) from LoansDetails where EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "'")) - Val(Clsmain.MaxAccount("select isnull(SUM(Loan),0) As D from PayRoll where  EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' ")) - Val(Clsmain.MaxAccount("select isnull(SUM(Loan),0) As D from SettlementEmp where  EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' and  SettNo<>" & Val(Me.TxtSetNo.Text) & ""))
            Me.TxtLoan.Text = Math.Round(Val(Me.TxtLoan.Text), 2)
        Catch ex As Exception

        End Try
    End Sub

    Sub GetTick()
        Try
            ' Tickets already issued, from the Tickets table.
            Dim MinusTic As String = Val(Clsmain.MaxAccount("Select isnull(Sum(TicNo),0) from Tickets where EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "'"))
            ' Completed years of service between the hire date and the settlement date.
            Dim Y As String = Clsmain.GetAnyDataAll(Me.DTPWork.Text, Me.DtSett.Text, "Y")
            ' NoOfTicket per year and TicketAmount come from the latest contract. Sum only matters
            ' if several rows share that start date.
            Dim TicMonth As String = Val(Clsmain.MaxAccount("Select isnull(Sum(NoOfTicket),0) from Contracts where EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' and ContractStart in (select max(ContractStart) from Contracts where  EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "')"))
            Dim TicYear As String = Val(Clsmain.MaxAccount("Select isnull(Sum(TicketAmount),0) from Contracts where EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' and ContractStart in (select max(ContractStart) from Contracts where  EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "')"))
            ' DayNoRemain of earlier-numbered settlements counts as tickets already settled.
            Dim MinusTicNo As String = Clsmain.MaxAccount("Select sum(DayNoRemain) from SettlementEmp where SettNo<" & Val(Me.TxtSetNo.Text) & " and EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "'")
            ' For example, Y=4, 2 tickets a year, 3 used and 0 settled gives 8 − 3 − 0 = 5.
            Me.TxtTicNo.Text = Val(Y) * Val(TicMonth) - Val(MinusTic) - Val(MinusTicNo)
            ' The zero check keeps the integer division from failing. The ticket price is
            ' TicketAmount \ NoOfTicket with the remainder dropped: 3000 \ 2 = 1500, so 5 tickets
            ' come to 7500.
            If Val(TicMonth) = 0 Then
                Me.TxtAmountTicket.Text = 0
            Else
                Me.TxtAmountTicket.Text = Val(CLng(TicYear) \ CLng(TicMonth)) * Val(Me.TxtTicNo.Text)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Nothing is recalculated while BtnSave is disabled, so the text boxes are left untouched.
    ''' </summary>
    Sub All()
        If Me.BtnSave.Enabled Then
            GetSettl()
            GetLeaveNo()
            GetSettNo()
            GetLoans()
            GetTick()
        End If
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Builds one query for the current SettNo row of ViewSettlement. Its PayrollDes components are
    ''' evaluated at today's date, not DtSett, so the printed pay breakdown reflects current pay.
    ''' Errors appear in a message box.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim History As String = Format(DateTime.Now, "yyyy/MM/dd"), DoctorName As String = ""
            Dim Dset As New Reports.DSReport
            ' PeriodNote of the employee's latest settlement dated strictly before DtSett. It is
            ' embedded as an N'...' literal with quotes doubled and exposed to the report as
            ' SAddress; a value of "0" prints as dashes.
            Dim NoteMinus As String = Clsmain.MaxAccount("Select PeriodNote from SettlementEmp where EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' and SettDate =(Select max(SettDate) from SettlementEmp where EmployeeCode='" & Me.CmbEmpNo.Text.Replace("'", "''") & "' and SettDate<'" & Me.DtSett.Text & "')")
            If NoteMinus.ToString = "0" Then
                NoteMinus = "------"
            End If
            DoctorName = "Select TotalDeduction,Loan,AbesnAmount,AmountOther,DaysSett,PeriodNote,Nationality,DateStartLeave,BWBrWaName,TypeSett,DateStartSett,DaysLeave,EmployeeCode,EmployeeNameA,EmployeeNameE,TotalPay,NameProfessionsE,NameProfessionsA,MaritalStatusNameE,MaritalStatusNameA,QualificationNameA,QualificationNameE,CConNameArb,CConNameEng,StTypeNameE,StTypeNameA,ReligionNameA,ReligionNameE,Status,HireDate,BankAccountNo,BankName,GenderID,DOBHI,DOBGR,SponsorNameID,SType,GenderA,GenderE,SName,SPhone, SettID,SettDate,CheckNo,CheckDate,BankID,Notes,Done,DayNoRemain,DayNoLe,SetLeveAmount,SetAmount,DepartmentNameA,JobNameA,JobNameE,DepartmentNameE,dbo.PayrollDes(EmployeeCode,'" & History & "','',15) as Socialinsurance,dbo.PayrollDes(EmployeeCode,'" & History & "','',1) as BasicSalary,dbo.PayrollDes(EmployeeCode,'" & History & "','',2) as HousingAllow,dbo.PayrollDes(EmployeeCode,'" & History & "','',3) as TransAllow,dbo.PayrollDes(EmployeeCode,'" & History & "','',4) as HealthInsurance,dbo.PayrollDes(EmployeeCode,'" & History & "','',5) as OtherAllow ,dbo.PayrollDes(EmployeeCode,'" & History & "','',13) as OpenBalance,dbo.PayrollDes(EmployeeCode,'" & History & "','',17) as Days,N'" & NoteMinus.Replace("'", "''") & "' as SAddress  from dbo.ViewSettlement where  SettNo=" & Val(Me.TxtSetNo.Text) & " "

            Dim MyPath As String = ""
            ' CmbTypeSett index 1 prints the leave report; every other index prints the general
            ' one. Both files are looked up beside the executable.
            If Me.CmbTypeSett.SelectedIndex = 1 Then
                MyPath = Application.StartupPath & "\RbtSettlementLeave.rpt"
            Else
                MyPath = Application.StartupPath & "\RbtSettlement.rpt"
            End If
            Dim RPT As New Reports.ClsReport
            ' The query, dataset, report path and table name go to ClsReport before the viewer
            ' form is opened.
            RPT.SetvaluesForReport(DoctorName, Dset, MyPath, "ViewSettlement")
            Dim RptF As New Reports.FrmMainReport
            RptF.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Sub TxtBranchPhone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBasicSalary.KeyPress, TxtHostP.KeyPress, TxtHousAllow.KeyPress, TxtOtherAllow.KeyPress, TxtSettAmount.KeyPress, TxtSocialInsurance.KeyPress, TxtTransAllow.KeyPress
        ' Keeps only digits, Enter (13), character 0 and Backspace (8). Every other key, including
        ' the decimal point and minus sign, is discarded, so typing yields whole non-negative
        ' numbers only.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Mirrors each direct child of every GroupBox placed directly on the form: Left becomes group
    ''' width − (Left + Width), and Top is kept. A width-400 group with a child at 10 of width 100
    ''' moves it to 290. A second call returns it to 10, so two calls restore the layout.
    ''' </summary>
    Sub flipflop()
        For Each c As Control In Me.Controls
            If TypeOf c Is GroupBox Then

                For Each cc As Control In c.Controls
                    With cc
                        .Location = New Point(Val(c.Width - (cc.Left + cc.Width)), cc.Top)
                    End With
                Next
            End If
        Next
    End Sub
End Class
