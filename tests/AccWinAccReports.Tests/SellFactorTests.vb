Imports Xunit
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports AccWin.AccReports

''' <summary>
''' Sales orders of a company database made on the stand-in. Goods 31 has a permit (مجوز) "7" of
''' 100 in warehouse form 1 of today, drawn on by order 1 (requested 10, ControlA) and order 2
''' (ControlC, two trucks of 4 and 6). Cottage "C1" of a ship weighs 500 and has no orders. A
''' national card and a user are named "مهدی" in the Persian letters.
''' </summary>
Public Class SellFactorTests
    Inherits ReportCompany

    Private ReadOnly Goods As AccWinData.dsAccounts.AccListRow

    Public Sub New()
        MyBase.New("DECLARE @X bigint, @W bigint, @P bigint, @F bigint;" &
            "INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('31', N'گندم', N'گندم'); SET @X = SCOPE_IDENTITY();" &
            "INSERT INTO AccWarehouse (InOROut, Number, [Date]) VALUES (0, 1, @Today); SET @W = SCOPE_IDENTITY();" &
            "INSERT INTO AccWarehouseDetails (WarehouseID, OrderTotalID, SFMojavez, SFTonaj, SFSarak) VALUES (@W, @X, N'7', 100, 0); SET @P = SCOPE_IDENTITY();" &
            "INSERT INTO AccSellFactor (Number, OrderDate, OrderTotalID, Request, ControlA, WareOrderID) VALUES (1, @Today, @X, 10, 1, @P);" &
            "INSERT INTO AccSellFactor (Number, OrderDate, OrderTotalID, Request, ControlC, WareOrderID) VALUES (2, @Today, @X, 10, 1, @P); SET @F = SCOPE_IDENTITY();" &
            "INSERT INTO AccSellFactorTrucks (SellFactorID, Weigh) VALUES (@F, 4), (@F, 6);" &
            "INSERT INTO AccSellFactorShip (Cottage, VaznCottage) VALUES (N'C1', 500);" &
            "INSERT INTO MelliCards (Name, NameNoSpace) VALUES (N'مهدی', N'مهدی');" &
            "INSERT INTO SecUser (UserName, Name, Family) VALUES (N'مهدی', N'مهدی', N'مهدی');" &
            "SELECT @X, @P", New SqlParameter("@Today", Today))
        Goods = Account(CLng(Selected(0)), 0, "31", "گندم", 4)
        SharedData.AppConfig.Company.SellFactor.UnitMultiply = 1
    End Sub

    ''' <summary>
    ''' The permit's remainder takes off both the ordered 10 and the 10 loaded on trucks, though
    ''' the two sums are equal: 100 - 20 = 80, in the permit list and for the permit alone.
    ''' </summary>
    <Fact>
    Public Sub PermitRemainderTakesOffOrdersAndTrucks()
        Dim dt As New AccWinData.dsTemp.AnbarSelectDataTable, Remainder As Decimal
        Using SF As New SellFactor
            Assert.True(SF.FillAnbarSelect(dt, Goods, Today, Today, 0, True))
            Assert.True(SF.FindByAnbar(CLng(Selected(1)), Remainder, String.Empty, String.Empty))
        End Using
        Assert.Equal({80D}, dt.Select(Function(r) r.Remainder))
        Assert.Equal(80D, Remainder)
    End Sub

    ''' <summary>A cottage that no order has drawn on yet has its whole weight left.</summary>
    <Fact>
    Public Sub CottageWithNoOrdersHasItsWholeWeightLeft()
        Using Ship As New SellFactorShip
            Assert.Equal(500D, Ship.CottageRem("C1"))
        End Using
    End Sub

    ''' <summary>The national cards' names are saved in the standard letters.</summary>
    <Fact>
    Public Sub CardNamesAreSavedStandard()
        SellFactor.AppStandardTexts()
        Using Cmd As New SqlCommand("SELECT Name + N' ' + NameNoSpace FROM MelliCards", PublicValues.GetConnection())
            Cmd.Connection.Open()
            Assert.Equal("مهدي مهدي", CStr(Cmd.ExecuteScalar))
            Cmd.Connection.Close()
        End Using
    End Sub

    ''' <summary>The users' names are saved in the standard letters.</summary>
    <Fact>
    Public Sub UserNamesAreSavedStandard()
        SellFactor.UserStandardTexts()
        Using Cmd As New SqlCommand("SELECT UserName + N' ' + Name + N' ' + Family FROM SecUser WHERE Family <> N''", PublicValues.GetConnection())
            Cmd.Connection.Open()
            Assert.Equal("مهدي مهدي مهدي", CStr(Cmd.ExecuteScalar))
            Cmd.Connection.Close()
        End Using
    End Sub
End Class
