' Runs the hand-written typed-adapter members against a local SQL Server in a database made for
' this run. The constructor starts the server with a shell script and creates a database named
' after the process, and Dispose drops it. CreateTable builds a table from a typed DataTable's
' columns, so each test creates only the tables its query reads. The logs test uses a subclass to
' read the adapter's protected select command before and after a failing Fill.
Imports System.Data.SqlClient
Imports System.IO
Imports AccWinData
Imports Xunit

''' <summary>
''' The hand-written adapter members, run against this machine's SQL Server stand-in
''' (stubs/SqlServer), in a database of their own.
''' </summary>
Public Class AdapterTests
    Implements IDisposable
    ''' <summary>
    ''' Two folders up from the test assembly's folder; the server script is found under it.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), "..", ".."))
    Private Const Server As String = "Data Source=127.0.0.1;User ID=sa;Password=1;Pooling=false;Initial Catalog="
    ''' <summary>
    ''' The process ID keeps concurrent runs from sharing a database.
    ''' </summary>
    Private ReadOnly Db As String = "AwdTest" & Process.GetCurrentProcess.Id

    Public Sub New()
        ' Waits for the script to exit so the server is up before CREATE DATABASE.
        Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(Root, "stubs", "SqlServer", "start.sh") & """") With {.UseShellExecute = False}).WaitForExit()
        Run("master", "CREATE DATABASE [" & Db & "]")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' SINGLE_USER WITH ROLLBACK IMMEDIATE ends any other session on the database so DROP is
        ' not refused.
        Run("master", "ALTER DATABASE [" & Db & "] SET SINGLE_USER WITH ROLLBACK IMMEDIATE; DROP DATABASE [" & Db & "]")
    End Sub

    Private Sub Run(ByVal Catalog As String, ByVal Sql As String)
        Using Conn As New SqlConnection(Server & Catalog), Cmd As New SqlCommand(Sql, Conn)
            Conn.Open()
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>A database table with the columns of the typed table.</summary>
    Private Sub CreateTable(ByVal dt As DataTable)
        ' Maps each column type: String to nvarchar(200), Date to datetime, Boolean to bit,
        ' Decimal or Double to decimal(18,4), anything else to bigint.
        Dim Cols = dt.Columns.Cast(Of DataColumn).Select(Function(c) "[" & c.ColumnName & "] " &
            If(c.DataType Is GetType(String), "nvarchar(200)", If(c.DataType Is GetType(Date), "datetime",
            If(c.DataType Is GetType(Boolean), "bit", If(c.DataType Is GetType(Decimal) OrElse c.DataType Is GetType(Double), "decimal(18,4)", "bigint")))))
        Run(Db, "CREATE TABLE [" & dt.TableName & "] (" & String.Join(", ", Cols) & ")")
    End Sub

    <Fact>
    Public Sub ViwChickenFillWithFilterKeepsOnlyMatchingRowsOnce()
        ' Constraints off, so loaded view rows are not checked against the dataset's keys and
        ' relations.
        Dim ds As New dsChicken With {.EnforceConstraints = False}
        CreateTable(ds.Chicken) : CreateTable(ds.AccDocHeader) : CreateTable(ds.AccDocItem)
        For n = 1 To 3
            Run(Db, "INSERT INTO Chicken (ID, Number, DocItemID) VALUES (" & n & ", " & n & ", 0)")
        Next
        Dim da As New dsChickenTableAdapters.viwChickenTableAdapter With {.pConnection = New SqlConnection(Server & Db)}
        ' Of Numbers 1 to 3 only 2 and 3 pass the filter, and the next assert shows each is in the
        ' table once.
        Assert.Equal(2, da.Fill(ds.viwChicken, "Chicken.Number > 1"))
        Assert.Equal({2L, 3L}, ds.viwChicken.Select(Function(r) r.Number).OrderBy(Function(x) x).ToArray())
        ' An empty filter and the overload without one both return all three rows.
        Assert.Equal(3, da.Fill(ds.viwChicken, ""))
        Assert.Equal(3, da.Fill(ds.viwChicken))
        da.pConnection.Dispose()
    End Sub

    ''' <summary>Shows the select text the logs adapter sends.</summary>
    Private Class DocLogs
        Inherits dsLogsTableAdapters.DocTableAdapter
        Public ReadOnly Property SelectText As String
            Get
                ' CommandCollection is protected; this subclass is how the test reads command 0's
                ' text.
                Return CommandCollection(0).CommandText
            End Get
        End Property
    End Class

    <Fact>
    Public Sub LogsNeedChangeDataCapture()
        Dim da As New DocLogs With {.Connection = New SqlConnection(Server & Db)}
        Dim Before = da.SelectText
        ' A new database has no change data capture, so IsEnabled is False, and the connection is
        ' left closed afterwards.
        Assert.False(da.IsEnabled())
        Assert.Equal(ConnectionState.Closed, da.Connection.State)
        ' With capture off the filtered Fill fails in SQL Server; the select text must then be as
        ' before, so the filter is not left in the command.
        Assert.ThrowsAny(Of SqlException)(Function() da.Fill(New dsLogs().Doc, "ID = 1", True))
        Assert.Equal(Before, da.SelectText)
    End Sub
End Class
