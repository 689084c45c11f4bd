' Fills a list control from a SQL query with one localized placeholder row, and counts journal
' movement rows that share a move, branch and financial key with a given document. filldataset
' copies the query's first two columns into a new table, puts the placeholder first, and binds the
' control. GetCountGaid runs a parameterized count against ViewMovementsEntry. ZeroGaid resets the
' shared GaidPostNo and PostGaidOnly state. Each database member opens its own connection from
' SqlConstring.
Imports System
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Management

Partial Public Class ClsClasses

#Region "Public Funactions"
#Region "Public Index Range"
    ''' <summary>
    ''' The query must return at least two columns: column 0 becomes the value member and column 1
    ''' the display text. CobBox is late-bound, so it needs DataSource, DisplayMember and
    ''' ValueMember properties. Any exception is swallowed, so a failure before binding leaves the
    ''' control as it was.
    ''' </summary>
    Public Sub filldataset(ByRef CobBox As Object, ByRef MyDataSet As DataSet, ByVal sql As String, ByVal valFrm As String)
        Try
            Dim Con = New SqlClient.SqlConnection(SqlConstring)
            Dim MyDataadapater = New SqlClient.SqlDataAdapter(sql, Con)
            Dim MyDataSet1 As DataSet = New DataSet
            ' The table is named "Codes" but looked up below as "codes". DataTableCollection
            ' resolves that case-insensitively when only one table matches.
            MyDataadapater.Fill(MyDataSet1, "Codes")
            Dim secondDT As DataTable = New DataTable
            ' Columns added by name alone are String typed, so an ID of 15 is stored and returned
            ' as "15".
            secondDT.Columns.Add(MyDataSet1.Tables("codes").Columns(0).ColumnName)
            secondDT.Columns.Add(MyDataSet1.Tables("codes").Columns(1).ColumnName)
            ' For valFrm "1" to "5" the placeholder gets value 0 and a label. For any other valFrm
            ' the row is still added with both cells null.
            Dim nr As DataRow = secondDT.NewRow
            If valFrm = "1" Then
                nr(MyDataSet1.Tables("codes").Columns(0).ColumnName) = 0
                ' This is an exact, case-sensitive match. Any other value, such as "ar-SA", gets
                ' the English label.
                If currentLanguage = "ar-Sa" Then
                    nr(MyDataSet1.Tables("codes").Columns(1).ColumnName) = "[الكل]"
                Else
                    nr(MyDataSet1.Tables("codes").Columns(1).ColumnName) = "[All]"
                End If
            ElseIf valFrm = "2" Then
                nr(MyDataSet1.Tables("codes").Columns(0).ColumnName) = 0
                If currentLanguage = "ar-Sa" Then
                    nr(MyDataSet1.Tables("codes").Columns(1).ColumnName) = "[الرجاء التحديد]"
                Else
                    nr(MyDataSet1.Tables("codes").Columns(1).ColumnName) = "[ Please Select ]"
                End If
            ElseIf valFrm = "3" Then
                nr(MyDataSet1.Tables("codes").Columns(0).ColumnName) = 0
                If currentLanguage = "ar-Sa" Then
                    nr(MyDataSet1.Tables("codes").Columns(1).ColumnName) = "[ لايوجد بديل ]"
                Else
                    nr(MyDataSet1.Tables("codes").Columns(1).ColumnName) = "[ No Alternative ]"
                End If
            ElseIf valFrm = "4" Then
                nr(MyDataSet1.Tables("codes").Columns(0).ColumnName) = 0
                If currentLanguage = "ar-Sa" Then
                    nr(MyDataSet1.Tables("codes").Columns(1).ColumnName) = "[ جديد ]"
                Else
                    nr(MyDataSet1.Tables("codes").Columns(1).ColumnName) = "[ New ]"
                End If
            ElseIf valFrm = "5" Then
                nr(MyDataSet1.Tables("codes").Columns(0).ColumnName) = 0
                If currentLanguage = "ar-Sa" Then
                    nr(MyDataSet1.Tables("codes").Columns(1).ColumnName) = "[ بدون ]"
                Else
                    nr(MyDataSet1.Tables("codes").Columns(1).ColumnName) = "[ None ]"
                End If
            End If
            ' The placeholder is added before the query rows, so it is always the first item in
            ' the list.
            secondDT.Rows.Add(nr)
            For Each pRowL As DataRow In MyDataSet1.Tables("Codes").Rows
                Dim r As DataRow = secondDT.NewRow

                r(MyDataSet1.Tables("codes").Columns(0).ColumnName) = pRowL(MyDataSet1.Tables("codes").Columns(0).ColumnName)
                r(MyDataSet1.Tables("codes").Columns(1).ColumnName) = pRowL(MyDataSet1.Tables("codes").Columns(1).ColumnName)
                secondDT.Rows.Add(r)
            Next
            With CobBox
                .DataSource = secondDT
                .DisplayMember = MyDataSet1.Tables("codes").Columns(1).ColumnName
                .ValueMember = MyDataSet1.Tables("codes").Columns(0).ColumnName
            End With
        Catch ex As Exception
        End Try
    End Sub
#End Region


#Region "Gaied Posting"

    ''' <summary>
    ''' Clears the shared posting state. Being a Function with no return statement, it returns
    ''' Nothing.
    ''' </summary>
    Public Function ZeroGaid()
        GaidPostNo = ""
        PostGaidOnly = "0"
    End Function

    ''' <summary>
    ''' Counts rows with the same MoveID, BranchID and FinancialID whose DocNo or GaneralType
    ''' differs. For example, with DocNo 10 and type 2, a row with DocNo 10 and type 5 is counted,
    ''' but a row with DocNo 10 and type 2 is not. Errors are rethrown to the caller.
    ''' </summary>
    Public Function GetCountGaid(ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal FIELD4 As String, ByVal FIELD5 As String)
        Try
            ' Set first so the result is 0 when no row is read.
            GetCountGaid = 0
            Using mycon As New SqlConnection
            mycon.ConnectionString = SqlConstring
            Dim myCmd As New SqlCommand
            myCmd.Connection = mycon
            Dim dr As SqlDataReader
            If mycon.State = ConnectionState.Closed Then
                mycon.Open()
            End If
            myCmd.CommandText = "SELECT Count(*) as C FROM ViewMovementsEntry WHERE  MoveID=@MoveID And  BranchID=@BranchID  And  FinancialID=@FinancialID And  (DocNo <> @DocNo Or GaneralType<>@GaneralType)"
            ' String values make AddWithValue send nvarchar parameters, which SQL Server converts
            ' when comparing against the view's columns.
            myCmd.Parameters.AddWithValue("@MoveID", FIELD1)
            myCmd.Parameters.AddWithValue("@BranchID", FIELD2)
            myCmd.Parameters.AddWithValue("@FinancialID", FIELD3)
            myCmd.Parameters.AddWithValue("@DocNo", FIELD4)
            myCmd.Parameters.AddWithValue("@GaneralType", FIELD5)
            dr = myCmd.ExecuteReader
            If dr.Read() Then
                ' Count(*) always yields one row, so the normal result is the count as a string
                ' rather than the integer 0 set above.
                GetCountGaid = dr.Item("C").ToString
            End If
            myCmd.Dispose()
            dr.Close()
            mycon.Close()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#End Region

End Class
