' Lists three kinds of pending employee requests in three grids: leave orders, loan forms and
' permission exits, each read from a view filtered to rows whose done flag is false. Clicking a
' row's save column approves it; leave and exit rows get their done bit set by an UPDATE, and loan
' rows open FrmLoans as a dialog. Clicking the cancel column deletes the row. After each action
' the matching grid reloads, and its RowsAdded handler renumbers the rows. The load handler must
' set the language-dependent name columns before any query runs, because the queries splice them
' in.
Imports FilesManager
Imports Classes
Imports System.Data.SqlClient
Imports System
Imports System.Data
Imports System.Windows.Forms

Public Class FrmAramForms


    Private Clsmain As New ClsClasses


    Private PermData As New ClsPermissions


    ''' <summary>
    ''' These hold column names that are spliced into the SELECT lists. They stay empty until the
    ''' load handler sets them.
    ''' </summary>
    Private Emp As String = ""
    Private TypeLeave As String = ""

  
   
    Private Sub SetThisFormPermissions()
    End Sub
    Sub SAVERECORD(ByVal T As String)

        Dim MyConn As New SqlConnection
        MyConn.ConnectionString = SqlConstring
        MyConn.Open()
        Dim MyCommand As New SqlCommand()
        MyCommand.Connection = MyConn
        MyCommand.CommandType = CommandType.Text
        Dim I As Integer

        Try
            If T = "L" Then
                MyCommand.CommandText = "UPDATE dbo.LeaveOrder SET    LeaveDone=@LeaveDone" + _
                                       " where  LeaveOrderNo=@LeaveOrderNo"


                MyCommand.Parameters.Add("@LeaveOrderNo", SqlDbType.Int).Direction = ParameterDirection.Input


                MyCommand.Parameters.Add("@LeaveDone", SqlDbType.Bit).Direction = ParameterDirection.Input


                ' Parameters are addressed by position, so index 0 must stay the order number and
                ' index 1 the flag, in the same order as the Add calls.
                MyCommand.Parameters(0).Value = Me.DataGridView1.CurrentRow.Cells("LeaveOrderNo").Value
                MyCommand.Parameters(1).Value = True

                I = MyCommand.ExecuteNonQuery()
                ' Reloading drops the approved row, because LoadLeave only selects rows where
                ' LeaveDone is false.
                LoadLeave()
            ElseIf T = "O" Then

                EmployeeCodeR = Me.DataGridView2.CurrentRow.Cells("EmployeeCode1").Value
                LoFormID = Me.DataGridView2.CurrentRow.Cells("LoanOrderNo").Value
                Dim Frm As New FrmLoans
                Frm.ShowDialog()
                LoadLonas()

            ElseIf T = "E" Then

                MyCommand.CommandText = "UPDATE dbo.PermissionExit SET    PermissionDone=@PermissionDone" + _
                                      " where  PermissionOrderNo=@PermissionOrderNo"

                MyCommand.Parameters.Add("@PermissionOrderNo", SqlDbType.Int).Direction = ParameterDirection.Input
                MyCommand.Parameters.Add("@PermissionDone", SqlDbType.Bit).Direction = ParameterDirection.Input

                MyCommand.Parameters(0).Value = Me.DataGridView3.CurrentRow.Cells("PermissionOrderNo").Value
                MyCommand.Parameters(1).Value = True
                I = MyCommand.ExecuteNonQuery()
                LoadExit()
            End If
            ' ExecuteNonQuery returns the number of affected rows. An UPDATE that matches one
            ' order returns 1 and beeps; a row already gone returns 0 and stays silent.
            If I > 0 Then
                Beep()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        MyCommand.Dispose()
        MyConn.Close()

    End Sub
    ''' <summary>
    ''' Uses the same T codes as SAVERECORD, but here every branch deletes, including "O", which
    ''' removes the row from LoansForms. The loan and exit branches use AddWithValue, so the
    ''' parameter type is inferred from the cell value.
    ''' </summary>
    Sub DELETERECORD(ByVal T As String)

        Dim MyConn As New SqlConnection
        MyConn.ConnectionString = SqlConstring
        MyConn.Open()
        Dim MyCommand As New SqlCommand()
        MyCommand.Connection = MyConn
        MyCommand.CommandType = CommandType.Text
        Dim I As Integer

        Try

            If T = "L" Then

                MyCommand.CommandText = "Delete from  LeaveOrder " + _
                                " where  LeaveOrderNo=@LeaveOrderNo"

                MyCommand.Parameters.Add("@LeaveOrderNo", SqlDbType.Int).Direction = ParameterDirection.Input
                MyCommand.Parameters(0).Value = Me.DataGridView1.CurrentRow.Cells("LeaveOrderNo").Value
                I = MyCommand.ExecuteNonQuery()
                LoadLeave()
            ElseIf T = "O" Then
                MyCommand.CommandText = "Delete from dbo.LoansForms  " + _
                                 " where  LoanOrderNo =@LoanOrderNo"
                MyCommand.Parameters.AddWithValue("@LoanOrderNo", Me.DataGridView2.CurrentRow.Cells("LoanOrderNo").Value)
                I = MyCommand.ExecuteNonQuery()
                LoadLonas()
            ElseIf T = "E" Then
                MyCommand.CommandText = "Delete from dbo.PermissionExit  " + _
                                 " where  PermissionOrderNo =@PermissionOrderNo"
                MyCommand.Parameters.AddWithValue("@PermissionOrderNo", Me.DataGridView3.CurrentRow.Cells("PermissionOrderNo").Value)
                I = MyCommand.ExecuteNonQuery()
                LoadExit()
            End If
            If I > 0 Then
                Beep()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        MyCommand.Dispose()
        MyConn.Close()

    End Sub

    ''' <summary>
    ''' Enter is turned into a Tab keystroke so focus moves to the next control. The base method
    ''' still processes the original key.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' This form closes before the search form is shown. Show is non-modal, so this method returns
    ''' at once.
    ''' </summary>
    Sub BTNFINDRECORD()
        Dim Frm As New FrmSearchEmployees

        Me.Close()
        Frm.Show()
    End Sub

    ''' <summary>
    ''' Lets through Enter (13), NUL (0), Backspace (8) and digits; every other key is marked
    ''' handled and discarded.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Only Backspace passes, so the text can be erased but not typed.
    ''' </summary>
    Private Sub TxtAccountNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (Asc(e.KeyChar) <> 8) Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    ''' <summary>
    ''' Each call builds a new DataTable and replaces the grid's source. STID is a constant 0
    ''' column. The two N'' literals come back as columns BtnSave and BtnCancel, whose names the
    ''' CellClick handler tests. Errors are shown in a message box.
    ''' </summary>
    Private Sub LoadLeave()
        Try
            Dim dt As New DataTable
            Dim dataAdapter As New SqlDataAdapter("Select LeaveOrderNo,EmployeeCode," + Emp + " as  EmployeeNameA," + TypeLeave + " as LeaveTypeNameAr,LeaveStart,LeaveEnd" + _
                ", N'إعتماد' as BtnSave,N'إلغاء' as BtnCancel,0 as STID" + _
                " from ViewLeave where LeaveDone='False'", SqlConstring)

            Dim commandBuilder As New SqlCommandBuilder(dataAdapter)
            dt.Clear()
            dataAdapter.Fill(dt)
            Me.DataGridView1.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Aliases ending in 1 match the names that SAVERECORD and DataGridView2_CellClick look up,
    ''' such as EmployeeCode1 and BtnSave1. Errors here are ignored without a message.
    ''' </summary>
    Private Sub LoadLonas()
        Try
            Dim dt As New DataTable
            Dim dataAdapter As New SqlDataAdapter("Select LoanOrderNo,EmployeeCode as EmployeeCode1," + Emp + " as  EmployeeNameA1,FromMonth ,InstallmentAmount,InstallmentIn " + _
              ", N'إعتماد' as BtnSave1,N'إلغاء' as BtnCancel1" + _
              " from View_LoansForm where Done='False'", SqlConstring)

            Dim commandBuilder As New SqlCommandBuilder(dataAdapter)
            dt.Clear()
            dataAdapter.Fill(dt)
            Me.DataGridView2.DataSource = dt
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Aliases ending in 2 match what DataGridView3_CellClick and SAVERECORD read. Only rows where
    ''' PermissionDone is false are listed.
    ''' </summary>
    Private Sub LoadExit()
        Try
            Dim dt As New DataTable
            Dim dataAdapter As New SqlDataAdapter("Select PermissionOrderNo,EmployeeCode as EmployeeCode2," + Emp + " as  EmployeeNameA2,FromTime ,ToTime,NoMinutes " + _
              ", N'إعتماد' as BtnSave2,N'إلغاء' as BtnCancel2" + _
              " from View_PermissionExit where PermissionDone ='False'", SqlConstring)

            Dim commandBuilder As New SqlCommandBuilder(dataAdapter)
            dt.Clear()
            dataAdapter.Fill(dt)
            Me.DataGridView3.DataSource = dt
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub
   
   
    ''' <summary>
    ''' Only the exact value "ar-Sa" selects the Arabic name columns; any other language selects the
    ''' English ones. The three loads run afterwards, so their queries contain real column names.
    ''' </summary>
    Private Sub FrmAramForms_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      
        If currentLanguage = "ar-Sa" Then

            Emp = "EmployeeNameA"
            TypeLeave = "LeaveTypeNameAr"
        Else

            Emp = "EmployeeNameE"
            TypeLeave = "LeaveTypeNameEn"
        End If
        LoadLeave()
        LoadLonas()
        LoadExit()

    End Sub
    
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try


            ' RowIndex >= 0 skips header clicks, whose row index is -1. Any exception, such as a
            ' missing column name, is swallowed here.
            If e.ColumnIndex = Me.DataGridView1.Columns("BtnSave").Index.ToString AndAlso e.RowIndex >= 0 Then
                SAVERECORD("L")
            ElseIf e.ColumnIndex = Me.DataGridView1.Columns("BtnCancel").Index.ToString AndAlso e.RowIndex >= 0 Then
                DELETERECORD("L")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each time rows are added, every non-new row is renumbered from 1 into column S; after a load
    ''' of three rows they read 1, 2, 3. S is not a selected column, so its value comes only from
    ''' this loop.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded

        Try


            Dim Id As Integer = 1

            For Each R As DataGridViewRow In DataGridView1.Rows

                If Not R.IsNewRow Then

                    R.Cells("S").Value = Id
                    Id += 1

                End If
            Next

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Handling DataError, even with an empty body, stops the grid from showing its own error
    ''' dialog for bad cell values.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError

        Try

        Catch ex As Exception
            ex.ToString()

        End Try
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    
    ''' <summary>
    ''' Same routing as grid 1, using the columns BtnSave1 and BtnCancel1 and the "O" code.
    ''' </summary>
    Private Sub DataGridView2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        Try


            If e.ColumnIndex = Me.DataGridView2.Columns("BtnSave1").Index.ToString AndAlso e.RowIndex >= 0 Then
                SAVERECORD("O")
            ElseIf e.ColumnIndex = Me.DataGridView2.Columns("BtnCancel1").Index.ToString AndAlso e.RowIndex >= 0 Then
                DELETERECORD("O")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    ''' <summary>
    ''' As with grid 1, handling this event suppresses the grid's default error dialog.
    ''' </summary>
    Private Sub DataGridView2_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView2.DataError
        Try


        Catch ex As Exception
            ex.ToString()


        End Try
    End Sub

    ''' <summary>
    ''' Numbers the loan rows into column S1 from 1 upward, skipping the new-row placeholder.
    ''' </summary>
    Private Sub DataGridView2_RowsAdded(ByVal sender As Object, ByVal e As DataGridViewRowsAddedEventArgs) Handles DataGridView2.RowsAdded

        Try


            Dim Id As Integer = 1

            For Each R As DataGridViewRow In DataGridView2.Rows

                If Not R.IsNewRow Then

                    R.Cells("S1").Value = Id
                    Id += 1

                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handling this event keeps the exit grid from showing its default data-error dialog.
    ''' </summary>
    Private Sub DataGridView3_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView3.DataError
        Try


        Catch ex As Exception
            ex.ToString()


        End Try
    End Sub

    ''' <summary>
    ''' Numbers the exit rows into column S2; the whole grid is renumbered after every addition.
    ''' </summary>
    Private Sub DataGridView3_RowsAdded(ByVal sender As Object, ByVal e As DataGridViewRowsAddedEventArgs) Handles DataGridView3.RowsAdded
        Try


            Dim Id As Integer = 1

            For Each R As DataGridViewRow In DataGridView3.Rows

                If Not R.IsNewRow Then

                    R.Cells("S2").Value = Id
                    Id += 1

                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Routes clicks on BtnSave2 and BtnCancel2 to the "E" branch, which approves or deletes a
    ''' permission exit. Header clicks and errors are ignored.
    ''' </summary>
    Private Sub DataGridView3_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellClick
        Try


            If e.ColumnIndex = Me.DataGridView3.Columns("BtnSave2").Index.ToString AndAlso e.RowIndex >= 0 Then
                SAVERECORD("E")
            ElseIf e.ColumnIndex = Me.DataGridView3.Columns("BtnCancel2").Index.ToString AndAlso e.RowIndex >= 0 Then
                DELETERECORD("E")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridView3_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick

    End Sub
End Class
