Public Class ClsBasicData
    ''' <summary>
    ''' Overwrites the shared session values of this part on every call.
    ''' </summary>
    Public Sub Setvalues(ByVal ConStringR As String, ByVal UserIDR As String, ByVal BranchIDR As String, ByVal FYearR As String, ByVal currentLanguageR As String, ByVal FinancialIDR As String)
        ModBaiscData.SqlConstring = ConStringR
        ModBaiscData.UserLoginID = UserIDR
        ModBaiscData.BranchID = BranchIDR
        ModBaiscData.FYear = CBool(FYearR)
        ModBaiscData.currentLanguage = currentLanguageR
        ModBaiscData.FinancialID = FinancialIDR
    End Sub
End Class
