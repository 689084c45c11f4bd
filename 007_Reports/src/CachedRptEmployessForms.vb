Imports System.ComponentModel

''' <summary>
''' Component that lets a report cache or viewer build RptEmployessForms on demand. Every policy
''' value below is fixed, and every setter discards what is assigned.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedRptEmployessForms
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.IReportSource.CreateReport
        ' Each call builds a new RptEmployessForms, so parameter values set on one instance do not
        ' carry into the next.
        Dim rpt As New RptEmployessForms
        ' This gives the report the same site as this component, so both see one container. Site
        ' is Nothing when the component has not been sited.
        rpt.Site = Site
        Return rpt
    End Function

    ' Indicates if this report should be cached
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ' Indicates if the same instance of a report object can be used for multiple threads. 
    ' Setting this to true will alleviate the creation of multiple instances of the report
    ' but only one thread can process the report at any one time.
    ' Setting this to false will possibly create multiple instances of the report but 
    ' multiple threads can process the report concurrently.
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ' How long should this report be held in cache. 
    ' This is longest period that report will be held in cache. If there are no hits
    ' the report will be discarded
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    ' Gets a cache key. Please see the help topic "Providing a Cache Key"
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' This is always Nothing, and nothing from the request goes into a key.
        Dim key As String = Nothing
        Return key
    End Function

End Class
