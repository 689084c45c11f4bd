Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Lets the viewer build RptReportAttendanceAutomated on demand and keep it in its cache.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedRptReportAttendanceAutomated
	Inherits Component
	Implements ICachedReport


#Region " ICachedReport Methods "

	Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As [String] Implements ICachedReport.GetCustomizedCacheKey
		' The default cache key is produced by ReportClientDocument,
		' based on the name of the report file.
		' This method allows you to override the default cache key,
		' making it easier to cache multiple "dynamic" reports as
		' a single object in the cache.  The method is called each time
		' CrystalReportViewer processes a report request.  Return a
		' string to customize the cache key, or return null to indicate
		' no changes.
		Dim key As [String] = Nothing
		' The request is never read, so every request keeps the default key.
		Return key
	End Function

	Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
		Dim report As New RptReportAttendanceAutomated()
           ' Hands on this component's site, which is Nothing when the component sits in no
           ' container.
           report.Site = Me.Site
		Return report
	End Function

	Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
		Get
                   ' The setters here and below discard their value, so caching, timeout and
                   ' logon sharing stay fixed.
                   Return True
		End Get
		Set(value As Boolean)

		End Set
	End Property

	Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
		Get
			Return CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set(value As TimeSpan)

		End Set
	End Property

	Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
		Get
			Return False
		End Get
		Set(value As Boolean)

		End Set
	End Property

#End Region

End Class
