' Loads a Crystal report, fills it with company header data and values supplied by the caller,
' shows it in a viewer and offers to print it. Before the form opens, a caller stores its choices
' through one of the GetValue methods: the report variant goes in XValue, text in XText and the
' NameR fields, or an object array in Ob. The caller also supplies the query text cmd, the table
' name Tbl and the report path strReportPath, which this class reads but never sets. On load,
' CompantName fills the ViewCompanyData table of the DSB data set. PRINTANYTABLE then optionally
' fills table Tbl from cmd, binds DSB to the report, sets the report parameters chosen by XValue
' and asks whether to print. Its Finally block resets the text values and empties ViewCompanyData,
' so the next report starts with an empty header table.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.Sql
Imports System.Data.SqlClient


Public Class FrmMainReport
    ''' <summary>
    ''' One report document per form instance. PRINTANYTABLE loads the file into it once, and
    ''' SetParameter then works on its parameter definitions.
    ''' </summary>
    Dim Report As ReportDocument = New ReportDocument()
    ''' <summary>
    ''' Assigned in PRINTANYTABLE right after the report file is loaded, and passed to every
    ''' SetParameter call made there.
    ''' </summary>
    Dim paramFields As ParameterFieldDefinitions
    Dim paramDiscreteValue As ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue()
    ''' <summary>
    ''' The order matters: the header table must be filled before PRINTANYTABLE hands DSB to the
    ''' report as its data source.
    ''' </summary>
    Private Sub FrmMainReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CompantName()
        PRINTANYTABLE()
    End Sub
    ''' <summary>
    ''' Stores the report variant and one text value. Like the other GetValue methods, it only
    ''' records values for the Load handler to read, so it must be called before the form is shown.
    ''' It returns Nothing, and it leaves Ob and the NameR fields as they were.
    ''' </summary>
    Public Function GetValue(ByVal PNo As String, ByVal Ptext As String)
        XValue = PNo
        XText = Ptext
        Return Nothing
    End Function
    ''' <summary>
    ''' Stores the variant together with an object array whose positions PRINTANYTABLE maps to named
    ''' parameters. Variants 10 to 12 also read Ob(24) in CompantName as an employee code, so for
    ''' those the array needs at least 25 entries.
    ''' </summary>
    Public Function GetValueOb(ByVal PNo As String, ByVal ObJR As Object)
        XValue = PNo
        Ob = ObJR
        Return Nothing
    End Function
    ''' <summary>
    ''' Stores the variant, the text and three names. PRINTANYTABLE reads NameR and NameR1 in
    ''' variants 1, 3, 4 and 13.
    ''' </summary>
    Public Function GetValue5(ByVal PNo As String, ByVal Ptext As String, ByVal Name As String, ByVal Name1 As String, ByVal Name2 As String)
        XValue = PNo
        XText = Ptext
        NameR = Name
        NameR1 = Name1
        NameR2 = Name2
        Return Nothing
    End Function
    ''' <summary>
    ''' Three-value form, used where only NameR is needed, for example variant 3.
    ''' </summary>
    Public Function GetValue3(ByVal PNo As String, ByVal Ptext As String, ByVal Name As String)
        XValue = PNo
        XText = Ptext
        NameR = Name
        Return Nothing

    End Function
    ''' <summary>
    ''' Chooses one of three queries against ViewCompanyData and appends the rows to the
    ''' ViewCompanyData table of DSB. On any exception it returns without filling, and loading goes
    ''' on with PRINTANYTABLE.
    ''' </summary>
    Private Sub CompantName()
        Try

            Dim sqlcon As SqlConnection
            Dim Select_cmd As String = ""
            Dim EmpCode As String = ""

            sqlcon = New SqlConnection(SqlConstring)

            ' XValue is Nothing only when no GetValue call has been made yet. After PRINTANYTABLE
            ' finishes, XValue holds 0, so a form opened later without a GetValue call takes the
            ' branch query below instead.
            If XValue Is Nothing Then
                Select_cmd = "Select * from ViewCompanyData"
            Else
                ' Variants 10, 11 and 12 print an employee's picture in place of the company logo.
                ' The picture is looked up by the code held in Ob(24).
                If XValue = "10" Or XValue = "11" Or XValue = "12" Then
                    Select_cmd = "Select CINameArb,CIAddressArb,Phone,Fax,Emails,PBox,(select EmpImage from ViewEmployees where EmployeeCode=@EmpCode) as CIImage,CINameEng,CIAddressEng from ViewCompanyData"
                    ' Appending "" turns a Nothing element into an empty string, so the parameter
                    ' always receives a string.
                    EmpCode = Ob(24) & ""
                Else
                    ' Appends the branch's phone and fax to the company's numbers with " - ", and
                    ' adds " / " plus the branch name to the Arabic company name. It uses the
                    ' branch image when the branch has one and the company image otherwise.
                    Select_cmd = "SELECT CompanyCode,CountryID,CityID,Phone +' - '+ (Select BWPhone from BranchsAndWarehouse where BWCode=@BranchID) as Phone,Fax +' - ' +(Select BWFax from BranchsAndWarehouse where BWCode=@BranchID) as Fax,Emails,PBox,Case when (Select BWImage from BranchsAndWarehouse where BWCode=@BranchID) IS NOT Null then (Select BWImage from BranchsAndWarehouse where BWCode=@BranchID) else CIImage End  as CIImage,CityNameArb,CityNameEng,CINameArb+N' / '+@NamBranch as CINameArb,CINameEng as CINameEng,CIAddressEng,CConNameEng,CConNameArb,CIAddressArb FROM ViewCompanyData"
                End If
            End If
            Dim ad1 As SqlDataAdapter = New SqlDataAdapter(Select_cmd, sqlcon)
            ' All three parameters are added whichever query was chosen. Appending "" keeps
            ' BranchID and NamBranch from being passed as Nothing.
            ad1.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID & "")
            ad1.SelectCommand.Parameters.AddWithValue("@NamBranch", NamBranch & "")
            ad1.SelectCommand.Parameters.AddWithValue("@EmpCode", EmpCode)
            ' Fill appends rather than replaces, which is why PRINTANYTABLE clears this table in
            ' its Finally block.
            ad1.Fill(DSB, "ViewCompanyData")
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Returns "1" or "0" for the report's "Per" parameter, taken from PrintNameC in the first row
    ''' of SettingSystemHR. If there is no row or an error occurs, the default "1" set first is
    ''' kept.
    ''' </summary>
    Public Function SHOWCOMAPNY()
        Dim sqlConn As New SqlConnection
        Try
            SHOWCOMAPNY = "1"
            sqlConn.ConnectionString = SqlConstring
            Dim sql As New SqlCommand
            sql.Connection = sqlConn
            sqlConn.Open()

            sql.CommandText = "SELECT PrintNameC FROM SettingSystemHR "
            Dim reader As SqlDataReader = sql.ExecuteReader()
            If reader.Read Then
                ' The column value is converted through its text. For example, a bit column
                ' holding false gives "False", CBool turns that into False, and the function
                ' returns "0".
                If CBool(reader("PrintNameC").ToString) = True Then
                    SHOWCOMAPNY = "1"
                Else

                    SHOWCOMAPNY = "0"

                End If


            End If

            sql.Dispose()
            reader.Close()
            sqlConn.Close()
        Catch ex As Exception

        Finally
            ' Closing runs again here, so the connection is also closed when the query throws
            ' before reaching the close above.
            sqlConn.Close()
        End Try


    End Function
    ''' <summary>
    ''' Binds DSB to the report, fills parameters by variant and asks about printing. Every
    ''' parameter name set below must exist in the report file at strReportPath.
    ''' </summary>
    Public Function PRINTANYTABLE()
        Try
            Dim sqlConn As New SqlConnection
            sqlConn.ConnectionString = SqlConstring
            Try
                ' An empty cmd means the caller's data is already in DSB or the report needs none.
                ' A failed fill is ignored, so the report still opens, just without that table's
                ' rows.
                If cmd <> "" Then
                    Dim ad As SqlDataAdapter = New SqlDataAdapter(cmd, sqlConn)
                    ad.Fill(DSB, Tbl)

                End If
            Catch ex As Exception
            End Try

            Report.Load(strReportPath)
            ' DSB already holds the ViewCompanyData rows from CompantName, and the Tbl rows if cmd
            ' was given.
            Report.SetDataSource(DSB)
            paramFields = Report.DataDefinition.ParameterFields
            ' Each variant expects a fixed layout. For example, variant 3 with NameR "Sales" sets
            ' Per2 to "  Sales  ", padded with two spaces on each side. Variant 4 takes Per2 from
            ' NameR1, not NameR.
            If XValue = 2 Then
                SetParameter(paramFields, "Per1", XText)
            ElseIf XValue = 3 Then

                SetParameter(paramFields, "Per1", XText)
                SetParameter(paramFields, "Per2", "  " & NameR & "  ")
            ElseIf XValue = 4 Then
                SetParameter(paramFields, "Per1", XText)
                SetParameter(paramFields, "Per2", NameR1)
            ElseIf XValue = 1 Then
                SetParameter(paramFields, "Per1", XText)
                SetParameter(paramFields, "Per2", NameR)
                SetParameter(paramFields, "Per3", NameR1)
            ElseIf XValue = 5 Then
                ' From variant 5 on, values come from Ob by position, so the caller's array order
                ' must match this mapping exactly.
                SetParameter(paramFields, "EmpNo", Ob(0))
                SetParameter(paramFields, "EmpNa", Ob(1))
                SetParameter(paramFields, "OrderDate", Ob(2))
                SetParameter(paramFields, "TypeL", Ob(3))
                SetParameter(paramFields, "Deper", Ob(4))
                SetParameter(paramFields, "FromD", Ob(5))
                SetParameter(paramFields, "ToD", Ob(6))
                SetParameter(paramFields, "AddressH", Ob(7))
                SetParameter(paramFields, "DayNo", Ob(8))
                SetParameter(paramFields, "MobileNo", Ob(9))
                SetParameter(paramFields, "NoteL", Ob(10))
                SetParameter(paramFields, "EmpNoC", Ob(11))
                SetParameter(paramFields, "EmpNaC", Ob(12))
                SetParameter(paramFields, "MangerH", Ob(13))
                SetParameter(paramFields, "MangerNoH", Ob(14))
                SetParameter(paramFields, "DateN", Ob(15))
                SetParameter(paramFields, "Remain", Ob(16))
                SetParameter(paramFields, "MangerHr", Ob(17))
                SetParameter(paramFields, "Manger", Ob(18))
                SetParameter(paramFields, "TotaL", Ob(19))
                SetParameter(paramFields, "OrderNo", Ob(20))
            ElseIf XValue = 6 Then
                SetParameter(paramFields, "EmpNo", Ob(0))
                SetParameter(paramFields, "EmpNa", Ob(1))
                SetParameter(paramFields, "OrderDate", Ob(2))
                SetParameter(paramFields, "TypeL", Ob(3))
                SetParameter(paramFields, "Deper", Ob(4))
                SetParameter(paramFields, "FromD", Ob(5))
                SetParameter(paramFields, "ToD", Ob(6))
                SetParameter(paramFields, "MobileNo", Ob(7))
                SetParameter(paramFields, "NoteL", Ob(8))
                SetParameter(paramFields, "EmpNaC", Ob(9))

                SetParameter(paramFields, "MangerH", Ob(10))
                SetParameter(paramFields, "MangerHr", Ob(11))
                SetParameter(paramFields, "Manger", Ob(12))

            ElseIf XValue = 7 Then
                SetParameter(paramFields, "EmpNo", Ob(0))
                SetParameter(paramFields, "EmpNa", Ob(1))
                SetParameter(paramFields, "OrderDate", Ob(2))
                SetParameter(paramFields, "TypeL", Ob(3))
                SetParameter(paramFields, "Deper", Ob(4))
                SetParameter(paramFields, "FromD", Ob(5))
                SetParameter(paramFields, "ToD", Ob(6))
                SetParameter(paramFields, "AddressH", Ob(7))
                SetParameter(paramFields, "DayNo", Ob(8))
                SetParameter(paramFields, "MobileNo", Ob(9))
                SetParameter(paramFields, "MangerH", Ob(10))
                SetParameter(paramFields, "MangerNoH", Ob(11))
                SetParameter(paramFields, "DateN", Ob(12))
                SetParameter(paramFields, "Remain", Ob(13))
                SetParameter(paramFields, "MangerHr", Ob(14))
                SetParameter(paramFields, "Manger", Ob(15))
                SetParameter(paramFields, "TotaL", Ob(16))
                SetParameter(paramFields, "DateEmp", Ob(17))
                SetParameter(paramFields, "OrderNo", Ob(18))
                SetParameter(paramFields, "ConText", Ob(19))
            ElseIf XValue = 8 Then
                SetParameter(paramFields, "EmpNo", Ob(0))
                SetParameter(paramFields, "EmpNa", Ob(1))
                SetParameter(paramFields, "OrderDate", Ob(2))
                SetParameter(paramFields, "TypeL", Ob(3))
                SetParameter(paramFields, "Deper", Ob(4))
                SetParameter(paramFields, "FromD", Ob(5))
                SetParameter(paramFields, "ToD", Ob(6))
                SetParameter(paramFields, "AddressH", Ob(7))
                SetParameter(paramFields, "NoteL", Ob(8))
                SetParameter(paramFields, "MangerH", Ob(9))
                SetParameter(paramFields, "MangerNoH", Ob(10))
                SetParameter(paramFields, "DateN", Ob(11))
                SetParameter(paramFields, "MangerHr", Ob(12))
                SetParameter(paramFields, "Manger", Ob(13))
                SetParameter(paramFields, "Remain", Ob(14))
                SetParameter(paramFields, "OrderNo", Ob(15))
            ElseIf XValue = 9 Then
                SetParameter(paramFields, "EmpNa", Ob(0))
                SetParameter(paramFields, "Nation", Ob(1))
                SetParameter(paramFields, "LissNo", Ob(2))
                SetParameter(paramFields, "IssL", Ob(3))
                SetParameter(paramFields, "FromD", Ob(4))
                SetParameter(paramFields, "ToD", Ob(5))
                SetParameter(paramFields, "PassNo", Ob(6))
                SetParameter(paramFields, "IssPass", Ob(7))
                SetParameter(paramFields, "FromDP", Ob(8))
                SetParameter(paramFields, "ToDP", Ob(9))
                SetParameter(paramFields, "AddressH", Ob(10))
                SetParameter(paramFields, "NoteL", Ob(11))
                SetParameter(paramFields, "Deper", Ob(12))

                SetParameter(paramFields, "Jobs", Ob(13))
                SetParameter(paramFields, "MangerH", Ob(14))
                SetParameter(paramFields, "MangerHr", Ob(15))
                SetParameter(paramFields, "Manger", Ob(16))

                SetParameter(paramFields, "EmpNo", Ob(17))
                SetParameter(paramFields, "DateBrith", Ob(18))
                SetParameter(paramFields, "Sex", Ob(19))
                SetParameter(paramFields, "Islam", Ob(20))
                SetParameter(paramFields, "Statues", Ob(21))
                SetParameter(paramFields, "Qualification", Ob(22))
                SetParameter(paramFields, "Email", Ob(23))
                SetParameter(paramFields, "AddressNew", Ob(24))
                SetParameter(paramFields, "Mobile", Ob(25))
                SetParameter(paramFields, "Phone", Ob(26))
            ElseIf XValue = 10 Then
                SetParameter(paramFields, "CityP", Ob(0))
                SetParameter(paramFields, "PeriodNo", Ob(1))
                SetParameter(paramFields, "EmpNa", Ob(2))
                SetParameter(paramFields, "CafialName", Ob(3))
                SetParameter(paramFields, "CafialNo", Ob(4))
                SetParameter(paramFields, "Nation", Ob(5))
                SetParameter(paramFields, "Islam", Ob(6))
                SetParameter(paramFields, "Sex", Ob(7))
                SetParameter(paramFields, "DateBrith", Ob(8))
                SetParameter(paramFields, "Address", Ob(9))
                SetParameter(paramFields, "Mobile", Ob(10))
                SetParameter(paramFields, "EmpNaEn", Ob(11))
                SetParameter(paramFields, "NoLiss", Ob(12))
                SetParameter(paramFields, "ToD", Ob(13))
                SetParameter(paramFields, "PortIn", Ob(14))
                SetParameter(paramFields, "DateInco", Ob(15))
                SetParameter(paramFields, "IncomingNo", Ob(16))
                SetParameter(paramFields, "PassNo", Ob(17))
                SetParameter(paramFields, "PassIssu", Ob(18))
                SetParameter(paramFields, "PassFrom", Ob(19))
                SetParameter(paramFields, "PassTo", Ob(20))


                ' T and T2 come from the caller, while T1 and T3 are fixed at 0 and V at 5.
                ' Variants 11 and 12 swap these roles and give T1 the values 1 and 2.
                SetParameter(paramFields, "T", Ob(21))
                SetParameter(paramFields, "T2", Ob(22))
                SetParameter(paramFields, "T1", 0)
                SetParameter(paramFields, "T3", 0)
                SetParameter(paramFields, "V", 5)
                ' Ob(21) selects a fixed Arabic label for codes 0 to 3. Any other code leaves
                ' TypeOrder without a value.
                If Ob(21) = 0 Then
                    SetParameter(paramFields, "TypeOrder", "إصدار إقامه جديده")
                ElseIf Ob(21) = 1 Then
                    SetParameter(paramFields, "TypeOrder", "تجديد إقامة")
                ElseIf Ob(21) = 2 Then
                    SetParameter(paramFields, "TypeOrder", "بدل تالف إقامة")
                ElseIf Ob(21) = 3 Then
                    SetParameter(paramFields, "TypeOrder", "بدل فاقد إقامة")
                End If
            ElseIf XValue = 11 Then
                SetParameter(paramFields, "CityP", Ob(0))
                SetParameter(paramFields, "PeriodNo", Ob(1))
                SetParameter(paramFields, "EmpNa", Ob(2))
                SetParameter(paramFields, "CafialName", Ob(3))
                SetParameter(paramFields, "CafialNo", Ob(4))
                SetParameter(paramFields, "Nation", Ob(5))
                SetParameter(paramFields, "Islam", Ob(6))
                SetParameter(paramFields, "Sex", Ob(7))
                SetParameter(paramFields, "DateBrith", Ob(8))
                SetParameter(paramFields, "Address", Ob(9))
                SetParameter(paramFields, "Mobile", Ob(10))
                SetParameter(paramFields, "EmpNaEn", Ob(11))
                SetParameter(paramFields, "NoLiss", Ob(12))
                SetParameter(paramFields, "ToD", Ob(13))
                SetParameter(paramFields, "PortIn", Ob(14))
                SetParameter(paramFields, "DateInco", Ob(15))
                SetParameter(paramFields, "IncomingNo", Ob(16))
                SetParameter(paramFields, "PassNo", Ob(17))
                SetParameter(paramFields, "PassIssu", Ob(18))
                SetParameter(paramFields, "PassFrom", Ob(19))
                SetParameter(paramFields, "PassTo", Ob(20))


                SetParameter(paramFields, "T", 5)
                SetParameter(paramFields, "V", Ob(21))
                SetParameter(paramFields, "T2", 0)
                SetParameter(paramFields, "T1", 1)
                SetParameter(paramFields, "T3", Ob(22))
                ' Here Ob(21) both feeds V and picks one of three labels, for codes 0 to 2.
                If Ob(21) = 0 Then
                    SetParameter(paramFields, "TypeOrder", "خروج وعودة - سفرة واحدة")
                ElseIf Ob(21) = 1 Then
                    SetParameter(paramFields, "TypeOrder", "خروج وعودة - عدة سفرات")
                ElseIf Ob(21) = 2 Then
                    SetParameter(paramFields, "TypeOrder", "خروج نهائي")
                End If
            ElseIf XValue = 12 Then
                SetParameter(paramFields, "CityP", Ob(0))
                SetParameter(paramFields, "PeriodNo", Ob(1))
                SetParameter(paramFields, "EmpNa", Ob(2))
                SetParameter(paramFields, "CafialName", Ob(3))
                SetParameter(paramFields, "CafialNo", Ob(4))
                SetParameter(paramFields, "Nation", Ob(5))
                SetParameter(paramFields, "Islam", Ob(6))
                SetParameter(paramFields, "Sex", Ob(7))
                SetParameter(paramFields, "DateBrith", Ob(8))
                SetParameter(paramFields, "Address", Ob(9))
                SetParameter(paramFields, "Mobile", Ob(10))
                SetParameter(paramFields, "EmpNaEn", Ob(11))
                SetParameter(paramFields, "NoLiss", Ob(12))
                SetParameter(paramFields, "ToD", Ob(13))
                SetParameter(paramFields, "PortIn", Ob(14))
                SetParameter(paramFields, "DateInco", Ob(15))
                SetParameter(paramFields, "IncomingNo", Ob(16))
                SetParameter(paramFields, "PassNo", Ob(17))
                SetParameter(paramFields, "PassIssu", Ob(18))
                SetParameter(paramFields, "PassFrom", Ob(19))
                SetParameter(paramFields, "PassTo", Ob(20))


                SetParameter(paramFields, "T", 5)
                SetParameter(paramFields, "V", Ob(21))
                SetParameter(paramFields, "T2", 0)
                SetParameter(paramFields, "T1", 2)
                SetParameter(paramFields, "T3", Ob(22))
                ' Variant 12 always uses a single label and also passes Ob(23) as AddNew.
                SetParameter(paramFields, "TypeOrder", "نقل كفاله")
                SetParameter(paramFields, "AddNew", Ob(23))

            ElseIf XValue = 13 Then
                SetParameter(paramFields, "Per1", XText)
                SetParameter(paramFields, "Per2", NameR)
                SetParameter(paramFields, "Per3", NameR1)
            End If
            ' "Per" is set for every variant, including values not listed above, so every report
            ' file used here needs it.
            SetParameter(paramFields, "Per", SHOWCOMAPNY())
            CrystalReportViewer1.ReportSource = Report
            ' The viewer shows the report before the question, so the user can see it while
            ' choosing.
            CrystalReportViewer1.Zoom(1)
            Dim xcv As String = ""

            xcv = MessageBox.Show(" ? هل تريد الطباعه " & vbCr & "Do you want the printer ?", "Print طباعه", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If xcv = vbYes Then


                ' Prints one copy with collation. A start and end page of 0 prints all pages. The
                ' form then closes; choosing No leaves the report open in the viewer.
                Report.PrintToPrinter(1, True, 0, 0)
                Me.Close()

            Else

            End If


        Catch ex As Exception
            ' Any failure, such as a bad report path or a parameter name the report lacks, is
            ' shown as a message, and the viewer may stay empty.
            MessageBox.Show(ex.Message)
        Finally
            ' The variant and text values are reset even after an error. Ob, cmd and Tbl are not
            ' reset here.
            XValue = 0
            XText = ""
            NameR = ""
            NameR1 = ""
            NameR2 = ""
            ' Empties the header rows so the next CompantName fill does not add its rows on top of
            ' these.
            If DSB.Tables.Contains("ViewCompanyData") Then DSB.Tables("ViewCompanyData").Clear()
        End Try
    End Function
    ''' <summary>
    ''' Looks up the parameter definition by name, adds a new discrete value to the field's current
    ''' values and applies the result. Because it adds rather than replaces, calling it twice for
    ''' the same name leaves both values on that field.
    ''' </summary>
    Public Sub SetParameter(ByVal paramDef As ParameterFieldDefinitions, ByVal paramName As String, ByVal paramValue As Object)

        Dim paramField1 As ParameterFieldDefinition = paramDef.Item(paramName)
        Dim addValue As ParameterValues = paramField1.CurrentValues
        Dim addDiscreteValue As ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
        addDiscreteValue.Value = paramValue
        addValue.Add(addDiscreteValue)
        paramField1.ApplyCurrentValues(addValue)
    End Sub


End Class
