' Shows the current user's notes from a dsCalendar dataset in a checked list, filtered by status
' and, unless "show all" is ticked, by the active date. The Date and CalendarData setters and both
' filter checkboxes all rebuild the list through RefreshNotes. Selecting an item shows that note's
' description. OK marks checked notes as status 2 in the dataset before closing.
Imports DorraTia
Public Class azCalendarView
    Private _ActiveDate As PersianDate
    Private dsoCalendar As dsCalendar

    Public Property [Date]() As PersianDate
        Get
            Return _ActiveDate
        End Get
        Set(ByVal value As PersianDate)
            _ActiveDate = value
            lblNote.Text = "يادداشت‌هاي روز " & _ActiveDate.GetLongDate(3, False)

            Call RefreshNotes()

        End Set
    End Property

    Private Sub RefreshNotes()
        ' Both setters call this, and nothing is listed until Date and CalendarData are set.
        If _ActiveDate Is Nothing OrElse dsoCalendar Is Nothing Then Exit Sub

        lbNotes.Items.Clear()

        ' Only status 0 notes are listed by default. With cbShowViewed ticked and cbShowAll
        ' ticked, for user 5 the filter becomes "(Status=0 or Status=2) AND UserID=5".
        Dim FilterPhrase As String = "Status=0"

        If cbShowViewed.Checked Then
            FilterPhrase = "(" & FilterPhrase & " or Status=2)"
        End If
        FilterPhrase &= " AND UserID=" & PublicValues.CurUser.ID

        If cbShowAll.Checked Then
            lblNote.Visible = False
        Else
            lblNote.Visible = True
            ' NoteDate is compared as Gregorian text in yyyy/MM/dd form, not as a PersianDate.
            FilterPhrase &= " AND NoteDate='" & _ActiveDate.GeorgianValue.ToString("yyyy/MM/dd") & "'"
        End If
        Dim i As Integer = 0
        For Each r As dsCalendar.NotesRow In dsoCalendar.Notes.Select(FilterPhrase)
            i += 1
            ' Items read "n- Subject", and an item starts checked when its note has status 2.
            lbNotes.Items.Add(i & "- " & r.Subject, r.Status = 2)
        Next
    End Sub

    Public Property CalendarData() As dsCalendar
        Get
            Return dsoCalendar
        End Get
        Set(ByVal value As dsCalendar)
            dsoCalendar = value

            Call RefreshNotes()

        End Set
    End Property

    Private Sub azCalendar_Load(sender As Object, e As EventArgs) Handles Me.Load
        If DesignMode Then Exit Sub
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If lbNotes.CheckedItems.Count > 0 Then
            For Each obj As String In lbNotes.CheckedItems
                ' The subject is recovered by dropping everything up to the first "- ". Single
                ' quotes are doubled for the filter syntax. Only the first matching row that is
                ' not yet status 2 changes, and only in the in-memory dataset.
                Dim nr() As dsCalendar.NotesRow = dsoCalendar.Notes.Select("Status<>2 and UserID=" & PublicValues.CurUser.ID & " and Subject='" & obj.Substring(obj.IndexOf("-") + 2).Replace("'", "''") & "'")
                If nr.Length > 0 Then
                    nr(0).Status = 2
                End If
            Next
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cbShowViewed_CheckedChanged(sender As Object, e As EventArgs) Handles cbShowViewed.CheckedChanged
        Call RefreshNotes()
    End Sub

    Private Sub cbShowAll_CheckedChanged(sender As Object, e As EventArgs) Handles cbShowAll.CheckedChanged
        Call RefreshNotes()
    End Sub

    Private Sub lbNotes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbNotes.SelectedIndexChanged
        If lbNotes.SelectedIndex < 0 Then Exit Sub
        Dim subj As String = lbNotes.Items(lbNotes.SelectedIndex)
        ' Lookup is by user and subject alone, so duplicate subjects always show the first row's
        ' description.
        Dim r As dsCalendar.NotesRow = dsoCalendar.Notes.Select("UserID=" & PublicValues.CurUser.ID & " and Subject='" & subj.Substring(subj.IndexOf("-") + 2).Replace("'", "''") & "'")(0)
        txtDescription.Text = r.Description
    End Sub
End Class
