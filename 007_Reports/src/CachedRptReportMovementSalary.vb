''' <summary>
''' Supplies RptReportMovementSalary to the Crystal Reports cache, building a separate document on
''' each CreateReport call and giving it this component's Site. Every cache setting is hard-wired:
''' cacheable is always True, logon sharing always False, the timeout is the library default, and no
''' custom key is ever built, whatever a caller assigns.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedRptReportMovementSalary
Inherits System.ComponentModel.Component
Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
      Dim rDoc As RptReportMovementSalary
      rDoc = New RptReportMovementSalary
      rDoc.Site = Me.Site
      Return rDoc
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable 
        Get
            Return True 
        End Get
        Set (ByVal value As Boolean)
            ' The value is dropped, so the getter's True is the only result anyone reads.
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
            ' Reads the library's default constant on each get, so no per-instance timeout can be
            ' stored.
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
