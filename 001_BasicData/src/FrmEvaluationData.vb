' Maintains rows of the Evaluation table, each with an ID, an Arabic name, an English name and a
' degree. LisBSearch lists the rows, and choosing one loads it into the edit controls through
' ShowCountry. The form switches between a browse mode (BTNENABLEDTRUE) and an edit mode
' (BtnEnableFalse). Field X decides whether Save inserts or updates: NEWRECORDE sets it False and
' BTNEDITRECORD sets it True. After a successful insert, update or delete the list is refilled,
' and the function-key shortcuts in ProcessCmdKey act only while their matching button is enabled.
Imports System.Data.SqlClient


Public Class FrmEvaluationData
    ''' <summary>
    ''' In this code BS is used only by UNDORECORD, which calls CancelEdit on it.
    ''' </summary>
    Private WithEvents BS As New System.Windows.Forms.BindingSource
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Save mode flag: False sends the next save to SAVERECORD (insert), True sends it to
    ''' UPDATERECORD. It starts True, and UNDORECORD resets it to False.
    ''' </summary>
    Dim X As Boolean = True
    Dim xd As String
    Dim ds As New DataSet

    ''' <summary>
    ''' The permission string must be loaded before BTNENABLEDTRUE runs, because that method ends by
    ''' calling SetThisFormPermissions, which reads PermissionString.
    ''' </summary>
    Private Sub FrmEvaluationData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCom()
        ModBaiscData.PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", ModBaiscData.BranchID)
        BTNENABLEDTRUE()

    End Sub
    ''' <summary>
    ''' Runs after BTNENABLEDTRUE has enabled New, Edit and Delete, and can only switch them back
    ''' off, using codes 344, 345 and 346 checked against the user's permission string. Save and
    ''' Undo are not affected here.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim oPerm As New FilesManager.ClsPermissions

        BtnNew.Enabled = oPerm.HasPermission(PermissionString, 344)
        BtnEdit.Enabled = oPerm.HasPermission(PermissionString, 345)
        BtnDelete.Enabled = oPerm.HasPermission(PermissionString, 346)

    End Sub

    ''' <summary>
    ''' The display column depends on an exact match of currentLanguage with "ar-Sa"; any other
    ''' value shows English names. The value member is always EvaluationID, which ShowCountry
    ''' receives later.
    ''' </summary>
    Public Sub FillCom()
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("Evaluation", "EvNameArb", "EvaluationID", LisBSearch)
        Else
            Clsmain.FILLCOMBOBOX4("Evaluation", "EvNameEng", "EvaluationID", LisBSearch)

        End If
    End Sub
    ''' <summary>
    ''' Switches the keyboard to Arabic when the Arabic-name box gets focus; any error from the
    ''' switch is ignored.
    ''' </summary>
    Private Sub TxtNameArb_GotFocus(sender As Object, e As EventArgs) Handles TxtNameCountA.GotFocus
        Try
            SetKeyboardLanguage("ar-SA")
        Catch ex As Exception
        End Try

    End Sub


    Private Sub TxtNameEng_GotFocus(sender As Object, e As EventArgs) Handles TxtNameCountE.GotFocus
        Try
            SetKeyboardLanguage("en")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads the row with a parameterized query and copies it into the four edit controls. If no
    ''' row matches, the controls keep their previous contents. Errors are swallowed, and the
    ''' connection is closed in Finally.
    ''' </summary>
    Public Function ShowCountry(ByVal CuID As String)
        Dim Con As New SqlConnection
        Con.ConnectionString = SqlConstring
        Try
            Con.Open()
            Dim Com As New SqlCommand
            Com.Connection = Con
            Dim A As String = ""
            A = "select * from Evaluation  where EvaluationID = @EvaluationID"
            Com.CommandText = A
            Com.Parameters.AddWithValue("@EvaluationID", CuID)
            Dim rd As SqlDataReader = Com.ExecuteReader
            If rd.Read Then
                TxtCodeCountry.Text = rd("EvaluationID").ToString
                TxtNameCountA.Text = rd("EvNameArb").ToString
                TxtNameCountE.Text = rd("EvNameEng").ToString
                DuDegree.Text = rd("EvDegree").ToString
            End If
        Catch ex As Exception
        Finally
            Con.Close()
        End Try
    End Function
    Private Sub LoadDispay()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Enter is turned into Tab so focus moves to the next field. The key still falls through
        ' to the base handler because there is no Return True.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        ' Each shortcut checks its button's Enabled state, so the current mode and the permissions
        ' limit keys as well. For example, F5 in browse mode does nothing because BtnSave is
        ' disabled.
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETERECORD()
            Else
            End If
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                NEWRECORDE()
            Else
            End If
        End If
        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                UNDORECORD()
            Else
            End If
        End If
        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNEDITRECORD()
            Else
            End If
        End If
        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
            End If
        End If
        ' Only Escape returns True directly, so the key is consumed after the form closes.
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            Else
            End If
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Recurses into children before handling the control itself, so nested TextBoxes, ComboBoxes
    ''' and Panels anywhere under root are disabled.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                DirectCast(ctrl, TextBox).Enabled = False
            End If
            If TypeOf ctrl Is ComboBox Then
                DirectCast(ctrl, ComboBox).Enabled = False
            End If
            If TypeOf ctrl Is Panel Then
                DirectCast(ctrl, Panel).Enabled = False
            End If
        Next
    End Sub
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                DirectCast(ctrl, TextBox).Enabled = True
            End If
            If TypeOf ctrl Is ComboBox Then
                DirectCast(ctrl, ComboBox).Enabled = True
            End If
            If TypeOf ctrl Is Panel Then
                DirectCast(ctrl, Panel).Enabled = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Browse mode. SetThisFormPermissions must stay last so that permission checks override the
    ''' blanket enables just above it.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        LisBSearch.Enabled = True
        EnableFalseTextBox(Me)
        SetThisFormPermissions()
    End Sub
    ''' <summary>
    ''' Edit mode. The search list is disabled so a new selection cannot load another row over the
    ''' fields being edited.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        LisBSearch.Enabled = False
        EnableTrueTextBox(Me)
    End Sub

#Region "الغاء"
#End Region
    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
#Region "عملية التسجيل والتعديل "
#End Region
    ''' <summary>
    ''' Validations runs first and may fill one empty name from the other; only then does X choose
    ''' between insert and update.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()

        If Not Validations() Then
            Exit Sub
        ElseIf X = False Then
            SAVERECORD()
        ElseIf X = True Then
            UPDATERECORD()
        End If

    End Sub
    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' The connection opens outside Try, so a failure to connect is not caught here. Text values
    ''' are assigned to Int parameters, so non-numeric text fails at execute time, and the message
    ''' box then leaves the form in edit mode.
    ''' </summary>
    Private Sub SAVERECORD()
        Dim Con As New SqlConnection
        Con.ConnectionString = SqlConstring
        Con.Open()
        Dim Com As New SqlCommand
        Com.Connection = Con
        Com.CommandType = CommandType.Text
        Try
            Com.Parameters.Clear()
            Com.CommandText = "Insert into Evaluation  (EvaluationID,EvNameArb,EvNameEng,EvDegree) values (@EvaluationID,@EvNameArb,@EvNameEng,@EvDegree)"

            Com.Parameters.Add("@EvaluationID", SqlDbType.Int).Direction = ParameterDirection.Input
            Com.Parameters.Add("@EvNameArb", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Com.Parameters.Add("@EvNameEng", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Com.Parameters.Add("@EvDegree", SqlDbType.Int).Direction = ParameterDirection.Input

            Com.Parameters(0).Value = TxtCodeCountry.Text
            Com.Parameters(1).Value = TxtNameCountA.Text
            Com.Parameters(2).Value = TxtNameCountE.Text
            Com.Parameters(3).Value = DuDegree.Text

            Dim n As Integer = Com.ExecuteNonQuery()

            ' Only when a row was affected does the form refresh the list and return to browse
            ' mode.
            If n > 0 Then
                TxtCodeCountry.ReadOnly = True

                FillCom()
                BTNENABLEDTRUE()
                BtnNew.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        Com.Dispose()
        Con.Close()
    End Sub
#Region "اضافة"
#End Region
    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        NEWRECORDE()
    End Sub
    ''' <summary>
    ''' Clears the direct text boxes, takes the next ID from Clsmain.MaxRecord2 and enters edit mode
    ''' with the first degree item selected.
    ''' </summary>
    Private Sub NEWRECORDE()
        X = False

        CLEARDATA()

        TxtCodeCountry.Text = Clsmain.MaxRecord2("Evaluation", "EvaluationID")
        BtnEnableFalse()
        TxtNameCountA.Focus()
        DuDegree.SelectedIndex = 0
    End Sub
#Region "تعديل"
#End Region
    Private Sub BTNEDITRECORD()
        ' Editing needs a loaded ID; nothing is read from the database, so the values currently
        ' shown become the starting point for the edit.
        If TxtCodeCountry.Text = "" Then
            Exit Sub
        End If
        X = True
        BtnEnableFalse()


    End Sub

    ''' <summary>
    ''' Each empty name is copied from the other, so the check only fails when both are blank.
    ''' Example: Arabic "" and English "Good" become "Good" and "Good". The ID and degree are not
    ''' checked.
    ''' </summary>
    Function Validations() As Boolean

        If TxtNameCountA.Text.Trim = "" Then TxtNameCountA.Text = TxtNameCountE.Text
        If TxtNameCountE.Text.Trim = "" Then TxtNameCountE.Text = TxtNameCountA.Text

        Dim y As Boolean = True

        If Me.TxtNameCountA.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameCountA.Focus()
            y = False
            Exit Function
        Else

        End If


        Return y

    End Function
#Region "الغاء الامر"
#End Region
    ''' <summary>
    ''' Cancels any pending edit on BS, clears the insert/update flag and returns to browse mode.
    ''' </summary>
    Private Sub UNDORECORD()


        BS.CancelEdit()

        LoadDispay()

        X = False
        BTNENABLEDTRUE()

    End Sub

    Private Sub BtnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNEDITRECORD()
    End Sub
#Region " التحديث   "
#End Region
    ''' <summary>
    ''' Updates by ID. If no row has that ID, n is 0, so the form stays in edit mode without any
    ''' message.
    ''' </summary>
    Private Sub UPDATERECORD()
        Dim Con As New SqlConnection
        Con.ConnectionString = SqlConstring
        Con.Open()
        Dim Com As New SqlCommand
        Com.Connection = Con
        Com.CommandType = CommandType.Text
        Try
            Com.Parameters.Clear()
            Com.CommandText = "Update Evaluation set  EvNameArb=@EvNameArb,EvNameEng=@EvNameEng,EvDegree=@EvDegree where EvaluationID=@EvaluationID "


            Com.Parameters.Add("@EvaluationID", SqlDbType.Int).Direction = ParameterDirection.Input
            Com.Parameters.Add("@EvNameArb", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Com.Parameters.Add("@EvNameEng", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Com.Parameters.Add("@EvDegree", SqlDbType.Int).Direction = ParameterDirection.Input

            Com.Parameters(0).Value = TxtCodeCountry.Text
            Com.Parameters(1).Value = TxtNameCountA.Text
            Com.Parameters(2).Value = TxtNameCountE.Text
            Com.Parameters(3).Value = DuDegree.Text

            Dim n As Integer = Com.ExecuteNonQuery()

            If n > 0 Then
                TxtCodeCountry.ReadOnly = True

                FillCom()
                BTNENABLEDTRUE()
                BtnNew.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        Com.Dispose()
        Con.Close()


    End Sub
    Private Sub BtnUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        UNDORECORD()
    End Sub
#Region "مسح"
#End Region
    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETERECORD()
    End Sub
    Private Sub DELETERECORD()
        If TxtCodeCountry.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        Else
            Dim Response As String
            ' The confirmation defaults to No (Button2), so pressing Enter does not delete. The
            ' DialogResult is compared with vbYes.
            Response = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                       MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If Response = vbYes Then
                Dim Con As New SqlConnection
                Con.ConnectionString = SqlConstring
                Con.Open()
                Dim Com As New SqlCommand
                Com.Connection = Con
                Com.CommandType = CommandType.Text
                Try
                    Com.CommandText = "Delete from Evaluation   where  EvaluationID = @EvaluationID"
                    Com.Parameters.AddWithValue("@EvaluationID", TxtCodeCountry.Text)

                    Dim Bee As Integer = Com.ExecuteNonQuery()
                    ' After a delete the list is refilled, but the edit controls still show the
                    ' deleted row's values.
                    If Bee > 0 Then
                        FillCom()

                    End If

                Catch ex As Exception
                    ' Every failure, such as a row still referenced elsewhere, shows the same
                    ' generic not-deleted message instead of the exception text.
                    MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
                End Try
                Com.Dispose()
                Con.Close()
            Else
            End If
        End If


    End Sub
    ''' <summary>
    ''' Walks only the form's direct children, so text boxes inside panels or other containers are
    ''' not cleared. On Error Resume Next skips any control that fails.
    ''' </summary>
    Private Sub CLEARDATA()

        On Error Resume Next
        Dim ctr As Control
        For Each ctr In Me.Controls
            If TypeOf ctr Is TextBox Then
                ctr.Text = ""
            End If
        Next
    End Sub
#Region "رقم الدولة"
#End Region
    Private Sub TxtCodeCountry_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCodeCountry.KeyPress
        ' Accepts only digits, Enter (13) and Backspace (8). For example, typing "a" is discarded
        ' because Handled is set.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Also fires while FillCom repopulates the list; any error from loading the row is ignored.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try

            ShowCountry(LisBSearch.SelectedValue)
        Catch ex As Exception

        End Try
    End Sub

End Class
