Imports Classes
Imports BasicData

''' <summary>
''' Employee file > Add employee (FrmAddEmp): the employee file's screen in its New mode, which inserts employees.
''' </summary>
Public Class AddEmployeeTests
    ''' <summary>
    ''' GetMsg turns a message key into the program's own text, so the refusal test can compare it
    ''' with what Dialogs recorded.
    ''' </summary>
    Private ReadOnly Cls As New ClsClasses

    ''' <summary>
    ''' Looks a control up by name anywhere in the form's nested containers and casts the first
    ''' match to T. A name with no match makes the (0) index throw, and a control of another type
    ''' makes CType throw.
    ''' </summary>
    Private Shared Function C(Of T As Control)(F As Form, Name As String) As T
        Return CType(F.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>
    ''' Clicks the button as a user would, then pumps with 50 before returning, so the click's
    ''' handlers and any windows they open have run before the caller's next step.
    ''' </summary>
    Private Shared Sub Press(F As Form, Name As String)
        C(Of Button)(F, Name).PerformClick()
        Dialogs.Pump(50)
    End Sub

    ''' <summary>Opens FrmAddEmp as the menu item does (New, Show).</summary>
    Private Shared Function Open() As FrmAddEmp
        ' TestDb.Use comes ahead of the form's construction. The function returns the shown form
        ' through the implicit Open variable.
        TestDb.Use()
        Open = New FrmAddEmp
        Open.Show() : Dialogs.Pump()
    End Function

    ''' <summary>Fills the new employee as a user does; the three accounts are picked in the chart of accounts.</summary>
    Private Shared Sub Fill(F As Form, d As Dialogs, Code As String, Name As String, Accounts As String())
        C(Of TextBox)(F, "TxtEmployeeCode").Text = Code
        C(Of TextBox)(F, "TxtEmployeeNameE").Text = Name
        ' Every one of these seven lists gets index 1, so each must hold at least two items when
        ' the form opens.
        For Each Cmb In {"CmbGender", "CmbMaritalStatus", "CmbNationality", "CmbReligion", "CmbQualification", "CmbBloodType", "CmbStatus"}
            C(Of ComboBox)(F, Cmb).SelectedIndex = 1
        Next
        C(Of DateTimePicker)(F, "DTPHireDate").Value = New Date(2026, 2, 1)
        ' Tab index 2 is brought forward and pumped before any browse button is pressed.
        C(Of TabControl)(F, "TabControl1").SelectedIndex = 2
        Dialogs.Pump()
        ' Pick is captured by the OnModal lambda and reassigned before each press. Each
        ' chart-of-accounts window that opens therefore picks that pass's account, and other modal
        ' windows are left alone.
        Dim Pick As String = ""
        d.OnModal = Sub(m)
                        If TypeOf m Is Accounting.FrmTreeAccount Then AccountingTests.PickInTree(m, Pick)
                    End Sub
        ' Pass i presses BtnBrowse(i + 2) with Accounts(i). So 0 presses BtnBrowse2 with the first
        ' account, and 2 presses BtnBrowse4 with the third.
        For i = 0 To 2
            Pick = Accounts(i)
            Press(F, "BtnBrowse" & (i + 2))
        Next
    End Sub

    <Fact>
    Public Sub TwoEmployeesAreAddedFoundBySearchAndOpenedInTheEmployeeFile()
        ' Codes is declared outside the Try so that the checks after the form is closed can read
        ' it.
        Dim f = Open(), Codes As String() = Nothing
        ' A parent account 9227 with six children gives each employee three accounts of its own.
        ' The refusal test shows that an account already held by an employee is refused.
        TestDb.Scalar("INSERT INTO TreeAccount (AccID, AccName, AccNameEng, MainAccountNo, MainOrSub, LevelAccount) VALUES (9227, 'Added staff', 'Added staff', 0, 0, 1), " &
                      "(92271, 'A1', 'A1', 9227, 1, 2), (92272, 'A2', 'A2', 9227, 1, 2), (92273, 'A3', 'A3', 9227, 1, 2), (92274, 'A4', 'A4', 9227, 1, 2), (92275, 'A5', 'A5', 9227, 1, 2), (92276, 'A6', 'A6', 9227, 1, 2)")
        Try
            Using d As New Dialogs()
                ' The next code is offered; the first employee takes a higher one (above the other tests' fixed
                ' codes, all below 1000000), the second the one offered after it.
                Dim No = CInt(TestDb.Scalar("SELECT ISNULL(MAX(CAST(EmployeeCode AS int)), 0) FROM EmployeesDetails")) + 1
                ' The form opens offering the highest numeric code plus one. With no employees,
                ' ISNULL makes the maximum 0, so 1 is offered.
                Assert.Equal(No, CInt(C(Of TextBox)(f, "TxtEmployeeCode").Text))
                ' For example, No = 512 gives codes 1000512 and 1000513.
                Codes = {(No + 1000000).ToString, (No + 1000001).ToString}
                Fill(f, d, Codes(0), "Added one", {"92271", "92272", "92273"})
                Press(f, "BtnSave")
                Press(f, "BtnNew")
                ' After the first save, Codes(0) is the new maximum. New then offers that code
                ' plus one, which equals Codes(1).
                Assert.Equal(Codes(1), C(Of TextBox)(f, "TxtEmployeeCode").Text)
                Fill(f, d, Codes(1), "Added two", {"92274", "92275", "92276"})
                Press(f, "BtnSave")
                ' No message box was shown during either save.
                Assert.Empty(d.Messages)
            End Using
        Finally
            ' The form is closed even when an assertion inside the Try fails.
            f.Close()
        End Try
        ' The hire date is stored as yyyy/MM/dd text. ProfessionsID, BankName and CostCenterID
        ' read 0, and Fill sets none of them.
        Assert.Equal("Added one 92271 92272 92273 2026/02/01 0 0 0", TestDb.Scalar("SELECT EmployeeNameE + ' ' + AccIDDe + ' ' + AccIDE + ' ' + AccIDO + ' ' + HireDate + ' ' + CAST(ProfessionsID AS nvarchar(9)) + ' ' + CAST(BankName AS nvarchar(9)) + ' ' + CAST(CostCenterID AS nvarchar(9)) FROM EmployeesDetails WHERE EmployeeCode=@p0", Codes(0)))
        Assert.Equal("Added two 92274 92275 92276 2026/02/01", TestDb.Scalar("SELECT EmployeeNameE + ' ' + AccIDDe + ' ' + AccIDE + ' ' + AccIDO + ' ' + HireDate FROM EmployeesDetails WHERE EmployeeCode=@p0", Codes(1)))
        ' There is one AllTransUser row per added employee, matched by its code in [No] with
        ' TypeForm 7 and NameButton 0.
        Assert.Equal(2, CInt(TestDb.Scalar("SELECT COUNT(*) FROM AllTransUser WHERE TypeForm=7 AND NameButton=0 AND [No] IN (@p0,@p1)", Codes(0), Codes(1))))
        For Each Code In Codes
            ' ShowEmpNo opens FrmEmployee for the typed code. Disposing the search window leaves
            ' that file open, and it is then found through Application.OpenForms.
            Using d As New Dialogs(), s As New FrmSearchEmployees
                s.Show() : Dialogs.Pump()
                C(Of TextBox)(s, "TxtSearch").Text = Code
                s.ShowEmpNo()
                Dialogs.Pump()
            End Using
            Dim e = Application.OpenForms.OfType(Of FrmEmployee).Single()
            Dim Shown = C(Of TextBox)(e, "TxtEmployeeCode").Text & " " & C(Of TextBox)(e, "TxtEmployeeNameE").Text
            e.Close()
            ' The expected name depends on which of the two codes this pass holds.
            Assert.Equal(Code & If(Code = Codes(0), " Added one", " Added two"), Shown)
        Next
    End Sub

    <Fact>
    Public Sub ANamelessEmployeeATakenCodeAndATakenAccountAreRefused()
        Dim f = Open()
        ' An existing employee 22711 already owns account 92711.
        TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeeNameE,BranchID,AccIDDe) VALUES ('22711',N'موظف 22711','Taken 22711',1,'92711')")
        TestDb.Scalar("INSERT INTO TreeAccount (AccID, AccName, AccNameEng, MainAccountNo, MainOrSub, LevelAccount) VALUES (9271, 'Taken staff', 'Taken staff', 0, 0, 1), (92711, 'T1', 'T1', 9271, 1, 2)")
        Try
            Using d As New Dialogs()
                ' Three saves are each refused for one reason in turn. The empty name gives EmpNa;
                ' code 22711 with a name gives NoFoundN; back on 22712, account 92711 held by
                ' 22711 gives ReAccNoN.
                Fill(f, d, "22712", "", {"92711", "2201", "1101"})
                Press(f, "BtnSave")
                C(Of TextBox)(f, "TxtEmployeeCode").Text = "22711"
                C(Of TextBox)(f, "TxtEmployeeNameE").Text = "Another"
                Press(f, "BtnSave")
                C(Of TextBox)(f, "TxtEmployeeCode").Text = "22712"
                Press(f, "BtnSave")
                Assert.Equal({Cls.GetMsg("EmpNa"), Cls.GetMsg("NoFoundN"), Cls.GetMsg("ReAccNoN")}, d.Messages)
            End Using
        Finally
            f.Close()
        End Try
        ' None of the attempts inserted 22712 or changed 22711.
        Assert.Equal(0, CInt(TestDb.Scalar("SELECT COUNT(*) FROM EmployeesDetails WHERE EmployeeCode='22712'")))
        Assert.Equal("Taken 22711", TestDb.Scalar("SELECT EmployeeNameE FROM EmployeesDetails WHERE EmployeeCode='22711'"))
    End Sub
End Class
