' Offers the RbtRepoertAttendanceArb report to a report cache as a designer component.
' CreateReport produces a new report bound to this component's site. IsCacheable, ShareDBLogonInfo
' and CacheTimeOut hold plain stored settings that the cache reads when deciding whether and how
' long to keep the report.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.[Shared]

<ToolboxBitmap(GetType(CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedRbtRepoertAttendanceArb
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey

        ' The request is ignored and Nothing is returned for all requests, so no custom key is
        ' supplied.
        Return Nothing

    End Function

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As RbtRepoertAttendanceArb = New RbtRepoertAttendanceArb
        ' Assigning Site gives the new report this component's container, or Nothing when this
        ' component has not been sited.
        report.Site = Me.Site
        Return report
    End Function

    ''' <summary>
    ''' Caching is on by default, and logon sharing below starts off.
    ''' </summary>
    Private _IsCacheable As Boolean = True

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return Me._IsCacheable
        End Get
        Set(ByVal Value As Boolean)
            Me._IsCacheable = Value
        End Set
    End Property

    Private _ShareDBLogonInfo As Boolean = False

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return Me._ShareDBLogonInfo
        End Get
        Set(ByVal Value As Boolean)
            Me._ShareDBLogonInfo = Value
        End Set
    End Property

    Private _CacheTimeOut As TimeSpan = CachedReportConstants.DEFAULT_TIMEOUT
    ''' <summary>
    ''' Defaults to DEFAULT_TIMEOUT. Any TimeSpan, zero or negative included, is stored unchecked.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return Me._CacheTimeOut
        End Get
        Set(ByVal Value As TimeSpan)
            Me._CacheTimeOut = Value
        End Set
    End Property

End Class
