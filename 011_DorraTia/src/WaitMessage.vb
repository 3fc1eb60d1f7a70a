Partial Public Class WaitMessage

    Private Shared f As New WaitMessage()

    Overloads Shared Sub Show(Owner As Form, ByVal Message As String, Optional ByVal LatMessage As String = "")
        ' Cancel closes and so disposes this modeless form; a disposed form is replaced here.
        If f Is Nothing OrElse f.IsDisposed Then f = New WaitMessage
        f.lblText.Text = Message
        f.lblLatin.Text = LatMessage
        f.Owner = Owner
        f.Show()
        f.Refresh()
    End Sub

    Overloads Shared Sub Show(ByVal Message As String, Optional ByVal LatMessage As String = "")
        If f Is Nothing OrElse f.IsDisposed Then f = New WaitMessage
        f.lblText.Text = Message
        f.lblLatin.Text = LatMessage
        f.Show()
        f.Refresh()
    End Sub

    Shared Sub Hide()
        If f Is Nothing Then Exit Sub
        f.Dispose()
        f = Nothing
    End Sub

    Private Sub WaitMessage_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Load runs once per instance, so subtitle visibility follows the text from the first Show
        ' only.
        lblLatin.Visible = lblLatin.Text.Trim.Length > 0
        ' Two thirds of the working area; e.g. 1920 gives 1280 pixels and the 16-point main font.
        Me.Width = 2 * My.Computer.Screen.WorkingArea.Width / 3
        ' Centres horizontally and keeps the current vertical position.
        Me.Location = New Point((My.Computer.Screen.WorkingArea.Width - Me.Width) / 2, Me.Location.Y)
        If Me.Width < 400 Then
            lblText.Font = New Font(lblText.Font.FontFamily, 10, lblText.Font.Style, lblText.Font.Unit, lblText.Font.GdiCharSet, lblText.Font.GdiVerticalFont)
        ElseIf Me.Width < 600 Then
            lblText.Font = New Font(lblText.Font.FontFamily, 12, lblText.Font.Style, lblText.Font.Unit, lblText.Font.GdiCharSet, lblText.Font.GdiVerticalFont)
        ElseIf Me.Width > 1024 Then
            lblText.Font = New Font(lblText.Font.FontFamily, 16, lblText.Font.Style, lblText.Font.Unit, lblText.Font.GdiCharSet, lblText.Font.GdiVerticalFont)
        End If
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
