' Class fixture for the startup tests: starts a local SQL Server, creates two company databases
' whose names end in a year, and drops every database carrying this process's prefix when
' disposed. Make creates a database with one AppSetting row holding the company name under
' Company.SysName; tests call it and Exists to add and check their own databases. Dispose removes
' those as well, because it matches names on the prefix rather than keeping a list.
Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Company databases on this machine's SQL Server stand-in (stubs/SqlServer), each with the
''' AppSetting row the startup window lists a company by.
''' </summary>
Public Class Companies
    Implements IDisposable
    ''' <summary>
    ''' Public so tests can find the built config file under the same root.
    ''' </summary>
    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), "..", ".."))
    Public Const Server As String = "Data Source=127.0.0.1;User ID=sa;Password=1;Initial Catalog=master;Pooling=false;"
    ''' <summary>
    ''' The process ID in the prefix keeps concurrent runs apart and lets Dispose find only this
    ''' run's databases.
    ''' </summary>
    Public ReadOnly Prefix As String = "AwsTest" & Process.GetCurrentProcess.Id

    Public Sub New()
        Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(Root, "stubs", "SqlServer", "start.sh") & """") With {.UseShellExecute = False}).WaitForExit()
        Make(Prefix & "A 1391", "Alpha")
        Make(Prefix & "B 1392", "Beta")
    End Sub

    Public Sub Make(ByVal Name As String, ByVal CoName As String)
        Using Conn As New SqlConnection(Server)
            Conn.Open()
            Run(Conn, "CREATE DATABASE [" & Name & "]")
            ' Later commands on this connection run inside the new database.
            Conn.ChangeDatabase(Name)
            Run(Conn, "CREATE TABLE AppSetting (ID int IDENTITY PRIMARY KEY, [Name] nvarchar(100), TheValue nvarchar(max), UserID int)")
            ' The company name goes in as the @CoName parameter, not spliced into the SQL.
            Run(Conn, "INSERT INTO AppSetting ([Name], TheValue, UserID) VALUES ('Company.SysName', @CoName, 0)", CoName)
        End Using
    End Sub

    Public Function Exists(ByVal Name As String) As Boolean
        Using Conn As New SqlConnection(Server), Cmd As New SqlCommand("SELECT COUNT(*) FROM master.dbo.sysdatabases WHERE name = @CoName", Conn)
            Cmd.Parameters.AddWithValue("@CoName", Name)
            Conn.Open()
            Return CInt(Cmd.ExecuteScalar) > 0
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Using Conn As New SqlConnection(Server), Cmd As New SqlCommand("SELECT name FROM master.dbo.sysdatabases WHERE name LIKE @CoName", Conn)
            Cmd.Parameters.AddWithValue("@CoName", Prefix & "%")
            Conn.Open()
            Dim Names As New List(Of String)
            ' Names are read into a list first, since the connection cannot run the DROP commands
            ' while the reader is open.
            Using R = Cmd.ExecuteReader
                While R.Read : Names.Add(R.GetString(0)) : End While
            End Using
            For Each Name In Names
                ' Ends other sessions, such as the startup window's, so DROP succeeds.
                Run(Conn, "ALTER DATABASE [" & Name & "] SET SINGLE_USER WITH ROLLBACK IMMEDIATE; DROP DATABASE [" & Name & "]")
            Next
        End Using
    End Sub

    Private Sub Run(ByVal Conn As SqlConnection, ByVal Sql As String, Optional ByVal CoName As String = Nothing)
        Using Cmd As New SqlCommand(Sql, Conn)
            ' Only statements that use @CoName are given it.
            If CoName IsNot Nothing Then Cmd.Parameters.AddWithValue("@CoName", CoName)
            Cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
