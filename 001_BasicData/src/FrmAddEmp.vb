''' <summary>
''' Employee file > Add employee: the employee file (FrmEmployee) whose New starts a new employee
''' with the next free code, which Save inserts.
''' </summary>
Public Class FrmAddEmp
    Dim Clsmain As New Classes.ClsClasses

    Public Sub New()
        InitializeComponent()
        NewEmp = True
    End Sub

    Private Sub FrmAddEmp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BTNADDRECORD()
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub

    ''' <summary>FrmEmployee's new record, with the photo and accounts of the last one cleared and the next code offered.</summary>
    Public Shadows Sub BTNADDRECORD()
        MyBase.BTNADDRECORD()
        NewEmp = True
        For Each Acc In {TxtAccountNoD, TxtAccountNoSD, TxtOh, TxtAccountNoLoans}
            Acc.Text = ""
        Next
        ' Mono drops Load's SelectedValue = 0 on these text-valued lists; their first row is the 0 that Save writes.
        For Each Cmb In {CmbProfessions, CmbSponsorName, CmbBank, CmbCostCenter}
            Cmb.SelectedIndex = 0
        Next
        OpenFileDialog1.FileName = ""
        PCBLog.Image = Nothing
        TxtEmployeeCode.ReadOnly = False
        TxtEmployeeCode.Text = Clsmain.MaxRecordC2("EmployeesDetails", "EmployeeCode")
        TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>New is offered while no record is being entered or edited.</summary>
    Private Sub BtnSave_EnabledChanged(sender As Object, e As EventArgs) Handles BtnSave.EnabledChanged
        BtnNew.Enabled = Not BtnSave.Enabled
    End Sub
End Class
