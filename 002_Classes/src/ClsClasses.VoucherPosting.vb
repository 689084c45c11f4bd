' Posts one source document as a journal voucher: a header row in MoveGaid and its debit and
' credit lines in MoveGaidDetail. Every write goes through a stored procedure on one connection
' inside one SqlTransaction. SAVERECORD first settles which header the lines belong to. It either
' reuses or rebuilds the header already found for the same DocNo, branch, financial year and type,
' or, when ModClasses.PostGaidOnly is "1", shares one header across calls through
' ModClasses.GaidPostNo. It then picks a line layout by the Frm code, reading amounts, dates and
' texts from the first row of Tb and accounts from AccIDFr, AccIDTo, GetAccountPost and the row's
' AccIDL column. After Commit it calls UPDATERECORDGAIDDEBITORCREDIT and SaveAllTransfer.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D

Imports System.Management
Imports System.Runtime.InteropServices.ComTypes


Partial Public Class ClsClasses

    ''' <summary>
    ''' Each Frm layout reads Tb.Rows(0) only, so Tb must hold at least one row carrying the columns
    ''' that layout uses. An empty table or a missing column raises inside the Try and undoes the
    ''' whole posting. Amounts arrive as text and are turned into numbers with Val at each use.
    ''' </summary>
    Sub SAVERECORD(ByVal DateMove As String, ByVal MoveType As String, ByVal Tb As DataTable, ByVal Net As String, ByVal AccIDFr As String, ByVal AccIDTo As String, ByVal Frm As String, ByVal DocNo As String, ByVal DocDate As String, ByVal BraIDR As String)
        ' Read once per call. Only the exact text "True" lets the branches that test it send the
        ' row's CostCenterID; any other value sends 0 there. Several lines below set CostCenterID
        ' without consulting this flag.
        Dim ChCostCenter As String = GetEnter2("SettingSystem", "ChCostCenter")
        ' These are declared as String but seeded with 0, so they start as "0". CountGaid keeping
        ' "0" on the new-header path is what later routes that path into Insert_MoveGaid. EX holds
        ' only the row count of the most recent ExecuteNonQuery.
        Dim MoveID As String = 0, MoveCode As String = 0, CountGaid As String = 0, EX As Integer
        Dim ConMain As New SqlConnection
        ConMain.ConnectionString = ModClasses.SqlConstring
        If ConMain.State = ConnectionState.Closed Then ConMain.Open()
        Dim MainTr As SqlTransaction
        Dim CmdMain As New SqlCommand
        CmdMain.Connection = ConMain
        ' All stored-procedure calls below share this transaction through CmdMain, so the header
        ' delete or insert and every detail line commit or roll back together.
        MainTr = ConMain.BeginTransaction
        CmdMain.Transaction = MainTr
        ' One command object serves every procedure; only CommandText and the Parameters
        ' collection change. Parameters are addressed by position, so the order of each Add block
        ' defines what each index means.
        CmdMain.CommandType = CommandType.StoredProcedure

        Try
            ' Mode "0" ties the voucher to the document by finding the header already posted for
            ' this DocNo, branch, financial year and Frm type and rebuilding it. Mode "1" appends
            ' to a header shared across calls. Any other value skips header work and leaves MoveID
            ' at "0".
            If ModClasses.PostGaidOnly = "0" Then
                ' GetEnter10 is queried twice with the same filters, once per column. An empty
                ' MoveID means no header exists yet for this document.
                MoveID = GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", DocNo, "BranchID", BraIDR, "FinancialID", ModClasses.FinancialID, "GaneralType", Frm).ToString
                MoveCode = GetEnter10("ViewMovementsEntry", "MoveCode", "DocNo", DocNo, "BranchID", BraIDR, "FinancialID", ModClasses.FinancialID, "GaneralType", Frm).ToString
                If MoveID = "" Then
                    ' MaxRecord2 is given no filter, while MaxRecord6 is filtered by BranchID and
                    ' FinancialID, so the code is drawn within the branch and financial year.
                    MoveID = MaxRecord2("MoveGaid", "MoveID")
                    MoveCode = MaxRecord6("MoveGaid", "MoveCode", "BranchID", BraIDR, "FinancialID", ModClasses.FinancialID)
                Else
                    ' For an existing header, GetCountGaid decides how much to clear. A result of
                    ' "0" drops the whole header so it can be reinserted with the same MoveID and
                    ' MoveCode. Any other result keeps the header and calls Delete_MoveGaidDetail
                    ' with MoveID, DocNo and Frm.
                    CountGaid = GetCountGaid(MoveID, BraIDR, ModClasses.FinancialID, DocNo, Frm)
                    If CountGaid = "0" Then
                        CmdMain.CommandText = "Delete_MoveGaid"
                        CmdMain.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                        ' CInt throws on a non-numeric MoveID, which lands in Catch and rolls
                        ' back.
                        CmdMain.Parameters(0).Value = CInt(MoveID)
                        EX = CmdMain.ExecuteNonQuery()
                    Else
                        CmdMain.CommandText = "Delete_MoveGaidDetail"
                        CmdMain.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                        CmdMain.Parameters.Add("@DocNo ", SqlDbType.Int).Direction = ParameterDirection.Input
                        CmdMain.Parameters.Add("@GT ", SqlDbType.Int).Direction = ParameterDirection.Input
                        CmdMain.Parameters(0).Value = CInt(MoveID)
                        ' DocNo and Frm go into Int parameters, so they must hold whole-number
                        ' text for the call to execute.
                        CmdMain.Parameters(1).Value = DocNo
                        CmdMain.Parameters(2).Value = Frm
                        EX = CmdMain.ExecuteNonQuery()
                    End If
                End If
                'save MoveGaid
                If MoveID = "" Or CountGaid = "0" Then
                    ' This block is reached both for a brand-new header and for one just deleted,
                    ' because CountGaid is still "0" in both cases. When only details were
                    ' deleted, the existing header row is kept as it was, totals included.
                    CmdMain.Parameters.Clear()
                    CmdMain.CommandText = "Insert_MoveGaid"
                    CmdMain.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdMain.Parameters(0).Value = MoveID
                    CmdMain.Parameters.Add("@MoveCode", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdMain.Parameters(1).Value = MoveCode
                    CmdMain.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdMain.Parameters(2).Value = BraIDR
                    CmdMain.Parameters.Add("@TimeGa", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                    ' Stamps the time on a 12-hour clock with an AM/PM designator, e.g. 02:05 PM.
                    CmdMain.Parameters(3).Value = Format(Now, "hh:mm tt")
                    CmdMain.Parameters.Add("@DateGr", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                    ' DocDate fills both DateGr here and DateHi below for the header, whereas
                    ' detail lines take their dates from Tb.
                    CmdMain.Parameters(4).Value = DocDate

                    CmdMain.Parameters.Add("@MoveGaidType", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdMain.Parameters(5).Value = 0
                    CmdMain.Parameters.Add("@Done ", SqlDbType.Bit).Direction = ParameterDirection.Input
                    CmdMain.Parameters(6).Value = True
                    CmdMain.Parameters.Add("@UserID ", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdMain.Parameters(7).Value = ModClasses.UserLoginID
                    CmdMain.Parameters.Add("@DebitGaid", SqlDbType.Money).Direction = ParameterDirection.Input
                    ' Frm is text compared with numbers, so VB converts it for each test: "103"
                    ' matches, and non-numeric text throws. For codes 102, 103 and 104 the header
                    ' total adds the row's deduction, loan and absence amounts to Net. For
                    ' example, Net 4000 with TotalDeduction 300, Loan 500 and AbesnAmount 200
                    ' gives 5000. Debit and credit totals are always set to the same figure.
                    If Frm = 103 Or Frm = 102 Or Frm = 104 Then
                        CmdMain.Parameters(8).Value = Val(Net) + Val(Tb.Rows(0).Item("TotalDeduction")) + Val(Tb.Rows(0).Item("Loan")) + Val(Tb.Rows(0).Item("AbesnAmount"))
                    Else
                        CmdMain.Parameters(8).Value = Val(Net)
                    End If

                    CmdMain.Parameters.Add("@CreditGaid", SqlDbType.Money).Direction = ParameterDirection.Input
                    If Frm = 103 Or Frm = 102 Or Frm = 104 Then
                        CmdMain.Parameters(9).Value = Val(Net) + Val(Tb.Rows(0).Item("TotalDeduction")) + Val(Tb.Rows(0).Item("Loan")) + Val(Tb.Rows(0).Item("AbesnAmount"))
                    Else
                        CmdMain.Parameters(9).Value = Val(Net)
                    End If

                    CmdMain.Parameters.Add("@FinancialID", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdMain.Parameters(10).Value = ModClasses.FinancialID
                    CmdMain.Parameters.Add("@DateHi", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                    CmdMain.Parameters(11).Value = DocDate
                    EX = CmdMain.ExecuteNonQuery()
                End If
            ElseIf ModClasses.PostGaidOnly = "1" Then
                ' In mode "1" the first call creates the header and stores its MoveID in
                ' ModClasses.GaidPostNo. Later calls reuse that ID and insert detail lines only,
                ' so the header totals written here come from the first document alone. Setting
                ' GaidPostNo back to "" makes the next call start a new header.
                If ModClasses.GaidPostNo = "" Then
                    MoveID = MaxRecord2("MoveGaid", "MoveID")
                    MoveCode = MaxRecord6("MoveGaid", "MoveCode", "BranchID", BraIDR, "FinancialID", ModClasses.FinancialID)
                    ModClasses.GaidPostNo = MoveID
                    CmdMain.Parameters.Clear()
                    CmdMain.CommandText = "Insert_MoveGaid"
                    CmdMain.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdMain.Parameters(0).Value = MoveID
                    CmdMain.Parameters.Add("@MoveCode", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdMain.Parameters(1).Value = MoveCode
                    CmdMain.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdMain.Parameters(2).Value = BraIDR
                    CmdMain.Parameters.Add("@TimeGa", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                    CmdMain.Parameters(3).Value = Format(Now, "hh:mm tt")
                    CmdMain.Parameters.Add("@DateGr", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                    CmdMain.Parameters(4).Value = DocDate

                    CmdMain.Parameters.Add("@MoveGaidType", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdMain.Parameters(5).Value = 0
                    CmdMain.Parameters.Add("@Done ", SqlDbType.Bit).Direction = ParameterDirection.Input
                    CmdMain.Parameters(6).Value = True
                    CmdMain.Parameters.Add("@UserID ", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdMain.Parameters(7).Value = ModClasses.UserLoginID
                    CmdMain.Parameters.Add("@DebitGaid", SqlDbType.Money).Direction = ParameterDirection.Input
                    If Frm = 103 Or Frm = 102 Or Frm = 104 Then
                        CmdMain.Parameters(8).Value = Val(Net) + Val(Tb.Rows(0).Item("TotalDeduction")) + Val(Tb.Rows(0).Item("Loan")) + Val(Tb.Rows(0).Item("AbesnAmount"))
                    Else
                        CmdMain.Parameters(8).Value = Val(Net)
                    End If

                    CmdMain.Parameters.Add("@CreditGaid", SqlDbType.Money).Direction = ParameterDirection.Input
                    If Frm = 103 Or Frm = 102 Or Frm = 104 Then
                        CmdMain.Parameters(9).Value = Val(Net) + Val(Tb.Rows(0).Item("TotalDeduction")) + Val(Tb.Rows(0).Item("Loan")) + Val(Tb.Rows(0).Item("AbesnAmount"))
                    Else
                        CmdMain.Parameters(9).Value = Val(Net)
                    End If

                    CmdMain.Parameters.Add("@FinancialID", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdMain.Parameters(10).Value = ModClasses.FinancialID
                    CmdMain.Parameters.Add("@DateHi", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                    CmdMain.Parameters(11).Value = DocDate
                    EX = CmdMain.ExecuteNonQuery()
                Else
                    ' On this path MoveCode stays "0", and that is the value SaveAllTransfer
                    ' receives after Commit.
                    MoveID = ModClasses.GaidPostNo
                End If
            End If

            'save MoveGaidDetail
            CmdMain.Parameters.Clear()
            ' The ten detail parameters are added once in this fixed order, from 0 MovementID to 9
            ' CostCenterID. Each branch below only overwrites the slots that change before each
            ' ExecuteNonQuery. Slots left alone (MovementID, DocNo, DateGr, GaneralType, DateHi)
            ' carry over to every later line of the same voucher.
            CmdMain.CommandText = "Insert_MoveGaidDetail"
            CmdMain.Parameters.Add("@MovementID", SqlDbType.Int).Direction = ParameterDirection.Input
            CmdMain.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CmdMain.Parameters.Add("@DocNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CmdMain.Parameters.Add("@DateGr", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CmdMain.Parameters.Add("@Details", SqlDbType.NText).Direction = ParameterDirection.Input
            CmdMain.Parameters.Add("@DebitLocal", SqlDbType.Money).Direction = ParameterDirection.Input
            CmdMain.Parameters.Add("@CreditLocal", SqlDbType.Money).Direction = ParameterDirection.Input
            CmdMain.Parameters.Add("@GaneralType", SqlDbType.Int).Direction = ParameterDirection.Input
            CmdMain.Parameters.Add("@DateHi", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CmdMain.Parameters.Add("@CostCenterID", SqlDbType.Int).Direction = ParameterDirection.Input

            ' Codes 101, 105, 106 and 107 each post two lines: AccIDFr debited with Net, then
            ' AccIDTo credited with the same Net. For example, Net "750" gives a 750 debit and a
            ' 750 credit. They differ in the columns read for number, date and note and in which
            ' line gets the employee name appended.
            If Frm = 101 Then
                CmdMain.Parameters(0).Value = MoveID
                CmdMain.Parameters(1).Value = AccIDFr
                CmdMain.Parameters(2).Value = Tb.Rows(0).Item("LoanOrderNo").ToString
                ' DateGr takes the column's text as stored, while DateHi reparses it with CDate
                ' and writes it as yyyy/MM/dd. Text that CDate cannot read under the current
                ' culture raises and rolls back.
                CmdMain.Parameters(3).Value = Tb.Rows(0).Item("LoanOrderDate").ToString
                CmdMain.Parameters(4).Value = Tb.Rows(0).Item("Note").ToString
                ' Val reads leading numeric characters only, so "1,200" yields 1 and empty text
                ' yields 0.
                CmdMain.Parameters(5).Value = Val(Net)
                CmdMain.Parameters(6).Value = 0
                CmdMain.Parameters(7).Value = Val(Frm)
                CmdMain.Parameters(8).Value = Format(CDate(Tb.Rows(0).Item("LoanOrderDate").ToString), "yyyy/MM/dd")
                If ChCostCenter = "True" Then
                    CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                Else
                    CmdMain.Parameters(9).Value = 0
                End If
                EX = CmdMain.ExecuteNonQuery()

                ' For the credit line only the account, description, amounts and cost center are
                ' replaced; ID, DocNo, dates and type are reused from the debit line.
                CmdMain.Parameters(1).Value = AccIDTo
                CmdMain.Parameters(4).Value = Tb.Rows(0).Item("Note").ToString & " | " & Tb.Rows(0).Item("EmployeeNameA").ToString
                CmdMain.Parameters(5).Value = 0
                CmdMain.Parameters(6).Value = Val(Net)
                If ChCostCenter = "True" Then
                    CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                Else
                    CmdMain.Parameters(9).Value = 0
                End If
                EX = CmdMain.ExecuteNonQuery()

            ElseIf Frm = 105 Then
                ' This has the same two-line shape as code 101, read from the Ohda columns and the
                ' Notes column instead of Note.
                CmdMain.Parameters(0).Value = MoveID
                CmdMain.Parameters(1).Value = AccIDFr
                CmdMain.Parameters(2).Value = Tb.Rows(0).Item("OhdaOrderNo").ToString
                CmdMain.Parameters(3).Value = Tb.Rows(0).Item("OhdaOrderDate").ToString
                CmdMain.Parameters(4).Value = Tb.Rows(0).Item("Notes").ToString
                CmdMain.Parameters(5).Value = Val(Net)
                CmdMain.Parameters(6).Value = 0
                CmdMain.Parameters(7).Value = Val(Frm)
                CmdMain.Parameters(8).Value = Format(CDate(Tb.Rows(0).Item("OhdaOrderDate").ToString), "yyyy/MM/dd")
                If ChCostCenter = "True" Then
                    CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                Else
                    CmdMain.Parameters(9).Value = 0
                End If
                EX = CmdMain.ExecuteNonQuery()

                CmdMain.Parameters(1).Value = AccIDTo
                CmdMain.Parameters(4).Value = Tb.Rows(0).Item("Notes").ToString & " | " & Tb.Rows(0).Item("EmployeeNameA").ToString
                CmdMain.Parameters(5).Value = 0
                CmdMain.Parameters(6).Value = Val(Net)
                If ChCostCenter = "True" Then
                    CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                Else
                    CmdMain.Parameters(9).Value = 0
                End If
                EX = CmdMain.ExecuteNonQuery()

            ElseIf Frm = 106 Then
                CmdMain.Parameters(0).Value = MoveID
                CmdMain.Parameters(1).Value = AccIDFr
                CmdMain.Parameters(2).Value = Tb.Rows(0).Item("BonusOrderNo").ToString
                CmdMain.Parameters(3).Value = Tb.Rows(0).Item("BonusOrderDate").ToString
                CmdMain.Parameters(4).Value = Tb.Rows(0).Item("Note").ToString & " | " & Tb.Rows(0).Item("EmployeeNameA").ToString
                CmdMain.Parameters(5).Value = Val(Net)
                CmdMain.Parameters(6).Value = 0
                CmdMain.Parameters(7).Value = Val(Frm)
                CmdMain.Parameters(8).Value = Format(CDate(Tb.Rows(0).Item("BonusOrderDate").ToString), "yyyy/MM/dd")
                ' In this layout the debit line takes CostCenterID regardless of ChCostCenter;
                ' only the credit line consults the flag.
                CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                EX = CmdMain.ExecuteNonQuery()

                CmdMain.Parameters(1).Value = AccIDTo
                CmdMain.Parameters(4).Value = Tb.Rows(0).Item("Note").ToString
                CmdMain.Parameters(5).Value = 0
                CmdMain.Parameters(6).Value = Val(Net)

                If ChCostCenter = "True" Then
                    CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                Else
                    CmdMain.Parameters(9).Value = 0
                End If

                EX = CmdMain.ExecuteNonQuery()

            ElseIf Frm = 107 Then
                CmdMain.Parameters(0).Value = MoveID
                CmdMain.Parameters(1).Value = AccIDFr
                CmdMain.Parameters(2).Value = Tb.Rows(0).Item("TicOrderNo").ToString
                CmdMain.Parameters(3).Value = Tb.Rows(0).Item("TicOrderDate").ToString
                CmdMain.Parameters(4).Value = Tb.Rows(0).Item("Note").ToString & " | " & Tb.Rows(0).Item("EmployeeNameA").ToString
                CmdMain.Parameters(5).Value = Val(Net)
                CmdMain.Parameters(6).Value = 0
                CmdMain.Parameters(7).Value = Val(Frm)
                CmdMain.Parameters(8).Value = Format(CDate(Tb.Rows(0).Item("TicOrderDate").ToString), "yyyy/MM/dd")
                ' As with code 106, the debit line's cost center ignores ChCostCenter here.
                CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                EX = CmdMain.ExecuteNonQuery()

                CmdMain.Parameters(1).Value = AccIDTo
                CmdMain.Parameters(4).Value = Tb.Rows(0).Item("Note").ToString
                CmdMain.Parameters(5).Value = 0
                CmdMain.Parameters(6).Value = Val(Net)
                If ChCostCenter = "True" Then
                    CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                Else
                    CmdMain.Parameters(9).Value = 0
                End If
                EX = CmdMain.ExecuteNonQuery()

            ElseIf Frm = 103 Or Frm = 102 Then
                CmdMain.Parameters(0).Value = MoveID
                CmdMain.Parameters(1).Value = AccIDFr
                CmdMain.Parameters(2).Value = Tb.Rows(0).Item("PayRollID").ToString
                CmdMain.Parameters(3).Value = Tb.Rows(0).Item("PayRollDate").ToString
                CmdMain.Parameters(4).Value = Tb.Rows(0).Item("Notes").ToString
                ' The gross debit to AccIDFr is BasicSalary + HousingAllow + TransAllow +
                ' OtherAllow + HealthInsurance − Socialinsurance. For example, 3000 + 750 + 250 +
                ' 0 + 100 − 200 = 3900.
                CmdMain.Parameters(5).Value = Val(Tb.Rows(0).Item("BasicSalary")) + Val(Tb.Rows(0).Item("HousingAllow")) + Val(Tb.Rows(0).Item("TransAllow")) + Val(Tb.Rows(0).Item("OtherAllow")) + Val(Tb.Rows(0).Item("HealthInsurance")) _
                                           - Val(Tb.Rows(0).Item("Socialinsurance"))
                CmdMain.Parameters(6).Value = 0
                CmdMain.Parameters(7).Value = Val(Frm)
                CmdMain.Parameters(8).Value = Format(CDate(Tb.Rows(0).Item("PayRollDate").ToString), "yyyy/MM/dd")
                CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                EX = CmdMain.ExecuteNonQuery()

                ' Optional extra debits go to accounts resolved by GetAccountPost and are skipped
                ' when their amount is not above zero. Bonus and overtime are summed into one
                ' line, e.g. 300 + 200 = 500, described by a fixed Arabic label plus the employee
                ' name.
                If Val(Tb.Rows(0).Item("BonusAmount")) + Val(Tb.Rows(0).Item("TotalOverTime")) > 0 Then
                    CmdMain.Parameters(1).Value = GetAccountPost(25).ToString
                    CmdMain.Parameters(4).Value = " عمولات وإضافي للموظف  | " & Tb.Rows(0).Item("EmployeeNameA").ToString
                    CmdMain.Parameters(5).Value = Val(Tb.Rows(0).Item("BonusAmount")) + Val(Tb.Rows(0).Item("TotalOverTime"))
                    CmdMain.Parameters(6).Value = 0
                    CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                    EX = CmdMain.ExecuteNonQuery()
                End If


                ' Leave allowance gets its own debit line under GetAccountPost(29) only when
                ' positive.
                If Val(Tb.Rows(0).Item("AllowanceLeave")) > 0 Then
                    CmdMain.Parameters(1).Value = GetAccountPost(29).ToString
                    CmdMain.Parameters(4).Value = " مصاريف بدل إجازه  | " & Tb.Rows(0).Item("EmployeeNameA").ToString
                    CmdMain.Parameters(5).Value = Val(Tb.Rows(0).Item("AllowanceLeave"))
                    CmdMain.Parameters(6).Value = 0
                    CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                    EX = CmdMain.ExecuteNonQuery()
                End If


                ' The credit to AccIDTo is Net as passed in, not recomputed from the row.
                CmdMain.Parameters(1).Value = AccIDTo
                CmdMain.Parameters(4).Value = Tb.Rows(0).Item("Notes").ToString
                CmdMain.Parameters(5).Value = 0
                CmdMain.Parameters(6).Value = Val(Net)
                If ChCostCenter = "True" Then
                    CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                Else
                    CmdMain.Parameters(9).Value = 0
                End If

                EX = CmdMain.ExecuteNonQuery()

                ' Deductions, absence and OpenBalance are credited together as one line, e.g. 300
                ' + 200 + 0 = 500. Nothing is written when the sum is zero or negative.
                If Val(Tb.Rows(0).Item("TotalDeduction")) + Val(Tb.Rows(0).Item("AbesnAmount")) + Val(Tb.Rows(0).Item("OpenBalance")) > 0 Then
                    CmdMain.Parameters(1).Value = GetAccountPost(22).ToString
                    CmdMain.Parameters(4).Value = "إستقطاعات غياب أو خصم على الموظف | " & Tb.Rows(0).Item("EmployeeNameA").ToString
                    CmdMain.Parameters(5).Value = 0
                    CmdMain.Parameters(6).Value = Val(Tb.Rows(0).Item("TotalDeduction")) + Val(Tb.Rows(0).Item("AbesnAmount")) + Val(Tb.Rows(0).Item("OpenBalance"))
                    CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                    EX = CmdMain.ExecuteNonQuery()
                End If

                ' The loan instalment is credited to the account in the row's AccIDL column rather
                ' than a GetAccountPost account. Its description starts with the PayRollDate text.
                If Val(Tb.Rows(0).Item("Loan")) > 0 Then
                    CmdMain.Parameters(1).Value = Tb.Rows(0).Item("AccIDL").ToString
                    CmdMain.Parameters(4).Value = Tb.Rows(0).Item("PayRollDate").ToString & " سداد قسط سلفيه لشهر  "
                    CmdMain.Parameters(5).Value = 0
                    CmdMain.Parameters(6).Value = Val(Tb.Rows(0).Item("Loan"))
                    If ChCostCenter = "True" Then
                        CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                    Else
                        CmdMain.Parameters(9).Value = 0
                    End If
                    EX = CmdMain.ExecuteNonQuery()
                End If
            ElseIf Frm = 104 Then
                ' Code 104 debits GetAccountPost(29) with SetLeveAmount and GetAccountPost(26)
                ' with SetAmount unconditionally, even when these are zero, then adds the optional
                ' lines below.
                CmdMain.Parameters(0).Value = MoveID
                CmdMain.Parameters(1).Value = GetAccountPost(29).ToString
                CmdMain.Parameters(2).Value = Tb.Rows(0).Item("SettNo").ToString
                CmdMain.Parameters(3).Value = Tb.Rows(0).Item("SettDate").ToString
                CmdMain.Parameters(4).Value = " بدل إجازه  | " & Tb.Rows(0).Item("EmployeeNameA").ToString
                CmdMain.Parameters(5).Value = Val(Tb.Rows(0).Item("SetLeveAmount"))
                CmdMain.Parameters(6).Value = 0
                CmdMain.Parameters(7).Value = Val(Frm)
                CmdMain.Parameters(8).Value = Format(CDate(Tb.Rows(0).Item("SettDate").ToString), "yyyy/MM/dd")
                CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)

                EX = CmdMain.ExecuteNonQuery()


                CmdMain.Parameters(1).Value = GetAccountPost(26).ToString
                CmdMain.Parameters(4).Value = " نهايه خدمه  | " & Tb.Rows(0).Item("EmployeeNameA").ToString
                CmdMain.Parameters(5).Value = Val(Tb.Rows(0).Item("SetAmount"))
                CmdMain.Parameters(6).Value = 0
                CmdMain.Parameters(9).Value = 0
                ' The cost-center slot ends as the row's CostCenterID whatever ChCostCenter says,
                ' since this assignment replaces the 0 just set.
                CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                EX = CmdMain.ExecuteNonQuery()

                ' Am adds OpenBalance to the same salary sum used for codes 102 and 103, is held
                ' as text, and is read back with Val. For example, 3900 + 100 = 4000 posts a 4000
                ' debit to GetAccountPost(20).
                Dim Am As String = Val(Tb.Rows(0).Item("BasicSalary")) + Val(Tb.Rows(0).Item("HousingAllow")) + Val(Tb.Rows(0).Item("TransAllow")) + Val(Tb.Rows(0).Item("OtherAllow")) + Val(Tb.Rows(0).Item("HealthInsurance")) + Val(Tb.Rows(0).Item("OpenBalance")) _
                                           - Val(Tb.Rows(0).Item("Socialinsurance"))

                If Val(Am) > 0 Then
                    CmdMain.Parameters(1).Value = GetAccountPost(20).ToString
                    CmdMain.Parameters(4).Value = " مستحقات أخرى    | " & Tb.Rows(0).Item("EmployeeNameA").ToString
                    CmdMain.Parameters(5).Value = Val(Am)
                    CmdMain.Parameters(6).Value = 0
                    CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                    EX = CmdMain.ExecuteNonQuery()
                End If


                If Val(Tb.Rows(0).Item("BonusAmount")) + Val(Tb.Rows(0).Item("TotalOverTime")) > 0 Then
                    CmdMain.Parameters(1).Value = GetAccountPost(25).ToString
                    CmdMain.Parameters(4).Value = "  عمولات وإضافي للموظف " & Tb.Rows(0).Item("EmployeeNameA").ToString
                    CmdMain.Parameters(5).Value = Val(Tb.Rows(0).Item("BonusAmount")) + Val(Tb.Rows(0).Item("TotalOverTime"))
                    CmdMain.Parameters(6).Value = 0
                    CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                    EX = CmdMain.ExecuteNonQuery()
                End If


                ' Travel-ticket amounts get a debit under GetAccountPost(28) only when positive.
                If Val(Tb.Rows(0).Item("TickAmount")) > 0 Then
                    CmdMain.Parameters(1).Value = GetAccountPost(28).ToString
                    CmdMain.Parameters(4).Value = " تذاكر سفر " & Tb.Rows(0).Item("EmployeeNameA").ToString
                    CmdMain.Parameters(5).Value = Val(Tb.Rows(0).Item("TickAmount"))
                    CmdMain.Parameters(6).Value = 0
                    CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                    EX = CmdMain.ExecuteNonQuery()
                End If

                CmdMain.Parameters(1).Value = AccIDTo
                CmdMain.Parameters(4).Value = Tb.Rows(0).Item("Notes").ToString
                ' The AccIDTo line switches side with the sign of Net. "600" credits 600, while
                ' "-150" is negated (Net * -1 converts the text to a number) and debits 150.
                If Val(Net) >= 0 Then
                    CmdMain.Parameters(5).Value = 0
                    CmdMain.Parameters(6).Value = Val(Net)
                Else
                    CmdMain.Parameters(5).Value = Val(Net * -1)
                    CmdMain.Parameters(6).Value = 0
                End If


                If ChCostCenter = "True" Then
                    CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                Else
                    CmdMain.Parameters(9).Value = 0
                End If

                EX = CmdMain.ExecuteNonQuery()

                ' This credit sums TotalDeduction and AbesnAmount only; OpenBalance was already
                ' folded into Am above.
                If Val(Tb.Rows(0).Item("TotalDeduction")) + Val(Tb.Rows(0).Item("AbesnAmount")) > 0 Then
                    CmdMain.Parameters(1).Value = GetAccountPost(22).ToString
                    CmdMain.Parameters(4).Value = "إستقطاعات غياب أو خصم على الموظف" & Tb.Rows(0).Item("EmployeeNameA").ToString
                    CmdMain.Parameters(5).Value = 0
                    CmdMain.Parameters(6).Value = Val(Tb.Rows(0).Item("TotalDeduction")) + Val(Tb.Rows(0).Item("AbesnAmount"))
                    CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                    EX = CmdMain.ExecuteNonQuery()
                End If
                ' Any remaining loan balance is credited to the row's AccIDL account with a fixed
                ' description that carries no employee name.
                If Val(Tb.Rows(0).Item("Loan")) > 0 Then
                    CmdMain.Parameters(1).Value = Tb.Rows(0).Item("AccIDL").ToString
                    CmdMain.Parameters(4).Value = "سداد باقي سلفيات الموظف  "
                    CmdMain.Parameters(5).Value = 0
                    CmdMain.Parameters(6).Value = Val(Tb.Rows(0).Item("Loan"))
                    If ChCostCenter = "True" Then
                        CmdMain.Parameters(9).Value = Val(Tb.Rows(0).Item("CostCenterID").ToString)
                    Else
                        CmdMain.Parameters(9).Value = 0
                    End If
                    EX = CmdMain.ExecuteNonQuery()
                End If
            End If

            ' Commit happens before the two follow-up calls, so they run outside the transaction.
            MainTr.Commit()
            ' EX reflects only the final ExecuteNonQuery, so if that procedure reports no rows, or
            ' -1 under SET NOCOUNT ON, both follow-ups are skipped though the voucher is
            ' committed. An exception from them reaches Catch after Commit, when the transaction's
            ' Connection is Nothing, so the guard skips Rollback and the committed rows stay.
            If EX > 0 Then
                ' Receives the MoveID the lines were written under, whether new, rebuilt or
                ' shared.
                UPDATERECORDGAIDDEBITORCREDIT(MoveID, BraIDR)
                SaveAllTransfer("ترحيل سند قيد", 35, 0, MoveCode, BraIDR)
            End If
        Catch exc As Exception
            ' Any failure before Commit undoes every delete and insert made in this call. Examples
            ' are an empty Tb, a missing column, or date text CDate cannot parse. The error is
            ' then shown to the user.
            If MainTr.Connection IsNot Nothing Then MainTr.Rollback()
            MessageBox.Show(exc.Message, GetMsg("HeaderRepN"))
        Finally
            ' Runs on success and failure alike, so the connection opened at the top is closed
            ' even after Rollback.
            CmdMain.Dispose()
            ConMain.Close()
        End Try
    End Sub

End Class
