' A user control that keeps a date as text in a masked text box and lets the user enter it in two
' ways: by typing the year, month and day into separate boxes, or by picking a day from a popup
' calendar form. The masked box is the single store, so HasDate, Text and Value all read from it.
' The typed parts are combined whenever any part box loses focus. The popup is built on the first
' button press, reused after that, and disposed with the control; it writes its result back
' through Value, or through Text when the user clears the date. Value lets callers read and write
' the date as a nullable Date.
Partial Public Class NullableDateTimePicker2
    Inherits UserControl
    Public Cl As ClsClasses = New ClsClasses()
    Dim CalT As Integer = 0
    Public Event TextChanged(sender As Object, e As EventArgs)
    Const BorderThickness As Integer = 1
    Dim Cal As Calendar

    Public ReadOnly Property HasDate() As Boolean
        Get
            ' True only when the masked text parses as a date, so an empty or partly filled mask
            ' gives False.
            Return IsDate(MaskedTextBox1.Text)
        End Get
    End Property

    Public Overrides Property Text As String
        Get
            Return MaskedTextBox1.Text
        End Get
        Set(value As String)
            MaskedTextBox1.Text = value
        End Set
    End Property

    Public Property Value() As Date?
        Get
            ' Checking HasDate first means an unparseable text gives Nothing instead of a
            ' conversion exception.
            If HasDate Then
                Return Convert.ToDateTime(MaskedTextBox1.Text)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As Date?)
            ' A Nothing value fails IsDate and clears the box; any real date is stored as a
            ' four-digit year, two-digit month and two-digit day, separated by slashes.
            If IsDate(Value) Then
                MaskedTextBox1.Text = Convert.ToDateTime(Value).ToString("yyyy/MM/dd")
            Else
                MaskedTextBox1.Text = ""
            End If
        End Set
    End Property

    Sub New()
        InitializeComponent()
    End Sub


    Private Sub SetButton()

    End Sub

    Private Sub EVDEVANDateTimePicker_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Pins the control's height to the masked box so resizing can only change the width.
        Me.Height = MaskedTextBox1.Height

    End Sub

    Private Sub MaskedTextBox1_Resize(sender As Object, e As EventArgs) Handles MaskedTextBox1.Resize
        SetButton()
    End Sub

    Private Sub MaskedTextBox1_TextChanged(sender As Object, e As EventArgs) Handles MaskedTextBox1.TextChanged

    End Sub

    Private Sub NullableDateTimePicker_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim MyDate As DateTime = DateTime.Now()


    End Sub

    Private Sub TxtYear_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtYear.KeyUp

    End Sub

    ''' <summary>
    ''' Shared by all three part boxes: it joins them in year/month/day order and rewrites the
    ''' masked box only when CDate accepts the result. Incomplete or invalid parts raise inside the
    ''' Try and leave the stored text as it was.
    ''' </summary>
    Private Sub TxtYear_Leave(sender As Object, e As EventArgs) Handles TxtMonth.Leave, TxtYear.Leave, TxtDay.Leave
        Try
            Dim MyDate As String
            MyDate = TxtYear.Text & "/" & TxtMonth.Text & "/" & TxtDay.Text
            ' Going through CDate and Format pads a one-digit month or day to two digits in the
            ' stored text.
            MaskedTextBox1.Text = Format(CDate(MyDate), "yyyy/MM/dd")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TxtYear_TextChanged(sender As Object, e As EventArgs) Handles TxtYear.TextChanged

    End Sub

    Private Sub TxtDay_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtDay.KeyDown

        ' Marking Enter as suppressed keeps the key from reaching the box; the month and year
        ' handlers below follow the same rule.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub TxtMonth_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtMonth.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub TxtYear_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtYear.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub TxtDay_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtDay.KeyPress, TxtMonth.KeyPress, TxtYear.KeyPress
        ' Lets through only digits, Enter (13), Backspace (8) and the null character; setting
        ' Handled on anything else keeps it out of the box.
        If Asc(e.KeyChar) <> 13 AndAlso
            Asc(e.KeyChar) <> 0 AndAlso
            Asc(e.KeyChar) <> 8 AndAlso
            Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Public Function NoOfDays(ByVal MyYear As Integer, ByVal MyMonth As Integer) As Integer
        ' DateTime.DaysInMonth throws for a month outside 1 to 12 or a year outside its supported
        ' range.
        Return DateTime.DaysInMonth(MyYear, MyMonth)
    End Function

    Private Sub BtnShow_MouseDown(sender As Object, e As MouseEventArgs) Handles BtnShow.MouseDown
        ' The popup form is created only once, then hidden and shown again on later presses.
        If Cal Is Nothing Then
            Cal = New Calendar(Me)
        End If

        ' If the MonthCalendar1 is already shown, there is no point in continuing, 
        ' so we might as well get out here.
        If Cal.Visible Then
            Exit Sub
        End If

        ' Set the MonthCalendar1 to display the current date, if it is a date.
        If IsDate(MaskedTextBox1.Text) Then
            ' Seeds the calendar from the current text; passing Nothing makes the popup's setter
            ' show today's date instead.
            Cal.SelectedDate = Convert.ToDateTime(MaskedTextBox1.Text)
        Else
            Cal.SelectedDate = Nothing
        End If

        ' Set the Location of the calendar popup below the button.
        ' NOTE:  The PointToScreen Method translates the point from the button 
        '        so that it is relative to the fact that the Calendar is a Form of its own.
        Cal.Location = BtnShow.PointToScreen(New Point(0, 26))

        ' Display the calendar.
        Cal.ShowDialog()
        TxtDay.Focus()
    End Sub

    Private Sub MaskedTextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles MaskedTextBox1.KeyUp
        ' Any error from the focus call is skipped rather than raised from a key handler.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtDay.Focus()
        End Select
    End Sub

    Private Sub TxtMonth_TextChanged(sender As Object, e As EventArgs) Handles TxtMonth.TextChanged

    End Sub

    Private Sub NullableDateTimePicker2_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' The popup is a separate form and is not in this control's Controls collection, so it is
        ' disposed here explicitly.
        If Cal IsNot Nothing Then
            Cal.Dispose()
            Cal = Nothing
        End If
    End Sub
    ''' <summary>
    ''' A small tool-window form holding a MonthCalendar plus "Clear date" and "Close" labels; it
    ''' keeps a reference to the owning picker so it can write the chosen result back.
    ''' </summary>
    Protected Class Calendar
        Inherits Form

        Private MyPicker As NullableDateTimePicker2

        Private WithEvents Label1 As Label, label2 As Label, MonthCalendar1 As MonthCalendar
        Public Cl As ClsClasses = New ClsClasses()
        Dim CalT As Integer = 0
        Public Sub New(ByRef Picker As NullableDateTimePicker2)
            MyPicker = Picker


            ' The following code is machine generated to create the Calendar Form.
            MonthCalendar1 = New MonthCalendar()
            Label1 = New Label()
            label2 = New Label()
            SuspendLayout()
            ' 
            ' monthCalendar1
            ' 
            MonthCalendar1.Location = New Point(0, 0)
            MonthCalendar1.Margin = New Padding(0)
            ' Limiting the selection to one day makes e.Start in DateSelected the whole selection.
            MonthCalendar1.MaxSelectionCount = 1
            MonthCalendar1.Name = "MonthCalendar1"
            MonthCalendar1.ShowTodayCircle = False
            MonthCalendar1.TabIndex = 0
            ' 
            ' label1
            ' 
            Label1.AutoSize = True
            Label1.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Underline, GraphicsUnit.Point, 0)
            Label1.ForeColor = SystemColors.HotTrack
            Label1.Location = New Point(2, 163)
            Label1.Name = "Label1"
            Label1.Size = New Size(55, 13)
            Label1.TabIndex = 1
            Label1.Text = "Clear date"
            Label1.Cursor = Cursors.Hand

            ' 
            ' label2
            ' 

            label2.AutoSize = True
            label2.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Underline, GraphicsUnit.Point, 0)
            label2.ForeColor = SystemColors.HotTrack
            ' The Close label's x position and the form's width both depend on whether Val of the
            ' Cl.GetEnter2 result is zero: 192 and 227 when it is, otherwise 253 and 290.
            If Val(Cl.GetEnter2("SettingSystemHR", "TypeCalendarNo")) = 0 Then
                label2.Location = New Point(192, 163)
            Else
                label2.Location = New Point(253, 163)
            End If
            label2.Name = "Label2"
            label2.Size = New Size(33, 13)
            label2.TabIndex = 2
            label2.Text = "Close"
            label2.Cursor = Cursors.Hand


            AutoScaleDimensions = New SizeF(6F, 13F)
            AutoScaleMode = AutoScaleMode.Font
            If Val(Cl.GetEnter2("SettingSystemHR", "TypeCalendarNo")) = 0 Then
                ClientSize = New Size(227, 180)
            Else
                ClientSize = New Size(290, 180)
            End If
            ControlBox = False
            Controls.Add(Label1)
            Controls.Add(label2)
            Controls.Add(MonthCalendar1)
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            MaximizeBox = False
            MinimizeBox = False
            Name = "CalendarPopup"
            ShowIcon = False
            ShowInTaskbar = False
            ' Manual placement makes the form honour the Location the picker sets before showing
            ' it.
            StartPosition = FormStartPosition.Manual
            ResumeLayout(False)

        End Sub

        Public Property SelectedDate() As Date?
            Get
                If IsDate(MonthCalendar1.SelectionStart) Then
                    Return MonthCalendar1.SelectionStart
                End If

                Return Nothing
            End Get

            Set(ByVal value As Date?)
                ' A Nothing value shows today's date in the calendar.
                If IsDate(value) Then
                    MonthCalendar1.SetDate(Convert.ToDateTime(value))
                Else
                    MonthCalendar1.SetDate(DateTime.Now)
                End If
            End Set
        End Property

        Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
            ' Emptying Text clears the masked box, so HasDate becomes False and Value returns
            ' Nothing.
            MyPicker.Text = ""
            Close()
        End Sub

        Private Sub Label2_Click(sender As Object, e As EventArgs) Handles label2.Click
            Close()
        End Sub

        Private Sub MonthCalendar1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateSelected
            ' Writing through Value stores the picked day in the masked box's date format; Close
            ' then ends the picker's ShowDialog call.
            MyPicker.Value = e.Start
            Close()
        End Sub

    End Class

End Class
