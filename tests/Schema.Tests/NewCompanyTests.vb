Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports Xunit

''' <summary>What a new company's screens read first: DocsShow's lines and the settings.</summary>
<Collection("Company database")>
Public Class NewCompanyTests
    Private ReadOnly D As CompanyDatabase

    Public Sub New(ByVal D As CompanyDatabase)
        Me.D = D
    End Sub

    ''' <summary>DocsShow's query on AccDocs: a picked control account's own code narrows the lines; each level's code and title, the group, the cost center and the type come along.</summary>
    <Fact>
    Public Sub DocsShowListsTheLinesOfThePickedAccount()
        Dim G = D.Insert("AccCommittee", "Code", "7", "Title", "Assets")
        Dim T = D.Insert("AccTotal", "Code", "71 ", "Title", "Cash", "CommitteRef", G)
        Dim C1 = D.Insert("AccControl", "Code", "01", "Title", "Box")
        Dim C2 = D.Insert("AccControl", "Code", "02", "Title", "Bank")
        Dim Cc = D.Insert("AccDetail", "Code", "900", "Title", "Shop")
        Dim Ids = D.Voucher(7101, New Date(2031, 5, 1), 2, CompanyDatabase.Line(T, 50, 0, "ControlID", C1, "CostCenter", Cc),
                            CompanyDatabase.Line(T, 0, 50, "ControlID", C2))
        Dim ds As New AccWinData.dsReports2 With {.EnforceConstraints = False}
        Using Conn = D.Connection(), da As New SqlDataAdapter("SELECT * FROM AccDocs WITH(NOLOCK) WHERE DocDate >= @DateFrom AND DocDate < @DateTo AND Number BETWEEN @DocFrom AND @DocTo AND cCode=@cCode", Conn)
            da.SelectCommand.Parameters.AddWithValue("@DateFrom", New Date(2031, 5, 1))
            da.SelectCommand.Parameters.AddWithValue("@DateTo", New Date(2031, 5, 2))
            da.SelectCommand.Parameters.AddWithValue("@DocFrom", 7101L)
            da.SelectCommand.Parameters.AddWithValue("@DocTo", 7101L)
            da.SelectCommand.Parameters.AddWithValue("@cCode", "01")
            da.Fill(ds.AccDocs)
        End Using
        Dim r = Assert.Single(ds.AccDocs)
        Assert.Equal({Ids(0), Ids(1), 7101L}, {r.ID, r.ItemID, r.Number})
        Assert.Equal("افتتاحیه|71-01|7|Assets|71|Cash|01|Box|900|Shop|False", String.Join("|", r.DocType, r.Code1, r.gCode, r.gTitle, r.tCode, r.tTitle, r.cCode, r.cTitle, r.ccCode, r.ccTitle, r.Selected))
        Assert.Equal(50D, r.Debit)
    End Sub

    ''' <summary>
    ''' A new company's settings: the forms' background colour is opaque (FactorPrint sets it as
    ''' BackColor) and the poultry options' bounded boxes get values inside their ranges.
    ''' </summary>
    <Fact>
    Public Sub NewCompanySettingsFitTheScreens()
        Dim Saved = SharedData.CurDataBase
        SharedData.CurDataBase = D.Name
        Try
            Dim Config As New AccConfigurationValues
            Assert.Equal(255, Color.FromArgb(Config.Visuals.Background.Color1).A)
            With Config.Chicken
                Assert.InRange(.MaxAddressLenght, 50, 250)
                Assert.InRange(.EditByListDays, 1, 10000)
                Assert.InRange(.DailyTaskDays, 1, 10000)
                Assert.InRange(.WeightUp, 1D, 1000D)
            End With
        Finally
            SharedData.CurDataBase = Saved
        End Try
    End Sub
End Class
