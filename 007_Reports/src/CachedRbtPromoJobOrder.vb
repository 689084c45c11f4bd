' Offers the RbtPromoJobOrder report to a report cache as a designer component. CreateReport
' builds a new instance that shares this component's site. Three stored flags state whether the
' report may be cached, whether database logon details are shared, and how long an entry lasts.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.[Shared]

''' <summary>
''' The toolbox bitmap is looked up as a report.bmp resource in the assembly of ExportOptions.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedRbtPromoJobOrder
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey

        ' Nothing is returned for every request, so no customized key is provided.
        Return Nothing

    End Function

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As RbtPromoJobOrder = New RbtPromoJobOrder
        ' A fresh report is made on every call. It gets this component's Site, which is Nothing
        ' when the component is not sited.
        report.Site = Me.Site
        Return report
    End Function

    ''' <summary>
    ''' The defaults are cacheable True and logon sharing False. All three settings are Overridable,
    ''' so a subclass can change them.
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
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return Me._CacheTimeOut
        End Get
        Set(ByVal Value As TimeSpan)
            Me._CacheTimeOut = Value
        End Set
    End Property

End Class
