' Drives the startup window against the fixture's company databases. Each test opens the window,
' which lists the server's companies as one button per database in pnlMain, and uses a Dialogs
' object to answer message boxes or fill the next dialog. The tests cover listing, filtering by
' year, creating and deleting a company, writing a setting into a copy of the config, and the
' server dialog keeping its SQL login. All tests in the class share one fixture, so a test that
' adds a database uses a name no other test looks for.
Imports System.Configuration
Imports System.IO
Imports System.Windows.Forms
Imports Telerik.WinControls.UI
Imports Xunit

Public Class MainTests
    Implements IClassFixture(Of Companies)
    Private ReadOnly Db As Companies

    Public Sub New(ByVal Db As Companies)
        Me.Db = Db
    End Sub

    ''' <summary>Opens the startup window: its Load and Shown fill the list from the server.</summary>
    Private Shared Function Open() As AccWinStartup.Main
        Dim F As New AccWinStartup.Main
        F.Show()
        Return F
    End Function

    Private Function Company(ByVal F As Form, ByVal Name As String) As RadButton
        ' Finds the button whose Tag holds the prefix plus Name; FirstOrDefault gives Nothing once
        ' the button is gone, which the delete test relies on.
        Return F.Controls.Find("pnlMain", True)(0).Controls.Cast(Of RadButton).FirstOrDefault(Function(B) CType(B.Tag, AccWinStartup.Main.DatabaseInfo).Name = Db.Prefix & Name)
    End Function

    <Fact>
    Public Sub ListsTheCompaniesOnTheServer()
        Using D As New Dialogs, F = Open()
            ' The start's SQL Agent query gets the stand-in's answer, not «cannot continue».
            Assert.DoesNotContain(D.Said, Function(S) S.Contains("عدم امکان ادامه"))
            ' A button's text holds the AppSetting company name followed by its year.
            Assert.Contains("Alpha سال 1391", Company(F, "A 1391").Text)
            Assert.Contains("Beta سال 1392", Company(F, "B 1392").Text)
        End Using
    End Sub

    <Fact>
    Public Sub YearListShowsThatYearsCompanies()
        Using D As New Dialogs, F = Open()
            Dim Years = CType(F.Controls.Find("lstYears", True)(0), RadListControl)
            ' Selecting a year hides the buttons of companies of any other year.
            Years.SelectedIndex = Years.Items.IndexOf(Years.Items.First(Function(I) I.Text = "1391"))
            Assert.True(Company(F, "A 1391").Visible)
            Assert.False(Company(F, "B 1392").Visible)
            Years.SelectedIndex = Years.Items.IndexOf(Years.Items.First(Function(I) I.Text = "1392"))
            Assert.False(Company(F, "A 1391").Visible)
            Assert.True(Company(F, "B 1392").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub NewCreatesACompanyFromTheSchemaScripts()
        Using D As New Dialogs, F = Open()
            ' Dialogs hands this handler the first other modal dialog it sees and then clears it,
            ' so it runs once, for the dialog btnNew opens.
            D.Fill = Sub(C)
                         C.Controls.Find("txtCoName", True)(0).Text = "Gamma"
                         C.Controls.Find("txtDBName", True)(0).Text = Db.Prefix & "C"
                         CType(C.Controls.Find("numYear", True)(0), NumericUpDown).Value = 1393
                         CType(C.Controls.Find("btnOk", True)(0), Button).PerformClick()
                     End Sub
            ' Drops what was said while opening, so the check below covers only the create.
            D.Said.Clear()
            CType(F.Controls.Find("btnNew", True)(0), RadButton).PerformClick()
            Assert.Empty(D.Said)
            ' The database name gets a space and the year appended: C becomes C 1393.
            Assert.True(Db.Exists(Db.Prefix & "C 1393"))
            Assert.Contains("Gamma سال 1393", Company(F, "C 1393").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheMarkedCompany()
        ' Created before the window opens so it is in the list.
        Db.Make(Db.Prefix & "D 1391", "Delta")
        Using D As New Dialogs, F = Open()
            ' What a Shift-click does to the button (the test can't hold Shift down).
            Company(F, "D 1391").Height = 80
            ' Yes answers the confirmation message the delete shows.
            D.Answer = DialogResult.Yes
            CType(F.Controls.Find("btnDelete", True)(0), RadButton).PerformClick()
            Assert.False(Db.Exists(Db.Prefix & "D 1391"))
            Assert.Null(Company(F, "D 1391"))
            ' Only the marked company is removed.
            Assert.NotNull(Company(F, "A 1391"))
        End Using
    End Sub

    <Fact>
    Public Sub SettingWrittenIntoTheConfigIsReadBack()
        Dim Conf = Path.Combine(Path.GetTempPath, Db.Prefix & ".exe.config")
        ' A temporary copy, so the built config stays as it is.
        File.Copy(Path.Combine(Companies.Root, "bin", "AccWinStartup.exe.config"), Conf, True)
        Try
            Assert.True(DorraTia.Tools.ChangeApplicationSetting(Conf, "DataBaseServer", "db.example"))
            Dim Map As New ExeConfigurationFileMap With {.ExeConfigFilename = Conf}
            Dim Section = CType(ConfigurationManager.OpenMappedExeConfiguration(Map, ConfigurationUserLevel.None).GetSection("applicationSettings/AccWinStartup.My.MySettings"), ClientSettingsSection)
            Assert.Equal("db.example", Section.Settings.Get("DataBaseServer").Value.ValueXml.InnerText)
            ' A setting that was not written keeps its value.
            Assert.Equal("sa", Section.Settings.Get("DataBaseUser").Value.ValueXml.InnerText)
        Finally
            File.Delete(Conf)
        End Try
    End Sub

    ''' <summary>The server dialog, confirmed as it opens, keeps a SQL login other than sa.</summary>
    <Fact>
    Public Sub ServerDialogKeepsANamedSqlLogin()
        Using D As New Dialogs, F = Open()
            ' Set before the click so the dialog opens with a SQL login other than sa.
            AccWin.AccTools.SharedData.CurUseSQLUser = True
            AccWin.AccTools.SharedData.CurDBUser = "clerk"
            ' Presses OK as soon as the dialog is found, changing nothing.
            D.Fill = Sub(C) CType(C.Controls.Find("btnOk", True)(0), RadButton).PerformClick()
            CType(F.Controls.Find("btnSelectDBServer", True)(0), RadButton).PerformClick()
            Assert.True(AccWin.AccTools.SharedData.CurUseSQLUser)
            Assert.Equal("clerk", AccWin.AccTools.SharedData.CurDBUser)
        End Using
    End Sub
End Class
