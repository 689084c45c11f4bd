Option Strict On
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed report for the embedded RptReportPayrollStatmentTotal.rpt layout; every overridden
''' property is a constant whose setter does nothing.
''' </summary>
Public Class RptReportPayrollStatmentTotal
    Inherits ReportClass

    Public Sub New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "RptReportPayrollStatmentTotal.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' Lookup name of the layout resource: the prefix Reports, a dot, then the file name
            ' ResourceName returns.
            Return "Reports.RptReportPayrollStatmentTotal.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class
