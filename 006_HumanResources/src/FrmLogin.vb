Imports System.Data.SqlClient
Imports Classes

''' <summary>
''' Start and log-in screen: branch, user, password, financial year and language. It fills the session values of
''' ModInventory_Account, hands them to every part through MainMDI.SetModuleValues, logs the login and shows MainMDI.
''' On a machine without connection settings it first takes the values Sqlconstring reads from the registry, and
''' creates the database through Script when it does not exist yet.
''' </summary>
Public Class FrmLogin
    Dim Clsmain As New ClsClasses

    Private Sub FrmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetDemoStatus()
        If currentLanguage = "en-Us" Then CmbLanguage.SelectedIndex = 1 Else CmbLanguage.SelectedIndex = 0
        CmbAppTyp.SelectedIndex = 1
        If Clsmain.CheckVarValueValidiation(Clsmain.GetApplicationName(), "DataPath") And Clsmain.CheckVarValueValidiation(Clsmain.GetApplicationName(), "NameDB") Then
            OpenDataBase()
        Else
            GrpConnection.Enabled = True
            GrpLogin.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Tdemo as FrmRegisteration leaves it: 1 when this machine's activation is stored, else 0 (demo).
    ''' </summary>
    Private Sub SetDemoStatus()
        Try
            Dim SysInformation As New SystemInfo.ClsSystemInfo
            Dim CPUMaT As String = SysInformation.GetProcessorSerialNumber() & SysInformation.GetMotherboardSerialNumber() & "HUMACC"
            If Clsmain.GetRegValueDemo(ApplicationDemo, KeySTrSC) <> "" AndAlso CPUMaT = ClsEncr_Descr.Decrypt(Clsmain.GetRegValueDemo(ApplicationDemo, KeySTrSC).ToString) Then
                Tdemo = 1
            Else
                Tdemo = 0
            End If
        Catch ex As Exception
            Tdemo = 0
        End Try
    End Sub

    ''' <summary>
    ''' Fills the lists when the database opens; otherwise the connection values are offered for entry.
    ''' </summary>
    Private Function OpenDataBase() As Boolean
        Try
            Dim Con As New SqlConnection(Sqlconstring())
            Con.Open()
            Con.Close()
        Catch ex As Exception
            GrpConnection.Enabled = True
            GrpLogin.Enabled = False
            Return False
        End Try
        Clsmain.Setvalues(Sqlconstring(), "", "", "", FYear, currentLanguage)
        Clsmain.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaName", "BWCode", "BWType", "0", CmbBranch)
        Clsmain.FILLCOMBOBOXUSER8(CmbBranch.SelectedValue & "", CmbUser)
        Clsmain.FILLCOMBOBOX4("FinancialYear", "FinancialName", "FinancialID", CmbYear)
        CmbYear.SelectedValue = Clsmain.GetEnter4("FinancialYear", "FinancialID", "Status", "True")
        GrpConnection.Enabled = False
        GrpLogin.Enabled = True
        Return True
    End Function

    Private Sub BtnSaveConnection_Click(sender As Object, e As EventArgs) Handles BtnSaveConnection.Click
        If TxtDataPath.Text.Trim = "" Or TxtNameDB.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Dim AppName As String = Clsmain.GetApplicationName()
        Clsmain.SetCommCurrentUserVar(AppName, "DataPath", TxtDataPath.Text.Trim)
        Clsmain.SetCommCurrentUserVar(AppName, "NameDB", TxtNameDB.Text.Trim)
        Clsmain.SetCommCurrentUserVar(AppName, "AppTyp", CmbAppTyp.SelectedIndex)
        Clsmain.SetCommCurrentUserVar(AppName, "UserName", TxtUserName.Text.Trim)
        ' SetDbPath reads the password back through DecryptPassword.
        Clsmain.SetCommCurrentUserVar(AppName, "UserPassword", ClsEncr_Descr.Encrypt(TxtUserPassword.Text))
        If OpenDataBase() = False Then
            ' The database does not exist yet: Script creates it from ScriptBraterixAccounting.sql beside the program.
            SetDbPath()
            Script()
            ' The pool keeps the failed open above for a while; the new database is opened afresh.
            SqlConnection.ClearAllPools()
            OpenDataBase()
        End If
    End Sub

    Private Sub CmbBranch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBranch.SelectedIndexChanged
        If CmbBranch.SelectedValue Is Nothing Then Exit Sub
        Clsmain.FILLCOMBOBOXUSER8(CmbBranch.SelectedValue.ToString, CmbUser)
    End Sub

    Private Sub BtnLogin_Click(sender As Object, e As EventArgs) Handles BtnLogin.Click
        If CmbBranch.SelectedValue Is Nothing Or CmbUser.SelectedValue Is Nothing Or CmbYear.SelectedValue Is Nothing Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        If Clsmain.GetCount5("UsersData", "UserID", CmbUser.SelectedValue.ToString, "Password", TxtPassword.Text) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("PassEnterKeyN"), Clsmain.GetMsg("HeaderRepN"))
            TxtPassword.Focus()
            Exit Sub
        End If
        UserLoginID = CmbUser.SelectedValue.ToString
        BranchID = CmbBranch.SelectedValue.ToString
        FinicailID = CmbYear.SelectedValue.ToString
        FinancialID = FinicailID
        BeginDateYearG = Clsmain.GetEnter4("FinancialYear", "BeginingFYGr", "FinancialID", FinicailID).ToString
        EndDateYearG = Clsmain.GetEnter4("FinancialYear", "EndingFYGr", "FinancialID", FinicailID).ToString
        FYear = (Clsmain.GetEnter4("FinancialYear", "Archive", "FinancialID", FinicailID).ToString = "True")
        If CmbLanguage.SelectedIndex = 1 Then currentLanguage = "en-Us" Else currentLanguage = "ar-Sa"
        Password = TxtPassword.Text
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID).ToString
        ' After a logout the hidden main window of the previous user goes, without its exit steps.
        If Me.Modal Then My.Forms.MainMDI = Nothing
        My.Forms.MainMDI.SetModuleValues()
        Clsmain.SaveAllTransfer("HR دخول المستخدم", -1, 0, UserLoginID, BranchID)
        My.Forms.MainMDI.Show()
        If Me.Modal Then Me.Close() Else Me.Hide()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Application.Exit()
    End Sub
End Class
