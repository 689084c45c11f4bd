''' <summary>
''' A date-entry control that keeps one masked text box (yyyy/MM/dd) in step with separate day,
''' month and year boxes, in either the Gregorian or the Hijri calendar. The setting read through
''' CalendarHelper.GetEnter2("SettingSystemHR", "TypeCalendarNo") picks the calendar each time a
''' decision is made. Typing, arrow keys and leaving a part box rebuild the masked text, and every
''' change to the masked text refills the three part boxes. The dropdown button opens one reused
''' modal Calendar popup that writes the picked date back through Value or clears it through Text.
''' Value and HasDate both read only the masked text, so that box alone holds the control's date.
''' </summary>
Public Class NullableDateTimePicker

    ''' <summary>
    ''' Nothing caches the calendar setting: GetEnter2 is called again at each decision, so a change
    ''' to the setting takes effect at the next keystroke or focus change.
    ''' </summary>
    Public CalendarHelper As New ClsClasses
    Dim CalT As Integer = 0

    ''' <summary>
    ''' Raised from MaskedTextBox1_TextChanged with the inner box's event arguments, before the part
    ''' boxes are refilled.
    ''' </summary>
    Public Event TextChanged(sender As Object, e As EventArgs)
    Private Const BorderThickness As Integer = 1

    ''' <summary>
    ''' True only when IsDate accepts the masked text under the current culture, so a box holding
    ''' just the mask separators reads as having no date.
    ''' </summary>
    Public ReadOnly Property HasDate() As Boolean
        Get
            Return IsDate(MaskedTextBox1.Text)
        End Get
    End Property


    Public Overrides Property Text() As String
        Get
            Return MaskedTextBox1.Text
        End Get
        Set(ByVal Value As String)
            MaskedTextBox1.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter converts the masked text with Convert.ToDateTime and returns Nothing when HasDate
    ''' is false. The setter writes yyyy/MM/dd, which fires MaskedTextBox1_TextChanged and so also
    ''' refills the day, month and year boxes. Setting Nothing clears the box, because
    ''' IsDate(Nothing) is false.
    ''' </summary>
    Public Property Value() As DateTime?
        Get
            If HasDate() = True Then
                Return Convert.ToDateTime(MaskedTextBox1.Text)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As DateTime?)
            If IsDate(Value) Then
                MaskedTextBox1.Text = Convert.ToDateTime(Value).ToString("yyyy/MM/dd")
            Else
                MaskedTextBox1.Text = ""
            End If
        End Set
    End Property


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub SetButton()

    End Sub
    ''' <summary>
    ''' Locks the control's height to the masked box, so the container cannot stretch it vertically.
    ''' </summary>
    Private Sub EVDEVANDateTimePicker_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Me.Height = Me.MaskedTextBox1.Height

    End Sub

    Private Sub MaskedTextBox1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskedTextBox1.Resize
        SetButton()
    End Sub

    ''' <summary>
    ''' The external TextChanged event fires first, so listeners run before the part boxes are
    ''' updated.
    ''' </summary>
    Private Sub MaskedTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskedTextBox1.TextChanged
        RaiseEvent TextChanged(Me, e)
        Try

            ' An empty mask trims to just its separators "/  /", and the part boxes are then left
            ' untouched.
            If MaskedTextBox1.Text.Trim <> "/  /" Then
                ' Format yields a yyyy/MM/dd string that is converted back to a Date, so Da holds
                ' midnight of that day.
                Dim Da As Date = Format(CDate(MaskedTextBox1.Text), "yyyy/MM/dd")
                If IsDate(Da) Then
                    TxtDay.Text = GetDateN(Da, "D")
                    TxtMonth.Text = GetDateN(Da, "M")
                    TxtYear.Text = GetDateN(Da, "Y")
                Else
                    TxtDay.Text = ""
                    TxtMonth.Text = ""
                    TxtYear.Text = ""
                End If

            End If
        Catch ex As Exception
            MaskedTextBox1.Text = Format(Now, "yyyy/MM/dd")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the year, month or day part of DataN as text. TypeD must be "Y", "M" or "D"; any
    ''' other value leaves the result as Nothing. With ar-SA the parts come from that culture's
    ''' default Um Al-Qura calendar, while en-US gives Gregorian parts. For example, 2024-03-05
    ''' under en-US gives "2024", "03" and "05".
    ''' </summary>
    Public Function GetDateN(DataN As Date, TypeD As String)
        Dim DateN = DataN
        ' Gregorian is used when Val of the setting is 0; any other number selects Hijri, unless the
        ' date's year is below 1700: it holds a Hijri date already and is shown as it is.
        If Val(CalendarHelper.GetEnter2("SettingSystemHR", "TypeCalendarNo")) = 0 OrElse DateN.Year < 1700 Then
            Dim gd As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("en-US")
            If TypeD = "Y" Then
                GetDateN = DateN.ToString("yyyy", gd)
            ElseIf TypeD = "M" Then
                GetDateN = DateN.ToString("MM", gd)
            ElseIf TypeD = "D" Then
                GetDateN = DateN.ToString("dd", gd)
            End If
        Else
            Dim gd As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("ar-SA")
            If TypeD = "Y" Then
                GetDateN = DateN.ToString("yyyy", gd)
            ElseIf TypeD = "M" Then
                GetDateN = DateN.ToString("MM", gd)
            ElseIf TypeD = "D" Then
                GetDateN = DateN.ToString("dd", gd)
            End If
        End If
    End Function

    ''' <summary>
    ''' Fills the part boxes with today's date in the chosen calendar, then calls TxtYear_Leave so
    ''' the masked box receives the same date. The under-1700 rule of GetDateN is not used here.
    ''' </summary>
    Private Sub NullableDateTimePicker_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim TodayDate As Date = System.DateTime.Now
        If Val(CalendarHelper.GetEnter2("SettingSystemHR", "TypeCalendarNo")) = 0 Then
            Dim gd As New System.Globalization.CultureInfo("en-US")
            TxtDay.Text = TodayDate.ToString("dd", gd)
            TxtMonth.Text = TodayDate.ToString("MM", gd)
            TxtYear.Text = TodayDate.ToString("yyyy", gd)
        Else
            Dim gd As New System.Globalization.CultureInfo("ar-SA")
            TxtDay.Text = TodayDate.ToString("dd", gd)
            TxtMonth.Text = TodayDate.ToString("MM", gd)
            TxtYear.Text = TodayDate.ToString("yyyy", gd)
        End If
        TxtYear_Leave(sender, e)

    End Sub
    Private Sub TxtYear_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtYear.KeyUp
        ' On Error Resume Next lets a non-numeric year make the Up or Down arithmetic fail
        ' silently, leaving the box as it was.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' Two tabs move focus two stops forward in the tab order.
                SendKeys.Send("{Tab}")
                SendKeys.Send("{Tab}")
            Case Keys.Right
                TxtMonth.Focus()
                TxtMonth.SelectAll()
            Case Keys.Left
                TxtDay.Focus()
                TxtDay.SelectAll()
            Case Keys.Down

                ' The string converts to a number and back, so "2024" becomes "2023"; the year has
                ' no lower or upper bound here.
                TxtYear.Text -= 1

                TxtYear.SelectAll()
            Case Keys.Up

                TxtYear.Text += 1

                TxtYear.SelectAll()

        End Select
    End Sub

    ''' <summary>
    ''' Handles leaving any of the three part boxes. It rebuilds the masked text as year/month/day,
    ''' and all-empty parts (the string "//") clear it. When CDate rejects the combined string, the
    ''' exception is swallowed and the masked text keeps its previous value.
    ''' </summary>
    Private Sub TxtYear_Leave(sender As Object, e As EventArgs) Handles TxtYear.Leave, TxtMonth.Leave, TxtDay.Leave
        Try

            Dim DateM As String = TxtYear.Text & "/" & TxtMonth.Text & "/" & TxtDay.Text
            If DateM <> "//" Then
                MaskedTextBox1.Text = Format(CDate(DateM), "yyyy/MM/dd")
            Else
                MaskedTextBox1.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on each year edit, but acts only once four digits are typed. Under the Gregorian
    ''' setting, a year of 1700 or less is treated as a Hijri entry and passed through
    ''' CalendarHelper.GetDate. Under the Hijri setting, a year of 1700 or more is treated as
    ''' Gregorian and reformatted with ar-SA into the masked box.
    ''' </summary>
    Private Sub TxtYear_TextChanged(sender As Object, e As EventArgs) Handles TxtYear.TextChanged
        Try
            If CalendarHelper.GetEnter2("SettingSystemHR", "TypeCalendarNo") = 0 Then
                If Len(TxtYear.Text.ToString) = 4 Then
                    If Val(TxtYear.Text) > 1700 Then

                    Else
                        Dim Da As String
                        Try
                            Dim DateN As String = TxtYear.Text & "/" & TxtMonth.Text & "/" & TxtDay.Text
                            ' ParseExact with the invariant culture checks the day against the
                            ' Gregorian month length, so a Hijri day that does not exist there
                            ' throws.
                            Da = CalendarHelper.GetDate(System.DateTime.ParseExact(DateN, "yyyy/MM/dd", System.Globalization.DateTimeFormatInfo.InvariantInfo))
                        Catch ex1 As Exception
                            Try
                                ' The day is retried one lower, then two lower. For example,
                                ' 1445/02/30 fails, 1445/02/29 fails because 1445 is not a
                                ' Gregorian leap year, and 1445/02/28 succeeds. If all three fail,
                                ' today's Gregorian date is used.
                                Dim DateN As String = TxtYear.Text & "/" & TxtMonth.Text & "/" & TxtDay.Text - 1
                                Da = CalendarHelper.GetDate(System.DateTime.ParseExact(DateN, "yyyy/MM/dd", System.Globalization.DateTimeFormatInfo.InvariantInfo))
                            Catch ex2 As Exception
                                Try
                                    Dim DateN As String = TxtYear.Text & "/" & TxtMonth.Text & "/" & TxtDay.Text - 2

                                    Da = CalendarHelper.GetDate(System.DateTime.ParseExact(DateN, "yyyy/MM/dd", System.Globalization.DateTimeFormatInfo.InvariantInfo))
                                Catch ex3 As Exception
                                    Da = System.DateTime.Now.ToString("yyyy/MM/dd", New System.Globalization.CultureInfo("en-US"))
                                End Try
                            End Try
                        End Try

                        MaskedTextBox1.Text = Da
                    End If
                End If
            Else
                If Len(TxtYear.Text.ToString) = 4 Then
                    If Val(TxtYear.Text) < 1700 Then

                    Else
                        Dim DateN As String = TxtYear.Text & "/" & TxtMonth.Text & "/" & TxtDay.Text
                        Dim Da As Date = System.DateTime.ParseExact(DateN, "yyyy/MM/dd", System.Globalization.DateTimeFormatInfo.InvariantInfo)
                        Dim gd As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("ar-SA")
                        ' Formatting with ar-SA converts the parsed Gregorian date into Um Al-Qura
                        ' year, month and day. Writing the masked box then triggers its
                        ' TextChanged handler, which refills the part boxes.
                        MaskedTextBox1.Text = Da.ToString("yyyy/MM/dd", gd)
                    End If
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Suppressing the key press keeps Enter from reaching the box as a character. The matching
    ''' KeyUp handlers still see Enter and move the focus.
    ''' </summary>
    Private Sub TxtDay_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtDay.KeyDown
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

    Private Sub TxtDay_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDay.KeyPress, TxtMonth.KeyPress, TxtYear.KeyPress
        ' Lets through only digits, Enter (13), NUL (0) and Backspace (8). Every other character
        ' is discarded, so arithmetic on the part boxes normally sees digits or an empty string.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then e.Handled = True
    End Sub

    Private Sub TxtDay_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtDay.KeyUp
        If e.KeyCode = Keys.Enter Then
            TxtMonth.Focus()
            TxtMonth.SelectAll()
        ElseIf e.KeyCode = Keys.Right Then
            TxtYear.Focus()
            TxtYear.SelectAll()
        ElseIf e.KeyCode = Keys.Left Then
            TxtMonth.Focus()
            TxtMonth.SelectAll()
        ElseIf e.KeyCode = Keys.Down Then
            ' Down wraps 01 to 31, and Up wraps 31 to 01, whatever the month. Other steps are
            ' padded to two digits, so 10 minus 1 shows "09".
            If Val(TxtDay.Text) = 1 Then
                TxtDay.Text = "31"
                TxtDay.SelectAll()
            Else
                TxtDay.Text -= 1

                If Len(TxtDay.Text.Trim) = 1 Then
                    TxtDay.Text = "0" & TxtDay.Text
                End If
                TxtDay.SelectAll()
            End If

        ElseIf e.KeyCode = Keys.Up Then
            If Val(TxtDay.Text) = 31 Then
                TxtDay.Text = "01"
                TxtDay.SelectAll()
            Else
                TxtDay.Text += 1

                If Len(TxtDay.Text.Trim) = 1 Then
                    TxtDay.Text = "0" & TxtDay.Text
                End If

                TxtDay.SelectAll()
            End If
        Else
            ' Any other key, such as a typed digit, is checked once the day has two digits. All
            ' exceptions, for example a blank month reaching CInt, are swallowed.
            Try
                If CalendarHelper.GetEnter2("SettingSystemHR", "TypeCalendarNo") = 0 Then
                    If Len(TxtDay.Text.ToString) = 2 Then

                        ' For a day from 01 to 31, an empty month or year is filled from today.
                        ' The day is then clamped to the month's length; for example, 31 in
                        ' 02/2023 becomes 28, since DaysInMonth returns 28. Focus then moves on to
                        ' the month. Outside that range, above 31 becomes 31 and "00" becomes 01.
                        If Val(TxtDay.Text) <= 31 And Val(TxtDay.Text) >= 1 Then
                            If TxtMonth.Text = "" Then
                                TxtMonth.Text = GetDateN(Date.Now, "M")
                            End If
                            If TxtYear.Text = "" Then
                                TxtYear.Text = GetDateN(Date.Now, "Y")
                            End If
                            If Val(TxtDay.Text) <= NoOfDays(CInt(TxtYear.Text), CInt(TxtMonth.Text)) Then

                            Else
                                TxtDay.Text = NoOfDays(CInt(TxtYear.Text), CInt(TxtMonth.Text))
                            End If
                            TxtMonth.Focus()
                            TxtMonth.SelectAll()
                        Else
                            If Val(TxtDay.Text) > 31 Then
                                TxtDay.Text = "31"
                            Else
                                TxtDay.Text = "01"
                            End If
                        End If
                    End If
                Else
                    If Len(TxtDay.Text.ToString) = 2 Then
                        ' Hijri months have at most 30 days, so 30 is the upper bound here. The
                        ' year is always overwritten with the current Hijri year. A combination
                        ' IsDate rejects resets the day to 01.
                        If Val(TxtDay.Text) <= 30 And Val(TxtDay.Text) >= 1 Then
                            If TxtMonth.Text.Trim = "" Then
                                TxtMonth.Text = GetDateN(Date.Now, "M")
                            End If
                            TxtYear.Text = GetDateN(Date.Now, "Y")
                            If IsDate(TxtYear.Text & "/" & TxtMonth.Text & "/" & TxtDay.Text) Then

                            Else
                                TxtDay.Text = "01"
                            End If
                            TxtMonth.Focus()
                            TxtMonth.SelectAll()
                        Else
                            If IsDate(TxtYear.Text & "/" & TxtMonth.Text & "/" & TxtDay.Text) Then

                            Else
                                TxtDay.Text = "01"
                            End If

                        End If
                    End If
                End If
            Catch ex As Exception
            End Try

        End If
    End Sub

    Private Sub TxtMonth_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtMonth.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Enter and ordinary typing both go through TransDay, and only the arrow keys are
            ' handled here.
            TransDay()

        ElseIf e.KeyCode = Keys.Right Then
            TxtDay.Focus()
            TxtDay.SelectAll()
        ElseIf e.KeyCode = Keys.Left Then
            TxtYear.Focus()
            TxtYear.SelectAll()
        ElseIf e.KeyCode = Keys.Down Then
            ' Down wraps 01 to 12, and Up wraps 12 to 01. Other steps are padded to two digits.
            If Val(TxtMonth.Text) = 1 Then
                TxtMonth.Text = "12"

                TxtMonth.SelectAll()
            Else
                TxtMonth.Text -= 1

                If Len(TxtMonth.Text.Trim) = 1 Then
                    TxtMonth.Text = "0" & TxtMonth.Text
                End If
                TxtMonth.SelectAll()
            End If

        ElseIf e.KeyCode = Keys.Up Then
            If Val(TxtMonth.Text) = 12 Then
                TxtMonth.Text = "01"

                TxtMonth.SelectAll()
            Else
                TxtMonth.Text += 1

                If Len(TxtMonth.Text.Trim) = 1 Then
                    TxtMonth.Text = "0" & TxtMonth.Text
                End If
                TxtMonth.SelectAll()
            End If
        Else
            TransDay()

        End If
    End Sub

    ''' <summary>
    ''' Acts once the month box holds two digits. For a month from 01 to 12, it overwrites the year
    ''' with the current year in the chosen calendar and moves focus to the year box. In the
    ''' Gregorian branch the day is clamped to the month's length, for example 30 in month 02 of a
    ''' leap year becomes 29. In the Hijri branch a day IsDate rejects becomes 01. An out-of-range
    ''' month becomes 12 when it is above 12, and 01 when it is "00". All exceptions are swallowed.
    ''' </summary>
    Sub TransDay()
        Try
            If CalendarHelper.GetEnter2("SettingSystemHR", "TypeCalendarNo") = 0 Then
                If Len(TxtMonth.Text.ToString) = 2 Then
                    If Val(TxtMonth.Text) <= 12 And Val(TxtMonth.Text) >= 1 Then
                        TxtYear.Text = GetDateN(Date.Now, "Y")

                        If Val(TxtDay.Text) <= NoOfDays(CInt(TxtYear.Text), CInt(TxtMonth.Text)) Then

                        Else
                            TxtDay.Text = NoOfDays(CInt(TxtYear.Text), CInt(TxtMonth.Text))
                        End If
                        TxtYear.Focus()
                        TxtYear.SelectAll()
                    Else
                        If Val(TxtMonth.Text) > 12 Then
                            TxtMonth.Text = "12"
                        Else
                            TxtMonth.Text = "01"
                        End If
                    End If
                End If
            Else
                If Len(TxtMonth.Text.ToString) = 2 Then
                    If Val(TxtMonth.Text) <= 12 And Val(TxtMonth.Text) >= 1 Then

                        TxtYear.Text = GetDateN(Date.Now, "Y")
                        If IsDate(TxtYear.Text & "/" & TxtMonth.Text & "/" & TxtDay.Text) Then

                        Else
                            TxtDay.Text = "01"
                        End If
                        TxtYear.Focus()
                        TxtYear.SelectAll()
                    Else
                        If Val(TxtMonth.Text) > 12 Then
                            TxtMonth.Text = "12"
                        Else
                            TxtMonth.Text = "01"
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Date.DaysInMonth uses the Gregorian calendar and throws for a month outside 1 to 12. The
    ''' callers only pass months they have already checked.
    ''' </summary>
    Public Function NoOfDays(MyYear As Integer, MyMonth As Integer) As Integer
        Return Date.DaysInMonth(MyYear, MyMonth)
    End Function

    ''' <summary>
    ''' Creates the popup on first use and reuses it afterwards, and ignores the click while the
    ''' popup is already showing. The popup is preloaded with the current date, or with today's date
    ''' when there is none. The Point(0, 26) places it 26 pixels below the button's top-left corner
    ''' on screen. ShowDialog blocks until the popup closes, and focus then returns to the day box.
    ''' </summary>
    Private Sub BtnShow_MouseDown(sender As Object, e As MouseEventArgs) Handles BtnShow.MouseDown
        If (Cal Is Nothing) Then
            Me.Cal = New Calendar(Me)
        End If
        If (Cal.Visible) Then
            Return
        End If
        If IsDate(MaskedTextBox1.Text) Then
            Cal.SelectedDate = Convert.ToDateTime(MaskedTextBox1.Text)
        Else
            Cal.SelectedDate = Nothing
        End If
        Cal.Location = BtnShow.PointToScreen(New Point(0, 26))
        Cal.ShowDialog()
        TxtDay.Focus()

    End Sub

    ''' <summary>
    ''' A borderless modal popup that holds a reference to its owning picker and writes back to it.
    ''' Picking a date sets MyPicker.Value, and "Clear date" sets MyPicker.Text to an empty string;
    ''' both then close the form. "Close" closes it without changing anything.
    ''' </summary>
    Protected Class Calendar
        Inherits Form
        Private MyPicker As NullableDateTimePicker
        Private WithEvents Label1 As Label
        Private WithEvents label2 As Label

        Private WithEvents MonthCalendar1 As MonthCalendar
        Public CalendarHelper As New ClsClasses
        Dim CalT As Integer = 0

        Public Sub New(ByRef Picker As NullableDateTimePicker)
            MyPicker = Picker
            Me.MonthCalendar1 = New MonthCalendar()
            Me.Label1 = New Label
            Me.label2 = New Label
            Me.SuspendLayout()
            '
            'MonthCalendar1
            '
            Me.MonthCalendar1.Location = New Point(0, 0)
            Me.MonthCalendar1.Margin = New Padding(0)
            Me.MonthCalendar1.MaxSelectionCount = 1
            Me.MonthCalendar1.Name = "MonthCalendar1"
            Me.MonthCalendar1.ShowTodayCircle = False
            Me.MonthCalendar1.TabIndex = 0
            '
            'Label1
            '
            Me.Label1.AutoSize = True
            Me.Label1.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Underline, GraphicsUnit.Point, CType(0, Byte))
            Me.Label1.ForeColor = SystemColors.HotTrack
            Me.Label1.Location = New Point(2, 163)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New Size(55, 13)
            Me.Label1.TabIndex = 1
            Me.Label1.Text = "Clear date"
            Me.Label1.Cursor = Cursors.Hand
            '
            'Label2
            '
            Me.label2.AutoSize = True
            Me.label2.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Underline, GraphicsUnit.Point, CType(0, Byte))
            Me.label2.ForeColor = SystemColors.HotTrack
            ' The non-Gregorian setting gets a wider layout: the client area is 290 pixels wide
            ' instead of 227. The Close label moves from x=192 to x=253 so it stays at the right
            ' edge.
            If Val(CalendarHelper.GetEnter2("SettingSystemHR", "TypeCalendarNo")) = 0 Then
                Me.label2.Location = New Point(192, 163)
            Else : Me.label2.Location = New Point(253, 163)

            End If
            Me.label2.Name = "Label2"
            Me.label2.Size = New Size(33, 13)
            Me.label2.TabIndex = 2
            Me.label2.Text = "Close"
            Me.label2.Cursor = Cursors.Hand
            '
            'Calendar
            '
            Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = AutoScaleMode.Font
            If Val(CalendarHelper.GetEnter2("SettingSystemHR", "TypeCalendarNo")) = 0 Then
                Me.ClientSize = New Size(227, 180)
            Else : Me.ClientSize = New Size(290, 180)

            End If
            Me.ControlBox = False
            Me.Controls.Add(Me.Label1)
            Me.Controls.Add(Me.label2)
            Me.Controls.Add(Me.MonthCalendar1)
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "CalendarPopup"
            Me.ShowIcon = False
            Me.ShowInTaskbar = False
            ' Manual start position lets BtnShow_MouseDown place the form through its Location
            ' property.
            Me.StartPosition = FormStartPosition.Manual
            Me.ResumeLayout(False)
        End Sub

        Public Property SelectedDate() As DateTime?
            Get
                If IsDate(MonthCalendar1.SelectionStart) Then
                    Return MonthCalendar1.SelectionStart
                Else
                    Return Nothing
                End If
            End Get
            Set(ByVal Value As DateTime?)
                ' A null value still sets the calendar to today, so the popup never opens with no
                ' date selected.
                If IsDate(Value) Then
                    MonthCalendar1.SetDate(Convert.ToDateTime(Value))
                Else
                    MonthCalendar1.SetDate(System.DateTime.Now())
                End If
            End Set
        End Property

        Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
            MyPicker.Text = ""
            Me.Close()
        End Sub

        Private Sub Label2_Click(sender As Object, e As EventArgs) Handles label2.Click
            Me.Close()
        End Sub

        Private Sub MonthCalendar1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateSelected
            ' Setting Value writes yyyy/MM/dd into the masked box, which in turn refills the day,
            ' month and year boxes.
            MyPicker.Value = e.Start
            Me.Close()
        End Sub
    End Class
    ''' <summary>
    ''' Set on the first dropdown click and kept for the life of the control.
    ''' </summary>
    Private Cal As Calendar


    Private Sub MaskedTextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles MaskedTextBox1.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter in the masked box hands editing over to the day box.
                TxtDay.Focus()
        End Select
    End Sub

    Private Sub TxtDay_TextChanged(sender As Object, e As EventArgs) Handles TxtDay.TextChanged

    End Sub

    Private Sub TxtMonth_TextChanged(sender As Object, e As EventArgs) Handles TxtMonth.TextChanged

    End Sub


End Class
