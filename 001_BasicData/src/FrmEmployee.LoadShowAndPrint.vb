Partial Public Class FrmEmployee
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Deletes the employee whose code is in TxtEmployeeCode, after a Yes/No prompt. An empty code
    ''' only shows the SelectDeleteN message and does not touch the database.
    ''' </summary>
    Sub DELETEDRECORD()
        Dim Msgg As String

        If TxtEmployeeCode.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        Else
            ' MessageBoxDefaultButton.Button2 makes No the default choice, so pressing Enter on
            ' the prompt does not delete anything.
            Msgg = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If Msgg = vbYes Then
                ' The connection is opened before the Try block. A failure to open it therefore
                ' goes up to the caller instead of showing the NotDeleteN message.
                Dim SqlCon1 As New SqlClient.SqlConnection
                SqlCon1.ConnectionString = SqlConstring
                SqlCon1.Open()
                Dim sqlcomm As New SqlClient.SqlCommand
                sqlcomm.Connection = SqlCon1
                sqlcomm.CommandType = CommandType.Text
                Try
                    'Delete Item
                    sqlcomm.CommandText = "Delete from dbo.EmployeesDetails   where  EmployeeCode =@EmployeeCode"
                    sqlcomm.Parameters.AddWithValue("@EmployeeCode", TxtEmployeeCode.Text)
                    ' ExecuteNonQuery returns the number of rows removed. Zero means no row had
                    ' this code, so nothing is logged and the form keeps its data.
                    Dim z As Integer = sqlcomm.ExecuteNonQuery
                    If z > 0 Then
                        'AddMain Details
                        Clsmain.SaveAllTransfer("حذف موظف", 7, 2, TxtEmployeeCode.Text, 0)
                        CLEARDATA()
                    Else
                    End If
                Catch ex As Exception
                    ' Any error in the delete, the logging or the clearing ends here with a
                    ' generic message. The command and connection are still released by the lines
                    ' after End Try.
                    MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
                End Try
                ' These steps sit after the Try/Catch, so they run on both the success path and
                ' the failure path.
                sqlcomm.Dispose()
                SqlCon1.Close()
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads one EmployeesDetails row by the code in TxtEmployeeCode and copies its columns into
    ''' the form controls. If no row matches, the controls keep their current values, but the
    ''' promotion grid is still reloaded for that code.
    ''' </summary>
    Function ShowEmpData()
        Dim sqlcon As New SqlClient.SqlConnection
        Try

            sqlcon.ConnectionString = SqlConstring
            Dim sqlcomm As New SqlClient.SqlCommand
            sqlcomm.Connection = sqlcon
            sqlcon.Open()
            sqlcomm.CommandText = "Select * from dbo.EmployeesDetails where EmployeeCode =@EmployeeCode"
            sqlcomm.Parameters.AddWithValue("@EmployeeCode", TxtEmployeeCode.Text)
            Dim recbrand As SqlClient.SqlDataReader = sqlcomm.ExecuteReader
            ' Only the first row returned is used. The parameterised query compares the code
            ' exactly as it is typed.
            If recbrand.Read Then
                SHOWPHOTO()

                TxtEmployeeNameA.Text = recbrand.Item("EmployeeNameA").ToString

                TxtEmployeeNameE.Text = recbrand.Item("EmployeeNameE").ToString

                TxtAddressA.Text = recbrand.Item("AddressA").ToString

                TxtAddressE.Text = recbrand.Item("AddressE").ToString
                TxtPhone.Text = recbrand.Item("Phone").ToString


                TxtMobile.Text = recbrand.Item("Mobile").ToString


                CmbGender.SelectedValue = recbrand.Item("GenderID").ToString
                CmbBloodType.SelectedValue = recbrand.Item("BloodType").ToString
                CmbMaritalStatus.SelectedValue = recbrand.Item("MaritalStatus").ToString

                CmbReligion.SelectedValue = recbrand.Item("ReligionID").ToString

                CmbQualification.SelectedValue = recbrand.Item("Qualification").ToString


                CmbNationality.SelectedValue = recbrand.Item("Nationality").ToString

                ' Val turns empty or NULL text into 0, so a missing Dependents value shows 0. A
                ' number outside the NumericUpDown range throws and is reported by the Catch
                ' below.
                NumDependents.Value = Val(recbrand.Item("Dependents").ToString)
                CmbSponsorName.SelectedValue = recbrand.Item("SponsorName").ToString

                TxtEmail.Text = recbrand.Item("Email").ToString

                CmbProfessions.SelectedValue = recbrand.Item("ProfessionsID").ToString


                ' The branch is set, and FillCostCenter runs, before the cost center is selected.
                ' The cost center list is queried by the selected branch, so reversing these steps
                ' would pick from the previous branch's list.
                CmbBranchName.SelectedValue = CInt(Val(recbrand.Item("BranchID").ToString))
                FillCostCenter()
                ' Val(...).ToString turns NULL or empty into "0" and keeps numbers as they are.
                ' For example "" becomes "0" and "12" stays "12".
                CmbCostCenter.SelectedValue = Val(recbrand.Item("CostCenterID").ToString).ToString

                TxtMajor.Text = recbrand.Item("Major").ToString
                TxtResidenceNo.Text = recbrand.Item("ResidenceNo").ToString
                TxtPassportNo.Text = recbrand.Item("PassportNo").ToString
                TxtPassword.Text = recbrand.Item("Passwords").ToString
                ' DateTimePicker.Text parses the stored string. Text that cannot be parsed raises
                ' an exception, which the Catch below shows.
                DtpDOB.Text = recbrand.Item("DOBGR").ToString

                ' A true bit column converts to the string "True", which selects index 0. False or
                ' NULL selects index 1.
                If recbrand.Item("ChType").ToString = "True" Then
                    CmbType.SelectedIndex = 0
                Else
                    CmbType.SelectedIndex = 1
                End If


                CmbEmpCategory.SelectedValue = recbrand.Item("CategoryID").ToString

                CmbJobID.SelectedValue = recbrand.Item("JobID").ToString
                CmbJobManager.SelectedValue = recbrand.Item("Manager").ToString

                CmbJobDepartment.SelectedValue = recbrand.Item("DepartmentID").ToString
                CmbStatus.SelectedValue = recbrand.Item("Status").ToString


                ' The same Val conversion applies here, so an empty bank becomes "0". That matches
                ' the 0 selection FillComboBoxes sets after loading the bank list.
                CmbBank.SelectedValue = Val(recbrand.Item("BankName").ToString).ToString
                TxtAccNo.Text = recbrand.Item("BankAccountNo").ToString

                TxtAccountNoD.Text = recbrand.Item("AccIDDe").ToString
                TxtAccountNoSD.Text = recbrand.Item("AccIDE").ToString
                TxtOh.Text = recbrand.Item("AccIDO").ToString
                TxtAccountNoLoans.Text = recbrand.Item("AccIDL").ToString
                DTPHireDate.Text = recbrand.Item("HireDate").ToString

                ' Clears the code handed over through EmployeeCodeR once the record is shown, so
                ' it is not used again by a later load.
                EmployeeCodeR = ""

            Else

            End If

            ' Runs whether or not a row was found, so the grid always matches the code currently
            ' in the text box.
            LoadJob()

            recbrand.Close()
            sqlcon.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        Finally
            ' Closing an already closed SqlConnection does nothing. That lets Finally cover both
            ' the normal path and the error path.
            sqlcon.Close()
        End Try
    End Function


    Private Sub BtnPrint_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub


    ''' <summary>
    ''' Builds and shows the employee card report. It selects a fixed column list from
    ''' ViewEmployees, and the company name from CompanyInformation is placed in the SponsorName
    ''' column through a subquery.
    ''' </summary>
    Public Function BTNPRINTED1()
        Try
            Dim StrSQl As String = ""
            Dim Ds As New Reports.DSReport
            ' Doubling single quotes keeps the code inside the SQL literal. For example, A'1 is
            ' sent as 'A''1'.
            StrSQl = "Select EmployeeCode,EmployeeNameA,JobNameA,DepartmentNameA,CConNameArb,ResidenceNo,EmpImage,(Select CINameArb from CompanyInformation) as SponsorName from ViewEmployees where EmployeeCode='" & TxtEmployeeCode.Text.Replace("'", "''") & "'"
            Dim ReportPath As String = ""
            ' The card uses the same report file whatever the current language is.
            ReportPath = Application.StartupPath + "\RptEmployessCards.rpt"
            Dim objClsReport As New Reports.ClsReport
            objClsReport.SetvaluesForReport(StrSQl, Ds, ReportPath, "ViewEmployees")
            Dim frm As New Reports.FrmMainReport
            ' Any exception while building or showing the report is swallowed without a message.
            frm.Show()
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Shows the full employee report from ViewEmployees, choosing the Arabic or English report
    ''' file by currentLanguage.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim StrSQl As String = ""
            Dim Ds As New Reports.DSReport
            StrSQl = "Select * from ViewEmployees where EmployeeCode='" & TxtEmployeeCode.Text.Replace("'", "''") & "'"
            Dim ReportPath As String = ""
            ' Only the exact strings ar-Sa and en-Us pick a file. Any other value leaves
            ' ReportPath as it was initialised before SetvaluesForReport is called.
            If currentLanguage = "ar-Sa" Then
                ReportPath = Application.StartupPath + "\RptEmployess.rpt"
            ElseIf currentLanguage = "en-Us" Then
                ReportPath = Application.StartupPath + "\RptEmployessEng.rpt"
            End If

            Dim objClsReport As New Reports.ClsReport
            objClsReport.SetvaluesForReport(StrSQl, Ds, ReportPath, "ViewEmployees")
            Dim frm As New Reports.FrmMainReport
            frm.Show()
        Catch ex As Exception

        End Try
    End Function

    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMobile.KeyPress, TxtPhone.KeyPress, TxtPassword.KeyPress
        ' Lets through digits plus key codes 13 (Enter), 8 (Backspace) and 0. Every other typed
        ' character is suppressed by setting Handled.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtAccountNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Only Backspace reaches the control, so text in this field can be deleted by keyboard but
        ' not typed.
        If Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub BtnClear_Click(sender As System.Object, e As System.EventArgs) Handles BtnClear.Click
        ' Sets FileName to "-1" and drops the preview picture. TxtImageLog is left unchanged here.
        OpenFileDialog1.FileName = "-1"
        PCBLog.Image = Nothing
    End Sub

    ''' <summary>
    ''' Lets the user pick an image, previews it, and copies it into an Images folder under the
    ''' startup path. TxtImageLog ends up holding the relative path, not the source path.
    ''' </summary>
    Private Sub BtnAddImage_Click(sender As System.Object, e As System.EventArgs) Handles BtnAddImage.Click
        Try
            Dim strPath As String = ""
            OpenFileDialog1.Filter = "JPEGFILES(*.jpg)|*.jpg |ALLFILES(*.*)|*.*"
            With OpenFileDialog1
                .FilterIndex = 1
                If currentLanguage = "ar-Sa" Then
                    .Title = "حدد الصوره"
                Else
                    .Title = "Select Image"
                End If

                ' Cancelling the dialog leaves the picture and TxtImageLog exactly as they were.
                If .ShowDialog() <> DialogResult.OK Then
                    Exit Sub
                End If

                If Len(.FileName) > 0 Then
                    SetLogImage(OpenFileDialog1.FileName)

                    TxtImageLog.Text = OpenFileDialog1.FileName
                End If

                'نسخ الصورة

                If IO.Directory.Exists(Application.StartupPath + "\Images") Then
                Else
                    ' The folder must exist before CopyFile, because the destination is given as a
                    ' folder path.
                    IO.Directory.CreateDirectory(Application.StartupPath + "\Images")
                End If


                Dim Pathimg As String = Application.StartupPath + "\Images\"


                Dim objFSO As New Scripting.FileSystemObject
                ' The destination ends in a backslash, so FileSystemObject copies into that folder
                ' under the same file name. True overwrites an existing file with that name.
                objFSO.CopyFile(TxtImageLog.Text, Pathimg, True)
                objFSO = Nothing


                Dim str1 As String = TxtImageLog.Text
                Dim arr As Array
                arr = str1.Split("\")
                Dim x As Integer
                Dim mystrSTrname As String = ""
                ' The loop keeps the last piece of the split, which is the file name. For example,
                ' C:\Pics\emp.jpg gives emp.jpg.
                For x = 0 To arr.Length - 1
                    mystrSTrname = arr(x)
                Next
                TxtImageLog.Text = mystrSTrname

                strPath = "\Images\" & mystrSTrname
                If System.IO.File.Exists(Application.StartupPath + "\Images\" & TxtImageLog.Text) Then
                    ' Points the preview at the copied file. SetLogImage disposes the image that
                    ' was shown from the original location.
                    SetLogImage(Pathimg & TxtImageLog.Text)
                End If

                mystrSTrname = Pathimg & mystrSTrname
                ' The stored value is relative to the startup folder, for example \Images\emp.jpg.
                TxtImageLog.Text = strPath
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Sub


    ''' <summary>
    ''' Fills DataGridView1 with the employee's promotion history from ViewPromotion, using the
    ''' shared fields Ad, cmd and Tb. The English query aliases the English columns to the Arabic
    ''' column names, so the grid's column names are the same in both languages.
    ''' </summary>
    Private Sub LoadJob()
        Try

            If currentLanguage = "ar-Sa" Then


                Ad = New SqlClient.SqlDataAdapter("Select OrderDate,DepartmentNameA,JobNameAO,JobNameA,CategoryNameA from ViewPromotion where EmployeeCode =@EmployeeCode", SqlConstring)
            Else
                Ad = New SqlClient.SqlDataAdapter("Select OrderDate,DepartmentNameE as DepartmentNameA,JobNameEO as JobNameAO,JobNameE as JobNameA,CategoryNameE as CategoryNameA from ViewPromotion where EmployeeCode =@EmployeeCode", SqlConstring)
            End If
            Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", TxtEmployeeCode.Text)
            cmd = New SqlClient.SqlCommandBuilder(Ad)
            ' Tb is cleared before Fill so rows do not pile up when ShowEmpData runs again for
            ' another code.
            Tb.Clear()
            Ad.Fill(Tb)
            DataGridView1.DataSource = Tb


        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Sub

    Private Sub SetLogImage(ByVal imagePath As String)
        ' The old image is disposed only after the PictureBox holds the new one, so the control
        ' never keeps a reference to a disposed image.
        Dim oldImage As Image = PCBLog.Image
        PCBLog.Image = Classes.ClsCommonFunctions.ReadImage(imagePath)
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    ''' <summary>
    ''' The order matters. Permissions, buttons and all lookup lists are loaded before ShowEmpData,
    ''' because ShowEmpData selects values out of those lists. With NewEmp set, the form stays
    ''' blank.
    ''' </summary>
    Private Sub FrmEmployee_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        If currentLanguage = "ar-Sa" Then
        ElseIf currentLanguage = "en-Us" Then
            flipflop()
        End If
        ' PermissionString is looked up by the logged-in user and branch through GetEnter6.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        FillComboBoxes()
        fillCombox()
        FillCostCenter()
        If NewEmp Then Exit Sub
        TxtEmployeeCode.Text = EmployeeCodeR
        ShowEmpData()
    End Sub
    ''' <summary>
    ''' Mirrors controls horizontally for a left-to-right layout: new Left = page width − (Left +
    ''' Width). For example, width 800, Left 50 and Width 100 gives Left 650. It only moves controls
    ''' placed directly on a TabPage that is itself a child of one of the form's own controls.
    ''' </summary>
    Public Sub flipflop()
        For Each ctrl As Control In Me.Controls
            For Each vg As Control In ctrl.Controls
                If TypeOf (vg) Is TabPage Then
                    For Each g As Control In vg.Controls
                        With g
                            .Location = New Point(Val(vg.Width - (g.Left + g.Width)), g.Top)
                        End With
                    Next
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Loads the cost centers of the selected branch, leaving out any MDCode that appears as PerNo
    ''' in that branch's rows. It then resets the selection to 0.
    ''' </summary>
    Sub FillCostCenter()
        Dim strSQL As String
        Dim ds As New DataSet

        ' The selected branch value is written into both branch conditions, so the branch list
        ' must already be filled and selected before this runs.
        strSQL = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & CmbBranchName.SelectedValue & " and MDCode Not In (Select PerNo from MainData where MFrmValue=5 and MBranchID=" & CmbBranchName.SelectedValue & " )"


        Clsmain.filldataset(CmbCostCenter, ds, strSQL, "2")
        CmbCostCenter.SelectedValue = 0

    End Sub

    Sub fillCombox()
        Try
            Dim strSQL As String
            Dim ds As New DataSet
            ' The first column is the key. The name column in the current language is placed
            ' second and the other language third, the same pattern FillComboBoxes uses.
            If currentLanguage = "ar-Sa" Then
                strSQL = "SELECT CountryID,CConNameArb,CConNameEng FROM Country"
            Else
                strSQL = "SELECT CountryID,CConNameEng,CConNameArb FROM Country"

            End If

            Clsmain.filldataset(CmbNationality, ds, strSQL, "4")

        Catch ex As Exception

        End Try
    End Sub
    Sub FillComboBoxes()
        Dim strSQL As String
        ' One DataSet is reused for every filldataset call in this method.
        Dim ds As New DataSet
        If currentLanguage = "ar-Sa" Then
            strSQL = "SELECT GenderID,GenderA,GenderE FROM Gender"
        Else
            strSQL = "SELECT GenderID,GenderE,GenderA FROM Gender"
        End If

        Clsmain.filldataset(CmbGender, ds, strSQL, "2")

        ' BloodTypeName is listed twice so this query has the same three-column shape as the
        ' others.
        strSQL = "SELECT BloodTypeID,BloodTypeName,BloodTypeName FROM BloodType"
        Clsmain.filldataset(CmbBloodType, ds, strSQL, "2")
        If currentLanguage = "ar-Sa" Then
            strSQL = "SELECT ReligionID,ReligionNameA,ReligionNameE FROM Religion"
        Else
            strSQL = "SELECT ReligionID,ReligionNameE,ReligionNameA FROM Religion"
        End If

        Clsmain.filldataset(CmbReligion, ds, strSQL, "2")
        If currentLanguage = "ar-Sa" Then
            strSQL = "SELECT MaritalStatusID,MaritalStatusNameA,MaritalStatusNameE FROM MaritalStatus"
        Else
            strSQL = "SELECT MaritalStatusID,MaritalStatusNameE,MaritalStatusNameA FROM MaritalStatus"
        End If

        Clsmain.filldataset(CmbMaritalStatus, ds, strSQL, "2")
        If currentLanguage = "ar-Sa" Then
            strSQL = "SELECT QualificationID,QualificationNameA,QualificationNameE FROM Qualifications"
        Else
            strSQL = "SELECT QualificationID,QualificationNameE,QualificationNameA FROM Qualifications"
        End If

        Clsmain.filldataset(CmbQualification, ds, strSQL, "2")
        If currentLanguage = "ar-Sa" Then
            strSQL = "SELECT IDProfessions,NameProfessionsA,NameProfessionsE FROM Professions"
        Else
            strSQL = "SELECT IDProfessions,NameProfessionsE,NameProfessionsA FROM Professions"
        End If

        Clsmain.filldataset(CmbProfessions, ds, strSQL, "2")
        CmbProfessions.SelectedValue = 0
        ' The branch list comes from FILLCOMBOBOX6 on BranchsAndWarehouse rather than from a query
        ' built here.
        Clsmain.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaName", "BWCode", "BWType", "0", CmbBranchName)

        strSQL = "SELECT SNo,SName,SName FROM Sponsors"
        Clsmain.filldataset(CmbSponsorName, ds, strSQL, "5")
        CmbSponsorName.SelectedValue = 0
        If currentLanguage = "ar-Sa" Then
            strSQL = "SELECT JobID,JobNameA,JobNameE FROM dbo.Job"
        Else
            strSQL = "SELECT JobID,JobNameE,JobNameA FROM dbo.Job"
        End If

        Clsmain.filldataset(CmbJobID, ds, strSQL, "1")
        If currentLanguage = "ar-Sa" Then
            strSQL = "SELECT CategoryID,CategoryNameA,CategoryNameE FROM EmployeeCategory"
        Else
            strSQL = "SELECT CategoryID,CategoryNameE,CategoryNameA FROM EmployeeCategory"
        End If

        Clsmain.filldataset(CmbEmpCategory, ds, strSQL, "2")

        If currentLanguage = "ar-Sa" Then
            ' The manager list is every employee, sorted by name in the current language.
            strSQL = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM EmployeesDetails order by EmployeeNameA"
        Else
            strSQL = "SELECT EmployeeCode,EmployeeNameE,EmployeeNameA FROM EmployeesDetails order by EmployeeNameE"
        End If

        Clsmain.filldataset(CmbJobManager, ds, strSQL, "5")
        If currentLanguage = "ar-Sa" Then
            strSQL = "SELECT DepartmentID,DepartmentNameA,DepartmentNameE FROM Departments"
        Else
            strSQL = "SELECT DepartmentID,DepartmentNameE,DepartmentNameA FROM Departments"
        End If

        Clsmain.filldataset(CmbJobDepartment, ds, strSQL, "2")
        If currentLanguage = "ar-Sa" Then
            strSQL = "SELECT StTypeID,StTypeNameA,StTypeNameE FROM EmpStatus"
        Else
            strSQL = "SELECT StTypeID,StTypeNameE,StTypeNameA FROM EmpStatus"
        End If

        Clsmain.filldataset(CmbStatus, ds, strSQL, "2")
        If currentLanguage = "ar-Sa" Then
            strSQL = "SELECT BankID,BankName,BankNameEng FROM BankData"
        Else
            strSQL = "SELECT BankID,BankNameEng,BankName FROM BankData"
        End If

        Clsmain.filldataset(CmbBank, ds, strSQL, "5")
        CmbBank.SelectedValue = 0

    End Sub


    Private Sub BtnFind_Click(sender As System.Object, e As System.EventArgs) Handles BtnFind.Click
        BTNFINDRECORD()
    End Sub

    Private Sub CmbNationality_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CmbNationality.KeyUp
        ' On Error Resume Next ignores any error here. Key code 13 (Enter) moves focus on to
        ' CmbReligion.
        On Error Resume Next
        Select Case e.KeyCode
            Case 13
                CmbReligion.Focus()
        End Select

    End Sub

    Private Sub CmbNationality_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbNationality.SelectedIndexChanged


    End Sub

    Private Sub CmbNationality_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles CmbNationality.SelectionChangeCommitted
        ' Choosing value 0 opens FrmCountries modally and then reloads the nationality list, so
        ' countries added there appear afterwards.
        If CmbNationality.SelectedValue = 0 Then
            Dim Frm As New FrmCountries
            Frm.ShowDialog()
            fillCombox()

        Else

        End If

    End Sub

    ''' <summary>
    ''' Takes a picture through FrmTakeImage, which leaves its file path in FileNameImage. An empty
    ''' path means nothing was captured. Otherwise the picture goes through the same
    ''' copy-and-relative-path steps as BtnAddImage_Click.
    ''' </summary>
    Private Sub BtnCamra_Click(sender As System.Object, e As System.EventArgs) Handles BtnCamra.Click
        Dim strPath As String = ""

        Dim mFrm As New FrmTakeImage
        mFrm.ShowDialog()

        If Not FileNameImage = "" Then
            OpenFileDialog1.FileName = FileNameImage
            SetLogImage(OpenFileDialog1.FileName)

            TxtImageLog.Text = OpenFileDialog1.FileName

            'نسخ الصورة
            If IO.Directory.Exists(Application.StartupPath + "\Images") Then
            Else
                IO.Directory.CreateDirectory(Application.StartupPath + "\Images")
            End If


            Dim Pathimg As String = Application.StartupPath + "\Images\"


            Dim objFSO As New Scripting.FileSystemObject
            ' Overwrites any file in Images with the same name as the captured picture.
            objFSO.CopyFile(TxtImageLog.Text, Pathimg, True)
            objFSO = Nothing


            Dim str1 As String = TxtImageLog.Text
            Dim arr As Array
            arr = str1.Split("\")
            Dim x As Integer
            Dim mystrSTrname As String = ""
            For x = 0 To arr.Length - 1
                mystrSTrname = arr(x)
            Next
            TxtImageLog.Text = mystrSTrname

            strPath = "\Images\" & mystrSTrname
            If System.IO.File.Exists(Application.StartupPath + "\Images\" & TxtImageLog.Text) Then
                SetLogImage(Pathimg & TxtImageLog.Text)
            End If


            mystrSTrname = Pathimg & mystrSTrname
            ' As with a picked file, TxtImageLog ends with \Images\ followed by the file name.
            TxtImageLog.Text = strPath
        End If

    End Sub

    Private Sub BtnPrintCard_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrintCard.Click
        ' The card button prints through BTNPRINTED1, while BtnPrint uses the full report in
        ' BTNPRINTED.
        BTNPRINTED1()

    End Sub

    Private Sub Label3_Click(sender As System.Object, e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub TabPage1_Click(sender As System.Object, e As System.EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub TabPage2_Click(sender As System.Object, e As System.EventArgs) Handles TabPage2.Click

    End Sub

    Private Sub BtnPrintForm_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrintForm.Click
        BTNPRINTEDForms()

    End Sub


End Class
