' Offers the RbtReportStatusMonthes report to a report cache as a designer component. CreateReport
' returns a freshly built report that shares this component's site. The stored properties state
' whether caching is allowed, whether database logon details are shared, and the entry lifetime,
' defaulting to True, False and DEFAULT_TIMEOUT.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.[Shared]

<ToolboxBitmap(GetType(CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedRbtReportStatusMonthes
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey

        ' Whatever the request holds, Nothing is returned, so no custom key comes from this class.
        Return Nothing

    End Function

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As RbtReportStatusMonthes = New RbtReportStatusMonthes
        ' Site is copied so the new report shares this component's container, or gets Nothing when
        ' unsited. The caller owns each returned instance.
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
    ''' False by default, and the value is kept exactly as set.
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

    Private _CacheTimeOut As TimeSpan = CachedReportConstants.DEFAULT_TIMEOUT
    ''' <summary>
    ''' Overridable for subclasses. The base setter accepts any TimeSpan, including zero or
    ''' negative.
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
