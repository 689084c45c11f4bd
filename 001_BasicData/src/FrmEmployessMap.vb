Imports System.Data.SqlClient
''' <summary>
''' Read-only tree of the session branch's working employees under their direct managers
''' (EmployeesDetails.Manager, as FrmEmployee sets it). An employee whose manager is not among them
''' is a top node.
''' </summary>
Public Class FrmEmployessMap
    Dim Tb As New DataTable
    Private Sub FrmEmployessMap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Lang As String = If(currentLanguage = "ar-Sa", "A", "E")
        Dim Ad As New SqlDataAdapter("Select m.EmployeeCode,m.EmployeeName" & Lang & " as EmpName,m.DepartmentName" & Lang & " as DepName,isnull(m.Manager,'') as Manager from ViewManagerDep m inner join ViewEmployessStatus s on s.EmployeeCode=m.EmployeeCode where s.Active=0 and s.BranchID=@BranchID order by m.EmployeeCode", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
        Ad.Fill(Tb)
        TreeView1.Nodes.Clear()
        Dim Codes = Tb.Rows.Cast(Of DataRow).Select(Function(r) r("EmployeeCode").ToString).ToList
        For Each R As DataRow In Tb.Rows
            If Not Codes.Contains(R("Manager").ToString) Or R("Manager").ToString = R("EmployeeCode").ToString Then BuildNodes(TreeView1.Nodes, R, New List(Of String))
        Next
        TreeView1.ExpandAll()
    End Sub
    ''' <summary>Adds the employee and, under him, those he manages; Seen stops a circle of managers.</summary>
    Private Sub BuildNodes(ByVal Nodes As TreeNodeCollection, ByVal R As DataRow, ByVal Seen As List(Of String))
        Dim Code As String = R("EmployeeCode").ToString
        Seen.Add(Code)
        Dim Node As TreeNode = Nodes.Add(Code, " " & Code & " || " & R("EmpName").ToString & If(R("DepName").ToString = "", "", " (" & R("DepName").ToString & ")"))
        For Each C As DataRow In Tb.Select("Manager='" & Code.Replace("'", "''") & "'")
            If Not Seen.Contains(C("EmployeeCode").ToString) Then BuildNodes(Node.Nodes, C, Seen)
        Next
    End Sub
End Class
