''' <summary>
''' Copies ten values from the caller into shared ModSetting fields, where the rest of the program
''' reads them. FYearR goes through CBool, so it must be "True", "False" or numeric text, or the
''' call throws InvalidCastException.
''' </summary>
Public Class ClsSetting
    Public Sub Setvalues(ByVal ConStringR As String, ByVal UserIDR As String, ByVal BranchIDR As String, ByVal FYearR As String, ByVal currentLanguageR As String, ByVal DBNameLocalR As String, ByVal DbPathR As String, ByVal AppTypR As String, ByVal UserIdRemoteR As String, ByVal UserPasswordRemoteR As String)
        ModSetting.SqlConstring = ConStringR
        ModSetting.UserLoginID = UserIDR
        ModSetting.BranchID = BranchIDR
        ModSetting.FYear = CBool(FYearR)
        ModSetting.currentLanguage = currentLanguageR
        ModSetting.DBName = DBNameLocalR
        ModSetting.DbPath = DbPathR
        ModSetting.AppTyp = AppTypR
        ModSetting.UserIdRemote = UserIdRemoteR
        ModSetting.UserPasswordRemote = UserPasswordRemoteR
    End Sub
End Class
