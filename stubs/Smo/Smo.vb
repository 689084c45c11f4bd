' Stand-in for SQL Server Management Objects (SMO: Microsoft.SqlServer.Management.Smo), whose NuGet package needs
' Windows-only native SqlClient parts. Only Server(name), Server.Databases(name) and Database.ExecuteNonQuery(script):
' the script runs through System.Data.SqlClient against that database of that server, batch by batch, split on the
' lines that hold only GO; the first failing batch stops it with its error. The program makes Server(name) without
' a login, which SMO answers with Windows (integrated) authentication: so does this stand-in on Windows. Elsewhere
' Mono's SqlClient can't log in that way, so it logs in as the SQL login sa/sa of the SQL Server stand-in (stubs/SqlServer).
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Public Class Server

    Public Sub New(ByVal name As String)
        Me.Name = name
        Databases = New DatabaseCollection(Me)
    End Sub

    Public ReadOnly Property Name As String
    Public ReadOnly Property Databases As DatabaseCollection

    Friend Function ConnectionString(ByVal database As String) As String
        Dim builder As New SqlConnectionStringBuilder()
        builder.DataSource = Name
        builder.InitialCatalog = database
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            builder.IntegratedSecurity = True
        Else
            builder.UserID = "sa"
            builder.Password = "sa"
        End If
        Return builder.ConnectionString
    End Function

End Class

Public Class DatabaseCollection
    Private ReadOnly _server As Server

    Friend Sub New(ByVal server As Server)
        _server = server
    End Sub

    Default Public ReadOnly Property Item(ByVal name As String) As Database
        Get
            Return New Database(_server, name)
        End Get
    End Property
End Class

Public Class Database

    Friend Sub New(ByVal parent As Server, ByVal name As String)
        Me.Parent = parent
        Me.Name = name
    End Sub

    Private ReadOnly Parent As Server
    Private ReadOnly Name As String

    Public Sub ExecuteNonQuery(ByVal sqlCommand As String)
        Using connection As New SqlConnection(Parent.ConnectionString(Name))
            connection.Open()
            For Each batch As String In Regex.Split(sqlCommand, "^[ \t]*GO[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If batch.Trim() = "" Then Continue For
                Using command As New SqlCommand(batch, connection)
                    command.CommandTimeout = 600
                    command.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

End Class
