Imports Classes
Imports System.Data.SqlClient

''' <summary>
''' Sends a text message to the ticked employees' mobiles (ViewEmployessStatus, active employees)
''' through ClsClasses.SendMobile with the provider of the SMS settings: one call with the numbers
''' (normalised by CheckMobileCustomer) joined by commas, whose result the provider's answer shows.
''' </summary>
Public Class FrmSendSMS
    Dim Clsmain As New ClsClasses

    Private Sub FrmSendSMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Searching starts by employee code.
        CmbSearch.SelectedIndex = 0
        Clsmain.filldataset(CmbBranchName, New DataSet, "SELECT BWCode,BWBrWaName,BWBrWaName FROM BranchsAndWarehouse where BWType=0", "1")
        ' The list starts on the session's branch. Setting SelectedValue in code does not raise
        ' SelectionChangeCommitted, so ShowEmployees runs only once, below.
        CmbBranchName.SelectedValue = BranchID
        ShowEmployees()
    End Sub

    Sub ShowEmployees()
        Try
            Dim SQLcmd As New SqlCommand
            Dim SqlText As String = ""
            ' Index 0 searches the code, 1 the Arabic name, and any other index the English name.
            If CmbSearch.SelectedIndex = 0 Then
                SqlText &= " and EmployeeCode like @Search"
            ElseIf CmbSearch.SelectedIndex = 1 Then
                SqlText &= " and EmployeeNameA like @Search"
            Else
                SqlText &= " and EmployeeNameE like @Search"
            End If
            ' The text is wrapped in % so it matches anywhere, and empty text matches every
            ' employee. Any %, _ or [ typed by the user acts as a LIKE wildcard.
            SQLcmd.Parameters.AddWithValue("@Search", "%" & TxtSearch.Text & "%")
            ' A selected value of 0, or no selection, adds no branch filter, so every branch is
            ' listed.
            If CmbBranchName.SelectedValue <> 0 Then
                SqlText &= " and BranchID=@BranchID"
                SQLcmd.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
            End If
            ' SelectA starts every row unticked, and the name is aliased EmployeeNameA in both
            ' languages so the grid column keeps one name. The ordering converts EmployeeCode to
            ' int, so a single non-numeric code makes the query fail and the Catch leaves the grid
            ' as it was.
            SQLcmd.CommandText = "Select CAST(0 AS bit) as SelectA, EmployeeCode, " & If(currentLanguage = "ar-Sa", "EmployeeNameA", "EmployeeNameE") & " as EmployeeNameA, Mobile from ViewEmployessStatus where EmployeeCode<>'' and Active=0" & SqlText & " order by convert(int,EmployeeCode)"
            SQLcmd.Connection = New SqlConnection(SqlConstring)
            Dim Tb As New DataTable
            Dim da As New SqlDataAdapter(SQLcmd)
            ' Fill opens and closes the connection itself.
            da.Fill(Tb)
            DGVEmployees.DataSource = Tb
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Refuses an empty message, no ticked employee with a valid mobile, and missing SMS settings;
    ''' without an internet connection it says so and sends nothing.
    ''' </summary>
    Private Sub SendSMS()
        If TxtMessage.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("MessageTextN"), Clsmain.GetMsg("HeaderRepN"))
            TxtMessage.Focus()
            Exit Sub
        End If
        ' This commits a tick that is still being edited; otherwise the cell would hold its old
        ' value in the loop below.
        DGVEmployees.EndEdit()
        Dim Numbers As New List(Of String)
        For Each R As DataGridViewRow In DGVEmployees.Rows
            If R.Cells("SelectA").Value = True Then
                ' Numbers for which CheckMobileCustomer returns an empty string are dropped
                ' without a message.
                Dim No As String = Clsmain.CheckMobileCustomer(R.Cells("Mobile").Value.ToString.Trim)
                If No <> "" Then Numbers.Add(No)
            End If
        Next
        If Numbers.Count = 0 Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        ' Appending "" makes a missing sender name compare as empty.
        If Clsmain.GetEnter2("SMSSettings", "SenderName") & "" = "" Then
            MessageBox.Show(Clsmain.GetMsg("SmsSettingsN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        ' The internet check comes last, after the checks that need no network.
        If Clsmain.ConnectToInternet() = False Then
            MessageBox.Show(Clsmain.GetMsg("InterntNotfoundN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        ' All numbers go in a single call, joined by commas.
        Clsmain.SendMobile(String.Join(",", Numbers), TxtMessage.Text.Trim, "")
    End Sub

    ''' <summary>
    ''' Every keystroke queries the database again.
    ''' </summary>
    Private Sub TxtSearch_TextChanged(sender As Object, e As EventArgs) Handles TxtSearch.TextChanged
        ShowEmployees()
    End Sub

    Private Sub CmbBranchName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbBranchName.SelectionChangeCommitted
        ShowEmployees()
    End Sub

    Private Sub BtnSend_Click(sender As Object, e As EventArgs) Handles BtnSend.Click
        SendSMS()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
