' Tests of AccConfigurationValues and the connection builder, with a database only in the last
' class. ConfigurationTests checks password encoding, font text, account ID text, connection
' strings and the warehouse account lookup, several through private members reached by reflection.
' SettingsReadTests feeds single AppSetting rows to the private ReadValue to show which member
' each named row fills. SmsSettingsTests saves through the CompanyDatabase fixture and reads a
' fresh configuration back. All of them write the shared SharedData, which is why parallel runs
' are turned off for the assembly.
Imports Xunit
Imports AccWin.AccTools

' The tests share SharedData, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>


Public Class ConfigurationTests
    <Fact>
    Public Sub StoredPasswordsComeBackWithTheSameKeyOnly()
        ' The one-argument EnCode must change the text, and the one-argument DeCode must restore
        ' it.
        Dim stored As String = AccConfigurationValues.EnCode("sa-Pass1")
        Assert.NotEqual("sa-Pass1", stored)
        Assert.Equal("sa-Pass1", AccConfigurationValues.DeCode(stored))
        Dim keyed As String = AccConfigurationValues.EnCode("k1", "secret")
        Assert.Equal("secret", AccConfigurationValues.DeCode("k1", keyed))
        ' With the wrong key DeCode may throw or return other text. A throw leaves wrong as
        ' Nothing, so in both cases the assertion only rules out getting the secret back.
        Dim wrong As String
        Try
            wrong = AccConfigurationValues.DeCode("k2", keyed)
        Catch ex As System.Security.Cryptography.CryptographicException
            wrong = Nothing
        End Try
        Assert.NotEqual("secret", wrong)
    End Sub

    <Fact>
    Public Sub FontsAreWrittenAndReadBackAsText()
        Dim cfg As New AccConfigurationValues
        Dim f As New Font(FontFamily.GenericSansSerif, 10.5F, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, 178)
        ' Font2Str and Str2Font are private instance members, so they are reached by reflection on
        ' a throwaway instance.
        Dim toStr = GetType(AccConfigurationValues).GetMethod("Font2Str", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim fromStr = GetType(AccConfigurationValues).GetMethod("Str2Font", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim text As String = CStr(toStr.Invoke(cfg, {f}))
        Dim back As Font = CType(fromStr.Invoke(cfg, {text}), Font)
        Assert.Equal(f.Name, back.Name)
        Assert.Equal(10.5F, back.Size)
        Assert.Equal(FontStyle.Bold Or FontStyle.Italic, back.Style)
        Assert.Equal(GraphicsUnit.Point, back.Unit)
        ' The GdiCharSet of 178 given at construction must survive the round trip too.
        Assert.Equal(178, CInt(back.GdiCharSet))
        ' Text that is no font text gives the default font.
        Dim def As Font = CType(fromStr.Invoke(cfg, {f.Name}), Font)
        Assert.Equal(12.0F, def.Size)
        Assert.Equal(FontStyle.Regular, def.Style)
        Dim printFont As New Font(FontFamily.GenericSansSerif, 8.75F, FontStyle.Bold)
        ' The print form rounds the size and uses semicolons. 8.75 points with Bold gives the
        ' name, style 1 and size 9.
        Assert.Equal(printFont.Name & ";1;9", AccConfigurationValues.Font2Str4Print(printFont))
    End Sub

    <Fact>
    Public Sub AccountSettingsKeepTheirFourIDs()
        Dim acc As New AccConfigurationValues.Account
        ' The four comma parts are TotalID, ControlID, DetailID1 and DetailID2. In 3,12,40,0 the
        ' deepest non-zero part is DetailID1, so Level is Detail1.
        acc.StringValue = "3,12,40,0"
        Assert.Equal(40L, acc.DetailID1)
        Assert.Equal(AccTypes.BookType.Detail1, acc.Level)
        Assert.Equal("3,12,40,0", acc.StringValue)
        ' Empty clears the IDs, which also takes Level back to None.
        acc.Empty()
        Assert.True(acc.IsEmpty)
        Assert.Equal(AccTypes.BookType.None, acc.Level)
    End Sub

    <Fact>
    Public Sub AccountTakesOnlyTheIDsOfItsNewText()
        Dim acc As New AccConfigurationValues.Account
        acc.StringValue = "3,12,40,7"
        ' A shorter text resets the parts it lacks to zero instead of keeping 12, 40 and 7 from
        ' before.
        acc.StringValue = "5"
        Assert.Equal("5,0,0,0", acc.StringValue)
    End Sub

    <Fact>
    Public Sub ConnectionIsBuiltFromTheSharedSettings()
        ' GetConnection reads these shared fields, so each case sets them before it builds.
        SharedData.CurDBServer = "127.0.0.1"
        SharedData.CurDBUser = "sa"
        SharedData.CurDBPass = "p1"
        SharedData.CurUseSQLUser = True
        SharedData.CurDBFilename = ""
        ' The second argument is the connect timeout. Without it the builder uses 240 seconds, as
        ' the next case checks.
        Dim b As New SqlClient.SqlConnectionStringBuilder(PublicValues.GetConnection("Acc1402", 15).ConnectionString)
        Assert.Equal("127.0.0.1", b.DataSource)
        Assert.Equal("Acc1402", b.InitialCatalog)
        Assert.Equal("sa", b.UserID)
        Assert.Equal("p1", b.Password)
        Assert.False(b.IntegratedSecurity)
        Assert.Equal(15, b.ConnectTimeout)
        ' No SQL user and a blank name: Windows login.
        SharedData.CurUseSQLUser = False
        SharedData.CurDBUser = "  "
        b = New SqlClient.SqlConnectionStringBuilder(PublicValues.GetConnection("Acc1402").ConnectionString)
        Assert.True(b.IntegratedSecurity)
        Assert.Equal(240, b.ConnectTimeout)
        ' A database file without a drive is taken from the program's folder.
        SharedData.CurDBFilename = "Acc.mdf"
        b = New SqlClient.SqlConnectionStringBuilder(PublicValues.GetConnection("Acc1402").ConnectionString)
        Assert.EndsWith("\Acc.mdf", b.AttachDBFilename)
        ' Reset, because otherwise the next test that builds a connection would attach this file.
        SharedData.CurDBFilename = ""
    End Sub

    <Fact>
    Public Sub EachWarehouseGetsTheFixedInAccountSetForIt()
        ' GetFixedInAccount reads SharedData.AppConfig, so a fresh configuration is put there
        ' first.
        SharedData.AppConfig = New AccConfigurationValues
        With SharedData.AppConfig.Warehouse
            .FixedInWare1 = 1 : .FixedInAccount1.StringValue = "3"
            .FixedInWare2 = 2 : .FixedInAccount2.StringValue = "5"
        End With
        ' Warehouse 1 matches FixedInWare1 and gives FixedInAccount1, with TotalID 3. Warehouse 2
        ' matches FixedInWare2 and gives 5.
        Assert.Equal(3L, AccConfigurationValues.GetFixedInAccount(1).TotalID)
        Assert.Equal(5L, AccConfigurationValues.GetFixedInAccount(2).TotalID)
    End Sub
End Class

Public Class SettingsReadTests
    ''' <summary>
    ''' Builds one AppSetting row from a name, its text, an optional number and an optional image,
    ''' then hands it to the private ReadValue by reflection.
    ''' </summary>
    Private Shared Sub Read(cfg As AccConfigurationValues, Name As String, Text As String, Optional Number As Decimal = 0, Optional Image As Byte() = Nothing)
        Dim t As New AccWinData.dsApplication.AppSettingDataTable
        Dim r = t.AddAppSettingRow(Name, "", Text, 0, Image, AccConfigurationValues.NullDate, Number)
        GetType(AccConfigurationValues).GetMethod("ReadValue", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cfg, {r})
    End Sub

    <Fact>
    Public Sub EachRowGoesBackIntoTheMemberSaveTookItFrom()
        Dim cfg As New AccConfigurationValues
        ' Without rows: lists sized for Save, fonts at Str2Font's default.
        Assert.Equal(6, cfg.Company.SellFactor.GoID.Length)
        Assert.Equal(12.0F, cfg.ChequePrint.DateFont.Size)
        Read(cfg, "Company.TarikhShamsi", "True")
        Read(cfg, "Main.WindowState", CStr(FormWindowState.Maximized))
        Read(cfg, "Warehouse.MeanType", AccConfigurationValues.WarehouseMeanTypes.LastBuy.ToString)
        Read(cfg, "Global.ProfitAccount", "3,12,40,0")
        Read(cfg, "AccPersonInfo.Location.X", "120")
        ' FlagsValue is taken from the number column, so its text is left empty.
        Read(cfg, "Company.FlagsValue", "", 5D)
        ' Font text in the bracketed form. Size=9 and Bold=True must reach the member.
        Read(cfg, "ChequePrint.DateFont", "[Font: Bold=True, Name=" & cfg.ChequePrint.DateFont.Name & ", Size=9, Style=1, Units=3, GdiCharSet=178")
        Assert.True(cfg.Company.TarikhShamsi)
        Assert.Equal(FormWindowState.Maximized, cfg.Main.WindowState)
        Assert.Equal(AccConfigurationValues.WarehouseMeanTypes.LastBuy, cfg.Warehouse.MeanType)
        Assert.Equal(40L, cfg.Global.ProfitAccount.DetailID1)
        Assert.Equal(120, cfg.AccPersonInfo.Location.X)
        Assert.Equal(5L, CLng(cfg.Company.FlagsValue))
        Assert.Equal(9.0F, cfg.ChequePrint.DateFont.Size)
        Assert.True(cfg.ChequePrint.DateFont.Bold)
    End Sub

    <Fact>
    Public Sub RowsNamedApartFromTheirMemberAreMapped()
        Dim cfg As New AccConfigurationValues
        ' A trailing number is the list index, so GoID3 lands in GoID(3).
        Read(cfg, "Company.SellFactor.GoID3", "g3")
        ' UserDefinedFields01 lands at index 0. The row's image goes into UserDefinedFieldLogos at
        ' the same index.
        Read(cfg, "Company.SellFactor.UserDefinedFields01", "first", 0, {1, 2})
        Read(cfg, "Company.SellFactor.MailOrderText", "body")
        ' The stored password is encoded text, so ReadValue decodes it into EMail.Password.
        Read(cfg, "Email.ePassword", AccConfigurationValues.EnCode("pw"))
        ' One row fills two members: its text gives SignFile and its image gives Sign. The factor
        ' logo row below works the same way.
        Read(cfg, "Company.SellFactor.Sign", "sign.png", 0, {7})
        Read(cfg, "Factor.FactorLogoFile", "logo.png", 0, {8})
        Assert.Equal("g3", cfg.Company.SellFactor.GoID(3))
        Assert.Equal("first", cfg.Company.SellFactor.UserDefinedFields(0))
        Assert.Equal(New Byte() {1, 2}, cfg.Company.SellFactor.UserDefinedFieldLogos(0))
        Assert.Equal("body", cfg.Company.SellFactor.MailOrderBody)
        Assert.Equal("pw", cfg.EMail.Password)
        Assert.Equal("sign.png", cfg.Company.SellFactor.SignFile)
        Assert.Equal(New Byte() {7}, cfg.Company.SellFactor.Sign)
        Assert.Equal("logo.png", cfg.Factor.FactorLogoFile)
        Assert.Equal(New Byte() {8}, cfg.Factor.FactorLogoImg)
        ' A value that does not parse leaves the member as it was.
        Read(cfg, "Company.TarikhShamsi", "maybe")
        Assert.False(cfg.Company.TarikhShamsi)
    End Sub
End Class

Public Class SmsSettingsTests
    Implements IClassFixture(Of CompanyDatabase)

    ''' <summary>
    ''' xUnit makes a new instance for each test. Pointing SharedData at the fixture's database here
    ''' undoes the switch that other classes' fixtures make to their own databases.
    ''' </summary>
    Public Sub New(Db As CompanyDatabase)
        Db.Use()
    End Sub

    <Fact>
    Public Sub SmsPasswordIsNotKeptWhenTheUserChoosesNotToSaveIt()
        SharedData.AppConfig = New AccConfigurationValues
        SharedData.AppConfig.SMS.SavePassword = False
        SharedData.AppConfig.SMS.Password = "pw"
        ' Save writes to the fixture's database. The fresh configuration then reads the stored
        ' rows back, and the password must be empty because SavePassword was off.
        SharedData.AppConfig.Save(0)
        Assert.Equal("", New AccConfigurationValues().SMS.Password)
    End Sub
End Class
