''' <summary>
''' Movement chart: for a branch, a date range and a movement type, the twelve monthly values of
''' ClsClasses.SumChartBranches (the type's index in CmbType is its T), drawn as bars. The bars
''' are drawn here: Mono's System.Windows.Forms.DataVisualization throws NotImplementedException
''' as soon as a chart area or series is added.
''' </summary>
Public Class FrmChartData
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>The value of each month, January first, as the chart shows it.</summary>
    Public ReadOnly ChartValues(11) As Double
    Private Sub FrmChartData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If currentLanguage = "ar-Sa" Then
            Clsmain.filldataset(CmbBranchName, New DataSet, "SELECT BWCode,BWBrWaName,BWBrWaNameEng FROM BranchsAndWarehouse where BWType=0", "2")
        Else
            Clsmain.filldataset(CmbBranchName, New DataSet, "SELECT BWCode,BWBrWaNameEng,BWBrWaName FROM BranchsAndWarehouse where BWType=0", "2")
        End If
        CmbBranchName.SelectedValue = BranchID
        CmbType.SelectedIndex = 0
        DTFrom.CustomFormat = "yyyy/MM/dd"
        DTTo.CustomFormat = "yyyy/MM/dd"
        DTFrom.Value = New Date(Now.Year, 1, 1)
        DTTo.Value = New Date(Now.Year, 12, 31)
    End Sub
    Private Sub BtnDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetails.Click
        If Val(CmbBranchName.SelectedValue) = 0 Then CmbBranchName.Focus() : Exit Sub
        If DTFrom.Text > DTTo.Text Then
            MessageBox.Show(Clsmain.GetMsg("DataMin"), Clsmain.GetMsg("HeaderRepN")) : DTTo.Focus() : Exit Sub
        End If
        For M = 1 To 12
            ChartValues(M - 1) = Clsmain.SumChartBranches(M, DTFrom.Text, DTTo.Text, CmbType.SelectedIndex, CmbBranchName.SelectedValue)
        Next
        PnlChart.Invalidate()
    End Sub
    Private Sub PnlChart_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PnlChart.Paint
        Dim Top As Double = Math.Max(1, ChartValues.Max)
        Dim W As Single = (PnlChart.ClientSize.Width - 20) / 12
        Dim H As Single = PnlChart.ClientSize.Height - 60
        For M = 0 To 11
            Dim BarH As Single = CSng(H * ChartValues(M) / Top)
            e.Graphics.FillRectangle(Brushes.SteelBlue, 10 + M * W + 4, 30 + H - BarH, W - 8, BarH)
            e.Graphics.DrawString(ChartValues(M).ToString, Font, Brushes.Black, 10 + M * W + 4, 12 + H - BarH)
            e.Graphics.DrawString((M + 1).ToString, Font, Brushes.Black, 10 + M * W + W / 2 - 6, 34 + H)
        Next
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub
End Class
