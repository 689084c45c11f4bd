Imports Classes
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports FilesManager.FILES
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports SystemInfo

''' <summary>
''' Registration form that ties a product key and invoice details to this machine's processor and
''' motherboard serial numbers. On load it builds a machine fingerprint from those serials and
''' compares it with the encrypted copy saved by an earlier activation; a match locks the form as
''' already activated. Otherwise the user can activate online or print a fax request. Both paths
''' first pass Valdetion. Online activation is a three-call server exchange confirmed by a random
''' passkey, then the key, invoice data and encrypted fingerprint are persisted through Clsmain.
''' </summary>
Public Class FrmRegisteration
    Dim Reg As New ClsSetting
    Dim Cls As New ClsInternet
    Dim SysInformation As New ClsSystemInfo
    ''' <summary>
    ''' Processor serial, motherboard serial and their combined fingerprint, filled once on load and
    ''' then reused by activation, the stored-value check and the fax report.
    ''' </summary>
    Dim CPU As String = ""
    Dim MaT As String = ""
    Dim CPUMaT As String = ""
    Dim Clsmain As New ClsClasses
    Dim Report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Private WithEvents SmtpServer As New System.Net.Mail.SmtpClient

    Private Sub FrmRegisteration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The serials must be read before GetRegValueDemo runs, because that check compares
            ' the stored value against CPUMaT.
            CPU = SysInformation.GetProcessorSerialNumber()
            MaT = SysInformation.GetMotherboardSerialNumber()
            ' The fingerprint is the two serials joined with a fixed suffix. Changing this recipe
            ' makes every previously stored activation fail the comparison.
            CPUMaT = CPU & MaT & "HUMACC"
            GetRegValueDemo()
        Catch ex As Exception

        End Try
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            ' Enter is turned into Tab so the user moves through the fields without triggering a
            ' button.
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function

    ''' <summary>
    ''' Mirrors the form for right-to-left display. Only TabPages that are direct children of a
    ''' top-level control have their contents repositioned.
    ''' </summary>
    Public Sub flipflop()

        For Each ctl As Control In Me.Controls
            'Convert all main control
            With ctl
                .RightToLeft = RightToLeft.Yes
            End With

            'Convert all sub control in tabpage system
            For Each sub_control As Control In ctl.Controls
                If TypeOf sub_control Is TabPage Then
                    For Each cntrl As Control In sub_control.Controls
                        With cntrl
                            ' The new Left is the page width minus the control's right edge. On a
                            ' 400-wide page, a control at Left 10 with Width 100 moves to Left
                            ' 290, keeping its distance from the opposite edge.
                            .Location = New Point(CInt(Val(sub_control.Width - (cntrl.Left + cntrl.Width))), cntrl.Top)
                            .RightToLeft = RightToLeft.Yes
                        End With
                    Next
                End If
            Next

        Next
    End Sub

    Private Sub Btnlater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnlater.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Online activation. The server must first accept the key and invoice. Then the machine
    ''' details and usage counts are sent with a random number, and the user must type back that
    ''' number before the final update call.
    ''' </summary>
    Private Sub NetConn()
        If Cls.ConnectToInternet = True Then
            Dim res As String = Clsmain.GETAPIACTIVATION(MaskProductNo.Text, DateInvoice.Text, TxtInvoiceNo.Text, 2)
            ' Responses are compared including their double quotes, so the raw response text is
            ' matched as a quoted string. Any result other than "1" or "0" shows no message.
            If res = """1""" Then
                Dim RanNo As String = Clsmain.RandProduct
                ' Along with the identity data, record counts from several tables are sent. Each
                ' count comes from a Count(*) query via MaxAccount.
                If Clsmain.GETAPISENDACTIVATION(Clsmain.GetEnter2("CompanyInformation", "CINameArb"), TxtInvoiceNo.Text, DateInvoice.Text, MaskProductNo.Text, TxtVersion.Text, TxtProgramName.Text, CPU, MaT, My.Computer.Name, UserLoginID, RanNo, DBName, Clsmain.MaxAccount("Select Count(*) from Items"), Clsmain.MaxAccount("Select Count(*) from AllInvoices where FrmValue=9"), Clsmain.MaxAccount("Select Count(*) from AllInvoices where FrmValue=12"), Clsmain.MaxAccount("Select Count(*) from AllVouchers where FrmValueVoucher=0"), Clsmain.MaxAccount("Select Count(*) from AllVouchers where FrmValueVoucher=1"), Clsmain.MaxAccount("Select Count(*) from MoveGaid"), 2) = """True""" Then
                    Dim PassKey As String = ""
                    PassKey = InputBox("الرجاء ادخال الرقم السري التشغيلي.. ؟", "تفعيل النظام")
                    ' The typed passkey must equal RanNo exactly. Cancelling the input box gives
                    ' an empty string, which fails this check.
                    If PassKey = RanNo Then
                        If Clsmain.GETAPIUPDATEACTIVATION(RanNo, CPU, MaT, MaskProductNo.Text, DateInvoice.Text, TxtInvoiceNo.Text, 2) = """1""" Then
                            MessageBox.Show(Clsmain.GetMsg("ActivedN"), Clsmain.GetMsg("HeaderRepN"))
                            ' Settings are saved only after the server confirms the update. The
                            ' fingerprint is stored encrypted so the load-time check can decrypt
                            ' and compare it.
                            Clsmain.SetCommCurrentUserVarDemo(ApplicationDemo, KeySTr, MaskProductNo.Text)
                            Clsmain.SetCommCurrentUserVarDemo(ApplicationDemo, KeySTrSC, ClsEncr_Descr.Encrypt(CPUMaT))
                            Clsmain.SetCommCurrentUserVarDemo(ApplicationDemo, DateIn, DateInvoice.Text)
                            Clsmain.SetCommCurrentUserVarDemo(ApplicationDemo, NumberIn, TxtInvoiceNo.Text)
                            Clsmain.SetCommCurrentUserVarDemo(ApplicationDemo1.ToString, ApplicationDemo1, ModSetting.Active)
                            Clsmain.SaveSettingKeyNo("1")
                            Me.Close()
                        Else
                            MessageBox.Show(Clsmain.GetMsg("EnterKeyN"), Clsmain.GetMsg("HeaderRepN"))
                        End If
                    Else
                        MessageBox.Show(Clsmain.GetMsg("PassEnterKeyN"), Clsmain.GetMsg("HeaderRepN"))
                    End If
                End If
            ElseIf res = """0""" Then
                MessageBox.Show(Clsmain.GetMsg("EnterKeyN"), Clsmain.GetMsg("HeaderRepN"))
            End If
        Else
            MessageBox.Show(Clsmain.GetMsg("InterntNotfoundN"), Clsmain.GetMsg("HeaderRepN"))
        End If
    End Sub
    ''' <summary>
    ''' Sets the form state from stored settings. An empty stored fingerprint, or one that differs
    ''' from this machine's, leaves activation available. A match fills the fields from storage and
    ''' disables editing and the action buttons.
    ''' </summary>
    Public Function GetRegValueDemo()
        If Clsmain.GetRegValueDemo(ApplicationDemo, KeySTrSC) <> "" Then
            'now check here valid or not
            If CPUMaT = ClsEncr_Descr.Decrypt(Clsmain.GetRegValueDemo(ApplicationDemo, KeySTrSC).ToString) Then
                LblPActive.Text = Clsmain.GetMsg("VerActiveN")
                BtnReOnline.Enabled = False
                Btnlater.Enabled = False
                BtnFax.Enabled = False
                MaskProductNo.Text = Clsmain.GetRegValueDemo(ApplicationDemo, KeySTr)
                DateInvoice.Text = Clsmain.GetRegValueDemo(ApplicationDemo, DateIn)
                TxtInvoiceNo.Text = Clsmain.GetRegValueDemo(ApplicationDemo, NumberIn)
                TxtInvoiceNo.Enabled = False
                TxtProgramName.Enabled = False
                TxtVersion.Enabled = False
                DateInvoice.Enabled = False
                MaskProductNo.Enabled = False
            Else
                LblPActive.Text = Clsmain.GetMsg("VerNotActiveN")
                BtnReOnline.Enabled = True
            End If
        Else
            LblPActive.Text = Clsmain.GetMsg("VerNotActiveN")
            BtnReOnline.Enabled = True
        End If
    End Function

    ''' <summary>
    ''' Walks the control tree depth-first, recursing before its type checks. TextBoxes and
    ''' ComboBoxes at any nesting depth are disabled.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As System.Windows.Forms.Control)
        For Each i As System.Windows.Forms.Control In root.Controls
            EnableFalseTextBox(i)
            If TypeOf i Is System.Windows.Forms.TextBox Then
                CType(i, System.Windows.Forms.TextBox).Enabled = False
            End If
            If TypeOf i Is ComboBox Then
                CType(i, System.Windows.Forms.ComboBox).Enabled = False
            End If
        Next
    End Sub

    Private Sub BtnFax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFax.Click
        If Valdetion() = True Then
            Call PRINTFAX()
        End If
    End Sub
    Private Sub BtnReOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReOnline.Click
        If Valdetion() = True Then
            Call NetConn()
        End If
    End Sub
    ''' <summary>
    ''' Stops at the first failing field, focusing it and showing a message. The invoice number is
    ''' checked first, so date and key are checked only when it is present.
    ''' </summary>
    Function Valdetion() As Boolean
        Valdetion = True

        If TxtInvoiceNo.Text.Trim = "" Then
            TxtInvoiceNo.Focus()
            MessageBox.Show(Clsmain.GetMsg("EnterInvoiceNo"), Clsmain.GetMsg("HeaderRepN"))
            Valdetion = False
        Else
            ' This is the text of an empty date mask: only the separators remain after trimming.
            If DateInvoice.Text.Trim = "/  /" Then
                DateInvoice.Focus()
                MessageBox.Show(Clsmain.GetMsg("EnterDate"), Clsmain.GetMsg("HeaderRepN"))
                Valdetion = False
                Exit Function
            ElseIf Not Len(DateInvoice.Text.Trim) = 10 Then
                DateInvoice.Focus()
                MessageBox.Show(Clsmain.GetMsg("EnterDate"), Clsmain.GetMsg("HeaderRepN"))
                Valdetion = False
                Exit Function
            End If

            ' The product key must be exactly 23 characters after trimming, so an incomplete mask
            ' fails.
            If Not Len(MaskProductNo.Text.Trim) = 23 Then
                MaskProductNo.Focus()
                MessageBox.Show(Clsmain.GetMsg("EnterKey"), Clsmain.GetMsg("HeaderRepN"))
                Valdetion = False
                Exit Function
            End If
        End If

    End Function

    ''' <summary>
    ''' Builds the offline registration request from the report file beside the executable. Customer
    ''' fields go in blank, while invoice, product and both serial numbers are filled. Printing
    ''' happens immediately.
    ''' </summary>
    Function PRINTFAX()
        Try
            Dim FilePath As String = Application.StartupPath & "\Registreration.rpt"
            Report.Load(FilePath)
            Dim ParamFieldDefs As ParameterFieldDefinitions
            Dim RptParaVal As New ParameterDiscreteValue

            'var for parameter is :-
            ParamFieldDefs = Report.DataDefinition.ParameterFields

            SetParameter(ParamFieldDefs, "ComDataA", "")
            SetParameter(ParamFieldDefs, "CustmNameA", "")
            SetParameter(ParamFieldDefs, "Phone", "")
            SetParameter(ParamFieldDefs, "Fax", "")
            SetParameter(ParamFieldDefs, "Mobile", "")
            SetParameter(ParamFieldDefs, "Email", "")
            SetParameter(ParamFieldDefs, "City", "")
            SetParameter(ParamFieldDefs, "Country", "")
            SetParameter(ParamFieldDefs, "POBox", "")
            SetParameter(ParamFieldDefs, "ZipCode", "")
            SetParameter(ParamFieldDefs, "StorNameA", "")
            SetParameter(ParamFieldDefs, "CityStore", "")
            SetParameter(ParamFieldDefs, "PhoneStore", "")
            SetParameter(ParamFieldDefs, "AddressStore", "")
            SetParameter(ParamFieldDefs, "BillNo", TxtInvoiceNo.Text)
            SetParameter(ParamFieldDefs, "BillDate", DateInvoice.Text)
            SetParameter(ParamFieldDefs, "ProcType", "-")
            SetParameter(ParamFieldDefs, "ManProc", "-")
            SetParameter(ParamFieldDefs, "SerialNo", SysInformation.GetProcessorSerialNumber())
            SetParameter(ParamFieldDefs, "MainB", SysInformation.GetMotherboardSerialNumber())
            SetParameter(ParamFieldDefs, "ManBord", "-")
            SetParameter(ParamFieldDefs, "ProgName", TxtProgramName.Text)
            SetParameter(ParamFieldDefs, "Version", TxtVersion.Text)
            SetParameter(ParamFieldDefs, "ProductNo", MaskProductNo.Text)
            SetParameter(ParamFieldDefs, "SerialnNoProduct", "Demo")
            ' One collated copy. Start and end page 0 print the whole report.
            Report.PrintToPrinter(1, True, 0, 0)

        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Sets a single discrete value on a named report parameter. It adds the value to the
    ''' parameter's current values and applies them back. The name must match a parameter defined in
    ''' the report.
    ''' </summary>
    Sub SetParameter(ByVal paramDef As ParameterFieldDefinitions, ByVal paramName As String, ByVal paramValue As Object)
        Dim paramFieldDef As ParameterFieldDefinition
        Dim paramVals As ParameterValues
        'foreach parameter(save time create para class any para make code
        paramFieldDef = paramDef(paramName)
        paramVals = paramFieldDef.CurrentValues
        Dim paramDiscVal As New ParameterDiscreteValue
        paramDiscVal.Value = paramValue
        paramVals.Add(paramDiscVal)
        paramFieldDef.ApplyCurrentValues(paramVals)
    End Sub

    ''' <summary>
    ''' Checks only the untrimmed key length, using the same 23-character rule as Valdetion.
    ''' </summary>
    Function ValdReg() As Boolean
        ValdReg = True
        If Not Len(MaskProductNo.Text) = 23 Then
            ValdReg = False
            MessageBox.Show(Clsmain.GetMsg("EnterKeyN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Function
        End If

    End Function

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        Dim Site As String = "http://www.vendor-site.example"
        ' Opens the address with the system's default handler for web links.
        Process.Start(Site)
    End Sub
End Class
