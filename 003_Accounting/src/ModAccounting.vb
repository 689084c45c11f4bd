' Holds state shared across the accounting forms: the connection string, the login and branch, and
' the selection values that forms pass between each other.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.ApplicationServices

Module ModAccounting
    Public UserLoginID As String
    Public BranchID As String
    Public SqlConstring As String
    ''' <summary>
    ''' Set by FrmTreeAccount from the selected node and read back through its AccountNo property.
    ''' </summary>
    Public AccNoR As String
    Public DocNoR As String = ""
    Public CmdR As String = ""
    ''' <summary>
    ''' Mode string that FrmTreeAccount.ShowAccount checks; "1" and "2" refuse main accounts.
    ''' </summary>
    Public Frmv As String = ""
    Public PostT As String = ""
    Public MoveType As Integer = 0
    Public MoveDate As String = ""
    Public MoveTime As String = ""
    Public PermissionString As String = ""
    Public FinancialID As String
    Public doc As String = ""
    Public Ty As String = ""
    Public DaRep As String = ""
    Public FYear As Boolean = False

    Public CuID As String = ""

    Public currentLanguage As String = ""
End Module
