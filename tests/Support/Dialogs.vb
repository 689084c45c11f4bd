Imports System.Reflection

''' <summary>
''' Answers the program's message boxes while a test drives a form: each box shown is recorded
''' (Messages) and closed with the next queued answer, or else with its first button. Other modal
''' windows are handed to OnModal, which fills and closes them.
''' </summary>
Public Class Dialogs
    Implements IDisposable
    Private WithEvents Ticker As New Timer With {.Interval = 50}
    Private ReadOnly Answers As New Queue(Of DialogResult)
    Public ReadOnly Messages As New List(Of String)
    Public OnModal As Action(Of Form)

    Public Sub New(ParamArray Answer() As DialogResult)
        For Each a In Answer : Answers.Enqueue(a) : Next
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim Field = Function(n As String) f.GetType().GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                Messages.Add(CStr(Field("msgbox_text")))
                If Answers.Count > 0 Then
                    f.DialogResult = Answers.Dequeue()
                Else
                    CType(Field("buttons"), Button())(0).PerformClick()
                End If
            ElseIf f.Modal AndAlso OnModal IsNot Nothing Then
                OnModal(f)
            End If
        Next
    End Sub

    ''' <summary>Lets the form's own events run (Load, Shown, timers) for a moment.</summary>
    Public Shared Sub Pump(Optional Milliseconds As Integer = 100)
        Dim Until = Date.Now.AddMilliseconds(Milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Date.Now < Until
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Stop()
        Ticker.Dispose()
    End Sub
End Class
