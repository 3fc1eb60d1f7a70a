''' <summary>
''' Dialog that collects SQL Server connection settings: a server name, typed in or picked from a
''' list of servers found on the network, and one of three login modes chosen by radio buttons
''' (Windows, sa, or a named SQL user). Callers fill and read it through the properties. DBServer
''' strips the version suffix that the list adds, and DBSQLPassword keeps the real password behind
''' placeholder text. The radio-button handlers keep the user and password boxes in step with the
''' chosen mode. The keyboard layout is switched to English while the form is open and restored when
''' it closes.
''' </summary>
Public Class SelectDatasource

    ''' <summary>
    ''' Real password stored by the DBSQLPassword setter; while the text box still shows FakePass,
    ''' the getter returns this value instead of the box text.
    ''' </summary>
    Dim OriginalPass As String = "1"
    Dim FakePass As String = "In Ramz Nist! talash Nakon!"

    Dim OldKeyboad As DorraTia.Language.Keyboards = Nothing

#Region "Declarations"
    Public Property DBServerType() As String
        Get
            Return txtServerType.Text.Trim()
        End Get
        Set(ByVal value As String)
            txtServerType.Text = value.Trim()
        End Set
    End Property

    Public Property DBServer() As String
        Get
            ' Drops the "(version)" suffix that RefreshDBList appends, e.g. "SRV\SQLEXPRESS(10.0)"
            ' gives "SRV\SQLEXPRESS" and the default item gives ".". A "(" at index 0 fails the >
            ' 0 test, so the whole trimmed text is returned.
            If cbServer.Text.IndexOf("(") > 0 Then
                Return cbServer.Text.Substring(0, cbServer.Text.IndexOf("("))
            Else
                Return cbServer.Text.Trim()
            End If
        End Get
        Set(ByVal value As String)
            cbServer.Text = value
        End Set
    End Property

    Public Property DBSQLPassword() As String
        Get
            ' The placeholder means the user has not typed a new password, so the stored one is
            ' returned. Because the Leave handler puts the placeholder back into an empty box,
            ' clearing the box also yields the stored password.
            If txtPassword.Text = FakePass Then
                Return OriginalPass
            Else
                Return txtPassword.Text
            End If
        End Get
        Set(ByVal value As String)
            OriginalPass = value
            txtPassword.Text = FakePass
        End Set
    End Property

    Public Property DBSQLSA() As Boolean
        Get
            Return rbSQLsa.Checked
        End Get
        Set(ByVal value As Boolean)
            rbSQLsa.Checked = value
            rbWindowsUser.Checked = Not value
        End Set
    End Property

    Public Property DBSQLUser() As String
        Get
            Return txtSQLUser.Text.Trim()
        End Get
        Set(ByVal value As String)
            txtSQLUser.Text = value.Trim()
            ' The comparisons use ToLower, so "SA" also selects the sa mode. An empty user name
            ' matches neither branch and leaves the radio buttons unchanged.
            If txtSQLUser.Text.ToLower() <> "sa" AndAlso txtSQLUser.Text.ToLower() <> "" Then
                rbSQLUser.Checked = True
                rbSQLsa.Checked = False
                rbWindowsUser.Checked = False
            ElseIf txtSQLUser.Text.ToLower() = "sa" Then
                DBSQLSA = True
            End If
        End Set
    End Property

    Public ReadOnly Property DBSQLUserFinal() As String
        Get
            ' Windows mode yields an empty user name, which btnTest passes on to
            ' Common.TestSQLConnection.
            If rbSQLUser.Checked Then
                Return txtSQLUser.Text.Trim()
            ElseIf rbSQLsa.Checked Then
                Return "sa"
            Else
                Return ""
            End If
        End Get
    End Property
#End Region

#Region "Events"
    Private Sub SelectDatasource_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Saved here so that FormClosed can restore the caller's layout.
        OldKeyboad = DorraTia.Language.Keyboard
        DorraTia.Language.Keyboard = DorraTia.Language.Keyboards.English
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If cbServer.Text.Trim() = "" Then
            DorraTia.DalsaTor.Show("لطفاً نام سرور را مشخص نمایید.", "توجه")
            cbServer.Focus()
            Exit Sub
        End If

        ' Only reached with a non-empty server name; the early Exit Sub leaves DialogResult unset,
        ' so the form stays open.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub SelectDatasource_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        DorraTia.Language.Keyboard = OldKeyboad
    End Sub

    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        ' Uses DBSQLUserFinal rather than DBSQLUser, so the user name follows the selected radio
        ' button and not the raw text box.
        If Common.TestSQLConnection(DBServer, DBSQLPassword, DBSQLUserFinal) Then
            DorraTia.DalsaTor.Show("ارتباط وجود دارد.")
        End If
    End Sub

    Private Sub cbServer_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbServer.DropDown
        ' Network enumeration is slow, so it runs only while the list is empty; btnRefresh forces
        ' a new scan.
        If cbServer.Items.Count < 1 Then
            RefreshDBList()
        End If
    End Sub

    Private Sub RefreshDBList()
        cbServer.Items.Clear()
        Dim t As Data.Sql.SqlDataSourceEnumerator = Data.Sql.SqlDataSourceEnumerator.Instance
        DorraTia.WaitMessage.Show("در حال جستجوی سرورها", "")
        ' GetDataSources blocks until the network scan finishes, which is why the wait message is
        ' shown around it.
        Dim dtServers As DataTable = t.GetDataSources()
        DorraTia.WaitMessage.Hide()

        cbServer.Items.Add(".(سرور پیش فرض روی این کامپیوتر)")
        For Each r As DataRow In dtServers.Rows
            Dim Name As String
            If Not r.IsNull("ServerName") Then
                Name = CStr(r.Item("ServerName"))
            Else
                Name = ""
            End If

            Dim Inst As String
            If Not r.IsNull("InstanceName") Then
                Inst = CStr(r.Item("InstanceName"))
            Else
                Inst = ""
            End If

            Dim Ver As String
            If Not r.IsNull("Version") Then
                Ver = CStr(r.Item("Version"))
            Else
                Ver = ""
            End If

            ' Null columns become "", so ServerName "SRV", InstanceName "SQLEXPRESS" and Version
            ' "10.0" give "SRV\SQLEXPRESS(10.0)", while a server with no instance gives
            ' "SRV(10.0)".
            cbServer.Items.Add(Name & If(Inst <> "", "\" & Inst, "") & "(" & Ver & ")")
        Next
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        RefreshDBList()
    End Sub

    Private Sub rbWindowsUser_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbWindowsUser.CheckedChanged
        ' Windows login needs no password, so the box and its label are disabled, and the user
        ' name is cleared.
        txtPassword.Enabled = Not rbWindowsUser.Checked
        Label5.Enabled = Not rbWindowsUser.Checked

        If rbWindowsUser.Checked Then
            txtSQLUser.Text = ""
        End If
    End Sub

    Private Sub rbSQLUser_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSQLUser.CheckedChanged
        txtSQLUser.Enabled = rbSQLUser.Checked
    End Sub

    Private Sub rbSQLsa_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSQLsa.CheckedChanged
        If rbSQLsa.Checked Then
            txtSQLUser.Text = "sa"
        End If
    End Sub

    Private Sub txtServerType_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.Clicks = 2 Then
        End If
    End Sub

    Private Sub txtPassword_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.Enter
        If txtPassword.Text = FakePass Then
            txtPassword.Text = ""
        End If
    End Sub

    Private Sub txtPassword_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.Leave
        ' Restores the placeholder so that an untouched or emptied box still maps to the stored
        ' password.
        If txtPassword.Text = "" Then
            txtPassword.Text = FakePass
        End If
    End Sub
#End Region

End Class
