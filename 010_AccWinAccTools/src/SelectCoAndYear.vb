' Lets the user pick an accounting database on a SQL Server instance and returns its name and
' caption through SelectedDataBase and SelectedDataBaseName, with DialogResult OK. Load copies the
' connection settings from SharedData. The first Paint or Shown then calls ReffreshList, which
' reads the database list from master and adds one button for each database whose Acc table for
' the chosen Type has rows and which has a company name setting. A button click reads the
' DatabaseInfo kept in its Tag and closes the form. The refresh button and the server dialog run
' the listing again, and the Refreshing flag keeps it from running twice at once.
Imports System.Data.SqlClient
Imports AccWinData
Imports Telerik.WinControls.UI

Public Class SelectCoAndYear
    Inherits BaseFormRad

    ''' <summary>
    ''' Data for one button: Name is the database name, Year is parsed from that name, and Text is
    ''' the caption that is shown and returned.
    ''' </summary>
    Structure DatabaseInfo
        Dim Name As String
        Dim Year As Integer
        Dim Text As String
    End Structure

    Private SelectedDataBaseValue As String
    Private TypeValue As Integer
    Private SelectedDataBaseNameValue As String
    Private DBServerValue As String
    Private DBUserValue As String
    Private DBPassValue As String
    Private DBSQLUserValue As Boolean
    ''' <summary>
    ''' Filled in for each database inside the loop. Because it is a structure, assigning it to a
    ''' Tag boxes a copy, so each button keeps its own values.
    ''' </summary>
    Private DBInfo As DatabaseInfo
    Private FirstPaint As Boolean = True
    ''' <summary>
    ''' Set while the list is being built. DoEvents in the loop lets clicks run during that time,
    ''' and this flag makes those handlers return early.
    ''' </summary>
    Private Refreshing As Boolean = False
    ''' <summary>
    ''' Type 1 and 2 each pick a table and a title word, and any other value picks the third one.
    ''' The same rule is used again in the per-database Count query.
    ''' </summary>
    Public Sub New(ByVal Type As Integer)
        InitializeComponent()

        TypeValue = Type

        Me.Text = "انتخاب شركت/واحد حسابداري جهت دریافت اطلاعات " & IIf(TypeValue = 1, "سفارشات", IIf(TypeValue = 2, "فروش", "انبار"))
    End Sub
    ''' <summary>
    ''' The actual database name of the chosen button. Cancel sets it to an empty string.
    ''' </summary>
    Public Property SelectedDataBase() As String
        Get
            Return SelectedDataBaseValue
        End Get
        Set(ByVal Value As String)
            SelectedDataBaseValue = Value
        End Set
    End Property
    ''' <summary>
    ''' The caption of the chosen button, made of the company name, year and row count.
    ''' </summary>
    Public Property SelectedDataBaseName() As String
        Get
            Return (SelectedDataBaseNameValue)
        End Get
        Set(ByVal Value As String)
            SelectedDataBaseNameValue = Value
        End Set
    End Property
    Public Property DBServer() As String
        Get
            Return (DBServerValue)
        End Get
        Set(ByVal Value As String)
            DBServerValue = Value
        End Set
    End Property
    Public Property DBUser() As String
        Get
            Return (DBUserValue)
        End Get
        Set(ByVal Value As String)
            DBUserValue = Value
        End Set
    End Property
    Public Property DBPass() As String
        Get
            Return (DBPassValue)
        End Get
        Set(ByVal Value As String)
            DBPassValue = Value
        End Set
    End Property
    Public Property DBSQLUser() As Boolean
        Get
            Return (DBSQLUserValue)
        End Get
        Set(ByVal Value As Boolean)
            DBSQLUserValue = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs before the first Paint or Shown, so the list is always loaded with these settings.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles MyBase.Load

        DBServer = SharedData.CurDBServer
        DBUser = SharedData.CurDBUser
        DBPass = SharedData.CurDBPass
        DBSQLUser = SharedData.CurUseSQLUser

    End Sub

    Private Sub ReffreshList()
        Dim YearValue As Integer, ExecuteTime As Long

        ' Returns early when a refresh is already running, for example when a click is handled
        ' during the loop's DoEvents.
        If Refreshing Then
            Return
        End If

        Dim MyDT As New dsApplication.DatabasesDataTable

        ExecuteTime = Now.Ticks

        Dim Conx As SqlConnection = PublicValues.GetConnection("master", DBServer, DBUser, DBPass, DBSQLUser, 15)
        Dim Cmd As New SqlCommand("SELECT Name, 0 as db_size, '' as owner, dbid, crdate as created, status, cmptlevel as Compatibility_level, FileName FROM master.dbo.sysdatabases where version is null or version>0", Conx)

        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        Cmd.CommandType = CommandType.Text

        Dim ButtonWidth As Integer = 0
        Dim ButtonHeight As Integer = 0
        Dim ButtonCount As Integer = 0

        Me.Cursor = Cursors.WaitCursor
        DorraTia.WaitMessage.Show("لطفاً صبر نمایید", "")
        Try
            ' When the test fails, the method returns with the connection still closed, and the
            ' Finally below clears the wait cursor and message.
            If Not Common.TestSQLConnection(DBServer, DBPass, DBUser) Then
                Return
            End If

            Conx.Open()
        Catch ex As System.Data.SqlClient.SqlException
            Common.ReportErrors(ex, "", True)
            DorraTia.azExceptionShow.Show(ex, "", "خطا در ارتباط با SQL Server")
            Return
        Catch ex As System.Exception
            Common.ReportErrors(ex, "", True)
            DorraTia.azExceptionShow.Show(ex, "", "خطا در ارتباط با SQL Server")
            Return
        Finally
            ' These are cleared here only when opening failed. On success they stay up until the
            ' second Finally, after the list is built.
            If Conx.State <> ConnectionState.Open Then
                Me.Cursor = Cursors.Default
                DorraTia.WaitMessage.Hide()
            End If
        End Try


        Refreshing = True
        pnlMain.Controls.Clear()

        Dim ButtonMargin As New Padding(3)

        Try
            ' With CloseConnection, the connection closes when the reader finishes. It is opened
            ' again because each database is then queried on this same command.
            MyDT.Load(Cmd.ExecuteReader(CommandBehavior.CloseConnection), LoadOption.OverwriteChanges)
            Conx.Open()

            Cmd.CommandType = CommandType.Text

            MyDT.DefaultView.Sort = "dbid asc"
            For Each Row As DataRowView In MyDT.DefaultView

                With CType(Row.Row, dsApplication.DatabasesRow)

                    ' dbid 1 to 4 are SQL Server's system databases, and names that are empty
                    ' after trimming are skipped.
                    If .name.Trim <> "" AndAlso .dbid > 4 Then

                        Try
                            Dim NewButton As New RadButton

                            DBInfo.Name = .name
                            Dim Parts() As String = .name.Split(" ")
                            ' The default year is used unless the name has more than one
                            ' space-separated part and the last one is numeric. For example, "Acc
                            ' 1399" gives 1399, and "Acc" keeps 1385.
                            YearValue = 1385

                            If Parts.Length > 1 And IsNumeric(Parts(Parts.Length - 1)) Then
                                YearValue = Integer.Parse(Parts(Parts.Length - 1))
                            End If

                            Try
                                ' Any "]" is doubled so the name stays a single bracketed
                                ' identifier. If the table is missing or the query fails, the
                                ' catch skips the database, and a count of zero skips it too.
                                Cmd.CommandText = "Use [" & .name.Replace("]", "]]") & "];select Count(*) from dbo.Acc" & _
                                    IIf(TypeValue = 1, "SellFactor", IIf(TypeValue = 2, "Factor", "Warehouse")) & _
                                     " WITH(NOLOCK)"

                                Dim Cnt As Integer = Cmd.ExecuteScalar
                                If Cnt <= 0 Then
                                    Continue For
                                End If

                                DBInfo.Year = YearValue

                                Cmd.CommandText = "Use [" & .name.Replace("]", "]]") & "];select TheValue from dbo.AppSetting where [Name]='Company.SysName'"
                                ' This check reopens the connection if it has been closed since
                                ' the previous query.
                                If Conx.State = ConnectionState.Closed Then
                                    Conx.Open()
                                End If

                                Dim CoText As String = Cmd.ExecuteScalar
                                ' An empty company name skips the database. A failure while
                                ' reading the setting also ends in the catch, which skips it.
                                If CoText.Length <= 0 Then
                                    Continue For
                                End If

                                ' For example, a company name, year 1399 and 12 rows give a
                                ' caption with the name, the year and a count of 12.
                                DBInfo.Text = CoText & " سال " & YearValue & " - (تعداد " & Cnt & ")"

                                NewButton.Tag = DBInfo

                            Catch ex As Exception
                                'nothing
                                Continue For
                            End Try

                            NewButton.Visible = True

                            If NewButton.Visible Then
                                ButtonCount += 1
                            End If

                            NewButton.Text = DBInfo.Text
                            NewButton.Padding = ButtonMargin

                            NewButton.Height = 30

                            ButtonHeight += 1

                            NewButton.Font = New Font(Me.Font.FontFamily, Me.Font.Size, FontStyle.Bold, Me.Font.Unit)
                            NewButton.Dock = DockStyle.Top
                            NewButton.TextAlignment = ContentAlignment.MiddleCenter

                            AddHandler NewButton.Click, AddressOf btnClick

                            Dim Text2 As String = ""

                            ' A failure to build the creation-date details is reported but does
                            ' not stop the button from being added.
                            Try
                                Dim d As New DorraTia.PersianDate(.created)
                                Text2 = "نام انگلیسی:" & .name & _
                                                vbNewLine & "مسیر فایل:" & .FileName & _
                                                vbNewLine & "نسخه:" & .compatibility_level & _
                                                vbNewLine & "تاریخ ایجاد:" & d.GetDateTime(False, True)
                            Catch ex As Exception
                                Common.ReportErrors(ex, False, True)
                                DorraTia.azExceptionShow.Show(ex, "", "")
                            Finally
                            End Try

                            pnlMain.Controls.Add(NewButton)
                            ' Lets the panel show each button as it is added. This is also why the
                            ' Refreshing guard is needed.
                            System.Windows.Forms.Application.DoEvents()

                            NewButton.Select()
                        Catch ex As System.Exception
                            'nothing
                        Finally

                        End Try
                    End If

                End With

            Next

        Finally
            Refreshing = False
            Conx.Close()
            ' Clears the pool for this connection string, so the next refresh opens fresh
            ' connections after the server or credentials change.
            SqlConnection.ClearPool(Conx)
            Me.Cursor = Cursors.Default
            DorraTia.WaitMessage.Hide()
        End Try

        If ButtonCount > 0 Then
            ' Each button adds 38 pixels on top of 135, with one extra slot, up to 550. For
            ' example, 3 buttons give 135 + 4 × 38 = 287, and 11 buttons give 591, which is capped
            ' to 550. With no buttons the height is 300.
            Me.Height = 135 + ((ButtonCount + 1) * 38)
            If Me.Height > 550 Then
                Me.Height = 550
            End If
        Else
            Me.Height = 300
        End If

    End Sub

    Private Sub btnClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Btn As RadButton = CType(sender, RadButton)
        Try
            ' Every button that was added had its Tag set first, because a failed query goes to
            ' the next database before the button is set up.
            SelectedDataBase = CType(Btn.Tag, DatabaseInfo).Name
            SelectedDataBaseName = CType(Btn.Tag, DatabaseInfo).Text
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Common.ReportErrors(ex, "", True)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Empty strings tell the caller that nothing was chosen, along with the Cancel result.
        SelectedDataBase = ""
        SelectedDataBaseName = ""
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Main_Paint(sender As Object, e As System.EventArgs) Handles MyBase.Paint, MyBase.Shown
        ' The list is loaded when the form first shows or paints, so the form is visible while the
        ' server is queried. Load has already copied the settings by then. Shown is needed because
        ' no Paint comes for the form itself while all of its own surface is covered or off screen,
        ' as when Mono centres it larger than the screen.
        If FirstPaint Then
            ' The flag is cleared before loading so that later Paint or Shown events do not load
            ' the list again.
            FirstPaint = False
            ReffreshList()
        End If
    End Sub

    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        ReffreshList()
    End Sub

    Private Sub btnSelectDBServer_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectDBServer.Click
        ' The server dialog is blocked while a list is being built.
        If Refreshing Then
            Return
        End If
        Dim NexForm As New SelectDatasource
        ' The server, password and SQL-login flag go through the dialog. DBUser keeps the value
        ' copied at Load.
        NexForm.DBServer = DBServer
        NexForm.DBSQLPassword = DBPass
        NexForm.DBSQLSA = DBSQLUser
        If NexForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DBServer = NexForm.DBServer
            DBPass = NexForm.DBSQLPassword
            DBSQLUser = NexForm.DBSQLSA
            ' The list is rebuilt only when the dialog returns OK. On any other result the current
            ' settings and buttons stay as they are.
            ReffreshList()
        End If
        NexForm.Dispose()
    End Sub
End Class
