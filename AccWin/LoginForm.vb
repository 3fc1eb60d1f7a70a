''' <summary>
''' Asks for a user (SecUser's user names are listed) and a password; the start tries them with
''' Startup.LogIn and asks again until they are accepted or the user gives up.
''' </summary>
Public Class LoginForm
    Inherits Form

    Friend WithEvents cbUserName As New ComboBox With {.Dock = DockStyle.Top}
    Friend WithEvents txtPassword As New TextBox With {.Dock = DockStyle.Top, .UseSystemPasswordChar = True}
    ''' <summary>
    ''' Both buttons close the dialog with their DialogResult and check nothing themselves; the
    ''' caller tests the name and password after OK.
    ''' </summary>
    Friend WithEvents btnOk As New Button With {.Text = "&ورود", .DialogResult = DialogResult.OK}
    Friend WithEvents btnCancel As New Button With {.Text = "ا&نصراف", .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Dim pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36}
        pnlButtons.Controls.AddRange(New Control() {btnOk, btnCancel})
        ' The last-added Top-docked control sits highest, so from the top the form reads user
        ' label, user box, password label, password box, with the buttons docked at the bottom.
        Controls.AddRange(New Control() {pnlButtons, txtPassword, New Label With {.Text = "رمز عبور", .Dock = DockStyle.Top}, cbUserName, New Label With {.Text = "نام كاربر", .Dock = DockStyle.Top}})
        AcceptButton = btnOk
        CancelButton = btnCancel
        ClientSize = New Size(300, 150)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        RightToLeft = RightToLeft.Yes
        Text = "ورود به سیستم"
        ' The query runs in the constructor, so building the form opens a connection and any
        ' database error is thrown from New; CloseConnection closes the connection when the reader
        ' is disposed.
        Using Cmd As New SqlClient.SqlCommand("SELECT UserName FROM SecUser WITH(NOLOCK) ORDER BY ID", AccTools.PublicValues.GetConnection())
            Cmd.Connection.Open()
            Using r = Cmd.ExecuteReader(CommandBehavior.CloseConnection)
                While r.Read
                    cbUserName.Items.Add(r.GetString(0))
                End While
            End Using
        End Using
        ' The first user in ID order is preselected; with no users the box starts empty and a name
        ' can still be typed.
        If cbUserName.Items.Count > 0 Then cbUserName.SelectedIndex = 0
    End Sub
End Class
