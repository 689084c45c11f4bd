Imports System.Globalization
Imports System.Reflection
Imports Accounting
Imports Classes

''' <summary>
''' Each test drives real accounting screens against the shared test database. Dispose deletes the
''' rows the tests add (accounts 9100 to 9103, employee T1, user and branch 92, fund 9102) and
''' resets the posts of values 20 and 25 to '0'. xUnit makes a new instance for each test and
''' disposes it afterwards, so every test starts from the same rows.
''' </summary>
Public Class AccountingTests
    Implements IDisposable
    ''' <summary>
    ''' Reads back what the screens stored (GetAccountPost) and the message texts that the tests
    ''' compare with the messages Dialogs collected.
    ''' </summary>
    Private ReadOnly Cls As New ClsClasses

    ''' <summary>A control of a form by its name (the designer's fields are Friend to the part).</summary>
    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        ' The True argument makes Find search nested containers as well. Indexing (0) throws when
        ' no control has that name, so a renamed control fails the test loudly instead of giving
        ' Nothing.
        Return CType(F.Controls.Find(Name, True)(0), T)
    End Function

    Private Function Day(DaysAgo As Integer) As String
        ' The invariant culture keeps the text the same on every machine. For example, Day(0) is
        ' today's date in yyyy/MM/dd form, and Day(2) is the date two days back.
        Return Today.AddDays(-DaysAgo).ToString("yyyy/MM/dd", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>The test database with a main account 9100 and its sub-account 9101 in the chart.</summary>
    Private Sub UseAccounting(Optional User As String = TestDb.UserID)
        TestDb.Use()
        ' Configures the accounting part before any of its screens opens. Call is needed to run a
        ' method on a new object as a statement.
        Call New ClsAccounting().Setvalues(TestDb.ConnectionString, User, TestDb.BranchID, TestDb.FinancialID, "False", "en-Us")
        ' 9100 is a main account (MainOrSub 0, level 1) and 9101 its sub-account (MainOrSub 1,
        ' level 2, MainAccountNo 9100). The tree test depends on this difference.
        TestDb.Scalar("INSERT INTO TreeAccount (AccID, AccName, AccNameEng, MainAccountNo, MainOrSub, LevelAccount) VALUES (9100, 'Test staff', 'Test staff', 0, 0, 1), (9101, 'Test staff loans', 'Test staff loans', 9100, 1, 2)")
    End Sub

    ''' <summary>Takes out what the tests added, so that the other parts' tests see the first rows.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The headers must go first, because the subquery finds them through the detail rows;
        ' deleting the details first would leave the headers unmatched.
        TestDb.Scalar("DELETE FROM MoveGaid WHERE MoveID IN (SELECT MovementID FROM MoveGaidDetails WHERE AccID IN ('9101', '9102', '9103'))")
        TestDb.Scalar("DELETE FROM MoveGaidDetails WHERE AccID IN ('9101', '9102', '9103')")
        TestDb.Scalar("DELETE FROM LoansForms WHERE EmployeeCode='T1'")
        TestDb.Scalar("DELETE FROM LoansDetails WHERE EmployeeCode='T1'")
        TestDb.Scalar("DELETE FROM MainData WHERE MDCode=9102")
        TestDb.Scalar("DELETE FROM EmployeesDetails WHERE EmployeeCode='T1'")
        TestDb.Scalar("DELETE FROM TreeAccount WHERE AccID IN (9100, 9101)")
        TestDb.Scalar("DELETE FROM UserDataPermissionHR WHERE UserID=92")
        TestDb.Scalar("DELETE FROM BranchsAndWarehouse WHERE BWCode=92")
        ' These rows are updated rather than deleted, so the chart keeps its rows for values 20
        ' and 25.
        TestDb.Scalar("UPDATE MainAccCompanyHR SET AccountID='0' WHERE AccountValue IN (20, 25)")
    End Sub

    Private Sub ClickCell(Grid As DataGridView, Column As String, Row As DataGridViewRow)
        ' Setting CurrentCell does not raise CellClick, so the next line raises it itself.
        Grid.CurrentCell = Row.Cells(Column)
        ' Invokes the protected OnCellClick by reflection with the column and row indexes, so the
        ' form's click handler runs as it would for a mouse click.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Grid.Columns(Column).Index, Row.Index)})
    End Sub

    ''' <summary>Searches the tree for an account number and asks to take it, as the user does.</summary>
    Friend Shared Sub PickInTree(Tree As Form, AccID As String)
        ' Typing the number fills the search list with the matching accounts.
        Tree.Controls.Find("TxtAccName", True)(0).Text = AccID
        Dim List = CType(Tree.Controls.Find("ListBoxSeach", True)(0), ListBox)
        ' The index goes to -1 and then 0, so a change event is raised even when item 0 was
        ' already selected.
        List.SelectedIndex = -1
        List.SelectedIndex = 0
        CType(Tree.Controls.Find("BtnShow", True)(0), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub MainAccountTakesTheAccountPickedInTheTree()
        UseAccounting()
        ' Clearing the post first means the final assertion can only pass if the pick in the tree
        ' was saved.
        TestDb.Scalar("UPDATE MainAccCompanyHR SET AccountID='0' WHERE AccountValue=20")
        Using d As New Dialogs(), f As New FrmMainAccount
            Dim Picked As Boolean
            ' The handler answers only the first tree form it sees, picking 9101; Picked also
            ' proves the tree was opened at all.
            d.OnModal = Sub(t)
                            If TypeOf t Is FrmTreeAccount AndAlso Not Picked Then Picked = True : PickInTree(t, "9101")
                        End Sub
            f.Show() : Dialogs.Pump()
            ' The grid is put into edit mode before its cell is clicked.
            Ctl(Of Button)(f, "BtnEdit").PerformClick()
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            ' First throws if the grid has no row for value 20.
            Dim Row = Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) Not r.IsNewRow AndAlso r.Cells("AccountValue").Value.ToString = "20")
            ClickCell(Grid, "AddAcc", Row)
            Assert.True(Picked)
            Assert.Equal("9101", Row.Cells("AccountID").Value.ToString)
            Ctl(Of Button)(f, "BtnSave").PerformClick()
            Assert.Empty(d.Messages)
            ' After a successful save the Save button is disabled, and no message was shown.
            Assert.False(Ctl(Of Button)(f, "BtnSave").Enabled)
        End Using
        ' Checked through ClsClasses after the form is disposed, so the value comes from the
        ' database, not from the grid.
        Assert.Equal("9101", Cls.GetAccountPost(20).ToString)
    End Sub

    ''' <summary>Accounts picked on two rows of the screen opened as the menu opens it (an MDI child) are kept.</summary>
    <Fact>
    Public Sub MainAccountsPickedOnTwoRowsAreSavedAndShownAgain()
        UseAccounting()
        ' The screen runs as an MDI child, as the menu opens it.
        Using d As New Dialogs(), Main As New Form With {.IsMdiContainer = True}
            Dim Pick = ""
            ' Pick is set just before each click and cleared once used, so each tree takes only
            ' the account meant for its row.
            d.OnModal = Sub(t)
                            If TypeOf t Is FrmTreeAccount AndAlso Pick <> "" Then PickInTree(t, Pick) : Pick = ""
                        End Sub
            Main.Show()
            Dim Row = Function(f As Form, Value As String) Ctl(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow).First(Function(r) Not r.IsNewRow AndAlso r.Cells("AccountValue").Value.ToString = Value)
            Using f As New FrmMainAccount With {.MdiParent = Main}
                f.Show() : Dialogs.Pump()
                Ctl(Of Button)(f, "BtnEdit").PerformClick()
                Pick = "9101" : ClickCell(Ctl(Of DataGridView)(f, "DataGridView1"), "AddAcc", Row(f, "20"))
                Pick = "5102" : ClickCell(Ctl(Of DataGridView)(f, "DataGridView1"), "AddAcc", Row(f, "25"))
                Ctl(Of Button)(f, "BtnSave").PerformClick()
                Assert.Empty(d.Messages)
            End Using
            ' A fresh form reloads the saved rows. For each row, both the AccountID cell and the
            ' CmbAccountName cell must hold the picked number.
            Using f As New FrmMainAccount With {.MdiParent = Main}
                f.Show() : Dialogs.Pump()
                Assert.Equal({"9101", "9101", "5102", "5102"}, {Row(f, "20").Cells("AccountID").Value.ToString, Row(f, "20").Cells("CmbAccountName").Value.ToString, Row(f, "25").Cells("AccountID").Value.ToString, Row(f, "25").Cells("CmbAccountName").Value.ToString})
            End Using
        End Using
        Assert.Equal({"9101", "5102"}, {Cls.GetAccountPost(20).ToString, Cls.GetAccountPost(25).ToString})
    End Sub

    <Fact>
    Public Sub TreeRefusesAMainAccountWhereASubAccountIsNeeded()
        UseAccounting()
        Using d As New Dialogs(), t As New FrmTreeAccount
            t.getAcc("1")
            t.Show() : Dialogs.Pump()
            ' A main account is refused where a sub-account is needed. The NotInsertMainN message
            ' is shown, AccountNo stays "0" and the tree stays open.
            PickInTree(t, "9100")
            Assert.Equal({Cls.GetMsg("NotInsertMainN")}, d.Messages)
            Assert.Equal("0", t.AccountNo)
            Assert.True(t.Visible)
            d.Messages.Clear()
            ' The sub-account 9101 is accepted on the same, still open tree.
            PickInTree(t, "9101")
            Assert.Empty(d.Messages)
            Assert.Equal("9101", t.AccountNo)
        End Using
    End Sub

    <Fact>
    Public Sub AccountingButtonsFollowThePermissions()
        ' User 92 has every permission but the accounting buttons 314..318.
        UseAccounting("92")
        ' The permission string has 400 characters: 313 ones, then zeros at positions 314 to 318,
        ' then 82 ones.
        TestDb.Scalar("INSERT INTO UserDataPermissionHR (UserID, BranchID, PermssisonString) VALUES (92, 1, @p0)", New String("1"c, 313) & "00000" & New String("1"c, 82))
        Using d As New Dialogs()
            Using f As New FrmMainAccount
                f.Show() : Dialogs.Pump()
                ' Each of the three screens must disable the buttons governed by those five
                ' positions.
                Assert.False(Ctl(Of Button)(f, "BtnEdit").Enabled)
            End Using
            Using f As New FrmPostDocumnets
                f.Show() : Dialogs.Pump()
                Assert.False(Ctl(Of Button)(f, "BtnShow").Enabled)
                Assert.False(Ctl(Of Button)(f, "BtnPost").Enabled)
            End Using
            Using f As New FrmReportOfStatmentAccount
                f.Show() : Dialogs.Pump()
                Assert.False(Ctl(Of Button)(f, "BtnShow").Enabled)
                Assert.False(Ctl(Of Button)(f, "BtnPrint").Enabled)
            End Using
        End Using
    End Sub

    ''' <summary>A loan of 1200 of employee T1, whose loans are booked to account 9101, paid from FundAcc.</summary>
    Private Sub AddLoan(LoanNo As Integer, FundAcc As Object)
        TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode, EmployeeNameA, EmployeeNameE, BranchID, AccIDL) VALUES ('T1', 'Test employee', 'Test employee', 1, '9101')")
        ' The loan is for 1200 in 4 installments and dated today, so it falls in PostLoan's range
        ' of yesterday to today. DBNull as FundAcc gives a loan with no fund.
        TestDb.Scalar("INSERT INTO LoansForms (LoanOrderNo, EmployeeCode, LoanOrderDate, InstallmentAmount, InstallmentIn, AccFundID, CostCenterID, Note) VALUES (@p0, 'T1', @p1, 1200, 4, @p2, 0, 'Test loan')", LoanNo, Day(0), FundAcc)
    End Sub

    ''' <summary>Lists the loans not posted yet, ticks the given one and posts.</summary>
    Private Function PostLoan(LoanNo As String) As List(Of String)
        Using d As New Dialogs(), f As New FrmPostDocumnets
            f.Show() : Dialogs.Pump()
            Ctl(Of DateTimePicker)(f, "DTFrom").Value = Today.AddDays(-1)
            Ctl(Of DateTimePicker)(f, "DTTo").Value = Today
            ' Type "101" is the GaneralType that the tests' journal queries look for.
            Ctl(Of ComboBox)(f, "CmbDocmnetType").SelectedValue = "101"
            Ctl(Of Button)(f, "BtnShow").PerformClick()
            Dim Grid = Ctl(Of DataGridView)(f, "DGVINVOICE")
            Dim Listed = Grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow)
            Assert.Contains(LoanNo, Listed.Select(Function(r) r.Cells("DocNo").Value.ToString))
            For Each r In Listed
                ' Only the given loan is ticked, so other unposted loans in the list are left
                ' alone.
                r.Cells("TypePost").Value = (r.Cells("DocNo").Value.ToString = LoanNo)
            Next
            Ctl(Of Button)(f, "BtnPost").PerformClick()
            ' Returns the messages shown while posting; an empty list means the posting raised no
            ' message.
            Return d.Messages
        End Using
    End Function

    <Fact>
    Public Sub PostingALoanWritesItsJournalVoucher()
        UseAccounting()
        AddLoan(9001, "9102")
        Assert.Empty(PostLoan("9001"))
        ' The employee's loan account 9101 is debited 1200.
        Assert.Equal(1200.0, CDbl(TestDb.Scalar("SELECT DebitLocal FROM ViewMovementsEntry WHERE DocNo='9001' AND GaneralType=101 AND AccID='9101'")))
        ' The fund account 9102 is credited the same 1200.
        Assert.Equal(1200.0, CDbl(TestDb.Scalar("SELECT CreditLocal FROM ViewMovementsEntry WHERE DocNo='9001' AND GaneralType=101 AND AccID='9102'")))
        ' The journal header carries the 1200 debit total.
        Assert.Equal(1200.0, CDbl(TestDb.Scalar("SELECT DebitGaid FROM MoveGaid WHERE MoveID IN (SELECT MoveID FROM ViewMovementsEntry WHERE DocNo='9001')")))
    End Sub

    <Fact>
    Public Sub ALoanWithoutItsFundIsNotPosted()
        UseAccounting()
        AddLoan(9002, DBNull.Value)
        ' The only message is ExpeeFundEmpAcc, and no journal line is written for the loan.
        Assert.Equal({Cls.GetMsg("ExpeeFundEmpAcc")}, PostLoan("9002"))
        Assert.Equal(0, CInt(TestDb.Scalar("SELECT COUNT(*) FROM ViewMovementsEntry WHERE DocNo='9002' AND GaneralType=101")))
    End Sub

    <Fact>
    Public Sub ALoanSavedInTheLoansScreenIsPostedFromItsCashFund()
        UseAccounting()
        TestDb.Scalar("INSERT INTO EmployeesDetails (EmployeeCode, EmployeeNameA, EmployeeNameE, BranchID, AccIDL) VALUES ('T1', 'Test employee', 'Test employee', 1, '9101')")
        ' Fund 9102 posts to account 9102, so the loan's credit goes there.
        TestDb.Scalar("INSERT INTO MainData (MDCode, MDCodeID, MBranchID, MName, MNameEng, MFrmValue, MAccID) VALUES (9102, 9102, 1, 'Test fund', 'Test fund', 0, '9102')")
        Dim No As String
        Using d As New Dialogs(), f As New BasicData.FrmLoans
            f.Show() : Dialogs.Pump()
            ' The order number is read before saving, so the saved loan can be found later.
            No = Ctl(Of TextBox)(f, "TxtOrderNo").Text
            Ctl(Of ComboBox)(f, "CmbEmpNo").SelectedValue = "T1"
            Ctl(Of TextBox)(f, "TxtAmount").Text = "1200"
            Ctl(Of TextBox)(f, "TxtInsNo").Text = "3"
            Ctl(Of Button)(f, "BtnSave").PerformClick()
            ' The first save, with no fund chosen, is refused with the CashFundN message.
            Assert.Equal({Cls.GetMsg("CashFundN")}, d.Messages)
            Ctl(Of ComboBox)(f, "CmbFund").SelectedValue = "9102"
            Ctl(Of Button)(f, "BtnSave").PerformClick()
            ' Single confirms the second save added no further message.
            Assert.Single(d.Messages)
        End Using
        Assert.Equal("9102", TestDb.Scalar("SELECT AccFundID FROM LoansForms WHERE LoanOrderNo=@p0", No))
        Assert.Empty(PostLoan(No))
        Assert.Equal({1200.0, 1200}, {CDbl(TestDb.Scalar("SELECT SUM(DebitLocal) FROM ViewMovementsEntry WHERE DocNo=@p0 AND GaneralType=101 AND AccID='9101'", No)), CDbl(TestDb.Scalar("SELECT SUM(CreditLocal) FROM ViewMovementsEntry WHERE DocNo=@p0 AND GaneralType=101 AND AccID='9102'", No))})
        ' Debits and credits of the posted loan must balance to 0.
        Assert.Equal(0.0, CDbl(TestDb.Scalar("SELECT SUM(DebitLocal)-SUM(CreditLocal) FROM ViewMovementsEntry WHERE DocNo=@p0 AND GaneralType=101", No)))
    End Sub

    Private Sub AddMovement(MoveID As Integer, DaysAgo As Integer, Debit As Double, Credit As Double, Optional Branch As Integer = 1)
        ' MoveID also serves as the MoveCode and the DocNo. The branch defaults to 1, and
        ' FinancialID is 1.
        TestDb.Scalar("INSERT INTO MoveGaid (MoveID, MoveCode, BranchID, DateGr, FinancialID, DateHi) VALUES (@p0, @p0, @p2, @p1, 1, @p1)", MoveID, Day(DaysAgo), Branch)
        ' Each movement has one line on account 9103, with GaneralType 106.
        TestDb.Scalar("INSERT INTO MoveGaidDetails (MovementID, AccID, DocNo, DateGr, Details, DebitLocal, CreditLocal, GaneralType, DateHi, CostCenterID) VALUES (@p0, '9103', @p0, @p1, 'Test', @p2, @p3, 106, @p1, 0)", MoveID, Day(DaysAgo), Debit, Credit)
    End Sub

    Private Function Cells(Row As DataGridViewRow, ParamArray Column() As String) As Double()
        ' Val reads the leading number of the text, so empty or non-numeric text gives 0.
        Return Column.Select(Function(c) Val(Row.Cells(c).Value.ToString)).ToArray()
    End Function

    <Fact>
    Public Sub StatementShowsTheMovementsAndTheirTotals()
        UseAccounting()
        ' This movement, 20 days back, lies before the From date (10 days back). It is left out of
        ' the period lines but counted in the final totals.
        AddMovement(9900, 20, 100, 0)
        AddMovement(9901, 5, 500, 0)
        AddMovement(9902, 2, 0, 200)
        TestDb.Scalar("INSERT INTO BranchsAndWarehouse (BWCode, BWBrWaName, BWBrWaNameEng, BWType) VALUES (92, 'Test branch', 'Test branch', 0)")
        ' The movement for branch 92 must stay out of branch 1's statement.
        AddMovement(9903, 3, 70, 0, 92)
        Using d As New Dialogs(), f As New FrmReportOfStatmentAccount
            f.Show() : Dialogs.Pump()
            Ctl(Of DateTimePicker)(f, "DTFrom").Value = Today.AddDays(-10)
            Ctl(Of DateTimePicker)(f, "DTTo").Value = Today
            Ctl(Of TextBox)(f, "TxtMainAccountNo").Text = "9103"
            Ctl(Of Button)(f, "BtnShow").PerformClick()
            Dim Rows = Ctl(Of DataGridView)(f, "DGVINVOICE").Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
            Assert.Equal(6, Rows.Count)
            ' The lines come in date order. BalN is a running balance: 500 after the debit, then
            ' 500 - 200 = 300.
            Assert.Equal({500.0, 0, 500}, Cells(Rows(0), "DebitLocal", "CreditLocal", "BalN"))
            Assert.Equal({0.0, 200, 300}, Cells(Rows(1), "DebitLocal", "CreditLocal", "BalN"))
            Assert.Equal({Cls.GetMsg("NoMovementsN"), Cls.GetMsg("TotalPeriodN"), Cls.GetMsg("TotalFinalN"), Cls.GetMsg("BalanceN")}, Rows.Skip(2).Select(Function(r) r.Cells("DateGrD").Value.ToString))
            ' The NoMovementsN row holds 1 and 1, matching one debit line and one credit line in
            ' the period.
            Assert.Equal({1.0, 1}, Cells(Rows(2), "DebitLocal", "CreditLocal"))
            Assert.Equal({500.0, 200, 300}, Cells(Rows(3), "DebitLocal", "CreditLocal", "Bal"))
            ' The final totals add the earlier 100: a debit of 100 + 500 = 600, and a balance of
            ' 600 - 200 = 400. The 70 of branch 92 is not included.
            Assert.Equal({600.0, 200, 400}, Cells(Rows(4), "DebitLocal", "CreditLocal", "Bal"))
            ' Bal is the final balance (400) and BalN the period balance (300).
            Assert.Equal({400.0, 300}, Cells(Rows(5), "Bal", "BalN"))

            ' Print hands the same lines to the report screen (its print question answered No).
            Call New Reports.ClsReport().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, TestDb.FinancialID, "False", "Main")
            ' A Dialogs built with DialogResult.No answers the print question No, so the report
            ' screen opens instead of printing.
            Using p As New Dialogs(DialogResult.No)
                Ctl(Of Button)(f, "BtnPrint").PerformClick()
                Dialogs.Pump()
            End Using
            ' The report form is found among the open forms; Using closes it. Single fails if none
            ' or several are open.
            Using Report = Application.OpenForms.OfType(Of Reports.FrmMainReport).Single()
                Dim Viewer = Ctl(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(Report, "CrystalReportViewer1")
                Dim Printed = CType(Viewer.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).DataSource.Tables("ViewStatmentsBalance").Rows
                ' The printed table holds the same six lines as the grid, in the same order.
                Assert.Equal({500.0, 0.0}, {CDbl(Printed(0)("DebitLocal")), CDbl(Printed(1)("DebitLocal"))})
                Assert.Equal(6, Printed.Count)
            End Using

            ' Another branch's statement: its lines and its totals are that branch's.
            Ctl(Of ComboBox)(f, "CmbBranchName").SelectedValue = "92"
            Ctl(Of Button)(f, "BtnShow").PerformClick()
            Rows = Ctl(Of DataGridView)(f, "DGVINVOICE").Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
            ' For branch 92 the only line is its 70 debit.
            Assert.Equal({70.0, 0, 70}, Cells(Rows(0), "DebitLocal", "CreditLocal", "BalN"))
            ' Row 2 is now the period total, since that branch has just one movement line.
            Assert.Equal({70.0, 0, 70}, Cells(Rows(2), "DebitLocal", "CreditLocal", "Bal"))
        End Using
    End Sub
End Class
