''' <summary>
''' Session values of the Reports part, pushed by ClsReport.Setvalues, and the values one report
''' hands to FrmMainReport (ClsReport.SetvaluesForReport and the GetValue methods of the form).
''' </summary>
Module ModReports
    Public SqlConstring As String
    Public UserLoginID As String
    Public BranchID As String
    Public FinancialID As String
    Public FYear As Boolean = False
    Public NamBranch As String = ""

    Public cmd As String = ""
    Public Tbl As String = ""
    Public strReportPath As String = ""
    Public DSB As DataSet
    Public XValue As String
    Public XText As String = ""
    Public NameR As String = ""
    Public NameR1 As String = ""
    Public NameR2 As String = ""
    Public Ob As Object
End Module
