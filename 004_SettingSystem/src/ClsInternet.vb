' Wraps four WinINet functions for the rest of the program: GetConnStatus asks Windows to
' autodial, ConnectToInternet only checks whether a connection already exists and dials nothing,
' and GetDisconnect hangs up an autodialed connection. The three methods keep no state between
' calls, so each can be called alone.
Imports System.Runtime.InteropServices
Public Class ClsInternet
    Const INTERNET_CONNECTION_MODEM As Integer = &H1
    Const INTERNET_CONNECTION_LAN As Integer = &H2
    Const INTERNET_CONNECTION_PROXY As Integer = &H4
    Const INTERNET_CONNECTION_MODEM_BUSY As Integer = &H8
    Const INTERNET_RAS_INSTALLED As Integer = &H10
    Const INTERNET_CONNECTION_OFFLINE As Integer = &H20
    Const INTERNET_CONNECTION_CONFIGURED As Integer = &H40
    Const INTERNET_AUTODIAL_FORCE_ONLINE As Integer = 1
    Const INTERNET_AUTODIAL_FORCE_UNATTENDED As Integer = 2
    Const INTERNET_AUTODIAL_FAILIFSECURITYCHECK As Integer = 4
    Const INTERNET_AUTODIAL_OVERRIDE_NET_PRESENT As Integer = 8
    Private Declare Auto Function InternetGetConnectedStateEx Lib "wininet.dll" (ByRef lpdwFlags As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpszConnectionName As String, ByVal dwNameLen As Integer, ByVal dwReserved As Integer) As Boolean
    Private Declare Auto Function InternetAutodial Lib "wininet.dll" (ByVal dwFlags As Integer, ByVal hwndParent As Integer) As Boolean
    Private Declare Auto Function InternetAutodialHangup Lib "wininet.dll" (ByVal dwReserved As Integer) As Boolean
    Private Declare Auto Function InternetHangUp Lib "wininet.dll" (ByVal dwConnection As Integer, ByVal dwReserved As Integer) As Boolean
    Public Function GetConnStatus(frm As Form) As Boolean

        ' Flags of zero select none of the autodial options; the form's handle is the parent
        ' window for any dial dialog.
        If InternetAutodial(0, frm.Handle.ToInt32) Then
            Return True
        Else
            Return False
        End If

    End Function
    Public Function ConnectToInternet() As Boolean
        Dim sConnName As String
        Dim iFlags As Integer
        ' If anything inside throws, the exception is swallowed and the function ends with the
        ' Boolean default, False.
        Try
            ' The API writes the connection name into this 256-character buffer, and its length is
            ' passed as the size limit.
            sConnName = Space$(256)
            ' iFlags receives connection-type bits but is never read; only the call's success is
            ' returned.
            If InternetGetConnectedStateEx(iFlags, sConnName, sConnName.Length, 0) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
        End Try
    End Function
    Public Function GetDisconnect() As Boolean
        ' Zero fills the reserved argument; this ends a connection opened through
        ' InternetAutodial.
        If InternetAutodialHangup(0) Then
            Return True
        Else
            Return False
        End If
    End Function


End Class
