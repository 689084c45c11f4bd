''' <summary>
''' Session values of the Classes part, filled by ClsClasses.Setvalues from MainMDI.SetModuleValues.
''' </summary>
Module ModClasses
    Public SqlConstring As String = ""
    Public currentLanguage As String = "ar-Sa"
    Public UserLoginID As String = ""
    Public BranchID As String = ""
    Public FinancialID As String = ""
    Public FYear As String = ""
    ' "0": one journal voucher per posted document; "1": all documents of one posting run go into
    ' the voucher whose MoveID is held in GaidPostNo ("" until the first one is written).
    Public PostGaidOnly As String = "0"
    Public GaidPostNo As String = ""
End Module
