Option Strict On
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Crystal report class bound to the embedded RptReportSettelementTotal.rpt layout, a separate file
''' from RbtReportSettelment.rpt.
''' </summary>
Public Class RptReportSettelementTotal
    Inherits ReportClass

    Public Sub New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "RptReportSettelementTotal.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Constant True; assignments are ignored.
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' Name the embedded layout is read under, Reports plus the ResourceName value;
            ' renaming the .rpt needs both strings changed.
            Return "Reports.RptReportSettelementTotal.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class
