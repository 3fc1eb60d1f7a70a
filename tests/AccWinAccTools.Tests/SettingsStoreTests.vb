' Round trips of AccConfigurationValues through the settings stored in a fixture company database.
' The first class checks the values CreateNewDB leaves, and that Save followed by a new
' configuration brings each kind of member back. The second class checks that
' SharedData.FindAccListRow finds an account again after its list is cleared and refilled. Its
' lookup cache is cleared before and after.
Imports Xunit
Imports AccWin.AccTools

Public Class SettingsStoreTests
    Implements IClassFixture(Of CompanyDatabase)
    Private ReadOnly Db As CompanyDatabase

    Public Sub New(Db As CompanyDatabase)
        ' Use points SharedData at this database, since other fixtures move it to their own.
        Me.Db = Db
        Db.Use()
    End Sub

    <Fact>
    Public Sub NewCompanyDatabaseHoldsTheCompanyNameAsSettings()
        ' A new configuration loads from the database, where CreateNewDB stored CompanyName as
        ' both the title and the system name.
        Dim cfg As New AccConfigurationValues
        Assert.Equal(CompanyDatabase.CompanyName, cfg.Company.Title)
        Assert.Equal(CompanyDatabase.CompanyName, cfg.Company.SysName)
    End Sub

    <Fact>
    Public Sub SavedSettingsAreReadBackByTheNextConfiguration()
        SharedData.AppConfig = New AccConfigurationValues
        With SharedData.AppConfig
            .Company.Manager = "مدیر"
            .Company.TarikhShamsi = True
            .Global.ProfitAccount.StringValue = "3,12,40,0"
            .Warehouse.MeanType = AccConfigurationValues.WarehouseMeanTypes.LastBuy
            .Company.SellFactor.GoID(2) = "g2"
            ' SavePassword is on, so unlike the SMS case the password is stored and read back.
            .EMail.SavePassword = True
            .EMail.Password = "pw"
            .ChequePrint.DateFont = New Font(FontFamily.GenericSansSerif, 9.5F, FontStyle.Bold)
            .Save(0)
        End With
        ' A new instance reads only what Save wrote, so each assertion shows one member's round
        ' trip.
        Dim back As New AccConfigurationValues
        Assert.Equal("مدیر", back.Company.Manager)
        Assert.True(back.Company.TarikhShamsi)
        Assert.Equal(40L, back.Global.ProfitAccount.DetailID1)
        Assert.Equal(AccConfigurationValues.WarehouseMeanTypes.LastBuy, back.Warehouse.MeanType)
        Assert.Equal("g2", back.Company.SellFactor.GoID(2))
        Assert.Equal("pw", back.EMail.Password)
        Assert.Equal(9.5F, back.ChequePrint.DateFont.Size)
        Assert.True(back.ChequePrint.DateFont.Bold)
        ' Title was not set by this test and must survive the save.
        Assert.Equal(CompanyDatabase.CompanyName, back.Company.Title)
    End Sub
End Class

''' <summary>The account list that SharedData keeps for every screen.</summary>
Public Class SharedAccountListTests
    ''' <summary>
    ''' The row has IDs 1, 2, 3 and 0, the key that FindAccListRow is called with.
    ''' </summary>
    Private Shared Function AddAccount() As AccWinData.dsAccounts.AccListRow
        Dim R As AccWinData.dsAccounts.AccListRow = SharedData.dsoAccounts.AccList.NewAccListRow
        R.TotalID = 1 : R.ControlID = 2 : R.DetailID1 = 3 : R.DetailID2 = 0
        R("Code") = "10203" : R("CreditType") = 0
        SharedData.dsoAccounts.AccList.AddAccListRow(R)
        Return R
    End Function

    <Fact>
    Public Sub AnAccountIsFoundAgainAfterTheListIsReloaded()
        ' Clearing the cache first keeps rows cached by other tests out.
        SharedData.FindAccListClearCash()
        SharedData.dsoAccounts.AccList.Clear()
        Try
            Assert.Same(AddAccount(), SharedData.FindAccListRow(1, 2, 3, 0, False))
            ' A reload gives the same account a new local number.
            SharedData.dsoAccounts.AccList.Clear()
            Dim Reloaded As AccWinData.dsAccounts.AccListRow = AddAccount()
            ' After the reload the lookup must return the new row, not the cleared one it found
            ' before. The repeated call checks a second lookup as well.
            Assert.Same(Reloaded, SharedData.FindAccListRow(1, 2, 3, 0, False))
            Assert.Same(Reloaded, SharedData.FindAccListRow(1, 2, 3, 0, False))
        Finally
            SharedData.dsoAccounts.AccList.Clear()
            ' Cleared again, so later tests find no cached row from here.
            SharedData.FindAccListClearCash()
        End Try
    End Sub
End Class
