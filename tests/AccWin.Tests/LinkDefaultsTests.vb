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
        Company.LoadData()
    End Sub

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
