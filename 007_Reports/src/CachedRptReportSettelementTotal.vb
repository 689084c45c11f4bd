''' <summary>
''' Provides RptReportSettelementTotal to the Crystal Reports cache, and each CreateReport call
''' yields a new document holding this component's Site. None of the cache settings can be changed
''' because every setter discards its value: the report is always cacheable, never shares database
''' logon info, keeps the library's default timeout and returns Nothing as its custom key.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedRptReportSettelementTotal
Inherits System.ComponentModel.Component
Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
      Dim rDoc As RptReportSettelementTotal
      rDoc = New RptReportSettelementTotal
      ' The document is built anew on every call, so two callers never receive the same instance
      ' from this method.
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
       ' Nothing is returned for every request, whatever the request context holds.
       key = Nothing
       Return key
   End Function

End Class
