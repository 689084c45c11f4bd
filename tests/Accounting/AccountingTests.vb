Imports System.Reflection
Imports Accounting
Imports Classes

Public Class AccountingTests
    Private ReadOnly Cls As New ClsClasses

    ''' <summary>A control of a form by its name (the designer's fields are Friend to the part).</summary>
    Private Function Ctl(Of T As Control)(F As Form, Name As String) As T
        Return CType(F.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>
    ''' The test database with a main account 9100 and its sub-account 9101 in the chart.
    ''' </summary>
    Private Sub UseAccounting(Optional User As String = TestDb.UserID)
        TestDb.Use()
        Call New ClsAccounting().Setvalues(TestDb.ConnectionString, User, TestDb.BranchID, TestDb.FinancialID, "False", "en-Us")
        If CInt(TestDb.Scalar("SELECT COUNT(*) FROM TreeAccount WHERE AccID=9100")) = 0 Then
            TestDb.Scalar("INSERT INTO TreeAccount (AccID, AccName, MainFinalAccount, MaxBalance, MainAccountNo, AccPeriod, MainOrSub, LevelAccount, JoinCostCenter, AccNameEng, TaxNo) VALUES (9100, 'Test staff', 0, 0, 0, '', 0, 1, 0, 'Test staff', ''), (9101, 'Test staff loans', 0, 0, 9100, '', 1, 2, 0, 'Test staff loans', '')")
        End If
    End Sub

    Private Sub ClickCell(Grid As DataGridView, Column As String, Row As DataGridViewRow)
        Grid.CurrentCell = Row.Cells(Column)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Grid.Columns(Column).Index, Row.Index)})
    End Sub

    ''' <summary>Searches the tree for an account number and asks to take it, as the user does.</summary>
    Private Sub PickInTree(Tree As Form, AccID As String)
        Ctl(Of TextBox)(Tree, "TxtAccName").Text = AccID
        Dim List = Ctl(Of ListBox)(Tree, "ListBoxSeach")
        List.SelectedIndex = -1
        List.SelectedIndex = 0
        Ctl(Of Button)(Tree, "BtnShow").PerformClick()
    End Sub

    <Fact>
    Public Sub MainAccountTakesTheAccountPickedInTheTree()
        UseAccounting()
        TestDb.Scalar("UPDATE MainAccCompanyHR SET AccountID=0 WHERE AccountValue=@p0", "20")
        Using d As New Dialogs(), f As New FrmMainAccount
            Dim Picked As Boolean
            d.OnModal = Sub(t)
                            If TypeOf t Is FrmTreeAccount AndAlso Not Picked Then Picked = True : PickInTree(t, "9101")
                        End Sub
            f.Show() : Dialogs.Pump()
            Ctl(Of Button)(f, "BtnEdit").PerformClick()
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            Dim Row = Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) Not r.IsNewRow AndAlso r.Cells("AccountValue").Value.ToString = "20")
            ClickCell(Grid, "AddAcc", Row)
            Assert.True(Picked)
            Assert.Equal("9101", Row.Cells("AccountID").Value.ToString)
            Ctl(Of Button)(f, "BtnSave").PerformClick()
            Assert.Empty(d.Messages)
            Assert.False(Ctl(Of Button)(f, "BtnSave").Enabled)
        End Using
        Assert.Equal("9101", TestDb.Scalar("SELECT AccountID FROM MainAccCompanyHR WHERE AccountValue=@p0", "20").ToString)
        Assert.Equal("9101", Cls.GetAccountPost(20).ToString)
    End Sub

    <Fact>
    Public Sub MainAccountsCannotBeEditedWithoutThePermission()
        UseAccounting("2")
        TestDb.Scalar("DELETE FROM UserDataPermissionHR WHERE UserID=2")
        TestDb.Scalar("INSERT INTO UserDataPermissionHR (UserID, BranchID, PermssisonString) VALUES (2, 1, @p0)", New String("1"c, 317) & "0" & New String("1"c, 82))
        Using d As New Dialogs(), f As New FrmMainAccount
            f.Show() : Dialogs.Pump()
            Assert.False(Ctl(Of Button)(f, "BtnEdit").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TreeRefusesAMainAccountWhereASubAccountIsNeeded()
        UseAccounting()
        Using d As New Dialogs(), t As New FrmTreeAccount
            t.getAcc("1")
            t.Show() : Dialogs.Pump()
            PickInTree(t, "9100")
            Assert.Equal({Cls.GetMsg("NotInsertMainN")}, d.Messages)
            Assert.Equal("0", t.AccountNo)
            Assert.True(t.Visible)
            d.Messages.Clear()
            PickInTree(t, "9101")
            Assert.Empty(d.Messages)
            Assert.Equal("9101", t.AccountNo)
        End Using
    End Sub
End Class
