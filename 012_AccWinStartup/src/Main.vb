' Runs a startup launcher form that lists the accounting databases on the configured SQL Server,
' grouped by year, and starts the main program against the database the user picks. Main_Load sets
' the network protocol, loads connection settings into AccTools.SharedData, reads the command-line
' options, and tries to get SQL Server and its agent running before ReffreshList fills pnlMain
' with one button per database, each tagged with a DatabaseInfo. ShowYear, driven by cbYears or
' lstYears, shows only one year's buttons and resizes the form. A plain click writes the
' connection and database name into both config files and launches the executable. A Shift-click
' marks a button so that btnDelete_Click can detach or drop that database. CurYear is shared
' state: ShowYear stores the year it shows, and the selection handlers compare against it to skip
' redundant work.
Imports System.Data.SqlClient
Imports AccWin
Imports DorraTia

Partial Public Class Main
    Inherits AccWin.AccTools.BaseFormKryp

    ''' <summary>
    ''' Year whose buttons are shown; it can be preset by the -Y option before the first paint, and
    ''' ShowYear overwrites it.
    ''' </summary>
    Private CurYear As Integer
    Private ServerStarted As Boolean
    Private AgentStarted As Boolean
    ''' <summary>
    ''' Value from the -N option, passed on to the launched program only when it is greater than
    ''' zero.
    ''' </summary>
    Private LastChangeScript As Integer
    ''' <summary>
    ''' Gate for the one-time list load and year selection in Main_Paint.
    ''' </summary>
    Private FirstPaint As Boolean
    ''' <summary>
    ''' Toggled by btnSort_Click before it triggers a refresh.
    ''' </summary>
    Private SortByName As Boolean
    Private components As System.ComponentModel.IContainer

    Private Sub Main_Load(sender As Object, e As EventArgs)
        Try
            ' Tries a combined numeric protocol set first; each Catch reports the failure under
            ' its tag and falls back to a smaller set of protocols, down to a last assignment that
            ' has no handler.
            System.Net.ServicePointManager.SecurityProtocol = CType(16368, System.Net.SecurityProtocolType)
        Catch ex As Exception
            AccTools.Common.ReportErrors(ex, "Tls13", True)
            Try
                System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Ssl3 Or System.Net.SecurityProtocolType.Tls Or System.Net.SecurityProtocolType.Tls11 Or System.Net.SecurityProtocolType.Tls12
            Catch ex2 As Exception
                AccTools.Common.ReportErrors(ex2, "Tls12", True)
                Try
                    System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Ssl3 Or System.Net.SecurityProtocolType.Tls Or System.Net.SecurityProtocolType.Tls11
                Catch ex3 As Exception
                    AccTools.Common.ReportErrors(ex3, "Tls11", True)
                    System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Ssl3 Or System.Net.SecurityProtocolType.Tls
                End Try
            End Try
        End Try
        WaitMessage.Show("در حال جستجوی بانک‌های اطلاعاتی...", "")

        ' Copies the saved connection settings into shared state, decoding the stored password, so
        ' later code and the config writes in btnClick all read the same values.
        AccTools.SharedData.CurDBServer = My.Settings.DataBaseServer
        AccTools.SharedData.CurDBUser = My.Settings.DataBaseUser
        AccTools.SharedData.CurDBPass = AccTools.AccConfigurationValues.DeCode(My.Settings.DataBasePass)
        AccTools.SharedData.CurUseSQLUser = My.Settings.DataBaseSQLUser
        AccTools.SharedData.CurDBUser = My.Settings.DataBaseUser
        ' Only arguments starting with "-" are examined, case-insensitively; "-n12" sets
        ' LastChangeScript to 12 and "-Y1402" sets CurYear to 1402. TryParse writes 0 on failure,
        ' so a bad value both shows a message and resets the field.
        If My.Application.CommandLineArgs.Count > 0 Then
            For i As Integer = 0 To My.Application.CommandLineArgs.Count - 1
                If My.Application.CommandLineArgs(i).StartsWith("-") Then
                    If My.Application.CommandLineArgs(i).ToUpper.StartsWith("-N") Then
                        If Not Integer.TryParse(My.Application.CommandLineArgs(i).Substring(2), LastChangeScript) Then
                            DalsaTor.Show("مقداری عددی قابل شناسایی نیست. مقدار اشتباه:" & My.Application.CommandLineArgs(i).Substring(2))
                        End If
                    ElseIf My.Application.CommandLineArgs(i).ToUpper.StartsWith("-Y") Then
                        If Not Integer.TryParse(My.Application.CommandLineArgs(i).Substring(2), CurYear) Then
                            DalsaTor.Show("مقداری عددی قابل شناسایی نیست. مقدار اشتباه:" & My.Application.CommandLineArgs(i).Substring(2))
                        End If
                    End If
                End If
            Next
        End If
        Dim ErrOpeningSQL As Boolean = False
        Dim conInstalledProgram As SqlConnection = AccTools.PublicValues.GetConnection("master", 15)
        ' Asks the server to start its agent service, then queries its state; the agent name is
        ' SQLAgent$ plus the instance name, or SQLServerAgent for a default instance. AgentStarted
        ' is true when the scalar result begins with "Run".
        Dim cmInstalledProgram As New SqlCommand("DECLARE @agent NVARCHAR(512);SELECT @agent = COALESCE(N'SQLAgent$' + CONVERT(SYSNAME, SERVERPROPERTY('InstanceName')), N'SQLServerAgent');EXEC xp_servicecontrol N'START', @agent;EXEC master.dbo.xp_servicecontrol 'QueryState', @agent;", conInstalledProgram)
        cmInstalledProgram.CommandTimeout = cmInstalledProgram.Connection.ConnectionTimeout
        Try
            If conInstalledProgram.State = ConnectionState.Closed Then conInstalledProgram.Open()
            AgentStarted = cmInstalledProgram.ExecuteScalar().ToString.StartsWith("Run")
        Catch ex As Exception
            ErrOpeningSQL = True
            AccTools.Common.ReportErrors(ex, "", True)
            ' For network or permission errors no retry is made and loading continues. For other
            ' errors, only the state query is retried, and if that also fails the form stops
            ' loading.
            If Not ex.Message.StartsWith("A network-related or instance-specific error occurred") AndAlso Not ex.Message.StartsWith("The EXECUTE permission was denied") Then
                Try
                    cmInstalledProgram.CommandText = "DECLARE @agent NVARCHAR(512);SELECT @agent = COALESCE(N'SQLAgent$' + CONVERT(SYSNAME, SERVERPROPERTY('InstanceName')), N'SQLServerAgent');EXEC master.dbo.xp_servicecontrol 'QueryState', @agent;"
                    AgentStarted = cmInstalledProgram.ExecuteScalar().ToString.StartsWith("Run")
                Catch ex2 As Exception
                    Me.Cursor = Cursors.Default
                    WaitMessage.Hide()
                    DalsaTor.Show("امکان اجرای برنامه وجود ندارد." & vbCrLf & "مشکلی در ارتباط با دیتابیس وجود دارد." & vbCrLf & vbCrLf & ex2.Message, "عدم امکان ادامه")
                    AccTools.Common.ReportErrors(ex2, "", True)
                    Return
                End Try
            End If
        Finally
            ' The Finally also runs on the early Return above, so the connection is closed and the
            ' command disposed on every path.
            conInstalledProgram.Close()
            cmInstalledProgram.Dispose()
        End Try

        ' Splits "server\instance" into machine and service name: "PC1\SQLEXPRESS" gives machine
        ' "pc1" and service "MSSQL$SQLEXPRESS"; without a backslash the default service name is
        ' kept. IndexOf > 0 means a leading backslash is not treated as a separator.
        Dim ComputerName As String = My.Settings.DataBaseServer.ToLower
        Dim ServiceName As String = "MSSQLSERVER"
        If ComputerName.IndexOf("\") > 0 Then
            ServiceName = "MSSQL$" & ComputerName.Substring(ComputerName.IndexOf("\") + 1).ToUpper
            ComputerName = ComputerName.Substring(0, ComputerName.IndexOf("\"))
        End If

        ' Services are checked only when the server is this machine; "(local)" enumerates without
        ' a machine name, while "." or the matching name is passed to GetServices.
        If My.Computer.Name.ToLower = ComputerName OrElse ComputerName = "(local)" OrElse ComputerName = "." Then
            Try
                Dim ListOfService As System.ServiceProcess.ServiceController()
                If ComputerName = "(local)" Then
                    ListOfService = ServiceProcess.ServiceController.GetServices()
                Else
                    ListOfService = ServiceProcess.ServiceController.GetServices(ComputerName)
                End If
                Dim Service As ServiceProcess.ServiceController = Nothing
                For Each Service In ListOfService
                    If Service.ServiceName.ToUpper = ServiceName Then
                        ' A stopped service is started and waited on until Running, with a further
                        ' one-second pause before continuing.
                        If Service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            WaitMessage.Show("اجرای برنامه SQL Server", "")
                            Service.Start()
                            Service.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running)
                            Threading.Thread.Sleep(1000)
                            WaitMessage.Hide()
                        End If
                        ServerStarted = True
                        Exit For
                    End If
                Next

                ' ServerStarted ends True whenever enumeration completes, whether or not a
                ' matching service was found.
                ServerStarted = True
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                WaitMessage.Hide()
                AccTools.Common.ReportErrors(ex, "", True)
                DalsaTor.Show("امکان اجرای برنامه وجود ندارد." & vbCrLf & "با تهیه کننده سیستم تماس بگیرید." & vbCrLf & vbCrLf & ex.Message, "عدم امکان ادامه")
                Return
            End Try
        Else
            ' For a remote server nothing is checked locally, and both flags are simply set.
            ServerStarted = True
            AgentStarted = True
        End If

        WaitMessage.Hide()

        btnDelete.Visible = True
        ReffreshList()
    End Sub

    Private Sub btnClick(sender As Object, e As EventArgs)
        ' The panel is assumed to hold only RadButtons tagged with DatabaseInfo; any other control
        ' would make the casts throw.
        Dim SelectedYearB As Telerik.WinControls.UI.RadButton = DirectCast(sender, Telerik.WinControls.UI.RadButton)
        ' Restores any previously disabled (selected or marked) button to its normal text,
        ' 45-pixel height and colors before the new one is disabled.
        For Each RadBttn As Telerik.WinControls.UI.RadButton In pnlMain.Controls
            If Not RadBttn.Enabled Then
                RadBttn.Text = DirectCast(RadBttn.Tag, DatabaseInfo).Text
                RadBttn.Enabled = True
                RadBttn.Height = 45
                RadBttn.BackColor = Nothing
                RadBttn.ForeColor = Color.FromArgb(21, 66, 139)
            End If
        Next
        SelectedYearB.Enabled = False

        ' Shift-click only marks the button and returns before the Try, so it stays disabled as
        ' the visible mark. Shift alone sets height 80 and adds the database name, which is the
        ' marker btnDelete_Click searches for. Shift+Alt recolors the button but keeps height 45,
        ' so btnDelete_Click will not find it.
        If My.Computer.Keyboard.ShiftKeyDown Then
            If My.Computer.Keyboard.AltKeyDown Then
                SelectedYearB.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
                SelectedYearB.Text = DirectCast(SelectedYearB.Tag, DatabaseInfo).Text
            Else
                SelectedYearB.BackColor = Color.LightSalmon
                SelectedYearB.ForeColor = Color.Brown
                SelectedYearB.Text = DirectCast(SelectedYearB.Tag, DatabaseInfo).Text & vbCrLf & DirectCast(SelectedYearB.Tag, DatabaseInfo).Name
                SelectedYearB.Height = 80
            End If
            Exit Sub
        End If

        Try
            'ثبت اطلاعات در XML برای برنامه اصلی
            Try

                ' OrElse stops at the first failed write, so later keys are not written; the
                ' message is shown and Exit Sub still passes through the Finally that re-enables
                ' the button. The password is written back in encoded form.
                If Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath & "\AccWinStartup.exe.config", "DataBaseServer", AccTools.SharedData.CurDBServer) OrElse _
                   Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath & "\AccWinStartup.exe.config", "DataBasePass", AccTools.AccConfigurationValues.EnCode(AccTools.SharedData.CurDBPass)) OrElse _
                   Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath & "\AccWinStartup.exe.config", "DataBaseSQLUser", AccTools.SharedData.CurUseSQLUser) OrElse _
                   Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath & "\AccWinStartup.exe.config", "DataBaseUser", AccTools.SharedData.CurDBUser) Then
                    DorraTia.DalsaTor.Show("بروز مشکل در تغییر فایل تنظیمات شروع." & vbCrLf & "لطفاً با تهیه کننده سیستم تماس بگیرید.", "خطای پیش بینی نشده")
                    Exit Sub
                End If

                ' These values are copied from this program's own settings, and the results are
                ' not checked.
                DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath & "\AccWinStartup.exe.config", "RDB", My.Settings.RDB)
                DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath & "\AccWinStartup.exe.config", "Rsvr", My.Settings.RSvr)
                DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath & "\AccWinStartup.exe.config", "RUsr", My.Settings.RUsr)
                DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath & "\AccWinStartup.exe.config", "RPass", My.Settings.RPass)
                DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath & "\AccWinStartup.exe.config", "RShow", My.Settings.RShow)


                ' The main program's config receives the selected database name together with the
                ' current connection values before it is launched.
                If Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath & "\AccWin.exe.config", "DataBaseName", DirectCast(SelectedYearB.Tag, DatabaseInfo).Name) OrElse _
                 Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath & "\AccWin.exe.config", "DataBaseServer", AccTools.SharedData.CurDBServer) OrElse _
                  Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath & "\AccWin.exe.config", "DataBasePass", AccTools.AccConfigurationValues.EnCode(AccTools.SharedData.CurDBPass)) OrElse _
                  Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath & "\AccWin.exe.config", "DataBaseSQLUser", AccTools.SharedData.CurUseSQLUser) OrElse _
                 Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath & "\AccWin.exe.config", "DataBaseUser", AccTools.SharedData.CurDBUser) Then
                    DorraTia.DalsaTor.Show("بروز مشکل در تغییر فایل تنظیمات. " & vbCrLf & "لطفاً با تهیه کننده سیستم تماس بگیرید.", "خطای پیش بینی نشده")
                    Exit Sub
                End If
                btnOk_Click(sender, e)
                SelectedYearB.Enabled = True
            Catch ex As Exception
                AccTools.Common.ReportErrors(ex, "", True)
            End Try
        Finally
            SelectedYearB.Enabled = True
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs)
        ' Chooses the executable from cbUse64bit, and forwards LastChangeScript as "-N" plus its
        ' value (for example "-N12") only when it is positive; otherwise no arguments are passed.
        Dim Proc As New Process
        Proc.StartInfo.UseShellExecute = True
        If cbUse64bit.Checked Then
            Proc.StartInfo.FileName = "AccWin.exe"
        Else
            Proc.StartInfo.FileName = "AccWin32.exe"
        End If
        If LastChangeScript > 0 Then
            Proc.StartInfo.Arguments = "-N" & LastChangeScript
        Else
            Proc.StartInfo.Arguments = ""
        End If
        Proc.StartInfo.CreateNoWindow = False
        Proc.Start()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ' The form is shown modally, so the list is refreshed only after the dialog closes.
        My.Forms.CreateNewDatabase.Owner = Me
        My.Forms.CreateNewDatabase.ShowDialog()
        ReffreshList()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim SelectedB As Telerik.WinControls.UI.RadButton = Nothing
        ' Finds the button marked by a Shift-click in btnClick, identified only by its height of
        ' 80.
        For Each RadBttn As Telerik.WinControls.UI.RadButton In pnlMain.Controls
            If RadBttn.Height = 80 Then
                SelectedB = RadBttn
                Exit For
            End If
        Next
        If SelectedB Is Nothing Then
            DalsaTor.Show("هیچیک از <RED>شرکت/واحدها</RED> انتخاب نشده است." & vbCrLf & vbCrLf & "توضیح: برای انتخاب، ضمن نگه داشتن کلید  Shift شرکت/واحد مورد نظر را با موس انتخاب نمایید.", "انتخاب کنید")
        Else
            Dim Msg As String = "آیا می‌خواهید شرکت/واحد <B>«" & DirectCast(SelectedB.Tag, DatabaseInfo).Text & "»</B> را <RED>حذف</RED> نمایید؟"
            ' Holding Alt while confirming appends the button's tooltip text to the question.
            If My.Computer.Keyboard.AltKeyDown Then Msg = Msg & vbCrLf & vbCrLf & "<GRN>" & ttipMain.GetToolTip(SelectedB) & "</GRN>"
            If DalsaTor.Show(Msg, "دقت کنید", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
                Dim con As SqlConnection = AccTools.PublicValues.GetConnection("master", 15)
                ' Counts connections to the selected database whose program name is 'AccWin';
                ' removal goes ahead only when there are none, or when the count is DBNull.
                Dim cm As New SqlCommand("select COUNT(*) from [master].[sys].[sysprocesses] where dbid>0 and db_name(dbid)=@DbName AND program_name='AccWin'", con)
                cm.Parameters.AddWithValue("@DbName", DirectCast(SelectedB.Tag, DatabaseInfo).Name)
                cm.CommandTimeout = cm.Connection.ConnectionTimeout
                Try
                con.Open()
                Dim OpenCount As Object = cm.ExecuteScalar()
                If OpenCount Is DBNull.Value OrElse Not CInt(OpenCount) > 0 Then
                    ' Switches to single-user mode with immediate rollback so other sessions
                    ' cannot block the removal; the name is bracket-quoted with "]" doubled.
                    cm.CommandText = "ALTER DATABASE [" & DirectCast(SelectedB.Tag, DatabaseInfo).Name.Replace("]", "]]") & "] SET SINGLE_USER WITH ROLLBACK IMMEDIATE"
                    cm.ExecuteNonQuery()
                    ' The keys are read after the confirmation dialog closes: holding
                    ' Ctrl+Alt+Shift at that moment drops the database, and otherwise it is
                    ' detached. The detach reuses the @DbName parameter that is still attached to
                    ' the command.
                    If My.Computer.Keyboard.AltKeyDown AndAlso My.Computer.Keyboard.ShiftKeyDown AndAlso My.Computer.Keyboard.CtrlKeyDown Then
                        cm.CommandText = "DROP DATABASE [" & DirectCast(SelectedB.Tag, DatabaseInfo).Name.Replace("]", "]]") & "]"
                    Else
                        cm.CommandText = "exec sp_detach_db @DbName, 'true'"
                    End If
                    Try
                        cm.ExecuteNonQuery()
                    Catch ex As Exception
                        azExceptionShow.Show(ex, "", "خطا در ارتباط با SQL Server")
                        AccTools.Common.ReportErrors(ex, "", True)
                    Finally
                        ' Closes the connection and clears its pool so pooled connections to the
                        ' removed database are discarded before the list is reloaded.
                        con.Close()
                        SqlConnection.ClearPool(con)
                        Me.Cursor = Cursors.Default
                    End Try
                    ReffreshList()
                Else
                    DalsaTor.Show("<B><RED>واحد انتخاب شده باز است.</RED></B>" & vbCr & vbCr & "<B>برای حذف همه باید از سیستم حسابداری خارج شوند.</B>", "امکان حذف نیست")
                End If
                Finally
                    con.Close()
                    Me.Cursor = Cursors.Default
                End Try
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    Private Sub Main_Paint(sender As Object, e As PaintEventArgs)
        ' The flag is cleared first so later repaints do not reload. After the list loads, the
        ' year from -Y, or the default 0, is pushed into cbYears.
        If FirstPaint Then
            FirstPaint = False
            ReffreshList()
            If CurYear <> cbYears.SelectedItem Then cbYears.SelectedItem = CurYear
        End If
    End Sub

    Private Sub ShowYear(Year As Integer)
        Dim VisibleCount As Integer = 0
        Dim NewHeight As Integer
        For Each RadBttn As Telerik.WinControls.UI.RadButton In pnlMain.Controls
            ' A button is visible only when its DatabaseInfo year equals the requested year.
            RadBttn.Visible = DirectCast(RadBttn.Tag, DatabaseInfo).Year = Year
            If RadBttn.Visible Then VisibleCount += 1
        Next
        ShowAltKeys()
        ' Height is 135 plus 45 per visible button plus one extra row, clamped to 350..550. For
        ' example, 3 buttons give 315, raised to 350; 7 give 495; 10 give 630, cut to 550; none
        ' gives 350.
        If VisibleCount > 0 Then
            NewHeight = 135 + (VisibleCount + 1) * 45
            If NewHeight > 550 Then NewHeight = 550
            If NewHeight < 350 Then NewHeight = 350
        Else
            NewHeight = 350
        End If
        If Not Me.Height = NewHeight Then Me.Height = NewHeight
        ' Stored last so the selection handlers treat this year as already shown and skip calling
        ' ShowYear again.
        CurYear = Year
    End Sub

    Private Sub cbYears_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbYears.SelectedIndexChanged
        ' Guards against re-entering ShowYear when the selection already matches CurYear.
        If CurYear <> cbYears.SelectedItem Then ShowYear(CInt(cbYears.SelectedItem))
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' Keeps the same index after reloading. If the list shrank below it, the last item is
        ' chosen, and an empty list gives -1, which clears the selection.
        Dim SelIndex As Integer = cbYears.SelectedIndex
        ReffreshList()
        If cbYears.Items.Count <= SelIndex Then
            cbYears.SelectedIndex = cbYears.Items.Count - 1
        Else
            cbYears.SelectedIndex = SelIndex
        End If
    End Sub

    Private Sub btnSelectDBServer_Click(sender As Object, e As EventArgs) Handles btnSelectDBServer.Click

        Dim sfrm As New AccTools.SelectDatasource
        ' Pre-fills the dialog. The sa option is ticked only when SQL authentication is on and the
        ' user is "sa" in any case.
        sfrm.DBServer = AccTools.SharedData.CurDBServer
        sfrm.DBSQLPassword = AccTools.SharedData.CurDBPass
        sfrm.DBSQLSA = AccTools.SharedData.CurUseSQLUser AndAlso AccTools.SharedData.CurDBUser.ToLower = "sa"
        sfrm.DBSQLUser = AccTools.SharedData.CurDBUser
        If sfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            AccTools.SharedData.CurDBServer = sfrm.DBServer
            AccTools.SharedData.CurDBPass = sfrm.DBSQLPassword
            ' Both the sa option and a named SQL user are SQL authentication; only the Windows
            ' option gives an empty final user.
            AccTools.SharedData.CurUseSQLUser = sfrm.DBSQLUserFinal <> ""
            AccTools.SharedData.CurDBUser = sfrm.DBSQLUser

            ReffreshList()
        End If
        sfrm.Dispose()
    End Sub

    Private Sub Main_KeyUp(sender As Object, e As KeyEventArgs)
        ' The tooltips are active only while Ctrl, Alt and Shift are all held. Both key handlers
        ' recompute this, so releasing any one of the keys turns them off.
        ttipMain.Active = e.Alt AndAlso e.Shift AndAlso e.Control
    End Sub

    Private Sub Main_KeyDown(sender As Object, e As KeyEventArgs)
        ttipMain.Active = e.Alt AndAlso e.Shift AndAlso e.Control
    End Sub

    Private Sub lstYears_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles lstYears.SelectedIndexChanged
        ' The item text is compared as a number and then converted with CInt, so it must be
        ' numeric.
        If lstYears.SelectedItem Is Nothing Then Return
        If Not CurYear = CDbl(lstYears.SelectedItem.Text) Then ShowYear(CInt(lstYears.SelectedItem.Text))
    End Sub

    Private Sub btnSort_Click(sender As Object, e As EventArgs) Handles btnSort.Click
        If Me.Visible Then
            ' The label is set from the state before the toggle, then the refresh goes through
            ' btnRefresh so the selected year index is kept.
            If SortByName Then
                btnSort.Text = "به &ترتیب نام انگلیسی"
            Else
                btnSort.Text = "به &ترتیب تاریخ ایجاد"
            End If
            SortByName = Not SortByName
            btnRefresh.PerformClick()
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Disposes the designer components container only on an explicit dispose, then lets the
        ' base form release its own resources.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
