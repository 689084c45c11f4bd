' Shows database, hardware, financial-year and license-support details on one form. On load it
' fills the database name, path and the processor and motherboard serial labels, then calls
' ShowYear and ShowFile. F4 repeats those two calls and Escape closes the form. ShowFile reads the
' serial labels, so they must be filled before it runs.
Imports BasicData
Imports System.Threading.Thread
Imports System.Data.SqlClient
Imports Newtonsoft.Json

Public Class FrmInformationSystem

    Dim Clsmain As New Classes.ClsClasses
    Dim SysInformation As New SystemInfo.ClsSystemInfo
    Dim Cls As New SettingSystem.ClsInternet
    ''' <summary>
    ''' The serials go into their labels before ShowFile because the license lookup reads them from
    ''' there.
    ''' </summary>
    Private Sub FrmInformationSystem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LBLFileName.Text = DBName
            LblLoction.Text = DbPath
            LBLCPU.Text = SysInformation.GetProcessorSerialNumber()
            LBLMP.Text = SysInformation.GetMotherboardSerialNumber()
            ShowYear()
            ShowFile()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies the first FinancialYear row whose Status is 'True' into the three year labels. If no
    ''' row matches, those labels keep their earlier text. Errors appear in a message box.
    ''' </summary>
    Function ShowYear()
        Try
            Using Connection As New SqlConnection

            Connection.ConnectionString = Sqlconstring()
            Dim command As New SqlCommand
            command.Connection = Connection
            Connection.Open()
            command.CommandText = "Select * from FinancialYear where Status='True'"
            Dim rom As SqlDataReader = command.ExecuteReader
            If rom.Read Then
                LBLYearName.Text = rom.Item("FinancialName").ToString
                LblBeginYear.Text = rom.Item("BeginingFYGr").ToString
                LblEndYear.Text = rom.Item("EndingFYGr").ToString
            End If
            rom.Close()
            command.Dispose()
            Connection.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Resets every support field first, so a refresh with F4 never shows values left over from a
    ''' previous lookup.
    ''' </summary>
    Function ShowFile()
        LBLBeginSupport.Text = "-"
        LBLEndSupport.Text = "-"
        LBLSupport.Text = "-"
        LblCustomerNo.Text = "-"
        lblAmount.Text = "0"
        ' Val(Tdemo) picks the branch: 0, 1 and 2 each set a status message. Any other value
        ' leaves the status label unchanged.
        If Val(Tdemo) = 0 Then
            LBLFileStatus.Text = Clsmain.GetMsg("DemoN")
            LBLBeginSupport.Text = "-"
            LBLEndSupport.Text = "-"
            LBLSupport.Text = "-"
        ElseIf Val(Tdemo) = 1 Then
            LBLFileStatus.Text = Clsmain.GetMsg("OriginalCopy")

            ' The support dates, amount and customer number are filled only when a connection is
            ' available; otherwise the reset values stay.
            If Cls.ConnectToInternet Then
                Dim DtSuccess As DataTable = New DataTable
                Dim ApplicationKey As String = ""
                Dim Date_new As String = ""
                Dim NumberRandomNew As String = ""
                ' Three stored registry values and both serials are sent with mode 2. The JSON
                ' reply becomes a DataTable, and only its first row is read.
                ApplicationKey = Clsmain.GetRegValueDemo(ApplicationDemo, KeySTr)
                NumberRandomNew = Clsmain.GetRegValueDemo(ApplicationDemo, NumberIn)
                Date_new = Clsmain.GetRegValueDemo(ApplicationDemo, DateIn)
                Dim Result As String = Clsmain.GETAPIINFORMATIONKEY(NumberRandomNew, Date_new, ApplicationKey, LBLCPU.Text, LBLMP.Text, 2)
                DtSuccess = JsonConvert.DeserializeObject(Of DataTable)(Result)
                LBLBeginSupport.Text = DtSuccess.Rows(0).Item("DateNew").ToString
                ' Support ends one year after DateNew; for example, 2023/05/10 gives 2024/05/10.
                Dim DateEnd = DateAdd("yyyy", 1, DtSuccess.Rows(0).Item("DateNew").ToString)  'Get End Date
                LBLEndSupport.Text = Format(DateEnd, "yyyy/MM/dd")
                lblAmount.Text = " # " & Val(DtSuccess.Rows(0).Item("Total").ToString) & " # "
                ' Today is cut to a date, so reaching the end date itself already counts as
                ' finished.
                Dim D = CDate(Format(Now(), "yyyy/MM/dd"))
                If D >= CDate(LBLEndSupport.Text) Then
                    LBLSupport.Text = Clsmain.GetMsg("SupportFinished")
                    LBLSupport.ForeColor = Color.Red
                    PictureBox1.Image = My.Resources.ImFalse
                Else
                    LBLSupport.Text = Clsmain.GetMsg("SupportCon")
                    LBLSupport.ForeColor = Color.Green
                    PictureBox1.Image = My.Resources.ImTrue
                End If
                LblCustomerNo.Text = DtSuccess.Rows(0).Item("UserName").ToString
            End If

        ElseIf Val(Tdemo) = 2 Then
            LBLFileStatus.Text = Clsmain.GetMsg("DemoFinished")
        End If

    End Function
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
        ElseIf keyData = Keys.F4 Then
            ShowYear()
            ShowFile()

        End If
    End Function
End Class
