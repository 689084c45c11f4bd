' Switches the settlement form between a browse mode and an edit mode and guards saving.
' BTNENABLEDTRUE sets up browsing: it turns on the navigation buttons, locks every text box, combo
' box and date picker, and then lets the user's permission codes decide the Edit, Delete, Print
' and Find buttons. BtnEnableFalse reverses this for editing: it unlocks the inputs and leaves
' only Save and Undo usable. BtnSave runs two field checks before handing off to SAVERECORD.
Partial Public Class FrmSettlement
    Inherits System.Windows.Forms.Form

    Private Sub SetThisFormPermissions()
        Dim objPermissions As New FilesManager.ClsPermissions

        ' Each button's final state is the result of one permission check against its numeric
        ' code, which replaces the True set just before by BTNENABLEDTRUE.
        BtnEdit.Enabled = objPermissions.HasPermission(ModBaiscData.PermissionString, 263)

        BtnDelete.Enabled = objPermissions.HasPermission(ModBaiscData.PermissionString, 262)

        BtnPrint.Enabled = objPermissions.HasPermission(ModBaiscData.PermissionString, 264)

        BtnFind.Enabled = objPermissions.HasPermission(ModBaiscData.PermissionString, 109)

    End Sub

    Private Sub CLEARDATA()
        ' Blanks text boxes and combo boxes only on the form itself and one container level down;
        ' anything nested deeper keeps its text, unlike the fully recursive enable helpers below.
        For Each CT As Object In Me.Controls
            If TypeOf CT Is TextBox Or TypeOf CT Is ComboBox Then CT.Text = ""

            For Each CT2 As Control In CT.Controls
                If TypeOf CT2 Is TextBox Or TypeOf CT2 Is ComboBox Then
                    With CT2
                        .Text = ""
                    End With
                End If
            Next
        Next

    End Sub

    Public Sub EnableFalseTextBox(root As Control)
        For Each ctrl As Control In root.Controls
            ' recursive call
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                DirectCast(ctrl, TextBox).Enabled = False
            End If
            If TypeOf ctrl Is ComboBox Then
                DirectCast(ctrl, ComboBox).Enabled = False
            End If
            If TypeOf ctrl Is DateTimePicker Then
                DirectCast(ctrl, DateTimePicker).Enabled = False
            End If
        Next
    End Sub

    Public Sub EnableTrueTextBox(root As Control)
        For Each ctrl As Control In root.Controls
            ' recursive call
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                DirectCast(ctrl, TextBox).Enabled = True
            End If
            If TypeOf ctrl Is ComboBox Then
                DirectCast(ctrl, ComboBox).Enabled = True
            End If
            If TypeOf ctrl Is DateTimePicker Then
                DirectCast(ctrl, DateTimePicker).Enabled = True
            End If
        Next
    End Sub

    Private Sub BTNENABLEDTRUE()

        BtnNew.Enabled = True
        BtnFind.Enabled = True
        BtnUndo.Enabled = False
        BtnSave.Enabled = False

        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True

        EnableFalseTextBox(Me)


        CmbEmpNo.Enabled = False
        CmbEmpName.Enabled = False
        BtnBrowse.Enabled = False
        DtSett.Enabled = False
        ' Must come after Edit, Delete, Print and Find are set True, so the permissions have the
        ' last word.
        SetThisFormPermissions()
        DTPWork.Enabled = False

    End Sub

    Private Sub BtnEnableFalse()

        BtnNew.Enabled = False
        BtnFind.Enabled = False
        BtnSave.Enabled = True
        BtnUndo.Enabled = True

        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        BtnPrint.Enabled = False

        EnableTrueTextBox(Me)

        BtnBrowse.Enabled = True
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        DtSett.Enabled = True


        ' Stays locked in edit mode even though EnableTrueTextBox has just enabled it.
        DTPWork.Enabled = False

    End Sub

    Private Sub BTNSAVEANDUPDATERECORD()
        If CmbBanck.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("CashFundN"), Clsmain.GetMsg("HeaderRepN"))
            CmbBanck.Focus()
            Exit Sub
        End If
        ' Index 0 counts as no settlement type chosen. Like the bank check, it focuses the field
        ' and stops before SAVERECORD.
        If CmbTypeSett.SelectedIndex = 0 Then
            MessageBox.Show(Clsmain.GetMsg("ZSettlemnt"), Clsmain.GetMsg("HeaderRepN"))
            CmbTypeSett.Focus()
            Exit Sub
        End If
        SAVERECORD()

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub


End Class
