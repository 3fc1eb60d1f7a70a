''' <summary>
''' Displays a Persian-calendar month as a 42-cell grid in lvDays, with neighbouring-month days
''' greyed, and raises DateChanged whenever the year box, month list, Today button or a cell moves
''' ActiveDate. Callers use the Show overload to pass the start date and an optional dsCalendar.
''' Load then fills its Notes table through SharedData.daUserNotes and draws the first month. Every
''' redraw goes through ShowDay(), which colours days from the month's block in AzCalendarEvents.ini
''' and from the current user's open notes. The note dialogs edit that shared dataset, and their
''' changes are written back with daUserNotes.Update before the grid is redrawn.
''' </summary>
Public Class azCalendar

    Public Delegate Sub DateChangedHandler(ByVal sender As Object, ByVal e As DateChangedEventClass)
    Public Event DateChanged As DateChangedHandler
    <DebuggerStepThrough()> _
    Public Class DateChangedEventClass
        Inherits System.EventArgs
        ''' <summary>
        ''' Date handed to DateChanged handlers; set once by the constructor and exposed read-only
        ''' through NewDate.
        ''' </summary>
        Private CurDate As DorraTia.PersianDate
        Public Sub New(ByVal pd As DorraTia.PersianDate)
            CurDate = pd
        End Sub
        Public ReadOnly Property NewDate() As DorraTia.PersianDate
            Get
                Return CurDate
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Holds the moment the form was created, and is used only if the Show overload is not called
    ''' before Load.
    ''' </summary>
    Private _StartDate As Date = Now
    Private _dsInfo As dsCalendar = Nothing
    ''' <summary>
    ''' Must run before the form first loads, since Load reads both fields; passing no dataset gives
    ''' a calendar without notes.
    ''' </summary>
    Public Overloads Sub Show(ByVal StartDate As Date, Optional ByVal ds As dsCalendar = Nothing)
        _StartDate = StartDate
        _dsInfo = ds
        MyBase.Show()
    End Sub
    Private Sub azCalendar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If DesignMode Then Exit Sub
        btnNote.Enabled = _dsInfo IsNot Nothing
        SharedData.SetConnection(SharedData.daUserNotes)
        ' With a dataset the notes are loaded from the database once here; without one both note
        ' buttons are disabled and the form is shortened by 30 pixels.
        If _dsInfo IsNot Nothing Then
            SharedData.daUserNotes.Fill(_dsInfo.Notes)
            btnNote.Enabled = True
            btnView.Enabled = True
        Else
            btnNote.Enabled = False
            btnView.Enabled = False
            Me.Height -= 30
        End If
        ShowDay(_StartDate)
    End Sub
    Private ActiveDate As DorraTia.PersianDate = Nothing
    Private Sub ShowDay(ByVal Today As Date)
        ActiveDate = New DorraTia.PersianDate(Today)
        ShowDay()
        lvDays.Focus()
    End Sub
    ''' <summary>
    ''' Indexed by day number 1 to 31, so slot 0 stays empty and day numbers index it directly.
    ''' </summary>
    Private MonthEvents() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
    Private Sub LoadEvents(ByVal MonthNo As Integer)
        Dim FileName As String = "AzCalendarEvents.ini"
        ' Clearing first stops the previous month's entries from surviving when the file or this
        ' month's header is missing.
        For i As Integer = 0 To MonthEvents.Length - 1
            MonthEvents(i) = ""
        Next
        If IO.File.Exists(FileName) Then
            Dim sr As New IO.StreamReader(FileName, System.Text.Encoding.Unicode)
            Try
                ' Each month's block starts with a header of the two-digit month number in brackets, e.g.
                ' month 3 looks for "[03]".
                Dim sSearch As String = "[" & MonthNo.ToString("00") & "]"
                ' If the header never appears, this loop reaches the end of the file and the next
                ' loop reads nothing.
                While Not sr.EndOfStream
                    If sr.ReadLine = sSearch Then Exit While
                End While
                While Not sr.EndOfStream
                    Dim sLine As String = sr.ReadLine
                    ' The next bracketed header ends the current month's block.
                    If sLine.StartsWith("[") Then Exit While
                    Dim i As Integer = sLine.IndexOf("=")
                    If i < 0 Then Continue While

                    Dim DayNo As Integer = 0
                    ' Lines whose key is not a day from 1 to 31 are skipped; for example "7=text"
                    ' stores "text" in slot 7.
                    If Not Integer.TryParse(sLine.Substring(0, i), DayNo) OrElse
                       DayNo < 1 OrElse DayNo > 31 Then Continue While
                    MonthEvents(DayNo) = sLine.Substring(i + 1)
                End While

            Finally
                sr.Close()
            End Try

        End If
    End Sub

    Private Sub ShowDay()
        Me.Cursor = Cursors.WaitCursor
        Me.SuspendLayout()
        lvDays.SuspendLayout()
        ' Setting these controls fires their change handlers, which find the values equal to
        ' ActiveDate and return without redrawing.
        cbMonth.SelectedIndex = ActiveDate.Month - 1
        numYear.Value = ActiveDate.Year
        Dim FromDate As New DorraTia.PersianDate(ActiveDate.Year, ActiveDate.Month, 1)
        Dim ToDate As New DorraTia.PersianDate(ActiveDate.Year, ActiveDate.Month, 1)
        ToDate.Add("MONTH", -1)
        Dim i As Integer = 0

        lvDays.Items.Clear()
        ' Leading cells fill the columns before day 1 and count up to ToDate.MonthDays; with
        ' DayOfWeek 3 and ToDate.MonthDays 31 they read 29, 30, 31. Afterwards i equals the number
        ' of leading cells.
        If FromDate.DayOfWeek > 0 Then
            For i = 0 To FromDate.DayOfWeek - 1
                With lvDays.Items.Add(CStr(ToDate.MonthDays - FromDate.DayOfWeek + i + 1))
                    .ForeColor = SystemColors.InactiveBorder
                    .ToolTipText = "ماه قبل"
                End With
            Next
        Else
            i = 0
        End If
        LoadEvents(ActiveDate.Month)
        Dim MonthDays As Integer = FromDate.MonthDays
        For i2 As Integer = 1 To MonthDays
            With lvDays.Items.Add(i2.ToString)
                .Selected = ActiveDate.Day = i2
                ' i counts the cells drawn so far, so i Mod 7 = 6 puts the seventh column in red.
                If i Mod 7 = 6 Then .ForeColor = Color.Red
                i += 1
                Dim Notes As String = ""
                ' The tooltip shows the event text without its last two characters; a final "1"
                ' gives red on BurlyWood instead of Lavender.
                If MonthEvents(i2).Length > 0 Then
                    Notes &= MonthEvents(i2).Substring(0, MonthEvents(i2).Length - 2) & vbNewLine
                    If MonthEvents(i2).EndsWith("1") Then
                        .ForeColor = Color.Red
                        .BackColor = Color.BurlyWood
                    Else
                        .BackColor = Color.Lavender
                    End If
                End If
                If _dsInfo IsNot Nothing Then
                    ' FromDate is reused for this cell's date, and its Gregorian value is matched
                    ' against NoteDate. Any matching open note of the current user turns the cell
                    ' Lime, overriding the event colours, and each subject is added as a numbered
                    ' line.
                    FromDate = New DorraTia.PersianDate(ActiveDate.Year, ActiveDate.Month, i2)
                    Dim r() As dsCalendar.NotesRow = _
                     _dsInfo.Notes.Select("Status=0 AND UserID=" & PublicValues.CurUser.ID & " AND NoteDate = '" & FromDate.GeorgianValue & "'")
                    Dim ii As Integer = 0
                    If r.Length > 0 Then
                        .BackColor = Color.Lime
                        For Each drNote As dsCalendar.NotesRow In r
                            ii += 1
                            Notes &= ii & "- " & drNote.Subject & vbNewLine
                        Next
                    End If

                End If
                .ToolTipText = Notes
            End With
        Next
        ' Trailing cells pad the grid to 42 and are numbered from 1; with 3 leading cells and a
        ' 30-day month, i is 33, so cells 1 to 9 are added.
        For i2 As Integer = i To 41
            With lvDays.Items.Add(CStr(i2 - i + 1))
                .ForeColor = SystemColors.InactiveBorder
                .ToolTipText = "ماه بعد"
            End With
        Next
        lvDays.ResumeLayout()
        Me.ResumeLayout()
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub btnToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToday.Click
        ' ShowDay sets ActiveDate before the event carries it.
        ShowDay(Now.Date)
        RaiseEvent DateChanged(Me, New DateChangedEventClass(ActiveDate))
    End Sub

    Private Sub numYear_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numYear.ValueChanged
        If ActiveDate Is Nothing Then Exit Sub
        If ActiveDate.Year <> numYear.Value Then
            ' Only the year changes, with month and day kept; the event is raised before the grid
            ' is redrawn.
            ActiveDate = New DorraTia.PersianDate(CInt(numYear.Value), ActiveDate.Month, ActiveDate.Day)
            RaiseEvent DateChanged(Me, New DateChangedEventClass(ActiveDate))
            ShowDay()
        End If
    End Sub
    Private Sub cbMonth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMonth.SelectedIndexChanged
        If ActiveDate Is Nothing Then Exit Sub
        If ActiveDate.Month <> cbMonth.SelectedIndex + 1 Then
            ' Only the month changes, with year and day kept, in the same order as the year
            ' handler.
            ActiveDate = New DorraTia.PersianDate(ActiveDate.Year, cbMonth.SelectedIndex + 1, ActiveDate.Day)
            RaiseEvent DateChanged(Me, New DateChangedEventClass(ActiveDate))
            ShowDay()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub lvDays_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvDays.MouseDoubleClick
        If _dsInfo IsNot Nothing AndAlso Not ActiveDate Is Nothing AndAlso lvDays.SelectedItems.Count > 0 Then
            ' Greyed cells belong to a neighbouring month and do not open the notes view.
            If lvDays.SelectedItems(0).ForeColor = SystemColors.InactiveBorder Then Exit Sub
            If lvDays.SelectedItems(0).Text > 0 AndAlso _
                IsNumeric(lvDays.SelectedItems(0).Text) AndAlso _
                ActiveDate.Day <> lvDays.SelectedItems(0).Text Then
                ' A different day of this month becomes ActiveDate first, so the view opens on
                ' that day.
                ActiveDate = New DorraTia.PersianDate(ActiveDate.Year, ActiveDate.Month, CInt(lvDays.SelectedItems(0).Text))
                RaiseEvent DateChanged(Me, New DateChangedEventClass(ActiveDate))
            End If
            Dim nForm As New azCalendarView
            nForm.CalendarData = _dsInfo
            nForm.Date = ActiveDate
            ' Only an OK result saves the Notes changes to the database and redraws to show them.
            If nForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                SharedData.daUserNotes.Update(_dsInfo.Notes)
                ShowDay()
            End If
        ElseIf _dsInfo Is Nothing Then
            Me.Close()
        End If
    End Sub

    Private Sub lvDays_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvDays.SelectedIndexChanged
        If Not ActiveDate Is Nothing AndAlso lvDays.SelectedItems.Count > 0 Then
            If lvDays.SelectedItems(0).Text > 0 AndAlso _
               IsNumeric(lvDays.SelectedItems(0).Text) AndAlso _
               ActiveDate.Day <> lvDays.SelectedItems(0).Text Then

                ' A greyed cell above 15 is taken as a previous-month day, and any other greyed
                ' cell as a next-month day. ActiveDate moves one month that way and then takes the
                ' clicked day, so clicking 30 before day 1 lands on day 30 of the previous month.
                If lvDays.SelectedItems(0).ForeColor = SystemColors.InactiveBorder Then
                    Dim NewDay As Integer = CInt(lvDays.SelectedItems(0).Text)
                    If NewDay > 15 Then
                        ActiveDate.Add("M", -1)
                    Else
                        ActiveDate.Add("M", +1)
                    End If
                    ActiveDate = New DorraTia.PersianDate(ActiveDate.Year, ActiveDate.Month, NewDay)
                    RaiseEvent DateChanged(Me, New DateChangedEventClass(ActiveDate))
                    ' The month has changed, so the whole grid is redrawn.
                    ShowDay()
                Else
                    ' Within the same month only the date and the event change, and the grid is
                    ' not redrawn.
                    ActiveDate = New DorraTia.PersianDate(ActiveDate.Year, ActiveDate.Month, CInt(lvDays.SelectedItems(0).Text))
                    RaiseEvent DateChanged(Me, New DateChangedEventClass(ActiveDate))
                End If
            End If
        End If
    End Sub

    Private Sub btnNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNote.Click
        If _dsInfo IsNot Nothing AndAlso Not ActiveDate Is Nothing AndAlso lvDays.SelectedItems.Count > 0 Then
            Dim NoteForm As New azCalendarNote
            NoteForm.CalendarData = _dsInfo
            NoteForm.Date = ActiveDate
            ' On OK the edited Notes rows are saved and the grid is redrawn with the new note
            ' colours.
            If NoteForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                SharedData.daUserNotes.Update(_dsInfo.Notes)
                ShowDay()
            End If
        End If
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        ' Reuses the double-click path, whose handler never reads its arguments, so Nothing is
        ' passed.
        lvDays_MouseDoubleClick(Nothing, Nothing)
    End Sub
End Class
