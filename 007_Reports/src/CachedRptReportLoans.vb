''' <summary>
''' Hands the Crystal Reports cache new RptReportLoans documents, each given this component's Site
''' when CreateReport runs. All cache properties return constants and ignore assignments, so the
''' loans report is always cacheable, keeps its own database logon info, expires after the library's
''' default timeout and has no custom cache key.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedRptReportLoans
Inherits System.ComponentModel.Component
Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
      Dim rDoc As RptReportLoans
      rDoc = New RptReportLoans
      ' The document is created per call, so callers never receive a shared instance from here.
      rDoc.Site = Me.Site
      Return rDoc
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable 
        Get
            Return True 
        End Get
        Set (ByVal value As Boolean)
            Return 
         End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
       Get
         Return False
       End Get
       Set (ByVal value As Boolean)
       End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut 
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set (ByVal value As TimeSpan)
            Return 
         End Set
    End Property

    Public Overridable Function GetCustomizedCacheKey(Byval request As CrystalDecisions.Shared.RequestContext) _
         As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
       Dim key As String
       ' Leaving the key Nothing means the request context is never read to shape a key.
       key = Nothing
       Return key
   End Function

End Class
