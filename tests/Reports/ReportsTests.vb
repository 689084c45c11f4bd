Imports Reports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class ReportsTests

    ''' <summary>Shows the report FrmMainReport was given, answering its print question No.</summary>
    Private Function ShowReport(Code As Action(Of FrmMainReport)) As ReportDocument
        ' Dialogs is given a single queued No, so the first message box the form raises is
        ' answered No. Any later box is closed with its first button.
        Using d As New Dialogs(DialogResult.No), f As New FrmMainReport
            ' The caller's code runs before Show, so the form's load sees the values it was
            ' handed.
            Code(f)
            f.Show() : Dialogs.Pump()
            ' Exactly one box is expected, the print question. Any further box, such as an error,
            ' fails the test.
            Assert.Single(d.Messages)
            ' The designer's viewer field cannot be reached from here, so the viewer is found by
            ' name, searching nested containers too.
            Dim Viewer = CType(f.Controls.Find("CrystalReportViewer1", True)(0), CrystalDecisions.Windows.Forms.CrystalReportViewer)
            Return CType(Viewer.ReportSource, ReportDocument)
        End Using
    End Function

    ''' <summary>
    ''' This reads the first current value of a discrete parameter. It assumes the form has already
    ''' set at least one value.
    ''' </summary>
    Private Function Param(Rpt As ReportDocument, Name As String) As Object
        Return CType(Rpt.DataDefinition.ParameterFields(Name).CurrentValues(0), ParameterDiscreteValue).Value
    End Function

    <Fact>
    Public Sub TheQueryFillsTheTypedTableAndCodeThreePadsTheName()
        TestDb.Use()
        Call New ClsReport().Setvalues(TestDb.ConnectionString, TestDb.UserID, TestDb.BranchID, TestDb.FinancialID, "True", "Main")
        ' The row is deleted first, so that a rerun on the same database does not leave a second
        ' row with code 9901.
        TestDb.Scalar("DELETE FROM MainData WHERE MDCode=9901")
        TestDb.Scalar("INSERT INTO MainData (MDCode, MDCodeID, MBranchID, MName, MFrmValue) VALUES (9901, 9901, 1, @p0, 0)", "Test cash box")
        ' The query's filter matches only the row inserted above, so the typed table should come
        ' back with exactly that row.
        Call New ClsReport().SetvaluesForReport("Select * from ViewMainData where MFrmValue=0 and MDCodeID=9901", New DSReport, Application.StartupPath & "\CashBank.rpt", "ViewMainData")
        Dim Rpt = ShowReport(Sub(f) f.GetValue3("3", "March 2031", "Ahmed"))
        Assert.Equal("Test cash box", Assert.Single(Rpt.DataSource.Tables("ViewMainData").Rows.Cast(Of DataRow))("MName"))
        Assert.Equal("March 2031", Param(Rpt, "Per1"))
        ' With code "3", the name is padded with two spaces on each side, so five letters become
        ' nine characters.
        Assert.Equal("  Ahmed  ", Param(Rpt, "Per2"))
    End Sub

    <Fact>
    Public Sub ParameterOnlyReportsGetTheObjectValuesByPosition()
        TestDb.Use()
        Call New ClsReport().SetvaluesForReport1(Application.StartupPath & "\RpPaymentForms.rpt")
        ' Values are taken by position from index 0. Index 1 goes to EmpNa, index 9 to EmpNaC and
        ' index 12, the last of thirteen, to Manger.
        Dim Ob() As Object = {"E1", "Ahmed", "2031/03/05", "Cash", "Sales", "2031/03/01", "2031/03/31", "0500", "note", "Ali", "HM", "HR", "GM"}
        Dim Rpt = ShowReport(Sub(f) f.GetValueOb("6", Ob))
        Assert.Equal("Ahmed", Param(Rpt, "EmpNa"))
        Assert.Equal("Ali", Param(Rpt, "EmpNaC"))
        Assert.Equal("GM", Param(Rpt, "Manger"))
        ' No query was run, yet the report's data source is still an empty DSReport.
        Assert.IsType(Of DSReport)(Rpt.DataSource)
    End Sub
End Class
