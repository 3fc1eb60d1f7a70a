Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports Xunit

''' <summary>
''' A person (AccPersonInfo) and a good (AccWarehouseInfo) inserted with only their own columns,
''' their links to the chart left to the schema's defaults, as another program or a user's own
''' SQL adds them: the program's start loads them after the login, the links unset (Null) as the
''' program's own dialogs leave an unset link.
''' </summary>
Public Class LinkDefaultsTests
    Implements IClassFixture(Of Company)

    Public Sub New(ByVal Db As Company)
    End Sub

    ''' <summary>Logs in, inserts Sql's row and loads the shared lists as the start does.</summary>
    Private Shared Sub StartWith(ByVal Sql As String)
        Startup.Prepare(New String() {})
        Assert.True(Startup.LogIn("مدير سيستم", ""))
        Using Cmd As New SqlCommand(Sql, PublicValues.GetConnection())
            Cmd.Parameters.AddWithValue("@Name", "پیچ و مهره")
            Cmd.Connection.Open()
            Cmd.ExecuteNonQuery()
            Cmd.Connection.Close()
        End Using
        Dim Busy = BusyPoolThreads()
        Startup.LoadData()
        ' The start's repair pass (FromMain.CorrectErrors) runs on the thread pool and keeps the
        ' company in use; it is let start and finish before the company is dropped.
        Dim Started = False, Deadline = Now.AddSeconds(10)
        While Now < Deadline
            If BusyPoolThreads() > Busy Then
                Started = True : Deadline = Now.AddSeconds(60)
            ElseIf Started Then
                Exit While
            End If
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Private Shared Function BusyPoolThreads() As Integer
        Dim Max, Available, Io As Integer
        Threading.ThreadPool.GetMaxThreads(Max, Io)
        Threading.ThreadPool.GetAvailableThreads(Available, Io)
        Return Max - Available
    End Function

    <Fact>
    Public Sub PersonWithItsOwnColumnsLoads()
        Using D As New Dialogs
            StartWith("INSERT INTO AccPersonInfo (Name, Code, Tel1) VALUES (@Name, '001', '021-5555')")
        End Using
        Dim Person = SharedData.dsoAccounts.AccPersonInfo.Single
        Assert.Equal("001", Person.Code)
        Assert.True(Person.IsTotalIDNull AndAlso Person.IsVizitorTotalIDNull)
    End Sub

    <Fact>
    Public Sub GoodWithItsOwnColumnsLoads()
        Using D As New Dialogs
            StartWith("INSERT INTO AccWarehouseInfo (Name, Code, PriceSell) VALUES (@Name, '01', 1500)")
        End Using
        Dim Good = SharedData.dsoAccounts.AccWarehouseInfo.Single
        Assert.Equal("01", Good.Code)
        Assert.True(Good.IsTotalIDNull AndAlso Good.IsNull("TotalID1"))
    End Sub
End Class
