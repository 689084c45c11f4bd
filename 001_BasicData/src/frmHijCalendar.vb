' Converts a date typed in one calendar into the other and shows both dates with their day and
' month names. The radio buttons pick which masked box is editable and which convert button is
' enabled. Each convert handler sets the thread culture to "ar-EG" and parses the input. It then
' gets the other date from Clsmain.GetDate, splits both strings on "/", and builds the two labels.
' Cl is read from settings on load and decides whether the culture is switched to "ar-SA" after a
' successful conversion.
Imports System.Globalization
Imports System.Threading

Public Class frmHijCalendar
    ''' <summary>
    ''' Filled in frmHijCalendar_Load from the TypeCalendarNo setting. Only the value "0" keeps the
    ''' "ar-EG" culture after a conversion.
    ''' </summary>
    Dim Cl As String
    Dim Clsmain As New Classes.ClsClasses
    Private Sub btnGreg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGreg.Click

        ' Set before MaskFull, IsDate and CType, so the text is parsed under "ar-EG" rules. The
        ' culture stays on the thread after this handler returns.
        Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("ar-EG")
        If txtGregDate.MaskFull = False Then
            MessageBox.Show(Me, Clsmain.GetMsg("DateErr"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
            txtGregDate.Focus()
            Exit Sub
        End If

        Try
            If IsDate(txtGregDate.Text) = False Then
                MessageBox.Show(Me, Clsmain.GetMsg("DateErr"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
                txtGregDate.Clear()
                Exit Sub
            End If

            Dim Greg As String = txtGregDate.Text
            ' GetDate receives the parsed DateTime and "H". Its result is split on "/" below, so
            ' it must contain at least three parts.
            Dim Hij As String = Clsmain.GetDate(CType(txtGregDate.Text, DateTime), "H")

            Dim b As Array
            b = Split(Greg, "/", , CompareMethod.Binary)
            ' The parts are printed in reverse order. For example, "2020/03/15" gives b =
            ' {"2020","03","15"} and the label reads "(15) day - (03) month - (2020)". If the text
            ' has fewer than three parts, b(2) throws, and the empty Catch leaves both labels as
            ' they were.
            lblGregDate.Text = Greg & " = (" & b(2) & ")  " & Clsmain.GetDayName(CType(Greg, DateTime)) & " - (" & b(1) & ")  " & Clsmain.GetMonthGogre(CType(Greg, DateTime)) & " - (" & b(0) & ") ميلادي "
            b = Split(Hij, "/", , CompareMethod.Binary)
            ' The day name comes from the Gregorian DateTime, because both strings stand for the
            ' same day.
            lblHijDate.Text = Hij & " = (" & b(2) & ")  " & Clsmain.GetDayName(CType(Greg, DateTime)) & " - (" & b(1) & ")  " & Clsmain.GetMonthHig(CType(Hij, DateTime)) & " - (" & b(0) & ") هجري "
            ' Any Cl other than "0" switches the thread to "ar-SA".
            If Cl = "0" Then
            Else
                Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("ar-SA")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnHij_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHij.Click
        Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("ar-EG")
        If txtHijDate.MaskFull = False Then
            MessageBox.Show(Me, Clsmain.GetMsg("DateErr"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
            txtHijDate.Focus()
            Exit Sub
        End If
        Try
            ' The Hijri text is converted to a DateTime with CType under "ar-EG" and passed to
            ' GetDate with "G".
            Dim Greg As String = Clsmain.GetDate(CType(txtHijDate.Text, DateTime), "G")
            Dim Hij As String = txtHijDate.Text
            Dim b As Array
            b = Split(Greg, "/", , CompareMethod.Binary)
            lblGregDate.Text = Greg & " = (" & b(2) & ")  " & Clsmain.GetDayName(CType(Greg, DateTime)) & " - (" & b(1) & ")  " & Clsmain.GetMonthGogre(CType(Greg, DateTime)) & " - (" & b(0) & ") ميلادي "
            b = Split(Hij, "/", , CompareMethod.Binary)
            lblHijDate.Text = Hij & " = (" & b(2) & ")  " & Clsmain.GetDayName(CType(Greg, DateTime)) & " - (" & b(1) & ")  " & Clsmain.GetMonthHig(CType(Hij, DateTime)) & " - (" & b(0) & ") هجري "
            If Cl = "0" Then
            Else
                Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("ar-SA")
            End If
        Catch ex As Exception
            lblGregDate.Text = String.Empty
            lblHijDate.Text = String.Empty
            MessageBox.Show(Me, Clsmain.GetMsg("DateErr"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
        End Try

    End Sub

    Private Sub RdoGreg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoGreg.CheckedChanged
        Try
            ' CheckedChanged fires both for the button being checked and the one being unchecked,
            ' so the handler acts only on the checked one. Clearing both boxes and labels stops a
            ' result from the other mode staying on screen.
            If RdoGreg.Checked = True Then
                txtGregDate.ReadOnly = False
                txtHijDate.ReadOnly = True
                lblGregDate.Text = String.Empty
                lblHijDate.Text = String.Empty
                btnHij.Enabled = False
                btnGreg.Enabled = True
                txtHijDate.Clear()
                txtGregDate.Clear()
                txtGregDate.Focus()

            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub RdoHij_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoHij.CheckedChanged
        Try
            If RdoHij.Checked = True Then
                txtGregDate.ReadOnly = True
                txtHijDate.ReadOnly = False
                lblGregDate.Text = String.Empty
                lblHijDate.Text = String.Empty
                btnHij.Enabled = True
                btnGreg.Enabled = False
                txtHijDate.Clear()
                txtGregDate.Clear()
                txtHijDate.Focus()

            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub frmHijCalendar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' F9 disposes the form.
            If e.KeyCode = Keys.F9 Then
                Me.Dispose()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the horizontal position of each direct child of every top-level Panel: new left =
    ''' panel width − (left + width). For example, a panel 400 wide with a control at left 10, width
    ''' 100 moves the control to left 290. Controls nested deeper are not moved.
    ''' </summary>
    Sub flipflop()
        Dim c As Control
        For Each c In Me.Controls
            If TypeOf c Is Panel Then
                For Each r As Control In c.Controls
                    With r
                        .Location = New Point(Val(c.Width - (r.Left + r.Width)), r.Top)
                    End With
                Next

            End If
        Next
    End Sub

    Private Sub frmHijCalendar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "ar-Sa" keeps the designed layout. "en-Us" mirrors it through flipflop.
        If currentLanguage = "ar-Sa" Then
        ElseIf currentLanguage = "en-Us" Then
            Call flipflop()

        End If
        Cl = Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo")

    End Sub

    Private Sub txtHijDate_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles txtHijDate.MaskInputRejected

    End Sub
End Class
