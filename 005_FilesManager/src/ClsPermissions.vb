Public Class ClsPermissions
    ''' <summary>
    ''' A permission string holds one character per permission number: the N-th character "1"
    ''' grants permission N; any other character, or none, refuses it.
    ''' </summary>
    Public Function HasPermission(ByVal PermissionString As String, ByVal permissionNo As Integer) As Boolean
        Return Mid(PermissionString & "", permissionNo, 1) = "1"
    End Function
End Class
