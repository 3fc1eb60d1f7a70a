' Checks AccIIdentity and Security.GetUserName against the users of a newly created company
' database, which the fixture points SharedData at before each test.
Imports Xunit
Imports AccWin.AccTools

Public Class LoginTests
    Implements IClassFixture(Of CompanyDatabase)

    Public Sub New(Db As CompanyDatabase)
        Db.Use()
    End Sub

    <Fact>
    Public Sub TheSystemManagerOfANewCompanyLogsInWithAnEmptyPassword()
        ' Only the empty password authenticates the new company's manager, as the failing cases
        ' below show.
        Dim Manager As New AccIIdentity("مدير سيستم", "")
        Assert.True(Manager.IsAuthenticated)
        Assert.Equal(ApplicationServices.BuiltInRole.Administrator, Manager.Role)
        Assert.Equal(Security.ReportAccessType.All, Manager.Access.Reports)
        Assert.True((Manager.Access.Warehouse And 4294967296L) > 0)
        Assert.False(New AccIIdentity("مدير سيستم", "x").IsAuthenticated)
        Assert.False(New AccIIdentity("nobody", "").IsAuthenticated)
    End Sub

    <Fact>
    Public Sub UsersAreNamedFromTheLoadedUserList()
        ' Cleared and then filled, so the shared user list holds exactly the database's users.
        SharedData.dsoUsers.SecUser.Clear()
        Using da As New SqlClient.SqlDataAdapter("SELECT * FROM SecUser", PublicValues.GetConnection())
            da.Fill(SharedData.dsoUsers.SecUser)
        End Using
        Dim id As Long = New AccIIdentity("مدير سيستم", "").UserID
        ' The expected name ends in a space. An unknown ID such as -5 gives empty text.
        Assert.Equal("مدير سيستم ", Security.GetUserName(id))
        Assert.Equal("", Security.GetUserName(-5))
    End Sub
End Class
