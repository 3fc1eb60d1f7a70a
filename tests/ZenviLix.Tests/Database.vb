' Creates a fresh, uniquely named SQL Server database per fixture, builds it from the program's
' Create_Database.sql script, and seeds the settings and accounts the order and remainder tests
' use; Dispose drops it. Run executes a statement on a connection the caller has opened. Scalar
' opens its own connection to this database for each query.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' A company database on this machine's SQL Server stand-in (stubs/SqlServer), made from the
''' program's schema script, with the accounts the orders below use.
''' </summary>
Public Class Database
    Implements IDisposable
    ''' <summary>
    ''' Incremented with Interlocked so fixtures made in parallel in one process get different
    ''' names; the process ID in the name keeps concurrent test runs apart.
    ''' </summary>
    Private Shared Made As Integer
    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), "..", ".."))
    ''' <summary>
    ''' Pooling is off, so closed connections end their sessions instead of lingering on the
    ''' database when it is dropped.
    ''' </summary>
    Public Const Server As String = "Data Source=(local);User ID=sa;Password=sa;Pooling=false;"
    Public ReadOnly ConnStr As String
    Private ReadOnly Name As String

    Public Sub New()
        ' start.sh runs to completion before any connection is tried.
        Dim Start = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(Root, "stubs", "SqlServer", "start.sh") & """") With {.UseShellExecute = False})
        Start.WaitForExit()
        Name = "ZenviLixTest" & Process.GetCurrentProcess.Id & "_" & Threading.Interlocked.Increment(Made)
        ConnStr = Server & "Initial Catalog=" & Name
        Using Conn As New SqlConnection(Server)
            Conn.Open()
            Run(Conn, "CREATE DATABASE [" & Name & "]")
            Conn.ChangeDatabase(Name)
            Dim Script = File.ReadAllText(Path.Combine(Root, "010_AccWinAccTools", "src", "My", "Resources", "Create_Database.sql"))
            ' GO is a batch separator for SQL tools, not T-SQL, so the script is cut on lines
            ' holding only GO and each nonblank piece runs as its own batch.
            For Each Batch In Regex.Split(Script, "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If Batch.Trim <> "" Then Run(Conn, Batch)
            Next
            ' OrdersTests expects a new order's RequestUnit to be this unit, 7.
            Run(Conn, "INSERT INTO AppSetting (Name, TheValue, UserID) VALUES ('Company.SellFactor.Unit', '7', 0), ('Company.SellFactor.UnitMultiply', '1000', 0)")
            ' Orders looks its codes up among the details under control 0; Remainder by total, control and detail code.
            Run(Conn, "INSERT INTO AccTotal (Code, Title) VALUES ('1', N'Debtors')")
            Run(Conn, "INSERT INTO AccControl (Code, Title) VALUES ('10', N'Customers')")
            Run(Conn, "INSERT INTO AccDetail (Code, Title) VALUES ('501', N'Order desk'), ('601', N'Seller'), ('701', N'Buyer')")
            ' Every detail, including 501, 601 and 701, is linked to control 0.
            Run(Conn, "INSERT INTO AccControlDetail (ControlID, DetailID) SELECT 0, ID FROM AccDetail")
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Using Conn As New SqlConnection(Server)
            Conn.Open()
            ' SINGLE_USER WITH ROLLBACK IMMEDIATE first ends any other session on the database,
            ' since DROP DATABASE fails while it is in use.
            Run(Conn, "ALTER DATABASE [" & Name & "] SET SINGLE_USER WITH ROLLBACK IMMEDIATE; DROP DATABASE [" & Name & "]")
        End Using
    End Sub

    Public Sub Run(ByVal Conn As SqlConnection, ByVal Sql As String)
        Using Cmd As New SqlCommand(Sql, Conn)
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Scalar(ByVal Sql As String) As Object
        Using Conn As New SqlConnection(ConnStr), Cmd As New SqlCommand(Sql, Conn)
            Conn.Open()
            Return Cmd.ExecuteScalar
        End Using
    End Function
End Class
