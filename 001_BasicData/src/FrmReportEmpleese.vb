' Lets the user filter the employee list by branch, department, status, category, nationality,
' sponsor, cost center, active state and employee code, then either show the matches in the grid,
' open them in a report window, or print one barcode label per grid row. BTNPRINTED and
' LoadEmployees build the same WHERE clause from the combo boxes, in which a selected value of 0
' means no filter. On load, FillComboBoxes must run before GetEmp, because GetEmp reads the branch
' selection to scope the employee and cost-center lists. Choosing a branch later calls GetEmp
' again.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports Reports
Imports Classes
Imports FilesManager


Public Class FrmReportEmpleese
    ''' <summary>
    ''' BtnFind is tied to permission code 306 and BtnPrint to 305. PermissionString must already be
    ''' loaded, which the Load handler does just before this call.
    ''' </summary>
    Private Sub SetThisFormPermissions()
		Dim ObjSPermissions As New ClsPermissions
		BtnFind.Enabled = ObjSPermissions.HasPermission(PermissionString, 306)
		BtnPrint.Enabled = ObjSPermissions.HasPermission(PermissionString, 305)
	End Sub
	Dim X As Boolean = True
	''' <summary>
	''' Clears the text of every TextBox and ComboBox on the form and inside each direct child
	''' container. Controls nested deeper than that keep their text.
	''' </summary>
	Private Sub CLEARDATA()
		' TEXT BOXES
		Dim Cit
		For Each Cit In Me.Controls
			If TypeOf Cit Is TextBox Or TypeOf Cit Is ComboBox Then Cit.Text = ""
			For Each SCit As Control In Cit.Controls
				If TypeOf SCit Is TextBox Or TypeOf SCit Is ComboBox Then SCit.Text = ""
			Next
		Next
	End Sub
	''' <summary>
	''' Enter is turned into a Tab so focus moves to the next field. F4 and F7 act only when their
	''' button is enabled, so permissions apply to the shortcuts too. Only Escape returns True.
	''' Other keys still pass to the base handler.
	''' </summary>
	Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
		If (keyData = Keys.Enter) Then
			SendKeys.Send("{TAB}")
		End If
		If keyData = Keys.F4 Then
			If BtnPrint.Enabled Then
				BTNPRINTED()
			Else
			End If
		End If
		If keyData = Keys.F7 Then
			If BtnFind.Enabled Then
				LoadEmployees()
			Else
			End If
		End If
		If keyData = Keys.Escape Then
			If BtnExit.Enabled Then
				Me.Close()
				Return True
			Else
			End If
		End If
		Return MyBase.ProcessCmdKey(msg, keyData)
	End Function
	Dim Clsmain As New ClsClasses
	Dim PermData As New ClsPermissions
    ''' <summary>
    ''' The " and ..." fragments are appended to "where BranchID &lt;&gt;0", so each active filter
    ''' narrows the result. For example, department 3 with CmbTypeEmp index 2 adds " and
    ''' DepartmentID =3 And Active  =1". The employee code is the one text value, so its quotes are
    ''' doubled before it goes into the SQL.
    ''' </summary>
    Function BTNPRINTED()
		Try
			Dim sql As String = ""
			Dim Cost As String = ""
			Dim Ds As New DSReport
			If CmbEmpNo.SelectedValue <> 0 Then
				Cost += " and EmployeeCode ='" & CmbEmpNo.Text.Replace("'", "''") & "'"
			End If
			If CmbJobDepartment.SelectedValue <> 0 Then
				Cost += " and DepartmentID =" & CmbJobDepartment.SelectedValue & ""
			End If
			If CmbStatus.SelectedValue <> 0 Then
				Cost += " and Status =" & CmbStatus.SelectedValue & ""
			End If
			If CmbEmpCategory.SelectedValue <> 0 Then
				Cost += " and CategoryID =" & CmbEmpCategory.SelectedValue & ""
			End If
			If CmbNationality.SelectedValue <> 0 Then
				Cost += " and Nationality =" & CmbNationality.SelectedValue & ""
			End If
			If CmbBranchName.SelectedValue = 0 Then
			Else
				Cost += " And BranchID  =" & CmbBranchName.SelectedValue & ""

			End If
			If CmbSponsorName.SelectedValue = 0 Then
			Else
				Cost += " And SponsorNameID  =" & CmbSponsorName.SelectedValue & ""
			End If
			If CmbCostCenter.SelectedValue = "0" Then
			Else
				' The text from LoadTreeCostCenter is placed as is inside "in (...)", so it must
				' be a comma-separated list of IDs.
				Dim Sb As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
				Cost += " and CostCenterID  in (" & Sb & ") "
			End If
			' Index 0 adds no Active condition, index 1 adds Active = 0, and index 2 adds Active =
			' 1.
			If CmbTypeEmp.SelectedIndex = 0 Then

			ElseIf CmbTypeEmp.SelectedIndex = 1 Then
				Cost += " And Active  =0"
			ElseIf CmbTypeEmp.SelectedIndex = 2 Then
				Cost += " And Active  =1"
			End If

			Dim EmployeeNameC As String = ""
			Dim GenderC As String = ""
			Dim AddressC As String = ""
			Dim NameProfessionsC As String = ""
			' The columns for the current language are aliased to the fixed names EmployeeNameA,
			' AddressA, GenderA and NameProfessionsA. This lets the same report fields work in
			' both languages.
			If currentLanguage = "ar-Sa" Then
				EmployeeNameC = "EmployeeNameA"
				GenderC = "GenderA"
				AddressC = "AddressA"
				NameProfessionsC = "NameProfessionsA"
			Else
				EmployeeNameC = "EmployeeNameE"
				GenderC = "GenderE"
				AddressC = "AddressE"
				NameProfessionsC = "NameProfessionsE"
			End If
			' ResidenceExpires is the latest EndNewDate among the employee's PassportData rows
			' with TypeID 1. Sorting uses convert(int, EmployeeCode), so numeric order holds, for
			' example "9" before "10".
			sql = "Select EmployeeCode,BranchID," & EmployeeNameC & " as  EmployeeNameA," &
				  AddressC & " as AddressA,Mobile,DOBGR," & GenderC & " as GenderA,ResidenceNo,CConNameArb," &
				  NameProfessionsC & " as NameProfessionsA,SName,PassportNo,(select max(EndNewDate) from PassportData where PassportData.EmployeeCode=ViewEmployees.EmployeeCode and PassportData.TypeID=1) as ResidenceExpires,DepartmentNameA,DepartmentNameE,BWBrWaName " _
				  & "from ViewEmployees where BranchID <>0 " & Cost & " Order by convert(int,EmployeeCode) "
			Dim Strpath As String = ""
            If currentLanguage = "ar-Sa" Then
                Strpath = Application.StartupPath & "\RptReportAllEmployeesDetails.rpt"
            ElseIf currentLanguage = "en-Us" Then
                Strpath = Application.StartupPath & "\RptReportAllEmployeesDetails.rpt"
            End If

            ' The query, the empty DSReport dataset and the report path go to
            ' ClsReport.SetvaluesForReport under the table name "ViewEmployees". A new
            ' FrmMainReport is then shown.
            Dim Rprt As New ClsReport
			Rprt.SetvaluesForReport(sql, Ds, Strpath, "ViewEmployees")
			Dim frmm As New FrmMainReport
			frmm.Show()

        Catch ex As Exception

        End Try


    End Function
    ''' <summary>
    ''' Prints one BarcodeItems.rpt job for each grid row, indexes 0 to Rows.Count - 1. Each job
    ''' uses a fresh connection, dataset and ReportDocument. An exception stops the loop, so rows
    ''' after the failing one are not printed.
    ''' </summary>
    Function BTNPRINTEDBarcode()
        Try
			Dim Row As Integer = DataGridView1.Rows.Count - 1
			For i = 0 To Row
				Dim sql As String = "Select EmployeeCode, EmployeeNameA from ViewEmployees where EmployeeCode=@EmployeeCode"

				Dim frmm As New FrmMainReport
				Dim rprt As New ReportDocument
				Dim OrderReportPath As String
				Dim Conn As New SqlConnection(SqlConstring)
				Dim Ds As New DataSet
				Dim cmd As New SqlDataAdapter(sql, Conn)
				' The code comes from the row's EmployeeCode cell and is passed as a parameter, so
				' each query returns only that employee.
				cmd.SelectCommand.Parameters.AddWithValue("@EmployeeCode", DataGridView1.Rows(i).Cells("EmployeeCode").Value.ToString)
				Ds.Clear()

				cmd.Fill(Ds, "ViewEmployees")

				OrderReportPath = Application.StartupPath & "\BarcodeItems.rpt"
				rprt.Load(OrderReportPath)
				rprt.SetDataSource(Ds)
				' Prints one collated copy. The start and end page values of 0 ask for all pages.
				rprt.PrintToPrinter(1, True, 0, 0)
				rprt.Dispose()
				Conn.Close()
			Next
        Catch ex As Exception

        End Try


    End Function
    ''' <summary>
    ''' These are kept at form level, so the adapter and its command builder outlive the
    ''' LoadEmployees call. Tb stays bound to the grid between searches.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim Tb As New DataTable
    Private Sub LoadEmployees()
        Try
            Dim Cost As String = ""
            If CmbEmpNo.SelectedValue <> 0 Then
                Cost += " and EmployeeCode =@EmployeeCode"
            End If
            If CmbJobDepartment.SelectedValue <> 0 Then
                Cost += " and DepartmentID =" & CmbJobDepartment.SelectedValue & ""
            End If
            If CmbStatus.SelectedValue <> 0 Then
                Cost += " and Status =" & CmbStatus.SelectedValue & ""
            End If
            If CmbEmpCategory.SelectedValue <> 0 Then
                Cost += " and CategoryID =" & CmbEmpCategory.SelectedValue & ""
            End If
            If CmbNationality.SelectedValue <> 0 Then
                Cost += " and Nationality =" & CmbNationality.SelectedValue & ""
            End If
			If CmbBranchName.SelectedValue = 0 Then
			Else
				Cost += " And BranchID  =" & CmbBranchName.SelectedValue & ""

			End If
			If CmbSponsorName.SelectedValue = 0 Then
			Else
				Cost += " And SponsorNameID  =" & CmbSponsorName.SelectedValue & ""

			End If
			If CmbCostCenter.SelectedValue = "0" Then
			Else
				Dim Sb As String = Clsmain.LoadTreeCostCenter(CmbCostCenter.SelectedValue, "")
				Cost += " and CostCenterID  in (" & Sb & ") "
			End If
			If CmbTypeEmp.SelectedIndex = 0 Then

			ElseIf CmbTypeEmp.SelectedIndex = 1 Then
				Cost += " And Active  =0"
			ElseIf CmbTypeEmp.SelectedIndex = 2 Then
				Cost += " And Active  =1"
			End If

			Dim EmployeeNameC As String = ""
			Dim GenderC As String = ""
			Dim AddressC As String = ""
			Dim NameProfessionsC As String = ""
			If currentLanguage = "ar-Sa" Then
				EmployeeNameC = "EmployeeNameA"
				GenderC = "GenderA"
				AddressC = "AddressA"
				NameProfessionsC = "NameProfessionsA"
			Else
				EmployeeNameC = "EmployeeNameE"
				GenderC = "GenderE"
				AddressC = "AddressE"
				NameProfessionsC = "NameProfessionsE"
			End If
			Ad = New SqlDataAdapter("Select EmployeeCode," & EmployeeNameC & " as  EmployeeNameA," & AddressC & " as AddressA,Mobile,DOBGR," & GenderC & " as GenderA,ResidenceNo,CConNameArb," & NameProfessionsC & " as NameProfessionsA,SName,PassportNo,(select max(EndNewDate) from PassportData where PassportData.EmployeeCode=ViewEmployees.EmployeeCode and PassportData.TypeID=1) as ResidenceExpires from ViewEmployees where BranchID<>0 " & Cost & " Order by convert(int,EmployeeCode) ", SqlConstring)
            ' The parameter is added only when the clause above used it. Adding it in any other
            ' case would leave the query without a placeholder for it.
            If CmbEmpNo.SelectedValue <> 0 Then
                Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            End If
            cmd = New SqlCommandBuilder(Ad)
            ' Clearing the same table before Fill replaces the old rows instead of adding to them,
            ' and the grid keeps the same data source.
            Tb.Clear()
            Ad.Fill(Tb)
            DataGridView1.DataSource = Tb

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Each query puts the current language's name column second and the other language's name
    ''' third. After each fill, the selection is set to 0, which the filter code reads as "no
    ''' filter".
    ''' </summary>
    Sub FillComboBoxes()
        Dim sql As String
		Dim ds As New DataSet
		If currentLanguage = "ar-Sa" Then
			sql = "SELECT CategoryID,CategoryNameA,CategoryNameE FROM EmployeeCategory"
		Else
			sql = "SELECT CategoryID,CategoryNameE,CategoryNameA FROM EmployeeCategory"
		End If
		Clsmain.filldataset(CmbEmpCategory, ds, sql, "1")
		CmbEmpCategory.SelectedValue = 0
		Dim ds2 As New DataSet
		If currentLanguage = "ar-Sa" Then
			sql = "SELECT DepartmentID,DepartmentNameA,DepartmentNameE FROM Departments"
		Else
			sql = "SELECT DepartmentID,DepartmentNameE,DepartmentNameA FROM Departments"
		End If
		Clsmain.filldataset(CmbJobDepartment, ds2, sql, "1")
		CmbJobDepartment.SelectedValue = 0
		Dim ds3 As New DataSet
		If currentLanguage = "ar-Sa" Then
			sql = "SELECT StTypeID,StTypeNameA,StTypeNameE FROM EmpStatus"
		Else
			sql = "SELECT StTypeID,StTypeNameE,StTypeNameA FROM EmpStatus"
		End If
		Clsmain.filldataset(CmbStatus, ds3, sql, "1")
		CmbStatus.SelectedValue = 0
		Dim ds4 As New DataSet
		If currentLanguage = "ar-Sa" Then
			sql = "SELECT CountryID,CConNameArb,CConNameEng FROM Country"
		Else
			sql = "SELECT CountryID,CConNameEng,CConNameArb FROM Country"
		End If
		Clsmain.filldataset(CmbNationality, ds4, sql, "1")
		CmbNationality.SelectedValue = 0
		Dim Ds5 As New DataSet
		' The branch and sponsor queries repeat one name column, so both languages get the same
		' text.
		sql = "SELECT BWCode,BWBrWaName,BWBrWaName FROM BranchsAndWarehouse where BWType=0"
		Clsmain.filldataset(CmbBranchName, Ds5, sql, "1")
		CmbBranchName.SelectedValue = 0
		Dim Ds6 As New DataSet
		sql = "SELECT SNo,SName,SName FROM Sponsors"
		Clsmain.filldataset(CmbSponsorName, Ds6, sql, "1")
		CmbSponsorName.SelectedValue = 0

	End Sub
	''' <summary>
	''' Rebuilds the employee code, employee name and cost-center lists. When a branch is chosen,
	''' they are limited to that branch. With branch 0, every employee with Active = 0 and every
	''' cost center with MFrmValue = 5 is listed.
	''' </summary>
	Public Sub GetEmp()
		Dim sql As String
		Dim ds As New DataSet
		If CmbBranchName.SelectedValue = 0 Then
			sql = "SELECT EmployeeCode,EmployeeCode,EmployeeCode FROM ViewEmployessStatus where Active=0"
		Else
			sql = "SELECT EmployeeCode,EmployeeCode,EmployeeCode FROM ViewEmployessStatus where BranchID=" & CmbBranchName.SelectedValue & " and Active=0"
		End If

		Clsmain.filldataset(CmbEmpNo, ds, sql, "1")
		CmbEmpNo.SelectedValue = 0
		Dim ds2 As New DataSet
		If currentLanguage = "ar-Sa" Then
			If CmbBranchName.SelectedValue = 0 Then
				sql = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM ViewEmployessStatus where Active=0"
			Else
				sql = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM ViewEmployessStatus where BranchID=" & CmbBranchName.SelectedValue & " and Active=0"
			End If
		Else
			If CmbBranchName.SelectedValue = 0 Then
				sql = "SELECT EmployeeCode,EmployeeNameE,EmployeeNameA FROM ViewEmployessStatus where Active=0"
			Else
				sql = "SELECT EmployeeCode,EmployeeNameE,EmployeeNameA FROM ViewEmployessStatus where BranchID=" & CmbBranchName.SelectedValue & " and Active=0"
			End If
		End If
		Clsmain.filldataset(CmbEmpName, ds2, sql, "1")
		CmbEmpName.SelectedValue = 0
		Dim Ds5 As New DataSet
		If CmbBranchName.SelectedValue = 0 Then
			sql = "SELECT MDCode,MName FROM MainData where MFrmValue=5"
			' The cost-center combo is filled with mode "5" and reset with the string "0". The
			' filter code compares it to "0" in the same way.
			Clsmain.filldataset(CmbCostCenter, Ds5, sql, "5")
			CmbCostCenter.SelectedValue = "0"
		Else
			sql = "SELECT MDCode,MName FROM MainData where MFrmValue=5 and MBranchID=" & CmbBranchName.SelectedValue & ""
			Clsmain.filldataset(CmbCostCenter, Ds5, sql, "5")
			CmbCostCenter.SelectedValue = "0"
		End If
	End Sub
	Private Sub BtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFind.Click
		LoadEmployees()
	End Sub

	''' <summary>
	''' Pressing Ctrl sets EmpS to "1" and opens the employee search dialog modally. The code left
	''' in EmployeeCodeR is then copied into the code box.
	''' </summary>
	Private Sub CmbEmpNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbEmpNo.KeyUp
		On Error Resume Next
		Select Case e.KeyCode
			Case Keys.ControlKey
				EmpS = "1"
				Dim SC As New FrmSearchEmployees
				SC.ShowDialog()
				CmbEmpNo.Text = EmployeeCodeR
			Case Else
		End Select
	End Sub
	''' <summary>
	''' Looks up the employee name that matches the typed or selected code in the current language.
	''' A selected value of 0 first resets the name box to its 0 entry.
	''' </summary>
	Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
		Try
			If CmbEmpNo.SelectedValue = 0 Then
				CmbEmpName.SelectedValue = 0
			End If
			If currentLanguage = "ar-Sa" Then
				CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
			Else
				CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
			End If

		Catch ex As Exception

		End Try
	End Sub
	''' <summary>
	''' Works like the Ctrl search on the code box, and the result also lands in CmbEmpNo.
	''' </summary>
	Private Sub CmbEmpName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbEmpName.KeyUp
		On Error Resume Next
		Select Case e.KeyCode
			Case Keys.ControlKey
				EmpS = "1"
				Dim SC As New FrmSearchEmployees
				SC.ShowDialog()
				CmbEmpNo.Text = EmployeeCodeR
			Case Else
		End Select
	End Sub

	''' <summary>
	''' This is the reverse lookup, from name to code. Because it handles SelectionChangeCommitted,
	''' it runs only on user choices. Setting CmbEmpName.Text from the code handler does not start a
	''' loop back.
	''' </summary>
	Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
		Try
			If CmbEmpName.SelectedValue = 0 Then
				CmbEmpNo.SelectedValue = 0
			End If
			If currentLanguage = "ar-Sa" Then
				CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
			Else
				CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)
			End If
		Catch ex As Exception

		End Try

	End Sub

	Private Sub FrmReportEmpleese_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		FillComboBoxes()
		CmbTypeEmp.SelectedIndex = 0
		GetEmp()
		' The permission string is read for the logged-in user and branch before
		' SetThisFormPermissions uses it.
		PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
		SetThisFormPermissions()
		' This runs last so that, when FYear is true, it turns BtnPrint off even if permission 305
		' enabled it.
		ArchiveFiles()
	End Sub
	Sub ArchiveFiles()
		If FYear Then
			BtnPrint.Enabled = False
		End If
	End Sub
	Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
		Me.Close()
	End Sub

	Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

	Private Sub CmbBranchName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranchName.SelectedIndexChanged

	End Sub

	''' <summary>
	''' Only a committed user choice reloads the branch-scoped lists. The SelectedValue = 0
	''' assignments in FillComboBoxes do not trigger it.
	''' </summary>
	Private Sub CmbBranchName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranchName.SelectionChangeCommitted
		GetEmp()
	End Sub

	''' <summary>
	''' The clicked row's code is stored in the shared EmployeeCodeR before FrmEmployee opens as a
	''' sibling MDI child.
	''' </summary>
	Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
		Try
			EmployeeCodeR = DataGridView1.CurrentRow.Cells("EmployeeCode").Value.ToString
			Dim p1 As New FrmEmployee
			p1.MdiParent = Me.MdiParent
			p1.Show()
		Catch ex As Exception
		End Try
	End Sub

    Private Sub BtnBarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBarcode.Click
        BTNPRINTEDBarcode()
    End Sub

    Private Sub CmbEmpName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectedIndexChanged

    End Sub

End Class
