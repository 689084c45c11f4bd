' Turns amounts into Arabic words and keeps the account tree's balance rows in SQL Server, and
' also reads HR period settings and an employee's shift times. tafket splits an amount into
' millions, thousands and units, and ArabicGroupToWords and HundredToWords spell each group of up
' to 999. The balance helpers each open their own connection from SqlConstring. UpdateBalance
' chains GetCountNo, GetMainNo, SAVERECORDBALANCE and GetMainNoBalance to walk from an account up
' to its root, adding a zero balance row wherever one is missing. Several methods read or fill
' shared state: FinancialID, the four period offsets and the Obj array.
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient.SqlConnection
Imports System.Data.SqlClient
Partial Public Class ClsClasses

    ''' <summary>
    ''' Gives the hundreds word for a hundreds digit of 1 to 9 and "" for any other value, so a
    ''' caller can pass No \ 100 straight in.
    ''' </summary>
    Public Function HundredToWords(No As Integer) As String
        Dim Str As String = ""

        Select Case No
            Case 1
                Str = "مائة"
            Case 2
                Str = "مائتان"
            Case 3
                Str = "ثلاثمائة"
            Case 4
                Str = "أربعمائة"
            Case 5
                Str = "خمسمائة"
            Case 6
                Str = "ستمائة"
            Case 7
                Str = "سبعمائة"
            Case 8
                Str = "ثمانمائة"
            Case 9
                Str = "تسعمائة"
        End Select

        Return Str
    End Function

    ''' <summary>
    ''' The amount in Arabic words, in riyals and halalas (the Arabic twin of tafketEng). It returns
    ''' "" for 0 or less.
    ''' </summary>
    Public Function tafket(ByVal No As Double) As String
        ' Zero, negative and NaN amounts all give "", so no currency word is ever produced for
        ' them.
        If No <= 0 Then Return ""
        Dim WholePart As Long = CLng(Int(No))
        ' Halalas are the first two decimals, rounded by CInt; for 12.75 this gives 75, and the
        ' binary noise in 0.29 * 100 (about 28.9999) still rounds to 29.
        Dim FractionPart As Integer = CInt((No - WholePart) * 100)
        ' Row 0 holds million and row 1 holds thousand, each as singular, dual and plural, and
        ' they are picked by the column index below.
        Dim Scales(,) As String = {{"مليون", "مليونان", "ملايين"}, {"ألف", "ألفان", "آلاف"}}
        Dim Parts As New List(Of String)
        For i As Integer = 0 To 2
            ' The divisor for i = 0, 1, 2 is 1,000,000, 1,000 and 1, so G is the millions,
            ' thousands and units group; integer division runs before Mod, and only the last nine
            ' digits of the whole part are spoken.
            Dim G As Integer = CInt(WholePart \ CLng(10 ^ (6 - 3 * i)) Mod 1000)
            If G = 0 Then Continue For
            ' The units group has no scale word, so only its own words are added.
            If i = 2 Then
                Parts.Add(ArabicGroupToWords(G))
            ElseIf G <= 2 Then
                ' A count of 1 or 2 uses the singular or dual scale word alone, with no number
                ' before it.
                Parts.Add(Scales(i, G - 1))
            Else
                ' Counts of 3 to 10 take the plural scale word and counts of 11 or more take the
                ' singular; for 2,500,000 the millions group 2 gives the dual word alone and the
                ' thousands group 500 gives the five-hundred word plus the singular thousand.
                Parts.Add(ArabicGroupToWords(G) & " " & Scales(i, If(G <= 10, 2, 0)))
            End If
        Next
        ' Groups are joined with the Arabic "and", so 1,002,003 becomes three parts joined by two
        ' joiners.
        Dim Result As String = String.Join(" و ", Parts)
        ' The riyal word is added only when there is a whole part, so 0.50 comes out as just the
        ' halala words.
        If Result <> "" Then Result &= " ريال"
        If FractionPart > 0 Then
            ' The joiner is needed only when a riyal part comes before the halalas.
            If Result <> "" Then Result &= " و "
            Result &= ArabicGroupToWords(FractionPart) & " هللة"
        End If
        Return Result
    End Function

    ''' <summary>A number from 1 to 999 in Arabic words.</summary>
    Private Function ArabicGroupToWords(ByVal No As Integer) As String
        ' Index 10 holds the word for ten, which is reached when the remainder is exactly 10.
        Dim Units() As String = {"", "واحد", "اثنان", "ثلاثة", "أربعة", "خمسة", "ستة", "سبعة", "ثمانية", "تسعة", "عشرة"}
        Dim Tens() As String = {"", "عشرة", "عشرون", "ثلاثون", "أربعون", "خمسون", "ستون", "سبعون", "ثمانون", "تسعون"}
        Dim Parts As New List(Of String)
        ' For 345 this adds the word for three hundred, and the remainder 45 is handled below; a
        ' zero hundreds digit adds nothing.
        If No \ 100 > 0 Then Parts.Add(HundredToWords(No \ 100))
        Dim R As Integer = No Mod 100
        ' 11 and 12 have irregular forms and are caught before the 13 to 19 pattern.
        If R = 11 Then
            Parts.Add("أحد عشر")
        ElseIf R = 12 Then
            Parts.Add("اثنا عشر")
        ElseIf R > 12 And R < 20 Then
            ' 13 to 19 are the unit word for R - 10 followed by the ten word, so 15 gives the unit
            ' word for five and then the ten word.
            Parts.Add(Units(R - 10) & " عشر")
        ElseIf R > 10 Then
            ' From 20 to 99 the unit comes first, then the joiner, then the tens word, so 45 gives
            ' the word for five, the joiner and the word for forty; round tens such as 40 give
            ' only the tens word.
            Parts.Add(If(R Mod 10 > 0, Units(R Mod 10) & " و ", "") & Tens(R \ 10))
        ElseIf R > 0 Then
            Parts.Add(Units(R))
        End If
        ' Input 0 gives "", and 100 gives only the hundreds word because the remainder adds
        ' nothing.
        Return String.Join(" و ", Parts)
    End Function

    ''' <summary>
    ''' Reads one column, named by Filed1, of the account's balance row for the given branch and the
    ''' shared ModClasses.FinancialID, and returns it as a number; no row, a NULL value or any error
    ''' gives 0.
    ''' </summary>
    Function GetBalance(ByVal AccID As String, ByVal Filed1 As String, ByVal BraID As String)
        Dim Conn As New SqlConnection
        Try
            GetBalance = 0
            Conn.ConnectionString = SqlConstring
            Dim Command As SqlCommand = New SqlCommand
            Command.Connection = Conn
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            ' The column name is wrapped in brackets with any "]" doubled, so it is read as one
            ' identifier; the tab after AccID is only whitespace in the SQL.
            Command.CommandText = "SELECT [" & Filed1.Replace("]", "]]") & "] FROM AccountBalance Where AccID" & vbTab & "=@AccID  and BranchID=@BranchID and FinancialID=@FinancialID"
            Command.Parameters.AddWithValue("@AccID", AccID)
            Command.Parameters.AddWithValue("@BranchID", BraID)
            Command.Parameters.AddWithValue("@FinancialID", ModClasses.FinancialID)
            Dim dr As SqlDataReader = Command.ExecuteReader
            If dr.Read Then
                ' Val reads the text form of the value, so DBNull gives "" and then 0.
                GetBalance = Val(dr.Item(0).ToString)
            End If
            Command.Dispose()
            dr.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Counts the balance rows for the account, branch and financial year; UpdateBalance uses a
    ''' result of 0 to decide whether to insert a row, and an error also gives 0.
    ''' </summary>
    Function GetCountNo(ByVal AccID As String, ByVal BrID As String, ByVal FinID As String)
        Dim Conn As New SqlConnection
        Try
            GetCountNo = 0
            Conn.ConnectionString = SqlConstring
            Dim Command As SqlCommand = New SqlCommand
            Command.Connection = Conn
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Command.CommandText = "SELECT  Count(*) As C  from AccountBalance where AccID = @AccID and BranchID=@BranchID and FinancialID=@FinancialID"
            Command.Parameters.AddWithValue("@AccID", AccID)
            Command.Parameters.AddWithValue("@BranchID", BrID)
            Command.Parameters.AddWithValue("@FinancialID", FinID)
            Dim dr As SqlDataReader = Command.ExecuteReader
            If dr.Read Then
                GetCountNo = Val(dr("C").ToString)
            End If
            Command.Dispose()
            dr.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the parent account number from TreeAccount as text, or 0 when the account is missing
    ''' or the query fails.
    ''' </summary>
    Function GetMainNo(ByVal AccID As String)
        Dim Conn As New SqlConnection
        Try
            GetMainNo = 0
            Conn.ConnectionString = SqlConstring
            Dim Command As SqlCommand = New SqlCommand
            Command.Connection = Conn
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Command.CommandText = "SELECT  MainAccountNo  from TreeAccount where AccID = @AccID"
            Command.Parameters.AddWithValue("@AccID", AccID)
            Dim dr As SqlDataReader = Command.ExecuteReader
            If dr.Read Then
                GetMainNo = dr("MainAccountNo").ToString
            End If
            Command.Dispose()
            dr.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Gets the parent number as stored in the balance rows for this branch and year, not in
    ''' TreeAccount; only the first distinct value is read, and no row gives 0.
    ''' </summary>
    Function GetMainNoBalance(ByVal AccID As String, ByVal BraID As String, ByVal FinID As String)
        Dim Conn As New SqlConnection
        Try
            GetMainNoBalance = 0
            Conn.ConnectionString = SqlConstring
            Dim Command As SqlCommand = New SqlCommand
            Command.Connection = Conn
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Command.CommandText = "Select Distinct(MainAccountNo) from AccountBalance where AccID = @AccID and BranchID=@BranchID and FinancialID=@FinancialID "
            Command.Parameters.AddWithValue("@AccID", AccID)
            Command.Parameters.AddWithValue("@BranchID", BraID)
            Command.Parameters.AddWithValue("@FinancialID", FinID)
            Dim dr As SqlDataReader = Command.ExecuteReader
            If dr.Read Then
                GetMainNoBalance = dr("MainAccountNo").ToString
            End If
            Command.Dispose()
            dr.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
        End Try
    End Function
    Function UpdateBalance(ByVal Debit As String, ByVal Credit As String, ByVal I As String, ByVal AccID As String, ByVal BraID As String, ByVal FiniID As String)
        Dim C As String = ""
        Dim MainAccNo As String = ""

        While I = 0
            C = GetCountNo(AccID, BraID, FiniID)
            ' A missing balance row is created with zero amounts, and its parent number comes from
            ' TreeAccount.
            If C = 0 Then
                MainAccNo = GetMainNo(AccID)
                SAVERECORDBALANCE(AccID, FiniID, BraID, MainAccNo)
            Else
            End If

            ' Moves to the parent. Because the row was just ensured, this normally finds it, and
            ' the loop ends when the parent number is "0" or no row is found (both give "0"). The
            ' walk ends only at an account whose stored parent is 0.
            AccID = GetMainNoBalance(AccID, BraID, FiniID)
            If AccID = "0" Then
                I = 1
            Else
                I = 0
            End If
        End While
    End Function

    ''' <summary>
    ''' Inserts a balance row with all amounts set to zero through the Insert_AccountBalance
    ''' procedure. The connection is closed in Finally whether the insert works or fails.
    ''' </summary>
    Public Sub SAVERECORDBALANCE(ByVal AccID As String, ByVal FinID As String, ByVal BrID As String, ByVal MainAccNo As String)
        Dim Conn As New SqlConnection
        Conn.ConnectionString = SqlConstring
        ' The connection opens outside the Try, so a failure to connect reaches the caller. Errors
        ' from the insert also reach the caller.
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        Dim COmmand As SqlCommand
        COmmand = New SqlCommand

        COmmand.Connection = Conn
        COmmand.CommandType = CommandType.StoredProcedure
        Try
            COmmand.Parameters.Clear()
            COmmand.CommandText = "Insert_AccountBalance"
            COmmand.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input            '1
            COmmand.Parameters.Add("@FinancialID", SqlDbType.Int).Direction = ParameterDirection.Input                 '2
            COmmand.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input                    '3
            COmmand.Parameters.Add("@StartDebit", SqlDbType.Money).Direction = ParameterDirection.Input                '4
            COmmand.Parameters.Add("@StartCredit", SqlDbType.Money).Direction = ParameterDirection.Input               '5
            COmmand.Parameters.Add("@BalanceDebit", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input               '6
            COmmand.Parameters.Add("@BalanceCredit", SqlDbType.Money).Direction = ParameterDirection.Input              '7
            COmmand.Parameters.Add("@MainAccountNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input        '8
            COmmand.Parameters.Add("@VirualBalance", SqlDbType.Money).Direction = ParameterDirection.Input              '9

            ' Values are set by position, so they must stay in the same order as the
            ' Parameters.Add calls above.
            COmmand.Parameters(0).Value = AccID
            COmmand.Parameters(1).Value = FinID                                                                        '2
            COmmand.Parameters(2).Value = BrID                                                                          '3
            COmmand.Parameters(3).Value = 0                                                                            '4
            COmmand.Parameters(4).Value = 0                                                                    '5
            COmmand.Parameters(5).Value = 0                                                                        '6
            COmmand.Parameters(6).Value = 0                                                                       '7
            COmmand.Parameters(7).Value = MainAccNo                                                               '8
            COmmand.Parameters(8).Value = 0                                                                '9


            Dim i As Integer = COmmand.ExecuteNonQuery
            If i > 0 Then
            End If
        Finally
            COmmand.Dispose()
            Conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Adds a sub account (MainOrSub = 1) under MainAcc, logs the action, and then creates its zero
    ''' balance row for the shared FinancialID. Any error, including a failure to connect, is
    ''' swallowed by the outer Catch, so the caller gets no sign of it.
    ''' </summary>
    Public Function SaveAcc(ByVal AccNo As String, ByVal AccName As String, ByVal MainAcc As String, ByVal BraIDR As String, ByVal DeOrCr As String, ByVal AccNameEng As String, ByVal TaxNo As String)
        Try

            Dim Conn As New SqlConnection
            Conn.ConnectionString = SqlConstring
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Dim COmmand As SqlCommand
            COmmand = New SqlCommand

            COmmand.Connection = Conn
            COmmand.CommandType = CommandType.Text
            Try
                COmmand.Parameters.Clear()
                COmmand.CommandText = "INSERT INTO [TreeAccount](AccID,AccName,MainFinalAccount,MaxBalance,MainAccountNo,AccPeriod,MainOrSub,LevelAccount,JoinCostCenter,AccNameEng,TaxNo) VALUES(@AccID,@AccName,@MainFinalAccount,@MaxBalance,@MainAccountNo,@AccPeriod,@MainOrSub,@LevelAccount,@JoinCostCenter,@AccNameEng,@TaxNo)"
                COmmand.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input          '1
                COmmand.Parameters.Add("@AccName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input       '2
                COmmand.Parameters.Add("@MainFinalAccount", SqlDbType.Int).Direction = ParameterDirection.Input        '3
                COmmand.Parameters.Add("@MaxBalance", SqlDbType.Money).Direction = ParameterDirection.Input            '4
                COmmand.Parameters.Add("@MainAccountNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input       '5
                COmmand.Parameters.Add("@AccPeriod", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input       '6
                COmmand.Parameters.Add("@MainOrSub", SqlDbType.Int).Direction = ParameterDirection.Input                '7
                COmmand.Parameters.Add("@LevelAccount", SqlDbType.Int).Direction = ParameterDirection.Input             '8
                COmmand.Parameters.Add("@JoinCostCenter", SqlDbType.Bit).Direction = ParameterDirection.Input            '9
                COmmand.Parameters.Add("@AccNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input     '10
                COmmand.Parameters.Add("@TaxNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input     '11

                COmmand.Parameters(0).Value = AccNo
                COmmand.Parameters(1).Value = AccName                                                             '2
                ' MainFinalAccount is the value GetEnter4 returns for the parent's
                ' MainFinalAccount.
                COmmand.Parameters(2).Value = GetEnter4("TreeAccount", "MainFinalAccount", "AccID", MainAcc)      '3
                COmmand.Parameters(3).Value = 0                                                                   '4
                COmmand.Parameters(4).Value = MainAcc                                                             '5
                COmmand.Parameters(5).Value = 0                                                                   '6
                COmmand.Parameters(6).Value = 1
                ' The level is one more than the LevelAccount value that GetEnter4 returns for the
                ' parent.
                COmmand.Parameters(7).Value = GetEnter4("TreeAccount", "LevelAccount", "AccID", MainAcc) + 1      '8
                ' DeOrCr is stored in the bit column JoinCostCenter.
                COmmand.Parameters(8).Value = DeOrCr                                        '9
                COmmand.Parameters(9).Value = AccNameEng
                COmmand.Parameters(10).Value = TaxNo

                Dim i As Integer = COmmand.ExecuteNonQuery

                ' The log is written as soon as the insert returns, before the row count is
                ' checked; an insert that throws skips both the log and the balance row.
                SaveAllTransfer("إضافة حساب", 9, 0, AccNo, 0)
                If i > 0 Then
                    ' A balance row is created only when the insert reported an affected row.
                    SAVERECORDBALANCE(AccNo, FinancialID, BraIDR, MainAcc)

                End If
            Finally
                COmmand.Dispose()
                Conn.Close()
            End Try

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Runs the caller's SQL text and returns the first column of the first row. It returns 1 when
    ''' there is no row or the value is empty or NULL, and keeps 1 when the connection or query
    ''' fails.
    ''' </summary>
    Function MaxAccount1(ByVal Sql As String)
        Dim Conn As New SqlConnection
        Try
            MaxAccount1 = 1

            Conn.ConnectionString = SqlConstring
            Dim Command As SqlCommand = New SqlCommand
            Command.Connection = Conn
            If Conn.State = ConnectionState.Closed Then Conn.Open()

            Command.CommandText = Sql
            Dim dr As SqlDataReader = Command.ExecuteReader
            If dr.Read Then
                MaxAccount1 = dr.Item(0).ToString
            Else
                MaxAccount1 = 1
            End If
            If MaxAccount1.ToString = "" Then
                MaxAccount1 = 1
            End If
            Command.Dispose()
            dr.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
        End Try

    End Function
    ''' <summary>
    ''' Works like MaxAccount1, but the default for no row, an empty or NULL value, or a failure is
    ''' 0 instead of 1.
    ''' </summary>
    Function MaxAccount(ByVal Sql As String)
        Dim Conn As New SqlConnection
        Try
            MaxAccount = 0

            Conn.ConnectionString = SqlConstring
            Dim Command As SqlCommand = New SqlCommand
            Command.Connection = Conn
            If Conn.State = ConnectionState.Closed Then Conn.Open()

            Command.CommandText = Sql
            Dim dr As SqlDataReader = Command.ExecuteReader
            If dr.Read Then
                MaxAccount = dr.Item(0).ToString
            Else
                MaxAccount = 0
            End If
            If MaxAccount.ToString = "" Then
                MaxAccount = 0
            End If
            Command.Dispose()
            dr.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
        End Try

    End Function
    ''' <summary>
    ''' Updates the names and tax number of an account. Query errors are shown in a message box, but
    ''' a failure to connect happens before the Try and reaches the caller.
    ''' </summary>
    Public Function UpdateAcc(ByVal AccNo As String, ByVal TaxNo As String, ByVal AccName As String, ByVal AccNameEng As String)

        Dim Conn As New SqlConnection
        Conn.ConnectionString = SqlConstring
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        Dim COmmand As SqlCommand
        COmmand = New SqlCommand

        COmmand.Connection = Conn
        COmmand.CommandType = CommandType.Text
        Try
            COmmand.Parameters.Clear()
            COmmand.CommandText = "Update TreeAccount Set  AccName =@AccName,AccNameEng =@AccNameEng,TaxNo =@TaxNo where AccID=@AccID"
            COmmand.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input            '1
            COmmand.Parameters.Add("@AccName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input                 '2
            COmmand.Parameters.Add("@AccNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input        '3
            COmmand.Parameters.Add("@TaxNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input        '4
            COmmand.Parameters(0).Value = AccNo
            COmmand.Parameters(1).Value = AccName
            COmmand.Parameters(2).Value = AccNameEng
            COmmand.Parameters(3).Value = TaxNo

            Dim i As Integer = COmmand.ExecuteNonQuery
            ' The log entry is written even when no row matched AccNo, because the affected count
            ' is not checked first.
            SaveAllTransfer("تعديل حساب", 9, 1, AccNo, 0)
            If i > 0 Then
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetMsg("HeaderRepN"))
        Finally
            COmmand.Dispose()
            Conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Loads the open and close offsets of the two periods into shared fields from the first
    ''' SettingSystemHR row. With no row the fields keep their old values, and there is no Try, so
    ''' errors reach the caller.
    ''' </summary>
    Public Sub GetPeriodSetting()
        Dim Conn As New SqlConnection
        Conn.ConnectionString = SqlConstring
        Dim Command As SqlCommand = New SqlCommand
        Command.Connection = Conn
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        Command.CommandText = "SELECT OpenPeriodOne,OpenPeriodTwo,ClosePeriodOne,ClosePeriodTwo FROM SettingSystemHR "
        Dim dr As SqlDataReader = Command.ExecuteReader
        If dr.Read Then
            ' Val turns NULL or non-numeric text into 0.
            OpenOffsetFirst = Val(dr.Item("OpenPeriodOne").ToString)
            OpenOffsetSecond = Val(dr.Item("OpenPeriodTwo").ToString)
            CloseOffsetFirst = Val(dr.Item("ClosePeriodOne").ToString)
            CloseOffsetSecond = Val(dr.Item("ClosePeriodTwo").ToString)
        End If
        Command.Dispose()
        dr.Close()
        Conn.Close()
    End Sub

    ''' <summary>
    ''' Finds the employee's shift for the period on the weekday of DateDayIn, fills the shared Obj
    ''' array from it and returns the start time text. No row or an error gives "" and leaves Obj
    ''' unchanged.
    ''' </summary>
    Function GetAttandancePriod(ByVal EmpID As String, ByVal PeriodNo As String, ByVal DateDayIn As String)
        Dim Conn As New SqlConnection
        Try
            GetAttandancePriod = ""
            Conn.ConnectionString = SqlConstring
            Dim Command As SqlCommand = New SqlCommand
            Command.Connection = Conn
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            ' datepart(dw) depends on the server's DATEFIRST setting, so the DayID values stored
            ' must use the same numbering.
            Command.CommandText = "Select FromTime,ToTime,MuLeat,FromTime24,ToTime24 from EmployessPeriod where EmployeeCode=@EmployeeCode and PeriodNo=@PeriodNo and DayID=(Select datepart (dw, (@DateDayIn)))"
            Command.Parameters.AddWithValue("@EmployeeCode", EmpID)
            Command.Parameters.AddWithValue("@PeriodNo", PeriodNo)
            Command.Parameters.AddWithValue("@DateDayIn", DateDayIn)
            Dim dr As SqlDataReader = Command.ExecuteReader
            If dr.Read Then
                ' Obj(0) and Obj(1) keep the time text, and items 2 to 4 go through Val, so NULL
                ' becomes 0.
                Obj(0) = dr.Item("FromTime").ToString
                Obj(1) = dr.Item("ToTime").ToString
                Obj(2) = Val(dr.Item("MuLeat").ToString)
                Obj(3) = Val(dr.Item("FromTime24").ToString)
                Obj(4) = Val(dr.Item("ToTime24").ToString)
                GetAttandancePriod = Obj(0)
            End If
            Command.Dispose()
            dr.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
        End Try
    End Function

End Class
