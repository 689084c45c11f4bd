''' <summary>
''' Gives the Crystal Reports cache a way to build RptReportPayrollStatmentTotal documents:
''' CreateReport makes a new one on each call and passes it this component's Site. The cache
''' properties are fixed values whose setters discard input, so the totals report is always
''' cacheable, keeps its own logon info, expires after the library's default timeout and supplies no
''' custom key.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedRptReportPayrollStatmentTotal
Inherits System.ComponentModel.Component
Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
      Dim rDoc As RptReportPayrollStatmentTotal
      rDoc = New RptReportPayrollStatmentTotal
      ' Only the Site is carried over, and every other setting on the new document is left as its
      ' constructor made it.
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
            ' Returns without storing, so the timeout read back is always the library default.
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
