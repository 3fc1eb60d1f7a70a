' Shows a startup window that lists the SQL Server databases on the configured server as buttons,
' filtered by a year taken from each database name, and starts the accounting program against the
' chosen one. Main_Load sets the TLS protocols, copies the connection settings into SharedData,
' reads the -N and -Y arguments, and tries to start the SQL Server Agent and a local SQL Server
' service; Main_Shown then calls ReffreshList. ReffreshList rebuilds the buttons, runs pending
' scripts from the New Changes folder against each database, and resizes the form, and ShowYear
' and ShowAltKeys later filter and renumber the same buttons. A plain click writes both config
' files and starts the program, while a Shift-click marks a button that btnDelete_Click can detach
' or drop.
Imports System.Threading
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Data
Imports System.Net
Imports Data = System.Data

Public Class Main
    ''' <summary>
    ''' The year whose databases are shown, initialised from the Year of a new DorraTia.PersianDate;
    ''' a -Y argument in Main_Load can override it, and ShowYear keeps it equal to the year on
    ''' display.
    ''' </summary>
    Private CurYear As Integer = (New DorraTia.PersianDate).Year

    ''' <summary>
    ''' Reused as a scratch value for each database in ReffreshList; because DatabaseInfo is a
    ''' structure, each assignment to a button's Tag boxes a separate copy, so later changes to this
    ''' field do not reach buttons already built.
    ''' </summary>
    Private DBInfo As DatabaseInfo       ' ''می گیرد و ذخیره می کند DB اطلاعات 


    Private ServerStarted As Boolean = False
    Private AgentStarted As Boolean = True
    ''' <summary>
    ''' -1 means no -N argument was given; btnOk_Click forwards the value to the launched program
    ''' only when it is above zero.
    ''' </summary>
    Private LastChangeScript As Integer = -1
    Private FirstPaint As Boolean = True
    Private FirstTime As Boolean = True
    ''' <summary>
    ''' Set while ReffreshList builds the list, so a second refresh or a server change requested
    ''' meanwhile returns at once.
    ''' </summary>
    Private Refreshing As Boolean = False
    ''' <summary>
    ''' Chooses the ORDER BY column in ReffreshList; btnSort_Click flips it.
    ''' </summary>
    Private SortByName As Boolean = False

    ''' <summary>
    ''' Returns False only when no connection object can be obtained; every other failure, including
    ''' a failed connection test or open, is reported and still returns True, so Main_Shown shows
    ''' its error message only in the first case.
    ''' </summary>
    Private Function ReffreshList() As Boolean
        If Refreshing Then Return True
        FirstTime = True
        Dim DBList As New DataSet.DatabasesDataTable

        Dim CurTime As Long = Now.Ticks
        Dim cnMain As Data.SqlClient.SqlConnection = AccWin.AccTools.PublicValues.GetConnection(15)

        If cnMain Is Nothing Then Return False

        ' Version filter and dbid let the loop below skip databases; the ORDER BY clause is
        ' appended next depending on SortByName.
        Dim DBCOm As New SqlClient.SqlCommand("SELECT Name, 0 as db_size, '' as owner, dbid, crdate as created, status, cmptlevel as Compatibility_level, FileName FROM master.dbo.sysdatabases where version is null or version>0", cnMain)


        DBCOm.CommandTimeout = DBCOm.Connection.ConnectionTimeout
        If SortByName Then
            DBCOm.CommandText += " order by Name DESC"
        Else
            DBCOm.CommandText += " order by Created DESC"
        End If
        DBCOm.CommandType = CommandType.Text

        Dim Counter As Integer = 0
        Dim ChangeCounter As Integer = 0

        Cursor = Cursors.WaitCursor
        DorraTia.WaitMessage.Show("لطفاً صبر نمایید. در حال اتصال به SQL", "")
        Try
            If (Not AccWin.AccTools.Common.TestSQLConnection()) Then
                Return True
            End If

            cnMain.Open()
        Catch ex As Data.SqlClient.SqlException
            AccWin.AccTools.Common.ReportErrors(ex, "", True)
            DorraTia.azExceptionShow.Show(ex, "", "خطا در ارتباط با SQL Server")
            Return True
        Catch ex As Exception
            DorraTia.azExceptionShow.Show(ex, "", "خطا در ارتباط با SQL Server")
            AccWin.AccTools.Common.ReportErrors(ex, "", True)
            Return True
        Finally
            ' The wait cursor and message are cleared here only when the connection failed to
            ' open; on success they stay up until the outer Finally after the list is built.
            If cnMain.State <> ConnectionState.Open Then
                Cursor = Cursors.Default
                DorraTia.WaitMessage.Hide()
            End If
        End Try


        Refreshing = True
        ' The panel is emptied before rebuilding, so every control left in it afterwards is a
        ' RadButton carrying a DatabaseInfo Tag, which ShowAltKeys, ShowYear, btnClick and
        ' btnDelete_Click all cast to.
        pnlMain.Controls.Clear()

        Dim TotalDisplayedButtons As Integer = 0
        Dim CountWrongDBPath As Integer = 0

        Try
            lstYears.Items.Clear()
            cbYears.Items.Clear()
            DorraTia.WaitSpinner.Show(Me)
            ' CommandBehavior.CloseConnection closes cnMain once the reader is consumed by Load,
            ' which is why the connection is reopened on the next line for the per-database
            ' queries.
            DBList.Load(DBCOm.ExecuteReader(CommandBehavior.CloseConnection), LoadOption.OverwriteChanges)
            cnMain.Open()

            DBCOm.CommandType = System.Data.CommandType.Text
            For Each DBRow As DataSet.DatabasesRow In DBList.Rows
                If DBRow.name.Trim <> "" Then
                    ' Skips the four SQL Server system databases, which have ids 1 to 4.
                    If DBRow.dbid <= 4 Then Continue For
                    Try
                        Dim btn As New RadButton
                        DBInfo.Name = DBRow.name
                        Dim DBNames() As String = DBRow.name.Split(CChar(" "))
                        Dim Year As Integer = 1385
                        ' The year is the last space-separated part of the database name when it
                        ' is numeric, otherwise 1385; for example "Shop 1402" gives 1402 and
                        ' "Shop" keeps 1385.
                        If DBNames.Length > 1 And IsNumeric(DBNames(DBNames.Length - 1)) Then Year = Integer.Parse(DBNames(DBNames.Length - 1))
                        Try
                            DBInfo.Year = Year
                            ' Each Use statement switches the connection to this database, with
                            ' any "]" doubled so a name such as a]b becomes [a]]b]; the later
                            ' scripts from New Changes also run in the database selected here.
                            DBCOm.CommandText = "Use [" & DBRow.name.Replace("]", "]]") & "];select TheValue from dbo.AppSetting where [Name]='Company.SysName'"
                            If cnMain.State = System.Data.ConnectionState.Closed Then cnMain.Open()
                            Name = DBCOm.ExecuteScalar
                            ' A database whose AppSetting row holds an empty company name gets no
                            ' button; one with no AppSetting table raises an error that the Catch
                            ' below reports before moving to the next database.
                            If Name.Length < 1 Then
                                Continue For
                            End If
                            DBInfo.Text = Name & " سال " & Year
                            ' sp_configure with RECONFIGURE changes a server-wide option, so it is
                            ' applied again for each listed database even though it is prefixed
                            ' with Use.
                            DBCOm.CommandText = "Use [" & DBRow.name.Replace("]", "]]") & "];EXEC sys.sp_configure N'max text repl size (B)', N'-1';" & vbTab & " RECONFIGURE WITH OVERRIDE; "
                            DBCOm.ExecuteNonQuery()
                            btn.Tag = DBInfo
                            ' ExecuteScalar returns only the first row, so Path holds the physical
                            ' name of the first file listed for the database.
                            DBCOm.CommandText = "Use [" & DBRow.name.Replace("]", "]]") & "];select physical_name from sys.database_files"
                            Name = DBCOm.ExecuteScalar
                            DBInfo.Path = Name
                            If (Name.Length > 0) Then
                                ' A data file under C:\Program is labelled in the button text and
                                ' counted, and the count drives the warning shown in lblErrors
                                ' after the loop.
                                If Name.StartsWith("C:\Program") Then
                                    DBInfo.Text &= "(مسیر ویندوز)"
                                    CountWrongDBPath += 1
                                End If
                            End If
                            ' Assigned again after Path is filled, because the copy boxed at the
                            ' earlier assignment was taken before Path was set.
                            btn.Tag = DBInfo
                        Catch ex As Exception
                            AccWin.AccTools.Common.ReportErrors(ex, "", True)
                            Continue For
                        End Try
                        If Not cbYears.Items.Contains(Year) Then cbYears.Items.Add(Year)
                        If Not lstYears.Items.Contains(Year) Then lstYears.Items.Add(Year)
                        ' Only buttons for CurYear start visible; the rest are kept in the panel
                        ' so ShowYear can reveal them without querying again.
                        btn.Visible = (Year = CurYear)
                        If btn.Visible Then
                            TotalDisplayedButtons += 1
                        End If
                        btn.Text = DBInfo.Text
                        Counter += 1
                        btn.Dock = DockStyle.Top
                        btn.ForeColor = Color.FromArgb(21, 66, 139)
                        btn.Font = New Font(Font.FontFamily, Font.Size, FontStyle.Bold, Font.Unit)
                        btn.Size = New Size(758, 45)
                        AddHandler btn.Click, New EventHandler(AddressOf btnClick)
                        Dim ToolTip As String = ""
                        ' The tooltip is set again in Finally, so whatever part was built before a
                        ' failure still reaches the button.
                        Try
                            ToolTip = String.Empty
                            If DBRow.IsnameNull = False Then ToolTip &= "نام انگلیسی:" & DBRow.name & vbCrLf
                            If DBRow.IsFileNameNull = False Then ToolTip &= "مسیر فایل:" & DBRow.FileName & vbCrLf
                            If DBRow.Iscompatibility_levelNull = False Then ToolTip &= "نسخه:" & DBRow.compatibility_level & vbCrLf
                            If DBRow.IsnameNull = False Then
                                Dim CreatedDate As New DorraTia.PersianDate(DBRow.created)
                                ToolTip &= "تاریخ ایجاد:" & CreatedDate.GetDateTime(False, True)
                            End If
                            ttipMain.SetToolTip(btn, ToolTip)
                        Catch ex As Exception
                            AccWin.AccTools.Common.ReportErrors(ex, False, True)
                            DorraTia.azExceptionShow.Show(ex, "", "")
                        Finally
                            ttipMain.SetToolTip(btn, ToolTip)
                        End Try
                        pnlMain.Controls.Add(btn)
                        Refresh()


                        ' This block runs once per listed database; when the folder holds scripts
                        ' they are run in the database last selected by Use, moved to Done, and
                        ' then moved back so the next database runs them too.
                        If IO.Directory.Exists(Application.StartupPath & "\New Changes") AndAlso IO.Directory.GetFiles(Application.StartupPath & "\New Changes").Length > 0 Then
                            If Not IO.Directory.Exists(Application.StartupPath & "\New Changes\Done") Then IO.Directory.CreateDirectory(Application.StartupPath & "\New Changes\Done")
                            If Not IO.Directory.Exists(Application.StartupPath & "\New Changes\Used") Then IO.Directory.CreateDirectory(Application.StartupPath & "\New Changes\Used")
                            Dim FRead As IO.StreamReader, Line As String
                            Dim TransAction As Data.SqlClient.SqlTransaction = Nothing
                            Application.DoEvents()
                            ' Counter is reused here as the two-digit prefix of script names, so
                            ' files run in prefix order from 20 to 99.
                            For Counter = 20 To 99
                                For Each ScriptFile In IO.Directory.GetFiles(Application.StartupPath & "\New Changes", Counter.ToString("00") & "?*.sql")
                                    ' A file is run only when the first three characters of its
                                    ' name are not an integer; for example 25a_x.sql runs while
                                    ' 250x.sql is skipped.
                                    If Not Integer.TryParse(New IO.FileInfo(ScriptFile).Name.Substring(0, 3), ChangeCounter) Then
                                        FRead = IO.File.OpenText(ScriptFile)
                                        ' Any transaction left from a previous file is rolled back
                                        ' before a new one is started.
                                        If TransAction IsNot Nothing Then
                                            TransAction.Rollback()
                                            TransAction.Dispose()
                                            TransAction = Nothing
                                        End If
                                        TransAction = cnMain.BeginTransaction(IsolationLevel.ReadCommitted)
                                        ' SqlClient requires a command on a connection with an
                                        ' open local transaction to carry that transaction, so
                                        ' DBCOm is bound to it before any batch runs.
                                        DBCOm.Transaction = TransAction
                                        Dim S As String = String.Empty
                                        ' Lines are gathered into a batch until one starts with
                                        ' GO, and the last line of the file closes the final
                                        ' batch; for the lines A, B, GO, C the batches A B and C
                                        ' are run.
                                        Do
                                            Line = FRead.ReadLine
                                            If Line Is Nothing OrElse Line.StartsWith("GO") OrElse FRead.EndOfStream Then
                                                If Line IsNot Nothing AndAlso Not Line.StartsWith("GO") Then
                                                    S &= vbCrLf & Line
                                                End If
                                                ' An empty batch, for example from two GO lines in a
                                                ' row, is skipped instead of being sent to the
                                                ' server.
                                                If S.Trim = "" Then
                                                    Continue Do
                                                Else
                                                    DBCOm.CommandText = S
                                                    S = String.Empty
                                                    DBCOm.CommandType = CommandType.Text
                                                    Try
                                                        DBCOm.ExecuteNonQuery()
                                                    Catch ex As SqlClient.SqlException
                                                        Cursor = Cursors.Default
                                                        ' SQL errors 3728 and 3902 are not shown to the
                                                        ' user, but every SQL error still rolls back the
                                                        ' whole file and stops reading it.
                                                        If ex.Number <> 3728 AndAlso ex.Number <> 3902 Then
                                                            Cursor = Cursors.Default
                                                            DorraTia.azExceptionShow.Show(ex, "", ScriptFile & vbCrLf & "New Changes - " & DBCOm.Connection.Database)
                                                        End If
                                                        TransAction.Rollback()
                                                        TransAction.Dispose()
                                                        TransAction = Nothing
                                                        Exit Do
                                                    Catch ex As Exception
                                                        Cursor = Cursors.Default
                                                        AccWin.AccTools.Common.ReportErrors(ex, "", True)
                                                        DorraTia.azExceptionShow.Show(ex, "", ScriptFile & vbCrLf & "New Changes - " & DBCOm.Connection.Database)
                                                        TransAction.Rollback()
                                                        TransAction.Dispose()
                                                        TransAction = Nothing
                                                        Exit Do
                                                    End Try

                                                End If
                                            Else
                                                S &= vbCrLf & Line
                                            End If
                                        Loop Until Line Is Nothing OrElse FRead.EndOfStream
                                        ' Commit happens only when no batch failed, since a
                                        ' failure sets TransAction to Nothing.
                                        If TransAction IsNot Nothing Then TransAction.Commit() : TransAction.Dispose() : TransAction = Nothing
                                        FRead.Close()
                                        Try
                                            ' Attributes are reset to Normal so that a read-only
                                            ' script can still be moved.
                                            IO.File.SetAttributes(ScriptFile, System.IO.FileAttributes.Normal)
                                        Catch ex As Exception
                                            AccWin.AccTools.Common.ReportErrors(ex, "", True)
                                        End Try
                                        ' Moving the file to Done keeps it from being matched
                                        ' again by the prefix loop for this database.
                                        IO.File.Move(ScriptFile, Application.StartupPath & "\New Changes\Done\" & New IO.FileInfo(ScriptFile).Name)
                                    End If
                                Next
                            Next
                            If IO.Directory.Exists(Application.StartupPath & "\New Changes\Done") Then
                                For Counter = 0 To 99
                                    For Each ScriptFile In IO.Directory.GetFiles(Application.StartupPath & "\New Changes\Done", Counter.ToString("00") & "?*.sql")
                                        If Not Integer.TryParse(New IO.FileInfo(ScriptFile).Name.Substring(0, 3), ChangeCounter) Then
                                            ' Files are moved back from Done into New Changes so
                                            ' the next database in the outer loop runs the same
                                            ' scripts.
                                            IO.File.Move(ScriptFile, Application.StartupPath & "\New Changes\" & New IO.FileInfo(ScriptFile).Name)
                                        End If
                                    Next
                                Next
                            End If
                        End If
                    Catch ex As Exception
                        AccWin.AccTools.Common.ReportErrors(ex, "", True)
                    End Try
                End If
            Next

            ' After every database has been processed, the pending scripts are moved to Used; a
            ' file that cannot be moved is deleted instead.
            If IO.Directory.Exists(Application.StartupPath & "\New Changes\Used") Then
                For Counter = 0 To 99
                    For Each ScriptFile In IO.Directory.GetFiles(Application.StartupPath & "\New Changes", Counter.ToString("00") & "?*.sql")
                        Try
                            Dim F As New IO.FileInfo(ScriptFile)
                            If Not Integer.TryParse(F.Name.Substring(0, 3), ChangeCounter) Then
                                IO.File.Move(ScriptFile, Application.StartupPath & "\New Changes\Used\" & F.Name)
                            End If
                        Catch ex As Exception
                            AccWin.AccTools.Common.ReportErrors(ex, "", True)
                            Try
                                IO.File.Delete(ScriptFile)
                            Catch ex2 As Exception
                                AccWin.AccTools.Common.ReportErrors(ex, "", True)
                            End Try
                        End Try
                    Next
                Next
            End If
            ShowAltKeys()
        Finally
            ' ClearPool discards the pooled physical connections, so no idle pooled session stays
            ' in a database that was last selected with Use.
            Refreshing = False
            cnMain.Close()
            Data.SqlClient.SqlConnection.ClearPool(cnMain)
            Cursor = Cursors.Default
            DorraTia.WaitMessage.Hide()
        End Try
        DorraTia.WaitSpinner.Hide()
        If TotalDisplayedButtons > 0 Then
            ' Height gives 45 pixels for each visible button plus one, on a base of 135, kept
            ' between 350 and 550; for example 3 buttons give 315 and become 350, 8 give 540, and
            ' 9 give 585 and become 550.
            Dim N As Integer = 135 + (TotalDisplayedButtons + 1) * 45
            If N > 550 Then N = 550
            If N < 350 Then N = 350
            If (Height <> N) Then
                Height = N
            End If
        Else
            Dim N As Integer = 350
            If (Height <> N) Then
                Height = N
            End If
        End If
        ' Selecting the last year fires the selection handlers, which call ShowYear when it
        ' differs from CurYear; with no years the index becomes -1.
        cbYears.SelectedIndex = cbYears.Items.Count - 1
        lstYears.SelectedIndex = lstYears.Items.Count - 1
        Cursor = Cursors.Default
        If CountWrongDBPath > 0 Then
            lblSep.Visible = True
            lblErrors.Visible = True
            lblErrors.Text = String.Format("فایل‌های بانک اطلاعاتی تعداد «{0:D}» واحد/شرکت در مسیر نصب برنامه نیست.{1}" &
                                  "موارد دارای مشکل با رنگ مشخص و اضافه شدن عبارت (مسیر ویندوز) نمایش داده شد‌ه‌اند.{2}" &
                                  "در فرصت مناسب از پشتیبانی بخواهید که مسیر آن‌ها را اصلاح کند.", CountWrongDBPath, vbCrLf, vbCrLf)
        Else
            lblErrors.Visible = False
            lblSep.Visible = False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Access keys count down over the visible buttons in panel order; with three visible buttons
    ''' they get &amp;3, &amp;2 and &amp;1.
    ''' </summary>
    Private Sub ShowAltKeys()
        Dim CurKeyIndex As Integer = pnlMain.Controls.Count
        For Each BtnEl As RadButton In pnlMain.Controls
            If Not BtnEl.Visible Then
                CurKeyIndex -= 1
            End If
        Next
        For Each BtnEl As RadButton In pnlMain.Controls
            If BtnEl.Visible Then
                If CurKeyIndex < 10 Then
                    BtnEl.Text = "&" & CurKeyIndex & " - " & CType(BtnEl.Tag, DatabaseInfo).Text
                Else
                    ' From ten visible buttons on, the key character is taken from code point 1575
                    ' plus the index minus 10; for example index 12 uses ChrW(1577).
                    BtnEl.Text = "&" & ChrW(1575 + (CurKeyIndex - 10)) & " - " & CType(BtnEl.Tag, DatabaseInfo).Text
                End If
                CurKeyIndex -= 1
            End If
        Next
    End Sub


    ''' <summary>
    ''' Switches the keyboard language each time the form is activated after creation.
    ''' </summary>
    Private Sub Main_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Created Then DorraTia.Language.Keyboard = DorraTia.Language.Keyboards.Persian
    End Sub

    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Each fallback drops the newest protocol, so a runtime that rejects one of the flags
            ' still ends up with the newest combination it accepts.
            System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls13 Or SecurityProtocolType.Tls12 Or SecurityProtocolType.Tls11 Or SecurityProtocolType.Tls Or SecurityProtocolType.Ssl3
        Catch ex As Exception
            AccWin.AccTools.Common.ReportErrors(ex, "Tls13", True)
            Try
                ServicePointManager.SecurityProtocol = SecurityProtocolType.Ssl3 Or SecurityProtocolType.Tls Or SecurityProtocolType.Tls11 Or SecurityProtocolType.Tls12
            Catch ex2 As Exception
                AccWin.AccTools.Common.ReportErrors(ex2, "Tls12", True)
                Try
                    ServicePointManager.SecurityProtocol = SecurityProtocolType.Ssl3 Or SecurityProtocolType.Tls Or SecurityProtocolType.Tls11
                Catch ex3 As Exception
                    AccWin.AccTools.Common.ReportErrors(ex3, "Tls11", True)
                    ServicePointManager.SecurityProtocol = SecurityProtocolType.Ssl3 Or SecurityProtocolType.Tls
                End Try
            End Try
        End Try

        DorraTia.WaitMessage.Show("در حال جستجوی بانک‌های اطلاعاتی...", "")


        AccWin.AccTools.SharedData.CurDBServer = My.Settings.DataBaseServer
        AccWin.AccTools.SharedData.CurDBUser = My.Settings.DataBaseUser
        ' The stored password is decoded with DeCode, and btnClick writes it back with EnCode.
        AccWin.AccTools.SharedData.CurDBPass = AccWin.AccTools.AccConfigurationValues.DeCode(My.Settings.DataBasePass)
        AccWin.AccTools.SharedData.CurUseSQLUser = My.Settings.DataBaseSQLUser
        AccWin.AccTools.SharedData.CurDBUser = My.Settings.DataBaseUser

        If My.Application.CommandLineArgs.Count > 0 Then
            For Counter = 0 To My.Application.CommandLineArgs.Count - 1
                ' Arguments are matched case-insensitively: -N123 sets LastChangeScript to 123 and
                ' -Y1401 sets CurYear to 1401; a non-numeric value shows a message and leaves the
                ' field as it was.
                If My.Application.CommandLineArgs.Item(Counter).StartsWith("-") Then
                    If My.Application.CommandLineArgs.Item(Counter).ToUpper.StartsWith("-N") Then
                        If Not Integer.TryParse(My.Application.CommandLineArgs.Item(Counter).Substring(2), LastChangeScript) Then
                            DorraTia.DalsaTor.Show("مقداری عددی قابل شناسایی نیست. مقدار اشتباه:" & My.Application.CommandLineArgs.Item(Counter).Substring(2))
                        End If
                    ElseIf My.Application.CommandLineArgs.Item(Counter).ToUpper.StartsWith("-Y") Then
                        If Not Integer.TryParse(My.Application.CommandLineArgs.Item(Counter).Substring(2), CurYear) Then
                            DorraTia.DalsaTor.Show("مقداری عددی قابل شناسایی نیست. مقدار اشتباه:" & My.Application.CommandLineArgs.Item(Counter).Substring(2))
                        End If
                    End If
                End If
            Next
        End If

        Dim Cn As SqlClient.SqlConnection = AccWin.AccTools.PublicValues.GetConnection("master", 15)
        ' For a default instance InstanceName is NULL, so the concatenation is NULL and COALESCE
        ' falls back to SQLServerAgent; a named instance gives SQLAgent$ followed by its name.
        Dim QCOM As New SqlClient.SqlCommand("DECLARE @agent NVARCHAR(512);" &
                                               "SELECT @agent = COALESCE(N'SQLAgent$' + CONVERT(SYSNAME, SERVERPROPERTY('InstanceName')), N'SQLServerAgent');" &
                                               "EXEC xp_servicecontrol N'START', @agent;" &
                                               "EXEC master.dbo.xp_servicecontrol 'QueryState', @agent;", Cn)
        QCOM.CommandTimeout = QCOM.Connection.ConnectionTimeout
        Try
            If Cn.State = System.Data.ConnectionState.Closed Then Cn.Open()
            AgentStarted = QCOM.ExecuteScalar().ToString.StartsWith("Run")
        Catch ex As Exception
            AccWin.AccTools.Common.ReportErrors(ex, "", True)
            ' Network and permission errors are only reported; any other failure retries with just
            ' the state query, and if that also fails the load stops, leaving btnDelete hidden.
            If Not ex.Message.StartsWith("A network-related or instance-specific error occurred") AndAlso Not ex.Message.StartsWith("The EXECUTE permission was denied") Then
                Try
                    QCOM.CommandText = "DECLARE @agent NVARCHAR(512);" &
                                       "SELECT @agent = COALESCE(N'SQLAgent$' + CONVERT(SYSNAME, SERVERPROPERTY('InstanceName')), N'SQLServerAgent');" &
                                       "EXEC master.dbo.xp_servicecontrol 'QueryState', @agent;"
                    AgentStarted = QCOM.ExecuteScalar().ToString.StartsWith("Run")
                Catch ex2 As Exception
                    Cursor = Cursors.Default
                    DorraTia.WaitMessage.Hide()
                    DorraTia.DalsaTor.Show("امکان اجرای برنامه وجود ندارد." & vbCrLf & "مشکلی در ارتباط با دیتابیس وجود دارد." & vbCrLf & vbCrLf & ex2.Message, "عدم امکان ادامه")
                    AccWin.AccTools.Common.ReportErrors(ex2, "", True)
                    Exit Sub
                End Try
            End If

        Finally
            Cn.Close()
            QCOM.Dispose()
        End Try
        Dim DBS As String = My.Settings.DataBaseServer.ToLower
        Dim ServerName As String = "MSSQLSERVER"
        ' For a server such as pc\sqlexpress the service name becomes MSSQL$SQLEXPRESS and DBS
        ' becomes pc; without a backslash the default MSSQLSERVER is used.
        If DBS.IndexOf("\") > 0 Then
            ServerName = "MSSQL$" & DBS.Substring(DBS.IndexOf("\") + 1).ToUpper
            DBS = DBS.Substring(0, DBS.IndexOf("\"))
        End If
        ' Services are checked only when the server is this computer; for a remote server both
        ' flags are simply set.
        If My.Computer.Name.ToLower = DBS OrElse DBS = "(local)" OrElse DBS = "." Then
            Try
                Dim s() As ServiceProcess.ServiceController
                If DBS = "(local)" Then
                    s = ServiceProcess.ServiceController.GetServices
                Else
                    s = ServiceProcess.ServiceController.GetServices(DBS)
                End If
                Dim Service As ServiceProcess.ServiceController = Nothing
                For Each Service In s
                    If Service.ServiceName.ToUpper = ServerName Then
                        If Service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            DorraTia.WaitMessage.Show("اجرای برنامه SQL Server", "")
                            Service.Start()
                            ' Start only requests the service; WaitForStatus blocks until it
                            ' reports Running, and a one-second pause follows before the list is
                            ' built.
                            Service.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running)
                            System.Threading.Thread.Sleep(1000)
                            DorraTia.WaitMessage.Hide()
                        End If
                        ServerStarted = True
                        Exit For
                    End If
                Next

                ServerStarted = True

            Catch ex As Exception
                Cursor = Cursors.Default
                DorraTia.WaitMessage.Hide()
                AccWin.AccTools.Common.ReportErrors(ex, "", True)
                DorraTia.DalsaTor.Show("امکان اجرای برنامه وجود ندارد." & vbCrLf & "با پشتیبانی تماس بگیرید." & vbCrLf & vbCrLf & ex.Message, "عدم امکان ادامه")
                Exit Sub
            End Try
        Else
            ServerStarted = True
            AgentStarted = True
        End If
        DorraTia.WaitMessage.Hide()
        btnDelete.Visible = True

    End Sub

    ''' <summary>
    ''' A plain click first restores any button left disabled by an earlier Shift-click, so at most
    ''' one button stays marked for btnDelete_Click.
    ''' </summary>
    Private Sub btnClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim MyButton As RadButton = CType(sender, RadButton)
        Dim b As RadButton
        For Each b In pnlMain.Controls
            If Not b.Enabled Then
                b.Text = CType(b.Tag, DatabaseInfo).Text
                b.Enabled = True
                b.Height = 45
                b.BackColor = Color.Empty
                b.ForeColor = Color.FromArgb(21, 66, 139)
            End If
        Next

        MyButton.Enabled = False
        ' A Shift-click leaves without the Finally below, so the button stays disabled; without
        ' Alt it also grows to 80 pixels, the height btnDelete_Click uses to find the selected
        ' database, and with Alt it keeps its normal look and height.
        If My.Computer.Keyboard.ShiftKeyDown Then
            If My.Computer.Keyboard.AltKeyDown Then
                MyButton.BackColor = Color.Empty
                MyButton.ForeColor = Color.FromArgb(21, 66, 139)
                MyButton.Text = CType(MyButton.Tag, DatabaseInfo).Text
            Else
                MyButton.BackColor = Color.LightSalmon
                MyButton.ForeColor = Color.Brown
                MyButton.Text = CType(MyButton.Tag, DatabaseInfo).Text + vbCrLf + CType(MyButton.Tag, DatabaseInfo).Name + vbCrLf + CType(MyButton.Tag, DatabaseInfo).Path
                MyButton.Height = 80
            End If
            Exit Sub
        End If
        Try
            ' OrElse stops at the first setting that cannot be written, so a failure leaves the
            ' remaining settings in this file unchanged and aborts the launch.
            If Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath + "\AccWinStartup.exe.config", "DataBaseServer", AccWin.AccTools.SharedData.CurDBServer) _
            OrElse Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath + "\AccWinStartup.exe.config", "DataBasePass", AccWin.AccTools.AccConfigurationValues.EnCode(AccWin.AccTools.SharedData.CurDBPass)) _
            OrElse Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath + "\AccWinStartup.exe.config", "DataBaseSQLUser", AccWin.AccTools.SharedData.CurUseSQLUser) _
            OrElse Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath + "\AccWinStartup.exe.config", "DataBaseUser", AccWin.AccTools.SharedData.CurDBUser) Then
                DorraTia.DalsaTor.Show("بروز مشکل در تغییر فایل تنظیمات شروع." & vbCrLf & "لطفاً با پشتیبانی سیستم تماس بگیرید.", "خطای پیش بینی نشده")
                Exit Sub
            End If
            ' These settings are copied without checking the result, so a failure here does not
            ' stop the launch.
            DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath + "\AccWinStartup.exe.config", "RDB", My.Settings.RDB)
            DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath + "\AccWinStartup.exe.config", "Rsvr", My.Settings.RSvr)
            DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath + "\AccWinStartup.exe.config", "RUsr", My.Settings.RUsr)
            DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath + "\AccWinStartup.exe.config", "RPass", My.Settings.RPass)
            DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath + "\AccWinStartup.exe.config", "RShow", My.Settings.RPass)
            ' AccWin.exe.config receives the chosen database name along with the current server
            ' credentials before the program is started.
            If Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath + "\AccWin.exe.config", "DataBaseName", CType(MyButton.Tag, DatabaseInfo).Name) _
            OrElse Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath + "\AccWin.exe.config", "DataBaseServer", AccWin.AccTools.SharedData.CurDBServer) _
            OrElse Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath + "\AccWin.exe.config", "DataBasePass", AccWin.AccTools.AccConfigurationValues.EnCode(AccWin.AccTools.SharedData.CurDBPass)) _
            OrElse Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath + "\AccWin.exe.config", "DataBaseSQLUser", AccWin.AccTools.SharedData.CurUseSQLUser) _
            OrElse Not DorraTia.Tools.ChangeApplicationSetting(Application.StartupPath + "\AccWin.exe.config", "DataBaseUser", AccWin.AccTools.SharedData.CurDBUser) Then
                DorraTia.DalsaTor.Show("بروز مشکل در تغییر فایل تنظیمات. " & vbCrLf & "لطفاً با پشتیبانی تماس بگیرید.", "خطای پیش بینی نشده")
                Exit Sub
            End If
            btnOk_Click(sender, e)
            MyButton.Enabled = True
        Catch ex As Exception
            AccWin.AccTools.Common.ReportErrors(ex, "", True)
        Finally
            MyButton.Enabled = True
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' cbUse64bit chooses between the two executables, and -N is passed on only when a positive
    ''' value came from the command line.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim P As New Process
        P.StartInfo.UseShellExecute = True
        If cbUse64bit.Checked Then
            P.StartInfo.FileName = "AccWin.exe"
        Else
            P.StartInfo.FileName = "AccWin32.exe"
        End If
        ' The program is looked for beside AccWinStartup.exe, whatever the current folder.
        P.StartInfo.FileName = IO.Path.Combine(Application.StartupPath, P.StartInfo.FileName)
        If LastChangeScript > 0 Then P.StartInfo.Arguments = "-N" & LastChangeScript Else P.StartInfo.Arguments = String.Empty
        P.StartInfo.CreateNoWindow = False
        P.Start()
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        CreateNewDatabase.Owner = Me
        ' The list is rebuilt after the dialog closes so that a newly created database appears.
        CreateNewDatabase.ShowDialog()

        ReffreshList()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim Btn As RadButton = Nothing
        Dim b As RadButton
        ' The database to delete is the one whose button a Shift-click enlarged to 80 pixels in
        ' btnClick.
        For Each b In pnlMain.Controls
            If b.Height = 80 Then Btn = b : Exit For
        Next
        If Btn Is Nothing Then
            DorraTia.DalsaTor.Show("هیچیک از <RED>شرکت/واحدها</RED> انتخاب نشده است." & vbCrLf & vbCrLf & "توضیح: برای انتخاب، ضمن نگه داشتن کلید  Shift شرکت/واحد مورد نظر را با موس انتخاب نمایید.", "انتخاب کنید")
            Exit Sub
        End If




        Dim msg As String = "آیا می‌خواهید شرکت/واحد <B>«" & CType(Btn.Tag, DatabaseInfo).Text & "»</B> را <RED>حذف</RED> نمایید؟"


        ' Holding Alt when the question opens adds the button's tooltip details to it.
        If My.Computer.Keyboard.AltKeyDown Then
            msg &= vbCrLf + vbCrLf + "<GRN>" + ttipMain.GetToolTip(Btn) + "</GRN>"
        End If
        If DorraTia.DalsaTor.Show(msg, "دقت کنید", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        Cursor = Cursors.WaitCursor
        Dim cnMain As SqlClient.SqlConnection = AccWin.AccTools.PublicValues.GetConnection("master", 15)
        ' Counts sessions of the program named AccWin in this database; deletion goes ahead only
        ' when there are none.
        Dim cmdMain As New SqlClient.SqlCommand("select COUNT(*) from [master].[sys].[sysprocesses] where dbid>0 and db_name(dbid)=@DbName AND program_name='AccWin'", cnMain)
        cmdMain.Parameters.AddWithValue("@DbName", CType(Btn.Tag, DatabaseInfo).Name)
        cmdMain.CommandTimeout = cmdMain.Connection.ConnectionTimeout
        Try
        cnMain.Open()

        Dim R As Object = cmdMain.ExecuteScalar()
        If R Is DBNull.Value OrElse CInt(R) <= 0 Then
            ' SINGLE_USER WITH ROLLBACK IMMEDIATE ends any remaining sessions so the detach or
            ' drop can proceed.
            cmdMain.CommandText = "ALTER DATABASE [" & CType(Btn.Tag, DatabaseInfo).Name.Replace("]", "]]") & "] SET SINGLE_USER WITH ROLLBACK IMMEDIATE"
            cmdMain.ExecuteNonQuery()
            ' The keys are read after the confirmation closes: holding Ctrl, Alt and Shift then
            ' drops the database, otherwise sp_detach_db detaches it and leaves its files in
            ' place.
            If My.Computer.Keyboard.AltKeyDown AndAlso My.Computer.Keyboard.ShiftKeyDown AndAlso My.Computer.Keyboard.CtrlKeyDown Then
                cmdMain.CommandText = "DROP DATABASE [" & CType(Btn.Tag, DatabaseInfo).Name.Replace("]", "]]") & "]"
            Else
                cmdMain.CommandText = "exec sp_detach_db @DbName, 'true'"
            End If
            Try
                cmdMain.ExecuteNonQuery()
            Catch ex As Exception
                DorraTia.azExceptionShow.Show(ex, "", "خطا در ارتباط با SQL Server")
                AccWin.AccTools.Common.ReportErrors(ex, "", True)
                Exit Try
            Finally
                ' The connection is closed and its pool cleared before ReffreshList, which opens
                ' its own connection.
                cnMain.Close()
                Data.SqlClient.SqlConnection.ClearPool(cnMain)
                Cursor = Cursors.Default
            End Try
            ReffreshList()
        Else
            DorraTia.DalsaTor.Show("<B><RED>واحد انتخاب شده باز است.</RED></B>" & vbCr & vbCr & "<B>برای حذف همه باید از سیستم حسابداری خارج شوند.</B>", "امکان حذف نیست")
        End If
        Finally
            cnMain.Close()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub Main_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If FirstPaint Then
            FirstPaint = False
        End If
    End Sub


    ''' <summary>
    ''' Shows only the buttons tagged with the given year, renumbers their access keys, and sizes
    ''' the form with the same formula as ReffreshList plus 85 pixels while lblErrors is visible.
    ''' </summary>
    Private Sub ShowYear(ByVal Year As Integer)
        Dim TotalDisplayedButtons As Integer = 0
        Dim N As Integer
        For Each Btn As RadButton In pnlMain.Controls
            Btn.Visible = CType(Btn.Tag, DatabaseInfo).Year = Year
            If Btn.Visible Then
                TotalDisplayedButtons += 1
            End If
        Next
        ShowAltKeys()
        If TotalDisplayedButtons > 0 Then
            N = 135 + (TotalDisplayedButtons + 1) * 45
            If lblErrors.Visible Then N += 85
            If N > 550 Then N = 550
            If N < 350 Then N = 350

        Else
            N = 350
        End If
        If (Height <> N) Then Height = N


        ' Storing the year lets the two selection handlers skip ShowYear when the chosen year is
        ' already shown.
        CurYear = Year
    End Sub

    ''' <summary>
    ''' cbYears and lstYears both call ShowYear, and each compares against CurYear so that selecting
    ''' the year already shown does nothing.
    ''' </summary>
    Private Sub cbYears_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbYears.SelectedIndexChanged
        If CurYear <> cbYears.SelectedItem Then
            ShowYear(cbYears.SelectedItem)
        End If
    End Sub

    ''' <summary>
    ''' Carries per-database values from ReffreshList to the buttons: the database name, the year
    ''' from its name, the label text and the path of its first file.
    ''' </summary>
    Public Structure DatabaseInfo
        Dim Name As String
        Dim Year As Integer
        Dim Text As String
        Dim Path As String
    End Structure

    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' ReffreshList selects the last year, so the previous index is restored afterwards, or the
        ' last index when fewer years remain.
        Dim OldIndex As Integer = cbYears.SelectedIndex
        ReffreshList()
        If cbYears.Items.Count <= OldIndex Then
            cbYears.SelectedIndex = cbYears.Items.Count - 1
        Else
            cbYears.SelectedIndex = OldIndex
        End If
    End Sub

    Private Sub btnSelectDBServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectDBServer.Click
        ' Ignored while a refresh is running, since changing the server would replace the
        ' connection the refresh is using.
        If Refreshing Then Return
        Dim DatasourceForm As New AccWin.AccTools.SelectDatasource
        DatasourceForm.DBServer = AccWin.AccTools.SharedData.CurDBServer
        DatasourceForm.DBSQLPassword = AccWin.AccTools.SharedData.CurDBPass
        ' The sa option is preset only when SQL authentication is in use and the user name is sa
        ' in any letter case.
        DatasourceForm.DBSQLSA = AccWin.AccTools.SharedData.CurUseSQLUser AndAlso AccWin.AccTools.SharedData.CurDBUser.ToLower = "sa"
        DatasourceForm.DBSQLUser = AccWin.AccTools.SharedData.CurDBUser
        If DatasourceForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            AccWin.AccTools.SharedData.CurDBServer = DatasourceForm.DBServer
            AccWin.AccTools.SharedData.CurDBPass = DatasourceForm.DBSQLPassword
            ' Both the sa option and a named SQL user are SQL authentication; only the Windows
            ' option gives an empty final user.
            AccWin.AccTools.SharedData.CurUseSQLUser = DatasourceForm.DBSQLUserFinal <> ""
            AccWin.AccTools.SharedData.CurDBUser = DatasourceForm.DBSQLUser
            ReffreshList()
        End If
        DatasourceForm.Dispose()
    End Sub

    Private Sub Main_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' The tooltips are active only while Ctrl, Alt and Shift are all held; the same rule is
        ' applied on KeyDown and KeyUp.
        ttipMain.Active = e.Alt AndAlso e.Shift AndAlso e.Control
    End Sub

    Private Sub Main_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ttipMain.Active = e.Alt AndAlso e.Shift AndAlso e.Control
    End Sub

    Private Sub lstYears_SelectedIndexChanged(ByVal sender As Object, ByVal e As PositionChangedEventArgs) Handles lstYears.SelectedIndexChanged
        If lstYears.SelectedItem IsNot Nothing AndAlso CurYear <> lstYears.SelectedItem.Text Then
            ShowYear(CInt(lstYears.SelectedItem.Text))
        End If
    End Sub

    ''' <summary>
    ''' The list is first built here, after the form is shown; on success the combo box is set to
    ''' CurYear, which may have come from a -Y argument.
    ''' </summary>
    Private Sub Main_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not ReffreshList() Then
            DorraTia.DalsaTor.Show("در نمایش لیست واحدهای موجود وضعیت خطا روی داده است." & vbCr & "لطفا کلید بازسازی را بزنید و در صورت نمایش مجدد این پیغام از پشتیبانی کمک بگیرید.")
        Else
            If CurYear <> cbYears.SelectedItem Then
                cbYears.SelectedItem = CurYear
            End If

        End If
    End Sub

    ''' <summary>
    ''' The button text names the order the next click will switch to; the click then rebuilds the
    ''' list through btnRefresh.
    ''' </summary>
    Private Sub btnSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSort.Click
        If Not Me.Visible Then Exit Sub
        If SortByName Then
            btnSort.Text = "به &ترتیب نام انگلیسی"
        Else
            btnSort.Text = "به &ترتیب تاریخ ایجاد"
        End If
        SortByName = Not SortByName
        btnRefresh.PerformClick()


    End Sub

End Class
