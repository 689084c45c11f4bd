' Stand-in for the Crystal Reports runtime, namespace CrystalDecisions.ReportSource (CrystalDecisions.ReportSource.dll):
' the interfaces the program's Cached* report wrappers implement. Nothing here caches.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Namespace ReportSource

    Public Interface IReportSource
        Function CreateReport() As ReportDocument
    End Interface

    Public Interface ICachedReport
        Inherits IReportSource

        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function GetCustomizedCacheKey(ByVal request As RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(2)

        Private Sub New()
        End Sub
    End Class

End Namespace
