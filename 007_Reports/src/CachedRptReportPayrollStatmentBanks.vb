''' <summary>
''' Wraps RptReportPayrollStatmentBanks for the Crystal Reports cache, where each CreateReport call
''' builds a new document carrying this component's Site. The cache behaviour cannot be changed at
''' runtime because each setter ignores its value: the report is always cacheable, does not share
''' database logon info, keeps the library's default timeout and returns no custom cache key.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedRptReportPayrollStatmentBanks
Inherits System.ComponentModel.Component
Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
      Dim rDoc As RptReportPayrollStatmentBanks
      rDoc = New RptReportPayrollStatmentBanks
      ' A fresh instance is created each time, so nothing set on an earlier document reaches a
      ' later one.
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
         ' Always False, and the empty setter means assigning True has no effect.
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
       key = Nothing
       Return key
   End Function

End Class
