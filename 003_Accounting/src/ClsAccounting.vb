Public Class ClsAccounting
    ''' <summary>
    ''' Overwrites the session values of ModAccounting; called from MainMDI.SetModuleValues.
    ''' </summary>
    Public Sub Setvalues(ByVal ConStringR As String, ByVal UserIDR As String, ByVal BranchIDR As String, ByVal FinancialIDR As String, ByVal FYearR As String, ByVal currentLanguageR As String)
        ModAccounting.SqlConstring = ConStringR
        ModAccounting.UserLoginID = UserIDR
        ModAccounting.BranchID = BranchIDR
        ModAccounting.FinancialID = FinancialIDR
        ModAccounting.FYear = CBool(FYearR)
        ModAccounting.currentLanguage = currentLanguageR
    End Sub
End Class

''' <summary>
''' Permission numbers (character positions of UserDataPermissionHR.PermssisonString) of the
''' accounting screens' buttons. They sit in the accounting block beside the account statement's
''' Show (316) and Print (317).
''' </summary>
Public Enum Permissions As Integer
    MainAccountF3Edit = 318
End Enum

Public Enum PayRollPostPer As Integer
    AllowShow = 314
    AllowPost = 315
End Enum
