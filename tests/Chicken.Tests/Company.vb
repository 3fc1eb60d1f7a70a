' Makes a new company database for the tests on the local SQL Server and drops it again at the
' end. The constructor runs the server's start script, points the program's shared connection
' settings at a uniquely named database, and has the program create that database. It then fills
' in the configuration, the current user and the adapters that the screens read from SharedData.
' Run and Table each open their own short-lived connection. Dispose must come last.
Imports System.Data.SqlClient
Imports System.IO
Imports AccWin.AccTools

''' <summary>
''' A company database made by the program's own Common.CreateNewDB on this machine's SQL Server
''' stand-in (stubs/SqlServer), with what the program's start gives the screens (settings, user,
''' connection, the small-lists adapter); dropped again at the end.
''' </summary>
Public Class Company
    Implements IDisposable
    ''' <summary>
    ''' Two folders above the test assembly's folder; the server start script is looked up under it.
    ''' </summary>
    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), "..", ".."))
    ''' <summary>
    ''' Process id plus the low 16 bits of the tick count, so parallel or repeated runs don't share
    ''' a database: process 4120 at tick &amp;H12345 gives CompanyTest4120_9029.
    ''' </summary>
    Public ReadOnly Name As String = "CompanyTest" & Process.GetCurrentProcess.Id & "_" & (Environment.TickCount And &HFFFF)

    Public Sub New()
        ' Blocks until the start script exits, so the server is up before anything connects to it.
        Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(Root, "stubs", "SqlServer", "start.sh") & """") With {.UseShellExecute = False}).WaitForExit()
        SharedData.CurDBServer = "(local)"
        SharedData.CurDBUser = "sa"
        SharedData.CurDBPass = "sa"
        SharedData.CurUseSQLUser = True
        SharedData.CurDBFilename = ""
        SharedData.CurDataBase = Name
        SharedData.MainConnection = PublicValues.GetConnection()
        Common.CreateNewDB(Name, Path.Combine(Path.GetTempPath, Name), "شرکت آزمایشی")
        SharedData.AppConfig = New AccConfigurationValues
        SharedData.AppConfig.Company.TarikhMask = "0000/00/00"
        SharedData.AppConfig.Company.TarikhShamsi = True
        Dim User As New AccIIdentity("مدير سيستم", "")
        PublicValues.CurUser = New PublicValues.UserInfo With {.ID = User.UserID, .Access = User.Access, .Title = User.DisplayName}
        SharedData.daSmallLists = New SqlDataAdapter("SELECT * FROM SmallLists", SharedData.MainConnection)
        ' As AccWin.Startup.Prepare: seconds the new-number notes (TimeMessage) stay.
        AccToolsSettings.WaitMessageTime = 3
        SharedData.daDocHeader = Adapter("AccDocHeader")
        SharedData.daDocItem = Adapter("AccDocItem")
    End Sub

    ''' <summary>The program start's adapter of a whole table (an insert reads its new row back).</summary>
    Private Shared Function Adapter(ByVal Table As String) As SqlDataAdapter
        Dim da As New SqlDataAdapter("SELECT * FROM " & Table, SharedData.MainConnection)
        da.TableMappings.Add("Table", Table)
        Dim cb As New SqlCommandBuilder(da)
        ' The commands are built with column-name parameters while the builder is still attached;
        ' detaching it next stops it from regenerating commands over the edited insert text.
        Dim Insert As SqlCommand = cb.GetInsertCommand(True), Update As SqlCommand = cb.GetUpdateCommand(True), Delete As SqlCommand = cb.GetDeleteCommand(True)
        cb.DataAdapter = Nothing
        da.InsertCommand = Insert
        da.UpdateCommand = Update
        da.DeleteCommand = Delete
        ' The appended SELECT returns the new row by its identity, and FirstReturnedRecord copies
        ' it back into the DataRow, so an inserted row gets its database ID.
        da.InsertCommand.CommandText &= "; SELECT * FROM " & Table & " WHERE ID = SCOPE_IDENTITY()"
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.FirstReturnedRecord
        Return da
    End Function

    Public Sub Run(ByVal Sql As String)
        Using Conn = PublicValues.GetConnection(), Cmd As New SqlCommand(Sql, Conn)
            Conn.Open()
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Table(ByVal Sql As String) As DataTable
        Table = New DataTable
        Using Conn = PublicValues.GetConnection(), da As New SqlDataAdapter(Sql, Conn)
            da.Fill(Table)
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        SharedData.MainConnection.Close()
        SqlConnection.ClearAllPools()
        ' Run from master. SINGLE_USER WITH ROLLBACK IMMEDIATE ends other sessions, so DROP
        ' doesn't fail on a database in use once ClearAllPools has released the pooled
        ' connections.
        Using Conn = PublicValues.GetConnection("master"), Cmd As New SqlCommand("ALTER DATABASE [" & Name & "] SET SINGLE_USER WITH ROLLBACK IMMEDIATE; DROP DATABASE [" & Name & "]", Conn)
            Conn.Open()
            Cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
