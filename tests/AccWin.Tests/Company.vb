Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports AccWin.AccTools

''' <summary>
''' A company database made by the program's own Common.CreateNewDB on this machine's SQL Server
''' stand-in (stubs/SqlServer), set into the program's settings, and dropped again at the end.
''' </summary>
Public Class Company
    Implements IDisposable
    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), "..", ".."))
    Public ReadOnly Name As String = "AccWinTest" & Process.GetCurrentProcess.Id & " 1392"

    Public Sub New()
        ' What AccWinStartup writes into AccWin.exe.config. Under the test runner Mono's settings
        ' provider finds no entry program, so no config file: the values go in directly.
        Dim Settings = CType(GetType(AccWin.MainForm).Assembly.GetType("AccWin.My.MySettings").GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
        Settings("DataBaseName") = Name
        Settings("DataBasePass") = AccConfigurationValues.EnCode("sa")
        Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(Root, "stubs", "SqlServer", "start.sh") & """") With {.UseShellExecute = False}).WaitForExit()
        SharedData.CurDBServer = "127.0.0.1"
        SharedData.CurDBUser = "sa"
        SharedData.CurDBPass = "sa"
        SharedData.CurUseSQLUser = True
        Common.CreateNewDB(Name, Path.Combine(Path.GetTempPath, Name), "شرکت آزمایشی")
    End Sub

    ''' <summary>Startup.LoadData, as the start calls it after the login, its repair pass let finish.</summary>
    Public Shared Sub LoadData()
        Dim Busy = RepairPass.BusyPoolThreads()
        Startup.LoadData()
        RepairPass.WaitFor(Busy)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The program keeps connections open (LockConnection, FromMain.CorrectErrors): they are
        ' cut off, as on SQL Server.
        SqlConnection.ClearAllPools()
        Using Conn = PublicValues.GetConnection("master"), Cmd As New SqlCommand("ALTER DATABASE [" & Name & "] SET SINGLE_USER WITH ROLLBACK IMMEDIATE; DROP DATABASE [" & Name & "]", Conn)
            Conn.Open()
            Cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
