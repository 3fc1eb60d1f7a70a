Imports System.Data.SqlClient
Imports System.IO
Imports AccWin.AccTools

''' <summary>
''' A company database made by the program's own Common.CreateNewDB on this machine's SQL Server
''' stand-in (stubs/SqlServer), dropped again at the end.
''' </summary>
Public Class CompanyDatabase
    Implements IDisposable
    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), "..", ".."))
    Public Const CompanyName As String = "شرکت آزمایشی"
    Public ReadOnly Name As String = "AccToolsTest" & Process.GetCurrentProcess.Id & "_" & (Environment.TickCount And &HFFFF)

    Public Sub New()
        Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(Root, "stubs", "SqlServer", "start.sh") & """") With {.UseShellExecute = False}).WaitForExit()
        Use()
        Common.CreateNewDB(Name, Path.Combine(Path.GetTempPath, Name), CompanyName)
    End Sub

    ''' <summary>Points the shared connection settings at this database.</summary>
    Public Sub Use()
        SharedData.CurDBServer = "(local)"
        SharedData.CurDBUser = "sa"
        SharedData.CurDBPass = "sa"
        SharedData.CurUseSQLUser = True
        SharedData.CurDBFilename = ""
        SharedData.CurDataBase = Name
        SharedData.MainConnection = PublicValues.GetConnection()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        SharedData.MainConnection.Close()
        SqlConnection.ClearAllPools()
        ' A form may leave a connection of its own open on the database.
        Using Conn = PublicValues.GetConnection("master"), Cmd As New SqlCommand("ALTER DATABASE [" & Name & "] SET SINGLE_USER WITH ROLLBACK IMMEDIATE; DROP DATABASE [" & Name & "]", Conn)
            Conn.Open()
            Cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
