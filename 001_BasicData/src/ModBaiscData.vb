' Keeps one session's shared values and the values screens pass to each other as module fields,
' and switches the keyboard layout to a given culture.
Imports System.Windows.Forms
Imports System.Globalization

Module ModBaiscData
    ' Session values, filled by ClsBasicData.Setvalues from MainMDI.SetModuleValues.
    Public SqlConstring As String
    Public UserLoginID As String
    Public BranchID As String
    Public FYear As Boolean = False
    Public currentLanguage As String = ""
    Public FinancialID As String
    ''' <summary>
    ''' One character per permission number; ClsPermissions.HasPermission grants number N only when
    ''' the N-th character is "1".
    ''' </summary>
    Public PermissionString As String = ""

    ' Values the screens hand each other.
    Public EmployeeCodeR As String = ""
    Public EmpS As String = ""
    Public SqlTypefrm As String = ""
    Public TypeFrm As String = ""
    Public PrintOpID As String = ""
    ''' <summary>
    ''' Upper bound 3, so four slots, indexes 0 to 3.
    ''' </summary>
    Public Ob(3) As Object
    Public DateAttTranc As String = ""
    Public TypeAttID As Integer = 0
    Public IDPR As String = ""
    Public AccNoR As String = ""
    Public TypeLeave As Integer = 0
    Public GroupEmails As String = ""
    Public LeaveID As String = ""
    Public CarNo As String = ""
    Public FileNameImage As String = ""
    Public EvID As String = ""
    Public SettRID As String = ""
    Public LoFormID As String = ""
    Public PathDoc As String = ""

    Public Sub SetKeyboardLanguage(ByVal culName As String)
        ' An unknown culture name throws here; FromCulture gives Nothing when no installed layout
        ' matches the culture.
        Dim ci As New CultureInfo(culName)
        Dim newLayout As InputLanguage = InputLanguage.FromCulture(ci)
        InputLanguage.CurrentInputLanguage = newLayout
    End Sub
End Module
