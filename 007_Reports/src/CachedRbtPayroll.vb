' Exposes the RbtPayRoll report to a report cache as a designer component. CreateReport returns a
' new report tied to this component's site. IsCacheable, ShareDBLogonInfo and CacheTimeOut are
' plain stored settings that the cache reads to decide whether and how long to keep an entry.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.[Shared]

<ToolboxBitmap(GetType(CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedRbtPayRoll
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey

        ' The request argument is ignored and Nothing is returned, so the cache gets no custom key
        ' from this class.
        Return Nothing

    End Function

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As RbtPayRoll = New RbtPayRoll
        ' Nothing here keeps the new report, so the caller owns it. Site carries over the designer
        ' container, or Nothing when unsited.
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

    ''' <summary>
    ''' Starts at CachedReportConstants.DEFAULT_TIMEOUT. The setter accepts any value unchecked.
    ''' </summary>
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
