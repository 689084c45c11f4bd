''' <summary>
''' Session values of the SettingSystem part, filled by ClsSetting.Setvalues from
''' MainMDI.SetModuleValues, and the registry names of the activation (as in the HR part's
''' ModInventory_Account).
''' </summary>
Module ModSetting
    Public SqlConstring As String = ""
    Public UserLoginID As String = ""
    Public BranchID As String = ""
    Public FYear As Boolean = False
    Public currentLanguage As String = ""
    Public DBName As String = ""
    Public DbPath As String = ""
    Public AppTyp As String = ""
    Public UserIdRemote As String = ""
    Public UserPasswordRemote As String = ""

    Public KeySTr As String = "KeyInvHR"
    Public KeySTrSC As String = "KeyInvScHR"
    Public ApplicationDemo As String = "INVDHR"
    Public ApplicationDemo1 As String = "WindowSys32"
    Public DateIn As String = "DateInvoice"
    Public NumberIn As String = "InvoiceNo"
    Public Active As String = "0X000000(0)"
End Module
