' Maintains CarsData rows, each tying a car to an employee code with plate, chassis, model, owner,
' a licence date, insurance company and amount, and two start/end date ranges whose dates are also
' saved as a Gregorian copy. The form has two modes: BTNENABLEDTRUE is browse mode, where only the
' employee pickers and record actions work, and BtnEnableFalse is edit mode, entered from
' BTNADDRECORD (X False, insert) or BTNUPDATERECORD (X True, update). Save runs Validations and
' then SAVERECORD or UPDATERECORD according to X, and only a written row returns the form to
' browse mode. At load, permissions from PermissionString and the FYear archive lock narrow the
' buttons, and ProcessCmdKey maps function keys to the same actions under the same enabled state.
' A record arrives through the shared CarNo value on Shown and is loaded by ShowConData, while
' CmbEmpNo and CmbEmpName keep each other in step through lookups.
Imports Classes.ClsMain
Imports FilesManager
Imports System.Data.sqlClient
Public Class FrmCarsData
   ''' <summary>
   ''' Chooses the save path: False, set by BTNADDRECORD, sends Save to SAVERECORD (insert), and
   ''' True, set by BTNUPDATERECORD, sends it to UPDATERECORD. It starts True, but Save is reachable
   ''' only from edit mode, and both of those methods set it before entering that mode.
   ''' </summary>
   Dim X As Boolean = True
   ''' <summary>
   ''' Helper used throughout for messages, lookups, combo filling and date conversion.
   ''' </summary>
   Dim Clsmain As New Classes.ClsClasses
   Dim PermData As New ClsPermissions
   Dim Tb As New DataTable
   Dim Ad As SqlDataAdapter
   Dim cmd As SqlCommandBuilder
   Dim TbC As New DataSet
   Dim AdC As SqlDataAdapter
   Dim cmdC As SqlCommandBuilder
   ''' <summary>
   ''' Calendar setting read at load from SettingSystemHR. When a typed date is judged Hijri, "0"
   ''' converts it with GetDate and any other value converts it with ConvertDateCalendar.
   ''' </summary>
   Dim Cl As String = ""
   ''' <summary>
   ''' Narrows the four record buttons by permission codes 374 to 377 in PermissionString. It only
   ''' sets Enabled, so it has to run after BTNENABLEDTRUE turns them on, or the permission check
   ''' would be overwritten.
   ''' </summary>
   Private Sub SetThisFormPermissions()
       Dim clsPermissions As New ClsPermissions

       BtnNew.Enabled = clsPermissions.HasPermission(PermissionString, 374)
       BtnEdit.Enabled = clsPermissions.HasPermission(PermissionString, 375)
       BtnDelete.Enabled = clsPermissions.HasPermission(PermissionString, 376)

       BtnPrint.Enabled = clsPermissions.HasPermission(PermissionString, 377)

   End Sub

   ''' <summary>
   ''' Blanks the text of TextBoxes and ComboBoxes that are direct children of the form. Controls
   ''' inside containers are not reached, because this loop does not recurse. The five date fields
   ''' are blanked by name, whatever holds them.
   ''' </summary>
   Private Sub CLEARDATA()
       Dim Mycontrol As Object
       For Each Mycontrol In Me.Controls
           If TypeOf Mycontrol Is TextBox Or TypeOf Mycontrol Is ComboBox Then
               Mycontrol.Text = ""
           End If
           DtOrder.Text = ""
           DTFStart.Text = ""
           DTFEnd.Text = ""
           DTSStart.Text = ""
           DTSEnd.Text = ""
       Next
   End Sub

   ''' <summary>
   ''' Walks the whole control tree depth first and disables every TextBox and ComboBox at any
   ''' depth, so fields inside group boxes or panels are reached. The five date fields are disabled
   ''' by name on every recursive call, with the same result each time.
   ''' </summary>
   Public Sub EnableFalseTextBox(ByVal root As Control)

       For Each Ctrl As Control In root.Controls
           EnableFalseTextBox(Ctrl)

           If TypeOf Ctrl Is TextBox Then
               DirectCast(Ctrl, TextBox).Enabled = False
           End If
           If TypeOf Ctrl Is ComboBox Then
               DirectCast(Ctrl, ComboBox).Enabled = False
           End If


       Next

       DtOrder.Enabled = False
       DTFEnd.Enabled = False
       DTFStart.Enabled = False
       DTSEnd.Enabled = False
       DTSStart.Enabled = False

   End Sub
   ''' <summary>
   ''' Mirror of EnableFalseTextBox. It re-enables every TextBox and ComboBox in the tree and the
   ''' five date fields, including CmbEmpNo and CmbEmpName, which BtnEnableFalse then turns off
   ''' again.
   ''' </summary>
   Public Sub EnableTrueTextBox(ByVal root As Control)

       For Each Ctrl As Control In root.Controls
           EnableTrueTextBox(Ctrl)

           If TypeOf Ctrl Is TextBox Then
               DirectCast(Ctrl, TextBox).Enabled = True
           End If
           If TypeOf Ctrl Is ComboBox Then
               DirectCast(Ctrl, ComboBox).Enabled = True
           End If


       Next

       DtOrder.Enabled = True
       DTFEnd.Enabled = True
       DTFStart.Enabled = True
       DTSEnd.Enabled = True
       DTSStart.Enabled = True
   End Sub


   ''' <summary>
   ''' Puts the form in browse mode, and the order matters. EnableFalseTextBox also disables the
   ''' employee combos, and SetThisFormPermissions may turn record buttons off again. The employee
   ''' controls are therefore re-enabled last, so the user can pick another employee while the
   ''' fields stay read-only.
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
   ''' Puts the form in edit mode. Save and Undo come on, the other record buttons and Exit go off,
   ''' all inputs are enabled, and then the employee pickers and browse button are turned off, so
   ''' the employee cannot change while a record is entered. Because Escape checks BtnExit.Enabled,
   ''' Escape cannot close the form mid-edit.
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


   ''' <summary>
   ''' Save entry point for both the button and F5. Nothing is written unless Validations passes; X
   ''' then picks insert or update.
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
   Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
       BTNSAVEANDUPDATERECORD()

   End Sub
   ''' <summary>
   ''' Checks fields in a fixed order and stops at the first failure, focusing that control and
   ''' returning False. The result starts True, so reaching the end means every check passed. The
   ''' model check and the two first-range date checks show no message, only move focus.
   ''' </summary>
   Function Validations() As Boolean
       Validations = True
       If CmbEmpNo.Text = "" Then
           MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
           Me.CmbEmpNo.Focus()
           Validations = False
           Exit Function
       End If
       If CmbEmpName.Text = "" Then
           MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
           Me.CmbEmpName.Focus()
           Validations = False
           Exit Function
       End If

       If IsDate(DtOrder.Text) Then
       Else
           MessageBox.Show(Clsmain.GetMsg("EnterDate"), Clsmain.GetMsg("HeaderRepN"))
           Me.DtOrder.Focus()
           Validations = False
           Exit Function
       End If
       If TxtModuleCar.Text.Trim = "" Then
           Me.TxtModuleCar.Focus()
           Validations = False
           Exit Function
       End If
       If IsDate(DTFStart.Text) Then
       Else
           Me.DTFStart.Focus()
           Validations = False
           Exit Function
       End If
       If IsDate(DTFEnd.Text) Then
       Else
           Me.DTFEnd.Focus()
           Validations = False
           Exit Function
       End If
       ' Compared as text, not as dates. With the yyyy/MM/dd form that the Leave handlers write,
       ' text order matches date order, so 2024/03/01 against 2027/03/01 passes.
       If DTFStart.Text > DTFEnd.Text Then
           MessageBox.Show(Clsmain.GetMsg("DataMin"), Clsmain.GetMsg("HeaderRepN"))
           Me.DTFEnd.Focus()
           Validations = False
           Exit Function
       End If
       ' The second range is optional: both empty passes, since "" > "" is False. A start with an
       ' empty end fails, because any text sorts above "" (for example "2024/05/10" > ""). An end
       ' with an empty start passes.
       If DTSStart.Text > DTSEnd.Text Then
           MessageBox.Show(Clsmain.GetMsg("DataMin"), Clsmain.GetMsg("HeaderRepN"))
           Me.DTSEnd.Focus()
           Validations = False
           Exit Function
       End If
   End Function

   ''' <summary>
   ''' EmpS is set before the modal search dialog opens, and EmployeeCodeR is read only after the
   ''' dialog closes. Setting CmbEmpNo.Text to a listed code selects that item, which raises
   ''' CmbEmpNo_SelectedIndexChanged and fills in the name.
   ''' </summary>
   Sub BTNBROWSEEMPLOYEE()

       EmpS = "1"
       Dim NewEF As New FrmSearchEmployees
       NewEF.ShowDialog()

       Me.CmbEmpNo.Text = EmployeeCodeR

   End Sub

   Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
       BTNBROWSEEMPLOYEE()
   End Sub
   ''' <summary>
   ''' Inserts the form as a new CarsData row. The connection opens outside the Try, so a failed
   ''' Open reaches the caller. Any later error is shown to the user, and the form stays in edit
   ''' mode, because the buttons are reset only when a row was written.
   ''' </summary>
   Sub SAVERECORD()
       Dim MySqlConnectionc As New SqlConnection
       MySqlConnectionc.ConnectionString = SqlConstring
       MySqlConnectionc.Open()
       Dim MySqlCommandc As New SqlCommand
       MySqlCommandc.Connection = MySqlConnectionc
       MySqlCommandc.CommandType = CommandType.Text
       Try
           MySqlCommandc.CommandText = "Insert into CarsData (NoID,EmployeeCode,LicenseDate,PlantNo,SturchNo,TypeCar,ColorCar,ModelCar,Owner,StratFDate,EndFDate,StratFDateG,EndFDateG,InsAmount,InsCompany,StratIDate,EndIDate,StratIDateG,EndIDateG) Values (@NoID,@EmployeeCode,@LicenseDate,@PlantNo,@SturchNo,@TypeCar,@ColorCar,@ModelCar,@Owner,@StratFDate,@EndFDate,@StratFDateG,@EndFDateG,@InsAmount,@InsCompany,@StratIDate,@EndIDate,@StratIDateG,@EndIDateG)"

           ' Parameters are added in the same order in which the values are set by index below, 0
           ' to 18. Inserting or moving one Add call shifts every index after it.
           MySqlCommandc.Parameters.Add("@NoID", SqlDbType.Int).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@LicenseDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@PlantNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@SturchNo", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@TypeCar", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@ColorCar", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@ModelCar", SqlDbType.Int).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@Owner", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@StratFDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@EndFDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@StratFDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@EndFDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@InsAmount", SqlDbType.Float).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@InsCompany", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@StratIDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@EndIDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@StratIDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommandc.Parameters.Add("@EndIDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input


           ' NoID comes from TxtID, which BTNADDRECORD fills from MaxRecord2 when New is pressed.
           MySqlCommandc.Parameters(0).Value = TxtID.Text
           ' The employee code is taken from CmbEmpName.SelectedValue, not from the text of either
           ' combo; FillComboBoxes passes EmployeeCode to that combo alongside the name column.
           MySqlCommandc.Parameters(1).Value = CmbEmpName.SelectedValue
           MySqlCommandc.Parameters(2).Value = DtOrder.Text
           MySqlCommandc.Parameters(3).Value = TxtPlantNo.Text
           MySqlCommandc.Parameters(4).Value = TxtStuNo.Text
           MySqlCommandc.Parameters(5).Value = TxtTypeCar.Text
           MySqlCommandc.Parameters(6).Value = TxtColorCar.Text
           ' Val reads the leading number and gives 0 for empty text, so "2019" stores 2019 and ""
           ' stores 0.
           MySqlCommandc.Parameters(7).Value = Val(TxtModuleCar.Text)
           MySqlCommandc.Parameters(8).Value = TxtOwner.Text

           MySqlCommandc.Parameters(9).Value = DTFStart.Text
           MySqlCommandc.Parameters(10).Value = DTFEnd.Text
           ' Each first-range date is stored twice: as typed, and in a G column. When
           ' GetDateTypeCalnder reports "H", the text is converted, by GetDate when Cl is "0" and
           ' by ConvertDateCalendar otherwise. Any other result copies the text unchanged.
           ' Validations has already required both texts to be dates.
           If Clsmain.GetDateTypeCalnder(DTFStart.Text) = "H" Then
               If Cl = "0" Then
                   MySqlCommandc.Parameters(11).Value = Clsmain.GetDate(Me.DTFStart.Text, "G")
               Else
                   MySqlCommandc.Parameters(11).Value = Clsmain.ConvertDateCalendar(Me.DTFStart.Text, "Gregorian", "ar-Sa")
               End If
           Else
               MySqlCommandc.Parameters(11).Value = Me.DTFStart.Text
           End If
           If Clsmain.GetDateTypeCalnder(DTFEnd.Text) = "H" Then
               If Cl = "0" Then
                   MySqlCommandc.Parameters(12).Value = Clsmain.GetDate(Me.DTFEnd.Text, "G")
               Else
                   MySqlCommandc.Parameters(12).Value = Clsmain.ConvertDateCalendar(Me.DTFEnd.Text, "Gregorian", "ar-Sa")
               End If
           Else
               MySqlCommandc.Parameters(12).Value = Me.DTFEnd.Text
           End If
           ' InsAmount is a float: "1500.75" stores 1500.75, and an empty box stores 0.
           MySqlCommandc.Parameters(13).Value = Val(TxtAmount.Text)
           MySqlCommandc.Parameters(14).Value = TxtCompany.Text
           MySqlCommandc.Parameters(15).Value = DTSStart.Text
           MySqlCommandc.Parameters(16).Value = DTSEnd.Text
           ' The second range is optional, so its G columns get "" when the text is not a date.
           ' For example, an empty DTSStart stores "" in both StratIDate and StratIDateG.
           If IsDate(DTSStart.Text) Then
               If Clsmain.GetDateTypeCalnder(DTSStart.Text) = "H" Then
                   If Cl = "0" Then
                       MySqlCommandc.Parameters(17).Value = Clsmain.GetDate(Me.DTSStart.Text, "G")
                   Else
                       MySqlCommandc.Parameters(17).Value = Clsmain.ConvertDateCalendar(Me.DTSStart.Text, "Gregorian", "ar-Sa")
                   End If
               Else
                   MySqlCommandc.Parameters(17).Value = Me.DTSStart.Text

               End If
           Else
               MySqlCommandc.Parameters(17).Value = ""
           End If
           If IsDate(DTSEnd.Text) Then
               If Clsmain.GetDateTypeCalnder(DTSEnd.Text) = "H" Then
                   If Cl = "0" Then
                       MySqlCommandc.Parameters(18).Value = Clsmain.GetDate(Me.DTSEnd.Text, "G")
                   Else
                       MySqlCommandc.Parameters(18).Value = Clsmain.ConvertDateCalendar(Me.DTSEnd.Text, "Gregorian", "ar-Sa")
                   End If
               Else
                   MySqlCommandc.Parameters(18).Value = Me.DTSEnd.Text
               End If
           Else
               MySqlCommandc.Parameters(18).Value = ""
           End If

           ' Only a written row returns the form to browse mode with a beep. Zero affected rows
           ' leave it in edit mode with no message.
           Dim RowAffe As Integer = MySqlCommandc.ExecuteNonQuery()
           If RowAffe > 0 Then

               BTNENABLEDTRUE()
               Beep()
           End If

       Catch ex As Exception
           MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
       End Try
       ' Runs after a caught error as well, since every exception inside the Try is caught.
       MySqlCommandc.Dispose()
       MySqlConnectionc.Close()
   End Sub

   Sub UPDATERECORD()
       Dim MySqlConnection As New SqlConnection
       MySqlConnection.ConnectionString = SqlConstring
       MySqlConnection.Open()
       Dim MySqlCommand As New SqlCommand
       MySqlCommand.Connection = MySqlConnection
       MySqlCommand.CommandType = CommandType.Text
       Try
           MySqlCommand.CommandText = "UPDATE dbo.CarsData SET    EmployeeCode=@EmployeeCode, LicenseDate=@LicenseDate,PlantNo=@PlantNo,SturchNo=@SturchNo,TypeCar=@TypeCar,ColorCar=@ColorCar,ModelCar=@ModelCar,Owner=@Owner,StratFDate=@StratFDate,EndFDate=@EndFDate,StratFDateG=@StratFDateG,EndFDateG=@EndFDateG,InsAmount=@InsAmount,InsCompany=@InsCompany,StratIDate=@StratIDate,EndIDate=@EndIDate,StratIDateG=@StratIDateG,EndIDateG=@EndIDateG where  NoID=@NoID"
           MySqlCommand.Parameters.Add("@NoID", SqlDbType.Int).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@LicenseDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@PlantNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@SturchNo", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@TypeCar", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@ColorCar", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@ModelCar", SqlDbType.Int).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@Owner", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@StratFDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@EndFDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@StratFDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@EndFDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@InsAmount", SqlDbType.Float).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@InsCompany", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@StratIDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@EndIDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@StratIDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
           MySqlCommand.Parameters.Add("@EndIDateG", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

           MySqlCommand.Parameters(0).Value = TxtID.Text
           MySqlCommand.Parameters(1).Value = CmbEmpName.SelectedValue
           MySqlCommand.Parameters(2).Value = DtOrder.Text
           MySqlCommand.Parameters(3).Value = TxtPlantNo.Text
           MySqlCommand.Parameters(4).Value = TxtStuNo.Text
           MySqlCommand.Parameters(5).Value = TxtTypeCar.Text
           MySqlCommand.Parameters(6).Value = TxtColorCar.Text
           MySqlCommand.Parameters(7).Value = Val(TxtModuleCar.Text)
           MySqlCommand.Parameters(8).Value = TxtOwner.Text
           MySqlCommand.Parameters(9).Value = DTFStart.Text
           MySqlCommand.Parameters(10).Value = DTFEnd.Text
           If Clsmain.GetDateTypeCalnder(DTFStart.Text) = "H" Then
               If Cl = "0" Then
                   MySqlCommand.Parameters(11).Value = Clsmain.GetDate(Me.DTFStart.Text, "G")
               Else
                   MySqlCommand.Parameters(11).Value = Clsmain.ConvertDateCalendar(Me.DTFStart.Text, "Gregorian", "ar-Sa")
               End If
           Else
               MySqlCommand.Parameters(11).Value = Me.DTFStart.Text
           End If
           If Clsmain.GetDateTypeCalnder(DTFEnd.Text) = "H" Then
               If Cl = "0" Then
                   MySqlCommand.Parameters(12).Value = Clsmain.GetDate(Me.DTFEnd.Text, "G")
               Else
                   MySqlCommand.Parameters(12).Value = Clsmain.ConvertDateCalendar(Me.DTFEnd.Text, "Gregorian", "ar-Sa")
               End If
           Else
               MySqlCommand.Parameters(12).Value = Me.DTFEnd.Text
           End If
           MySqlCommand.Parameters(13).Value = Val(TxtAmount.Text)
           MySqlCommand.Parameters(14).Value = TxtCompany.Text
           MySqlCommand.Parameters(15).Value = DTSStart.Text
           MySqlCommand.Parameters(16).Value = DTSEnd.Text
           If IsDate(DTSStart.Text) Then
               If Clsmain.GetDateTypeCalnder(DTSStart.Text) = "H" Then
                   If Cl = "0" Then
                       MySqlCommand.Parameters(17).Value = Clsmain.GetDate(Me.DTSStart.Text, "G")
                   Else
                       MySqlCommand.Parameters(17).Value = Clsmain.ConvertDateCalendar(Me.DTSStart.Text, "Gregorian", "ar-Sa")
                   End If
               Else
                   MySqlCommand.Parameters(17).Value = Me.DTSStart.Text

               End If
           Else
               MySqlCommand.Parameters(17).Value = ""
           End If
           If IsDate(DTSEnd.Text) Then
               If Clsmain.GetDateTypeCalnder(DTSEnd.Text) = "H" Then
                   If Cl = "0" Then
                       MySqlCommand.Parameters(18).Value = Clsmain.GetDate(Me.DTSEnd.Text, "G")
                   Else
                       MySqlCommand.Parameters(18).Value = Clsmain.ConvertDateCalendar(Me.DTSEnd.Text, "Gregorian", "ar-Sa")
                   End If
               Else
                   MySqlCommand.Parameters(18).Value = Me.DTSEnd.Text

               End If
           Else
               MySqlCommand.Parameters(18).Value = ""
           End If
           Dim RowAffe As Integer = MySqlCommand.ExecuteNonQuery()
           If RowAffe > 0 Then
               BTNENABLEDTRUE()
               Beep()
           End If


       Catch ex As Exception
           MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
       End Try
       MySqlCommand.Dispose()
       MySqlConnection.Close()
   End Sub


   Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
       BTNUPDATERECORD()
   End Sub
   ''' <summary>
   ''' Edit needs a loaded record, judged only by TxtID being non-empty. X is set before edit mode
   ''' so that the next Save updates.
   ''' </summary>
   Sub BTNUPDATERECORD()

       If TxtID.Text = "" Then
           MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
           Exit Sub
       End If

       X = True
       BtnEnableFalse()

   End Sub

   Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
       BTNUNDORECORD()
   End Sub
   ''' <summary>
   ''' Undo only returns to browse mode. It neither reloads nor clears the fields, so edited values
   ''' stay on screen until another record is loaded.
   ''' </summary>
   Sub BTNUNDORECORD()
       BTNENABLEDTRUE()
   End Sub


   Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
       Me.Close()
   End Sub

   Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
       DELETEDRECORD()
   End Sub


   ''' <summary>
   ''' Each shortcut acts only when its button is enabled, so the keys follow the same permissions,
   ''' mode and archive lock as the buttons. Escape, and a shortcut whose button is disabled, stop
   ''' here; every other key then goes on to the base.
   ''' </summary>
   Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

       ' The keys are F8 delete, F2 new, F4 print, F6 undo, F3 edit, F5 save, F7 find, Escape
       ' close and F12 employee search. Exit Function returns False, the Boolean default, without
       ' calling the base.
       If keyData = Keys.F8 Then
           If BtnDelete.Enabled = True Then
               DELETEDRECORD()
           Else
               Exit Function
           End If
       End If
       If keyData = Keys.F2 Then
           If BtnNew.Enabled = True Then
               BTNADDRECORD()
           Else
               Exit Function
           End If
       End If

       If keyData = Keys.F4 Then
           If BtnPrint.Enabled = True Then
               BTNPRINTED()
           Else
               Exit Function
           End If
       End If

       If keyData = Keys.F6 Then
           If BtnUndo.Enabled = True Then
               BTNUNDORECORD()
           Else
               Exit Function
           End If
       End If

       If keyData = Keys.F3 Then
           If BtnEdit.Enabled = True Then
               BTNUPDATERECORD()
           Else
               Exit Function
           End If
       End If
       If keyData = Keys.F5 Then
           If BtnSave.Enabled = True Then
               BTNSAVEANDUPDATERECORD()
           Else
               Exit Function
           End If
       End If

       If keyData = Keys.F7 Then
           If BtnFind.Enabled = True Then
               FINDRECORD()
           Else
               Exit Function
           End If
       End If

       ' Escape is the only key that reports itself handled, with True, after acting.
       If keyData = Keys.Escape Then
           If BtnExit.Enabled = True Then
               Me.Close()
               Return True
           Else
               Exit Function
           End If
       End If

       ' F12 is gated on CmbEmpNo, which only browse mode enables, so the search cannot replace
       ' the employee during an edit.
       If keyData = Keys.F12 Then
           If CmbEmpNo.Enabled = True Then
               BTNBROWSEEMPLOYEE()
           Else
               Exit Function
           End If

       End If
       Return MyBase.ProcessCmdKey(msg, keyData)
   End Function

   ''' <summary>
   ''' Needs TxtID, then asks for confirmation with No as the default button. Any error during the
   ''' delete shows the NotDeleteN message instead of the exception text. Afterwards the fields are
   ''' not cleared and the mode is unchanged, so the deleted record still shows. The connection
   ''' opens outside the Try.
   ''' </summary>
   Sub DELETEDRECORD()
       Dim result As String
       If TxtID.Text = "" Then
           MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
           Exit Sub
       End If
       result = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
       If result = vbYes Then
           Dim MySqlConnection As New SqlConnection
           MySqlConnection.ConnectionString = SqlConstring
           MySqlConnection.Open()
           Dim MySqlCommand As New SqlCommand
           MySqlCommand.Connection = MySqlConnection
           MySqlCommand.CommandType = CommandType.Text
           Try
               MySqlCommand.CommandText = "Delete from dbo.CarsData   where  NoID =@NoID"
               ' The TxtID text goes to an Int parameter; it is converted when the command runs,
               ' inside the Try.
               MySqlCommand.Parameters.Add("@NoID", SqlDbType.Int).Value = TxtID.Text
               MySqlCommand.ExecuteNonQuery()

           Catch ex As Exception
               MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
           End Try
           MySqlCommand.Dispose()
           MySqlConnection.Close()
       Else
           Exit Sub
       End If

   End Sub

   ''' <summary>
   ''' Loads one CarsData row by NoID into the fields. If no row is found, the fields stay as they
   ''' were, and any error, including a failed Open, is swallowed with nothing shown.
   ''' </summary>
   Function ShowConData(ByVal ConNo As String)
       Try

           Dim MySqlConnection As New SqlConnection
           MySqlConnection.ConnectionString = SqlConstring
           Dim MySqlCommandc As New SqlCommand
           MySqlCommandc.Connection = MySqlConnection
           MySqlConnection.Open()
           MySqlCommandc.CommandText = "Select * from dbo.CarsData where NoID =@NoID"
           MySqlCommandc.Parameters.Add("@NoID", SqlDbType.Int).Value = ConNo
           Dim MySqlDataReader As SqlDataReader = MySqlCommandc.ExecuteReader

           If MySqlDataReader.Read Then
               ' Only the typed dates are shown; the Gregorian columns are not read back, and the
               ' employee is selected by its code in CmbEmpNo, which fills in the name.
               TxtID.Text = MySqlDataReader("NoID").ToString
               CmbEmpNo.Text = MySqlDataReader("EmployeeCode").ToString
               DtOrder.Text = MySqlDataReader("LicenseDate").ToString
               TxtModuleCar.Text = MySqlDataReader("ModelCar").ToString
               TxtPlantNo.Text = MySqlDataReader("PlantNo").ToString
               TxtStuNo.Text = MySqlDataReader("SturchNo").ToString
               TxtOwner.Text = MySqlDataReader("Owner").ToString
               TxtColorCar.Text = MySqlDataReader("ColorCar").ToString
               TxtTypeCar.Text = MySqlDataReader("TypeCar").ToString
               TxtCompany.Text = MySqlDataReader("InsCompany").ToString
               ' Rounded to two places for display, so 1500.756 shows as 1500.76; an empty or null
               ' value gives 0.
               TxtAmount.Text = Math.Round(Val(MySqlDataReader("InsAmount").ToString), 2)
               DTFStart.Text = MySqlDataReader("StratFDate").ToString
               DTFEnd.Text = MySqlDataReader("EndFDate").ToString
               DTSStart.Text = MySqlDataReader("StratIDate").ToString
               DTSEnd.Text = MySqlDataReader("EndIDate").ToString

           End If
           MySqlDataReader.Close()
           MySqlConnection.Close()
       Catch ex As Exception
       End Try
   End Function

   Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click

       BTNPRINTED()
   End Sub

   ''' <summary>
   ''' Prints only when TxtID holds a record number, and errors are swallowed. The concatenated ""
   ''' pieces add nothing, so record 12 gives Select * from View_CarsData where  NoID=12. The query
   ''' text, RptCars.rpt beside the executable and the view name go to ClsReport.SetvaluesForReport,
   ''' and FrmMainReport is then shown without waiting.
   ''' </summary>
   Function BTNPRINTED() As Object

       Try

           If TxtID.Text <> "" Then
               Dim selectionFormula As String = ""

               Dim MyRptDocument As New Reports.DSReport
               selectionFormula = "Select * from View_CarsData where  NoID=" & "" & TxtID.Text & ""
               Dim F As String = ""
               F = Application.StartupPath & "\RptCars.rpt"
               Dim CLsR As New Reports.ClsReport
               CLsR.SetvaluesForReport(selectionFormula, MyRptDocument, F, "View_CarsData")
               Dim NewRP As New Reports.FrmMainReport
               NewRP.Show()

           End If

       Catch ex As Exception
       End Try
   End Function

   ''' <summary>
   ''' Despite its name, this handles TxtModuleCar. It lets through Enter (13), code 0, Backspace
   ''' (8) and any single character IsNumeric accepts; TxtContNo_KeyPress also runs on the same
   ''' keys.
   ''' </summary>
   Private Sub TxtBranchPhone_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtModuleCar.KeyPress
       If (Asc(e.KeyChar) <> 13) AndAlso (Asc(e.KeyChar) <> 0) AndAlso (Asc(e.KeyChar) <> 8) AndAlso (Not IsNumeric(e.KeyChar)) Then
           e.Handled = True
       End If

   End Sub

   ''' <summary>
   ''' The order is needed. The combos are filled first, PermissionString must be loaded before
   ''' BTNENABLEDTRUE calls SetThisFormPermissions, and ArchiveFiles runs after that so the archive
   ''' lock overrides permissions. Cl is read last, and only the save paths use it.
   ''' </summary>
   Private Sub FrmCarstData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
       FillComboBoxes()
       PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
       BTNENABLEDTRUE()
       ArchiveFiles()
       Cl = Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo")
   End Sub

   ''' <summary>
   ''' When FYear is True, every button that changes data is disabled, while Print and Exit stay on.
   ''' With New and Edit off, edit mode cannot be entered by button or shortcut, so BTNENABLEDTRUE,
   ''' reached only from load, save or undo, never runs again to lift the lock.
   ''' </summary>
   Sub ArchiveFiles()

       If FYear = True Then
           BtnUndo.Enabled = False
           BtnSave.Enabled = False
           BtnNew.Enabled = False
           BtnEdit.Enabled = False
           BtnDelete.Enabled = False
       End If

   End Sub


   ''' <summary>
   ''' CmbEmpNo lists codes. CmbEmpName lists Arabic names when currentLanguage is ar-Sa and English
   ''' names otherwise, with EmployeeCode passed as its other column. The two combo handlers use the
   ''' same language rule, so looked-up names match the list.
   ''' </summary>
   Sub FillComboBoxes()
       Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, Me.CmbEmpNo)
       If currentLanguage = "ar-Sa" Then
           Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, Me.CmbEmpName)
       Else
           Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, Me.CmbEmpName)
       End If
   End Sub

   Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
       BTNADDRECORD()
   End Sub
   ''' <summary>
   ''' TxtID is filled after CLEARDATA so the clearing cannot blank it; the number comes from
   ''' MaxRecord2 on CarsData.NoID.
   ''' </summary>
   Sub BTNADDRECORD()
       X = False
       Me.CLEARDATA()
       BtnEnableFalse()
       Me.TxtOwner.Focus()
       TxtID.Text = Clsmain.MaxRecord2("CarsData", "NoID")

   End Sub

   ''' <summary>
   ''' Both this handler and TxtBranchPhone_KeyPress run for TxtModuleCar, and neither sets Handled
   ''' back to False, so the stricter rule wins. Only the digits 0 to 9 (codes 48 to 57) and
   ''' Backspace (8) get through, and TxtAmount also accepts a decimal point. The Enter focus
   ''' moves still work because they run in KeyUp, which is a separate event.
   ''' </summary>
   Private Sub TxtContNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAmount.KeyPress, TxtModuleCar.KeyPress
       If ((Asc(e.KeyChar) >= 48) And (Asc(e.KeyChar) <= 57)) Or (Asc(e.KeyChar) = 8) Or (e.KeyChar = "."c And sender Is TxtAmount) Then
       Else
           e.Handled = True
       End If
   End Sub

   ''' <summary>
   ''' Fills in the name for the chosen code, from the same language column as the list. Lookup
   ''' errors are ignored, and the name then stays as it was.
   ''' </summary>
   Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
       Try
           If currentLanguage = "ar-Sa" Then
               CmbEmpName.Text = (Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", Me.CmbEmpNo.Text))
           Else
               CmbEmpName.Text = (Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", Me.CmbEmpNo.Text))

           End If
       Catch ex As Exception

       End Try
   End Sub


   ''' <summary>
   ''' SelectionChangeCommitted fires only when the user picks a name, not when
   ''' CmbEmpNo_SelectedIndexChanged sets the name text, so the two handlers do not trigger each
   ''' other in a loop. The code is looked up by the displayed name.
   ''' </summary>
   Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
       Try
           If currentLanguage = "ar-Sa" Then
               CmbEmpNo.Text = (Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", Me.CmbEmpName.Text))
           Else
               CmbEmpNo.Text = (Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", Me.CmbEmpName.Text))

           End If
       Catch ex As Exception

       End Try
   End Sub

   ''' <summary>
   ''' Prefills model, type, chassis and plate from the employee's row with the highest ModelCar;
   ''' with no row, it clears the form through CLEARDATA. Appending "" turns a Nothing SelectedValue
   ''' into an empty code. If several rows share that highest model, the first one returned is used.
   ''' Errors are ignored.
   ''' </summary>
   Function ShowOldData()
       Try

           Dim MySqlConnection As New SqlConnection
           MySqlConnection.ConnectionString = SqlConstring
           Dim MySqlCommandc As New SqlCommand
           MySqlCommandc.Connection = MySqlConnection
           MySqlConnection.Open()
           MySqlCommandc.CommandText = "Select * from CarsData where EmployeeCode=@EmployeeCode and ModelCar =(select max(ModelCar)   from  CarsData where EmployeeCode=@EmployeeCode)"
           MySqlCommandc.Parameters.AddWithValue("@EmployeeCode", CmbEmpName.SelectedValue & "")
           Dim MySqlDataReader As SqlDataReader = MySqlCommandc.ExecuteReader
           If MySqlDataReader.Read Then
               TxtModuleCar.Text = MySqlDataReader("ModelCar").ToString
               TxtTypeCar.Text = MySqlDataReader("TypeCar").ToString
               TxtStuNo.Text = MySqlDataReader("SturchNo").ToString
               TxtPlantNo.Text = MySqlDataReader("PlantNo").ToString
           Else
               CLEARDATA()
           End If
           MySqlDataReader.Close()
           MySqlConnection.Close()
       Catch ex As Exception
       End Try
   End Function

   ''' <summary>
   ''' Enter moves focus along a fixed chain: DTFStart and TxtOwner go to CmbEmpName; TxtTypeCar to
   ''' TxtColorCar, TxtModuleCar, TxtStuNo, TxtPlantNo and DtOrder; TxtCompany to TxtAmount and
   ''' BtnSave; and BtnNew to TxtOwner.
   ''' </summary>
   Private Sub DTFStart_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTFStart.KeyUp
       On Error Resume Next
       Select Case e.KeyCode
           Case Keys.Enter
               Me.CmbEmpName.Focus()

       End Select
   End Sub

   ''' <summary>
   ''' Leaving the start date always overwrites the end with the start plus three years in
   ''' yyyy/MM/dd, so 2024/03/01 gives 2027/03/01 and 2024/02/29 gives 2027/02/28. Text that is not
   ''' a date raises inside the Try, and the end is left as it was.
   ''' </summary>
   Private Sub DTLeaveStart_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTFStart.Leave
       Try
           Me.DTFEnd.Text = Format(DateAdd("yyyy", 3, Me.DTFStart.Text), "yyyy/MM/dd")

       Catch ex As Exception

       End Try

   End Sub

   ''' <summary>
   ''' Switches the keyboard to ar-SA whenever the owner box gets focus; a failure is ignored and
   ''' the layout stays as it was.
   ''' </summary>
   Private Sub TxtOwner_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOwner.GotFocus
       Try
           SetKeyboardLanguage("ar-SA")
       Catch ex As Exception

       End Try
   End Sub

   Private Sub TxtOwner_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtOwner.KeyUp
       On Error Resume Next
       Select Case e.KeyCode
           Case Keys.Enter
               Me.CmbEmpName.Focus()

       End Select
   End Sub

   Private Sub TxtOwner_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOwner.TextChanged

   End Sub

   Private Sub TxtPlantNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPlantNo.KeyUp
       On Error Resume Next
       Select Case e.KeyCode
           Case Keys.Enter
               Me.DtOrder.Focus()

       End Select
   End Sub

   Private Sub TxtPlantNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPlantNo.TextChanged

   End Sub

   Private Sub DTFStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTFStart.Load

   End Sub

   ''' <summary>
   ''' Same rule as the first range but with one year: 2024/05/10 gives 2025/05/10, and a start that
   ''' is not a date leaves DTSEnd unchanged.
   ''' </summary>
   Private Sub DTSStart_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTSStart.Leave
       Try
           Me.DTSEnd.Text = Format(DateAdd("yyyy", 1, Me.DTSStart.Text), "yyyy/MM/dd")

       Catch ex As Exception

       End Try
   End Sub

   Private Sub DTSStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTSStart.Load

   End Sub

   Private Sub FrmCarsData_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Me.Scroll

   End Sub

   ''' <summary>
   ''' A non-empty shared CarNo loads that record. It is read in Shown, after Load has filled the
   ''' combos, so the record's employee code can select its item. CarNo is then cleared so the next
   ''' opening starts empty.
   ''' </summary>
   Private Sub FrmCarsData_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
       If CarNo <> "" Then
           ShowConData(CarNo)
           CarNo = ""
       End If
   End Sub

   Private Sub BtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFind.Click
       FINDRECORD()
   End Sub

   ''' <summary>
   ''' MdiParent is read before Close, and the report form takes this form's place under the same
   ''' parent.
   ''' </summary>
   Sub FINDRECORD()
       Dim Fm As New FrmReportCars
       Fm.MdiParent = Me.MdiParent
       Me.Close()
       Fm.Show()
   End Sub

   Private Sub BtnNew_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnNew.KeyUp
       On Error Resume Next
       Select Case e.KeyCode
           Case Keys.Enter
               Me.TxtOwner.Focus()

       End Select
   End Sub

   Private Sub CmbEmpName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
       On Error Resume Next
       Select Case e.KeyCode
           Case Keys.Enter
               Me.TxtTypeCar.Focus()

       End Select
   End Sub

   Private Sub CmbEmpName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

   End Sub

   Private Sub TxtTypeCar_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtTypeCar.KeyUp
       On Error Resume Next
       Select Case e.KeyCode
           Case Keys.Enter
               Me.TxtColorCar.Focus()

       End Select
   End Sub

   Private Sub TxtTypeCar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTypeCar.TextChanged

   End Sub

   Private Sub TxtColorCar_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtColorCar.KeyUp
       On Error Resume Next
       Select Case e.KeyCode
           Case Keys.Enter
               Me.TxtModuleCar.Focus()

       End Select
   End Sub

   Private Sub TxtColorCar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtColorCar.TextChanged

   End Sub

   Private Sub TxtModuleCar_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtModuleCar.KeyUp
       On Error Resume Next
       Select Case e.KeyCode
           Case Keys.Enter
               Me.TxtStuNo.Focus()

       End Select
   End Sub

   Private Sub TxtModuleCar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtModuleCar.TextChanged

   End Sub

   Private Sub TxtStuNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtStuNo.KeyUp
       On Error Resume Next
       Select Case e.KeyCode
           Case Keys.Enter
               Me.TxtPlantNo.Focus()

       End Select
   End Sub

   Private Sub TxtStuNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtStuNo.TextChanged

   End Sub

   Private Sub TxtCompany_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCompany.KeyUp
       On Error Resume Next
       Select Case e.KeyCode
           Case Keys.Enter
               Me.TxtAmount.Focus()

       End Select
   End Sub

   Private Sub TxtCompany_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCompany.TextChanged

   End Sub

   Private Sub TxtAmount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAmount.KeyUp
       On Error Resume Next
       Select Case e.KeyCode
           Case Keys.Enter
               Me.BtnSave.Focus()

       End Select
   End Sub

   Private Sub TxtAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmount.TextChanged

   End Sub

   Private Sub CmbEmpName_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectedIndexChanged

   End Sub
End Class
