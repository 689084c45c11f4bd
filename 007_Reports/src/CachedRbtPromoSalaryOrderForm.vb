' Offers the RbtPromoSalaryOrderForm report to a report cache as a designer component.
' CreateReport builds a new report instance sharing this component's site. Three settable
' properties report cacheability, database logon sharing and the cache entry lifetime, with
' defaults of True, False and DEFAULT_TIMEOUT.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.[Shared]

''' <summary>
''' The icon comes from a report.bmp resource in the assembly that declares ExportOptions.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedRbtPromoSalaryOrderForm
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey

        ' Returns Nothing whatever the request holds, so no customized key is given.
        Return Nothing

    End Function

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As RbtPromoSalaryOrderForm = New RbtPromoSalaryOrderForm
        ' Every call yields a separate report that the caller owns. Its Site mirrors this
        ' component's Site, or Nothing if there is none.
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
    ''' Overridable, so a subclass may supply its own lifetime. The base setter keeps any TimeSpan
    ''' as given.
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
