Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows.Forms
Partial Public Class ClsClasses
    ''' <summary>
    ''' Sets a voucher header's DebitGaid and CreditGaid to the sums of DebitLocal and CreditLocal
    ''' over its MoveGaidDetails lines, so it must run after those lines are saved. A voucher with
    ''' no lines gets NULL totals, because SUM over no rows gives NULL. An empty GID returns before
    ''' any connection is made.
    ''' </summary>
    Public Sub UPDATERECORDGAIDDEBITORCREDIT(ByVal GID As String, ByVal BrID As String)
        If GID = "" Then Exit Sub
        Dim cn As New SqlConnection
        cn.ConnectionString = SqlConstring
        ' The connection opens before the Try, so a failed open throws to the caller and nothing
        ' needs closing.
        If cn.State = ConnectionState.Closed Then cn.Open()
        Dim CMD As New SqlCommand
        CMD.Connection = cn
        CMD.CommandType = CommandType.Text
        Try
            CMD.CommandText = "Update MoveGaid set  DebitGaid=(SELECT SUM(DebitLocal) FROM MoveGaidDetails WHERE MoveGaidDetails.MovementID=MoveGaid.MoveID),CreditGaid=(SELECT SUM(CreditLocal) FROM MoveGaidDetails WHERE MoveGaidDetails.MovementID=MoveGaid.MoveID) where MoveID=@GID and BranchID=@BrID"
            CMD.Parameters.Add("@GID", SqlDbType.NVarChar).Value = GID & ""
            CMD.Parameters.Add("@BrID", SqlDbType.NVarChar).Value = BrID & ""
            Dim i As Integer = CMD.ExecuteNonQuery()
        Finally
            CMD.Dispose()
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Writes one row to AllTransUser for a form action: today's date as yyyy/MM/dd, the time as a
    ''' 12-hour clock with AM/PM, the logged-in user, the form text, type, button and branch, and
    ''' InvoiceNo. Status is True only when TypeFormR is -1. Errors from the connection, the insert
    ''' and the login update are caught and dropped, so the caller gets no sign of failure.
    ''' </summary>
    Public Function SaveAllTransfer(ByVal DisFormR As String, ByVal TypeFormR As Integer, ByVal NameButtonR As Integer, ByVal InvoiceNo As String, ByVal BrID As String)
        Try
            Dim cn As New SqlConnection
            cn.ConnectionString = SqlConstring
            If cn.State = ConnectionState.Closed Then cn.Open()
            Dim CMD As New SqlCommand
            CMD.Connection = cn
            CMD.CommandType = CommandType.Text
            Try
                CMD.Parameters.Clear()
                CMD.CommandText = "INSERT INTO [AllTransUser]([DateCreate],[TimeCreate],[UserID],[DisForm],[TypeForm],[NameButton],[BranchID],[Status],[No]) VALUES (@DateCreate,@TimeCreate,@UserID,@DisForm,@TypeForm,@NameButton,@BranchID,@Status,@No)"
                CMD.Parameters.Add("@DateCreate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                CMD.Parameters.Add("@TimeCreate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                CMD.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
                CMD.Parameters.Add("@DisForm", SqlDbType.NText).Direction = ParameterDirection.Input
                CMD.Parameters.Add("@TypeForm", SqlDbType.Int).Direction = ParameterDirection.Input
                CMD.Parameters.Add("@NameButton", SqlDbType.Int).Direction = ParameterDirection.Input
                CMD.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                CMD.Parameters.Add("@Status", SqlDbType.Bit).Direction = ParameterDirection.Input
                CMD.Parameters.Add("@No", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                CMD.Parameters(0).Value = Format(Now, "yyyy/MM/dd")
                CMD.Parameters(1).Value = Format(Now, "hh:mm:ss tt")
                CMD.Parameters(2).Value = UserLoginID
                CMD.Parameters(3).Value = DisFormR
                CMD.Parameters(4).Value = TypeFormR
                CMD.Parameters(5).Value = NameButtonR
                CMD.Parameters(6).Value = BrID
                ' TypeFormR is an Integer, so VB converts "-1" to a number for this test. Only the
                ' -1 type is stored with Status True and goes on to update the login table.
                If TypeFormR = "-1" Then
                    CMD.Parameters(7).Value = "True"
                Else
                    CMD.Parameters(7).Value = "False"
                End If
                CMD.Parameters(8).Value = InvoiceNo
                Dim i As Integer = CMD.ExecuteNonQuery()
                ' For the -1 type, NameButtonR picks the login action: 0 marks the user online and
                ' records the branch, machine name, date and time; 2 marks the user offline. The
                ' login row takes the BranchID member, not the BrID argument.
                If TypeFormR = "-1" Then
                    Try
                        ' The insert's parameters are cleared so the UsersLogin statements can add
                        ' their own names.
                        CMD.Parameters.Clear()
                        CMD.Parameters.AddWithValue("@UserID", UserLoginID)
                        CMD.Parameters.AddWithValue("@BranchID", BranchID)
                        CMD.Parameters.AddWithValue("@ServerName", My.Computer.Name)
                        CMD.Parameters.AddWithValue("@DateLogin", Format(Now, "yyyy/MM/dd"))
                        CMD.Parameters.AddWithValue("@TimeLogin", Format(Now, "hh:mm:ss tt"))
                        If NameButtonR = 0 Then
                            CMD.CommandText = "Update UsersLogin set StatsUser=1,BranchID=@BranchID,ServerName=@ServerName ,DateLogin=@DateLogin,TimeLogin=@TimeLogin where UserID=@UserID"
                            i = CMD.ExecuteNonQuery()
                        ElseIf NameButtonR = 2 Then
                            CMD.CommandText = "Update UsersLogin set StatsUser=0 where UserID=@UserID"
                            i = CMD.ExecuteNonQuery()
                        End If

                        ' When the update finds no UsersLogin row for this user (i = 0), a first
                        ' login inserts one already marked online. A logout with no row inserts
                        ' nothing.
                        If i = 0 Then
                            If NameButtonR = 0 Then
                                CMD.CommandText = "Insert Into UsersLogin ([UserID],[BranchID],[ServerName],[StatsUser],[DateLogin],[TimeLogin]) VALUES (@UserID,@BranchID,@ServerName,1,@DateLogin,@TimeLogin)"
                                i = CMD.ExecuteNonQuery()
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                End If
            Catch ex As Exception

            End Try
            CMD.Dispose()
            cn.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Adds a root node named "Node0" to TrVw, titled in Arabic when currentLanguage is exactly
    ''' "ar-Sa" and in English otherwise. BuildNodes then fills in the whole chart beneath it.
    ''' </summary>
    Public Sub BuildTheTree(ByRef TrVw As TreeView)
        Dim Nd As New TreeNode
        Nd.Name = "Node" & 0
        If currentLanguage = "ar-Sa" Then
            Nd.Text = "دليل الحسابات"
        Else
            Nd.Text = "Chart Of Account"
        End If
        Nd.Checked = False


        Nd.ForeColor = Color.Maroon
        TrVw.Nodes.Add(Nd)
        ' BuildNodes takes the parent id from the node name after "Node", so this root loads the
        ' accounts whose MainAccountNo is "0".
        BuildNodes(Nd)
    End Sub

    ''' <summary>
    ''' Finds the AccountID mapped to a given AccountValue in MainAccCompanyHR. It returns the id as
    ''' a string, or 0 when nothing matches. A database error is not caught here: the Finally closes
    ''' the connection and the exception reaches the caller.
    ''' </summary>
    Public Function GetAccountPost(ByVal Filed1 As String)
        Dim SCN As New SqlConnection
        Try
            GetAccountPost = 0
            SCN.ConnectionString = SqlConstring
            Dim sCmd As New SqlCommand
            sCmd.Connection = SCN
            If SCN.State = ConnectionState.Closed Then SCN.Open()
            sCmd.CommandText = "SELECT AccountID FROM MainAccCompanyHR where AccountValue=@AccountValue "
            sCmd.Parameters.Add("@AccountValue", SqlDbType.NVarChar).Value = Filed1 & ""
            Dim REDA As SqlDataReader = sCmd.ExecuteReader()
            If REDA.Read() Then GetAccountPost = REDA("AccountID").ToString()
            sCmd.Dispose()
            REDA.Close()
            SCN.Close()
        Finally
            SCN.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the level a child of AccountNo would have, which is the account's LevelAccount plus
    ''' 1. For example, a stored level of 2 gives 3. It returns 1 when the account isn't found, or
    ''' when an error happens before the read, because the result is set to 1 first.
    ''' </summary>
    Public Function ShowLevelAccount(ByVal AccountNo As String)
        Dim SCN As New SqlConnection
        Try
            ShowLevelAccount = 1
            SCN.ConnectionString = SqlConstring
            Dim sCmd As New SqlCommand
            sCmd.Connection = SCN
            If SCN.State = ConnectionState.Closed Then SCN.Open()
            sCmd.CommandText = "Select LevelAccount from TreeAccount where  AccID=@AccID"
            sCmd.Parameters.Add("@AccID", SqlDbType.NVarChar).Value = AccountNo & ""
            Dim REDA As SqlDataReader = sCmd.ExecuteReader()
            If REDA.Read() Then ShowLevelAccount = Val(REDA("LevelAccount").ToString()) + ShowLevelAccount
            sCmd.Dispose()
            REDA.Close()
            SCN.Close()
        Catch ex As Exception
        Finally
            SCN.Close()
        End Try
    End Function
    Public Function AllPermissionsList(ByVal where_clause As String) As DataSet

        If where_clause.Length > 0 Then where_clause = where_clause
        ' The caller must end where_clause with an open quote, because a closing quote is added
        ' here. For example, "MainAccountNo='12" becomes "select * from TreeAccount where
        ' MainAccountNo='12'".
        Dim ssql As String = "select * from  TreeAccount where " & where_clause & "'"
        Dim ADAP As New SqlDataAdapter(ssql, SqlConstring)

        Dim DS As New DataSet
        ADAP.Fill(DS)

        Return DS
    End Function
    ''' <summary>
    ''' Builds the tree depth-first. Each child of ParentNode is an account whose MainAccountNo
    ''' equals the parent's id, and each child is filled in fully before the next one is added. The
    ''' accounts must form a tree, because the recursion stops only at accounts that have no
    ''' children.
    ''' </summary>
    Public Sub BuildNodes(ByVal ParentNode As TreeNode)
        Try
            Dim DS As New DataSet
            ' Mid with start 5 drops the "Node" prefix (Mid counts from 1). For "Node120" this
            ' gives "120".
            DS = AllPermissionsList("MainAccountNo='" & Mid(ParentNode.Name, 5))
            For Each row As DataRow In DS.Tables(0).Rows
                Dim Nd As New TreeNode
                ' The node name carries the AccID so the recursive call can find this account's
                ' children. The text shows the id and the name, for example " 120 || Cash".
                Nd.Name = "Node" & row("AccID").ToString()
                Nd.Text = " " + row("AccID").ToString() + " || " + row("AccName").ToString()

                Nd.Checked = False
                ParentNode.Nodes.Add(Nd)
                BuildNodes(Nd)
            Next
            ' An error at any level is caught and dropped, which leaves the tree filled only up to
            ' the point of failure.
            DS = Nothing
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Lists the MainData entries with MFrmValue 2 whose MDCode is used in the given Items column,
    ''' so only groups that some item uses are offered. COMBO is late-bound: any control with
    ''' DataSource, DisplayMember and ValueMember works. On error it stays unchanged.
    ''' </summary>
    Public Sub FILLCOMBOBOXITEMSGROUP(ByVal [FIELD] As String, ByVal COMBO As Object)
        Try
            Dim ds As New DataSet
            Dim sql As String = "SELECT MName ,MDCode from MainData where MFrmValue=2 and MDCode in (select " & [FIELD] & " from Items)"
            Dim ADAP As New SqlDataAdapter(sql, SqlConstring)
            ADAP.Fill(ds, "TBL")
            COMBO.DataSource = ds.Tables("TBL")
            COMBO.DisplayMember = "MName"
            COMBO.ValueMember = "MDCode"
            ADAP.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Binds COMBO to the distinct pairs of FIELD (shown) and FIELD1 (value) from TABLE. The table
    ''' and field names go into the SQL text as given.
    ''' </summary>
    Public Sub FILLCOMBOBOX4(ByVal [TABLE] As String, ByVal [FIELD] As String, ByVal [FIELD1] As String, ByVal COMBO As Object)
        Try
            Dim ds As New DataSet
            Dim sql As String = "SELECT DISTINCT " & [FIELD] & "," & [FIELD1] & " FROM " & [TABLE]
            Dim ADAP As New SqlDataAdapter(sql, SqlConstring)
            ADAP.Fill(ds, "TBL")
            COMBO.DataSource = ds.Tables("TBL")
            COMBO.DisplayMember = [FIELD]
            COMBO.ValueMember = [FIELD1]
            ADAP.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs the same query and binding as FILLCOMBOBOX4.
    ''' </summary>
    Public Sub FILLCOMBOBOX4E(ByVal [TABLE] As String, ByVal [FIELD] As String, ByVal [FIELD1] As String, ByVal COMBO As Object)
        Try
            Dim ds As New DataSet
            Dim sql As String = "SELECT DISTINCT " & [FIELD] & "," & [FIELD1] & " FROM " & [TABLE]
            Dim ADAP As New SqlDataAdapter(sql, SqlConstring)
            ADAP.Fill(ds, "TBL")
            COMBO.DataSource = ds.Tables("TBL")
            COMBO.DisplayMember = [FIELD]
            COMBO.ValueMember = [FIELD1]
            ADAP.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Like FILLCOMBOBOX4, but only rows whose FIELD2 equals FIELD3 are kept. The value is bound as
    ''' an nvarchar parameter, while the column name is joined into the text. The rows come in no
    ''' fixed order.
    ''' </summary>
    Public Sub FILLCOMBOBOX6(ByVal [TABLE] As String, ByVal [FIELD] As String, ByVal [FIELD1] As String, ByVal [FIELD2] As String, ByVal [FIELD3] As String, ByVal COMBO As Object)
        Try
            Dim ds As New DataSet
            Dim sql As String = "SELECT DISTINCT " & [FIELD] & "," & [FIELD1] & " FROM " & [TABLE] & " WHERE  " & [FIELD2] & "=@FIELD3  "
            Dim ADAP As New SqlDataAdapter(sql, SqlConstring)
            ADAP.SelectCommand.Parameters.Add("@FIELD3", SqlDbType.NVarChar).Value = [FIELD3] & ""
            ADAP.Fill(ds, "TBL")
            COMBO.DataSource = ds.Tables("TBL")
            COMBO.DisplayMember = [FIELD]
            COMBO.ValueMember = [FIELD1]
            ADAP.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Lists the accounts that are customers or providers of the given branch, joining TreeAccount
    ''' to ProviderCustomers on AccID, and binds the account name as the shown text and the AccID as
    ''' the value.
    ''' </summary>
    Public Sub FillCustomerProvider(ByVal COMBO As Object, ByVal BranchIDR As String)
        Try
            Dim ds As New DataSet
            Dim sql As String = "SELECT   dbo.TreeAccount.AccID,dbo.TreeAccount.AccName FROM         dbo.TreeAccount INNER JOIN dbo.ProviderCustomers ON dbo.TreeAccount.AccID = dbo.ProviderCustomers.AccID where  dbo.ProviderCustomers.BranchID=@BranchID"
            Dim ADAP As New SqlDataAdapter(sql, SqlConstring)
            ADAP.SelectCommand.Parameters.Add("@BranchID", SqlDbType.NVarChar).Value = BranchIDR & ""
            ADAP.Fill(ds, "TBL")
            COMBO.DataSource = ds.Tables("TBL")
            COMBO.DisplayMember = "AccName"
            COMBO.ValueMember = "AccID"
            ADAP.Dispose()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same as FILLCOMBOBOX6, but sorted by the value column FIELD1.
    ''' </summary>
    Public Sub FILLCOMBOBOX66(ByVal [TABLE] As String, ByVal [FIELD] As String, ByVal [FIELD1] As String, ByVal [FIELD2] As String, ByVal [FIELD3] As String, ByVal COMBO As Object)
        Try
            Dim ds As New DataSet
            Dim sql As String = "SELECT DISTINCT " & [FIELD] & "," & [FIELD1] & " FROM " & [TABLE] & " WHERE  " & [FIELD2] & "=@FIELD3 order By " & [FIELD1] & "  "
            Dim ADAP As New SqlDataAdapter(sql, SqlConstring)
            ADAP.SelectCommand.Parameters.Add("@FIELD3", SqlDbType.NVarChar).Value = [FIELD3] & ""
            ADAP.Fill(ds, "TBL")
            COMBO.DataSource = ds.Tables("TBL")
            COMBO.DisplayMember = [FIELD]
            COMBO.ValueMember = [FIELD1]
            ADAP.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Keeps rows that match both conditions: FIELD2 = FIELD3 and FIELD4 = FIELD5.
    ''' </summary>
    Public Sub FILLCOMBOBOX8(ByVal [TABLE] As String, ByVal [FIELD] As String, ByVal [FIELD1] As String, ByVal [FIELD2] As String, ByVal [FIELD3] As String, ByVal [FIELD4] As String, ByVal [FIELD5] As String, ByVal COMBO As Object)
        Try
            Dim ds As New DataSet
            Dim sql As String = "SELECT DISTINCT " & [FIELD] & "," & [FIELD1] & " FROM " & [TABLE] & " WHERE  " & [FIELD2] & "=@FIELD3 and " & [FIELD4] & "= @FIELD5"
            Dim ADAP As New SqlDataAdapter(sql, SqlConstring)
            ADAP.SelectCommand.Parameters.Add("@FIELD3", SqlDbType.NVarChar).Value = [FIELD3] & ""
            ADAP.SelectCommand.Parameters.Add("@FIELD5", SqlDbType.NVarChar).Value = [FIELD5] & ""
            ADAP.Fill(ds, "TBL")
            COMBO.DataSource = ds.Tables("TBL")
            COMBO.DisplayMember = [FIELD]
            COMBO.ValueMember = [FIELD1]
            ADAP.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Lists the active users (NoActive = 'False') that have a UserDataPermissionHR row for the
    ''' branch passed in FIELD1, showing UserName and binding UserID.
    ''' </summary>
    Public Sub FILLCOMBOBOXUSER8(ByVal [FIELD1] As String, ByVal COMBO As Object)
        Try
            Dim ds As New DataSet
            Dim sql As String = "SELECT DISTINCT UserName,UserID FROM UsersData WHERE  NoActive='False' and UserID in (Select UserID from UserDataPermissionHR where  BranchID= @BranchID)"
            Dim ADAP As New SqlDataAdapter(sql, SqlConstring)
            ADAP.SelectCommand.Parameters.Add("@BranchID", SqlDbType.NVarChar).Value = [FIELD1] & ""
            ADAP.Fill(ds, "TBL")
            COMBO.DataSource = ds.Tables("TBL")

            COMBO.DisplayMember = "UserName"
            COMBO.ValueMember = "UserID"
            ADAP.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Keeps rows whose FIELD2 is FIELD3 or 0, and whose FIELD4 is FIELD5, so rows stored with 0
    ''' appear for every FIELD3. For example, with FIELD3 = 4, rows with 4 or 0 are listed.
    ''' </summary>
    Public Sub FILLCOMBOBOXCostCenter(ByVal [TABLE] As String, ByVal [FIELD] As String, ByVal [FIELD1] As String, ByVal [FIELD2] As String, ByVal [FIELD3] As String, ByVal [FIELD4] As String, ByVal [FIELD5] As String, ByVal COMBO As Object)
        Try
            Dim ds As New DataSet
            Dim sql As String = "SELECT DISTINCT " & [FIELD] & "," & [FIELD1] & " FROM " & [TABLE] & " WHERE  (" & [FIELD2] & "=@FIELD3 or " & [FIELD2] & "= 0) and " & [FIELD4] & "= @FIELD5"
            Dim ADAP As New SqlDataAdapter(sql, SqlConstring)
            ADAP.SelectCommand.Parameters.Add("@FIELD3", SqlDbType.NVarChar).Value = [FIELD3] & ""
            ADAP.SelectCommand.Parameters.Add("@FIELD5", SqlDbType.NVarChar).Value = [FIELD5] & ""
            ADAP.Fill(ds, "TBL")
            COMBO.DataSource = ds.Tables("TBL")
            COMBO.DisplayMember = [FIELD]
            COMBO.ValueMember = [FIELD1]
            ADAP.Dispose()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns FIELD from the first row matching two equality tests, or "" when there is no row or
    ''' on error. FIELD must be a plain column name, because the reader looks the value up by that
    ''' same name. A NULL comes back as DBNull, not "".
    ''' </summary>
    Public Function GetEnter6(ByVal [TABLE] As String, ByVal [FIELD] As String, ByVal [FIELD1] As String, ByVal [FIELD2] As String, ByVal [FIELD3] As String, ByVal [FIELD4] As String)
        Dim SCN As New SqlConnection
        Try
            GetEnter6 = ""
            SCN.ConnectionString = SqlConstring
            Dim sCmd As New SqlCommand
            sCmd.Connection = SCN
            If SCN.State = ConnectionState.Closed Then SCN.Open()
            sCmd.CommandText = "SELECT " & [FIELD] & " FROM " & [TABLE] & " WHERE  " & [FIELD1] & "=@FIELD2 and " & [FIELD3] & "=@FIELD4"
            sCmd.Parameters.Add("@FIELD2", SqlDbType.NVarChar).Value = [FIELD2] & ""
            sCmd.Parameters.Add("@FIELD4", SqlDbType.NVarChar).Value = [FIELD4] & ""
            Dim REDA As SqlDataReader = sCmd.ExecuteReader()
            If REDA.Read() Then GetEnter6 = REDA([FIELD] & "")
            sCmd.Dispose()
            REDA.Close()
            SCN.Close()
        Catch ex As Exception
        Finally
            SCN.Close()
        End Try
    End Function
    ''' <summary>
    ''' Works as GetEnter6 with a third equality test.
    ''' </summary>
    Public Function GetEnter8(ByVal [TABLE] As String, ByVal [FIELD] As String, ByVal [FIELD1] As String, ByVal [FIELD2] As String, ByVal [FIELD3] As String, ByVal [FIELD4] As String, ByVal [FIELD5] As String, ByVal [FIELD6] As String)
        Dim SCN As New SqlConnection
        Try
            GetEnter8 = ""
            SCN.ConnectionString = SqlConstring
            Dim sCmd As New SqlCommand
            sCmd.Connection = SCN
            If SCN.State = ConnectionState.Closed Then SCN.Open()
            sCmd.CommandText = "SELECT " & [FIELD] & " FROM " & [TABLE] & " WHERE  " & [FIELD1] & "=@FIELD2 and " & [FIELD3] & "=@FIELD4 and " & [FIELD5] & "=@FIELD6 "
            sCmd.Parameters.Add("@FIELD2", SqlDbType.NVarChar).Value = [FIELD2] & ""
            sCmd.Parameters.Add("@FIELD4", SqlDbType.NVarChar).Value = [FIELD4] & ""
            sCmd.Parameters.Add("@FIELD6", SqlDbType.NVarChar).Value = [FIELD6] & ""
            Dim REDA As SqlDataReader = sCmd.ExecuteReader()
            If REDA.Read() Then GetEnter8 = REDA([FIELD] & "")
            sCmd.Dispose()
            REDA.Close()
            SCN.Close()
        Catch ex As Exception
        Finally
            SCN.Close()
        End Try
    End Function
    ''' <summary>
    ''' Works as GetEnter6 with four equality tests.
    ''' </summary>
    Public Function GetEnter10(ByVal [TABLE] As String, ByVal [FIELD] As String, ByVal [FIELD1] As String, ByVal [FIELD2] As String, ByVal [FIELD3] As String, ByVal [FIELD4] As String, ByVal [FIELD5] As String, ByVal [FIELD6] As String, ByVal [FIELD7] As String, ByVal [FIELD8] As String)
        Dim SCN As New SqlConnection
        Try
            GetEnter10 = ""
            SCN.ConnectionString = SqlConstring
            Dim sCmd As New SqlCommand
            sCmd.Connection = SCN
            If SCN.State = ConnectionState.Closed Then SCN.Open()
            sCmd.CommandText = "SELECT " & [FIELD] & " FROM " & [TABLE] & " WHERE  " & [FIELD1] & "=@FIELD2 and " & [FIELD3] & "=@FIELD4 and " & [FIELD5] & "=@FIELD6 and " & [FIELD7] & "=@FIELD8 "
            sCmd.Parameters.Add("@FIELD2", SqlDbType.NVarChar).Value = [FIELD2] & ""
            sCmd.Parameters.Add("@FIELD4", SqlDbType.NVarChar).Value = [FIELD4] & ""
            sCmd.Parameters.Add("@FIELD6", SqlDbType.NVarChar).Value = [FIELD6] & ""
            sCmd.Parameters.Add("@FIELD8", SqlDbType.NVarChar).Value = [FIELD8] & ""
            Dim REDA As SqlDataReader = sCmd.ExecuteReader()
            If REDA.Read() Then GetEnter10 = REDA([FIELD] & "")
            sCmd.Dispose()
            REDA.Close()
            SCN.Close()
        Catch ex As Exception
        Finally
            SCN.Close()
        End Try
    End Function
    ''' <summary>
    ''' Gives the next number for a column: the maximum plus 1. For an empty table, MAX is NULL,
    ''' which reads as "", and Val("") is 0, so the result is 1. A maximum of 41 gives 42.
    ''' </summary>
    Public Function MaxRecord2(ByVal Tab As String, ByVal Filed1 As String)
        Dim SCN As New SqlConnection
        Try
            MaxRecord2 = 1
            SCN.ConnectionString = SqlConstring
            Dim sCmd As New SqlCommand
            sCmd.Connection = SCN
            If SCN.State = ConnectionState.Closed Then SCN.Open()
            sCmd.CommandText = "select max(" & Filed1 & ") As Max from " & Tab & " "
            Dim REDA As SqlDataReader = sCmd.ExecuteReader()
            If REDA.Read() Then MaxRecord2 = Val(REDA(0).ToString() + "") + 1
            sCmd.Dispose()
            REDA.Close()
            SCN.Close()
        Catch ex As Exception
        Finally
            SCN.Close()
        End Try
    End Function
    Public Function MaxRecordC2(ByVal Tab As String, ByVal Filed1 As String)
        Dim SCN As New SqlConnection
        Try
            MaxRecordC2 = 1
            SCN.ConnectionString = SqlConstring
            Dim sCmd As New SqlCommand
            sCmd.Connection = SCN
            If SCN.State = ConnectionState.Closed Then SCN.Open()
            ' The cast to int makes text ids compare as numbers. Over "9" and "10", a text max
            ' would be "9" and give 10; the cast gives 10 and so returns 11. Any value that can't
            ' be cast raises an error, which is caught, and the result stays 1.
            sCmd.CommandText = "select max(Cast(" & Filed1 & " as Int)) As Max from " & Tab & " "
            Dim REDA As SqlDataReader = sCmd.ExecuteReader()
            If REDA.Read() Then MaxRecordC2 = Val(REDA(0).ToString() + "") + 1
            sCmd.Dispose()
            REDA.Close()
            SCN.Close()
        Catch ex As Exception
        Finally
            SCN.Close()
        End Try
    End Function

#Region "Lookups by table and field"
    ''' <summary>
    ''' Runs Sql with @V1, @V2 ... bound to Values as nvarchar and returns the first column of the
    ''' first row, or NoRow when there is none or on error.
    ''' </summary>
    Private Function ReadFirst(ByVal Sql As String, ByVal NoRow As Object, ByVal ParamArray Values() As String) As Object
        ' Set before the Try so that a failed open, command or read also gives NoRow.
        ReadFirst = NoRow
        Try
            Using SCN As New SqlConnection(SqlConstring), sCmd As New SqlCommand(Sql, SCN)
                For i As Integer = 0 To Values.Length - 1
                    ' Values are bound in order as @V1, @V2 and so on, so the SQL must use those
                    ' names in the same order as the arguments.
                    sCmd.Parameters.Add("@V" & (i + 1), SqlDbType.NVarChar).Value = Values(i) & ""
                Next
                SCN.Open()
                Using REDA As SqlDataReader = sCmd.ExecuteReader()
                    ' Only the first column of the first row is read. A NULL there comes back as
                    ' DBNull, not as NoRow.
                    If REDA.Read() Then ReadFirst = REDA(0)
                End Using
            End Using
        Catch ex As Exception
        End Try
    End Function
    Public Function GetEnter2(ByVal [TABLE] As String, ByVal [FIELD] As String)
        ' Without ORDER BY, which row gives the value is not fixed.
        Return ReadFirst("SELECT " & [FIELD] & " FROM " & [TABLE], "")
    End Function
    Public Function GetEnter4(ByVal [TABLE] As String, ByVal [FIELD] As String, ByVal [FIELD1] As String, ByVal [FIELD2] As String)
        Return ReadFirst("SELECT " & [FIELD] & " FROM " & [TABLE] & " WHERE " & [FIELD1] & "=@V1", "", [FIELD2])
    End Function
    ''' <summary>As GetEnter4, with "" also for a NULL value.</summary>
    Public Function GetEnter4None(ByVal [TABLE] As String, ByVal [FIELD] As String, ByVal [FIELD1] As String, ByVal [FIELD2] As String) As String
        ' ReadFirst returns "" rather than Nothing when there is no row, so ToString is always
        ' safe to call here. DBNull.ToString also gives "".
        Return GetEnter4([TABLE], [FIELD], [FIELD1], [FIELD2]).ToString()
    End Function
    Public Function MaxRecord4(ByVal Tab As String, ByVal Filed1 As String, ByVal Filed2 As String, ByVal Value2 As String)
        ' Gives the next number within the rows where Filed2 = Value2. MAX over no matching rows
        ' returns one NULL row, which becomes "" and then 0, so the first number is 1. If that
        ' group's maximum is 7, the result is 8.
        Return Val(ReadFirst("select max(" & Filed1 & ") from " & Tab & " where " & Filed2 & "=@V1", 0, Value2).ToString()) + 1
    End Function
    Public Function MaxRecord6(ByVal Tab As String, ByVal Filed1 As String, ByVal Filed2 As String, ByVal Value2 As String, ByVal Filed3 As String, ByVal Value3 As String)
        ' Works as MaxRecord4, scoped by two columns.
        Return Val(ReadFirst("select max(" & Filed1 & ") from " & Tab & " where " & Filed2 & "=@V1 and " & Filed3 & "=@V2", 0, Value2, Value3).ToString()) + 1
    End Function
    Public Function GetCount3(ByVal Tab As String, ByVal Filed1 As String, ByVal Value1 As String) As Integer
        ' The count comes back as an Object and VB converts it to Integer on return. On error the
        ' 0 default is used.
        Return ReadFirst("select count(*) from " & Tab & " where " & Filed1 & "=@V1", 0, Value1)
    End Function
    Public Function GetCount5(ByVal Tab As String, ByVal Filed1 As String, ByVal Value1 As String, ByVal Filed2 As String, ByVal Value2 As String) As Integer
        Return ReadFirst("select count(*) from " & Tab & " where " & Filed1 & "=@V1 and " & Filed2 & "=@V2", 0, Value1, Value2)
    End Function
    ''' <summary>Counts the other records (Filed2 not Value2) that hold Value1 in Filed1.</summary>
    Public Function GetCountNot5(ByVal Tab As String, ByVal Filed1 As String, ByVal Value1 As String, ByVal Filed2 As String, ByVal Value2 As String) As Integer
        Return ReadFirst("select count(*) from " & Tab & " where " & Filed1 & "=@V1 and " & Filed2 & "<>@V2", 0, Value1, Value2)
    End Function
    Public Function GetCountNot9(ByVal Tab As String, ByVal Filed1 As String, ByVal Value1 As String, ByVal Filed2 As String, ByVal Value2 As String, ByVal Filed3 As String, ByVal Value3 As String, ByVal Filed4 As String, ByVal Value4 As String) As Integer
        ' Counts rows equal on the first three columns but differing on the fourth. For example,
        ' it finds another record, other than the one with id Value4, that already holds the same
        ' three values.
        Return ReadFirst("select count(*) from " & Tab & " where " & Filed1 & "=@V1 and " & Filed2 & "=@V2 and " & Filed3 & "=@V3 and " & Filed4 & "<>@V4", 0, Value1, Value2, Value3, Value4)
    End Function
    ''' <summary>
    ''' The voucher number (MoveCode) under which the document was posted, 0 when it is not posted.
    ''' </summary>
    Public Function DocmentPost(ByVal BrID As String, ByVal FinID As String, ByVal DocNo As String, ByVal GaneralType As String)
        ' Val turns a missing row (the 0 default) or a NULL MoveCode (which reads as "") into 0.
        Return Val(ReadFirst("SELECT MoveCode FROM ViewMovementsEntry WHERE DocNo=@V1 and BranchID=@V2 and FinancialID=@V3 and GaneralType=@V4", 0, DocNo, BrID, FinID, GaneralType).ToString())
    End Function
    ''' <summary>
    ''' Lists Filed1 (shown) and FiledValue (value) of the rows whose SearchFiled starts with
    ''' ValueIn; further pairs of field and value narrow the rows.
    ''' </summary>
    Private Sub SearchTab(ByVal Tab As String, ByVal Filed1 As String, ByVal FiledValue As String, ByVal SearchFiled As String, ByVal ValueIn As String, ByVal COMBO As Object, ByVal ParamArray Pairs() As String)
        Try
            Using Cnn As New SqlConnection(SqlConstring)
                ' The LIKE pattern is ValueIn followed by %, so "Ab" matches "Abc" and "Ab". Any %
                ' or _ inside ValueIn acts as a wildcard too.
                Dim Ad As New SqlDataAdapter("Select " & Filed1 & " ," & FiledValue & " from " & Tab & " where " & SearchFiled & " like @ValueIn + N'%'", Cnn)
                Ad.SelectCommand.Parameters.AddWithValue("@ValueIn", ValueIn & "")
                ' Pairs are read as field, then value, and each pair adds an AND test with its own
                ' parameter, @P0, @P2 and so on. For example, ("BranchID", "3") adds " and
                ' BranchID=@P0". An odd count of entries fails on the last one, and the error is
                ' caught with COMBO left unchanged.
                For i As Integer = 0 To Pairs.Length - 1 Step 2
                    Ad.SelectCommand.CommandText &= " and " & Pairs(i) & "=@P" & i
                    Ad.SelectCommand.Parameters.AddWithValue("@P" & i, Pairs(i + 1) & "")
                Next
                Dim Ds As New DataSet
                ' Fill opens and closes the connection itself. The Using block disposes it
                ' afterwards.
                Ad.Fill(Ds, "Tab")
                COMBO.DataSource = Ds.Tables(0)
                COMBO.DisplayMember = Filed1
                COMBO.ValueMember = FiledValue
            End Using
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' A prefix search with no extra filters.
    ''' </summary>
    Public Sub SearchTabNo6(ByVal Tab As String, ByVal Filed1 As String, ByVal FiledValue As String, ByVal SearchFiled As String, ByVal ValueIn As String, ByVal COMBO As Object)
        SearchTab(Tab, Filed1, FiledValue, SearchFiled, ValueIn, COMBO)
    End Sub
    ''' <summary>
    ''' A prefix search with two extra equality filters. COMBO sits between the first and the second
    ''' filter in the argument order.
    ''' </summary>
    Public Sub SearchTabNo10(ByVal Tab As String, ByVal Filed1 As String, ByVal FiledValue As String, ByVal SearchFiled As String, ByVal ValueIn As String, ByVal Filed2 As String, ByVal Value2 As String, ByVal COMBO As Object, ByVal Filed3 As String, ByVal Value3 As String)
        SearchTab(Tab, Filed1, FiledValue, SearchFiled, ValueIn, COMBO, Filed2, Value2, Filed3, Value3)
    End Sub
#End Region
End Class
