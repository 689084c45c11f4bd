' Lists user transactions from ViewAllTranUser, filtered by date range, user, branch and
' transaction type, and can send the result to a Crystal-style report. Load fills the user and
' branch combo boxes and sets their defaults. Shown then runs the first search. FillGridSearch
' rebuilds a parameterised WHERE clause on each search and refills the shared DataSet Tb, which
' the grid is bound to and which BTNPRINTED hands to the report, so printing shows whatever the
' last search loaded.
Imports System.Data.SqlClient

Public Class FrmReportOfAllTransUser
    Private Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Shared by FillGridSearch and BTNPRINTED, so the printed report always matches the grid's
    ''' last search.
    ''' </summary>
    Private Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Private Sub FrmReportOfAllTransUser_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Index 0 of CmbType adds no type condition in FillGridSearch.
        CmbType.SelectedIndex = 0
        FillComboBoxes()

    End Sub
    Sub FillComboBoxes()
        Dim SelectQuery As String
        Dim myds As New DataSet
        Dim myds1 As DataSet

        SelectQuery = "SELECT UserID,UserName,UserName FROM UsersData "
        Clsmain.filldataset(CmbUserName, myds, SelectQuery, "1")
        ' A SelectedValue of 0 is what FillGridSearch reads as "all users".
        CmbUserName.SelectedValue = 0
        myds1 = New DataSet
        SelectQuery = "SELECT BWCode,BWBrWaName,BWBrWaName FROM BranchsAndWarehouse where BWType=0"
        Clsmain.filldataset(CmbBranchName, myds1, SelectQuery, "1")
        ' The branch filter starts at the value held in BranchID, so the first search is limited
        ' to that branch unless it is 0.
        CmbBranchName.SelectedValue = BranchID

    End Sub
    Private Sub FillGridSearch()
        Try
            Dim SearchQuery As String = ""
            ' The date range always opens the clause, so every later condition can safely begin
            ' with "And".
            SearchQuery = SearchQuery & " DateCreate  BETWEEN @DateFrom AND @DateTo"

            ' This check must stay in step with the one that adds @UserID below. A clause that
            ' names a parameter that was never added fails when the query runs.
            If CmbUserName.SelectedValue = 0 Then
            Else
                SearchQuery = SearchQuery & "  And UserID = @UserID"
            End If
            If CmbBranchName.SelectedValue = 0 Then
            Else
                SearchQuery = SearchQuery & "  And BranchID = @BranchID"
            End If
            ' Indexes 1 and 4 split the NameButton = 0 rows: index 1 keeps those with TypeForm
            ' other than -1, and index 4 keeps those with TypeForm = -1.
            If CmbType.SelectedIndex = 0 Then
            ElseIf CmbType.SelectedIndex = 1 Then

                SearchQuery = SearchQuery & "  And NameButton = 0 and TypeForm<>-1"
            ElseIf CmbType.SelectedIndex = 2 Then

                SearchQuery = SearchQuery & "  And NameButton = 1"
            ElseIf CmbType.SelectedIndex = 3 Then

                SearchQuery = SearchQuery & "  And NameButton = 2"
            ElseIf CmbType.SelectedIndex = 4 Then

                SearchQuery = SearchQuery & "  And NameButton = 0 and TypeForm=-1"
            End If

            ' ROW_NUMBER ordered by ID is recomputed on each query, so Sr always runs 1, 2, 3 over
            ' the filtered rows.
            Ad = New SqlDataAdapter("Select ROW_NUMBER() OVER(ORDER BY ID) as Sr,ID,DateCreate,TimeCreate,DisForm,No,  UserName from ViewAllTranUser where " & SearchQuery & " ", SqlConstring)
            ' The pickers' Text strings are sent as the parameter values, so the server converts
            ' them to dates.
            Ad.SelectCommand.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DateTo", DTTo.Text)
            If CmbUserName.SelectedValue <> 0 Then
                Ad.SelectCommand.Parameters.AddWithValue("@UserID", CmbUserName.SelectedValue)
            End If
            If CmbBranchName.SelectedValue <> 0 Then
                Ad.SelectCommand.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
            End If
            cmd = New SqlCommandBuilder(Ad)
            ' Clearing first stops rows from earlier searches from piling up in the same table.
            Tb.Clear()
            Ad.Fill(Tb, "ViewAllTranUser")
            DGVINVOICE.DataSource = Tb.Tables("ViewAllTranUser")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub DGVINVOICE_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DGVINVOICE.RowPostPaint
        If DGVINVOICE.CurrentRow IsNot Nothing Then
            ' Shows the user name of the selected row. It is refreshed on every row repaint.
            Label4.Text = (DGVINVOICE.CurrentRow.Cells("UserName").Value)
        End If

    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F7 and F4 work only while their buttons are enabled. Any key that is not handled here,
        ' and every key other than Escape, falls through to the base handler.
        If keyData = Keys.F7 Then
            If BtnDetails.Enabled = True Then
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

        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Compares the names of the MDI children with frm, ignoring case. It shows and brings forward
    ''' the first match and returns True, or returns False when nothing matches.
    ''' </summary>
    Private Function NOtOpen(ByVal frm As String) As Boolean
        Dim fm As Form

        NOtOpen = False
        For Each fm In Me.MdiChildren
            Dim s As String
            s = UCase(fm.Name)
            If s = UCase(frm) Then
                NOtOpen = True


                fm.Show()
                fm.BringToFront()

                Exit For
            End If
        Next

    End Function
    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try

        Catch ex As Exception
            ex.ToString()

        End Try

    End Sub
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    Public Function BTNPRINTED()
        Try
            Dim DS As New Reports.DSReport
            Dim Str As String = ""
            ' The report file is expected in the application's startup folder.
            Str = Application.StartupPath & "\RptAllTransUser.rpt"
            Dim CLS As New Reports.ClsReport
            CLS.SetvaluesForReport("", Tb, Str, "ViewAllTranUser")
            Dim FRM As New Reports.FrmMainReport
            FRM.Show()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub FrmReportOfAllTransUser_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Runs after Load has set the combo defaults, so the first search uses them.
        FillGridSearch()
    End Sub

    Private Sub BtnDetails_Click(sender As Object, e As EventArgs) Handles BtnDetails.Click
        FillGridSearch()

    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub DGVINVOICE_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

End Class
