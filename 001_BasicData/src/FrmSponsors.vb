' Runs a Windows form for keeping sponsor records in the Sponsors table. A list box, filled and
' filtered through the Clsmain helper, picks a sponsor number; ShowBranches then loads that row
' into the edit controls. The form switches between a browse mode (BTNENABLEDTRUE) and an edit
' mode (BtnEnableFalse), and the X flag records whether Save should insert or update. Validations
' runs before either write, and each database action opens and closes its own SqlConnection from
' SqlConstring. Function keys in ProcessCmdKey start the same actions as the toolbar buttons, but
' only while the matching button is enabled.
Imports System.Data.SqlClient
Public Class FrmSponsors
    ''' <summary>
    ''' Shared helper used for filling and searching the list, looking up counts and single values,
    ''' and fetching the localized message texts shown in every MessageBox.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Mode flag: False while a new record is being entered (set by BTNADDRECORD), True while
    ''' editing an existing one (set by BTNUPDATERECORD). Validations reads it to decide whether to
    ''' run the duplicate-number check, and BTNSAVEANDUPDATERECORD reads it to choose between an
    ''' insert and an update.
    ''' </summary>
    Dim X As Boolean = True
    Dim PermData As New FilesManager.ClsPermissions
    Private Sub FrmSponsors_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If currentLanguage = "ar-Sa" Then
        ElseIf currentLanguage = "en-Us" Then
            ' Only the "en-Us" setting mirrors the layout; "ar-Sa" and any other value keep the
            ' designed positions.
            flipflop()
        End If
        FillCom()
        ' The permission string must be loaded before BTNENABLEDTRUE runs, because that method
        ' ends with SetThisFormPermissions, which reads it.
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        ' Defaults the search to sponsor number, then calls the list handler directly so the form
        ' opens showing the list's selected sponsor.
        CmbSearch.SelectedIndex = 0
        LisBSearch_SelectedIndexChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Mirrors controls horizontally inside each Panel placed directly on the form; only one level
    ''' of children is moved. The new Left is panel width minus the control's right edge. For
    ''' example, with a 500-wide panel, a control at Left 20 and 100 wide moves to 500 - (20 + 100)
    ''' = 380.
    ''' </summary>
    Public Sub flipflop()
        For Each ctrl As Control In Me.Controls
            If TypeOf (ctrl) Is Panel Then
                For Each ctrl1 As Control In ctrl.Controls
                    With ctrl1
                        .Location = New System.Drawing.Point(Val(ctrl.Width() - (ctrl1.Left + ctrl1.Width())), ctrl1.Top())
                    End With
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' Runs after BTNENABLEDTRUE has enabled every toolbar button, so these checks have the final
    ''' say. New, Edit, Delete and Print are each gated by their own code: 334, 336, 335 and 337.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim PermData As New FilesManager.ClsPermissions
        BtnNew.Enabled = PermData.HasPermission(ModBaiscData.PermissionString, 334)
        BtnEdit.Enabled = PermData.HasPermission(ModBaiscData.PermissionString, 336)
        BtnDelete.Enabled = PermData.HasPermission(ModBaiscData.PermissionString, 335)
        BtnPrint.Enabled = PermData.HasPermission(ModBaiscData.PermissionString, 337)
    End Sub
    Sub FillCom()
        ' Fills LisBSearch from Sponsors, showing SName and keeping SNo as the value. ShowBranches
        ' and the delete use that value.
        Clsmain.FILLCOMBOBOX4("Sponsors", "SName", "SNo", LisBSearch)
    End Sub
    ''' <summary>
    ''' Blanks TextBoxes and ComboBoxes on the form and one level inside its containers; deeper
    ''' nesting is not reached. The four date controls are cleared by name because they are neither
    ''' of those types.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each c In Me.Controls
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then c.Text = ""
            For Each c1 As Control In c.Controls
                If TypeOf c1 Is TextBox Or TypeOf c1 Is ComboBox Then c1.Text = ""
            Next
        Next
        DTPEnd.Text = ""
        DTPEnd1.Text = ""
        DTStart.Text = ""
        DTStart1.Text = ""
    End Sub
    Private Sub BtnNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' Puts the form into add mode: clear everything, unlock the sponsor number for typing, and
    ''' preset the type combo to its second entry.
    ''' </summary>
    Public Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtSNo.ReadOnly = False
        TxtSNo.Focus()
        CmbType.SelectedIndex = 1
    End Sub
    ''' <summary>
    ''' Recursive, depth-first disable of every TextBox and ComboBox under root. The trailing lines
    ''' run once for every container visited, not just once. They always set the same values, so the
    ''' end state is that the search box and search combo stay usable and the date controls are
    ''' disabled.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                Dim txt As TextBox = ctrl
                txt.Enabled = False
            End If
            If TypeOf ctrl Is ComboBox Then
                Dim txt As ComboBox = ctrl
                txt.Enabled = False
            End If
        Next
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
        DTStart.Enabled = False
        DTStart1.Enabled = False
        DTPEnd.Enabled = False
        DTPEnd1.Enabled = False
    End Sub
    ''' <summary>
    ''' Mirror image of EnableFalseTextBox for edit mode. It enables the entry fields and dates and
    ''' locks the search controls, so the list cannot be changed during an edit.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                Dim txt As TextBox = ctrl
                txt.Enabled = True
            End If
            If TypeOf ctrl Is ComboBox Then
                Dim txt As ComboBox = ctrl
                txt.Enabled = True
            End If
        Next
        TxtSearch.Enabled = False
        CmbSearch.Enabled = False
        DTStart.Enabled = True
        DTStart1.Enabled = True
        DTPEnd.Enabled = True
        DTPEnd1.Enabled = True
    End Sub
    ''' <summary>
    ''' Browse mode: Save and Undo off, the other buttons and the list on, entry fields locked.
    ''' Permissions are applied last and can switch New, Edit, Delete or Print back off.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True
        LisBSearch.Enabled = True
        EnableFalseTextBox(Me)
        SetThisFormPermissions()
    End Sub
    ''' <summary>
    ''' Edit mode: only Save and Undo are usable. Permissions are not re-applied here, because every
    ''' permission-gated button is already disabled.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        BtnPrint.Enabled = False
        LisBSearch.Enabled = False
        EnableTrueTextBox(Me)
    End Sub
    ''' <summary>
    ''' Nothing is written unless Validations passes. X then routes the save to an insert (False) or
    ''' an update (True).
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = False Then Exit Sub
        If X = False Then
            SAVERECORD()
        ElseIf X = True Then
            UPDATERECORD()
        End If
    End Sub
    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order, and the first failure shows its message, focuses the offending
    ''' field and returns False. A number and a name are both required.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True
        If TxtSNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            Me.TxtSNo.Focus()
            Validations = False
            Exit Function
        End If
        If TxtSNameArb.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            Me.TxtSNameArb.Focus()
            Validations = False
            Exit Function
        End If
        '_____________Coparing Text on Field Date in the table for not duplicate row____________
        '_____________اختبار وجود حقل مماثل للبيان الادخال فى الججدول لعدم التكرار _____________
        If X = False Then
            If Clsmain.GetCount3("Sponsors", "SNo", TxtSNo.Text) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                Me.TxtSNo.Focus()
                Validations = False
                Exit Function
            End If
        End If
        ' Runs in both modes. It passes the name together with the current number, and any result
        ' other than "0" blocks the save.
        If Clsmain.GetCountNot5("Sponsors", "SName", TxtSNameArb.Text, "SNo", TxtSNo.Text) <> "0" Then
            MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
            Me.TxtSNameArb.Focus()
            Validations = False
            Exit Function
        End If
    End Function
    ''' <summary>
    ''' Inserts a new sponsor row. Values are assigned by position, so the Parameters(n) indexes
    ''' below must keep the same order as the Add calls.
    ''' </summary>
    Sub SAVERECORD()
        Dim ConNorthwind As New SqlConnection
        ConNorthwind.ConnectionString = SqlConstring
        ConNorthwind.Open()
        Dim cmdOrders As New SqlCommand
        cmdOrders.Connection = ConNorthwind
        cmdOrders.CommandType = CommandType.Text
        Try
            cmdOrders.CommandText = "INSERT INTO [dbo].[Sponsors] ([SNo] ,[SName] ,[SPhone] ,[SFax]  ,[SAddress]  ,[SType]   ,[RNo]  ,[RNo1]  ,[IussR]  ,[IussR1]  ,[DateIuss]  ,[DateIuss1]  ,[DateExpired]  ,[DateExpired1] ,[Notes]) VALUES(@SNo,@SName,@SPhone,@SFax,@SAddress,@SType ,@RNo ,@RNo1,@IussR,@IussR1,@DateIuss ,@DateIuss1,@DateExpired,@DateExpired1 ,@Notes)"
            cmdOrders.Parameters.Add("@SNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@SName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@SPhone", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@SFax", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@SAddress", SqlDbType.NVarChar, 250).Direction = ParameterDirection.Input
            ' SType is stored as the type combo's selected index, not its text. ShowBranches turns
            ' it back into an index when the record is loaded.
            cmdOrders.Parameters.Add("@SType", SqlDbType.Int).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@RNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@RNo1", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@IussR", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@IussR1", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' The issue and expiry dates are sent as the date controls' Text, so they are stored
            ' as strings in whatever format those controls show.
            cmdOrders.Parameters.Add("@DateIuss", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@DateIuss1", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@DateExpired", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@DateExpired1", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
            cmdOrders.Parameters(0).Value = TxtSNo.Text
            cmdOrders.Parameters(1).Value = TxtSNameArb.Text
            cmdOrders.Parameters(2).Value = TxtSPhone.Text
            cmdOrders.Parameters(3).Value = TxtSFax.Text
            cmdOrders.Parameters(4).Value = TxtSAddressArb.Text
            cmdOrders.Parameters(5).Value = CmbType.SelectedIndex
            cmdOrders.Parameters(6).Value = TxtRNo.Text
            cmdOrders.Parameters(7).Value = TxtRNo1.Text
            cmdOrders.Parameters(8).Value = Txtissu.Text
            cmdOrders.Parameters(9).Value = Txtissu1.Text
            cmdOrders.Parameters(10).Value = DTStart.Text
            cmdOrders.Parameters(11).Value = DTStart1.Text
            cmdOrders.Parameters(12).Value = DTPEnd.Text
            cmdOrders.Parameters(13).Value = DTPEnd1.Text
            cmdOrders.Parameters(14).Value = TxtSNotes.Text
            ' When at least one row was inserted, the form locks the number, returns to browse
            ' mode, reloads the list and redisplays the list's selected sponsor. Any database
            ' error is shown as a message instead.
            Dim ParametersCount As Integer = cmdOrders.ExecuteNonQuery()
            If ParametersCount > 0 Then
                TxtSNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()
                ShowBranches(LisBSearch.SelectedValue)
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmdOrders.Dispose()
        ConNorthwind.Close()
    End Sub
    ''' <summary>
    ''' Updates the row identified by SID, taken from the hidden TxtID that ShowBranches filled.
    ''' Because SNo is in the SET list, the sponsor number itself can be changed during an edit.
    ''' </summary>
    Sub UPDATERECORD()
        Dim ConNorthwind As New SqlConnection
        ConNorthwind.ConnectionString = SqlConstring
        ConNorthwind.Open()
        Dim cmdOrders As New SqlCommand
        cmdOrders.Connection = ConNorthwind
        cmdOrders.CommandType = CommandType.Text
        Try
            cmdOrders.CommandText = "Update  [dbo].[Sponsors] set [SNo]=@SNo ,[SName]=@SName ,[SPhone]=@SPhone ,[SFax]=@SFax  ,[SAddress] =@SAddress ,[SType]=@SType   ,[RNo]=@RNo  ,[RNo1]=@RNo1  ,[IussR] =@IussR ,[IussR1] =@IussR1 ,[DateIuss]=@DateIuss  ,[DateIuss1]=@DateIuss1  ,[DateExpired]=@DateExpired  ,[DateExpired1]=@DateExpired1 ,[Notes]=@Notes where [SID]=@SID"
            cmdOrders.Parameters.Add("@SNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@SName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@SPhone", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@SFax", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@SAddress", SqlDbType.NVarChar, 250).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@SType", SqlDbType.Int).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@RNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@RNo1", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@IussR", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@IussR1", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@DateIuss", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@DateIuss1", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@DateExpired", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@DateExpired1", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
            cmdOrders.Parameters.Add("@SID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmdOrders.Parameters(0).Value = TxtSNo.Text
            cmdOrders.Parameters(1).Value = TxtSNameArb.Text
            cmdOrders.Parameters(2).Value = TxtSPhone.Text
            cmdOrders.Parameters(3).Value = TxtSFax.Text
            cmdOrders.Parameters(4).Value = TxtSAddressArb.Text
            cmdOrders.Parameters(5).Value = CmbType.SelectedIndex
            cmdOrders.Parameters(6).Value = TxtRNo.Text
            cmdOrders.Parameters(7).Value = TxtRNo1.Text
            cmdOrders.Parameters(8).Value = Txtissu.Text
            cmdOrders.Parameters(9).Value = Txtissu1.Text
            cmdOrders.Parameters(10).Value = DTStart.Text
            cmdOrders.Parameters(11).Value = DTStart1.Text
            cmdOrders.Parameters(12).Value = DTPEnd.Text
            cmdOrders.Parameters(13).Value = DTPEnd1.Text
            cmdOrders.Parameters(14).Value = TxtSNotes.Text
            ' Parameter 15 is @SID, the last one added. It must stay last to match this index.
            cmdOrders.Parameters(15).Value = TxtID.Text
            Dim ParametersCount As Integer = cmdOrders.ExecuteNonQuery()
            ' After a successful update the list is refilled, but the controls keep showing what
            ' was just saved rather than reloading it.
            If ParametersCount > 0 Then
                TxtSNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmdOrders.Dispose()
        ConNorthwind.Close()
    End Sub
    Private Sub BtnEdit_Click(sender As System.Object, e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Editing needs a loaded record, so an empty number stops here with a message. Otherwise X is
    ''' set to True so Save will update.
    ''' </summary>
    Public Sub BTNUPDATERECORD()
        If TxtSNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        X = True
        BtnEnableFalse()
        TxtSNo.Focus()
    End Sub
    Private Sub BtnUndo_Click(sender As System.Object, e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Abandons the current add or edit by returning to browse mode and reloading the list's
    ''' selected sponsor from the database, which overwrites anything typed.
    ''' </summary>
    Public Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        TxtSNo.ReadOnly = True
        ShowBranches(LisBSearch.SelectedValue)
    End Sub
    Private Sub BtnExit_Click(sender As System.Object, e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' Maps shortcut keys to the toolbar actions: F2 new, F3 edit, F4 print, F5 save, F6 undo, F8
    ''' delete, Esc exit. If the matching button is disabled, Exit Function returns False, and the
    ''' key is neither acted on nor passed to the base. After an action, the key still goes on to
    ''' MyBase.ProcessCmdKey, except Esc, which closes the form and returns True.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then DELETEDRECORD() Else Exit Function
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then BTNPRINTED() Else Exit Function
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then BTNADDRECORD() Else Exit Function
        End If
        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then BTNUNDORECORD() Else Exit Function
        End If
        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then BTNUPDATERECORD() Else Exit Function
        End If
        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then BTNSAVEANDUPDATERECORD() Else Exit Function
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then Me.Close() : Return True Else Exit Function
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Deletes by sponsor number (not SID) after a Yes/No question whose default button is No. Any
    ''' database error shows the generic not-deleted message instead of the exception text.
    ''' </summary>
    Sub DELETEDRECORD()
        If TxtSNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        Else
            Dim MSGG As String
            MSGG = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            ' MessageBox.Show returns a DialogResult, which is stored in a String here; Yes still
            ' matches vbYes because both carry the same numeric value.
            If MSGG = vbYes Then
                Dim ConNorthwind As New SqlConnection
                ConNorthwind.ConnectionString = SqlConstring
                ConNorthwind.Open()
                Dim cmdOrders As New SqlCommand
                cmdOrders.Connection = ConNorthwind
                cmdOrders.CommandType = CommandType.Text
                Try
                    cmdOrders.CommandText = "Delete from dbo.Sponsors   where  SNo =@SNo"
                    cmdOrders.Parameters.Add("@SNo", SqlDbType.NVarChar, 50).Value = TxtSNo.Text
                    Dim ParametersCount As Integer = cmdOrders.ExecuteNonQuery()
                    ' Only the list is refilled after a delete; the edit controls keep showing the
                    ' deleted sponsor's data.
                    If ParametersCount > 0 Then
                        FillCom()
                    End If
                Catch ex As Exception
                    MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
                End Try
                cmdOrders.Dispose()
                ConNorthwind.Close()
            Else
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Errors from loading the selection are ignored, so selection changes during list refills
    ''' cannot raise a message.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ShowBranches(LisBSearch.SelectedValue)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads one sponsor, found by number, into the controls. A Nothing value becomes "", and if no
    ''' row matches, the controls keep their previous contents. Any error is swallowed. The function
    ''' returns no value.
    ''' </summary>
    Function ShowBranches(ByVal ValueID As String)
        Try
            Dim ConNorthwind As New SqlConnection
            ConNorthwind.ConnectionString = SqlConstring
            Dim cmdOrder As New SqlCommand
            cmdOrder.Connection = ConNorthwind
            ConNorthwind.Open()
            cmdOrder.CommandText = "select * from Sponsors where SNo =@SNo"
            cmdOrder.Parameters.Add("@SNo", SqlDbType.NVarChar, 50).Value = If(ValueID, "")
            Dim odrOrder As SqlDataReader = cmdOrder.ExecuteReader
            If odrOrder.Read = True Then
                TxtID.Text = odrOrder("SID").ToString()
                TxtSNo.Text = odrOrder("SNo").ToString()
                TxtSNameArb.Text = odrOrder("SName").ToString()
                TxtSAddressArb.Text = odrOrder("SAddress").ToString()
                TxtSFax.Text = odrOrder("SFax").ToString()
                TxtSPhone.Text = odrOrder("SPhone").ToString()
                ' SType is read as a string and assigned to SelectedIndex, relying on VB's
                ' implicit conversion to Integer. A value outside the combo's item range throws
                ' and ends up in the empty Catch.
                CmbType.SelectedIndex = odrOrder("SType").ToString()
                TxtRNo.Text = odrOrder("RNo").ToString()
                TxtRNo1.Text = odrOrder("RNo1").ToString()
                Txtissu.Text = odrOrder("IussR").ToString()
                Txtissu1.Text = odrOrder("IussR1").ToString()
                DTStart.Text = odrOrder("DateIuss").ToString()
                DTStart1.Text = odrOrder("DateIuss1").ToString()
                DTPEnd.Text = odrOrder("DateExpired").ToString()
                DTPEnd1.Text = odrOrder("DateExpired1").ToString()
                TxtSNotes.Text = odrOrder("Notes").ToString()
            End If
            odrOrder.Close()
            ConNorthwind.Close()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Live search: each keystroke refilters LisBSearch. Search index 0 matches on the sponsor
    ''' number, 1 on the name; the list always shows names with numbers as values.
    ''' </summary>
    Private Sub TxtSearch_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtSearch.TextChanged
        If CmbSearch.SelectedIndex = 0 Then
            Clsmain.SearchTabNo6("Sponsors", "SName", "SNo", "SNo", TxtSearch.Text, LisBSearch)
        ElseIf CmbSearch.SelectedIndex = 1 Then
            Clsmain.SearchTabNo6("Sponsors", "SName", "SNo", "SName", TxtSearch.Text, LisBSearch)
        End If
    End Sub
    Private Sub BtnBrowse_Click(sender As System.Object, e As System.EventArgs)
        Dim frm As New FrmTreeAccount
        frm.ShowDialog()
        ' After the account tree dialog closes, the shared AccNoR is reset to "0" no matter what
        ' was chosen there.
        AccNoR = CStr(0)
    End Sub
    ''' <summary>
    ''' Enter moves focus along a fixed entry chain: number, type, name, address, phone, fax, notes,
    ''' RNo, Txtissu, DTStart. A second chain runs RNo1, Txtissu1, DTStart1. On Error Resume Next
    ''' ignores any focus failure.
    ''' </summary>
    Private Sub TxtSNo_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbType.Focus()
        End Select
    End Sub

    Private Sub TxtBranchNo_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtSNo.TextChanged
    End Sub
    Private Sub BtnPrint_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Prints the sponsors matching the current search text, or all sponsors when the search is
    ''' empty. The SQL string is built here and handed with RbtSponsors.rpt from the startup folder
    ''' to the report classes, and the report form opens non-modally.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim RowPointerRep As String = "" : Dim Reps As New Reports.DSReport
            If TxtSearch.Text = "" Then
                RowPointerRep = "Select * from Sponsors"
            Else
                If CmbSearch.SelectedIndex = 0 Then
                    ' A prefix LIKE match with single quotes doubled inside an N'' literal. For
                    ' example, the search text O'Ne gives SNo like N'O''Ne%'. If the search combo
                    ' is at neither index 0 nor 1, the query stays "".
                    RowPointerRep = "Select * from Sponsors where  SNo  like N'" & TxtSearch.Text.Replace("'", "''") & "%'"
                ElseIf CmbSearch.SelectedIndex = 1 Then
                    RowPointerRep = "Select * from Sponsors where  SName  like N'" & TxtSearch.Text.Replace("'", "''") & "%'"
                End If
            End If
            Dim PathRpt As String = ""
            PathRpt = Application.StartupPath & "\RbtSponsors.rpt"
            Dim RptM As New Reports.ClsReport
            RptM.SetvaluesForReport(RowPointerRep, Reps, PathRpt, "Sponsors")
            Dim FRP As New Reports.FrmMainReport
            FRP.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Function
    ''' <summary>
    ''' Shared filter for fax, phone and sponsor number. Enter (13), NUL (0), Backspace (8) and
    ''' characters that IsNumeric accepts get through; every other key is swallowed by setting
    ''' Handled.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSFax.KeyPress, TxtSPhone.KeyPress, TxtSNo.KeyPress
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtSPhone_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSPhone.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtSFax.Focus()
        End Select
    End Sub
    Private Sub TxtBranchPhone_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtSPhone.TextChanged
    End Sub
    ''' <summary>
    ''' Lets only Backspace through and blocks every other character, so the field can be cleared
    ''' but not typed into.
    ''' </summary>
    Private Sub TxtAccountNo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub Panel2_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint
    End Sub

    Private Sub DTStart_Load(sender As System.Object, e As System.EventArgs) Handles DTStart.Load
    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click
    End Sub

    ''' <summary>
    ''' Pressing Enter while the New button has focus jumps straight to the sponsor number field.
    ''' </summary>
    Private Sub BtnNew_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles BtnNew.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtSNo.Focus()
        End Select
    End Sub
    Private Sub CmbType_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbType.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtSNameArb.Focus()
        End Select
    End Sub
    Private Sub CmbType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbType.SelectedIndexChanged
    End Sub

    Private Sub TxtSNameArb_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSNameArb.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtSAddressArb.Focus()
        End Select
    End Sub
    Private Sub TxtSNameArb_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtSNameArb.TextChanged
    End Sub

    Private Sub TxtSAddressArb_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSAddressArb.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtSPhone.Focus()
        End Select
    End Sub
    Private Sub TxtSAddressArb_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtSAddressArb.TextChanged
    End Sub
    Private Sub TxtSFax_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSFax.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtSNotes.Focus()
        End Select
    End Sub
    Private Sub TxtSFax_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtSFax.TextChanged
    End Sub
    ''' <summary>
    ''' The chain continues from notes into the first RNo/issuer/date group, so notes are reached
    ''' before the registration fields.
    ''' </summary>
    Private Sub TxtSNotes_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSNotes.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtRNo.Focus()
        End Select
    End Sub
    Private Sub TxtSNotes_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtSNotes.TextChanged
    End Sub
    Private Sub TxtRNo_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtRNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                Txtissu.Focus()
        End Select
    End Sub
    Private Sub TxtRNo_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtRNo.TextChanged
    End Sub
    Private Sub Txtissu_KeyUp(sender As Object, e As KeyEventArgs) Handles Txtissu.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DTStart.Focus()
        End Select
    End Sub
    Private Sub Txtissu_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txtissu.TextChanged
    End Sub
    ''' <summary>
    ''' The RNo1 chain mirrors the RNo one, leading to the second issuer field and then DTStart1.
    ''' </summary>
    Private Sub TxtRNo1_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtRNo1.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                Txtissu1.Focus()
        End Select
    End Sub
    Private Sub TxtRNo1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtRNo1.TextChanged
    End Sub
    ''' <summary>
    ''' Enter here hands focus to the second issue-date control, which ends the second chain.
    ''' </summary>
    Private Sub Txtissu1_KeyUp(sender As Object, e As KeyEventArgs) Handles Txtissu1.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DTStart1.Focus()
        End Select
    End Sub
    Private Sub Txtissu1_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txtissu1.TextChanged
    End Sub
End Class
