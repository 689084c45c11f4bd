''' <summary>
''' Collects the details for a payment form (employee, order and invoice dates, amount, invoice
''' number, note and two manager names) and prints them through a report form. On load, the employee
''' and manager combo boxes are filled from the employee status view, and printing is turned off
''' when FYear is set. The employee number and name boxes keep each other in step through lookups in
''' EmployeesDetails. Pressing Enter moves focus through a fixed chain that ends at the print
''' button. BTNPRINTED checks the input, copies the values into the shared ObE array and hands that
''' array to the report form.
''' </summary>
Public Class FrmPaymentForms
    Dim X As Boolean = True
    Dim Clsmain As New Classes.ClsClasses
    Private PermData As New FilesManager.ClsPermissions

    Dim Tb As New DataTable
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' ObE has 21 slots (0 to 20), and only 0 to 12 are filled. Because it is a field, it keeps its
    ''' values between prints, and each print overwrites slots 0 to 12.
    ''' </summary>
    Dim ObE(20) As Object
    Private Sub SetThisFormPermissions()


    End Sub
    ''' <summary>
    ''' Clears TextBox and ComboBox text on the form's direct children and on their children. A box
    ''' nested two containers deep is not reached.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each ctl In Me.Controls
            If TypeOf ctl Is TextBox Or TypeOf ctl Is ComboBox Then
                ctl.Text = ""
            End If
            For Each it As Control In ctl.Controls

                If TypeOf it Is TextBox Or TypeOf it Is ComboBox Then
                    With it
                        .Text = ""
                    End With
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows a message and focuses
    ''' that control. The function returns True only when all three pass. Val reads up to the first
    ''' character that is not part of a number, so "" and "0.00" count as zero and are rejected.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True
        If CmbEmpNo.SelectedValue = "0" Then

            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Validations = False
            Exit Function
        ElseIf CmbEmpName.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            Validations = False
            Exit Function
        ElseIf Val(TxtAmount.Text) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("Amount"), Clsmain.GetMsg("HeaderRepN"))
            TxtAmount.Focus()
            Validations = False
            Exit Function

        Else
        End If
    End Function

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' These keys are caught before the focused control sees them. Returning True swallows the key
    ''' even when the action is skipped, for example F4 while printing is disabled. F10 browses
    ''' without checking CmbEmpNo.Enabled, while F12 does check it.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then BTNPRINTED()
            Return True
        End If
        If keyData = Keys.F10 Then
            BTNBROWSEEMPLOYEE()
            Return True
        End If

        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then Me.Close()
            Return True
        End If
        If keyData = Keys.F12 Then
            If CmbEmpNo.Enabled = True Then
                BTNBROWSEEMPLOYEE()
            End If
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Runs only after Validations succeeds. Any exception from report setup or the lookups is
    ''' shown in a message box instead of being raised. The report form is shown without a modal
    ''' wait, so several can be open at once.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            If Validations() = True Then
                Dim Path As String = ""
                Dim filename As String = ""

                ' The .rpt file is expected in the application's startup folder.
                filename = Application.StartupPath + "\RpPaymentForms.rpt"
                Dim ClsRep As New Reports.ClsReport
                ClsRep.SetvaluesForReport1(filename)

                Dim FrmReport As New Reports.FrmMainReport

                ObE(0) = CmbEmpNo.Text
                ObE(1) = CmbEmpName.Text

                ObE(2) = DtOrder.Text
                ' Slot 3 holds what Clsmain.tafket returns for the numeric amount, while slot 6
                ' keeps the amount text as typed.
                ObE(3) = Clsmain.tafket(Val(TxtAmount.Text))
                ' The department and manager (slot 10) are looked up in ViewManagerDep by the code
                ' shown in CmbEmpNo, not by the selected value.
                ObE(4) = Clsmain.GetEnter4None("ViewManagerDep", "DepartmentNameA", "EmployeeCode", CmbEmpNo.Text)
                ObE(5) = DTInvoice.Text
                ObE(6) = TxtAmount.Text
                ObE(7) = TxtInvoiceNo.Text
                ObE(8) = TxtNote.Text
                ObE(9) = CmbEmpNameC.Text
                ObE(10) = Clsmain.GetEnter4None("ViewManagerDep", "MEmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
                ObE(11) = CmbManager.Text
                ObE(12) = CmbManagerC.Text
                FrmReport.GetValueOb(6, ObE)
                FrmReport.Show()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try

    End Function

    ''' <summary>
    ''' Despite its name, this handler serves TxtInvoiceNo. It lets through Enter (13), NUL (0),
    ''' Backspace (8) and characters IsNumeric accepts, such as digits, and blocks everything else.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInvoiceNo.KeyPress
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Every list comes from ViewEmployessStatus rows with Active=0. The number box shows the code
    ''' in all three columns. The name boxes put the Arabic or English name first according to
    ''' currentLanguage.
    ''' </summary>
    Sub FillComboBoxes()
        Dim sql As String
        Dim Ds As New DataSet
        sql = "SELECT EmployeeCode,EmployeeCode,EmployeeCode FROM ViewEmployessStatus where  Active=0"
        Clsmain.filldataset(CmbEmpNo, Ds, sql, "2")
        ' Selecting "0" sets the value that Validations treats as no employee chosen.
        CmbEmpNo.SelectedValue = "0"

        Dim dSet As New DataSet
        If currentLanguage = "ar-Sa" Then
            sql = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM ViewEmployessStatus where  Active=0"
        Else
            sql = "SELECT EmployeeCode,EmployeeNameE,EmployeeNameA FROM ViewEmployessStatus where  Active=0"
        End If
        Clsmain.filldataset(CmbEmpName, dSet, sql, "2")
        CmbEmpName.SelectedValue = "0"

        Dim dSet4 As New DataSet
        If currentLanguage = "ar-Sa" Then
            sql = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM ViewEmployessStatus where  Active=0"
        Else
            sql = "SELECT EmployeeCode,EmployeeNameE,EmployeeNameA FROM ViewEmployessStatus where  Active=0 "
        End If
        Clsmain.filldataset(CmbEmpNameC, dSet4, sql, "3")
        CmbEmpNameC.SelectedValue = 0

        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbManager)
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbManagerC)
        Else

            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbManager)
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbManagerC)

        End If
        ' The text is blanked after filling, so the manager boxes start empty whatever item the
        ' fill left selected.
        CmbManager.Text = ""
        CmbManagerC.Text = ""
    End Sub

    ''' <summary>
    ''' Shared by the employee number box, the employee name box and the browse button, so Enter on
    ''' any of them jumps to the order date. On Error Resume Next ignores a failed focus change.
    ''' </summary>
    Private Sub CmbEmpNo_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbEmpNo.KeyUp, CmbEmpName.KeyUp, BtnBrowse.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DtOrder.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Whenever the number changes, the name box and the second name box are refilled from
    ''' EmployeesDetails in the current language. Any lookup error is silently ignored. Setting
    ''' CmbEmpName.Text does not raise SelectionChangeCommitted, so the two handlers cannot trigger
    ''' each other in a loop.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            If CmbEmpNo.SelectedValue = 0 Then

                CmbEmpName.SelectedValue = "0"
            End If
            If currentLanguage = "ar-Sa" Then
                CmbEmpName.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
                CmbEmpNameC.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
                CmbEmpNameC.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)

            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reverse lookup from name to code. SelectionChangeCommitted fires only on a user's choice,
    ''' not when code sets the text. Setting CmbEmpNo.Text afterwards can still raise
    ''' CmbEmpNo_SelectedIndexChanged, which refills both name boxes.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If CmbEmpName.SelectedValue = 0 Then

                CmbEmpNo.SelectedValue = "0"
            End If

            If currentLanguage = "ar-Sa" Then
                CmbEmpNo.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
            Else
                CmbEmpNo.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The combo boxes are filled before ArchiveFiles runs.
    ''' </summary>
    Private Sub FrmPaymentForms_Load(sender As Object, e As EventArgs) Handles Me.Load
        FillComboBoxes()
        ArchiveFiles()
    End Sub
    ''' <summary>
    ''' With FYear True the print button is disabled. F4 checks BtnPrint.Enabled, so the shortcut is
    ''' blocked as well.
    ''' </summary>
    Sub ArchiveFiles()
        If FYear = True Then
            BtnPrint.Enabled = False

        End If
    End Sub
    ''' <summary>
    ''' Only digits 48 to 57, a single '.' (46) and Backspace (8) get through. Enter is
    ''' dropped here but still reaches KeyUp. Pasted text is not filtered.
    ''' </summary>
    Private Sub TxtAmount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAmount.KeyPress
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then

        ElseIf ((Asc(e.KeyChar) = 46 And Not TxtAmount.Text.Remove(TxtAmount.SelectionStart, TxtAmount.SelectionLength).Contains(".")) Or Asc(e.KeyChar) = 8) Then
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter on the amount moves on to the note.
    ''' </summary>
    Private Sub TxtAmount_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtAmount.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNote.Focus()
        End Select
    End Sub
    Private Sub TxtAmount_TextChanged(sender As Object, e As EventArgs) Handles TxtAmount.TextChanged

    End Sub
    ''' <summary>
    ''' Sets the global EmpS to "1" before opening the search dialog modally. After the dialog
    ''' closes, it copies the global EmployeeCodeR into CmbEmpNo. Reading the global after Dispose
    ''' works because the value does not live on the dialog. If the code matches an item, that
    ''' selection fills in the names.
    ''' </summary>
    Sub BTNBROWSEEMPLOYEE()
        EmpS = "1"
        Dim Frm As New FrmSearchEmployees()
        Frm.ShowDialog()
        Frm.Dispose()
        CmbEmpNo.Text = EmployeeCodeR
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub

    ''' <summary>
    ''' Invoice date → amount.
    ''' </summary>
    Private Sub DTInvoice_KeyUp(sender As Object, e As KeyEventArgs) Handles DTInvoice.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtAmount.Focus()
        End Select
    End Sub

    Private Sub DTInvoice_ValueChanged(sender As Object, e As EventArgs) Handles DTInvoice.ValueChanged

    End Sub

    ''' <summary>
    ''' Order date → second employee name.
    ''' </summary>
    Private Sub DtOrder_KeyUp(sender As Object, e As KeyEventArgs) Handles DtOrder.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbEmpNameC.Focus()
        End Select
    End Sub

    Private Sub DtOrder_ValueChanged(sender As Object, e As EventArgs) Handles DtOrder.ValueChanged

    End Sub

    ''' <summary>
    ''' Second employee name → invoice number.
    ''' </summary>
    Private Sub CmbEmpNameC_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbEmpNameC.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtInvoiceNo.Focus()
        End Select
    End Sub

    Private Sub CmbEmpNameC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpNameC.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Invoice number → invoice date.
    ''' </summary>
    Private Sub TxtInvoiceNo_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtInvoiceNo.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DTInvoice.Focus()
        End Select
    End Sub

    Private Sub TxtInvoiceNo_TextChanged(sender As Object, e As EventArgs) Handles TxtInvoiceNo.TextChanged

    End Sub

    ''' <summary>
    ''' Note → first manager.
    ''' </summary>
    Private Sub TxtNote_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtNote.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbManager.Focus()
        End Select
    End Sub

    Private Sub TxtNote_TextChanged(sender As Object, e As EventArgs) Handles TxtNote.TextChanged

    End Sub

    ''' <summary>
    ''' First manager → second manager.
    ''' </summary>
    Private Sub CmbManager_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbManager.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbManagerC.Focus()
        End Select
    End Sub

    Private Sub CmbManager_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbManager.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The chain ends on the print button, where Enter or Space presses it.
    ''' </summary>
    Private Sub CmbManagerC_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbManagerC.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnPrint.Focus()
        End Select
    End Sub

    Private Sub CmbManagerC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbManagerC.SelectedIndexChanged

    End Sub
End Class
