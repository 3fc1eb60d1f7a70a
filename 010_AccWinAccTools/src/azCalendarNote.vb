' Collects a subject and description for one day and appends them as a new Notes row to a
' dsCalendar that the caller supplies. The caller sets CalendarData and Date before showing the
' dialog, because btnOk_Click uses both. OK adds the row for PublicValues.CurUser with the day's
' date and status 0, then closes with DialogResult.OK. Cancel closes without touching the data.
Imports DorraTia
''' <summary>
''' Adds a note of the current user for one day to the calendar data. The caller saves the notes
''' when the dialog returns OK.
''' </summary>
Public Class azCalendarNote
    Inherits BaseForm

    Private _ActiveDate As PersianDate
    Private dsoCalendar As dsCalendar

    Friend WithEvents lblNote As New Label
    Friend WithEvents txtSubject As New TextBox
    Friend WithEvents txtDescription As New TextBox
    Friend WithEvents btnOk As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New()
        MyBase.New()
        lblNote.Dock = DockStyle.Top
        txtSubject.Dock = DockStyle.Top
        txtDescription.Dock = DockStyle.Fill
        txtDescription.Multiline = True
        ' Unlike Cancel, btnOk has no DialogResult, so Enter or a click only runs btnOk_Click,
        ' which can leave the dialog open.
        btnOk.Text = "&تاييد"
        btnCancel.Text = "ا&نصراف"
        btnCancel.DialogResult = DialogResult.Cancel
        Dim pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40}
        pnlButtons.Controls.Add(btnOk)
        pnlButtons.Controls.Add(btnCancel)
        ' The later a docked control is added, the earlier it claims its edge: the buttons take
        ' the bottom, the label the top, the subject sits under the label and the description
        ' fills what is left.
        Me.Controls.Add(txtDescription)
        Me.Controls.Add(txtSubject)
        Me.Controls.Add(lblNote)
        Me.Controls.Add(pnlButtons)
        Me.AcceptButton = btnOk
        Me.CancelButton = btnCancel
        Me.ClientSize = New Size(420, 260)
        Me.RightToLeft = Windows.Forms.RightToLeft.Yes
        Me.Text = "يادداشت جديد"
    End Sub

    Public Property [Date]() As PersianDate
        Get
            Return _ActiveDate
        End Get
        Set(ByVal value As PersianDate)
            _ActiveDate = value
            ' Setting Date is the only place the label text is written; style 3 puts the weekday
            ' name before the day.
            lblNote.Text = "يادداشت روز " & _ActiveDate.GetLongDate(3, False)
        End Set
    End Property

    Public Property CalendarData() As dsCalendar
        Get
            Return dsoCalendar
        End Get
        Set(ByVal value As dsCalendar)
            dsoCalendar = value
        End Set
    End Property

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' A blank or all-space subject does nothing and shows no message, keeping the dialog open.
        If txtSubject.Text.Trim.Length = 0 Then Exit Sub
        Dim r As dsCalendar.NotesRow = dsoCalendar.Notes.NewNotesRow
        r.UserID = PublicValues.CurUser.ID
        ' .Date drops the time of day, which a PersianDate made with New() carries from Now, so
        ' the note is stored for the day alone.
        r.NoteDate = _ActiveDate.GeorgianValue.Date
        r.Subject = txtSubject.Text.Trim
        r.Description = txtDescription.Text
        r.Status = 0
        ' The row's ID comes from the table's negative auto-increment; Status 0 marks it as still
        ' to be seen.
        dsoCalendar.Notes.AddNotesRow(r)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
