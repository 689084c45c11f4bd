' Copies chosen records from one active employee, the source, to another, the target. The user
' picks both employees by code, by name or through the search dialog, ticks data groups in
' ListData and documents in ListDoc, and saves with the button or F5. Picking the source reloads
' ListDoc with that employee's documents through FillCom. Saving runs Validations, copies the
' ticked documents by ID, then copies the ticked groups by their list position. The personal and
' job groups overwrite columns of the target's existing EmployeesDetails row, while every other
' group appends copies of the source's rows under the target's code.
Imports System.Data.SqlClient
Imports Classes
Imports FilesManager

Public Class FrmTransferNewEmp
    ''' <summary>
    ''' Clsmain serves every lookup, combo fill and localized message box text on this form.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    Dim X As Boolean = True
    Dim PermData As New ClsPermissions
    Private Sub FrmTransferNewEmp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only "en-Us" mirrors the layout; "ar-Sa" and any other language value leave the controls
        ' where they are.
        If currentLanguage = "ar-Sa" Then

        ElseIf currentLanguage = "en-Us" Then
            flipflop()
        End If

        ' Loads the shared PermissionString for the logged-in user in the current branch from
        ' UserDataPermissionHR.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        FillComboBoxes()
    End Sub

    Public Sub FillComboBoxes()
        ' The code and name combos both take EmployeeCode as their value and are filled with the
        ' same "Active", 0 arguments. The name column depends on the current language.
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
        End If

        ' The target pair is filled from the same view as the source pair, so the same employee
        ' can be picked on both sides; Validations is what blocks that case.
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNoTo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpNameTo)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpNameTo)
        End If

    End Sub
    Public Sub flipflop()
        Dim C As Control
        For Each C In Me.Controls
            If TypeOf C Is GroupBox Then
                For Each box As Control In C.Controls
                    With box
                        ' Mirrors each control horizontally inside its group box: new Left = group
                        ' width − (Left + Width). For example, a 100-wide control at Left 20 in a
                        ' 400-wide group moves to 280. Only direct children of top-level group
                        ' boxes move.
                        .Location = New Point(Val(C.Width - (box.Left + box.Width)), box.Top)
                    End With
                Next
            End If
        Next
    End Sub
    Private Sub SetThisFormPermissions()
        Dim perm As New ClsPermissions


    End Sub
    Public Sub FillCom()

        ' ListDoc shows DocumentName and carries the document ID as its value. Chieck1 later
        ' collects those IDs.
        Clsmain.FILLCOMBOBOX6("Documents", "DocumentName", "ID", "EmployeeCode", Me.CmbEmpNo.Text, Me.ListDoc)
    End Sub

#Region "Functions Modules"
#Region "Clear Textbox"
    ''' <summary>
    ''' Empties TextBox and ComboBox text on the form and in one level of containers below it.
    ''' Controls nested deeper are not touched.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each objTextBox In Me.Controls
            Dim myTextBox = objTextBox
            If TypeOf objTextBox Is TextBox Or TypeOf objTextBox Is ComboBox Then
                objTextBox.Text = ""
            End If
            For Each ctl As Control In myTextBox.Controls
                If TypeOf ctl Is TextBox Or TypeOf ctl Is ComboBox Then
                    ctl.Text = ""
                End If
            Next
        Next

    End Sub
#End Region
#Region "Initialize Add New Record"
    Public Sub BTNADDRECORD()
        X = False
        CLEARDATA()

    End Sub
#End Region
#Region "Initialize Setting Permission"
    ''' <summary>
    ''' Recurses into every container at any depth before it checks the control's own type, so
    ''' nested text boxes and combos are disabled too.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctl As Control In root.Controls
            EnableFalseTextBox(ctl)
            If TypeOf ctl Is TextBox Then
                CType(ctl, TextBox).Enabled = False
            End If
            If TypeOf ctl Is ComboBox Then
                CType(ctl, ComboBox).Enabled = False
            End If

        Next
    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox: re-enables every TextBox and ComboBox at any depth.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctl As Control In root.Controls
            EnableTrueTextBox(ctl)
            If TypeOf ctl Is TextBox Then
                CType(ctl, TextBox).Enabled = True
            End If
            If TypeOf ctl Is ComboBox Then
                CType(ctl, ComboBox).Enabled = True
            End If
        Next

    End Sub

#End Region
#Region "Initialize List for Data checked"

    ''' <summary>
    ''' Returns the checked positions of ListData joined by commas. For example, ticks on items 0, 2
    ''' and 5 give "0,2,5", and no ticks give "". Each pass sets SelectedIndex, so afterwards the
    ''' selection rests on the last checked item.
    ''' </summary>
    Public Function Chieck() As String
        Dim data As String = ""
        Dim ind As Integer
        If Me.ListData.CheckedIndices.Count > 0 Then
            For Each ind In Me.ListData.CheckedIndices
                Me.ListData.SelectedIndex = ind
                data &= Me.ListData.SelectedIndex & ","

            Next
            ' Cuts the trailing comma left by the loop; this only runs when at least one item was
            ' appended.
            data = data.Substring(0, data.LastIndexOf(","))
        End If
        Return data
    End Function

#End Region
#Region "Initialize List for Doc checked"

    ''' <summary>
    ''' Like Chieck, but it collects the SelectedValue of each checked ListDoc item, which is the
    ''' document ID. For example, documents 14 and 27 give "14,27".
    ''' </summary>
    Function Chieck1() As String
        Dim data As String = ""
        Dim ind As Integer
        If Me.ListDoc.CheckedIndices.Count > 0 Then
            For Each ind In Me.ListDoc.CheckedIndices
                Me.ListDoc.SelectedIndex = ind
                data &= Me.ListDoc.SelectedValue & ","

            Next
            data = data.Substring(0, data.LastIndexOf(","))
        End If
        Return data
    End Function
#End Region
#Region "Initialize Insert function"
    Private Sub BTNSAVEANDUPDATERECORD()
        ' Documents are copied before the data groups. The finish message is shown once both calls
        ' return; a failing copy shows its error instead.
        If Validations() = True Then
            Try
                SAVERECORDDoc(Chieck1())
                SAVERECORDATA(Chieck())
                MessageBox.Show(Clsmain.GetMsg("FinishData"), Clsmain.GetMsg("HeaderRepN"))
            Catch ex As Exception
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            End Try

        End If
    End Sub
#End Region
#End Region

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Starts as True and only turns False on one of the two blocking cases below. The first
    ''' failing check shows its message and moves focus to the control concerned.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True

        ' An empty target, or a target that is the source itself, blocks the copy.
        If CmbEmpNo.Text = CmbEmpNoTo.Text Or CmbEmpNoTo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNoTrans"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNoTo.Focus()
            Validations = False
            Exit Function

        ElseIf Chieck() = "" And Chieck1() = "" Then
            ' Reached only when the target is valid and nothing is ticked in either list. Calling
            ' Chieck and Chieck1 here also moves both lists' selections.
            MessageBox.Show(Clsmain.GetMsg("DateTrans"), Clsmain.GetMsg("HeaderRepN"))
            ListData.Focus()
            Validations = False
            Exit Function

        End If

    End Function

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BTNUNDORECORD()
    End Sub
#Region "Initialize Cancel function"
    Public Sub BTNUNDORECORD()
        Me.Close()
    End Sub
#End Region

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            ' Enter is turned into Tab so the focus moves to the next field. Because nothing
            ' returns here, the key still goes on to the base handler.
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F12 Then
            If Me.CmbEmpNo.Enabled = True Then
                ' F12 opens the employee search only for the source, and only while its combo is
                ' enabled.
                BTNBROWSEEMPLOYEE()
            End If
        End If
        If keyData = Keys.F5 Then
            If Me.BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
                ' With saving disabled, F5 leaves the function returning False without passing the
                ' key to the base handler.
                Exit Function
            End If
        End If
        If keyData = (Keys.Escape) Then
            Me.Close()
            ' Returning True marks Escape as handled after the form closes.
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Sets the shared EmpS to "1" before opening the search form modally. Once the dialog closes,
    ''' whatever EmployeeCodeR holds becomes the source code.
    ''' </summary>
    Public Sub BTNBROWSEEMPLOYEE()
        EmpS = "1"
        Dim frm As New FrmSearchEmployees
        frm.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR

    End Sub
    ''' <summary>
    ''' Same as BTNBROWSEEMPLOYEE, but the result fills the target code.
    ''' </summary>
    Public Sub BTNBROWSEEMPLOYEE1()
        EmpS = "1"
        Dim frm As New FrmSearchEmployees
        frm.ShowDialog()
        CmbEmpNoTo.Text = EmployeeCodeR

    End Sub

    ''' <summary>
    ''' When the source code changes, the matching name is looked up in the language's column and
    ''' ListDoc is reloaded. Any lookup error is discarded, leaving the controls as they were.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", Me.CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", Me.CmbEmpNo.Text)
            End If


            FillCom()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user choice. Setting CmbEmpName.Text from the code
    ''' handler therefore does not loop back here. This handler finds the code by name and reloads
    ''' the documents.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", Me.CmbEmpName.Text)
            Else
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", Me.CmbEmpName.Text)
            End If

            FillCom()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub

    ''' <summary>
    ''' Ticks every ListData group. A tick here is exactly what Validations and SAVERECORDATA look
    ''' at.
    ''' </summary>
    Private Sub BtnSelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelAll.Click
        Dim counter As Int16
        For counter = 0 To ListData.Items.Count - 1 Step 1
            ListData.SetItemChecked(counter, True)
        Next
    End Sub

    Private Sub BtnUnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnSelect.Click
        Dim counter As Int16
        For counter = 0 To ListData.Items.Count - 1 Step 1
            ListData.SetItemChecked(counter, False)
        Next
    End Sub
    ''' <summary>
    ''' Same pair of actions as above, applied to ListDoc.
    ''' </summary>
    Private Sub BtnSelAllD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelAllD.Click
        Dim counter As Int16
        For counter = 0 To ListDoc.Items.Count - 1 Step 1
            ListDoc.SetItemChecked(counter, True)
        Next
    End Sub

    Private Sub BtnUnSelectD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnSelectD.Click
        Dim counter As Int16
        For counter = 0 To ListDoc.Items.Count - 1 Step 1
            ListDoc.SetItemChecked(counter, False)
        Next
    End Sub

    Private Sub BtnBrowseTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseTo.Click
        BTNBROWSEEMPLOYEE1()
    End Sub

    ''' <summary>
    ''' The target side only syncs its name. Documents are never reloaded here because they always
    ''' come from the source.
    ''' </summary>
    Private Sub CmbEmpNoTo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpNoTo.SelectedIndexChanged
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpNameTo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", Me.CmbEmpNoTo.Text)
            Else
                CmbEmpNameTo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", Me.CmbEmpNoTo.Text)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the Documents rows whose IDs are listed in ID, giving each copy the target's code. An
    ''' empty ID does nothing.
    ''' </summary>
    Public Sub SAVERECORDDoc(ByVal ID As String)
        If ID <> "" Then
            Dim connection As New SqlConnection
            connection.ConnectionString = SqlConstring
            connection.Open()

            Dim cmd As New SqlCommand
            cmd.Connection = connection
            cmd.CommandType = CommandType.Text
            Dim idNames As New List(Of String)
            Dim idIndex As Integer = 0
            ' Gives each ID its own parameter. For example, "14,27" builds @ID0 = 14 and @ID1 =
            ' 27, and the query ends with "ID in (@ID0,@ID1)".
            For Each idValue As String In ID.Split(","c)
                idNames.Add("@ID" & idIndex)
                cmd.Parameters.AddWithValue("@ID" & idIndex, idValue)
                idIndex += 1
            Next
            cmd.Parameters.AddWithValue("@EmpTo", CmbEmpNoTo.Text)
            ' INSERT…SELECT copies every column, including DocumentImages, inside the database, so
            ' no file content passes through the form. Running it again adds a second copy of each
            ' document.
            cmd.CommandText = "Insert into Documents (EmployeeCode,DocumentPath,DocumentName,Remarks,DocumentDate,DocumenLoaction,DocumentImages)" & _
            " select @EmpTo,DocumentPath,DocumentName,Remarks,DocumentDate,DocumenLoaction,DocumentImages from Documents where ID in (" & String.Join(",", idNames) & ")"
            cmd.ExecuteNonQuery()
            cmd.Dispose()

            connection.Close()

        End If
    End Sub

    ''' <summary>
    ''' Overwrites the target's department, manager, hire date, category, job and status with the
    ''' source's values. It reads the source's EmployeesDetails row first, then updates on the same
    ''' connection.
    ''' </summary>
    Public Sub SAVERECORDJOB()
        Dim connection As New SqlConnection
        connection.ConnectionString = SqlConstring
        connection.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = connection
        cmd.CommandType = CommandType.Text

        Try
            cmd.CommandText = "Select * from dbo.EmployeesDetails where EmployeeCode =@SourceCode"
            cmd.Parameters.AddWithValue("@SourceCode", Me.CmbEmpNo.Text)
            Dim readerA As SqlDataReader
            readerA = cmd.ExecuteReader()
            If readerA.Read Then


                ' The same command object is reused for the update, so only its text and
                ' parameters change.
                cmd.CommandText = " UPDATE dbo.EmployeesDetails " & _
                 "SET    DepartmentID=@DepartmentID,Manager=@Manager,HireDate=@HireDate,CategoryID=@CategoryID,JobID=@JObID,Status=@Status where  EmployeeCode = @EmployeeCode"
                ' Clearing drops @SourceCode, so the positional indexes 0–6 below line up with the
                ' order of the Add calls.
                cmd.Parameters.Clear()

                cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@DepartmentID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@Manager", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@HireDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@CategoryID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@JObID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@Status", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(0).Value = Me.CmbEmpNoTo.Text
                cmd.Parameters(1).Value = readerA("DepartmentID").ToString
                cmd.Parameters(2).Value = readerA("Manager").ToString
                cmd.Parameters(3).Value = readerA("HireDate").ToString
                cmd.Parameters(4).Value = readerA("CategoryID").ToString
                cmd.Parameters(5).Value = readerA("JobID").ToString
                ' Status is passed as read, so a NULL in the source stays NULL. The ToString
                ' columns above turn NULL into an empty string.
                cmd.Parameters(6).Value = readerA("Status")


                ' The reader must be closed before the update, because the connection cannot run
                ' another command while a reader is open on it.
                readerA.Close()
                ' Runs only when the source row exists. A target with no EmployeesDetails row
                ' simply gets zero rows updated.
                cmd.ExecuteNonQuery()
            End If

        Finally
            cmd.Dispose()
            connection.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Same read-then-update pattern as SAVERECORDJOB, but it overwrites the target's personal,
    ''' contact, sponsor, identity and image columns with the source's values.
    ''' </summary>
    Public Sub SAVERECORDEmp()
        Dim connection As New SqlConnection
        connection.ConnectionString = SqlConstring
        connection.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = connection
        cmd.CommandType = CommandType.Text

        Try
            cmd.CommandText = "Select * from dbo.EmployeesDetails where EmployeeCode =@SourceCode"
            cmd.Parameters.AddWithValue("@SourceCode", Me.CmbEmpNo.Text)
            Dim readerA As SqlDataReader
            readerA = cmd.ExecuteReader()
            If readerA.Read Then


                cmd.CommandText = "UPDATE dbo.EmployeesDetails " & _
                        "SET  GenderID=@GenderID , DOBHI=@DOBHI, DOBGR=@DOBGR,ReligionID=@ReligionID," & _
                        "BloodType=@BloodType, Qualification=@Qualification, Major=@Major," & _
                        "Nationality=@Nationality, MaritalStatus=@MaritalStatus,Dependents=@Dependents, AddressA=@AddressA,AddressE=@AddressE," & _
                        "	 Phone=@Phone,	 Mobile=@Mobile,Email=@Email, SponsorName=@SponsorName,	 SponsorPhone=@SponsorPhone, SponsorAddress=@SponsorAddress," & _
                        "ProfessionsID=@ProfessionsID,BranchID=@BranchID,ResidenceNo=@ResidenceNo,PassportNo=@PassportNo,ChType=@ChType,EmpImage=@EmpImage where EmployeeCode = @EmployeeCode"
                ' Clearing drops @SourceCode so that indexes 0–24 follow the Add order. Any new
                ' column must be added at the same position in both lists.
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@GenderID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@DOBHI", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@DOBGR", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@ReligionID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@BloodType", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@Qualification", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@Major", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@Nationality", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@MaritalStatus", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@Dependents", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@AddressA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@AddressE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@Phone", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@Email", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@SponsorName", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@SponsorPhone", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@SponsorAddress", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@ProfessionsID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@BranchID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@ResidenceNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@PassportNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@ChType", SqlDbType.Bit).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@EmpImage", SqlDbType.Image).Direction = ParameterDirection.Input

                cmd.Parameters(0).Value = Me.CmbEmpNoTo.Text
                cmd.Parameters(1).Value = readerA("GenderID")
                cmd.Parameters(2).Value = readerA("DOBHI").ToString
                cmd.Parameters(3).Value = readerA("DOBGR").ToString
                cmd.Parameters(4).Value = readerA("ReligionID")
                cmd.Parameters(5).Value = readerA("BloodType")
                cmd.Parameters(6).Value = readerA("Qualification")
                cmd.Parameters(7).Value = readerA("Major").ToString
                cmd.Parameters(8).Value = readerA("Nationality")
                cmd.Parameters(9).Value = readerA("MaritalStatus")
                cmd.Parameters(10).Value = readerA("Dependents").ToString
                cmd.Parameters(11).Value = readerA("AddressA").ToString
                cmd.Parameters(12).Value = readerA("AddressE").ToString
                cmd.Parameters(13).Value = readerA("Phone").ToString
                cmd.Parameters(14).Value = readerA("Mobile").ToString
                cmd.Parameters(15).Value = readerA("Email").ToString
                cmd.Parameters(16).Value = readerA("SponsorName").ToString
                ' SponsorPhone and SponsorAddress are written as empty strings rather than copied
                ' from the source.
                cmd.Parameters(17).Value = ""
                cmd.Parameters(18).Value = ""
                cmd.Parameters(19).Value = readerA("ProfessionsID")
                cmd.Parameters(20).Value = readerA("BranchID").ToString
                cmd.Parameters(21).Value = readerA("ResidenceNo").ToString
                cmd.Parameters(22).Value = readerA("PassportNo").ToString
                cmd.Parameters(23).Value = readerA("ChType")
                ' EmpImage is passed as read, so the image bytes or a NULL carry over unchanged.
                cmd.Parameters(24).Value = readerA("EmpImage")
                readerA.Close()
                cmd.ExecuteNonQuery()
            End If

        Catch ex As Exception

        End Try

        ' Also reached after any error inside the block, because the Catch above discards it. The
        ' caller therefore still shows its finish message.
        cmd.Dispose()
        connection.Close()

    End Sub
    ''' <summary>
    ''' Copies each ticked ListData group by its position: 0 personal, 1 job, 2 family, 3 contracts,
    ''' 4 skills and languages, 5 passport, 6 training, 7 experience. Reordering the list items
    ''' changes which group is copied.
    ''' </summary>
    Public Sub SAVERECORDATA(ByVal ID As String)
        Dim connection As New SqlConnection
        connection.ConnectionString = SqlConstring
        connection.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = connection
        cmd.CommandType = CommandType.Text
        ' Both codes are bound once and shared by every INSERT below, since only CommandText
        ' changes between statements.
        cmd.Parameters.AddWithValue("@EmpTo", CmbEmpNoTo.Text)
        cmd.Parameters.AddWithValue("@EmpFrom", CmbEmpNo.Text)

        Try
        For Each item In ListData.CheckedIndices
            If item = 0 Then
                ' SAVERECORDEmp and SAVERECORDJOB open their own connections and read the codes
                ' straight from the combos.
                SAVERECORDEmp()
            End If
            If item = 1 Then
                SAVERECORDJOB()
            End If
            ' Family rows are appended under the target's code. Repeating the copy adds them
            ' again, because nothing checks what the target already has.
            If item = 2 Then
                'Family
                cmd.CommandText = "INSERT INTO [dbo].[EmployeesDetailsFamily] " & _
      " ([EmployeeCode],[EmployeeNameA]  ,[EmployeeNameE]  ,[GenderID]  ,[DOBHI]    ,[DOBGR]    ,[ReligionID]  ,[BloodType]  ,[Qualification]  ,[FamilyEmp]  ,[Nationality] ,[MaritalStatus] ,[Dependents]  ,[PassportNo]     ,[PassportExpires]    ,[PassportStart]    ,[PassportPlace]  ,[IdntityNo] ,[IdntityExpires]   ,[IdntityStart],[IdntityPlace]  ,[Mobile]  ,[Email] ,[BranchID] ,[Status])" & _
      " select @EmpTo,EmployeeNameA  ,EmployeeNameE  ,GenderID  ,DOBHI    ,DOBGR    ,ReligionID  ,BloodType  ,Qualification  ,FamilyEmp  ,Nationality ,MaritalStatus ,Dependents  ,PassportNo     ,PassportExpires    ,PassportStart    ,PassportPlace  ,IdntityNo ,IdntityExpires   ,IdntityStart,IdntityPlace  ,Mobile    ,Email ,BranchID ,Status from EmployeesDetailsFamily where EmployeeCode=@EmpFrom"
                cmd.ExecuteNonQuery()
            End If
            ' Numbers new contracts after the current highest ContractID. For example, with a
            ' maximum of 40 and two source contracts, the copies get 41 and 42, in ContractID
            ' order. Since the source rows are in the same table, the maximum is never NULL when
            ' there is something to copy.
            If item = 3 Then
                'Contract
                cmd.CommandText = "Insert into Contracts (ContractID,EmployeeCode,ContractType,ContractStatusID,ContractStart,ContractEnd,WorkingDays,WorkingHours,NoOfVacationDay,NoOfTicket,PayType,BasicSalary,HousingAllow,TransAllow,HealthInsurance,OtherAllow,TicketAmount,Net,SocialnsuranceAmount)" & _
                " select (select Max(ContractID) from Contracts) + ROW_NUMBER() OVER (ORDER BY ContractID) as ContractID ,@EmpTo,ContractType,ContractStatusID,ContractStart,	ContractEnd,WorkingDays,WorkingHours,NoOfVacationDay,NoOfTicket,PayType,BasicSalary,	HousingAllow,TransAllow,HealthInsurance,OtherAllow,TicketAmount,Net,SocialnsuranceAmount from Contracts where EmployeeCode=@EmpFrom"
                cmd.ExecuteNonQuery()
            End If
            ' This group runs two inserts, first the skills and then the languages.
            If item = 4 Then
                'Skills
                cmd.CommandText = "Insert into Skills (EmployeeCode,Skill,SkillLevelID,YearsOfExperience,LastUsed)" & _
   " select @EmpTo,Skill,SkillLevelID,YearsOfExperience,LastUsed from Skills where EmployeeCode=@EmpFrom"
                cmd.ExecuteNonQuery()

                cmd.CommandText = "Insert into EmpLang (EmployeeCode,LanguageID,LangSkillLevelID,LangYearsOfExperience,LangLastUsed)" & _
    " Select @EmpTo,LanguageID,LangSkillLevelID,LangYearsOfExperience,LangLastUsed from EmpLang where EmployeeCode=@EmpFrom"
                cmd.ExecuteNonQuery()


            End If
            ' PassportNo is copied as well, so the target gets the source's passport numbers.
            If item = 5 Then
                'Passport
                cmd.CommandText = "Insert into PassportData (PassportNo,EmployeeCode,IssuPassportDate,IssuCountry,Notes,TypeID,StratNewDate,EndNewDate,Period,StratNewDateG,EndNewDateG)" & _
                " select PassportNo,@EmpTo,IssuPassportDate,IssuCountry,Notes,TypeID,StratNewDate,EndNewDate,Period,StratNewDateG,EndNewDateG from PassportData where EmployeeCode=@EmpFrom"
                cmd.ExecuteNonQuery()
            End If
            If item = 6 Then
                'Training
                cmd.CommandText = "Insert into Training (EmployeeCode,StartDate,EndDate,WorkInCompany,TrainName,TrainDiscription,CityID,CountryID)" & _
   " select @EmpTo,StartDate,EndDate,WorkInCompany,TrainName,TrainDiscription,CityID,CountryID from Training where EmployeeCode=@EmpFrom"
                cmd.ExecuteNonQuery()
            End If
            If item = 7 Then
                'Experience
                cmd.CommandText = "Insert into Experience (EmployeeCode,StartDate,EndDate,WorkInCompany,CompanyName,ExitCompany,BasicSalary,JobDiscription,CityID,CountryID,DepartmentID)" & _
" select @EmpTo,StartDate,EndDate,WorkInCompany,CompanyName,ExitCompany,BasicSalary,JobDiscription,CityID,CountryID,DepartmentID from Experience where EmployeeCode=@EmpFrom"
                cmd.ExecuteNonQuery()
            End If

        Next
        Finally
            ' Closes the connection even when an insert fails. The exception still reaches
            ' BTNSAVEANDUPDATERECORD, and statements that already ran stay written.
            cmd.Dispose()
            connection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Target-side counterpart of CmbEmpName_SelectionChangeCommitted: it finds the target code
    ''' from the chosen name without touching ListDoc.
    ''' </summary>
    Private Sub CmbEmpNameTo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpNameTo.SelectionChangeCommitted
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpNoTo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", Me.CmbEmpNameTo.Text)
            Else
                CmbEmpNoTo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", Me.CmbEmpNameTo.Text)
            End If


        Catch ex As Exception
        End Try
    End Sub
End Class
