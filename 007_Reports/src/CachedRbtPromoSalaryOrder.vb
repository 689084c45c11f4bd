' Offers the RbtPromoSalaryOrder report to a report cache as a designer component. CreateReport
' returns a newly built report that shares this component's site. The three properties are simple
' stored values that the cache reads: whether to cache, whether to share database logon details,
' and for how long.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.[Shared]

<ToolboxBitmap(GetType(CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedRbtPromoSalaryOrder
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey

        ' The request is never inspected. Nothing comes back in all cases, so this class adds no
        ' custom cache key.
        Return Nothing

    End Function

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As RbtPromoSalaryOrder = New RbtPromoSalaryOrder
        ' Site is copied so the report sees the same container as this component, or Nothing when
        ' unsited.
        report.Site = Me.Site
        Return report
    End Function

    Private _IsCacheable As Boolean = True

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return Me._IsCacheable
        End Get
        Set(ByVal Value As Boolean)
            Me._IsCacheable = Value
        End Set
    End Property

    ''' <summary>
    ''' False by default. Like the other settings, it is stored exactly as set.
    ''' </summary>
    Private _ShareDBLogonInfo As Boolean = False

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return Me._ShareDBLogonInfo
        End Get
        Set(ByVal Value As Boolean)
            Me._ShareDBLogonInfo = Value
        End Set
    End Property

    ''' <summary>
    ''' Initialised from CachedReportConstants.DEFAULT_TIMEOUT. Zero or negative spans are accepted
    ''' because the setter does no checks.
    ''' </summary>
    Private _CacheTimeOut As TimeSpan = CachedReportConstants.DEFAULT_TIMEOUT
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return Me._CacheTimeOut
        End Get
        Set(ByVal Value As TimeSpan)
            Me._CacheTimeOut = Value
        End Set
    End Property

End Class
