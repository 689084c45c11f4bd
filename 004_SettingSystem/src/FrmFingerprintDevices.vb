Imports Classes

''' <summary>
''' Fingerprint device terminal: the device itself is out of reach (as the camera is for
''' FrmTakeImage), so its punches come from the file it exported, in the text file's order
''' (employee code, date, time, type). They go into AttendanceEmployessAutomated through
''' Clsmain.SAVERECORD, where FrmAttendanceAutomated processes them.
''' </summary>
Public Class FrmFingerprintDevices
    Dim Clsmain As New ClsClasses
    Dim Tb As New DataTable

    Private Sub FrmFingerprintDevices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BtnSave.Enabled = Not FYear
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        OpenFileDialog1.Title = Clsmain.GetMsg("OpenFile")
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then LoadFile(OpenFileDialog1.FileName)
    End Sub

    ''' <summary>Shows the file's punches; lines of no known employee are left out.</summary>
    Sub LoadFile(ByVal FileName As String)
        TxtPath.Text = FileName
        Tb = Clsmain.ReadAttendanceFile(FileName, 0, 1, 2, 3)
        DataGridView1.DataSource = Tb
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If Tb.Rows.Count = 0 Then
            MessageBox.Show(Clsmain.GetMsg("DateTrans"), Clsmain.GetMsg("HeaderRepN")) : BtnBrowse.Focus() : Exit Sub
        End If
        For Each R As DataRow In Tb.Rows
            Clsmain.SAVERECORD(R("EmployeeCode"), R("DateInsert"), R("TimeInsert"), Val(R("Type")))
        Next
        Tb = New DataTable
        DataGridView1.DataSource = Tb
        TxtPath.Text = ""
        MessageBox.Show(Clsmain.GetMsg("FinishData"), Clsmain.GetMsg("HeaderRepN"))
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F5 AndAlso BtnSave.Enabled Then BtnSave.PerformClick()
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
