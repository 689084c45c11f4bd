' Maintains an employee's passport and permit records in PassportData and spreads each record's
' visit and renewal amounts into monthly EmployeeCosting rows. The form switches between a browse
' mode (BTNENABLEDTRUE: inputs locked, employee pickers and permitted buttons open) and an edit
' mode (BtnEnableFalse), and the field X decides whether Save inserts or updates. Choosing an
' employee loads that employee's rows into the grid through LoadLeave, and clicking a row fills
' the inputs through ShowConData. A successful insert or update regenerates the costing rows with
' GetAllEmployeeCost, reloads the grid and returns to browse mode. Globals such as EmployeeCodeR,
' PermissionString, currentLanguage and IDPR carry state to and from other forms.
Imports System.Data.SqlClient
Public Class FrmPassportData
    ''' <summary>
    ''' Selects what Save does: False runs SAVERECORD (insert) and True runs UPDATERECORD.
    ''' BTNADDRECORD sets it to False and BTNUPDATERECORD sets it to True; it starts as True.
    ''' </summary>
    Dim X As Boolean = True
    Dim Clsmain As New Classes.ClsClasses()
    Dim PermData As New FilesManager.ClsPermissions
    ''' <summary>
    ''' Tb, Ad and cmd back the grid. LoadLeave rebuilds the adapter for each employee and refills
    ''' Tb, which stays bound to DataGridView1. Methods that declare a local cmd hide this field.
    ''' </summary>
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
#Region "Dimantion"
    ''' <summary>
    ''' Each button is enabled only when HasPermission returns true for its code against
    ''' PermissionString, which the Load handler fills. It must therefore run after PermissionString
    ''' is set and after any code that switches these buttons on.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim objPerm = New FilesManager.ClsPermissions()
        BtnNew.Enabled = objPerm.HasPermission(PermissionString, 203)
        BtnEdit.Enabled = objPerm.HasPermission(PermissionString, 205)
        BtnDelete.Enabled = objPerm.HasPermission(PermissionString, 204)
        BtnPrint.Enabled = objPerm.HasPermission(PermissionString, 206)

    End Sub
    ''' <summary>
    ''' Walks only the form's direct Controls, so boxes nested inside containers keep their text.
    ''' The three date controls are blanked by name because they match neither TextBox nor ComboBox.
    ''' LoadLeave ends with this call, so callers must read input values before reloading the grid.
    ''' </summary>
    Private Sub CLEARDATA()
        Dim ctl As Object
        For Each ctl In Controls
            Select Case True
                Case TypeOf ctl Is TextBox Or TypeOf ctl Is ComboBox
                    ctl.Text = ""
            End Select
            DtOrder.Text = ""
            DTLeaveStart.Text = ""
            DTPLeaveEnd.Text = ""
        Next

    End Sub
    ''' <summary>
    ''' Recurses before testing each child, so boxes at any depth of nested panels are locked. The
    ''' date controls are set explicitly because they are neither TextBox nor ComboBox.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctl As Control In root.Controls
            EnableFalseTextBox(ctl)

            If TypeOf ctl Is TextBox Then
                Dim txt As TextBox = DirectCast(ctl, TextBox)
                txt.Enabled = False
            End If
            If TypeOf ctl Is ComboBox Then
                Dim txt As ComboBox = DirectCast(ctl, ComboBox)
                txt.Enabled = False
            End If
        Next

        DtOrder.Enabled = False
        DTPLeaveEnd.Enabled = False
        DTLeaveStart.Enabled = False

    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox: the same depth-first walk unlocks every TextBox and ComboBox,
    ''' then the three date controls.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctl As Control In root.Controls
            EnableTrueTextBox(ctl)

            If TypeOf ctl Is TextBox Then
                Dim txt As TextBox = DirectCast(ctl, TextBox)
                txt.Enabled = True
            End If
            If TypeOf ctl Is ComboBox Then
                Dim txt As ComboBox = DirectCast(ctl, ComboBox)
                txt.Enabled = True
            End If
        Next
        DtOrder.Enabled = True
        DTPLeaveEnd.Enabled = True
        DTLeaveStart.Enabled = True


    End Sub
    ''' <summary>
    ''' Browse mode, with Save and Undo off and the inputs locked. SetThisFormPermissions comes
    ''' after the blanket True settings so that missing permissions switch New, Edit, Delete and
    ''' Print back off. The employee combos are re-enabled after EnableFalseTextBox because that
    ''' walk locks them too.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnNew.Enabled = True
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True

        EnableFalseTextBox(Me)
        SetThisFormPermissions()
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        BtnBrowse.Enabled = True
    End Sub
    ''' <summary>
    ''' Edit mode, with the inputs unlocked and Save and Undo on. The employee combos and Browse are
    ''' locked after EnableTrueTextBox, so the record's employee cannot change while editing. Exit
    ''' is off, which also keeps the Escape shortcut from closing the form.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnNew.Enabled = False
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        BtnPrint.Enabled = False
        EnableTrueTextBox(Me)
        CmbEmpNo.Enabled = False
        CmbEmpName.Enabled = False
        BtnBrowse.Enabled = False
    End Sub
#End Region
#Region "Save And Update"
    ''' <summary>
    ''' Validations must pass first, and it has already shown its own message when it fails; X then
    ''' picks insert or update.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            If X = False Then
                SAVERECORD()
            ElseIf X = True Then
                UPDATERECORD()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Replaces the employee's costing rows of one document type. It deletes the existing rows with
    ''' ContractID 0 for that type, then inserts every row that GetAllEmployeeCost left in the
    ''' EmpCost table, also with ContractID 0. Any exception ends the work quietly, and the
    ''' connection is still closed below.
    ''' </summary>
    Public Sub SAVERECORDEMPCOST(ByVal TypID As String)
        Dim con As New SqlConnection
        con.ConnectionString = SqlConstring
        con.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = con
        cmd.CommandType = CommandType.Text
        Try
            cmd.CommandText = "Delete from EmployeeCosting where ContractID=" & 0 & " and EmployeeCode=@EmployeeCode and TypeDocument =" & TypID & ""
            cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Dim iupd = cmd.ExecuteNonQuery()
            ' The delete's parameter is dropped so the insert can declare its seven typed
            ' parameters. The loop sets them by position, so the Add order must match the indexes
            ' used below.
            cmd.Parameters.Clear()
            cmd.CommandText = "Insert into EmployeeCosting (ContractID,EmployeeCode,TypeDocument,DateType,AmountMonth,AmountMonthDay,DateYear) Values (@ContractID,@EmployeeCode,@TypeDocument,@DateType,@AmountMonth,@AmountMonthDay,@DateYear)"
            cmd.Parameters.Add("@ContractID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TypeDocument", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DateType", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@AmountMonth", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@AmountMonthDay", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DateYear", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input


            ' Row values are read as strings and converted by the typed parameters; an AmountMonth
            ' of 53.33, for example, goes in as the Float 53.33.
            For i = 0 To TbC.Tables("EmpCost").Rows.Count - 1
                cmd.Parameters(0).Value = 0
                cmd.Parameters(1).Value = CmbEmpNo.Text
                cmd.Parameters(2).Value = TbC.Tables("EmpCost").Rows(i).Item("TypeDocument").ToString
                cmd.Parameters(3).Value = TbC.Tables("EmpCost").Rows(i).Item("DateType").ToString
                cmd.Parameters(4).Value = TbC.Tables("EmpCost").Rows(i).Item("AmountMonth").ToString
                cmd.Parameters(5).Value = TbC.Tables("EmpCost").Rows(i).Item("AmountMonthDay").ToString
                cmd.Parameters(6).Value = TbC.Tables("EmpCost").Rows(i).Item("DateYear").ToString
                iupd = cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
        End Try
        cmd.Dispose()
        con.Close()
    End Sub
    ''' <summary>
    ''' TbC, AdC and cmdC hold the generated monthly cost rows in the table EmpCost, which
    ''' SAVERECORDEMPCOST reads. Cl holds the calendar setting read at load: "0" sends Hijri dates
    ''' through GetDate, and any other value sends them through ConvertDateCalendar.
    ''' </summary>
    Dim TbC As New DataSet
    Dim AdC As SqlDataAdapter
    Dim cmdC As SqlCommandBuilder
    Dim Cl As String = ""

    ''' <summary>
    ''' Builds month-by-month cost rows for the record in the inputs and saves them per document
    ''' type. Type 1 yields document 6 rows from the renewal amount and document 7 rows from the
    ''' visit amount; type 4 yields document 8 rows from the renewal amount. Each amount is spread
    ''' as one twelfth per month from January of the start year. Months before the start get zero,
    ''' the start month is pro-rated, and the unaccrued remainder goes into the last row.
    ''' </summary>
    Public Sub GetAllEmployeeCost()
        Dim RN, M As Integer
        Dim Sum As String
        M = 0
        ' RN is the index of the last row. It grows by one for each zero month before the start
        ' month, so twelve paying months still follow.
        RN = 12
        Sum = 0
        Dim DateGerogerian As String = ""
        ' A Hijri start date is converted to Gregorian first, with the converter chosen by Cl. The
        ' split below expects a year/month/day string.
        If Clsmain.GetDateTypeCalnder(DTLeaveStart.Text) = "H" Then
            If Cl = "0" Then
                DateGerogerian = Clsmain.GetDate(DTLeaveStart.Text, "G")
            Else
                DateGerogerian = Clsmain.ConvertDateCalendar(DTLeaveStart.Text, "Gregorian", "ar-Sa")
            End If
        Else
            DateGerogerian = DTLeaveStart.Text
        End If

        Dim parts As Array = Split(DateGerogerian, "/")
        ' DTS is the month cursor. It starts at 1 January of the start year, for example
        ' "2023/01/01" for a start of 2023/04/15, and each pass of a loop advances it by one
        ' month.
        DTS.Text = parts(0) & "/01/01"
        Try
            ' The fill creates the EmpCost table in TbC with the EmployeeCosting columns, which
            ' NewRow below needs.
            AdC = New SqlDataAdapter("Select *  from EmployeeCosting where ID=0", SqlConstring)
            cmdC = New SqlCommandBuilder(AdC)
            TbC.Clear()


            AdC.Fill(TbC, "EmpCost")
            'Renewal Passport
            If CmbTypeLeave.SelectedValue = 1 Then
                If Val(TxtAmountRenwal.Text) <> 0 Then
                    ' Worked example, with an amount of 1200 and a start of 2023/04/15. The
                    ' monthly share is 100. January to March 2023 get 0 and push RN to 15. April
                    ' gets 100 − 14 days × 100/30 = 53.33, leaving a Sum of 46.67. May 2023 to
                    ' March 2024 get 100 each. The row with M = 15, April 2024, carries 46.67,
                    ' giving sixteen rows that total 1200.
                    While Not M > RN
                        Dim RW1 As DataRow = TbC.Tables("EmpCost").NewRow
                        RW1("TypeDocument") = 6
                        ' DateType is the cursor's year and month, for example "2023/04".
                        RW1("DateType") = Format(DateAdd("M", 0, DTS.Text), "yyyy/MM")
                        ' One twelfth, rounded to two decimals; 1000 gives 83.33.
                        RW1("AmountMonth") = Math.Round(Val(TxtAmountRenwal.Text) / 12, 2)
                        ' The dates are compared as text, so the test relies on both being
                        ' zero-padded year/month/day. A month on or after the start date accrues
                        ' its full share.
                        If DTS.Text >= DateGerogerian Then
                            RW1("AmountMonthDay") = RW1("AmountMonth")
                        Else
                            ' parts(1) is the start month text, which VB converts to a number for
                            ' the comparison, so "04" matches April.
                            If DTS.Value.Month = parts(1) Then
                                ' The days from the 1st to the start date are removed at one
                                ' thirtieth of the monthly amount per day. Sum keeps the remainder
                                ' for the closing row.
                                RW1("AmountMonthDay") = Math.Round((RW1("AmountMonth") - (DateDiff("D", DTS.Text, DateGerogerian) * (RW1("AmountMonth") / 30))), 2)
                                Sum = RW1("AmountMonth") - RW1("AmountMonthDay")
                            Else
                                RW1("AmountMonthDay") = 0
                                RN = RN + 1
                            End If
                        End If

                        ' The closing row takes Sum for both amounts. When the start falls on 1
                        ' January no day is cut and Sum stays 0, so the thirteenth row (the next
                        ' January) is saved as 0.
                        If M = RN Then
                            RW1("AmountMonth") = Sum
                            RW1("AmountMonthDay") = Sum
                        End If
                        ' DateYear is the first four characters of the cursor, which is the
                        ' calendar year of the row.
                        RW1("DateYear") = DTS.Text.Substring(0, 4)
                        TbC.Tables("EmpCost").Rows.Add(RW1)

                        ' The cursor is written back as year/month/day, so the text comparison and
                        ' the four-character year keep working on the next pass.
                        DTS.Text = Format(DateAdd("M", 1, DTS.Text), "yyyy/MM/dd")
                        M = M + 1
                    End While
                End If
                ' This runs even when the renewal amount is 0. In that case it removes the
                ' existing type 6 rows and writes only what the fill left in the table.
                SAVERECORDEMPCOST("6")

            End If
            ' The counters and the cursor are reset, so the next block starts again at 1 January
            ' of the start year.
            M = 0
            RN = 12
            Sum = 0
            DTS.Text = parts(0) & "/01/01"
            'Acessing Passport
            If CmbTypeLeave.SelectedValue = 1 Then
                ' The renewal rows are cleared here so the visit rows are saved on their own. The
                ' document 8 block has no such clear; it runs only for type 4, when neither
                ' earlier block has added rows.
                TbC.Clear()
                If Val(TxtAmountVist.Text) <> 0 Then
                    While Not M > RN
                        Dim RW1 As DataRow = TbC.Tables("EmpCost").NewRow
                        RW1("TypeDocument") = 7
                        RW1("DateType") = Format(DateAdd("M", 0, DTS.Text), "yyyy/MM")
                        RW1("AmountMonth") = Math.Round(Val(TxtAmountVist.Text) / 12, 2)
                        If DTS.Text >= DateGerogerian Then
                            RW1("AmountMonthDay") = RW1("AmountMonth")
                        Else
                            If DTS.Value.Month = parts(1) Then
                                RW1("AmountMonthDay") = Math.Round((RW1("AmountMonth") - (DateDiff("D", DTS.Text, DateGerogerian) * (RW1("AmountMonth") / 30))), 2)
                                Sum = RW1("AmountMonth") - RW1("AmountMonthDay")
                            Else
                                RW1("AmountMonthDay") = 0
                                RN = RN + 1
                            End If
                        End If

                        If M = RN Then
                            RW1("AmountMonth") = Sum
                            RW1("AmountMonthDay") = Sum
                        End If
                        RW1("DateYear") = DTS.Text.Substring(0, 4)
                        TbC.Tables("EmpCost").Rows.Add(RW1)

                        DTS.Text = Format(DateAdd("M", 1, DTS.Text), "yyyy/MM/dd")
                        M = M + 1
                    End While
                End If
                SAVERECORDEMPCOST("7")
            End If
            M = 0
            RN = 12
            Sum = 0
            DTS.Text = parts(0) & "/01/01"
            'Iqama
            If CmbTypeLeave.SelectedValue = 4 Then
                If Val(TxtAmountRenwal.Text) <> 0 Then
                    While Not M > RN
                        Dim RW1 As DataRow = TbC.Tables("EmpCost").NewRow
                        RW1("TypeDocument") = 8
                        RW1("DateType") = Format(DateAdd("M", 0, DTS.Text), "yyyy/MM")
                        RW1("AmountMonth") = Math.Round(Val(TxtAmountRenwal.Text) / 12, 2)
                        If DTS.Text >= DateGerogerian Then
                            RW1("AmountMonthDay") = RW1("AmountMonth")
                        Else
                            If DTS.Value.Month = parts(1) Then
                                RW1("AmountMonthDay") = Math.Round((RW1("AmountMonth") - (DateDiff("D", DTS.Text, DateGerogerian) * (RW1("AmountMonth") / 30))), 2)
                                Sum = RW1("AmountMonth") - RW1("AmountMonthDay")
                            Else
                                RW1("AmountMonthDay") = 0
                                RN = RN + 1
                            End If
                        End If

                        If M = RN Then
                            RW1("AmountMonth") = Sum
                            RW1("AmountMonthDay") = Sum
                        End If
                        RW1("DateYear") = DTS.Text.Substring(0, 4)
                        TbC.Tables("EmpCost").Rows.Add(RW1)

                        DTS.Text = Format(DateAdd("M", 1, DTS.Text), "yyyy/MM/dd")
                        M = M + 1
                    End While
                End If
                SAVERECORDEMPCOST("8")
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Stops at the first failing check and focuses that control. Exit Function leaves the Boolean
    ''' result at its default of False.
    ''' </summary>
    Public Function Validations() As Boolean
        Dim Val As Boolean = True
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Val = False
            Exit Function
        End If
        If CmbEmpName.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            Val = False
            Exit Function
        End If
        If IsDate(DtOrder.Text) Then
        Else
            MessageBox.Show(Clsmain.GetMsg("EnterDate"), Clsmain.GetMsg("HeaderRepN"))
            DtOrder.Focus()
            Val = False
            Exit Function
        End If
        If TxtOrderNo.Text.Trim() = "" Then
            MessageBox.Show(Clsmain.GetMsg("ID"), Clsmain.GetMsg("HeaderRepN"))
            TxtOrderNo.Focus()
            Val = False
            Exit Function
        End If

        ' 0 is the value BTNADDRECORD puts in the type combo, so a new record cannot be saved
        ' until a type is chosen.
        If CmbTypeLeave.SelectedValue = 0 Then
            CmbTypeLeave.Focus()
            Val = False
            Exit Function
        End If
        If IsDate(DTLeaveStart.Text) Then
        Else

            DTLeaveStart.Focus()
            Val = False
            Exit Function
        End If
        If IsDate(DTPLeaveEnd.Text) Then
        Else

            DTPLeaveEnd.Focus()
            Val = False
            Exit Function
        End If

        ' The dates are compared as text, so the order test holds for year-first, zero-padded
        ' strings such as 2023/04/15 against 2025/04/15.
        If DTLeaveStart.Text > DTPLeaveEnd.Text Then
            MessageBox.Show(Clsmain.GetMsg("DataMin"), Clsmain.GetMsg("HeaderRepN"))
            DTPLeaveEnd.Focus()
            Val = False
            Exit Function
        End If

        Return Val
    End Function
    ''' <summary>
    ''' Inserts the record, with parameter values set by position in the Add order. The start and
    ''' end dates are stored as entered and again in Gregorian form, with Hijri input converted
    ''' according to Cl.
    ''' </summary>
    Public Sub SAVERECORD()
        Dim con As New SqlConnection
        con.ConnectionString = SqlConstring
        con.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = con
        cmd.CommandType = CommandType.Text
        Try
            cmd.CommandText = "Insert into PassportData (PassportNo,EmployeeCode,IssuPassportDate,IssuCountry,Notes,TypeID,StratNewDate,EndNewDate,Period,StratNewDateG,EndNewDateG,AmountVist,AmountRenwal) Values (@PassportNo,@EmployeeCode,@IssuPassportDate,@IssuCountry,@Notes,@TypeID,@StratNewDate,@EndNewDate,@Period,@StratNewDateG,@EndNewDateG,@AmountVist,@AmountRenwal)"
            cmd.Parameters.Add("@PassportNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@IssuPassportDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@IssuCountry", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Notes", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TypeID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@StratNewDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EndNewDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Period", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@StratNewDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EndNewDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@AmountVist", SqlDbType.Float).Direction = ParameterDirection.Input

            cmd.Parameters.Add("@AmountRenwal", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters(0).Value = TxtOrderNo.Text
            cmd.Parameters(1).Value = CmbEmpNo.Text
            cmd.Parameters(2).Value = DtOrder.Text
            cmd.Parameters(3).Value = TxtAddress.Text
            cmd.Parameters(4).Value = TxtNote.Text
            cmd.Parameters(5).Value = CmbTypeLeave.SelectedValue
            cmd.Parameters(6).Value = DTLeaveStart.Text
            cmd.Parameters(7).Value = DTPLeaveEnd.Text
            ' Val keeps the leading number of the period text: "2" gives 2 and an empty box gives
            ' 0.
            cmd.Parameters(8).Value = Val(TxtProied.Text)
            If Clsmain.GetDateTypeCalnder(DTLeaveStart.Text) = "H" Then
                If Cl = "0" Then
                    cmd.Parameters(9).Value = Clsmain.GetDate(DTLeaveStart.Text, "G")
                Else
                    cmd.Parameters(9).Value = Clsmain.ConvertDateCalendar(DTLeaveStart.Text, "Gregorian", "ar-Sa")
                End If
            Else
                cmd.Parameters(9).Value = DTLeaveStart.Text
            End If
            If Clsmain.GetDateTypeCalnder(DTPLeaveEnd.Text) = "H" Then
                If Cl = "0" Then
                    cmd.Parameters(10).Value = Clsmain.GetDate(DTPLeaveEnd.Text, "G")
                Else
                    cmd.Parameters(10).Value = Clsmain.ConvertDateCalendar(DTPLeaveEnd.Text, "Gregorian", "ar-Sa")
                End If
            Else
                cmd.Parameters(10).Value = DTPLeaveEnd.Text
            End If
            cmd.Parameters(11).Value = Val(TxtAmountVist.Text)
            cmd.Parameters(12).Value = Val(TxtAmountRenwal.Text)

            Dim iAdd = cmd.ExecuteNonQuery()
            ' GetAllEmployeeCost reads the start date and amounts from the inputs, so it must run
            ' before LoadLeave, whose CLEARDATA blanks them.
            If iAdd > 0 Then
                GetAllEmployeeCost()
                BTNENABLEDTRUE()
                LoadLeave()
                Beep()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        con.Close()
    End Sub
    ''' <summary>
    ''' Updates the record whose ID is in TxtID. It reads the stored TypeID first; if the type
    ''' changed away from 1 or 4, the old document types' costing rows are deleted.
    ''' GetAllEmployeeCost then writes rows for the new type.
    ''' </summary>
    Public Sub UPDATERECORD()
        Dim con As New SqlConnection
        con.ConnectionString = SqlConstring
        con.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = con
        cmd.CommandType = CommandType.Text

        Try
            cmd.CommandText = "UPDATE dbo.PassportData SET    EmployeeCode=@EmployeeCode, IssuPassportDate=@IssuPassportDate,IssuCountry=@IssuCountry,TypeID=@TypeID,StratNewDate=@StratNewDate,EndNewDate=@EndNewDate,Period=@Period,Notes=@Notes,PassportNo=@PassportNo,StratNewDateG=@StratNewDateG,EndNewDateG=@EndNewDateG,AmountVist=@AmountVist,AmountRenwal=@AmountRenwal where  ID=@ID"
            cmd.Parameters.Add("@PassportNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@IssuPassportDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@IssuCountry", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Notes", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TypeID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@StratNewDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EndNewDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Period", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@StratNewDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EndNewDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' @ID is added twelfth, so it takes index 11, and the two amounts move to indexes 12
            ' and 13 below.
            cmd.Parameters.Add("@ID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@AmountVist", SqlDbType.Float).Direction = ParameterDirection.Input

            cmd.Parameters.Add("@AmountRenwal", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters(0).Value = TxtOrderNo.Text
            cmd.Parameters(1).Value = CmbEmpNo.Text
            cmd.Parameters(2).Value = DtOrder.Text
            cmd.Parameters(3).Value = TxtAddress.Text
            cmd.Parameters(4).Value = TxtNote.Text
            cmd.Parameters(5).Value = CmbTypeLeave.SelectedValue
            cmd.Parameters(6).Value = DTLeaveStart.Text
            cmd.Parameters(7).Value = DTPLeaveEnd.Text
            cmd.Parameters(8).Value = Val(TxtProied.Text)
            If Clsmain.GetDateTypeCalnder(DTLeaveStart.Text) = "H" Then
                If Cl = "0" Then
                    cmd.Parameters(9).Value = Clsmain.GetDate(DTLeaveStart.Text, "G")
                Else
                    cmd.Parameters(9).Value = Clsmain.ConvertDateCalendar(DTLeaveStart.Text, "Gregorian", "ar-Sa")
                End If
            Else
                cmd.Parameters(9).Value = DTLeaveStart.Text
            End If
            If Clsmain.GetDateTypeCalnder(DTPLeaveEnd.Text) = "H" Then
                If Cl = "0" Then
                    cmd.Parameters(10).Value = Clsmain.GetDate(DTPLeaveEnd.Text, "G")
                Else
                    cmd.Parameters(10).Value = Clsmain.ConvertDateCalendar(DTPLeaveEnd.Text, "Gregorian", "ar-Sa")
                End If
            Else
                cmd.Parameters(10).Value = DTPLeaveEnd.Text
            End If
            cmd.Parameters(11).Value = TxtID.Text
            cmd.Parameters(12).Value = Val(TxtAmountVist.Text)
            cmd.Parameters(13).Value = Val(TxtAmountRenwal.Text)

            ' The old type must be read before the update overwrites it.
            Dim OldCmd As New SqlCommand("Select TypeID from dbo.PassportData where ID=@ID", con)
            OldCmd.Parameters.Add("@ID", SqlDbType.Int).Value = TxtID.Text
            Dim OldType As String = Convert.ToString(OldCmd.ExecuteScalar())
            Dim iupd = cmd.ExecuteNonQuery()
            If iupd > 0 Then
                If OldType <> Convert.ToString(CmbTypeLeave.SelectedValue) Then
                    If OldType = "1" Then
                        ' The delete reuses cmd, so @EmployeeCode still holds the code bound
                        ' above. The other bound parameters are not referenced by this text.
                        cmd.CommandText = "Delete from EmployeeCosting where ContractID=" & 0 & " and EmployeeCode=@EmployeeCode and TypeDocument in (6,7) "
                        cmd.ExecuteNonQuery()
                    ElseIf OldType = "4" Then
                        cmd.CommandText = "Delete from EmployeeCosting where ContractID=" & 0 & " and EmployeeCode=@EmployeeCode and TypeDocument in (8) "
                        cmd.ExecuteNonQuery()
                    End If
                End If
                GetAllEmployeeCost()
                LoadLeave()
                BTNENABLEDTRUE()
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        con.Close()
    End Sub
#End Region

#Region "Update"
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' A loaded record is recognised by a non-empty document number. X = True then makes Save
    ''' update it.
    ''' </summary>
    Public Sub BTNUPDATERECORD()
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        X = True
        BtnEnableFalse()

    End Sub
#End Region
    Private Sub BtnUndo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
#Region "Undo"
    ''' <summary>
    ''' Returns to browse mode without reloading, so edited values stay on screen until another row
    ''' or employee is picked.
    ''' </summary>
    Public Sub BTNUNDORECORD()
        Select Case 1
            Case 1
                BTNENABLEDTRUE()
        End Select
    End Sub
#End Region
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' Each shortcut runs only while its button is enabled, so keys follow the same permission and
    ''' edit state. F10 and F12 open the search only while the employee combo is enabled. Escape
    ''' closes the form and stops here; every other key then goes on to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else

            End If
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            Else
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else

            End If
        End If
        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else
            End If
        End If
        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            Else
            End If
        End If
        If keyData = Keys.F10 Then
            If CmbEmpNo.Enabled = True Then
                BTNBROWSEEMPLOYEE()
            End If
        End If

        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else

            End If
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            Else
            End If
        End If
        If keyData = Keys.F12 Then
            If CmbEmpNo.Enabled = True Then
                BTNBROWSEEMPLOYEE()
            End If

        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#Region "Delete"
    ''' <summary>
    ''' After a Yes answer (No is the default button), deletes the shown record. It then deletes the
    ''' employee's costing rows for the type now in the combo: 6 and 7 for type 1, and 8 for type 4.
    ''' </summary>
    Public Sub DELETEDRECORD()
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Dim meg As String

        meg = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If meg = vbYes Then
            Dim con As New SqlConnection
            con.ConnectionString = SQLConstring
            con.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = con
            cmd.CommandType = CommandType.Text
            Try
                cmd.CommandText = "Delete from dbo.PassportData   where  ID =@ID"
                cmd.Parameters.Add("@ID", SqlDbType.Int).Value = TxtID.Text
                cmd.ExecuteNonQuery()
                ' The employee code is added after the first delete has run, so one command serves
                ' the later deletes.
                cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                If CmbTypeLeave.SelectedValue = 1 Then
                    cmd.CommandText = "Delete from EmployeeCosting where ContractID=" & 0 & " and EmployeeCode=@EmployeeCode and TypeDocument in (6,7) "
                    cmd.ExecuteNonQuery()
                ElseIf CmbTypeLeave.SelectedValue = 4 Then
                    cmd.CommandText = "Delete from EmployeeCosting where ContractID=" & 0 & " and EmployeeCode=@EmployeeCode and TypeDocument in (8) "
                    cmd.ExecuteNonQuery()
                End If
                ' Reloading also clears the inputs through CLEARDATA.
                LoadLeave()
            Catch ex As Exception
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            cmd.Dispose()
            con.Close()
        Else

        End If

    End Sub
#End Region
    ''' <summary>
    ''' Loads one PassportData row by ID into the inputs and leaves the employee combos as they are.
    ''' Any exception is ignored.
    ''' </summary>
    Public Function ShowConData(ConNo As String)
        Try
            Dim con As New SqlConnection
            con.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = con
            con.Open()
            Dim R As SqlDataReader
            cmd.CommandText = "Select * from dbo.PassportData where ID =@ID"
            cmd.Parameters.Add("@ID", SqlDbType.Int).Value = ConNo
            R = cmd.ExecuteReader
            If R.Read = True Then
                TxtID.Text = R("ID").ToString
                TxtOrderNo.Text = R("PassportNo").ToString
                DtOrder.Text = R("IssuPassportDate").ToString
                TxtAddress.Text = R("IssuCountry").ToString
                DTLeaveStart.Text = R("StratNewDate").ToString
                DTPLeaveEnd.Text = R("EndNewDate").ToString
                TxtNote.Text = R("Notes").ToString
                TxtProied.Text = R("Period").ToString
                CmbTypeLeave.SelectedValue = R("TypeID").ToString
                ' Val normalises the stored amount: a null becomes "" and then 0.
                TxtAmountVist.Text = Val(R("AmountVist").ToString)
                TxtAmountRenwal.Text = Val(R("AmountRenwal").ToString)

            End If
            R.Close()
            con.Close()
        Catch ex As Exception
        End Try
    End Function
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Passes the employee code and this form's tag to the print options dialog through globals. It
    ''' then builds the report query from PrintOpID: "1" for the shown record, "2" for every record
    ''' and "3" for the employee's records, each followed by SqlTypefrm. An empty PrintOpID ends
    ''' without a report.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            EmployeeCodeR = CmbEmpNo.Text
            TypeFrm = "FrmPas" 'Type Of Forms

            Dim FrmOP As New FrmOptionsPrintSearch()
            FrmOP.ShowDialog()
            ' TypeFrm is reset as soon as the dialog closes, so later dialogs do not see this
            ' form's tag.
            TypeFrm = "" 'Type Of Forms
            Dim sqlstr As String = ""
            Dim dsRep As New Reports.DSReport
            If PrintOpID = "" Then
                Exit Function
            ElseIf PrintOpID = "1" Then
                ' CInt throws when no record ID is loaded, and the catch below then skips the
                ' report.
                sqlstr = "Select * from ViewPassport where EmployeeCode=" & SqlTextLiteral(CmbEmpNo.Text) & " and ID=" & CInt(TxtID.Text).ToString() & "" & SqlTypefrm
            ElseIf PrintOpID = "2" Then
                sqlstr = "Select * from ViewPassport where ID<>0 " & SqlTypefrm
            ElseIf PrintOpID = "3" Then
                sqlstr = "Select * from ViewPassport where EmployeeCode=" & SqlTextLiteral(CmbEmpNo.Text) & SqlTypefrm
            End If

            Dim strfilepath As String = ""
            If currentLanguage = "ar-Sa" Then
                strfilepath = Application.StartupPath + "\RbtPassport.rpt"
            Else
                If currentLanguage = "en-Us" Then
                    strfilepath = Application.StartupPath + "\RbtPassport.rpt"
                End If

            End If
            Dim rp As New Reports.ClsReport
            rp.SetvaluesForReport(sqlstr, dsRep, strfilepath, "ViewPassport")
            Dim ff As New Reports.FrmMainReport
            ff.Show()
        Catch ex As Exception
        End Try


    End Function
    ''' <summary>
    ''' Builds a Unicode SQL string literal by doubling each quote, so 12'3 becomes N'12''3'.
    ''' Nothing becomes N''.
    ''' </summary>
    Private Function SqlTextLiteral(ByVal value As String) As String
        Return "N'" & If(value, "").Replace("'", "''") & "'"
    End Function
    ''' <summary>
    ''' Lets Enter, null and backspace through besides digits. TxtContNo_KeyPress also handles
    ''' TxtOrderNo and marks every non-digit as handled, so together the two handlers accept only
    ''' digits in this box.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrderNo.KeyPress
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Loads the employee's records into the grid. The type-name column is chosen by language,
    ''' Arabic or English, but is always aliased PassportA, so the grid columns stay the same.
    ''' </summary>
    Private Sub LoadLeave()
        Dim lang As String = ""

        If currentLanguage = "ar-Sa" Then
            lang = "PassportA"
        Else
            lang = "PassportE"
        End If
        ' The employee code goes in as a parameter; the column name comes only from the two fixed
        ' choices above.
        Ad = New SqlDataAdapter("Select ID,PassportNo," & lang & " as PassportA,IssuCountry,IssuPassportDate,EndNewDate,StratNewDate from ViewPassport where EmployeeCode =@EmployeeCode", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        cmd = New SqlCommandBuilder(Ad)
        Tb.Clear()
        ' Clear and then Fill replace the rows while the grid stays bound to the same table.
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
        CLEARDATA()
    End Sub

    ''' <summary>
    ''' Combos are filled before the type index and employee code are set. The employee handler is
    ''' called directly to load the name and grid. PermissionString is fetched before BTNENABLEDTRUE
    ''' applies it, ArchiveFiles then overrides, and Cl is read last, before any save can use it.
    ''' </summary>
    Private Sub FrmPassportData_Load(sender As Object, e As EventArgs) Handles Me.Load
        FillComboBoxes()
        CmbTypeLeave.SelectedIndex = 0
        CmbEmpNo.Text = EmployeeCodeR
        CmbEmpNo_SelectedIndexChanged(sender, e)
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        ArchiveFiles()
        Cl = Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo")
    End Sub
    ''' <summary>
    ''' When FYear is True, the editing buttons are switched off; Print and Exit stay as the
    ''' permissions left them.
    ''' </summary>
    Public Sub ArchiveFiles()
        If FYear = True Then
            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False

        End If
    End Sub
#Region "matin Fillcombobox "
    ''' <summary>
    ''' Only the order of the two type-name columns differs by language. Both employee combos list
    ''' active employees, one by code and one by the name column for the current language.
    ''' </summary>
    Public Sub FillComboBoxes()
        Dim sql As String
        Dim Data As New DataSet
        If currentLanguage = "ar-Sa" Then
            sql = "SELECT ID,PassportA,PassportE FROM PassportType"

        Else
            sql = "SELECT ID,PassportE,PassportA FROM PassportType"

        End If
        Clsmain.filldataset(CmbTypeLeave, Data, sql, "2")
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)


        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
        End If

    End Sub
#End Region
#Region "Add records"
    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' Insert mode: clears the inputs, sets the period to 1 and unlocks the fields. The type is set
    ''' to 0 before ShowOldData runs last and prefills from the employee's latest record, replacing
    ''' the type when a record is found.
    ''' </summary>
    Public Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        TxtProied.Text = 1
        BtnEnableFalse()
        CmbTypeLeave.SelectedValue = 0
        CmbTypeLeave.Focus()
        ShowOldData()
    End Sub
#End Region
    ''' <summary>
    ''' Fills the name from the code and reloads the grid; the Load handler also calls it directly.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
            End If
            LoadLeave()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on user choices, so the code handler setting
    ''' CmbEmpName.Text does not loop back here.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
            Else
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)
            End If
            LoadLeave()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Accepts digits 48 to 57 only, for both TxtOrderNo and TxtProied.
    ''' </summary>
    Private Sub TxtContNo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrderNo.KeyPress, TxtProied.KeyPress
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then ' allow only numbers
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Any click loads the row through its ID cell. Exceptions, such as a click with no current
    ''' row, are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ShowConData(DataGridView1.CurrentRow.Cells("ID").Value)
        Catch ex As Exception

        End Try
    End Sub
#Region "ShowOldData"
    ''' <summary>
    ''' Picks the employee's record with the greatest EndNewDate as stored text. It copies the
    ''' document number, country, type and amounts, and leaves the dates blank for the new term.
    ''' With no record, the inputs are cleared.
    ''' </summary>
    Public Function ShowOldData()
        Try
            Dim con As New SqlConnection
            con.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = con
            con.Open()
            Dim R As SqlDataReader

            cmd.CommandText = "Select * from PassportData where EmployeeCode=@EmployeeCode and EndNewDate =(select max(EndNewDate)   from  PassportData where EmployeeCode=@EmployeeCode)"
            cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            R = cmd.ExecuteReader
            If R.Read = True Then
                TxtOrderNo.Text = R("PassportNo").ToString
                TxtAddress.Text = R("IssuCountry").ToString
                CmbTypeLeave.SelectedValue = R("TypeID").ToString
                TxtAmountVist.Text = Val(R("AmountVist").ToString)
                TxtAmountRenwal.Text = Val(R("AmountRenwal").ToString)


            Else
                CLEARDATA()
            End If
            R.Close()
            con.Close()
        Catch ex As Exception
        End Try
    End Function
#End Region
    ''' <summary>
    ''' Sets the end date to the start plus the period in years, forcing an empty or zero period to
    ''' 1; start 2023/04/15 with period 2 gives 2025/04/15. Setting the end text fires
    ''' DTPLeaveEnd_TextChanged, which recomputes the period.
    ''' </summary>
    Private Sub DTLeaveStart_Leave(sender As Object, e As EventArgs) Handles DTLeaveStart.Leave
        Try

            If Val(TxtProied.Text) = 0 Then
                TxtProied.Text = 1
            End If
            DTPLeaveEnd.Text = Format(DateAdd("yyyy", CInt(TxtProied.Text), DTLeaveStart.Text), "yyyy/MM/dd")

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When IDPR holds "P", the double-clicked row's ID is written to IDPR and the form closes;
    ''' otherwise nothing happens.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        If IDPR = "P" Then
            IDPR = DataGridView1.CurrentRow.Cells("ID").Value
            Me.Close()

        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus along the entry order, from the type to the document number.
    ''' </summary>
    Private Sub CmbTypeLeave_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CmbTypeLeave.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtOrderNo.Focus()
        End Select
    End Sub

    Private Sub CmbTypeLeave_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbTypeLeave.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' EmpS is set before the search dialog opens. After the modal dialog closes, the chosen code
    ''' is read back from EmployeeCodeR.
    ''' </summary>
    Public Sub BTNBROWSEEMPLOYEE()
        EmpS = "1"
        Dim FrmOP As New FrmSearchEmployees()
        FrmOP.ShowDialog()
        CmbEmpNo.Text = EmployeeCodeR
    End Sub
    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub

    Private Sub DTLeaveStart_Load(sender As Object, e As EventArgs) Handles DTLeaveStart.Load

    End Sub

    Private Sub DTPLeaveEnd_Load(sender As Object, e As EventArgs) Handles DTPLeaveEnd.Load
    End Sub

    ''' <summary>
    ''' DateDiff with "yyyy" counts calendar-year boundaries, so 2023/12/31 to 2024/01/01 gives 1
    ''' and 2023/04/15 to 2025/04/15 gives 2. Text that does not parse is ignored.
    ''' </summary>
    Private Sub DTPLeaveEnd_TextChanged(sender As Object, e As EventArgs) Handles DTPLeaveEnd.TextChanged
        Try
            TxtProied.Text = DateDiff("yyyy", DTLeaveStart.Text, DTPLeaveEnd.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmbEmpName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmpName.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Type 1 fills the number from the employee's ResidenceNo and type 2 from PassportNo; any
    ''' other type clears the inputs.
    ''' </summary>
    Private Sub CmbTypeLeave_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles CmbTypeLeave.SelectionChangeCommitted
        Try
            If CmbTypeLeave.SelectedValue = 1 Then
                TxtOrderNo.Text = Clsmain.GetEnter4("EmployeesDetails", "ResidenceNo", "EmployeeCode", CmbEmpNo.Text)
            ElseIf CmbTypeLeave.SelectedValue = 2 Then
                TxtOrderNo.Text = Clsmain.GetEnter4("EmployeesDetails", "PassportNo", "EmployeeCode", CmbEmpNo.Text)
            Else
                CLEARDATA()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Digits, the dot and backspace pass. Several dots can be typed, and Val later reads only up
    ''' to the second one, so "12.5.3" gives 12.5.
    ''' </summary>
    Private Sub TxtAmountVist_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAmountVist.KeyPress, TxtAmountRenwal.KeyPress
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then ' allow only numbers
        Else
            If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Then
            Else
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from the visit amount to the renewal amount.
    ''' </summary>
    Private Sub TxtAmountVist_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtAmountVist.KeyUp

        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtAmountRenwal.Focus()
        End Select

    End Sub

    Private Sub TxtAmountVist_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtAmountVist.TextChanged

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Enter on New jumps to the type combo, the first input of a new record.
    ''' </summary>
    Private Sub BtnNew_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BtnNew.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbTypeLeave.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves from the document number to the issue date.
    ''' </summary>
    Private Sub TxtOrderNo_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtOrderNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DtOrder.Focus()
        End Select
    End Sub

    Private Sub TxtOrderNo_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtOrderNo.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves from the country to the start date.
    ''' </summary>
    Private Sub TxtAddress_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtAddress.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DTLeaveStart.Focus()
        End Select
    End Sub

    Private Sub TxtAddress_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtAddress.TextChanged

    End Sub

    Private Sub TxtProied_TextChanged(sender As Object, e As EventArgs) Handles TxtProied.TextChanged

    End Sub

    Private Sub TxtAmountRenwal_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtAmountRenwal.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNote.Focus()
        End Select
    End Sub

    Private Sub TxtAmountRenwal_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtAmountRenwal.TextChanged

    End Sub

    ''' <summary>
    ''' Enter on the note moves to Save, the last step of the entry order.
    ''' </summary>
    Private Sub TxtNote_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnSave.Focus()
        End Select
    End Sub

    Private Sub TxtNote_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtNote.TextChanged

    End Sub
End Class
