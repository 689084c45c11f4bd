''' <summary>
''' Copies the connection string, user, branch, financial year and other session values into the
''' ModFilesvb module fields. FYearR goes through CBool, so it must be "True", "False" or a number.
''' Other text throws after the first four values are set and before the six that follow it.
''' </summary>
Public Class ClsFiles
    ''' <summary>
    ''' Overwrites all eleven shared session values on every call.
    ''' </summary>
    Public Sub Setvalues(ByVal ConStringR As String, ByVal UserIDR As String, ByVal BranchIDR As String, ByVal FinancialIDR As String, ByVal FYearR As String, ByVal currentLanguageR As String, ByVal DBNameR As String, ByVal DbPathR As String, ByVal AppTypR As String, ByVal UserIdRemoteR As String, ByVal UserPasswordRemoteR As String)
        ModFilesvb.SqlConstring = ConStringR
        ModFilesvb.UserLoginID = UserIDR
        ModFilesvb.BranchID = BranchIDR
        ModFilesvb.FinancialID = FinancialIDR
        ModFilesvb.FYear = CBool(FYearR)
        ModFilesvb.currentLanguage = currentLanguageR
        ModFilesvb.DBName = DBNameR
        ModFilesvb.DbPath = DbPathR
        ModFilesvb.AppTyp = AppTypR
        ModFilesvb.UserIdRemote = UserIdRemoteR
        ModFilesvb.UserPasswordRemote = UserPasswordRemoteR
    End Sub
End Class
