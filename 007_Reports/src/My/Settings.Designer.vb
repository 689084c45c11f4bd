Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The connection strings the table adapters of DSReport read. The adapters come from several
    ''' older projects under several names; every name gives the session's connection (ModReports).
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings

        Private Shared defaultInstance As New MySettings

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        Public ReadOnly Property C_LantevoConnectionString() As String
            Get
                Return ModReports.SqlConstring
            End Get
        End Property

        Public ReadOnly Property Accounting_HRConnectionString1() As String
            Get
                Return ModReports.SqlConstring
            End Get
        End Property

        Public ReadOnly Property TrusteeConnectionString() As String
            Get
                Return ModReports.SqlConstring
            End Get
        End Property

        Public ReadOnly Property InventorConnectionString() As String
            Get
                Return ModReports.SqlConstring
            End Get
        End Property

        Public ReadOnly Property Prodction_2017ConnectionString() As String
            Get
                Return ModReports.SqlConstring
            End Get
        End Property
    End Class
End Namespace
