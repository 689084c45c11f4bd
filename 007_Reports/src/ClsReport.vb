Public Class ClsReport
    ''' <summary>
    ''' Overwrites the shared session values on every call. NamBranchR is the branch name printed in
    ''' the report header.
    ''' </summary>
    Public Sub Setvalues(ByVal ConStringR As String, ByVal UserIDR As String, ByVal BranchIDR As String, ByVal FinancialIDR As String, ByVal FYearR As String, ByVal NamBranchR As String)
        ModReports.SqlConstring = ConStringR
        ModReports.UserLoginID = UserIDR
        ModReports.BranchID = BranchIDR
        ModReports.FinancialID = FinancialIDR
        ModReports.FYear = CBool(FYearR)
        ModReports.NamBranch = NamBranchR
    End Sub
    ''' <summary>
    ''' Sets what the next FrmMainReport shows: an empty cmd leaves the table of ds as the caller
    ''' filled it; otherwise cmd is filled into the table named tableName of ds.
    ''' </summary>
    Public Sub SetvaluesForReport(ByVal cmdR As String, ByVal ds As DataSet, ByVal strReportPathR As String, ByVal TblR As String)
        ModReports.cmd = cmdR
        ModReports.DSB = ds
        ModReports.strReportPath = strReportPathR
        ModReports.Tbl = TblR
    End Sub
    ''' <summary>
    ''' A report of parameters only: no data query, and a data set that holds just the company
    ''' header.
    ''' </summary>
    Public Sub SetvaluesForReport1(ByVal strReportPathR As String)
        ModReports.cmd = ""
        ModReports.DSB = New DSReport
        ModReports.strReportPath = strReportPathR
        ModReports.Tbl = ""
    End Sub
End Class
