' Declares a class with three empty handlers; only the load handler is wired, through MyBase.Load,
' as the other two have no Handles clause.
Imports Accounting


Public NotInheritable Class SCProject
    Private Sub SCProject_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ProgressBar1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub MainLayoutPanel_Paint(sender As Object, e As PaintEventArgs)

    End Sub

End Class
