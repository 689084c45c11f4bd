' Holds shared settings as public module-level variables that any code in the program can read or
' change, plus a helper that switches the active keyboard input language to a given culture.
Imports System.Windows.Forms
Imports System.Globalization

Module ModFilesvb
     Public AccNo As String = ""
    Public FileNew As String = ""

    Public FinancialID As String
    Public PermissionString As String = ""
    Public currentLanguage As String = ""

    Public UserLoginID As String
    Public BranchID As String
    Public FYear As Boolean = False

    Public SqlConstring As String
    Public TR As String = ""
    Public PathBackup As String = ""
    Public DTN As String = ""
    Public DFN As String = ""
    Public DBName As String = ""
    Public DbPath As String = ""
    Public UserIdRemote As String = ""
    Public UserPasswordRemote As String = ""
    Public AppTyp As String = ""
    Public Sub SetKeyboardLanguage(ByVal culName As String)
        ' An unknown culture name makes this constructor throw before any layout changes; if no
        ' installed layout matches, FromCulture returns Nothing.
        Dim ci As New CultureInfo(culName)
        Dim newLayout As InputLanguage = InputLanguage.FromCulture(ci)
        InputLanguage.CurrentInputLanguage = newLayout
    End Sub
End Module
