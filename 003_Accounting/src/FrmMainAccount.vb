' Shows the MainAccCompanyHR rows in a grid and lets the user re-link each row's AccountID, either
' through the CmbAccountName combo column or by picking from the FrmTreeAccount dialog. Load fills
' both combo columns from TreeAccount, binds the grid and applies the edit permission; Shown then
' syncs the name column and row headers. Edit sets xR to 1 and switches the buttons into edit
' mode; Save writes every row's AccountID keyed by AccountValue, and Undo reloads from the
' database. Whether BtnSave, BtnUndo, BtnEdit and BtnExit are enabled is the mode flag that
' CellClick and the key shortcuts check.
Imports System.Data.SqlClient
Imports Classes
Imports FilesManager

Public Class FrmMainAccount
    Private Clsmain As ClsClasses = New ClsClasses
    Sub New()


        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub FrmMainAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' FillData and CellValueChanged copy values unchanged between CmbAccountName and
        ' AccountID, so both columns must hold the same kind of key.
        Clsmain.FILLCOMBOBOX4("TreeAccount", "AccName", "AccID", CmbAccountName)


        Clsmain.FILLCOMBOBOX4("TreeAccount", "AccID", "AccID", AccountID)
        LoadDisplayMainAccount()

        ' This has to run after LoadDisplayMainAccount, because that method's BTNENABLEDTRUE turns
        ' BtnEdit on, and SetThisFormPermissions may then turn it off.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()

    End Sub

    Private Sub SetThisFormPermissions()
        Dim PM As New FilesManager.ClsPermissions
        BtnEdit.Enabled = PM.HasPermission(PermissionString, Permissions.MainAccountF3Edit)
    End Sub

    ''' <summary>
    ''' Each call binds a new DataSet, so the grid's previous table and any unsaved edits are
    ''' replaced. On an error it shows the message and leaves the buttons as they were.
    ''' </summary>
    Private Sub LoadDisplayMainAccount()
        Dim cnn1 As New SqlConnection()
        Try

            Dim dataSet1 As New DataSet()
            cnn1.ConnectionString = SqlConstring
            dataSet1.EnforceConstraints = False
            If cnn1.State = ConnectionState.Closed Then
                cnn1.Open()
            End If


            Dim strSQL1 As String
            strSQL1 = "SELECT * FROM MainAccCompanyHR"
            Dim adapter1 As New SqlDataAdapter(strSQL1, cnn1)
            dataSet1.Clear()

            adapter1.Fill(dataSet1, "MainAccCompanyHR")

            DataGridView1.DataSource = dataSet1.Tables(0)
            dataSet1.EnforceConstraints = True
            adapter1.Dispose()
            cnn1.Close()

            ' Ends in view mode: Save and Undo are off, Edit and Exit are on.
            BTNENABLEDTRUE()
        Catch ex As Exception
            cnn1.Close()
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Copies each row's AccountID into CmbAccountName and labels the row header in the current
    ''' language. Any other value of currentLanguage leaves the header unchanged. Any exception
    ''' stops the loop at that row without a message, so later rows stay unsynced.
    ''' </summary>
    Private Sub FillData()
        Try
            For Each rows As DataGridViewRow In DataGridView1.Rows

                rows.Cells("CmbAccountName").Value = rows.Cells("AccountID").Value

                If rows.IsNewRow = False Then
                    If (currentLanguage = "ar-Sa") Then
                        rows.HeaderCell.Value = (rows.Cells.Item("NameValue").Value).ToString
                    ElseIf (currentLanguage = "en-Us") Then
                        rows.HeaderCell.Value = (rows.Cells.Item("NameValueEng").Value).ToString
                    End If

                End If
            Next

        Catch ex As Exception
            Exit Sub
        End Try


    End Sub

    Dim X As Boolean = True
    ''' <summary>
    ''' xR = 1 asks CellValueChanged to mirror the edited column. It is set by Edit and by clicks in
    ''' edit mode, and cleared by a successful save, by Undo and by the first mirrored change.
    ''' </summary>
    Dim xR As Integer = 0


    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        Dim FR As FrmTreeAccount

        Try
            ' BtnSave is enabled only between Edit and Save/Undo, so clicks outside edit mode do
            ' nothing; nor does a click on the column header.
            If BtnSave.Enabled AndAlso e.RowIndex >= 0 Then
                xR = 1

                ' The index is compared as text, and VB converts it back to a number, so this
                ' holds for clicks in the AddAcc column.
                If e.ColumnIndex = ((Me.DataGridView1.Columns("AddAcc").Index).ToString) Then


                    ' Frmv is set before the dialog opens: empty for AccountValue 21, 23, 24 or
                    ' 27, and "1" for any other value.
                    If DataGridView1.CurrentRow.Cells("AccountValue").Value = 21 Or DataGridView1.CurrentRow.Cells("AccountValue").Value = 23 Or DataGridView1.CurrentRow.Cells("AccountValue").Value = 24 Or DataGridView1.CurrentRow.Cells("AccountValue").Value = 27 Then

                        Frmv = ""
                    Else
                        Frmv = "1"
                    End If


                    ' ShowDialog blocks until the tree dialog closes, and AccNoR is then written
                    ' into the current row whatever the dialog result. With xR = 1, the AccountID
                    ' write starts one CellValueChanged pass that copies AccountID into
                    ' CmbAccountName on every row.
                    FR = New FrmTreeAccount
                    FR.ShowDialog()
                    Me.DataGridView1.CurrentRow.Cells("AccountID").Value = AccNoR
                    DataGridView1.CurrentRow.Cells("CmbAccountName").Value = AccNoR

                End If

            End If

        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Binding also raises this event, and xR stays 0 then. One pass re-syncs every row; xR is
        ' reset first, so the values it sets don't sync again, nor later edits until xR is set again.
        If xR = 1 Then

            Try
                xR = 0
                For Each R As DataGridViewRow In DataGridView1.Rows
                    If R.IsNewRow = False Then
                        ' Only the direction of the edited column is applied, and it is applied to
                        ' all rows. For example, changing CmbAccountName in row 3 reloads every
                        ' row's AccountID from its CmbAccountName. An edit in any other column
                        ' syncs nothing but still clears xR.
                        If e.ColumnIndex = (CType(Me.DataGridView1.Columns("AccountID").Index, Integer).ToString) Then
                            R.Cells("CmbAccountName").Value = R.Cells("AccountID").Value
                        ElseIf e.ColumnIndex = (CType(Me.DataGridView1.Columns("CmbAccountName").Index, Integer).ToString) Then
                            R.Cells("AccountID").Value = R.Cells("CmbAccountName").Value
                        End If

                    End If

                Next

            Catch ex As Exception
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Runs one UPDATE per non-new row on a single command, clearing its parameters each time. Val
    ''' turns an empty or non-numeric AccountID into 0.
    ''' </summary>
    Private Sub UPDATERECORD()


        Dim CON As New SqlConnection
        CON.ConnectionString = SqlConstring
        CON.Open()

        Dim CMD As New SqlCommand
        CMD.Connection = CON
        CMD.CommandType = CommandType.Text

        Try
            Dim ct As Integer
            CMD.Parameters.Clear()

            For Each R As DataGridViewRow In DataGridView1.Rows

                If R.IsNewRow = False Then


                    CMD.CommandText = "Update MainAccCompanyHR set AccountID = @AccountID where AccountValue = @AccountValue"
                    CMD.Parameters.Clear()
                    CMD.Parameters.AddWithValue("@AccountID", Val(R.Cells("AccountID").Value))
                    CMD.Parameters.AddWithValue("@AccountValue", R.Cells("AccountValue").Value)
                    ct = CMD.ExecuteNonQuery()

                End If

            Next


            ' ct holds only the last row's count, so the form returns to view mode only if that
            ' row's AccountValue matched a record; otherwise it stays in edit mode.
            If ct > 0 Then

                BTNENABLEDTRUE()
                DataGridView1.Enabled = False
                xR = 0
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        CMD.Dispose()
        CON.Close()


    End Sub
    ''' <summary>
    ''' Because a handler exists, the grid does not show its own error dialog, and invalid cell
    ''' values are dropped silently.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        Try
        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    ''' <summary>
    ''' Runs once the form is displayed, after Load has bound the grid.
    ''' </summary>
    Private Sub FrmMainAccount_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        FillData()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        UPDATERECORD()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    Public Sub BTNUPDATERECORD()

        DataGridView1.Enabled = True
        BtnEnableFalse()
        xR = 1

    End Sub
    ''' <summary>
    ''' xR is cleared before the reload, so the values bound on reload don't start a sync; FillData
    ''' then re-syncs the name column and headers.
    ''' </summary>
    Public Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        DataGridView1.Enabled = False
        xR = 0
        LoadDisplayMainAccount()
        FillData()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean


        ' Escape closes the form and stops here; every other key then goes on to the base.
        If (keyData = Keys.Enter) Then

            ' Focus moves to the next control, and the Enter key still goes on to the base handler
            ' below.
            SendKeys.Send("{TAB}")
        ElseIf (keyData = Keys.F6) Then

            ' F6 and F3 act only while their button is enabled, so the shortcuts follow the same
            ' mode as the buttons.
            If BtnUndo.Enabled Then

                BTNUNDORECORD()
            Else

            End If

        ElseIf (keyData = Keys.F3) Then

            If BtnEdit.Enabled Then
                BTNUPDATERECORD()
            Else

            End If
        ElseIf (keyData = Keys.Escape) Then
            If BtnExit.Enabled Then

                Me.Close()
                Return True
            Else

            End If

        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub

    ''' <summary>
    ''' View mode. BtnEnableFalse below is edit mode, where BtnExit is off, so Escape does not close
    ''' the form during an edit.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()

        BtnUndo.Enabled = False

        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
    End Sub

    Private Sub BtnEnableFalse()

        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnEdit.Enabled = False
        BtnExit.Enabled = False

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
