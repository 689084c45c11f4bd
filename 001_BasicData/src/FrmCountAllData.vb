' Builds a summary grid that pairs each kind of record with its stored row count and with how many
' AllTransUser entries match it for each of the button numbers 0, 1 and 2, which fill the AddRow1,
' EditRow1 and DeleteRow1 columns. FillGridSearch loads base rows from MainDataDefault into the
' shared dataset Tb. ADDTotalSend then appends one row per short code by calling GetCountSend
' three times and GetCount once for that code, each call opening its own connection with
' SqlConstring and filtering by BranchID. The grid D2 is bound to that table, numbered by the
' RowsAdded handler and drawn with a bar per row by the CellPainting handler. A refresh comes from
' the details button or F7, and printing hands the same Tb to a report form.
Imports System.Data.SqlClient

''' <summary>
''' The form keeps one dataset, Tb, for its whole life; every refresh rebuilds the CountsData table
''' inside it rather than making a new dataset, so the print routine always reads the latest build.
''' </summary>
Public Class FrmCountAllData
    Dim Clsmain As New Classes.ClsClasses
    Dim PermData As New FilesManager.ClsPermissions
    ''' <summary>
    ''' Load fills the grid at once, so the counts are taken when the form opens and are not updated
    ''' again until a refresh.
    ''' </summary>
    Private Sub FrmCountAllData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillGridSearch()
    End Sub
    ''' <summary>
    ''' Shared by FillGridSearch, ADDTotalSend and BTNPRINTED; its table is named CountsData and
    ''' must exist before ADDTotalSend runs, because every row that method adds comes from that
    ''' table's NewRow.
    ''' </summary>
    Dim Tb As New DataSet
    ''' <summary>
    ''' Both are replaced on each refresh; the adapter's select fixes the six column names that
    ''' ADDTotalSend and the grid handlers look up by name.
    ''' </summary>
    Dim Ad As SqlDataAdapter, cmd As SqlCommandBuilder
    ''' <summary>
    ''' Rebuilds the grid from scratch each time it runs; any failure, including a connection that
    ''' will not open during Fill, is swallowed without a message.
    ''' </summary>
    Private Sub FillGridSearch()
        Try
            ' Clear drops the CountsData table itself, not only its rows, so a second refresh
            ' cannot stack duplicate rows.
            Tb.Tables.Clear()
            ' The select returns the MainDataDefault names with MDDFrmValue 100 as TypeName1, with
            ' every count column fixed at 0 and Frm at an empty string, so these rows always show
            ' zeros; the literals also give the count columns an integer type.
            Ad = New SqlDataAdapter("Select MDDName as TypeName1,0 AS AddRow1 ,0 AS EditRow1,0 AS DeleteRow1,0 as CountRow1,'' as Frm from MainDataDefault where MDDFrmValue=100 ", SqlConstring)
            cmd = New SqlCommandBuilder(Ad)
            ' Fill creates the CountsData table anew because Clear removed it; this name must
            ' match the one used by ADDTotalSend, the grid binding and the report call.
            Ad.Fill(Tb, "CountsData")
            ' Rebinding is needed because the table the grid showed before was removed from the
            ' dataset by Clear.
            Me.D2.DataSource = Tb.Tables("CountsData")
            ' The computed rows are appended after the loaded ones, so their S numbers continue
            ' after the MainDataDefault rows.
            ADDTotalSend()
            ' Mono's grid raises no RowsAdded for the rows of its DataSource: number them here.
            DGVINVOICE_RowsAdded(D2, Nothing)
        Catch ex As Exception
        End Try
    End Sub
    Dim SqlConFrom As String = ""
    ''' <summary>
    ''' Returns how many AllTransUser rows match the TypeForm value or values chosen by the short
    ''' code, the current BranchID or branch 0, and the button number NoB; ADDTotalSend calls it
    ''' with NoB 0, 1 and 2. Any failure, from opening the connection to reading, returns 0, so an
    ''' unreachable database looks the same as no entries.
    ''' </summary>
    Function GetCountSend(ByVal Value As String, ByVal NoB As Integer) As Integer
        Dim cn As New SqlConnection
        Try
            ' Seeding the result with 0 covers an empty reader, though count(*) always yields
            ' exactly one row.
            GetCountSend = 0
            cn.ConnectionString = SqlConstring
            cn.Open()
            Dim SqlComm As New SqlCommand
            SqlComm.Connection = cn
            Dim Ds As SqlDataReader
            Dim co As Short = 0
            ' Each code picks one TypeForm filter; an unrecognised code leaves CommandText empty,
            ' so ExecuteReader throws and the Catch returns 0. For example "SAI" counts TypeForm
            ' 16, while "TR" counts both 27 and 28.
            If Value = "WR" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=1 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "GR" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=2 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "UN" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=3 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "CO" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=4 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "US" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=6 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "IT" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=5 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "AC" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=9 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "BR" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=0 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "BA" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=8 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "EM" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=7 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "PR" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=10 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "CU" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=12 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "SU" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=11 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "SAI" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=16 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "RSAI" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=17 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "PUI" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=18 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "RPUI" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=19 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "RIC" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=33 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "PAY" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=32 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "DIS" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=34 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "GID" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=35 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "INS" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=15 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "TR" Then
                ' "TR", "EDI" and "OUT" each count two TypeForm values with IN, in step with the
                ' paired FrmValue lists that GetCount uses for the same codes.
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm IN (27,28) and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "EDI" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm IN (30,29) and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "OUT" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm IN (31,37) and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "COCE" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 50 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "GCU" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 62 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "CC" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 61 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "GAS" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 85 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "AS" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 86 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "QSAI" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 40 and BranchID in (0,@BranchID) and NameButton=@NoB"
            ElseIf Value = "PPUI" Then
                SqlComm.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 41 and BranchID in (0,@BranchID) and NameButton=@NoB"
            End If
            ' BranchID is read when the query runs, so the counts follow whichever branch is
            ' current at refresh time.
            SqlComm.Parameters.AddWithValue("@BranchID", BranchID)
            SqlComm.Parameters.AddWithValue("@NoB", NoB)
            Ds = SqlComm.ExecuteReader
            If Ds.Read Then
                ' Val turns the column text into a Double, which is narrowed to Integer on
                ' assignment; a count of 42 arrives as "42" and is returned as 42.
                GetCountSend = Val(Ds.Item(0).ToString)
            End If
            ' The reader is closed before the connection; an exception between Open and here skips
            ' both closes, and the Catch closes only the connection.
            Ds.Close()
            cn.Close()
            GetCountSend = GetCountSend
        Catch ex As Exception
            ' Close on a connection whose Open failed does nothing, so this line is harmless for
            ' failures that happen before the connection opened.
            cn.Close()
            GetCountSend = 0
        End Try
    End Function
    ''' <summary>
    ''' Returns the total number of stored records behind a short code, using the same codes as
    ''' GetCountSend but other tables and filter values, so "SAI" here counts AllInvoices with
    ''' FrmValue 9 while GetCountSend counts TypeForm 16. Failures return 0 in the same way.
    ''' </summary>
    Function GetCount(ByVal Value As String) As Integer
        Dim cn As New SqlConnection
        Try
            GetCount = 0
            cn.ConnectionString = SqlConstring
            cn.Open()
            Dim SqlComm As New SqlCommand
            SqlComm.Connection = cn
            Dim Ds As SqlDataReader
            Dim co As Short = 0
            ' Queries on MainData, BranchsAndWarehouse, UsersData, Items, TreeAccount,
            ' EmployeesDetails and Currency have no branch filter and count across all branches;
            ' the rest count rows of the current branch plus branch 0, except "AS" below.
            If Value = "WR" Then
                SqlComm.CommandText = "Select count(*) as D from BranchsAndWarehouse where BWType=1 "
            ElseIf Value = "GR" Then
                SqlComm.CommandText = "Select count(*) as D from MainData where MFrmValue=2"
            ElseIf Value = "UN" Then
                SqlComm.CommandText = "Select count(*) as D from MainData where MFrmValue=1"
            ElseIf Value = "CO" Then
                SqlComm.CommandText = "Select count(*) as D from MainData where MFrmValue=6"
            ElseIf Value = "US" Then
                SqlComm.CommandText = "Select count(*) as D from UsersData"
            ElseIf Value = "IT" Then
                SqlComm.CommandText = "Select count(*) as D from Items"
            ElseIf Value = "AC" Then
                SqlComm.CommandText = "Select count(*) as D from TreeAccount"
            ElseIf Value = "BR" Then
                SqlComm.CommandText = "Select count(*) as D from BranchsAndWarehouse where BWType=0 "
            ElseIf Value = "BA" Then
                SqlComm.CommandText = "Select count(*) as D from MainData where MFrmValue=0"
            ElseIf Value = "EM" Then
                SqlComm.CommandText = "Select count(*) as D from EmployeesDetails"
            ElseIf Value = "PR" Then
                SqlComm.CommandText = "Select count(*) as D from ProviderCustomers where  FrmValueCust=1 and BranchID in (0,@BranchID) "
            ElseIf Value = "CU" Then
                SqlComm.CommandText = "Select count(*) as D from ProviderCustomers where  FrmValueCust=0 and BranchID in (0,@BranchID) "
            ElseIf Value = "SU" Then
                ' Rows with SalesManCode 0 are left out of the count, on top of the branch filter.
                SqlComm.CommandText = "Select count(*) as D from SalesManInfo where SalesManCode<>0 and BranchID in (0,@BranchID) "
            ElseIf Value = "SAI" Then
                SqlComm.CommandText = "Select count(*) as D from AllInvoices where FrmValue=9 and BranchID in (0,@BranchID) "
            ElseIf Value = "RSAI" Then
                SqlComm.CommandText = "Select count(*) as D from AllInvoices where FrmValue=10 and BranchID in (0,@BranchID) "
            ElseIf Value = "PUI" Then
                SqlComm.CommandText = "Select count(*) as D from AllInvoices where FrmValue=12 and BranchID in (0,@BranchID) "
            ElseIf Value = "RPUI" Then
                SqlComm.CommandText = "Select count(*) as D from AllInvoices where FrmValue=13 and BranchID in (0,@BranchID) "
            ElseIf Value = "RIC" Then
                SqlComm.CommandText = "Select count(*) as D from AllVouchers where FrmValueVoucher=1 and BranchID in (0,@BranchID) "
            ElseIf Value = "PAY" Then
                SqlComm.CommandText = "Select count(*) as D from AllVouchers where FrmValueVoucher=0 and BranchID in (0,@BranchID) "
            ElseIf Value = "DIS" Then
                SqlComm.CommandText = "Select count(*) as D from AllVouchers where FrmValueVoucher=2 and BranchID in (0,@BranchID) "
            ElseIf Value = "GID" Then
                ' MoveGaid is counted with only the branch filter and no type value, so every
                ' entry of the branch is included.
                SqlComm.CommandText = "Select count(*) as D from MoveGaid where BranchID in (0,@BranchID) "
            ElseIf Value = "INS" Then
                SqlComm.CommandText = "Select count(*) as D from AllInvoices where FrmValue=7 and BranchID in (0,@BranchID) "
            ElseIf Value = "TR" Then
                SqlComm.CommandText = "Select count(*) as D from AllInvoices where FrmValue in (5,6) and BranchID in (0,@BranchID) "
            ElseIf Value = "EDI" Then
                SqlComm.CommandText = "Select count(*) as D from AllInvoices where FrmValue in (1,2) and BranchID in (0,@BranchID) "
            ElseIf Value = "OUT" Then
                SqlComm.CommandText = "Select count(*) as D from AllInvoices where FrmValue in (3,4) and BranchID in (0,@BranchID) "
            ElseIf Value = "COCE" Then
                SqlComm.CommandText = "Select count(*) as D from MainData where MFrmValue=5"
            ElseIf Value = "GCU" Then
                SqlComm.CommandText = "Select count(*) as D from MainData where MFrmValue=7"
            ElseIf Value = "CC" Then
                SqlComm.CommandText = "Select count(*) as D from Currency"
            ElseIf Value = "GAS" Then
                SqlComm.CommandText = "Select count(*) as D from MainData where MFrmValue=11"
            ElseIf Value = "AS" Then
                ' Unlike the other branch filters this one is BranchID=@BranchID, so fixed asset
                ' rows stored under branch 0 are not counted.
                SqlComm.CommandText = "Select count(*) as D from FxiedAssets where BranchID=@BranchID"
            ElseIf Value = "QSAI" Then
                SqlComm.CommandText = "Select count(*) as D from AllInvoices where FrmValue in (8) and BranchID in (0,@BranchID) "
            ElseIf Value = "PPUI" Then
                SqlComm.CommandText = "Select count(*) as D from AllInvoices where FrmValue in (11) and BranchID in (0,@BranchID) "
            End If
            ' The parameter is added for every code, including queries that never mention
            ' @BranchID; SQL Server accepts an unused parameter, so those queries still run.
            SqlComm.Parameters.AddWithValue("@BranchID", BranchID)
            Ds = SqlComm.ExecuteReader
            If Ds.Read Then
                GetCount = Val(Ds.Item(0).ToString)
            End If
            Ds.Close()
            cn.Close()
            GetCount = GetCount
        Catch ex As Exception
            cn.Close()
            GetCount = 0
        End Try
    End Function
    ''' <summary>
    ''' Appends one CountsData row per short code, 32 rows in a fixed order, each built the same
    ''' way: three GetCountSend calls with button numbers 0, 1 and 2, one GetCount call, and the
    ''' code itself stored in Frm. That makes 128 queries per refresh, each opening and closing its
    ''' own connection, so refresh time grows with every block added here.
    ''' </summary>
    Private Sub ADDTotalSend()
        Try
            ' A row must come from NewRow on the same table to carry its six columns; it only
            ' becomes part of the table once Rows.Add runs.
            Dim rowval As DataRow = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات الفروع"
            ' For example, if AllTransUser holds 5 rows with TypeForm 0 and NameButton 0 for the
            ' current branch or branch 0, AddRow1 of this row shows 5.
            rowval("AddRow1") = GetCountSend("BR", 0)
            rowval("EditRow1") = GetCountSend("BR", 1)
            rowval("DeleteRow1") = GetCountSend("BR", 2)
            rowval("CountRow1") = GetCount("BR")
            ' Frm keeps the short code beside the display label, so each appended row can be
            ' traced back to the code that produced its counts.
            rowval("Frm") = "BR"
            Tb.Tables("CountsData").Rows.Add(rowval)
            ' A fresh NewRow is needed for each next row, since a DataRow already added to the
            ' table cannot be added again.
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات المستودعات"
            rowval("AddRow1") = GetCountSend("WR", 0)
            rowval("EditRow1") = GetCountSend("WR", 1)
            rowval("DeleteRow1") = GetCountSend("WR", 2)
            rowval("CountRow1") = GetCount("WR")
            rowval("Frm") = "WR"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات المستخدمين"
            rowval("AddRow1") = GetCountSend("US", 0)
            rowval("EditRow1") = GetCountSend("US", 1)
            rowval("DeleteRow1") = GetCountSend("US", 2)
            rowval("CountRow1") = GetCount("US")
            rowval("Frm") = "US"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات المندوبين"
            rowval("AddRow1") = GetCountSend("SU", 0)
            rowval("EditRow1") = GetCountSend("SU", 1)
            rowval("DeleteRow1") = GetCountSend("SU", 2)
            rowval("CountRow1") = GetCount("SU")
            rowval("Frm") = "SU"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات الموردين"
            rowval("AddRow1") = GetCountSend("PR", 0)
            rowval("EditRow1") = GetCountSend("PR", 1)
            rowval("DeleteRow1") = GetCountSend("PR", 2)
            rowval("CountRow1") = GetCount("PR")
            rowval("Frm") = "PR"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات مجموعة الـعـمـلاء"
            rowval("AddRow1") = GetCountSend("GCU", 0)
            rowval("EditRow1") = GetCountSend("GCU", 1)
            rowval("DeleteRow1") = GetCountSend("GCU", 2)
            rowval("CountRow1") = GetCount("GCU")
            rowval("Frm") = "GCU"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات الـعـمـلاء"
            rowval("AddRow1") = GetCountSend("CU", 0)
            rowval("EditRow1") = GetCountSend("CU", 1)
            rowval("DeleteRow1") = GetCountSend("CU", 2)
            rowval("CountRow1") = GetCount("CU")
            rowval("Frm") = "CU"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات وحدات الاصناف"
            rowval("AddRow1") = GetCountSend("UN", 0)
            rowval("EditRow1") = GetCountSend("UN", 1)
            rowval("DeleteRow1") = GetCountSend("UN", 2)
            rowval("CountRow1") = GetCount("UN")
            rowval("Frm") = "UN"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات تصنيفات الاصناف"
            rowval("AddRow1") = GetCountSend("GR", 0)
            rowval("EditRow1") = GetCountSend("GR", 1)
            rowval("DeleteRow1") = GetCountSend("GR", 2)
            rowval("CountRow1") = GetCount("GR")
            rowval("Frm") = "GR"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات شركات التصنيع"
            rowval("AddRow1") = GetCountSend("CO", 0)
            rowval("EditRow1") = GetCountSend("CO", 1)
            rowval("DeleteRow1") = GetCountSend("CO", 2)
            rowval("CountRow1") = GetCount("CO")
            rowval("Frm") = "CO"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات الصناديق / البنوك"
            rowval("AddRow1") = GetCountSend("BA", 0)
            rowval("EditRow1") = GetCountSend("BA", 1)
            rowval("DeleteRow1") = GetCountSend("BA", 2)
            rowval("CountRow1") = GetCount("BA")
            rowval("Frm") = "BA"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات الموظفين"
            rowval("AddRow1") = GetCountSend("EM", 0)
            rowval("EditRow1") = GetCountSend("EM", 1)
            rowval("DeleteRow1") = GetCountSend("EM", 2)
            rowval("CountRow1") = GetCount("EM")
            rowval("Frm") = "EM"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات مراكز التكلفة"
            rowval("AddRow1") = GetCountSend("COCE", 0)
            rowval("EditRow1") = GetCountSend("COCE", 1)
            rowval("DeleteRow1") = GetCountSend("COCE", 2)
            rowval("CountRow1") = GetCount("COCE")
            rowval("Frm") = "COCE"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات الاصناف"
            rowval("AddRow1") = GetCountSend("IT", 0)
            rowval("EditRow1") = GetCountSend("IT", 1)
            rowval("DeleteRow1") = GetCountSend("IT", 2)
            rowval("CountRow1") = GetCount("IT")
            rowval("Frm") = "IT"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات العمــلات"
            rowval("AddRow1") = GetCountSend("CC", 0)
            rowval("EditRow1") = GetCountSend("CC", 1)
            rowval("DeleteRow1") = GetCountSend("CC", 2)
            rowval("CountRow1") = GetCount("CC")
            rowval("Frm") = "CC"
            Tb.Tables("CountsData").Rows.Add(rowval)

            ' Adding another kind of record takes a block like this one plus a matching ElseIf
            ' branch in both GetCountSend and GetCount; a code missing from either function shows
            ' 0 in the related columns.
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات كرت الحسابات"
            rowval("AddRow1") = GetCountSend("AC", 0)
            rowval("EditRow1") = GetCountSend("AC", 1)
            rowval("DeleteRow1") = GetCountSend("AC", 2)
            rowval("CountRow1") = GetCount("AC")
            rowval("Frm") = "AC"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات مجموعة الاصول"
            rowval("AddRow1") = GetCountSend("GAS", 0)
            rowval("EditRow1") = GetCountSend("GAS", 1)
            rowval("DeleteRow1") = GetCountSend("GAS", 2)
            rowval("CountRow1") = GetCount("GAS")
            rowval("Frm") = "GAS"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات الاصـول الثـابتة"
            rowval("AddRow1") = GetCountSend("AS", 0)
            rowval("EditRow1") = GetCountSend("AS", 1)
            rowval("DeleteRow1") = GetCountSend("AS", 2)
            rowval("CountRow1") = GetCount("AS")
            rowval("Frm") = "AS"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "أوامر طلـبات الشراء"
            rowval("AddRow1") = GetCountSend("PPUI", 0)
            rowval("EditRow1") = GetCountSend("PPUI", 1)
            rowval("DeleteRow1") = GetCountSend("PPUI", 2)
            rowval("CountRow1") = GetCount("PPUI")
            rowval("Frm") = "PPUI"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "فـواتير المشتريات"
            rowval("AddRow1") = GetCountSend("PUI", 0)
            rowval("EditRow1") = GetCountSend("PUI", 1)
            rowval("DeleteRow1") = GetCountSend("PUI", 2)
            rowval("CountRow1") = GetCount("PUI")
            rowval("Frm") = "PUI"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "فـواتير مردود المشتريات"
            rowval("AddRow1") = GetCountSend("RPUI", 0)
            rowval("EditRow1") = GetCountSend("RPUI", 1)
            rowval("DeleteRow1") = GetCountSend("RPUI", 2)
            rowval("CountRow1") = GetCount("RPUI")
            rowval("Frm") = "RPUI"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "عــروض اسعار المبيعات"
            rowval("AddRow1") = GetCountSend("QSAI", 0)
            rowval("EditRow1") = GetCountSend("QSAI", 1)
            rowval("DeleteRow1") = GetCountSend("QSAI", 2)
            rowval("CountRow1") = GetCount("QSAI")
            rowval("Frm") = "QSAI"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "فـواتير المبيعات"
            rowval("AddRow1") = GetCountSend("SAI", 0)
            rowval("EditRow1") = GetCountSend("SAI", 1)
            rowval("DeleteRow1") = GetCountSend("SAI", 2)
            rowval("CountRow1") = GetCount("SAI")
            rowval("Frm") = "SAI"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "فـواتير مردود المبيعات"
            rowval("AddRow1") = GetCountSend("RSAI", 0)
            rowval("EditRow1") = GetCountSend("RSAI", 1)
            rowval("DeleteRow1") = GetCountSend("RSAI", 2)
            rowval("CountRow1") = GetCount("RSAI")
            rowval("Frm") = "RSAI"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات سندات القبض"
            rowval("AddRow1") = GetCountSend("RIC", 0)
            rowval("EditRow1") = GetCountSend("RIC", 1)
            rowval("DeleteRow1") = GetCountSend("RIC", 2)
            rowval("CountRow1") = GetCount("RIC")
            rowval("Frm") = "RIC"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات سندات الصرف"
            rowval("AddRow1") = GetCountSend("PAY", 0)
            rowval("EditRow1") = GetCountSend("PAY", 1)
            rowval("DeleteRow1") = GetCountSend("PAY", 2)
            rowval("CountRow1") = GetCount("PAY")
            rowval("Frm") = "PAY"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات سندات الخصم"
            rowval("AddRow1") = GetCountSend("DIS", 0)
            rowval("EditRow1") = GetCountSend("DIS", 1)
            rowval("DeleteRow1") = GetCountSend("DIS", 2)
            rowval("CountRow1") = GetCount("DIS")
            rowval("Frm") = "DIS"
            Tb.Tables("CountsData").Rows.Add(rowval)

            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات سندات القيد"
            rowval("AddRow1") = GetCountSend("GID", 0)
            rowval("EditRow1") = GetCountSend("GID", 1)
            rowval("DeleteRow1") = GetCountSend("GID", 2)
            rowval("CountRow1") = GetCount("GID")
            rowval("Frm") = "GID"
            Tb.Tables("CountsData").Rows.Add(rowval)

            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات الجرد المخزني"
            rowval("AddRow1") = GetCountSend("INS", 0)
            rowval("EditRow1") = GetCountSend("INS", 1)
            rowval("DeleteRow1") = GetCountSend("INS", 2)
            rowval("CountRow1") = GetCount("INS")
            rowval("Frm") = "INS"
            Tb.Tables("CountsData").Rows.Add(rowval)

            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات التحويلات والاستلامات"
            rowval("AddRow1") = GetCountSend("TR", 0)
            rowval("EditRow1") = GetCountSend("TR", 1)
            rowval("DeleteRow1") = GetCountSend("TR", 2)
            rowval("CountRow1") = GetCount("TR")
            rowval("Frm") = "TR"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات اوامر الصرف والتوريد"
            rowval("AddRow1") = GetCountSend("OUT", 0)
            rowval("EditRow1") = GetCountSend("OUT", 1)
            rowval("DeleteRow1") = GetCountSend("OUT", 2)
            rowval("CountRow1") = GetCount("OUT")
            rowval("Frm") = "OUT"
            Tb.Tables("CountsData").Rows.Add(rowval)
            rowval = Tb.Tables("CountsData").NewRow
            rowval("TypeName1") = "سجلات تعديل المخزون"
            rowval("AddRow1") = GetCountSend("EDI", 0)
            rowval("EditRow1") = GetCountSend("EDI", 1)
            rowval("DeleteRow1") = GetCountSend("EDI", 2)
            rowval("CountRow1") = GetCount("EDI")
            rowval("Frm") = "EDI"
            Tb.Tables("CountsData").Rows.Add(rowval)
        Catch ex As Exception
            ' GetCountSend and GetCount catch their own errors, so an exception here comes from
            ' building the rows; the rows added before it stay in the table and the remaining ones
            ' are skipped.
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' F7 refreshes only while BtnDetails is enabled, and F4 prints only while BtnPrint is enabled,
    ''' so the keys follow the buttons' enabled state. Escape, and a shortcut whose button is
    ''' disabled, stop here; every other key then goes on to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F7 Then
            If Me.BtnDetails.Enabled = True Then
                ' After the refresh, control falls through to the base call, so F7 is also passed
                ' on to the base once it has been used here.
                FillGridSearch()
            Else
                ' Exit Function leaves the result at False, so a shortcut whose button is disabled
                ' is reported as unhandled.
                Exit Function
            End If
        End If
        If keyData = Keys.F4 Then
            If Me.BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
                Exit Function
            End If
        End If
        ' Returning True marks Escape as handled, so the base processing never sees it.
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Sends the whole Tb dataset to the report under the table name CountsData, with
    ''' RptCountsData.rpt from the program folder, then opens a new report window; it prints what
    ''' the last refresh built, so nothing is recounted when printing. Any exception from the report
    ''' classes is swallowed without a message.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim Fname As String = ""
            Dim SPath As String = "", SendSTR As String = ""
            ' StartupPath has no trailing separator, so the backslash is added here; the .rpt file
            ' must sit in the program folder.
            SPath = Application.StartupPath & "\RptCountsData.rpt"
            Dim Rpt As New Reports.ClsReport
            Rpt.SetvaluesForReport(SendSTR, Tb, SPath, "CountsData")
            Dim FrmReport As New Reports.FrmMainReport
            ' Show is modeless, so each print opens another report window while this form stays
            ' usable.
            FrmReport.Show()
        Catch ex As Exception
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Runs the same refresh as F7, with every count queried again.
    ''' </summary>
    Private Sub BtnDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnDetails.Click
        FillGridSearch()
    End Sub
    Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Writes a running number into column S of every data row, starting at 1 and skipping the
    ''' new-row placeholder. It renumbers the whole grid on each call and never reads e, so calling
    ''' it with Nothing works; with 5 loaded rows plus the 32 appended ones, S runs from 1 to 37.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles D2.RowsAdded
        Try
            Dim r As Integer = 1
            For Each row As DataGridViewRow In Me.D2.Rows
                ' Skipping the placeholder keeps the last number equal to the number of data rows.
                If row.IsNewRow = False Then
                    row.Cells("S").Value = r
                    r = r + 1
                End If
            Next row
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Owner-draws only the TypeName1 column, with green as the first colour, or red once the row's
    ''' CountRow1 passes 100000. CountRow1 is divided by 1000 and converted to Integer with banker's
    ''' rounding, then passed to Bar.PintaDegradado with 1000 as the next argument; a count of 2500
    ''' gives 2.5, rounded to 2, and 250000 gives 250.
    ''' </summary>
    Private Sub DataGridView1_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs) Handles D2.CellPainting
        Try
            Dim c1 As Color = Color.Green
            ' The column index is taken from the current row's cell; when CurrentRow is Nothing
            ' the comparison throws, and the Catch leaves the cell to the grid's normal painting.
            If e.ColumnIndex = Me.D2.CurrentRow.Cells("TypeName1").ColumnIndex Then
                ' Header cells arrive with RowIndex -1, so Rows(-1) throws before Handled is set
                ' and the header keeps its default drawing.
                If Val(D2.Rows(e.RowIndex).Cells("CountRow1").Value) > 100000 Then
                    c1 = Color.Red
                End If
                ' Handled is set before the custom drawing, so the grid does not paint this cell
                ' itself.
                e.Handled = True
                Bar.PintaDegradado(c1, e, CType(CType(D2.Rows(e.RowIndex).Cells("CountRow1").Value, Integer) / 1000, Integer), 1000, Color.Orange)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub D2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles D2.CellContentClick

    End Sub
End Class
